/*
 * Declares late-bound COM option calls that set toolbar and popup icon sizes and register a
 * command id as hidden, each dispatched by DispId through IDispatch.
 */
namespace XtremeCommandBars
{
    using System;
    using System.CodeDom.Compiler;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

#pragma warning disable CS1591
    /// <summary>
    /// Dispatch-only; option calls are late-bound by DispId.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("4B826F9B-C83A-4EB1-A94F-B01DCB3CA663"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ICommandBarsOptions
    {
        /// <summary>
        /// LargeIcons is passed as a VARIANT_BOOL; cx and cy come in the same order as in
        /// SetPopupIconSize.
        /// </summary>
        [DispId(9), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetIconSize([In] bool LargeIcons, [In] int cx, [In] int cy);
        [DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AddHiddenCommand([In] int Command);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x12)]
        void SetPopupIconSize([In] int cx, [In] int cy);
    }
#pragma warning restore CS1591
}
