/*
 * Declares the multi-day event style returned by the day cell's MultiDayEvent getter. It has
 * gripper border and background colors that can be read and written, plus read-only getters for
 * the normal and selected font/color sets, a height formula and the icons to draw. Its members and
 * DispIds match the general month view event interface one for one. Because its Guid differs,
 * however, an object of one type cannot be cast to the other.
 */
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace XtremeCalendarControl
{
    [ComImport()]
    [Guid("EF01A1A4-9E90-4CD5-AF5C-B2E50A464A05")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface CalendarThemeOffice2007MonthViewEventMultiDay
    {
        /// <summary>
        /// Reading returns the current OLE_COLOR, for example 0x0000FF00 for pure green, which can
        /// be changed and written back through the setter.
        /// </summary>
        [DispId(100)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint GripperBorderColor
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(100)]
            get;

            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(100)]
            set;
        }

        [ComAliasName("stdole.OLE_COLOR")]
        [DispId(101)]
        uint GripperBackgroundColor
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(101)]
            get;

            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(101)]
            set;
        }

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
