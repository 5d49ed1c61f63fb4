/*
 * Lets .NET code ask the tab paint manager, through IDispatch, whether a color style is supported,
 * and set its icon size from two separate integers.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("0EC716DE-9CE6-4D40-B6C5-3B9425FBB55A")]
    public interface ITabPaintManager
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(10)]
        bool IsColorSupported([In] XTPTabColorStyle Color);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(20)]
        void SetIconSize([In] int cx, [In] int cy);
    }
}
