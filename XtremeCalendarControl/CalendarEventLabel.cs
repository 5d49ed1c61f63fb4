/*
 * Describes one event label as a COM dispatch object that holds an integer ID, a color and a
 * display name, each readable and writable through IDispatch.
 */
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeCalendarControl;

/// <summary>
/// LabelID has DispId 0 and is the default member, so a late-bound read of the label object itself
/// yields its ID.
/// </summary>
[DefaultMember("LabelID")]
[ComImport]
[Guid("1B1C53B4-2327-49F0-947A-2B36FAEC730A")]
[TypeLibType(TypeLibTypeFlags.FDispatchable)]
[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
public interface CalendarEventLabel
{
	[DispId(0)]
	int LabelID
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(0)]
		get;
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(0)]
		set;
	}

	/// <summary>
	/// OLE_COLOR is a 32-bit COM color value carried here as uint; the alias keeps that meaning in
	/// the type library.
	/// </summary>
	[DispId(1)]
	[ComAliasName("stdole.OLE_COLOR")]
	uint Color
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1)]
		get;
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1)]
		set;
	}

	[DispId(2)]
	string Name
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(2)]
		[return: MarshalAs(UnmanagedType.BStr)]
		get;
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(2)]
		[param: In]
		[param: MarshalAs(UnmanagedType.BStr)]
		set;
	}
}
