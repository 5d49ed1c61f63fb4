/*
 * Names the list box selection modes, numbered by order: None 0, Simple 1, Extended 2.
 */
using System;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [Guid("786C4FD4-A6AC-46F6-A791-69522EC9F482")]
    public enum ListBoxMultiSelectStyle
    {
        xtpListMultiSelectNone,
        xtpListMultiSelectSimple,
        xtpListMultiSelectExtended
    }
}
