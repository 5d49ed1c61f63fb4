/*
 * Declares a hidden dispatch interface whose only member, CreatePropExchange, returns an object of
 * the PropExchange type that IImageManagerIcons.DoPropExchange accepts.
 */
namespace XtremeCommandBars
{
    using System;
    using System.CodeDom.Compiler;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

#pragma warning disable CS1591
    [ComImport, Guid("BA3C7B8C-7482-4446-B522-33B9229D4022"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ICommandBarsGlobalSettings
    {
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x6b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        PropExchange CreatePropExchange();
    }
#pragma warning restore CS1591
}
