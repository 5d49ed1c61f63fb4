/*
 * Defines file dialog options, each a distinct single bit, for combining into one flags value.
 */
using System;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [Guid("34223413-A6AC-46F6-A791-69522EC9F482")]
    public enum CommonDialogFileOpenConstants
    {
        /// <summary>
        /// As an example of combining, AllowMultiselect (512) OR Explorer (524288) gives 524800.
        /// The enum has no [Flags] attribute, so ToString on such a combination prints the number
        /// instead of the names.
        /// </summary>
        xtpOFNAllowMultiselect = 512,
        xtpOFNCreatePrompt = 8192,
        xtpOFNExplorer = 524288,
        xtpOFNExtensionDifferent = 1024,
        xtpOFNFileMustExist = 4096,
        xtpOFNHelpButton = 16,
        xtpOFNHideReadOnly = 4,
        xtpOFNLongNames = 2097152,
        xtpOFNNoChangeDir = 8,
        xtpOFNNoDereferenceLinks = 1048576,
        xtpOFNNoLongNames = 262144,
        xtpOFNNoReadOnlyReturn = 32768,
        xtpOFNNoValidate = 256,
        xtpOFNOverwritePrompt = 2,
        xtpOFNPathMustExist = 2048,
        xtpOFNReadOnly = 1,
        xtpOFNShareAware = 16384
    }
}
