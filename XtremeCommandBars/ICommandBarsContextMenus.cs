/*
 * Declares the late-bound COM collection of context-menu bars. Callers can add a bar by id and
 * caption, look one up by id, clear the collection, attach an existing popup bar, or enumerate the
 * bars with foreach. Every member is dispatched by DispId through IDispatch.
 */
namespace XtremeCommandBars
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

#pragma warning disable CS1591
    /// <summary>
    /// Collection of context-menu bars; foreach goes through DispId -4.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("777CBB00-0690-4528-8656-E33E61F39377"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ICommandBarsContextMenus : IEnumerable
    {
        /// <summary>
        /// The custom marshaler adapts IEnumVARIANT to IEnumerator.
        /// </summary>
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        new IEnumerator GetEnumerator();
        /// <summary>
        /// Both arguments are input-only; Caption is marshaled as a BSTR, and the new bar comes
        /// back as a CommandBar interface.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        CommandBar Add([In] int Id, [In, MarshalAs(UnmanagedType.BStr)] string Caption);
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
        CommandBar Find([In] int Id);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
        void DeleteAll();
        /// <summary>
        /// PopupBar is typed object but marshaled as IDispatch, so it must be a COM object, or a
        /// COM-visible managed object, that the runtime can hand over as an IDispatch pointer.
        /// </summary>
        [DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AddPopup([MarshalAs(UnmanagedType.IDispatch)] object PopupBar);
    }
#pragma warning restore CS1591
}
