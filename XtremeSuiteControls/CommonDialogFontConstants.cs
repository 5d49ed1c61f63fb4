/*
 * Defines font dialog options. Every value except one is a single bit, so options can be OR-ed
 * together.
 */
using System;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [Guid("65323413-A6AC-46F6-A791-69522EC9F482")]
    public enum CommonDialogFontConstants
    {
        xtpCFANSIOnly = 1024,
        xtpCFApply = 512,
        /// <summary>
        /// 3 equals ScreenFonts (1) OR PrinterFonts (2), so it is a shorthand for both bits rather
        /// than a bit of its own.
        /// </summary>
        xtpCFBoth = 3,
        xtpCFEffects = 256,
        xtpCFFixedPitchOnly = 16384,
        xtpCFForceFontExist = 65536,
        xtpCFHelpButton = 4,
        xtpCFLimitSize = 8192,
        xtpCFNoFaceSel = 524288,
        xtpCFNoSimulations = 4096,
        xtpCFNoSizeSel = 2097152,
        xtpCFNoStyleSel = 1048576,
        xtpCFNoVectorFonts = 2048,
        xtpCFPrinterFonts = 2,
        xtpCFScalableOnly = 131072,
        xtpCFScreenFonts = 1,
        xtpCFTTOnly = 262144,
        xtpCFWYSIWYG = 32768
    }
}
