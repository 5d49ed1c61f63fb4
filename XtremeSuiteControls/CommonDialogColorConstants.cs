/*
 * Defines color dialog options as separate single bits (1, 2, 4, 8), so they can be combined with
 * bitwise OR.
 */
using System;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [Guid("23432123-A6AC-46F6-A791-69522EC9F482")]
    public enum CommonDialogColorConstants
    {
        xtpCCFullOpen = 2,
        xtpCCShowHelp = 8,
        xtpCCPreventFullOpen = 4,
        xtpCCRGBInit = 1
    }
}
