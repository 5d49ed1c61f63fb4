/*
 * Declares a COM dispatch interface for a gallery's item collection. Calls are routed through
 * IDispatch by the DispId on each member, and the runtime supplies the method bodies. Items are
 * added by Id and caption, labels by caption alone, and entries are removed by index or all at
 * once. Enumeration goes through a COM enumerator that is converted to a .NET one.
 */
namespace XtremeCommandBars
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

#pragma warning disable CS1591
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("ADC28A35-789A-40D9-B564-7577DA549319"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ICommandBarGalleryItems : IEnumerable
    {
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)]
        CommandBarGalleryItem AddItem(int Id, [MarshalAs(UnmanagedType.BStr)] string Caption);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        CommandBarGalleryItem AddLabel([MarshalAs(UnmanagedType.BStr)] string Caption);
        /// <summary>
        /// DispId -4 is the standard COM new-enum ID. The custom marshaler converts the returned
        /// IEnumVARIANT into an IEnumerator, and new makes foreach use this member instead of the
        /// inherited one.
        /// </summary>
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        new IEnumerator GetEnumerator();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
        void DeleteAll();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(10)]
        void DeleteAt(int Index);
    }
#pragma warning restore CS1591
}
