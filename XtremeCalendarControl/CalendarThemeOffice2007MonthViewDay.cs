/*
 * Describes how one day cell of the month view is painted. It has five read/write OLE_COLOR values
 * for the cell border, today's border and the light, dark and selected backgrounds, plus three
 * read-only getters for the day header and for the multi-day and single-day event styles. Each
 * color get or set is a dispatch call to the native theme object, and the returned sub-objects are
 * styled through their own properties.
 */
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace XtremeCalendarControl
{
    [ComImport()]
    [Guid("50126B8A-6975-4731-8007-29342A3343E2")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface CalendarThemeOffice2007MonthViewDay
    {
        /// <summary>
        /// An OLE_COLOR is a 32-bit value. With a high byte of 0, the low three bytes hold red,
        /// green and blue in 0x00BBGGRR order, so pure red is 0x000000FF and pure blue 0x00FF0000.
        /// A high byte of 0x80 instead marks a system color index in the low bytes.
        /// </summary>
        [DispId(1)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint BorderColor
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1)]
            get;

            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1)]
            set;
        }

        [ComAliasName("stdole.OLE_COLOR")]
        [DispId(2)]
        uint TodayBorderColor
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(2)]
            get;

            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(2)]
            set;
        }

        [DispId(3)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint BackgroundLightColor
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(3)]
            get;

            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(3)]
            set;
        }

        [DispId(4)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint BackgroundDarkColor
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(4)]
            get;

            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(4)]
            set;
        }

        [DispId(5)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint BackgroundSelectedColor
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(5)]
            get;

            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(5)]
            set;
        }

        /// <summary>
        /// DispId 10 is scoped to this interface, so this Header does not clash with the Header
        /// that also uses DispId 10 on the month view interface.
        /// </summary>
        [DispId(10)]
        CalendarThemeOffice2007Header Header
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispId(10)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// MultiDayEvent and SingleDayEvent return distinct interface types, so a reference
        /// obtained from one cannot be used where the other is expected.
        /// </summary>
        [DispId(11)]
        CalendarThemeOffice2007MonthViewEventMultiDay MultiDayEvent
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispId(11)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(12)]
        CalendarThemeOffice2007MonthViewEventSingleDay SingleDayEvent
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispId(12)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
    }
}
