/*
 * Exposes a single dispatch call that hands the tab manager a margin as four integer edges,
 * reached by DispId rather than by member order.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("1935891D-B4E9-45C7-AAF6-EF340E785590")]
    public interface ITabManagerMargin
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
        void SetRect([In] int Left, [In] int Top, [In] int Right, [In] int Bottom);
    }
}
