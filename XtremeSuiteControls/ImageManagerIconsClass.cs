/*
 * Binds the image manager's icon collection to .NET. Icons and bitmaps are added from handles,
 * files or resources under command ids, removed one at a time or all at once, refreshed, looked up
 * by command and width, and exchanged as properties. Each extern member is supplied by the runtime
 * through COM and is dispatched by its DispId.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    /// <summary>
    /// ClassInterfaceType.None means no class interface is generated, so callers reach these
    /// members through IImageManagerIcons or ImageManagerIcons.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("1232C4DB-8C00-4F05-AF87-9F05BCB55475")]
    public class ImageManagerIconsClass : IImageManagerIcons, ImageManagerIcons
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        public virtual extern void AddIcon([In] int Handle, [In] int Command, [In] XTPImageState imageState);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
        public virtual extern void LoadIcon([In][MarshalAs(UnmanagedType.BStr)] string Path, [In] int Command, [In] XTPImageState imageState);

        /// <summary>
        /// Commands is sent as a VARIANT, so its type is checked by the control and not by the
        /// compiler.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)]
        public virtual extern void AddBitmap([In] int Handle, [In][MarshalAs(UnmanagedType.Struct)] object Commands, [In] XTPImageState imageState, [In] bool Alpha);

        /// <summary>
        /// LoadBitmap takes a file path as a BSTR, while LoadBitmapFromResource takes module and
        /// resource ids; both share the VARIANT Commands argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
        public virtual extern void LoadBitmap([In][MarshalAs(UnmanagedType.BStr)] string Path, [In][MarshalAs(UnmanagedType.Struct)] object Commands, [In] XTPImageState imageState);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(14)]
        public virtual extern void LoadBitmapFromResource([In] int Module, [In] int Resource, [In][MarshalAs(UnmanagedType.Struct)] object Commands, [In] XTPImageState imageState);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
        public virtual extern void RemoveAll();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
        public virtual extern void AddIcons([In][MarshalAs(UnmanagedType.Interface)] ImageManagerIcons Icons);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(10)]
        public virtual extern void RemoveIcon([In] int Command);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(12)]
        public virtual extern void RefreshAll();

        [DispId(13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ImageManagerIcon GetImage([In] int Command, [In] int Width);

        [DispId(15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DoPropExchange([In][MarshalAs(UnmanagedType.Interface)] PropExchange pPX);
    }
}
