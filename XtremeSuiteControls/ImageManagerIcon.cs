/*
 * Describes one image held by an image manager as a dispatch interface: its id, size, scaling and
 * alpha flags, plus calls that draw it into a device context, wrap it as a picture object, or
 * return another icon for a given width. Each member is reached through IDispatch by its DispId.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [ComImport, Guid("1CDB9842-AE6D-46A8-BC77-CEE7D5CE9ED7"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ImageManagerIcon
    {
        /// <summary>
        /// The properties of this interface have only getters, so every one of them is read-only
        /// from .NET.
        /// </summary>
        [DispId(1)]
        int Id
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)]
            get;
        }

        [DispId(2)]
        int Width
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
            get;
        }

        [DispId(3)]
        int Height
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
            get;
        }

        [DispId(4)]
        bool Scaled
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
            get;
        }

        [DispId(5)]
        bool Alpha
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
            get;
        }

        /// <summary>
        /// hDC is a device context handle carried as a 32-bit int under the OLE_HANDLE alias; x and
        /// y, with cx and cy, place the image in that context.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
        void Draw([In][ComAliasName("stdole.OLE_HANDLE")] int hDC, [In] int x, [In] int y, [In] int cx, [In] int cy, [In] XTPImageState state);

        /// <summary>
        /// The result is marshaled as a raw IDispatch object, so callers must use it late-bound.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object CreatePicture([In] XTPImageState state);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(9)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ImageManagerIcon Scale([In] int Width);
    }
}
