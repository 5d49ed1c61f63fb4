/*
 * Sets how events are drawn in the month view. It has two read/write OLE_COLOR values for the
 * gripper's border and fill, plus read-only getters for the normal and selected font/color sets, a
 * height formula object and the set of event icons to draw. The month view interface returns an
 * object of this type from its Event property, which is the path to reach these settings.
 */
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace XtremeCalendarControl
{
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("BEEF4A57-F9C6-4368-8EAD-B7B1051D64CA")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface CalendarThemeOffice2007MonthViewEvent
    {
        /// <summary>
        /// DispIds here start at 100. The same numbers, 100 to 113, appear on the multi-day event
        /// interface, but the two are separate COM types identified by different Guids.
        /// </summary>
        [ComAliasName("stdole.OLE_COLOR")]
        [DispId(100)]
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

        /// <summary>
        /// Normal and Selected share one return type and differ only by DispId, 110 versus 111, so
        /// swapping the numbers would swap which state a caller styles.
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
