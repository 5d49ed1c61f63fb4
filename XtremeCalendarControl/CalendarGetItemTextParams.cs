/*
 * Passes context to code that chooses a displayed text. Item, ViewEvent, ViewDay and WeekDay are
 * read-only, and Text is the only member that can be both read and written, so it is the channel
 * for handing a new value back to the COM side.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeCalendarControl;

[ComImport]
[Guid("77AABA8B-25A6-4A39-9895-5DA53358EDAB")]
[TypeLibType(TypeLibTypeFlags.FDispatchable)]
[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
public interface CalendarGetItemTextParams
{
	/// <summary>
	/// Text crosses as a BSTR in both directions.
	/// </summary>
	[DispId(1)]
	string Text
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1)]
		[return: MarshalAs(UnmanagedType.BStr)]
		get;
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1)]
		[param: In]
		[param: MarshalAs(UnmanagedType.BStr)]
		set;
	}

	[DispId(10)]
	int Item
	{
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(10)]
		get;
	}

	[DispId(11)]
	CalendarViewEvent ViewEvent
	{
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(11)]
		[return: MarshalAs(UnmanagedType.Interface)]
		get;
	}

	[DispId(12)]
	CalendarViewDay ViewDay
	{
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(12)]
		[return: MarshalAs(UnmanagedType.Interface)]
		get;
	}

	[DispId(14)]
	int WeekDay
	{
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(14)]
		get;
	}
}
