/*
 * Declares the dispatch interface of an image manager's icon store, keyed by command IDs and an
 * XTPImageState. Images are added from native handles, file paths, module resources or another
 * ImageManagerIcons object. They are removed with RemoveIcon or RemoveAll, and read back with
 * GetImage for a given command and width. Every call goes through IDispatch using the listed
 * DispId.
 */
namespace XtremeCommandBars
{
    using System;
    using System.CodeDom.Compiler;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

#pragma warning disable CS1591
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("DCDB9842-AE6D-46A8-BC77-CEE7D5CE9ED7"), TypeLibType(TypeLibTypeFlags.FDispatchable), ComImport]
    public interface IImageManagerIcons
    {
        /// <summary>
        /// Handle is a 32-bit int, so a native icon handle passed from managed code must fit in
        /// that range.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        void AddIcon(int Handle, int Command, XTPImageState imageState);
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void LoadIcon([MarshalAs(UnmanagedType.BStr)] string Path, int Command, XTPImageState imageState);
        /// <summary>
        /// Commands is marshaled as a VARIANT, so the runtime converts the managed object given,
        /// such as a single value or an array, into the COM argument.
        /// </summary>
        [DispId(8), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AddBitmap(int Handle, [In, MarshalAs(UnmanagedType.Struct)] object Commands, XTPImageState imageState, bool Alpha);
        [DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void LoadBitmap([MarshalAs(UnmanagedType.BStr)] string Path, [MarshalAs(UnmanagedType.Struct), In] object Commands, XTPImageState imageState);
        [DispId(14), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void LoadBitmapFromResource(int Module, int Resource, [In, MarshalAs(UnmanagedType.Struct)] object Commands, XTPImageState imageState);
        [DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void RemoveAll();
        [DispId(7), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AddIcons([MarshalAs(UnmanagedType.Interface)] ImageManagerIcons Icons);
        [DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void RemoveIcon(int Command);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(12)]
        void RefreshAll();
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        ImageManagerIcon GetImage(int Command, int Width);
        /// <summary>
        /// Takes a PropExchange, such as one returned by
        /// ICommandBarsGlobalSettings.CreatePropExchange.
        /// </summary>
        [DispId(15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void DoPropExchange([In, MarshalAs(UnmanagedType.Interface)] PropExchange pPX);
    }
#pragma warning restore CS1591
}
