using System;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    /// <summary>
    /// Border styles for the group box control.
    /// </summary>
    [Guid("E90CFFD4-A6AC-46F6-A791-69522EC9F482")]
    public enum GroupBoxBorderStyle
    {
        xtpFrameBorder = 0,
        xtpFrameSingleLine = 1,
        xtpFrameNone = 2
    }
}
