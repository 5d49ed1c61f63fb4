/*
 * Reaches the week view's two theme sections, event styling and day styling, as child COM objects
 * behind get-only dispatch properties. To restyle a part of the view, the caller edits the
 * returned object.
 */
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace XtremeCalendarControl
{
    /// <summary>
    /// The week view exposes only Event and Day, at DispIds 10 and 11, unlike the month view's 10
    /// to 14.
    /// </summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("929F5498-B4BF-43C9-9D61-2194E5412D89")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface CalendarThemeOffice2007WeekView
    {
        [DispId(10)]
        CalendarThemeOffice2007WeekViewEvent Event
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispId(10)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Day returns the week-view day type, not the month-view one, so the two can't be swapped.
        /// </summary>
        [DispId(11)]
        CalendarThemeOffice2007WeekViewDay Day
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispId(11)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
    }
}
