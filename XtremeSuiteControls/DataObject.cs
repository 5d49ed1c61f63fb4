/*
 * Declares a dispatch interface for a data container keyed by integer format numbers. GetData and
 * SetData read and write VARIANT values for a format, GetFormat returns a bool for a format, Files
 * exposes a file-name collection, and Clear takes no arguments. Every call goes through IDispatch
 * by DispId.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace XtremeSuiteControls
{
    [ComImport]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("51B23841-DB89-4198-8154-C041923BFE13")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface DataObject
    {
        /// <summary>
        /// The format number is passed through unchanged, and the bool result comes from the native
        /// object.
        /// </summary>
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        bool GetFormat(int Format);

        /// <summary>
        /// The property is read-only because it has a getter and no setter. It returns the
        /// DataObjectFiles dispatch interface.
        /// </summary>
        [DispId(1)]
        DataObjectFiles Files
        {
            [DispId(1)]
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetData(int Format);

        /// <summary>
        /// Format is optional; when it is omitted, interop passes Type.Missing instead of a format
        /// number.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void SetData([MarshalAs(UnmanagedType.Struct)] object vValue, [MarshalAs(UnmanagedType.Struct), Optional, In] object Format);

        [DispId(5)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void Clear();
    }
}
