/*
 * Lists the three combo box styles as the consecutive integers 0 to 2 for the COM type library.
 */
using System;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [Guid("FF343FD4-A6AC-46F6-A791-69522EC9F482")]
    public enum ComboBoxStyle
    {
        xtpComboDropDown = 0,
        xtpComboSimple = 1,
        xtpComboDropDownList = 2
    }
}
