/*
 * Declares a dispatch interface for a popup item that sets icons from window-system handles,
 * centers its icon and recalculates its height and width. None of its methods return anything, so
 * every effect stays inside the native item.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [ComImport]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("569C30D0-E2D7-4AE7-ACCF-EC2209058C15")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IPopupControlItem
    {
        [DispId(9)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void SetIcon([ComAliasName("stdole.OLE_HANDLE")] int Handle, XTPPopupItemIcon itemIcon);

        /// <summary>
        /// Like SetIcon, but also passes a transparent color as an OLE_COLOR uint.
        /// </summary>
        [DispId(10)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void SetIcons([ComAliasName("stdole.OLE_HANDLE")] int Handle, [ComAliasName("stdole.OLE_COLOR")] uint TransparentColor, XTPPopupItemIcon itemIcon);

        [DispId(11)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void CenterIcon();

        /// <summary>
        /// Takes no arguments and returns nothing, so the computed size must be read through other
        /// members.
        /// </summary>
        [DispId(12)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void CalculateHeight();

        [DispId(13)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void CalculateWidth();
    }
}
