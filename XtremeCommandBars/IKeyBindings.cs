/*
 * Declares the dispatch interface for keyboard bindings mapped to command IDs. A binding is added
 * either from fVirt and Key integers or from a shortcut string. Bindings are removed per command
 * or all together, and key names can be set by key code.
 */
namespace XtremeCommandBars
{
    using System;
    using System.CodeDom.Compiler;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

#pragma warning disable CS1591
    [TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("4BE5CC96-7369-4EAB-9B25-1D5C52916D86"), ComImport]
    public interface IKeyBindings
    {
        /// <summary>
        /// Arguments are passed in the order fVirt, Key, Command, whereas AddShortcut takes the
        /// command first.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Add([In] int fVirt, [In] int Key, [In] int Command);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
        void AddShortcut([In] int Command, [In, MarshalAs(UnmanagedType.BStr)] string Shortcut);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        void DeleteAll();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
        void SetKeyNameText(int Key, [MarshalAs(UnmanagedType.BStr)] string KeyName);
        [DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Delete(int Command);
    }
#pragma warning restore CS1591
}
