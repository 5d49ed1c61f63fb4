/*
 * Wraps a COM-owned collection of CalendarEventLabel objects. Callers can count, index and
 * enumerate it, find a label by its ID, add one from an ID, a color and a name, clear it, or
 * restore defaults with InitDefaultValues. Every call is dispatched by DispId, and no managed
 * logic runs.
 */
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeCalendarControl;

[ComImport]
[Guid("FDA57B78-5C8D-47EE-BE61-FC09C56CDD3A")]
[TypeLibType(TypeLibTypeFlags.FDispatchable)]
[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
public interface CalendarEventLabels : IEnumerable
{
	[DispId(1)]
	int Count
	{
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(1)]
		get;
	}

	/// <summary>
	/// The indexer is get-only, so a label is changed through the returned CalendarEventLabel's
	/// setters rather than by replacing a slot.
	/// </summary>
	[DispId(0)]
	CalendarEventLabel this[int Index]
	{
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(0)]
		[return: MarshalAs(UnmanagedType.Interface)]
		get;
	}

	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(-4)]
	[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
	new IEnumerator GetEnumerator();

	/// <summary>
	/// Find takes a LabelID value, whereas the indexer takes a position.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(2)]
	[return: MarshalAs(UnmanagedType.Interface)]
	CalendarEventLabel Find(int LabelID);

	/// <summary>
	/// AddLabel builds the label on the COM side from three values: Color is an OLE_COLOR passed as
	/// uint, and Name is marshalled as a BSTR.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(3)]
	void AddLabel(int LabelID, [ComAliasName("stdole.OLE_COLOR")] uint Color, [In] [MarshalAs(UnmanagedType.BStr)] string Name);

	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(4)]
	void RemoveAll();

	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(5)]
	void InitDefaultValues();
}
