/*
 * Names the list view arrange modes by order: none 0, AutoLeft 1, AutoTop 2.
 */
using System;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [Guid("77677734-4700-44D7-844A-8E77479A2FF0")]
    public enum ListViewArrange
    {
        xtpListViewArrangeNone,
        xtpListViewArrangeAutoLeft,
        xtpListViewArrangeAutoTop
    }
}
