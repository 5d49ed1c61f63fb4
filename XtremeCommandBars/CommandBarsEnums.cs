#pragma warning disable 1591

namespace XtremeCommandBars
{

    /// <summary>
    /// The GUID string must stay as written; changing it gives the enum a new COM identity.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("45675D54-0E11-4AE3-AD8D-AD6D22403E31")]
    public enum XTPColorManagerColor
    {
        /// <summary>
        /// Standard colors run from 1 to 28 with 25 left unassigned, and no member is 0, so
        /// default(XTPColorManagerColor) or a cast of 25 yields a value with no name.
        /// </summary>
        STDCOLOR_BACKGROUND = 1,
        STDCOLOR_ACTIVECAPTION = 2,
        STDCOLOR_INACTIVECAPTION = 3,
        STDCOLOR_MENU = 4,
        STDCOLOR_WINDOW = 5,
        STDCOLOR_WINDOWFRAME = 6,
        STDCOLOR_MENUTEXT = 7,
        STDCOLOR_WINDOWTEXT = 8,
        STDCOLOR_CAPTIONTEXT = 9,
        STDCOLOR_ACTIVEBORDER = 10,
        STDCOLOR_INACTIVEBORDER = 11,
        STDCOLOR_APPWORKSPACE = 12,
        STDCOLOR_HIGHLIGHT = 13,
        STDCOLOR_HIGHLIGHTTEXT = 14,
        STDCOLOR_BTNFACE = 15,
        STDCOLOR_BTNSHADOW = 16,
        STDCOLOR_GRAYTEXT = 17,
        STDCOLOR_BTNTEXT = 18,
        STDCOLOR_INACTIVECAPTIONTEXT = 19,
        STDCOLOR_BTNHIGHLIGHT = 20,
        STDCOLOR_3DDKSHADOW = 21,
        STDCOLOR_3DLIGHT = 22,
        STDCOLOR_INFOTEXT = 23,
        STDCOLOR_INFOBK = 24,
        STDCOLOR_HOTLIGHT = 26,
        STDCOLOR_GRADIENTACTIVECAPTION = 27,
        STDCOLOR_GRADIENTINACTIVECAPTION = 28,
        /// <summary>
        /// XP colors occupy 30 to 57 but are not listed in numeric order (36 and 37 appear before
        /// 34 and 35), and 29 and 53 are unassigned; a new member must pick a number not already
        /// used here.
        /// </summary>
        XPCOLOR_TOOLBAR_FACE = 30,
        XPCOLOR_HIGHLIGHT = 31,
        XPCOLOR_HIGHLIGHT_BORDER = 32,
        XPCOLOR_HIGHLIGHT_PUSHED = 33,
        XPCOLOR_HIGHLIGHT_CHECKED = 36,
        XPCOLOR_HIGHLIGHT_CHECKED_BORDER = 37,
        XPCOLOR_ICONSHADDOW = 34,
        XPCOLOR_GRAYTEXT = 35,
        XPCOLOR_TOOLBAR_GRIPPER = 38,
        XPCOLOR_SEPARATOR = 39,
        XPCOLOR_DISABLED = 40,
        XPCOLOR_MENUBAR_FACE = 41,
        XPCOLOR_MENUBAR_EXPANDED = 42,
        XPCOLOR_MENUBAR_BORDER = 43,
        XPCOLOR_MENUBAR_TEXT = 44,
        XPCOLOR_HIGHLIGHT_TEXT = 45,
        XPCOLOR_TOOLBAR_TEXT = 46,
        XPCOLOR_PUSHED_TEXT = 47,
        XPCOLOR_TAB_INACTIVE_BACK = 48,
        XPCOLOR_TAB_INACTIVE_TEXT = 49,
        XPCOLOR_HIGHLIGHT_PUSHED_BORDER = 50,
        XPCOLOR_3DFACE = 51,
        XPCOLOR_3DSHADOW = 52,
        XPCOLOR_FRAME = 54,
        XPCOLOR_SPLITTER_FACE = 55,
        XPCOLOR_LABEL = 56,
        XPCOLOR_STATICFRAME = 57,
    }

