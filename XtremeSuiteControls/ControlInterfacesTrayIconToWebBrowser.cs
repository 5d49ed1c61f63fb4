/*
 * Declares the COM dispatch interfaces of the tree view, up-down and web browser controls, the
 * event-sink interfaces of the tray icon, tree view and up-down controls, and one delegate for
 * each sink event with the same parameters. Managed calls to a control go through its dispatch
 * interface, and IDispatch.Invoke routes each call by DispId. Events run the other way: the
 * control calls a sink method by DispId, and the matching delegate carries the same arguments, by
 * value or by reference, to managed handlers. The GUIDs and DispIds tie these declarations to the
 * control's type library, so changing any of them breaks binding.
 */
namespace XtremeSuiteControls
{
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security;

    /// <summary>
    /// Dispatch-only event sink (InterfaceIsIDispatch), so the control raises
    /// each event by DispId through IDispatch.Invoke; method order and names here do not matter,
    /// but each DispId must match the control's type library exactly or the handler is never
    /// reached.
    /// </summary>
    [ComImport, Guid("27D0DF68-077E-414F-BDB7-C07CC582AAA4"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DTrayIconEvents
    {
        /// <summary>
        /// DispIds 1 to 3 are the control's own events; the negative DispIds below are the standard
        /// OLE stock-event numbers: -600 for Click, -601 for DblClick, -605 for MouseDown and -607
        /// for MouseUp.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void BalloonTipShown();
        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void BalloonTipClosed();
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void BalloonTipClicked();
        [DispId(-601), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void DblClick();
        [DispId(-600), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Click();
        /// <summary>
        /// Button and Shift arrive as 16-bit values and x and y as 32-bit ints; the stdole
        /// OLE_XPOS_PIXELS and OLE_YPOS_PIXELS aliases tag the coordinates as pixel positions but
        /// do not change how they are marshaled.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-607)]
        void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        [DispId(-605), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
    }

    /// <summary>
    /// ComVisible(false) keeps this delegate out of what COM sees; it lets managed handlers attach
    /// with the same empty signature as BalloonTipClicked in the sink.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DTrayIconEvents_BalloonTipClickedEventHandler();

    [ComVisible(false)]
    public delegate void _DTrayIconEvents_BalloonTipClosedEventHandler();

    [ComVisible(false)]
    public delegate void _DTrayIconEvents_BalloonTipShownEventHandler();

    [ComVisible(false)]
    public delegate void _DTrayIconEvents_ClickEventHandler();

    [ComVisible(false)]
    public delegate void _DTrayIconEvents_DblClickEventHandler();

    /// <summary>
    /// The MouseDown and MouseUp delegates repeat the sink parameters exactly, alias attributes
    /// included, so arguments pass from the sink method to the delegate unchanged.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DTrayIconEvents_MouseDownEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    [ComVisible(false)]
    public delegate void _DTrayIconEvents_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    /// <summary>
    /// TypeLibType adds the dispatchable and hidden flags to the control's default
    /// interface; only the methods listed here can be called through this declaration, and each
    /// call goes through IDispatch by DispId.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), Guid("EE7BD35C-459D-4285-9E64-36C01E3659A4")]
    public interface _DTreeView
    {
        /// <summary>
        /// DispIds are scoped to one interface, so DispId 20 here and DispId 20 on Refresh2 in
        /// _DWebBrowser address different members without conflict.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(20)]
        void StartLabelEdit();
        /// <summary>
        /// 0x15 is 21, and the next values, 0x16 and 0x3e, are 22 and 62; to IDispatch only the
        /// number matters, not whether it is written in hex or decimal.
        /// </summary>
        [DispId(0x15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int GetVisibleCount();
        /// <summary>
        /// HitTest takes single-precision coordinates, unlike the int pixel values the mouse events
        /// deliver; the node comes back as a COM interface pointer typed as TreeViewNode.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x16)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TreeViewNode HitTest([In] float x, [In] float y);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x3e)]
        void OLEDrag();
        /// <summary>
        /// -552 is the standard DispId for AboutBox, which is why the same value appears on the
        /// TreeView, UpDown and WebBrowser interfaces in this namespace.
        /// </summary>
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AboutBox();
    }

    /// <summary>
    /// The tree view sink is IDispatch-only like the tray icon sink, so each method is reached by
    /// DispId; it combines the control-specific numbers 1 to 6 and 300 to 304 with the stock
    /// numbers -601 to -607.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("A0379F6F-AB5E-4C8E-97A7-E02F99ACDA71"), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface _DTreeViewEvents
    {
        /// <summary>
        /// Cancel is passed by reference, so a value the handler assigns is returned to the caller
        /// that raised the event rather than being discarded.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void BeforeLabelEdit(ref short Cancel);
        /// <summary>
        /// NewString is a BSTR passed by reference, so a handler can read the edited label text and
        /// also assign a different string before the call returns.
        /// </summary>
        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AfterLabelEdit(ref short Cancel, [MarshalAs(UnmanagedType.BStr)] ref string NewString);
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void NodeCheck([MarshalAs(UnmanagedType.Interface)] TreeViewNode Node);
        /// <summary>
        /// MouseMove uses the stock DispId -606, next to the same -605 and -607 numbers the tray
        /// icon sink uses; the coordinates again arrive as int pixels.
        /// </summary>
        [DispId(-605), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        [DispId(-606), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        [DispId(-607), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        /// <summary>
        /// KeyDown, KeyPress and KeyUp use the stock DispIds -602, -603 and -604; their key values
        /// are passed by reference so a handler can write a new value back, while Shift is passed
        /// by value.
        /// </summary>
        [DispId(-602), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void KeyDown(ref short KeyCode, short Shift);
        [DispId(-603), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void KeyPress(ref short KeyAscii);
        [DispId(-604), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void KeyUp(ref short KeyCode, short Shift);
        [DispId(-601), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void DblClick();
        /// <summary>
        /// Expand, Collapse and NodeClick pass the affected node as a COM interface pointer typed
        /// as TreeViewNode.
        /// </summary>
        [DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Expand([MarshalAs(UnmanagedType.Interface)] TreeViewNode Node);
        [DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Collapse([MarshalAs(UnmanagedType.Interface)] TreeViewNode Node);
        [DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void NodeClick([MarshalAs(UnmanagedType.Interface)] TreeViewNode Node);
        /// <summary>
        /// OLEDragOver takes a state argument that OLEDragDrop does not; in both, Effect is passed
        /// by reference so the effect the handler sets is returned to the caller.
        /// </summary>
        [DispId(300), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OLEDragOver([MarshalAs(UnmanagedType.Interface)] DataObject Data, ref int Effect, short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y, short state);
        [DispId(301), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OLEDragDrop([MarshalAs(UnmanagedType.Interface)] DataObject Data, ref int Effect, short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        /// <summary>
        /// OLEStartDrag passes the data object itself by reference, so a handler may assign a
        /// different DataObject; AllowedEffects can be written back in the same way.
        /// </summary>
        [DispId(303), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OLEStartDrag([MarshalAs(UnmanagedType.Interface)] ref DataObject Data, ref int AllowedEffects);
        [DispId(304), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OLECompleteDrag(ref int Effect);
    }

    /// <summary>
    /// Each tree view delegate copies the parameter list of its sink method, including ref
    /// modifiers and MarshalAs attributes, so a forwarding call keeps by-reference arguments
    /// writable all the way to the handler.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DTreeViewEvents_AfterLabelEditEventHandler(ref short Cancel, [MarshalAs(UnmanagedType.BStr)] ref string NewString);

    [ComVisible(false)]
    public delegate void _DTreeViewEvents_BeforeLabelEditEventHandler(ref short Cancel);

    [ComVisible(false)]
    public delegate void _DTreeViewEvents_CollapseEventHandler([MarshalAs(UnmanagedType.Interface)] TreeViewNode Node);

    [ComVisible(false)]
    public delegate void _DTreeViewEvents_DblClickEventHandler();

    [ComVisible(false)]
    public delegate void _DTreeViewEvents_ExpandEventHandler([MarshalAs(UnmanagedType.Interface)] TreeViewNode Node);

    /// <summary>
    /// [In] on the by-value Shift parameter changes nothing, because a value parameter is already
    /// passed in only; the sink declares the same parameter without it.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DTreeViewEvents_KeyDownEventHandler(ref short KeyCode, [In] short Shift);

    [ComVisible(false)]
    public delegate void _DTreeViewEvents_KeyPressEventHandler(ref short KeyAscii);

    [ComVisible(false)]
    public delegate void _DTreeViewEvents_KeyUpEventHandler(ref short KeyCode, [In] short Shift);

    [ComVisible(false)]
    public delegate void _DTreeViewEvents_MouseDownEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    [ComVisible(false)]
    public delegate void _DTreeViewEvents_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    [ComVisible(false)]
    public delegate void _DTreeViewEvents_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    [ComVisible(false)]
    public delegate void _DTreeViewEvents_NodeCheckEventHandler([MarshalAs(UnmanagedType.Interface)] TreeViewNode Node);

    [ComVisible(false)]
    public delegate void _DTreeViewEvents_NodeClickEventHandler([MarshalAs(UnmanagedType.Interface)] TreeViewNode Node);

    [ComVisible(false)]
    public delegate void _DTreeViewEvents_OLECompleteDragEventHandler(ref int Effect);

    [ComVisible(false)]
    public delegate void _DTreeViewEvents_OLEDragDropEventHandler([MarshalAs(UnmanagedType.Interface)] DataObject Data, ref int Effect, short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    [ComVisible(false)]
    public delegate void _DTreeViewEvents_OLEDragOverEventHandler([MarshalAs(UnmanagedType.Interface)] DataObject Data, ref int Effect, short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y, short state);

    /// <summary>
    /// The ref on Data must stay so that a replacement object set by the handler can reach the
    /// caller.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DTreeViewEvents_OLEStartDragEventHandler([MarshalAs(UnmanagedType.Interface)] ref DataObject Data, ref int AllowedEffects);

    /// <summary>
    /// FHidden marks the interface as hidden from type-library browsers. DefaultMember records
    /// Value as the default member name used by reflection-based late binding, and AboutBox is the
    /// only method that can be called through this declaration.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), Guid("5CB2F496-5E7D-43C1-B9B7-8B082F07A2B1"), DefaultMember("Value")]
    public interface _DUpDown
    {
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AboutBox();
    }

    /// <summary>
    /// UpDown events carry no arguments, so each sink method and its delegate is parameterless, and
    /// only the DispId separates UpClick (1), DownClick (2) and Change (3).
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("7CF55A07-2981-4FB2-A62C-AC1422205590"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DUpDownEvents
    {
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpClick();
        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void DownClick();
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Change();
    }

    /// <summary>
    /// These delegates are listed alphabetically while the sink is ordered by DispId; neither order
    /// affects dispatch.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DUpDownEvents_ChangeEventHandler();

    [ComVisible(false)]
    public delegate void _DUpDownEvents_DownClickEventHandler();

    [ComVisible(false)]
    public delegate void _DUpDownEvents_UpClickEventHandler();

    /// <summary>
    /// The web browser's hidden dispatch interface sends navigation, command and scripting calls
    /// through IDispatch with DispIds 14 to 23, plus the stock AboutBox number.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("F0AE5A41-0B8A-4298-8396-81F0F31326CB")]
    public interface _DWebBrowser
    {
        /// <summary>
        /// Only URL is required; the other four parameters are VARIANTs marked Optional, so a C#
        /// caller may omit them, and Type.Missing is then passed so the control sees an absent
        /// argument rather than a null.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(14)]
        void Navigate([MarshalAs(UnmanagedType.BStr)] string URL, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Flags, [In, Optional, MarshalAs(UnmanagedType.Struct)] object TargetFrameName, [Optional, In, MarshalAs(UnmanagedType.Struct)] object PostData, [MarshalAs(UnmanagedType.Struct), Optional, In] object Headers);
        /// <summary>
        /// CmdID and CmdExecOpt are plain ints passed in; pvaIn and pvaOut are optional VARIANTs
        /// like the extra Navigate parameters.
        /// </summary>
        [DispId(15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ExecWB([In] int CmdID, [In] int CmdExecOpt, [Optional, In, MarshalAs(UnmanagedType.Struct)] object pvaIn, [Optional, In, MarshalAs(UnmanagedType.Struct)] object pvaOut);
        [DispId(0x10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void GoBack();
        [DispId(0x11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void GoForward();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x12)]
        void GoHome();
        [DispId(0x13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void GoSearch();
        /// <summary>
        /// Refresh2 (DispId 20) takes an optional Level VARIANT, while Refresh (0x16, which is 22)
        /// takes none; they are separate members rather than overloads because IDispatch has no
        /// overloading.
        /// </summary>
        [DispId(20), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Refresh2([Optional, In, MarshalAs(UnmanagedType.Struct)] object Level);
        [DispId(0x15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Stop();
        [DispId(0x16), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Refresh();
        /// <summary>
        /// External is marshaled as IDispatch, so whatever object is passed reaches the control
        /// through its dispatch interface.
        /// </summary>
        [DispId(0x17), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetObjectForScripting([MarshalAs(UnmanagedType.IDispatch)] object External);
        /// <summary>
        /// This uses the same stock AboutBox DispId, -552, as the other control interfaces in this
        /// namespace.
        /// </summary>
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AboutBox();
    }
}
