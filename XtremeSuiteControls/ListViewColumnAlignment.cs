/*
 * Names the column alignments by order: left 0, right 1, center 2.
 */
using System;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [Guid("8643023F-4700-44D7-844A-8E77479A2FF0")]
    public enum ListViewColumnAlignment
    {
        xtpListViewColumnLeft,
        xtpListViewColumnRight,
        xtpListViewColumnCenter
    }
}
