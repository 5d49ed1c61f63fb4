/*
 * Declares the managed side of a set of COM controls: integer enums that cross the COM boundary,
 * an IDispatch interface for reading and writing settings, and coclass wrappers whose extern
 * methods have no managed body. The runtime routes each call to the COM object by its DispId, so
 * the dispatch ids, marshaling attributes and parameter order must match the type library exactly.
 * SuiteControlsGlobalSettingsClass.CreatePropExchange hands out PropExchange objects.
 * PropExchange.GetSection returns further PropExchange instances, so settings can be walked as
 * nested sections.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
	/// <summary>
	/// The Guid identifies this enum in the COM type library. Members take implicit values from
	/// zero, so horizontal is 0 and vertical is 1; inserting or reordering members would change the
	/// numbers COM receives.
	/// </summary>
	[Guid("89376838-4700-44D7-844A-8E77479A2FF0")]
	public enum ProgressBarOrientation
	{
		xtpProgressBarHorizontal,
		xtpProgressBarVertical
	}

	[Guid("34223238-4700-44D7-844A-8E77479A2FF0")]
	public enum ProgressBarScrolling
	{
		/// <summary>
		/// Implicit numbering gives Standard 0, Smooth 1 and Marquee 2; these integers, not the
		/// names, are what pass through interop.
		/// </summary>
		xtpProgressBarStandard,
		xtpProgressBarSmooth,
		xtpProgressBarMarquee
	}

	[Guid("33421344-A6AC-46F6-A791-69522EC9F482")]
	public enum PushButtonStyle
	{
		/// <summary>
		/// Values run 0 to 3 in declaration order, so xtpButtonSplitDropDown is 3.
		/// </summary>
		xtpButtonNormal,
		xtpButtonDropDown,
		xtpButtonDropDownRight,
		xtpButtonSplitDropDown
	}

	[Guid("333FC7D4-A6AC-46F6-A791-69522EC9F482")]
	public enum ResizerBorderStyle
	{
		/// <summary>
		/// Values run 0 through 4 in declaration order; None is 0 and xtpBorderFrame is 4.
		/// </summary>
		xtpBorderNone,
		xtpBorderFlat,
		xtpBorderStaticEdge,
		xtpBorderClientEdge,
		xtpBorderFrame
	}

	[Guid("45452838-4700-44D7-844A-8E77479A2FF0")]
	public enum ScrollBarOrientation
	{
		xtpScrollBarHorizontal,
		xtpScrollBarVertical
	}

	[Guid("87878838-4700-44D7-844A-8E77479A2FF0")]
	public enum SliderOrientation
	{
		xtpSliderHorizontal,
		xtpSliderVertical
	}

	[Guid("345345D4-A6AC-46F6-A791-69522EC9F482")]
	public enum SliderTickStyle
	{
		/// <summary>
		/// Numbering is BottomRight 0, TopLeft 1, Both 2, NoTicks 3, so the no-ticks choice is the
		/// highest value rather than zero, and a zero-initialized field selects BottomRight.
		/// </summary>
		xtpSliderBottomRight,
		xtpSliderTopLeft,
		xtpSliderBoth,
		xtpSliderNoTicks
	}

	[Guid("23422966-A3F1-440B-A8BB-2C4FC8DE131A")]
	public enum TaskDialogCommonButtons
	{
		/// <summary>
		/// Each member is a distinct power of two, so buttons combine by bitwise OR: Ok | Cancel is
		/// 1 | 8 = 9, and Yes | No | Cancel is 2 | 4 | 8 = 14. The enum lacks [Flags], so ToString
		/// on a combined value such as 9 prints the number rather than member names.
		/// </summary>
		xtpTaskButtonOk = 1,
		xtpTaskButtonYes = 2,
		xtpTaskButtonNo = 4,
		xtpTaskButtonCancel = 8,
		xtpTaskButtonRetry = 16,
		xtpTaskButtonClose = 32
	}

	[Guid("45380266-A3F1-440B-A8BB-2C4FC8DE131A")]
	public enum TaskDialogIcon
	{
		xtpTaskIconNone,
		xtpTaskIconWarning,
		xtpTaskIconError,
		xtpTaskIconInformation,
		xtpTaskIconShield,
		/// <summary>
		/// The explicit 5 equals what implicit numbering would give after Shield at 4, so the value
		/// is the same either way, but it keeps Custom at 5 even if members above it are added or
		/// removed.
		/// </summary>
		xtpTaskIconCustom = 5
	}

	[Guid("35345126-A3F1-440B-A8BB-2C4FC8DE131A")]
	public enum TaskDialogProgressBarStyle
	{
		/// <summary>
		/// None is 0, so a default-initialized field of this type selects no progress bar.
		/// </summary>
		xtpTaskProgressBarNone,
		xtpTaskProgressBarNormal,
		xtpTaskProgressBarMarquee
	}

	[Guid("345223D4-A6AC-46F6-A791-69522EC9F482")]
	public enum TextImageRelationStyle
	{
		/// <summary>
		/// Overlay is 0 and therefore the default value; the other four styles are 1 through 4.
		/// </summary>
		xtpOverlay,
		xtpImageAboveText,
		xtpTextAboveImage,
		xtpImageBeforeText,
		xtpTextBeforeImage
	}

	/// <summary>
	/// IDispatch-only interface: every call goes through late binding by dispatch id. DefaultMember
	/// names Value, the property at DispId 0, which COM treats as the default member.
	/// </summary>
	[ComImport, DefaultMember("Value"), TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("A56F6C0F-BCC7-48A0-B69E-6DD726B9B309"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface PropExchange
	{
		[DispId(0)]
		object Value
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(0)]
			set;
		}

		/// <summary>
		/// Ids in this interface are not contiguous (6 and 10 are not used here), so each member
		/// must keep exactly the id it is declared with.
		/// </summary>
		[DispId(11)]
		string Encoding
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(11)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall)]
			[DispId(11)]
			set;
		}

		/// <summary>
		/// The bool result comes straight back to the caller. CreateAsRegistry and
		/// CreateAsBinaryFile take the same Loading flag, with a registry section or a file path in
		/// place of the XML section.
		/// </summary>
		[DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool CreateAsXML(bool Loading, [MarshalAs(UnmanagedType.BStr)] string Section);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
		bool CreateAsRegistry(bool Loading, [MarshalAs(UnmanagedType.BStr)] string Section);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
		bool CreateAsBinaryFile(bool Loading, [MarshalAs(UnmanagedType.BStr)] string Path);

		/// <summary>
		/// LoadFromFile returns a bool and SaveToFile returns nothing, so only the load reports its
		/// outcome through a return value.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
		bool LoadFromFile([MarshalAs(UnmanagedType.BStr)] string Path);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
		void SaveToFile([MarshalAs(UnmanagedType.BStr)] string Path);

		/// <summary>
		/// Returns another PropExchange marshaled as an interface pointer, so calling GetSection on
		/// the result reaches a nested section.
		/// </summary>
		[DispId(7), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		PropExchange GetSection([MarshalAs(UnmanagedType.BStr)] string Section);

		/// <summary>
		/// Value is passed by reference as a BSTR, so the COM side can read the caller's string and
		/// also replace it; after the call the caller's variable holds whatever was left there.
		/// DefaultValue travels alongside as a plain input. ExchangeInt follows the same pattern
		/// for int.
		/// </summary>
		[DispId(8), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void ExchangeString([MarshalAs(UnmanagedType.BStr)] string PropName, [MarshalAs(UnmanagedType.BStr)] ref string Value, [MarshalAs(UnmanagedType.BStr)] string DefaultValue);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(9)]
		void ExchangeInt([MarshalAs(UnmanagedType.BStr)] string PropName, ref int Value, int DefaultValue);

		/// <summary>
		/// Only a getter is declared, so Loading cannot be assigned from managed code; the Loading
		/// argument to the CreateAs methods is the way this interface sets it.
		/// </summary>
		[DispId(12)]
		bool Loading
		{
			[DispId(12), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
			get;
		}

		[DispId(13)]
		bool Valid
		{
			[DispId(13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
			get;
		}

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(14)]
		void EmptySection();
	}

	/// <summary>
	/// ClassInterface None means no class interface is exposed for this coclass. Its extern methods
	/// are bound to the COM object through their DispIds.
	/// </summary>
	[ComImport, ClassInterface(ClassInterfaceType.None), Guid("1AC5136A-B94D-4848-955C-1D0AFDD2862F")]
	public class PopupControlItemClass : IPopupControlItem, PopupControlItem
	{
		/// <summary>
		/// Handle is a stdole.OLE_HANDLE carried as an int, and itemIcon selects which icon slot
		/// receives it.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(9)]
		public virtual extern void SetIcon([ComAliasName("stdole.OLE_HANDLE")] int Handle, XTPPopupItemIcon itemIcon);

		/// <summary>
		/// TransparentColor is a stdole.OLE_COLOR carried as a uint, passed with the same handle
		/// and slot arguments as SetIcon.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(10)]
		public virtual extern void SetIcons([ComAliasName("stdole.OLE_HANDLE")] int Handle, [ComAliasName("stdole.OLE_COLOR")] uint TransparentColor, XTPPopupItemIcon itemIcon);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(11)]
		public virtual extern void CenterIcon();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(12)]
		public virtual extern void CalculateHeight();

		[DispId(13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void CalculateWidth();
	}

	/// <summary>
	/// ComSourceInterfaces lists event interfaces as a null-separated string ending in a double
	/// null; here it names a single events interface. FControl, FLicensed and FCanCreate mark the
	/// coclass in the type library as a creatable, licensed control.
	/// </summary>
	[ComImport, ClassInterface(ClassInterfaceType.None), Guid("46B902F3-8515-42D4-9A88-6E2F5445FB97"), ComSourceInterfaces("XtremeSuiteControls._DProgressBarEvents\0\0"), TypeLibType(TypeLibTypeFlags.FControl | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FCanCreate), DefaultMember("Value")]
	public class ProgressBarClass : _DProgressBar, ProgressBar, _DProgressBarEvents_Event
	{
		/// <summary>
		/// DispId -552 is the standard OLE id for AboutBox, which every control class here declares
		/// with that id.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
		public virtual extern void AboutBox();
	}

	[ComImport, ComSourceInterfaces("XtremeSuiteControls._DPushButtonEvents\0\0"), Guid("296F6A61-1885-4DEC-8710-037F3F73C672"), ClassInterface(ClassInterfaceType.None), DefaultMember("Value"), TypeLibType(TypeLibTypeFlags.FControl | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FCanCreate)]
	public class PushButtonClass : _DPushButton, PushButton, _DPushButtonEvents_Event
	{
		[DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void AboutBox();
	}

	[ComImport, ComSourceInterfaces("XtremeSuiteControls._DRadioButtonEvents\0\0"), Guid("04569B17-65C2-4BEC-9B02-8BC0063E4661"), ClassInterface(ClassInterfaceType.None), DefaultMember("Value"), TypeLibType(TypeLibTypeFlags.FControl | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FCanCreate)]
	public class RadioButtonClass : _DRadioButton, RadioButton, _DRadioButtonEvents_Event
	{
		[DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void AboutBox();
	}

	[ComImport, ComSourceInterfaces("XtremeSuiteControls._DResizerEvents\0\0"), Guid("C90ABE9D-2DB6-4156-8B81-C91AD9F52047"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FControl | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FCanCreate)]
	public class ResizerClass : _DResizer, Resizer, _DResizerEvents_Event
	{
		/// <summary>
		/// The control is identified by its string Name, not by a reference, followed by four ints
		/// for position and size.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(16)]
		public virtual extern void AddControl([MarshalAs(UnmanagedType.BStr)] string Name, int x, int y, int Width, int Height);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
		public virtual extern void AboutBox();
	}

	/// <summary>
	/// Unlike the other controls, DefaultMember here is _Value rather than Value, so the default
	/// member resolves to that name.
	/// </summary>
	[ComImport, Guid("DC1E6950-E9D4-4463-BCD1-A357257F1E1C"), ComSourceInterfaces("XtremeSuiteControls._DScrollBarEvents\0\0"), TypeLibType(TypeLibTypeFlags.FControl | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), DefaultMember("_Value")]
	public class ScrollBarClass : _DScrollBar, ScrollBar, _DScrollBarEvents_Event
	{
		[DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void AboutBox();
	}

	[ComImport, ClassInterface(ClassInterfaceType.None), DefaultMember("Value"), TypeLibType(TypeLibTypeFlags.FControl | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FCanCreate), Guid("1FF9678F-6724-4C7E-8AFA-A8C6D4D4CD3C"), ComSourceInterfaces("XtremeSuiteControls._DSliderEvents\0\0")]
	public class SliderClass : _DSlider, Slider, _DSliderEvents_Event
	{
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
		public virtual extern void AboutBox();
	}

	/// <summary>
	/// FAppObject and FPreDeclId mark this coclass in the type library as an application object
	/// with a predeclared instance.
	/// </summary>
	[ComImport, TypeLibType(TypeLibTypeFlags.FAppObject | TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FPreDeclId), ClassInterface(ClassInterfaceType.None), Guid("BACDE0AF-3CE9-4B8F-BE73-D884A0477974")]
	public class SuiteControlsGlobalSettingsClass : ISuiteControlsGlobalSettings, SuiteControlsGlobalSettings
	{
		/// <summary>
		/// Source of PropExchange objects; the result is marshaled as an interface pointer.
		/// </summary>
		[DispId(107), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern PropExchange CreatePropExchange();
	}

	/// <summary>
	/// DefaultMember Item matches the Item method at DispId 0, so a default-member call on the
	/// control resolves to Item(Index).
	/// </summary>
	[ComImport, ComSourceInterfaces("XtremeSuiteControls._DTabControlEvents\0\0"), Guid("AB0A83A5-82EA-48B6-A64F-63F48195D79E"), ClassInterface(ClassInterfaceType.None), DefaultMember("Item"), TypeLibType(TypeLibTypeFlags.FControl | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FCanCreate)]
	public class TabControlClass : _DTabControl, TabControl, _DTabControlEvents_Event
	{
		/// <summary>
		/// Child is a stdole.OLE_HANDLE carried as an int; the new item comes back as a
		/// TabControlItem interface.
		/// </summary>
		[DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern TabControlItem InsertItem(int Index, [MarshalAs(UnmanagedType.BStr)] string Caption, [ComAliasName("stdole.OLE_HANDLE")] int Child, int Image);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
		public virtual extern void SetImageList([MarshalAs(UnmanagedType.IDispatch)] object ImageList);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
		public virtual extern void RemoveItem(int Index);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern TabControlItem Item(int Index);

		[DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void RemoveAll();

		[DispId(9), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern TabControlItem HitTest(int x, int y);

		[DispId(13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void ShowNavigateButton(XTPTabNavigateButton Button, XTPTabNavigateButtonFlags Flags);

		/// <summary>
		/// All four edges come back through out parameters in one call, in the order Left, Top,
		/// Right, Bottom; GetRect on TabControlItemClass uses the same order.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(15)]
		public virtual extern void GetClientRect(out int Left, out int Top, out int Right, out int Bottom);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
		public virtual extern void AboutBox();
	}

	[ComImport, Guid("1DC3FB95-9808-4CBF-BAC2-F2455C8C8A46"), ClassInterface(ClassInterfaceType.None)]
	public class TabControlItemClass : ITabControlItem, TabControlItem
	{
		[DispId(11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void Move(int Index);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(13)]
		public virtual extern void GetRect(out int Left, out int Top, out int Right, out int Bottom);

		[DispId(14), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void EnsureVisible();
	}

	[ComImport, ComSourceInterfaces("XtremeSuiteControls._DTabControlPageEvents\0\0"), Guid("585001D9-A96E-4994-9F93-C3A7F7278556"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FControl | TypeLibTypeFlags.FCanCreate)]
	public class TabControlPageClass : _DTabControlPage, TabControlPage, _DTabControlPageEvents_Event
	{
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
		public virtual extern void AboutBox();
	}

	[ComImport, ClassInterface(ClassInterfaceType.None), Guid("E245C475-92F4-4AF7-9231-F158D1A035C3")]
	public class TabManagerMarginClass : ITabManagerMargin, TabManagerMargin
	{
		/// <summary>
		/// Takes the edges as inputs in the same Left, Top, Right, Bottom order that GetClientRect
		/// and GetRect return them.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
		public virtual extern void SetRect(int Left, int Top, int Right, int Bottom);
	}

	[ComImport, Guid("79EB54C2-BDD4-4257-8CF4-A2AB1674C51E"), ClassInterface(ClassInterfaceType.None)]
	public class TabPaintManagerClass : ITabPaintManager, TabPaintManager
	{
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(10)]
		public virtual extern bool IsColorSupported(XTPTabColorStyle Color);

		[DispId(20), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void SetIconSize(int cx, int cy);
	}

	[ComImport, ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("XtremeSuiteControls._DTaskDialogEvents\0\0"), Guid("245DE256-A55C-494F-AC1E-FC0CBBFB0F72"), TypeLibType(TypeLibTypeFlags.FControl | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FCanCreate)]
	public partial class TaskDialogClass : _DTaskDialog, TaskDialog, _DTaskDialogEvents_Event
	{
		/// <summary>
		/// Dispatch ids for the dialog's methods run consecutively from 33 to 43, then jump to 49
		/// for CreateFromXML; each must match the COM side.
		/// </summary>
		[DispId(33), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int ShowDialog();

		/// <summary>
		/// AddButton and AddRadioButton each pair display Text with an int Id; EnableButton,
		/// ClickButton, EnableRadioButton and ClickRadioButton take that same Id to address the
		/// entry.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(34)]
		public virtual extern void AddButton([MarshalAs(UnmanagedType.BStr)] string Text, int Id);

		[DispId(35), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void AddRadioButton([MarshalAs(UnmanagedType.BStr)] string Text, int Id);

		[DispId(36), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void Reset();

		[DispId(37), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void EnableRadioButton(int Id, bool Enable);

		[DispId(38), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void EnableButton(int Id, bool Enable);

		[DispId(39), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void ClickButton(int Id);

		[DispId(40), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void ClickRadioButton(int Id);

		[DispId(41), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void SetProgressBarRange(int Min, int Max);

		[DispId(42), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void StartProgressBarMarquee(bool StartMarquee, int MilliSeconds);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(43)]
		public virtual extern void AddInputBox();

		/// <summary>
		/// Parameters is marked Optional and marshaled as a VARIANT (UnmanagedType.Struct on an
		/// object), so callers may leave it out.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(49)]
		public virtual extern bool CreateFromXML([MarshalAs(UnmanagedType.BStr)] string XMLString, [MarshalAs(UnmanagedType.BStr)] string Section, [In][Optional][MarshalAs(UnmanagedType.Struct)] object Parameters);

		[DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void AboutBox();
	}
}
