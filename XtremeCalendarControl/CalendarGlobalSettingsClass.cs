/*
 * Creatable COM class: new CalendarGlobalSettingsClass() activates the object registered under
 * this Guid, and CreatePropExchange returns a PropExchange interface from it.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeCalendarControl;

[ComImport]
[TypeLibType(11)]
[Guid("24771492-6A09-44bc-BF3B-FCADE0C055B0")]
[ClassInterface(ClassInterfaceType.None)]
public class CalendarGlobalSettingsClass : ICalendarGlobalSettings, CalendarGlobalSettings
{
	[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
	[DispId(107)]
	[return: MarshalAs(UnmanagedType.Interface)]
	public virtual extern PropExchange CreatePropExchange();
}
