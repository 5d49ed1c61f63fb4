/*
 * Declares the dispatch event interface that is raised when a gallery item is drawn, plus the
 * matching delegate used to subscribe to that event from .NET.
 */
namespace XtremeCommandBars
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

#pragma warning disable CS1591
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("ADAA7B16-7BE8-42EC-870C-8849F5540F14"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ICommandBarGalleryItemsEvents
    {
        /// <summary>
        /// Handled is an in/out VARIANT passed by reference, so a value the handler assigns is
        /// returned to the COM caller. hDC arrives as a 32-bit OLE_HANDLE.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void DrawItem([ComAliasName("stdole.OLE_HANDLE")] int hDC, [MarshalAs(UnmanagedType.Interface)] CommandBarGallery Gallery, [MarshalAs(UnmanagedType.Interface)] CommandBarGalleryItem Item, int x, int y, int cx, int cy, bool Enabled, bool Selected, bool Pressed, bool Checked, [MarshalAs(UnmanagedType.Struct), Out, In] ref object Handled);
    }

    /// <summary>
    /// Hidden from COM, this delegate only mirrors DrawItem's signature so that .NET handlers can
    /// be attached.
    /// </summary>
    [ComVisible(false)]
    public delegate void ICommandBarGalleryItemsEvents_DrawItemEventHandler([ComAliasName("stdole.OLE_HANDLE")] int hDC, [MarshalAs(UnmanagedType.Interface)] CommandBarGallery Gallery, [MarshalAs(UnmanagedType.Interface)] CommandBarGalleryItem Item, int x, int y, int cx, int cy, bool Enabled, bool Selected, bool Pressed, bool Checked, [MarshalAs(UnmanagedType.Struct), Out, In] ref object Handled);
#pragma warning restore CS1591
}
