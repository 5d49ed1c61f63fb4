/*
 * Defines folder-browse options as separate single bits (16, 512, 4096), which can be OR-ed
 * together into one options value.
 */
using System;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [Guid("65652713-A6AC-46F6-A791-69522EC9F482")]
    public enum CommonDialogBrowseFolderConstants
    {
        xtpBFNoNewFolderButton = 512,
        xtpBFBrowseForComputer = 4096,
        xtpBFEditBox = 16
    }
}
