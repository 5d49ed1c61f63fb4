/*
 * Declares a hidden dispatch interface whose one member creates a PropExchange object, the kind
 * that IImageManagerIcons.DoPropExchange accepts.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [ComImport]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [Guid("4BD9E5B5-62BD-4D45-9BBB-23C821F3901D")]
    public interface ISuiteControlsGlobalSettings
    {
        [DispId(107)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [return: MarshalAs(UnmanagedType.Interface)]
        PropExchange CreatePropExchange();
    }
}
