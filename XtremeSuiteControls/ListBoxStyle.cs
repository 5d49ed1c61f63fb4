/*
 * Names the two list box styles: standard is 0 and checkbox is 1.
 */
using System;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [Guid("767633D4-A6AC-46F6-A791-69522EC9F482")]
    public enum ListBoxStyle
    {
        xtpListStandard,
        xtpListCheckbox
    }
}
