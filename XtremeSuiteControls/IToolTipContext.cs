/*
 * Declares the dispatch interface for setting up a tooltip context from .NET: toggling
 * title-and-description display with a title icon, querying balloon support, setting margins and
 * toggling images.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("ABBB9842-AE6D-46A8-BC77-CEE7D5CE9ED7")]
    public interface IToolTipContext
    {
        /// <summary>
        /// The flag and the title icon travel together in one call, so changing either one means
        /// passing the other as well.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        void ShowTitleAndDescription([In] bool ShowTitleAndDescription, [In] XTPToolTipIcon IconTitle);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(6)]
        bool IsBalloonStyleSupported();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
        void SetMargin([In] int Left, [In] int Top, [In] int Right, [In] int Bottom);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)]
        void ShowImage([In] bool ShowImage, [In] int ImageBase);
    }
}
