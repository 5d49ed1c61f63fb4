/*
 * Styles the week header strip of the month view. It has a base color and a free-space background
 * color, both readable and writable, plus read-only getters for the centered header text, the
 * normal background and a width formula. Its DispIds are not sequential (9, 10, 2, 4, 20), so any
 * added member must use the exact number the native type exposes rather than the next free one.
 */
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace XtremeCalendarControl
{
    [ComImport()]
    [Guid("A7C62F02-038A-4DDF-BCBF-890F98522F93")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface CalendarThemeOffice2007MonthViewWeekHeader
    {
        [DispId(9)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint BaseColor
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(9)]
            get;

            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(9)]
            set;
        }

        [DispId(10)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint FreeSpaceBackgroundColor
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(10)]
            get;

            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(10)]
            set;
        }

        [DispId(2)]
        CalendarThemeHeaderText TextCenter
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispId(2)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(4)]
        CalendarThemeHeaderBackground BackgroundNormal
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispId(4)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// WidthFormula returns the same formula interface type that the event interfaces use for
        /// HeightFormula, here under DispId 20.
        /// </summary>
        [DispId(20)]
        CalendarThemeFormulaMulDivC WidthFormula
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispId(20)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
    }
}
