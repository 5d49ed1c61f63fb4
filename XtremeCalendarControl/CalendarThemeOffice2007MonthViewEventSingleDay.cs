/*
 * Gives managed code a dispatch-only handle on the month view's single-day event styling. It holds
 * no colors of its own. Each of its four get-only properties hands back a child theme object,
 * which the caller then reads or edits. Every call is sent to the native object through IDispatch
 * by DispId.
 */
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace XtremeCalendarControl
{
    /// <summary>
    /// Has no gripper colors (DispIds 100 to 101), only the child objects at 110 to 113.
    /// </summary>
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("71E13475-1E7D-4FC4-B84E-71AC1716D84E")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface CalendarThemeOffice2007MonthViewEventSingleDay
    {
        /// <summary>
        /// The DispId on the accessor repeats the one on the property. If only one of them is
        /// changed, the getter calls a different member.
        /// </summary>
        [DispId(110)]
        CalendarThemeOffice2007EventFontsColors Normal
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispId(110)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(111)]
        CalendarThemeOffice2007EventFontsColors Selected
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispId(111)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Read-only reference; adjust the height by changing the returned formula object.
        /// </summary>
        [DispId(112)]
        CalendarThemeFormulaMulDivC HeightFormula
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispId(112)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(113)]
        CalendarThemeEventIconsToDraw EventIconsToDraw
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispId(113)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
    }
}
