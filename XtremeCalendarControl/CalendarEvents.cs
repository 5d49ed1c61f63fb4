/*
 * Exposes a COM-owned list of CalendarEvent objects that callers can enumerate, index by position,
 * count, append to with Add and shrink with Remove. Members are resolved by DispId through
 * IDispatch at run time.
 */
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeCalendarControl;

[ComImport]
[Guid("11ED5027-B4A5-492F-ADA0-56E1B0772A53")]
[TypeLibType(TypeLibTypeFlags.FDispatchable)]
[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
public interface CalendarEvents : IEnumerable
{
	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(-4)]
	[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
	new IEnumerator GetEnumerator();

	/// <summary>
	/// IndexerName gives the C# indexer the metadata name Event, so other .NET languages see a
	/// property named Event. DispId 0 still makes it the default member for late-bound COM clients.
	/// </summary>
	[IndexerName("Event")]
	[DispId(0)]
	CalendarEvent this[int nIndex]
	{
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(0)]
		[return: MarshalAs(UnmanagedType.Interface)]
		get;
	}

	[DispId(1)]
	int Count
	{
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(1)]
		get;
	}

	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(2)]
	void Add([In] [MarshalAs(UnmanagedType.Interface)] CalendarEvent Event);

	/// <summary>
	/// Remove takes a position, like the indexer, whereas Add takes the event object itself.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(3)]
	void Remove(int nIndex);
}