    [System.Runtime.InteropServices.GuidAttribute("A125C928-F635-46F2-8DDF-8A57EDB13A95")]
    public enum XTPComboStyle
    {
        xtpComboNormal = 0,
        xtpComboLabel = 1,
    }

    [System.Runtime.InteropServices.GuidAttribute("DFCE566B-5DA5-48E6-AA90-854969926E69")]
    public enum XTPCommandBarEditStyle
    {
        /// <summary>
        /// Left, Center and Right (0, 1, 2) are plain choices rather than bits, while LowerCase
        /// (16) and Password (32) sit above that range, so Center with Password is 1 | 32 = 33 and
        /// the alignment reads back as value &amp; 15.
        /// </summary>
        xtpEditStyleLeft = 0,
        xtpEditStyleCenter = 1,
        xtpEditStyleRight = 2,
        xtpEditStyleLowerCase = 16,
        xtpEditStylePassword = 32,
    }

    [System.Runtime.InteropServices.GuidAttribute("CCBD4331-A3F1-440B-A8BB-2C4FC8DE131A")]
    public enum XTPCommandBarStyle
    {
        /// <summary>
        /// 4194304 is the single bit 0x400000, so it can be OR'd with other style bits without
        /// overlap.
        /// </summary>
        XTP_CBRS_GRIPPER = 4194304,
    }

    [System.Runtime.InteropServices.GuidAttribute("ABDCCDFF-A6AC-46F6-A791-69522EC9F482")]
    public enum XTPCommandBarsSpecialCommands
    {
        /// <summary>
        /// Command IDs are listed out of numeric order; keep each one distinct from the 9155 to
        /// 9158 range used by XTPWorkspaceCommand.
        /// </summary>
        XTP_ID_RIBBONCONTROLTAB = 9604,
        XTP_ID_RIBBONCUSTOMIZE = 9607,
        XTP_ID_CUSTOMIZE_ADDORREMOVE = 9122,
        XTP_ID_CUSTOMIZE_RESET = 9123,
        XTP_ID_TOOLBAR_EXPAND = 9148,
        XTP_ID_TOOLBAR_HIDE = 9149,
        XTP_ID_WORKSPACE_CANCEL = 9159,
        XTP_ID_WINDOWLIST = 35000,
        XTP_ID_CUSTOMIZE = 35001,
        XTP_ID_WORKSPACE_ACTIONS = 35002,
        XTP_ID_TOOLBARLIST = 59392,
    }

    /// <summary>
    /// The only enum here with no GuidAttribute, so its GUID is generated rather than fixed.
    /// </summary>
    public enum XTPControlCustomVerticalOptions
    {
        xtpVerticalHide = 0,
        xtpVerticalShow = 1,
        xtpVerticalButton = 2,
    }

    [System.Runtime.InteropServices.GuidAttribute("ABBF6CFC-C465-4EF4-8A30-328AD88EBE46")]
    public enum XTPControlFlags
    {
        /// <summary>
        /// Each member is one bit (8 is unused). Because the enum lacks FlagsAttribute, ToString on
        /// a combination such as xtpFlagRightAlign | xtpFlagLeftPopup = 5 prints "5" instead of
        /// member names.
        /// </summary>
        xtpFlagRightAlign = 1,
        xtpFlagSkipFocus = 2,
        xtpFlagLeftPopup = 4,
        xtpFlagNoMovable = 16,
        xtpFlagControlStretched = 32,
        xtpFlagShowPopupBarTip = 64,
        xtpFlagWrapRow = 128,
    }

