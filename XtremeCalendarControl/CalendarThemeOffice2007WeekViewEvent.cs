/*
 * Defines the week view's event styling as a dispatch interface. It has two settable gripper
 * colors, then get-only children for the normal and selected fonts and colors, the height formula
 * and the set of event icons to draw. None of the child properties can be replaced, so a caller
 * fetches a child and edits it.
 */
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace XtremeCalendarControl
{
    /// <summary>
    /// Mirrors the month-view Event DispIds (100 to 101, 110 to 113) under its own Guid.
    /// </summary>
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("20266432-AE2A-4C06-AF6D-F260AA307456")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface CalendarThemeOffice2007WeekViewEvent
    {
        /// <summary>
        /// Gripper border and background are OLE_COLOR values passed as uint.
        /// </summary>
        [ComAliasName("stdole.OLE_COLOR")]
        [DispId(100)]
        uint GripperBorderColor
        {
            // Here DispId comes before MethodImpl, unlike on other accessors; this changes nothing
            // in how the call is dispatched.
            [DispId(100)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;

            [DispId(100)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }

        [DispId(101)]
        [ComAliasName("stdole.OLE_COLOR")]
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
        /// Normal and Selected are two separate objects of one interface type, told apart only by
        /// DispIds 110 and 111. Swapping the ids would swap which style a caller edits.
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
        /// Returned by reference through PreserveSig; a null result means the call failed.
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
            // EventIconsToDraw is get-only like the other children; its settings are changed on
            // the returned object.
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispId(113)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
    }
}
