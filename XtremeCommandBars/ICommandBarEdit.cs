/*
 * Declares the late-bound COM view of an edit control in the command-bar component, so managed
 * code can delete, copy, clone, focus, run, measure, reset and resize the icon of a control
 * through IDispatch. The interop runtime builds each call from the DispId alone and passes the
 * arguments as VARIANTs, so a wrong id reaches a different member or fails at run time, not at
 * compile time.
 */
namespace XtremeCommandBars
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

#pragma warning disable CS1591
    /// <summary>
    /// Dispatch-only interface (InterfaceIsIDispatch), so every call is late-bound by DispId; the
    /// DispIds must match the component's type library, and member order here does not matter.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("03C5E982-7A03-46D9-B095-9FB1F825530D"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ICommandBarEdit
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10)]
        void Delete();
        /// <summary>
        /// Before is an optional VARIANT; when a C# caller omits it, Type.Missing is passed and
        /// reaches COM as a missing parameter.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(20)]
        CommandBarControl Copy([MarshalAs(UnmanagedType.Interface)] CommandBar Bar, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Before);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x15)]
        void SetFocus();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x16)]
        void Execute();
        /// <summary>
        /// The rectangle comes back in four separate out ints rather than a struct.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x19)]
        void GetRect(out int Left, out int Top, out int Right, out int Bottom);
        [DispId(0x1b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Reset();
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x23)]
        CommandBarControl Clone([In, Optional, MarshalAs(UnmanagedType.Struct)] object Recursive);
        [DispId(0x25), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetIconSize([In] int cx, [In] int cy);
    }
#pragma warning restore CS1591
}
