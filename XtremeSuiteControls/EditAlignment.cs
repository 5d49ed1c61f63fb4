/*
 * Lists the three edit text alignments as the integers 0 to 2.
 */
using System;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [Guid("AEFC4FD4-A6AC-46F6-A791-69522EC9F482")]
    public enum EditAlignment
    {
        xtpEditAlignLeft = 0,
        xtpEditAlignRight = 1,
        xtpEditAlignCenter = 2
    }
}
