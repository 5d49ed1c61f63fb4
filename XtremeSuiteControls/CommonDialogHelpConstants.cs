/*
 * Defines help command codes. They are plain codes rather than bit flags, since values such as 3,
 * 5 and 258 are not single bits.
 */
using System;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [Guid("98956713-A6AC-46F6-A791-69522EC9F482")]
    public enum CommonDialogHelpConstants
    {
        xtpHelpCommandHelp = 258,
        xtpHelpContents = 3,
        xtpHelpContext = 1,
        xtpHelpContextPopup = 8,
        xtpHelpForceFile = 9,
        xtpHelpHelpOnHelp = 4,
        /// <summary>
        /// Index equals Contents (3), and SetIndex equals SetContents (5). Equal values can't be
        /// told apart at runtime, and Enum.ToString may return either name.
        /// </summary>
        xtpHelpIndex = 3,
        xtpHelpKey = 257,
        xtpHelpPartialKey = 261,
        xtpHelpQuit = 2,
        xtpHelpSetContents = 5,
        xtpHelpSetIndex = 5
    }
}