    [System.Runtime.InteropServices.GuidAttribute("AACDAA3A-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPControlHideFlags
    {
        /// <summary>
        /// Zero means no bit is set; the other members are powers of two from 1 to 32 and can be
        /// combined.
        /// </summary>
        xtpNoHide = 0,
        xtpHideGeneric = 1,
        xtpHideWrap = 2,
        xtpHideDockingPosition = 4,
        xtpHideScroll = 8,
        xtpHideCustomize = 16,
        xtpHideExpand = 32,
    }

    [System.Runtime.InteropServices.GuidAttribute("12323442-A3F1-440B-A8BB-4235F3DE131A")]
    public enum XTPControlType
    {
        /// <summary>
        /// As the 0 value, xtpControlError is what an unassigned field or default(XTPControlType)
        /// reads as.
        /// </summary>
        xtpControlError = 0,
        xtpControlButton = 1,
        xtpControlPopup = 2,
        xtpControlButtonPopup = 3,
        xtpControlSplitButtonPopup = 4,
        xtpControlComboBox = 5,
        xtpControlEdit = 6,
        xtpControlCustom = 7,
        xtpControlLabel = 8,
        xtpControlCheckBox = 9,
        xtpControlGallery = 10,
        xtpControlRadioButton = 11,
    }

    [System.Runtime.InteropServices.GuidAttribute("12375D54-0E11-4AE3-AD8D-AD6D22403E31")]
    public enum XTPCurrentSystemTheme
    {
        /// <summary>
        /// Unknown is 0 and so is the default; Auto is 6, the highest value.
        /// </summary>
        xtpSystemThemeUnknown = 0,
        xtpSystemThemeBlue = 1,
        xtpSystemThemeOlive = 2,
        xtpSystemThemeSilver = 3,
        xtpSystemThemeRoyale = 4,
        xtpSystemThemeAero = 5,
        xtpSystemThemeAuto = 6,
    }

    [System.Runtime.InteropServices.GuidAttribute("65632238-F635-46F2-8DDF-8A57EDB13A95")]
    public enum XTPGalleryResizable
    {
        /// <summary>
        /// Width and height are separate bits; allowing both is 1 | 2 = 3, a value that has no
        /// member of its own.
        /// </summary>
        xtpAllowResizeWidth = 1,
        xtpAllowResizeHeight = 2,
    }

    [System.Runtime.InteropServices.GuidAttribute("1333223A-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPImageState
    {
        xtpImageNormal = 0,
        xtpImageDisabled = 1,
        xtpImageHot = 2,
        xtpImageChecked = 3,
        xtpImagePressed = 4,
    }

    [System.Runtime.InteropServices.GuidAttribute("ECDDAA3A-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPKeyboardCuesShow
    {
        xtpKeyboardCuesShowAlways = 0,
        xtpKeyboardCuesShowNever = 1,
        xtpKeyboardCuesShowWindowsDefault = 2,
    }

    [System.Runtime.InteropServices.GuidAttribute("123AAA3A-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPKeyboardCuesUse
    {
        /// <summary>
        /// Values jump from 2 to 4, so 3 has no name.
        /// </summary>
        xtpKeyboardCuesUseMenuOnly = 0,
        xtpKeyboardCuesUseAll = 1,
        xtpKeyboardCuesUseNone = 2,
        xtpKeyboardCuesUseAmpersandOnly = 4,
    }

    [System.Runtime.InteropServices.GuidAttribute("FCD4566B-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPMenuBarFlags
    {
        /// <summary>
        /// Minimize (256), Maximize (512) and Close (4096) are separate bits.
        /// </summary>
        xtpFlagHideMinimizeBox = 256,
        xtpFlagHideMaximizeBox = 512,
        xtpFlagHideClose = 4096,
        /// <summary>
        /// 4864 is 256 | 512 | 4096, the three hide bits above together, so ToString of that exact
        /// combination returns this member's name.
        /// </summary>
        xtpFlagHideMDIButtons = 4864,
        /// <summary>
        /// 8192 is a separate bit that does not overlap the hide bits.
        /// </summary>
        xtpFlagAddMDISysPopup = 8192,
    }

    [System.Runtime.InteropServices.GuidAttribute("A14BCDFF-A6AC-46F6-A791-69522EC9F482")]
    public enum XTPRibbonTabContextColor
    {
        /// <summary>
        /// None is 0 and the default value; colors follow sequentially from 1 to 7.
        /// </summary>
        xtpRibbonTabContextColorNone = 0,
        xtpRibbonTabContextColorBlue = 1,
        xtpRibbonTabContextColorYellow = 2,
        xtpRibbonTabContextColorGreen = 3,
        xtpRibbonTabContextColorRed = 4,
        xtpRibbonTabContextColorPurple = 5,
        xtpRibbonTabContextColorCyan = 6,
        xtpRibbonTabContextColorOrange = 7,
    }

    [System.Runtime.InteropServices.GuidAttribute("ABCAAA3A-5DA5-48E6-AA90-433DF9922339")]
    public enum XTPScaleMode
    {
        xtpScaleAuto = 0,
        xtpScalePixel = 1,
        xtpScaleTwip = 2,
    }

    [System.Runtime.InteropServices.GuidAttribute("7734366B-5DA5-48E6-AA90-854969926E69")]
    public enum XTPScrollBarStyle
    {
        xtpScrollStyleDefault = 0,
        xtpScrollStyleStandard = 1,
        xtpScrollStyleFlat = 2,
        xtpScrollStyleSystem = 3,
        xtpScrollStyleOffice = 4,
        xtpScrollStyleOffice2007Light = 5,
        xtpScrollStyleOffice2007Dark = 6,
        xtpScrollStyleSlider = 7,
    }

    [System.Runtime.InteropServices.GuidAttribute("A144C7D4-A6AC-46F6-A791-69522EC9F482")]
    public enum XTPShellAutoCompleteFlags
    {
        /// <summary>
        /// FileSystem (1), UrlHistory (2), UrlMRU (4) and FileSysOnly (16) are single bits.
        /// </summary>
        xtpShellAutoCompleteFileSystem = 1,
        xtpShellAutoCompleteFileSysOnly = 16,
        /// <summary>
        /// UrlAll is 2 | 4 = 6, history plus MRU.
        /// </summary>
        xtpShellAutoCompleteUrlAll = 6,
        xtpShellAutoCompleteUrlHistory = 2,
        xtpShellAutoCompleteUrlMRU = 4,
        /// <summary>
        /// All is 1 | 2 | 4 = 7, file system plus both URL sources; it leaves out FileSysOnly (16).
        /// </summary>
        xtpShellAutoCompleteAll = 7,
    }

    [System.Runtime.InteropServices.GuidAttribute("64234DFF-A6AC-46F6-A791-69522EC9F482")]
    public enum XTPSliderCommand
    {
        /// <summary>
        /// Values run 0 to 8 with no member for 4, so a cast of 4 has no name.
        /// </summary>
        XTP_SB_LINELEFT = 0,
        XTP_SB_LINERIGHT = 1,
        XTP_SB_PAGELEFT = 2,
        XTP_SB_PAGERIGHT = 3,
        XTP_SB_THUMBTRACK = 5,
        XTP_SB_LEFT = 6,
        XTP_SB_RIGHT = 7,
        XTP_SB_ENDSCROLL = 8,
    }

    [System.Runtime.InteropServices.GuidAttribute("AAADAA3A-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPStatusPaneStyle
    {
        /// <summary>
        /// Each value is one bit: 256 = 0x100, 67108864 = 0x4000000 and 134217728 = 0x8000000, so
        /// the three can be OR'd without overlap.
        /// </summary>
        SBPS_NOBORDERS = 256,
        SBPS_DISABLED = 67108864,
        SBPS_STRETCH = 134217728,
    }

    [System.Runtime.InteropServices.GuidAttribute("DEF6C7D4-A6AC-46F6-A791-69522EC9F482")]
    public enum XTPTabAppearanceStyle
    {
        xtpTabAppearancePropertyPage = 0,
        xtpTabAppearancePropertyPageSelected = 1,
        xtpTabAppearancePropertyPageFlat = 2,
        xtpTabAppearancePropertyPage2003 = 3,
        xtpTabAppearanceStateButtons = 4,
        xtpTabAppearanceVisualStudio = 5,
        xtpTabAppearanceFlat = 6,
        xtpTabAppearanceExcel = 7,
        xtpTabAppearanceVisio = 8,
        xtpTabAppearanceVisualStudio2005 = 9,
        xtpTabAppearancePropertyPage2007 = 10,
        xtpTabAppearancePropertyPageAccess2007 = 11,
    }

    [System.Runtime.InteropServices.GuidAttribute("3333C7D4-A6AC-46F6-A791-69522EC9F482")]
    public enum XTPTabClientFrame
    {
        xtpTabFrameBorder = 0,
        xtpTabFrameSingleLine = 1,
        xtpTabFrameNone = 2,
    }

    [System.Runtime.InteropServices.GuidAttribute("FFF1C7D4-A6AC-46F6-A791-69522EC9F482")]
    public enum XTPTabColorStyle
    {
        /// <summary>
        /// Every value is a separate power of two from 1 to 128, and 0 has no member.
        /// </summary>
        xtpTabColorDefault = 1,
        xtpTabColorVisualStudio = 2,
        xtpTabColorOffice2003 = 4,
        xtpTabColorWinXP = 8,
        xtpTabColorWhidbey = 16,
        xtpTabColorOffice2007 = 32,
        xtpTabColorVisualStudio2008 = 64,
        xtpTabColorAccess2007 = 128,
    }

    [System.Runtime.InteropServices.GuidAttribute("9EADBCD4-A6AC-46F6-A791-69522EC9F482")]
    public enum XTPTabDrawTextFormat
    {
        /// <summary>
        /// Left, Center and Right (0, 1, 2) are choices, and VCenter (4) is a separate bit, so
        /// Center | VCenter = 5.
        /// </summary>
        xtpTabDrawTextLeft = 0,
        xtpTabDrawTextCenter = 1,
        xtpTabDrawTextRight = 2,
        xtpTabDrawTextVCenter = 4,
    }

    [System.Runtime.InteropServices.GuidAttribute("BCAAC7D4-A6AC-46F6-A791-69522EC9F482")]
    public enum XTPTabLayoutStyle
    {
        xtpTabLayoutAutoSize = 0,
        xtpTabLayoutSizeToFit = 1,
        xtpTabLayoutFixed = 2,
        xtpTabLayoutCompressed = 3,
        xtpTabLayoutMultiRow = 4,
        xtpTabLayoutRotated = 5,
    }

    [System.Runtime.InteropServices.GuidAttribute("ABCDC7D4-A6AC-46F6-A791-69522EC9F482")]
    public enum XTPTabPosition
    {
        xtpTabPositionTop = 0,
        xtpTabPositionLeft = 1,
        xtpTabPositionBottom = 2,
        xtpTabPositionRight = 3,
    }

    [System.Runtime.InteropServices.GuidAttribute("98ABC7D4-A6AC-46F6-A791-69522EC9F482")]
    public enum XTPTabToolTipBehaviour
    {
        xtpTabToolTipNever = 0,
        xtpTabToolTipAlways = 1,
        xtpTabToolTipShrinkedOnly = 2,
    }

    [System.Runtime.InteropServices.GuidAttribute("ADBFC7D4-A6AC-46F6-A791-FF522EC9F482")]
    public enum XTPTextAlignment
    {
        xtpAlignmentLeft = 0,
        xtpAlignmentCenter = 1,
        xtpAlignmentRight = 2,
    }

    [System.Runtime.InteropServices.GuidAttribute("43AB566B-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPToolBarFlags
    {
        /// <summary>
        /// The four alignment values are single bits 1, 2, 4 and 8.
        /// </summary>
        xtpFlagAlignTop = 1,
        xtpFlagAlignBottom = 2,
        xtpFlagAlignLeft = 4,
        xtpFlagAlignRight = 8,
        /// <summary>
        /// 15 is 1 | 2 | 4 | 8, every alignment bit at once.
        /// </summary>
        xtpFlagAlignAny = 15,
        xtpFlagFloating = 16,
        xtpFlagHideWrap = 32,
        xtpFlagStretched = 64,
        /// <summary>
        /// 1048576 is the single bit 0x100000, far above the other members.
        /// </summary>
        xtpFlagStretchedShared = 1048576,
    }

    [System.Runtime.InteropServices.GuidAttribute("1348923A-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPToolTipIcon
    {
        xtpToolTipIconNone = 0,
        xtpToolTipIconInfo = 1,
        xtpToolTipIconWarning = 2,
        xtpToolTipIconError = 3,
    }

    [System.Runtime.InteropServices.GuidAttribute("1238923A-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPToolTipStyle
    {
        xtpToolTipStandard = 0,
        xtpToolTipBalloon = 1,
        xtpToolTipOffice = 2,
        xtpToolTipRTF = 3,
        xtpToolTipLuna = 4,
        xtpToolTipOffice2007 = 5,
        xtpToolTipHTML = 6,
        xtpToolTipMarkup = 7,
    }

    [System.Runtime.InteropServices.GuidAttribute("BACDAA3A-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPTrackPopupFlags
    {
        /// <summary>
        /// The members are single bits (256, 2, 8, 1), listed out of numeric order.
        /// </summary>
        TPM_RETURNCMD = 256,
        TPM_RIGHTBUTTON = 2,
        TPM_RIGHTALIGN = 8,
        TPM_RECURSE = 1,
    }

    [System.Runtime.InteropServices.GuidAttribute("BFAB566B-5DA5-48E6-AA90-854969926E69")]
    public enum XTPVisualTheme
    {
        /// <summary>
        /// Themes are numbered sequentially from 0 to 7; Office2000 is the default value.
        /// </summary>
        xtpThemeOffice2000 = 0,
        xtpThemeOfficeXP = 1,
        xtpThemeOffice2003 = 2,
        xtpThemeNativeWinXP = 3,
        xtpThemeWhidbey = 4,
        xtpThemeOffice2007 = 5,
        xtpThemeRibbon = 6,
        xtpThemeVisualStudio2008 = 7,
    }

    [System.Runtime.InteropServices.GuidAttribute("BBCAAA3A-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPWorkspaceButtons
    {
        /// <summary>
        /// HideArrows (1) and HideClose (2) are bits, and HideAll is their union 1 | 2 = 3.
        /// </summary>
        xtpWorkspaceHideArrows = 1,
        xtpWorkspaceHideClose = 2,
        xtpWorkspaceHideAll = 3,
        xtpWorkspaceShowActiveFiles = 4,
        /// <summary>
        /// 9 is 8 | 1: it includes the HideArrows bit plus the 8 bit, which no other member names.
        /// </summary>
        xtpWorkspaceHideArrowsAlways = 9,
        /// <summary>
        /// ShowCloseTab (16) and ShowCloseSelectedTab (32) are further single bits.
        /// </summary>
        xtpWorkspaceShowCloseTab = 16,
        xtpWorkspaceShowCloseSelectedTab = 32,
    }

    [System.Runtime.InteropServices.GuidAttribute("111D4331-A3F1-440B-A8BB-2C4FC8DE131A")]
    public enum XTPWorkspaceCommand
    {
        /// <summary>
        /// These four IDs are consecutive and fall between XTP_ID_TOOLBAR_HIDE (9149) and
        /// XTP_ID_WORKSPACE_CANCEL (9159), so they collide with no ID in
        /// XTPCommandBarsSpecialCommands.
        /// </summary>
        XTP_ID_WORKSPACE_MOVEPREVIOUS = 9155,
        XTP_ID_WORKSPACE_MOVENEXT = 9156,
        XTP_ID_WORKSPACE_NEWHORIZONTAL = 9157,
        XTP_ID_WORKSPACE_NEWVERTICAL = 9158,
    }

    [System.Runtime.InteropServices.GuidAttribute("567AAA3A-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPWorkspaceNewTabPosition
    {
        xtpWorkspaceNewTabRightMost = 0,
        xtpWorkspaceNewTabLeftMost = 1,
        xtpWorkspaceNewTabNextToActive = 2,
    }
}
