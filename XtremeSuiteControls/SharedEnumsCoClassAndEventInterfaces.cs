/*
 * Declares the COM interop types the assembly's control wrappers are typed against: enums whose
 * numbers and Guids line up with the command bars assembly, empty enums and interfaces that serve
 * only as type names, coclass interfaces that join each class's default interface with its event
 * interface, and event interfaces that name a source interface and a provider type through
 * ComEventInterface. The control classes declare the event interfaces' add_/remove_ members as
 * extern InternalCall, so the runtime supplies their bodies. Incoming COM calls land on the sink
 * helpers, which implement the IDispatch source interfaces and pass each call to that event's
 * delegate field, doing nothing when the field is null. For ComboBox and TaskDialog, each event
 * appears under one name with one delegate type in the event interface, the class's extern
 * members, the source interface and the sink helper.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    // Types the rest of this assembly refers to, declared only as far as it uses them. The event
    // interfaces' Guids are the IIDs their providers look up in Init; the shared enums' Guids and
    // values match the command bars assembly. The members declared here carry no DispId.

    #region Enums shared with the command bars assembly

    [Guid("45675D54-0E11-4AE3-AD8D-AD6D22403E31")]
    public enum XTPColorManagerColor
    {
        /// <summary>
        /// The values are not contiguous: 0, 25, 29 and 53 have no member. A loop from 1 to 57
        /// would therefore cast numbers that name nothing, while Enum.GetValues returns only the
        /// declared values. A field left at its default holds 0, which is none of these colours.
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
        XPCOLOR_TOOLBAR_FACE = 30,
        XPCOLOR_HIGHLIGHT = 31,
        XPCOLOR_HIGHLIGHT_BORDER = 32,
        XPCOLOR_HIGHLIGHT_PUSHED = 33,
        /// <summary>
        /// These members are declared out of numeric order: 36 and 37 come before 34 and 35.
        /// Enum.GetValues sorts by value, not by declaration, so it lists XPCOLOR_ICONSHADDOW (34)
        /// before XPCOLOR_HIGHLIGHT_CHECKED (36). Code that relies on a member's position in that
        /// list sees the numeric order.
        /// </summary>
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

    [Guid("12375D54-0E11-4AE3-AD8D-AD6D22403E31")]
    public enum XTPCurrentSystemTheme
    {
        /// <summary>
        /// Numbering starts at 0, so an uninitialised field of this type reads as
        /// xtpSystemThemeUnknown rather than as a real theme.
        /// </summary>
        xtpSystemThemeUnknown = 0,
        xtpSystemThemeBlue = 1,
        xtpSystemThemeOlive = 2,
        xtpSystemThemeSilver = 3,
        xtpSystemThemeRoyale = 4,
        xtpSystemThemeAero = 5,
        xtpSystemThemeAuto = 6,
    }

    [Guid("1333223A-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPImageState
    {
        /// <summary>
        /// The values 0 to 4 are contiguous and 0 is the normal state. A default XTPImageState
        /// therefore means xtpImageNormal, and any value from 0 to 4 inclusive names a member.
        /// </summary>
        xtpImageNormal = 0,
        xtpImageDisabled = 1,
        xtpImageHot = 2,
        xtpImageChecked = 3,
        xtpImagePressed = 4,
    }

    [Guid("FFF1C7D4-A6AC-46F6-A791-69522EC9F482")]
    public enum XTPTabColorStyle
    {
        /// <summary>
        /// Each value is a distinct power of two from 1 to 128, one bit apiece, so the whole set
        /// fits in a byte. The enum has no Flags attribute, so ToString on a combined value prints
        /// a number: xtpTabColorVisualStudio | xtpTabColorOffice2003 is 2 | 4 = 6 and prints "6".
        /// No member has the value 0, so a default field of this type names no style.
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

    [Guid("1348923A-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPToolTipIcon
    {
        /// <summary>
        /// The values run 0 to 3 with 0 meaning no icon, so a default XTPToolTipIcon shows none.
        /// </summary>
        xtpToolTipIconNone = 0,
        xtpToolTipIconInfo = 1,
        xtpToolTipIconWarning = 2,
        xtpToolTipIconError = 3,
    }

    #endregion

    #region Types used only as parameter types, return types or bases

    // Their values are not known here.
    public enum XTPPopupItemIcon { }
    /// <summary>
    /// These enums have no members, so a value cast to them passes through unchanged and
    /// Enum.IsDefined is false for every value. Zero is only their default.
    /// </summary>
    public enum XTPTabNavigateButton { }
    public enum XTPTabNavigateButtonFlags { }

    /// <summary>
    /// These interfaces declare no members and carry no Guid or ComImport. A reference of one of
    /// these types can be stored and passed on, but nothing can be called through it without first
    /// casting to another type.
    /// </summary>
    public interface _DCheckBox { }
    public interface _DColorPicker { }
    public interface _DComboBox { }
    public interface _DListView { }
    public interface _DTabControl { }
    public interface _DTabControlPage { }
    public interface _DTaskDialog { }
    public interface _DTrayIcon { }
    public interface ListViewItem { }

    #endregion

    #region Coclass interfaces: the class's default interface joined with its event interface

    // No Guid is given for them, so they cannot be ComImport.
    #pragma warning disable 0684

    [CoClass(typeof(ColorManagerClass))] public interface ColorManager : IColorManager { }
    [CoClass(typeof(ImageManagerIconsClass))] public interface ImageManagerIcons : IImageManagerIcons { }
    [CoClass(typeof(PopupControlItemClass))] public interface PopupControlItem : IPopupControlItem { }
    [CoClass(typeof(SuiteControlsGlobalSettingsClass))] public interface SuiteControlsGlobalSettings : ISuiteControlsGlobalSettings { }
    [CoClass(typeof(TabControlItemClass))] public interface TabControlItem : ITabControlItem { }
    [CoClass(typeof(TabManagerMarginClass))] public interface TabManagerMargin : ITabManagerMargin { }
    [CoClass(typeof(TabPaintManagerClass))] public interface TabPaintManager : ITabPaintManager { }
    [CoClass(typeof(ToolTipContextClass))] public interface ToolTipContext : IToolTipContext { }

    /// <summary>
    /// Each control interface lists its dispatch interface first and its event interface second.
    /// For 19 of these 24 controls the event interface declares no members, so the second base adds
    /// only a name.
    /// </summary>
    [CoClass(typeof(CheckBoxClass))] public interface CheckBox : _DCheckBox, _DCheckBoxEvents_Event { }
    [CoClass(typeof(ColorPickerClass))] public interface ColorPicker : _DColorPicker, _DColorPickerEvents_Event { }
    /// <summary>
    /// ComboBox is one of the five whose event interface has members. A reference typed as ComboBox
    /// exposes the seven add_/remove_ pairs of _DComboBoxEvents_Event alongside whatever _DComboBox
    /// declares.
    /// </summary>
    [CoClass(typeof(ComboBoxClass))] public interface ComboBox : _DComboBox, _DComboBoxEvents_Event { }
    [CoClass(typeof(CommonDialogClass))] public interface CommonDialog : _DCommonDialog, _DCommonDialogEvents_Event { }
    [CoClass(typeof(DateTimePickerClass))] public interface DateTimePicker : _DDateTimePicker, _DDateTimePickerEvents_Event { }
    [CoClass(typeof(FlatEditClass))] public interface FlatEdit : _DFlatEdit, _DFlatEditEvents_Event { }
    [CoClass(typeof(GroupBoxClass))] public interface GroupBox : _DGroupBox, _DGroupBoxEvents_Event { }
    [CoClass(typeof(HexEditClass))] public interface HexEdit : _DHexEdit, _DHexEditEvents_Event { }
    [CoClass(typeof(LabelClass))] public interface Label : _DLabel, _DLabelEvents_Event { }
    [CoClass(typeof(ListBoxClass))] public interface ListBox : _DListBox, _DListBoxEvents_Event { }
    [CoClass(typeof(ListViewClass))] public interface ListView : _DListView, _DListViewEvents_Event { }
    /// <summary>
    /// ProgressBar's event interface is empty but still carries ComEventInterface, unlike the other
    /// empty ones below.
    /// </summary>
    [CoClass(typeof(ProgressBarClass))] public interface ProgressBar : _DProgressBar, _DProgressBarEvents_Event { }
    [CoClass(typeof(PushButtonClass))] public interface PushButton : _DPushButton, _DPushButtonEvents_Event { }
    [CoClass(typeof(RadioButtonClass))] public interface RadioButton : _DRadioButton, _DRadioButtonEvents_Event { }
    [CoClass(typeof(ResizerClass))] public interface Resizer : _DResizer, _DResizerEvents_Event { }
    [CoClass(typeof(ScrollBarClass))] public interface ScrollBar : _DScrollBar, _DScrollBarEvents_Event { }
    [CoClass(typeof(SliderClass))] public interface Slider : _DSlider, _DSliderEvents_Event { }
    [CoClass(typeof(TabControlClass))] public interface TabControl : _DTabControl, _DTabControlEvents_Event { }
    [CoClass(typeof(TabControlPageClass))] public interface TabControlPage : _DTabControlPage, _DTabControlPageEvents_Event { }
    [CoClass(typeof(TaskDialogClass))] public interface TaskDialog : _DTaskDialog, _DTaskDialogEvents_Event { }
    [CoClass(typeof(TrayIconClass))] public interface TrayIcon : _DTrayIcon, _DTrayIconEvents_Event { }
    [CoClass(typeof(TreeViewClass))] public interface TreeView : _DTreeView, _DTreeViewEvents_Event { }
    [CoClass(typeof(UpDownClass))] public interface UpDown : _DUpDown, _DUpDownEvents_Event { }
    [CoClass(typeof(WebBrowserClass))] public interface WebBrowser : _DWebBrowser, _DWebBrowserEvents_Event { }
    #pragma warning restore 0684

    #endregion

    #region Event interfaces: what each provider implements; empty where the assembly has no provider

    /// <summary>
    /// The first type is the source interface whose methods COM calls, and the second is the
    /// provider type. Here each add_/remove_ pair matches one method of _DComboBoxEvents and one
    /// delegate field of _DComboBoxEvents_SinkHelper, in the same order from KeyDown through
    /// DropDown.
    /// </summary>
    [ComEventInterface(typeof(_DComboBoxEvents), typeof(_DComboBoxEvents_EventProvider))]
    public interface _DComboBoxEvents_Event
    {
        /// <summary>
        /// These are plain methods, not C# events, so callers cannot use += and -= on them. Instead
        /// they call add_KeyDown and remove_KeyDown directly, passing a handler of the matching
        /// delegate type.
        /// </summary>
        void add_KeyDown(_DComboBoxEvents_KeyDownEventHandler h);
        void remove_KeyDown(_DComboBoxEvents_KeyDownEventHandler h);
        void add_KeyPress(_DComboBoxEvents_KeyPressEventHandler h);
        void remove_KeyPress(_DComboBoxEvents_KeyPressEventHandler h);
        void add_KeyUp(_DComboBoxEvents_KeyUpEventHandler h);
        void remove_KeyUp(_DComboBoxEvents_KeyUpEventHandler h);
        void add_Click(_DComboBoxEvents_ClickEventHandler h);
        void remove_Click(_DComboBoxEvents_ClickEventHandler h);
        void add_Change(_DComboBoxEvents_ChangeEventHandler h);
        void remove_Change(_DComboBoxEvents_ChangeEventHandler h);
        void add_DblClick(_DComboBoxEvents_DblClickEventHandler h);
        void remove_DblClick(_DComboBoxEvents_DblClickEventHandler h);
        void add_DropDown(_DComboBoxEvents_DropDownEventHandler h);
        void remove_DropDown(_DComboBoxEvents_DropDownEventHandler h);
    }

    /// <summary>
    /// These delegate types are separate from ComboBox's even where the event names match. In C#,
    /// distinct delegate types do not convert to one another, so a ComboBox DropDown handler cannot
    /// be passed to add_DropDown here without wrapping it.
    /// </summary>
    [ComEventInterface(typeof(_DDateTimePickerEvents), typeof(_DDateTimePickerEvents_EventProvider))]
    public interface _DDateTimePickerEvents_Event
    {
        void add_Change(_DDateTimePickerEvents_ChangeEventHandler h);
        void remove_Change(_DDateTimePickerEvents_ChangeEventHandler h);
        void add_DropDown(_DDateTimePickerEvents_DropDownEventHandler h);
        void remove_DropDown(_DDateTimePickerEvents_DropDownEventHandler h);
        void add_CloseUp(_DDateTimePickerEvents_CloseUpEventHandler h);
        void remove_CloseUp(_DDateTimePickerEvents_CloseUpEventHandler h);
    }

    /// <summary>
    /// Label has click and mouse events but no key events. The same five pairs appear in LabelClass
    /// below with identical signatures.
    /// </summary>
    [ComEventInterface(typeof(_DLabelEvents), typeof(_DLabelEvents_EventProvider))]
    public interface _DLabelEvents_Event
    {
        void add_Click(_DLabelEvents_ClickEventHandler h);
        void remove_Click(_DLabelEvents_ClickEventHandler h);
        void add_DblClick(_DLabelEvents_DblClickEventHandler h);
        void remove_DblClick(_DLabelEvents_DblClickEventHandler h);
        void add_MouseDown(_DLabelEvents_MouseDownEventHandler h);
        void remove_MouseDown(_DLabelEvents_MouseDownEventHandler h);
        void add_MouseMove(_DLabelEvents_MouseMoveEventHandler h);
        void remove_MouseMove(_DLabelEvents_MouseMoveEventHandler h);
        void add_MouseUp(_DLabelEvents_MouseUpEventHandler h);
        void remove_MouseUp(_DLabelEvents_MouseUpEventHandler h);
    }

    /// <summary>
    /// TrayIcon's seven pairs appear in TrayIconClass below, in the same order and with the same
    /// delegate types. The class's extern members, not this declaration, are what run when a
    /// subscription is made.
    /// </summary>
    [ComEventInterface(typeof(_DTrayIconEvents), typeof(_DTrayIconEvents_EventProvider))]
    public interface _DTrayIconEvents_Event
    {
        void add_BalloonTipShown(_DTrayIconEvents_BalloonTipShownEventHandler h);
        void remove_BalloonTipShown(_DTrayIconEvents_BalloonTipShownEventHandler h);
        void add_BalloonTipClosed(_DTrayIconEvents_BalloonTipClosedEventHandler h);
        void remove_BalloonTipClosed(_DTrayIconEvents_BalloonTipClosedEventHandler h);
        void add_BalloonTipClicked(_DTrayIconEvents_BalloonTipClickedEventHandler h);
        void remove_BalloonTipClicked(_DTrayIconEvents_BalloonTipClickedEventHandler h);
        void add_DblClick(_DTrayIconEvents_DblClickEventHandler h);
        void remove_DblClick(_DTrayIconEvents_DblClickEventHandler h);
        void add_Click(_DTrayIconEvents_ClickEventHandler h);
        void remove_Click(_DTrayIconEvents_ClickEventHandler h);
        void add_MouseUp(_DTrayIconEvents_MouseUpEventHandler h);
        void remove_MouseUp(_DTrayIconEvents_MouseUpEventHandler h);
        void add_MouseDown(_DTrayIconEvents_MouseDownEventHandler h);
        void remove_MouseDown(_DTrayIconEvents_MouseDownEventHandler h);
    }

    /// <summary>
    /// The seven pairs here line up with the seven methods of _DTaskDialogEvents and the seven
    /// delegate fields of its sink helper, from ButtonClicked through Constructed.
    /// </summary>
    [ComEventInterface(typeof(_DTaskDialogEvents), typeof(_DTaskDialogEvents_EventProvider))]
    public interface _DTaskDialogEvents_Event
    {
        void add_ButtonClicked(_DTaskDialogEvents_ButtonClickedEventHandler h);
        void remove_ButtonClicked(_DTaskDialogEvents_ButtonClickedEventHandler h);
        void add_HyperlinkClicked(_DTaskDialogEvents_HyperlinkClickedEventHandler h);
        void remove_HyperlinkClicked(_DTaskDialogEvents_HyperlinkClickedEventHandler h);
        void add_RadioButtonClicked(_DTaskDialogEvents_RadioButtonClickedEventHandler h);
        void remove_RadioButtonClicked(_DTaskDialogEvents_RadioButtonClickedEventHandler h);
        void add_VerificationClicked(_DTaskDialogEvents_VerificationClickedEventHandler h);
        void remove_VerificationClicked(_DTaskDialogEvents_VerificationClickedEventHandler h);
        void add_ExpandButtonClicked(_DTaskDialogEvents_ExpandButtonClickedEventHandler h);
        void remove_ExpandButtonClicked(_DTaskDialogEvents_ExpandButtonClickedEventHandler h);
        void add_Timer(_DTaskDialogEvents_TimerEventHandler h);
        void remove_Timer(_DTaskDialogEvents_TimerEventHandler h);
        void add_Constructed(_DTaskDialogEvents_ConstructedEventHandler h);
        void remove_Constructed(_DTaskDialogEvents_ConstructedEventHandler h);
    }

    // Its provider subscribes nothing.
    [ComEventInterface(typeof(_DProgressBarEvents), typeof(_DProgressBarEvents_EventProvider))]
    public interface _DProgressBarEvents_Event { }

    /// <summary>
    /// These 18 interfaces have no ComEventInterface attribute and no members, so a control typed
    /// through one of them offers no add_ or remove_ method at all.
    /// </summary>
    public interface _DCheckBoxEvents_Event { }
    public interface _DColorPickerEvents_Event { }
    public interface _DCommonDialogEvents_Event { }
    public interface _DFlatEditEvents_Event { }
    public interface _DGroupBoxEvents_Event { }
    public interface _DHexEditEvents_Event { }
    public interface _DListBoxEvents_Event { }
    public interface _DListViewEvents_Event { }
    public interface _DPushButtonEvents_Event { }
    public interface _DRadioButtonEvents_Event { }
    public interface _DResizerEvents_Event { }
    public interface _DScrollBarEvents_Event { }
    public interface _DSliderEvents_Event { }
    public interface _DTabControlEvents_Event { }
    public interface _DTabControlPageEvents_Event { }
    public interface _DTreeViewEvents_Event { }
    public interface _DUpDownEvents_Event { }
    public interface _DWebBrowserEvents_Event { }

    #endregion

    #region The event members that the control classes implement with their event interface

    public partial class ComboBoxClass
    {
        /// <summary>
        /// With extern and MethodImplOptions.InternalCall these members have no IL body, and the
        /// runtime supplies what runs when they are called. Each signature repeats the matching
        /// _DComboBoxEvents_Event method exactly. Changing the parameter type on one side alone
        /// means this member no longer matches the interface method of that name.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_KeyDown(_DComboBoxEvents_KeyDownEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_KeyDown(_DComboBoxEvents_KeyDownEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_KeyPress(_DComboBoxEvents_KeyPressEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_KeyPress(_DComboBoxEvents_KeyPressEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_KeyUp(_DComboBoxEvents_KeyUpEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_KeyUp(_DComboBoxEvents_KeyUpEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_Click(_DComboBoxEvents_ClickEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_Click(_DComboBoxEvents_ClickEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_Change(_DComboBoxEvents_ChangeEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_Change(_DComboBoxEvents_ChangeEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_DblClick(_DComboBoxEvents_DblClickEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_DblClick(_DComboBoxEvents_DblClickEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_DropDown(_DComboBoxEvents_DropDownEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_DropDown(_DComboBoxEvents_DropDownEventHandler h);
    }

    public partial class DateTimePickerClass
    {
        /// <summary>
        /// These are the DateTimePicker counterparts of the three pairs in
        /// _DDateTimePickerEvents_Event, with the same delegate types. Like the ComboBox members
        /// above, they have no IL body.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_Change(_DDateTimePickerEvents_ChangeEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_Change(_DDateTimePickerEvents_ChangeEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_DropDown(_DDateTimePickerEvents_DropDownEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_DropDown(_DDateTimePickerEvents_DropDownEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_CloseUp(_DDateTimePickerEvents_CloseUpEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_CloseUp(_DDateTimePickerEvents_CloseUpEventHandler h);
    }

    public partial class LabelClass
    {
        /// <summary>
        /// These are the five pairs of _DLabelEvents_Event with identical signatures, extern with
        /// no IL body.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_Click(_DLabelEvents_ClickEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_Click(_DLabelEvents_ClickEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_DblClick(_DLabelEvents_DblClickEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_DblClick(_DLabelEvents_DblClickEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_MouseDown(_DLabelEvents_MouseDownEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_MouseDown(_DLabelEvents_MouseDownEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_MouseMove(_DLabelEvents_MouseMoveEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_MouseMove(_DLabelEvents_MouseMoveEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_MouseUp(_DLabelEvents_MouseUpEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_MouseUp(_DLabelEvents_MouseUpEventHandler h);
    }

    public partial class TrayIconClass
    {
        /// <summary>
        /// These are the seven pairs of _DTrayIconEvents_Event, declared in its order with the same
        /// delegate types.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_BalloonTipShown(_DTrayIconEvents_BalloonTipShownEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_BalloonTipShown(_DTrayIconEvents_BalloonTipShownEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_BalloonTipClosed(_DTrayIconEvents_BalloonTipClosedEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_BalloonTipClosed(_DTrayIconEvents_BalloonTipClosedEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_BalloonTipClicked(_DTrayIconEvents_BalloonTipClickedEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_BalloonTipClicked(_DTrayIconEvents_BalloonTipClickedEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_DblClick(_DTrayIconEvents_DblClickEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_DblClick(_DTrayIconEvents_DblClickEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_Click(_DTrayIconEvents_ClickEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_Click(_DTrayIconEvents_ClickEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_MouseUp(_DTrayIconEvents_MouseUpEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_MouseUp(_DTrayIconEvents_MouseUpEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_MouseDown(_DTrayIconEvents_MouseDownEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_MouseDown(_DTrayIconEvents_MouseDownEventHandler h);
    }

    public partial class TaskDialogClass
    {
        /// <summary>
        /// These are the seven pairs of _DTaskDialogEvents_Event. Each takes a delegate type with
        /// no arguments, matching _DTaskDialogEvents below.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_ButtonClicked(_DTaskDialogEvents_ButtonClickedEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_ButtonClicked(_DTaskDialogEvents_ButtonClickedEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_HyperlinkClicked(_DTaskDialogEvents_HyperlinkClickedEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_HyperlinkClicked(_DTaskDialogEvents_HyperlinkClickedEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_RadioButtonClicked(_DTaskDialogEvents_RadioButtonClickedEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_RadioButtonClicked(_DTaskDialogEvents_RadioButtonClickedEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_VerificationClicked(_DTaskDialogEvents_VerificationClickedEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_VerificationClicked(_DTaskDialogEvents_VerificationClickedEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_ExpandButtonClicked(_DTaskDialogEvents_ExpandButtonClickedEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_ExpandButtonClicked(_DTaskDialogEvents_ExpandButtonClickedEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_Timer(_DTaskDialogEvents_TimerEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_Timer(_DTaskDialogEvents_TimerEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void add_Constructed(_DTaskDialogEvents_ConstructedEventHandler h);
        [MethodImpl(MethodImplOptions.InternalCall)] public virtual extern void remove_Constructed(_DTaskDialogEvents_ConstructedEventHandler h);
    }
    #endregion

    #region Source interfaces, their delegates and sink helpers

    /// <summary>
    /// ComImport with this Guid makes the runtime treat the interface as an existing COM interface
    /// identified by that IID. InterfaceIsIDispatch means COM reaches a sink's methods through
    /// IDispatch rather than through a vtable.
    /// </summary>
    [ComImport, Guid("FFA1CBE6-4B44-4BEE-A7A8-8F5954390D95"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DComboBoxEvents
    {
        /// <summary>
        /// KeyCode is passed by reference and Shift by value, so a handler can change the key code
        /// that the sink's caller sees but not the Shift state.
        /// </summary>
        void KeyDown(ref short KeyCode, short Shift);
        void KeyPress(ref short KeyAscii);
        void KeyUp(ref short KeyCode, short Shift);
        void Click();
        void Change();
        void DblClick();
        void DropDown();
    }

    // The signatures are the ones the other controls use for the same events.
    public delegate void _DComboBoxEvents_KeyDownEventHandler(ref short KeyCode, short Shift);
    /// <summary>
    /// KeyPress carries only the key value, by ref. If a handler writes 0 there, the sink's
    /// KeyPress parameter holds 0 when the handler returns.
    /// </summary>
    public delegate void _DComboBoxEvents_KeyPressEventHandler(ref short KeyAscii);
    public delegate void _DComboBoxEvents_KeyUpEventHandler(ref short KeyCode, short Shift);
    public delegate void _DComboBoxEvents_ClickEventHandler();
    public delegate void _DComboBoxEvents_ChangeEventHandler();
    public delegate void _DComboBoxEvents_DblClickEventHandler();
    public delegate void _DComboBoxEvents_DropDownEventHandler();

    /// <summary>
    /// ClassInterfaceType.None generates no class interface, so COM sees this class only through
    /// the interfaces it implements, here _DComboBoxEvents. FHidden marks the type hidden from type
    /// library browsers.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _DComboBoxEvents_SinkHelper : _DComboBoxEvents
    {
        /// <summary>
        /// These are public fields, so code outside the class sets them directly. Each holds the
        /// handler for one event, or null when none is set, and the matching method below reads it
        /// on every call.
        /// </summary>
        public _DComboBoxEvents_KeyDownEventHandler m_KeyDownDelegate;
        public _DComboBoxEvents_KeyPressEventHandler m_KeyPressDelegate;
        public _DComboBoxEvents_KeyUpEventHandler m_KeyUpDelegate;
        public _DComboBoxEvents_ClickEventHandler m_ClickDelegate;
        public _DComboBoxEvents_ChangeEventHandler m_ChangeDelegate;
        public _DComboBoxEvents_DblClickEventHandler m_DblClickDelegate;
        public _DComboBoxEvents_DropDownEventHandler m_DropDownDelegate;
        /// <summary>
        /// This is an int held alongside the handlers. Nothing in this class reads it; it is only
        /// set to 0 in the constructor.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// The null check makes a call with no KeyDown handler return at once. KeyCode is passed on
        /// by ref. If the field holds a multicast delegate of two handlers and the first sets
        /// KeyCode to 0, the second sees 0, and 0 is what KeyDown's parameter holds on return.
        /// </summary>
        public void KeyDown(ref short KeyCode, short Shift)
        {
            if (m_KeyDownDelegate != null) { m_KeyDownDelegate(ref KeyCode, Shift); }
        }

        /// <summary>
        /// This follows the same pattern as KeyDown. With no handler set, KeyAscii comes back
        /// unchanged.
        /// </summary>
        public void KeyPress(ref short KeyAscii)
        {
            if (m_KeyPressDelegate != null) { m_KeyPressDelegate(ref KeyAscii); }
        }

        /// <summary>
        /// KeyUp has the same shape and ref behaviour as KeyDown, but uses its own field, so
        /// setting a KeyDown handler does not make KeyUp fire it.
        /// </summary>
        public void KeyUp(ref short KeyCode, short Shift)
        {
            if (m_KeyUpDelegate != null) { m_KeyUpDelegate(ref KeyCode, Shift); }
        }

        /// <summary>
        /// Click and the three methods after it take no arguments, so a handler learns only that
        /// the event fired.
        /// </summary>
        public void Click()
        {
            if (m_ClickDelegate != null) { m_ClickDelegate(); }
        }

        public void Change()
        {
            if (m_ChangeDelegate != null) { m_ChangeDelegate(); }
        }

        public void DblClick()
        {
            if (m_DblClickDelegate != null) { m_DblClickDelegate(); }
        }

        public void DropDown()
        {
            if (m_DropDownDelegate != null) { m_DropDownDelegate(); }
        }

        /// <summary>
        /// Because the constructor is internal, only code in this assembly can create a sink
        /// helper. Setting m_dwCookie to 0 gives it the same value an int field has by default.
        /// </summary>
        internal _DComboBoxEvents_SinkHelper()
        {
            m_dwCookie = 0;
        }
    }

    /// <summary>
    /// This source interface has the same ComImport and IDispatch form as _DComboBoxEvents. Its
    /// seven methods match the seven pairs of _DTaskDialogEvents_Event.
    /// </summary>
    [ComImport, Guid("B92C5C2D-A70B-4266-91CE-4475E8A455B9"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DTaskDialogEvents
    {
        /// <summary>
        /// All seven methods take no arguments, so through this interface a sink learns only which
        /// event fired, not which button, link or radio button was involved.
        /// </summary>
        void ButtonClicked();
        void HyperlinkClicked();
        void RadioButtonClicked();
        void VerificationClicked();
        void ExpandButtonClicked();
        void Timer();
        void Constructed();
    }

    // These events are declared without arguments.
    public delegate void _DTaskDialogEvents_ButtonClickedEventHandler();
    public delegate void _DTaskDialogEvents_HyperlinkClickedEventHandler();
    public delegate void _DTaskDialogEvents_RadioButtonClickedEventHandler();
    public delegate void _DTaskDialogEvents_VerificationClickedEventHandler();
    public delegate void _DTaskDialogEvents_ExpandButtonClickedEventHandler();
    public delegate void _DTaskDialogEvents_TimerEventHandler();
    public delegate void _DTaskDialogEvents_ConstructedEventHandler();

    /// <summary>
    /// These are the same attributes as the ComboBox sink helper, so COM reaches this class only
    /// through _DTaskDialogEvents.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _DTaskDialogEvents_SinkHelper : _DTaskDialogEvents
    {
        /// <summary>
        /// There is one public field per event. A null field makes the matching method below a
        /// no-op.
        /// </summary>
        public _DTaskDialogEvents_ButtonClickedEventHandler m_ButtonClickedDelegate;
        public _DTaskDialogEvents_HyperlinkClickedEventHandler m_HyperlinkClickedDelegate;
        public _DTaskDialogEvents_RadioButtonClickedEventHandler m_RadioButtonClickedDelegate;
        public _DTaskDialogEvents_VerificationClickedEventHandler m_VerificationClickedDelegate;
        public _DTaskDialogEvents_ExpandButtonClickedEventHandler m_ExpandButtonClickedDelegate;
        public _DTaskDialogEvents_TimerEventHandler m_TimerDelegate;
        public _DTaskDialogEvents_ConstructedEventHandler m_ConstructedDelegate;
        public int m_dwCookie;

        /// <summary>
        /// The pattern is the same in each method here: invoke the field if it is set, otherwise
        /// return without doing anything.
        /// </summary>
        public void ButtonClicked()
        {
            if (m_ButtonClickedDelegate != null) { m_ButtonClickedDelegate(); }
        }

        public void HyperlinkClicked()
        {
            if (m_HyperlinkClickedDelegate != null) { m_HyperlinkClickedDelegate(); }
        }

        public void RadioButtonClicked()
        {
            if (m_RadioButtonClickedDelegate != null) { m_RadioButtonClickedDelegate(); }
        }

        public void VerificationClicked()
        {
            if (m_VerificationClickedDelegate != null) { m_VerificationClickedDelegate(); }
        }

        public void ExpandButtonClicked()
        {
            if (m_ExpandButtonClickedDelegate != null) { m_ExpandButtonClickedDelegate(); }
        }

        /// <summary>
        /// No value arrives with Timer, so a handler that needs elapsed time must track it itself.
        /// </summary>
        public void Timer()
        {
            if (m_TimerDelegate != null) { m_TimerDelegate(); }
        }

        public void Constructed()
        {
            if (m_ConstructedDelegate != null) { m_ConstructedDelegate(); }
        }

        /// <summary>
        /// This constructor is internal like the ComboBox one, so sink helpers of this type are
        /// created only inside this assembly, and m_dwCookie starts at 0.
        /// </summary>
        internal _DTaskDialogEvents_SinkHelper()
        {
            m_dwCookie = 0;
        }
    }

    // Its sink helper forwards nothing.
    [ComImport, Guid("E5012C11-D6F7-4A60-BC80-6B4D58112A97"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DProgressBarEvents { }

    #endregion
}
