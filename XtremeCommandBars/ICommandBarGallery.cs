/*
 * Declares the late-bound COM view of a gallery control. It has the same control members as the
 * edit and popup interfaces, plus two gallery-only calls that set item margins and bring an item
 * into view. Every call goes through IDispatch by DispId, so only the ids, not the order of
 * declaration, tie a member to the component.
 */
namespace XtremeCommandBars
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

#pragma warning disable CS1591
    /// <summary>
    /// Dispatch-only; the shared control members keep the same DispIds as the other control
    /// interfaces, so they must not be renumbered.
    /// </summary>
    [ComImport, Guid("ADA28A35-789A-40D9-B564-7577DA549319"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ICommandBarGallery
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10)]
        void Delete();
        /// <summary>
        /// DispId(20) is decimal and equals 0x14, so it sits between Delete at 0x10 and SetFocus at
        /// 0x15 in the same numbering as the hex ids.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(20)]
        CommandBarControl Copy([MarshalAs(UnmanagedType.Interface)] CommandBar Bar, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Before);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x15)]
        void SetFocus();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x16)]
        void Execute();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x19)]
        void GetRect(out int Left, out int Top, out int Right, out int Bottom);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1b)]
        void Reset();
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x23)]
        CommandBarControl Clone([In, Optional, MarshalAs(UnmanagedType.Struct)] object Recursive);
        [DispId(0x25), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetIconSize([In] int cx, [In] int cy);
        /// <summary>
        /// The gallery-only ids 0x3b (59) and 0x3d (61) lie above the shared range; the four
        /// margins go in as separate ints in left, top, right, bottom order.
        /// </summary>
        [DispId(0x3b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetItemsMargin(int Left, int Top, int Right, int Bottom);
        [DispId(0x3d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void EnsureVisible(int Index);
    }
#pragma warning restore CS1591
}
