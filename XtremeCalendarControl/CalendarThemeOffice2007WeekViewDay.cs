/*
 * Describes the week view's per-day styling as a dispatch interface. It has five settable
 * OLE_COLOR values, one format flag, and three get-only child objects for the day header and for
 * the multi-day and single-day event styles. Setters write straight to the native theme object by
 * DispId. The children are fetched and then modified in place.
 */
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace XtremeCalendarControl
{
    /// <summary>
    /// Matches the month-view Day at DispIds 1 to 5 and 10 to 12, and adds DispId 6; the two
    /// interfaces still have different Guids.
    /// </summary>
    [ComImport()]
    [Guid("049BDAC3-0A46-43A2-93E4-1FAF0AA51E67")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface CalendarThemeOffice2007WeekViewDay
    {
        /// <summary>
        /// Each color accessor is an InternalCall with no managed body. The runtime sends it to
        /// IDispatch::Invoke with DispId 1, as a property get or put.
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

        [ComAliasName("stdole.OLE_COLOR")]
        [DispId(3)]
        uint BackgroundLightColor
        {
            // Attribute order on an accessor has no effect; DispId and MethodImpl mean the same
            // whichever comes first.
            [DispId(3)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;

            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(3)]
            set;
        }

        [ComAliasName("stdole.OLE_COLOR")]
        [DispId(4)]
        uint BackgroundDarkColor
        {
            [DispId(4)]
            [MethodImpl(MethodImplOptions.InternalCall)]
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
        /// A bool in a dispatch interface is marshaled as VARIANT_BOOL.
        /// </summary>
        [DispId(6)]
        bool UseOffice2003HeaderFormat
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(6)]
            get;

            // The getter and setter share DispId 6. If they differed, one member would be read and
            // another written.
            [DispId(6)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// Header, MultiDayEvent and SingleDayEvent are get-only; change their members rather than
        /// replacing them.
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
        /// The week-view multi-day type is separate from the month-view one, even where members
        /// look alike.
        /// </summary>
        [DispId(11)]
        CalendarThemeOffice2007WeekViewEventMultiDay MultiDayEvent
        {
            // The multi-day and single-day event objects come back as distinct interface types at
            // DispIds 11 and 12. Code written for one can't use the other unless the COM object
            // accepts a cast to it.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispId(11)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(12)]
        CalendarThemeOffice2007WeekViewEventSingleDay SingleDayEvent
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispId(12)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
    }
}
