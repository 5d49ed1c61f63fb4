/*
 * Exposes a COM-owned list of integer category IDs to .NET through a dispatch interface. Each
 * member is resolved by its DispId through IDispatch, and the runtime supplies the implementation.
 * Callers read Count and the default indexer, change the list with the add and remove methods, and
 * look IDs up with Find. The whole list can be written out with SaveToString and read back with
 * LoadFromString.
 */
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeCalendarControl;

[ComImport]
[Guid("71C62455-E8F3-4ED6-995A-750D7C4C1FDE")]
[TypeLibType(TypeLibTypeFlags.FDispatchable)]
[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
public interface CalendarEventCategoryIDs : IEnumerable
{
	[DispId(1)]
	int Count
	{
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(1)]
		get;
	}

	/// <summary>
	/// DispId 0 is the dispatch default member, so late-bound clients can index the object
	/// directly. The setter replaces the ID stored at Index.
	/// </summary>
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
	/// DispId -4 is the standard COM enumerator ID. The custom marshaler wraps the returned
	/// IEnumVARIANT as an IEnumerator so foreach works, and new hides IEnumerable.GetEnumerator so
	/// this version is used.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[TypeLibFunc(TypeLibFuncFlags.FHidden)]
	[DispId(-4)]
	[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
	new IEnumerator GetEnumerator();

	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(2)]
	void Add(int categoryID);

	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(3)]
	void AddIfNeed(int categoryID);

	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(4)]
	void RemoveID(int categoryID);

	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(5)]
	void Remove(int categoryID);

	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(6)]
	void RemoveAll();

	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(7)]
	int Find(int categoryID);

	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(8)]
	void LoadFromString([In] [MarshalAs(UnmanagedType.BStr)] string strData);

	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(9)]
	[return: MarshalAs(UnmanagedType.BStr)]
	string SaveToString();
}
