/*
 * Reports a hit-test result as read-only values: the view event, group and day, a HitCode to split
 * with the CalendarHitTestCode masks, the DateTime hit, and whether its time part is valid. Every
 * property is get-only, so .NET code can inspect the object but cannot change it.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeCalendarControl;

[ComImport]
[Guid("AFED5027-B4A5-492F-ADA0-56E1B0772A53")]
[TypeLibType(TypeLibTypeFlags.FDispatchable)]
[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
public interface CalendarHitTestInfo
{
	[DispId(1)]
	CalendarViewEvent ViewEvent
	{
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(1)]
		[return: MarshalAs(UnmanagedType.Interface)]
		get;
	}

	/// <summary>
	/// Declaration order does not matter here, because each property is reached by its DispId;
	/// ViewGroup keeps DispId 6 even though it is listed second.
	/// </summary>
	[DispId(6)]
	CalendarViewGroup ViewGroup
	{
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(6)]
		[return: MarshalAs(UnmanagedType.Interface)]
		get;
	}

	[DispId(2)]
	CalendarViewDay ViewDay
	{
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(2)]
		[return: MarshalAs(UnmanagedType.Interface)]
		get;
	}

	[DispId(3)]
	CalendarHitTestCode HitCode
	{
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(3)]
		get;
	}

	/// <summary>
	/// On a dispatch interface a DateTime travels as a COM DATE value.
	/// </summary>
	[DispId(4)]
	DateTime HitDateTime
	{
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(4)]
		get;
	}

	[DispId(5)]
	bool TimePartValid
	{
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(5)]
		get;
	}
}
