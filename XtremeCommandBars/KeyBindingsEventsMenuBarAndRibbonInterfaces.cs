/*
 * Declares dispatch-only COM interfaces that let managed code drive native command-bar objects: a
 * menu bar with its MDI menu list, a ribbon bar with its groups, a paint manager, and an event
 * sink for key-binding changes with matching delegates. None of the methods has a managed body.
 * Each call goes through the runtime's COM interop and reaches the native object by DispId via
 * IDispatch::Invoke, so DispIds and parameter shapes must match the type library. The ribbon bar
 * creates and finds tabs and groups, the groups collection creates groups, and a group adds
 * controls. The collection interfaces expose IEnumVARIANT as a .NET IEnumerator, so foreach can
 * walk them.
 */
namespace XtremeCommandBars
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System;
    using System.Collections;

    
    /// <summary>
    /// Event sink for key-binding changes. InterfaceIsIDispatch makes it dispatch-only, so the native
    /// side calls these methods by DispId through IDispatch::Invoke, and the DispIds must match the
    /// type library.
    /// </summary>
    [ComImport, Guid("380A7B16-7BE8-42EC-870C-8849F5540F14"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IKeyBindingsEvents
    {
        /// <summary>
        /// InternalCall with MethodCodeType.Runtime means the CLR supplies the call instead of a
        /// method body. Cancel is marshaled as an in/out VARIANT, so whatever value the handler
        /// leaves in it travels back to the native caller after the call returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)]
        void BeforeTranslate(int Command, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Cancel);
        /// <summary>
        /// Attribute order differs from member to member and has no meaning. Only the DispId value
        /// decides which sink method Invoke reaches.
        /// </summary>
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void BeforeAdd([In] int fVirt, [In] int Key, [In] int Command, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Cancel);
        /// <summary>
        /// This has the same parameter layout as BeforeAdd, and Cancel again goes back to the
        /// caller by reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(3)]
        void BeforeRemove([In] int fVirt, [In] int Key, [In] int Command, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Cancel);
    }

    /// <summary>
    /// The three delegates are marked ComVisible(false), so they are not exported to COM. Each one
    /// mirrors a sink method parameter for parameter, including the by-reference Cancel, so the
    /// sink's arguments can be forwarded to a handler unchanged.
    /// </summary>
    [ComVisible(false)]
    public delegate void IKeyBindingsEvents_BeforeAddEventHandler([In] int fVirt, [In] int Key, [In] int Command, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Cancel);

    [ComVisible(false)]
    public delegate void IKeyBindingsEvents_BeforeRemoveEventHandler([In] int fVirt, [In] int Key, [In] int Command, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Cancel);

    /// <summary>
    /// This delegate has no fVirt or Key, matching the sink method that receives only Command and
    /// Cancel.
    /// </summary>
    [ComVisible(false)]
    public delegate void IKeyBindingsEvents_BeforeTranslateEventHandler(int Command, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Cancel);

    /// <summary>
    /// Because the interface is IDispatch-only, calls are late-bound rather than made through a
    /// vtable, so each DispId must line up with the native dispatch table.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("888CBB00-0690-4528-8656-E33E61F39377")]
    public interface IMenuBar
    {
        [DispId(8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void EnableDocking(XTPToolBarFlags dwFlags);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(14)]
        void Delete();
        /// <summary>
        /// The four edges come back by reference. Size is derived from them, for example Left 10
        /// and Right 110 give a width of 100.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(17)]
        void GetWindowRect(out int Left, out int Top, out int Right, out int Bottom);
        [DispId(7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetIconSize([In] int cx, [In] int cy);
        /// <summary>
        /// Each argument is an optional VARIANT. When C# omits one, it passes Type.Missing, which
        /// interop sends as a missing argument. The result is an interface pointer wrapped as
        /// CommandBarControl.
        /// </summary>
        [DispId(11), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        CommandBarControl FindControl([Optional, MarshalAs(UnmanagedType.Struct), In] object Type, [Optional, MarshalAs(UnmanagedType.Struct), In] object Id, [Optional, MarshalAs(UnmanagedType.Struct), In] object Visible, [In, MarshalAs(UnmanagedType.Struct), Optional] object Recursive);
        /// <summary>
        /// SetFlags takes the flags to add first and the flags to remove second, but ModifyStyle
        /// below takes Remove before Add. Swapping the arguments out of habit inverts the change.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x12)]
        void SetFlags(XTPMenuBarFlags Add, XTPMenuBarFlags Remove);
        /// <summary>
        /// DispId 0x10 is 16. No ModifyStyle appears on IRibbonBar, so this call is available only
        /// through this interface.
        /// </summary>
        [DispId(0x10), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ModifyStyle(XTPCommandBarStyle Remove, XTPCommandBarStyle Add);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1f)]
        void RedrawBar();
        [DispId(0x20), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RecalcLayout();
        [DispId(0x23), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Reset();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x83)]
        void SwitchMDIMenu([In] int Id);
    }

    /// <summary>
    /// Holds the MDI menu entries. The collection is enumerated through GetEnumerator and filled or
    /// cleared through Add and DeleteAll.
    /// </summary>
    [ComImport, Guid("444CBB00-0690-4528-8656-E33E61F39377"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IMenuBarMDIMenus : IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard DISPID_NEWENUM slot. EnumeratorToEnumVariantMarshaler turns
        /// the native IEnumVARIANT into a managed IEnumerator. The new modifier hides
        /// IEnumerable.GetEnumerator, so calls through this interface use the marshaled version,
        /// and FRestricted keeps it out of scripting views.
        /// </summary>
        [DispId(-4), TypeLibFunc(TypeLibFuncFlags.FRestricted), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        /// <summary>
        /// Caption and Description are marshaled as BSTRs, and the new entry comes back as a
        /// MenuBarMDIMenu interface pointer.
        /// </summary>
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        MenuBarMDIMenu Add([In] int Id, [In, MarshalAs(UnmanagedType.BStr)] string Caption, [MarshalAs(UnmanagedType.BStr), In] string Description);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5)]
        void DeleteAll();
    }

    /// <summary>
    /// Every hDC parameter carries a device-context handle as a 32-bit int under the
    /// stdole.OLE_HANDLE alias.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("555113E7-46A4-4F99-83D8-C6D3C2B390FC")]
    public interface IPaintManager
    {
        [DispId(6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RefreshMetrics();
        [DispId(7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void FillWorkspace([ComAliasName("stdole.OLE_HANDLE")] int hDC, int x, int y, int cx, int cy);
        /// <summary>
        /// The five state flags, bar type and bar position match GetRectangleTextColor's parameters
        /// one for one. A caller can therefore pass one set of values to both calls.
        /// </summary>
        [DispId(8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DrawRectangle([ComAliasName("stdole.OLE_HANDLE")] int hDC, int x, int y, int cx, int cy, bool Selected, bool Pressed, bool Enabled, bool Checked, bool Popuped, XTPBarType barType, XTPBarPosition barPosition);
        /// <summary>
        /// The result is unsigned under the stdole.OLE_COLOR alias. A plain RGB value packs red in
        /// the low byte, for example 0x000000FF for pure red.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(9)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint GetRectangleTextColor(bool Selected, bool Pressed, bool Enabled, bool Checked, bool Popuped, XTPBarType barType, XTPBarPosition barPosition);
    }

    /// <summary>
    /// Shares many DispIds with IMenuBar, but the interfaces are separate and not
    /// interchangeable.
    /// </summary>
    [ComImport, Guid("ADD113E7-46A4-4F99-83D8-C6D3C2B390FC"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IRibbonBar : IEnumerable
    {
        [DispId(8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void EnableDocking(XTPToolBarFlags dwFlags);
        [DispId(14), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Delete();
        /// <summary>
        /// 0x11 is the same DispId 17 that IMenuBar writes in decimal for GetWindowRect, and 0x12
        /// for SetFlags matches as well.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x11)]
        void GetWindowRect(out int Left, out int Top, out int Right, out int Bottom);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(7)]
        void SetIconSize([In] int cx, [In] int cy);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11)]
        [return: MarshalAs(UnmanagedType.Interface)]
        CommandBarControl FindControl([Optional, In, MarshalAs(UnmanagedType.Struct)] object Type, [MarshalAs(UnmanagedType.Struct), Optional, In] object Id, [MarshalAs(UnmanagedType.Struct), Optional, In] object Visible, [MarshalAs(UnmanagedType.Struct), Optional, In] object Recursive);
        /// <summary>
        /// Add comes before Remove here, just as on IMenuBar.SetFlags.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x12)]
        void SetFlags(XTPMenuBarFlags Add, XTPMenuBarFlags Remove);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1f)]
        void RedrawBar();
        [DispId(0x20), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RecalcLayout();
        [DispId(0x23), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Reset();
        /// <summary>
        /// DispId 100 here does not clash with IRibbonGroups.InsertGroup's 100, because DispIds are
        /// scoped to each interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(100)]
        [return: MarshalAs(UnmanagedType.Interface)]
        RibbonTab InsertTab(int Index, [MarshalAs(UnmanagedType.BStr)] string Caption);
        /// <summary>
        /// This uses the same DISPID_NEWENUM marshaling as the MDI menu collection, which lets
        /// foreach run over the ribbon bar itself.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-4), TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        [DispId(0x6b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void EnableFrameTheme();
        /// <summary>
        /// The created button comes back typed as a CommandBarPopup, not a plain CommandBarControl.
        /// </summary>
        [DispId(0x6c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        CommandBarPopup AddSystemButton();
        /// <summary>
        /// FindTab and FindGroup take an Id, while InsertTab and RemoveTab take an Index. These are
        /// separate parameters and separate values.
        /// </summary>
        [DispId(0x6f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        RibbonTab FindTab(int Id);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x70), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        RibbonGroup FindGroup(int Id);
        [DispId(0x71), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RemoveAllTabs();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x72)]
        void RemoveTab(int Index);
    }

    /// <summary>
    /// The group is both a collection to enumerate and the place where controls are added or
    /// deleted.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("A77113E7-46A4-4F99-83D8-C6D3C2B390FC"), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IRibbonGroup : IEnumerable
    {
        [DispId(-4), TypeLibFunc(TypeLibFuncFlags.FRestricted), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        /// <summary>
        /// Before and Temporary are optional VARIANTs. If they are omitted, Type.Missing is sent in
        /// their place.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        CommandBarControl Add([In] XTPControlType Type, [In] int Id, [In, MarshalAs(UnmanagedType.BStr)] string Caption, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Before, [In, MarshalAs(UnmanagedType.Struct), Optional] object Temporary);
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteAll();
        /// <summary>
        /// DeleteAt removes a single entry by Index, while DeleteAll clears the group.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(4)]
        void DeleteAt(int Index);
        /// <summary>
        /// AddControl inserts an existing CommandBarControl rather than creating one, with Before
        /// optional as in Add. DispId 0x6c also belongs to IRibbonBar.AddSystemButton, which causes
        /// no conflict because each interface has its own DispIds.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6c)]
        void AddControl([In, MarshalAs(UnmanagedType.Interface)] CommandBarControl Control, [MarshalAs(UnmanagedType.Struct), In, Optional] object Before);
        /// <summary>
        /// The edges come back by reference in the same order as the bars' GetWindowRect.
        /// </summary>
        [DispId(110), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetRect(out int Left, out int Top, out int Right, out int Bottom);
    }

    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("A11113E7-46A4-4F99-83D8-C6D3C2B390FC")]
    public interface IRibbonGroups : IEnumerable
    {
        /// <summary>
        /// InsertGroup takes the position first and the Id last, while AddGroup takes only Caption
        /// and Id, so the argument order differs between the two.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(100)]
        [return: MarshalAs(UnmanagedType.Interface)]
        RibbonGroup InsertGroup(int Index, [MarshalAs(UnmanagedType.BStr)] string Caption, int Id);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        [DispId(0x66), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        RibbonGroup AddGroup([MarshalAs(UnmanagedType.BStr)] string Caption, int Id);
        /// <summary>
        /// RemoveGroup removes by Index, while RemoveAll clears the collection.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x67)]
        void RemoveGroup(int Index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x68)]
        void RemoveAll();
    }

    /// <summary>
    /// The tab exposes only positioning members here.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("A33113E7-46A4-4F99-83D8-C6D3C2B390FC"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IRibbonTab
    {
        /// <summary>
        /// Move takes a target Index, the same kind of value that InsertTab and RemoveTab use on
        /// the bar.
        /// </summary>
        [DispId(11), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Move(int Index);
        /// <summary>
        /// The tab's edges come back by reference, the same pattern as IRibbonGroup.GetRect under
        /// the same DispId 110.
        /// </summary>
        [DispId(110), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetRect(out int Left, out int Top, out int Right, out int Bottom);
    }
}
