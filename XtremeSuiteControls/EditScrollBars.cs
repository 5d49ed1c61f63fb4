/*
 * Scroll bar choices are bit-like: Both (3) is Horizontal (1) OR Vertical (2), and None (0) has
 * neither bit set.
 */
using System;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [Guid("EEA34FD4-A6AC-46F6-A791-69522EC9F482")]
    public enum EditScrollBars
    {
        xtpEditScrollBarsNone = 0,
        xtpEditScrollBarsHorizontal = 1,
        xtpEditScrollBarsVertical = 2,
        xtpEditScrollBarsBoth = 3
    }
}
