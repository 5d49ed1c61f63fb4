/*
 * Holds an integer Flags value in a COM object. The value can be read and written whole through
 * the default member, or single nFlag values can be passed to IsFlagSet, SetFlag and ResetFlag.
 */
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeCalendarControl;

[DefaultMember("Flags")]
[ComImport]
[Guid("20DC2896-972D-41C0-93DB-0ECFEB85D536")]
[TypeLibType(TypeLibTypeFlags.FDispatchable)]
[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
public interface CalendarFlagsSet
{
	/// <summary>
	/// DispId 0 and DefaultMember make Flags the value late-bound clients get when they use the
	/// object itself.
	/// </summary>
	[DispId(0)]
	int Flags
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(0)]
		get;
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(0)]
		set;
	}

	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(10)]
	bool IsFlagSet(int nFlag);

	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(11)]
	void SetFlag(int nFlag);

	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(12)]
	void ResetFlag(int nFlag);
}
