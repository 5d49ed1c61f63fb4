/*
 * Lists the four picker display formats as consecutive integers 0 to 3, with 3 selecting the
 * custom format.
 */
using System;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [Guid("98596723-A6AC-46F6-A791-69522EC9F482")]
    public enum DateTimeFormat
    {
        xtpPickerLongDate = 0,
        xtpPickerShortDate = 1,
        xtpPickerTime = 2,
        xtpPickerCustom = 3
    }
}
