/*
 * Exposes a COM-owned list of integer icon IDs with the same DispIds and members as
 * CalendarEventCategoryIDs. Entries are read or overwritten by position, added, removed, searched
 * and cleared on the COM side. The whole list can be saved to a string and loaded from one.
 */
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeCalendarControl;

[ComImport]
[Guid("108F2771-6DD5-4F39-A03B-FD05ED5AE441")]
[TypeLibType(TypeLibTypeFlags.FDispatchable)]
[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
public interface CalendarIconIDs : IEnumerable
{
	[DispId(1)]
	int Count
	{
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(1)]
		get;
	}

	[DispId(0)]
	int this[int Index]
	{
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(0)]
		get;
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(0)]
		set;
	}

	/// <summary>
	/// FHidden keeps the enumerator out of type-library browsers. DispId -4 and the marshaler turn
	/// the COM IEnumVARIANT into an IEnumerator so foreach can use it.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[TypeLibFunc(TypeLibFuncFlags.FHidden)]
	[DispId(-4)]
	[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
	new IEnumerator GetEnumerator();

	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(2)]
	void Add(int iconID);

	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(3)]
	void AddIfNeed(int iconID);

	/// <summary>
	/// RemoveID takes an ID value while Remove takes an Index position, so the two calls are not
	/// interchangeable.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(4)]
	void RemoveID(int iconID);

	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(5)]
	void Remove(int Index);

	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(6)]
	void RemoveAll();

	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(7)]
	int Find(int iconID);

	/// <summary>
	/// LoadFromString and SaveToString pass the whole list as one BSTR, and the COM side sets its
	/// format.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(8)]
	void LoadFromString([In] [MarshalAs(UnmanagedType.BStr)] string strData);

	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(9)]
	[return: MarshalAs(UnmanagedType.BStr)]
	string SaveToString();
}
