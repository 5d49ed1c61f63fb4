/*
 * Declares a dispatch interface for an image store keyed by integer command ids. Images come in
 * from handles, file paths, module resources or another store, each tagged with an XTPImageState.
 * Later they can be fetched per command and width, removed, refreshed or exchanged through a
 * PropExchange. All calls go through IDispatch by DispId, not by declaration order, so members can
 * be reordered but their DispIds must stay fixed.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [ComImport]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("DCDB9842-AE6D-46A8-BC77-CEE7D5CE9ED7")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IImageManagerIcons
    {
        /// <summary>
        /// Handle is a plain 32-bit int, so an IntPtr handle must be converted before the call.
        /// </summary>
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void AddIcon(int Handle, int Command, XTPImageState imageState);

        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void LoadIcon([MarshalAs(UnmanagedType.BStr)] string Path, int Command, XTPImageState imageState);

        /// <summary>
        /// Commands is a VARIANT passed through as is. Alpha is a bool forwarded with the bitmap
        /// handle.
        /// </summary>
        [DispId(8)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void AddBitmap(int Handle, [MarshalAs(UnmanagedType.Struct), In] object Commands, XTPImageState imageState, bool Alpha);

        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void LoadBitmap([MarshalAs(UnmanagedType.BStr)] string Path, [MarshalAs(UnmanagedType.Struct), In] object Commands, XTPImageState imageState);

        /// <summary>
        /// Module and Resource are both passed as plain ints.
        /// </summary>
        [DispId(14)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void LoadBitmapFromResource(int Module, int Resource, [MarshalAs(UnmanagedType.Struct), In] object Commands, XTPImageState imageState);

        [DispId(5)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void RemoveAll();

        /// <summary>
        /// Takes another ImageManagerIcons object as a COM interface and hands it to the native
        /// store.
        /// </summary>
        [DispId(7)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void AddIcons([MarshalAs(UnmanagedType.Interface)] ImageManagerIcons Icons);

        /// <summary>
        /// Removes by the same command id that the Add and Load methods used as the key.
        /// </summary>
        [DispId(10)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void RemoveIcon(int Command);

        [DispId(12)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void RefreshAll();

        /// <summary>
        /// The image is looked up by command id and width. The result comes back as an
        /// ImageManagerIcon interface.
        /// </summary>
        [DispId(13)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ImageManagerIcon GetImage(int Command, int Width);

        /// <summary>
        /// Takes a PropExchange as an input. ISuiteControlsGlobalSettings.CreatePropExchange is the
        /// shown way to obtain one.
        /// </summary>
        [DispId(15)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void DoPropExchange([MarshalAs(UnmanagedType.Interface), In] PropExchange pPX);
    }
}
