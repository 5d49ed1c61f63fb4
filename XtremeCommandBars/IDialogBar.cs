/*
 * Declares the late-bound COM view of a dialog bar for enabling docking, deleting it, reading its
 * window rectangle and resizing it.
 */
namespace XtremeCommandBars
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

#pragma warning disable CS1591
    /// <summary>
    /// Uses its own DispIds: Delete is 14 here, not the 0x10 used by the control interfaces, and
    /// SetSize is 0x68 (104).
    /// </summary>
    [ComImport, Guid("235113E7-46A4-4F99-83D8-C6D3C2B390FC"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IDialogBar
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)]
        void EnableDocking(XTPToolBarFlags dwFlags);
        [DispId(14), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Delete();
        [DispId(0x11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void GetWindowRect(out int Left, out int Top, out int Right, out int Bottom);
        [DispId(0x68), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetSize(int cx, int cy);
    }
#pragma warning restore CS1591
}
