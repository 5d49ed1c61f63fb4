/*
 * Declares the month-view part of the Office 2007 calendar theme as a COM dispatch interface whose
 * five read-only properties each return another theme interface: the header, the event style, the
 * weekday header, the week header and the day cell. Callers walk down these getters and set colors
 * on the returned objects; none of them can be replaced, only changed in place.
 */
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace XtremeCalendarControl
{
    /// <summary>
    /// The Guid has to match the interface identifier in the control's type library. With
    /// InterfaceIsIDispatch, every member is reached through IDispatch::Invoke by its DispId, so
    /// declaration order is free but each DispId must stay as written.
    /// </summary>
    [ComImport()]
    [Guid("54D9E2F6-132A-4B5D-A035-2B75599E39A3")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface CalendarThemeOffice2007MonthView
    {
        [DispId(10)]
        CalendarThemeOffice2007Header Header
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispId(10)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(11)]
        CalendarThemeOffice2007MonthViewEvent Event
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispId(11)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// WeekDayHeader returns the same CalendarThemeOffice2007Header type as Header but is
        /// fetched under its own DispId 12 rather than Header's 10.
        /// </summary>
        [DispId(12)]
        CalendarThemeOffice2007Header WeekDayHeader
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispId(12)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(13)]
        CalendarThemeOffice2007MonthViewWeekHeader WeekHeader
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispId(13)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(14)]
        CalendarThemeOffice2007MonthViewDay Day
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispId(14)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
    }
}
