/*
 * Declares the late-bound COM view of a popup control. It has the same eight control members, at
 * the same DispIds, as the edit control, so code that drives one through these calls can drive the
 * other. Calls are resolved at run time through IDispatch, so nothing here is checked against the
 * component until the call is made.
 */
namespace XtremeCommandBars
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

#pragma warning disable CS1591
    /// <summary>
    /// Dispatch-only popup control; shares the DispIds used by the edit and gallery controls.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("09028A35-789A-40D9-B564-7577DA549319"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ICommandBarPopup
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10)]
        void Delete();
        /// <summary>
        /// Bar is marshaled as an interface pointer to the destination bar, and the resulting
        /// control comes back as a CommandBarControl interface.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(20), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        CommandBarControl Copy([MarshalAs(UnmanagedType.Interface)] CommandBar Bar, [In, MarshalAs(UnmanagedType.Struct), Optional] object Before);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x15)]
        void SetFocus();
        [DispId(0x16), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Execute();
        [DispId(0x19), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void GetRect(out int Left, out int Top, out int Right, out int Bottom);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1b)]
        void Reset();
        /// <summary>
        /// Recursive is an optional VARIANT; if it is omitted from C#, it travels as a missing
        /// parameter rather than as false.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x23), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        CommandBarControl Clone([In, Optional, MarshalAs(UnmanagedType.Struct)] object Recursive);
        [DispId(0x25), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetIconSize([In] int cx, [In] int cy);
    }
#pragma warning restore CS1591
}
