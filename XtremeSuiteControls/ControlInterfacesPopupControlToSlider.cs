/*
 * Declares managed views of a set of COM controls so .NET code can call them and receive their
 * calls back over IDispatch. Each _D interface without Events lists methods the host calls on a
 * control. Each _D...Events interface lists the calls a control makes outward. Each delegate
 * copies the parameter list of one event method, ref and MarshalAs included, so a managed handler
 * matches it. ComImport with InternalCall leaves every body to the runtime's COM marshaler, so
 * nothing here holds state and the GUIDs and DispIds are the whole contract.
 */
namespace XtremeSuiteControls
{
    using System;
    using System.ComponentModel;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Dispatch-only interface (InterfaceIsIDispatch): every call goes through
    /// IDispatch::Invoke by the DispId, so the DispId values must match the control's type library
    /// exactly; the order and names of the members here do not matter.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), Guid("262438B0-034B-4EFA-A7D8-94E409B7F8F1"), DefaultMember("Item"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DPopupControl
    {
        /// <summary>
        /// Both sizes go to the control as plain 32-bit integers; the managed side checks no unit
        /// or range.
        /// </summary>
        [DispId(10)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetSize(int cx, int cy);
        [DispId(11)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Show();
        /// <summary>
        /// Caption travels as a BSTR. The two colours are typed object and marshaled as VARIANT
        /// (UnmanagedType.Struct). A C# caller that leaves them out passes Type.Missing, which
        /// reaches the control as an absent optional argument. The new item comes back as an
        /// interface pointer wrapped in a PopupControlItem.
        /// </summary>
        [DispId(12)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        PopupControlItem AddItem(int Left, int Top, int Right, int Bottom, [MarshalAs(UnmanagedType.BStr)] string Caption, [In, MarshalAs(UnmanagedType.Struct), Optional] object BackgroundColor, [In, MarshalAs(UnmanagedType.Struct), Optional] object BorderColor);
        /// <summary>
        /// Takes no index, unlike RemoveItem below, which names a single entry.
        /// </summary>
        [DispId(13)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void RemoveAllItems();
        /// <summary>
        /// Attribute order and grouping do not change meaning, so DispId 15 applies here exactly as
        /// if it stood on its own line.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(15)]
        void Close();
        /// <summary>
        /// 0x10 is decimal 16, the id right after Close's 15.
        /// </summary>
        [DispId(0x10)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Hide();
        /// <summary>
        /// DispId 0 is the standard DISPID_VALUE, which makes Item the default member that the
        /// interface's DefaultMember attribute also names. Late-bound callers that index the
        /// control object directly reach this method. The managed side does not range-check Index,
        /// so the control decides what an out-of-range value does.
        /// </summary>
        [DispId(0)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        PopupControlItem Item(int Index);
        /// <summary>
        /// 0x13 is decimal 19. Index is forwarded unchanged and is not checked against the item
        /// count here.
        /// </summary>
        [DispId(0x13)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void RemoveItem(int Index);
        /// <summary>
        /// -552 is the standard OLE DISPID_ABOUTBOX. Every control interface in this namespace
        /// declares AboutBox with that same DispId.
        /// </summary>
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AboutBox();
    }

    /// <summary>
    /// This is an outgoing interface: the control calls these methods on the object the host
    /// registers to listen, so the host implements them rather than calling them. Unlike the
    /// control interfaces, it lacks FHidden, the type library flag that hides a type from object
    /// browsers.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("39101C08-7787-44CF-AD0F-59D3D2737E5E"), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface _DPopupControlEvents
    {
        /// <summary>
        /// It carries no arguments, so the new state is not delivered with the event.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void StateChanged();
        /// <summary>
        /// Item arrives as an interface pointer wrapped as PopupControlItem, the same type that
        /// AddItem and Item return.
        /// </summary>
        [DispId(2)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ItemClick([MarshalAs(UnmanagedType.Interface)] PopupControlItem Item);
    }

    /// <summary>
    /// ComVisible(false) keeps the delegate out of any exported type library. Its parameter list,
    /// including the MarshalAs on Item, copies _DPopupControlEvents.ItemClick so a handler of this
    /// type fits that call.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DPopupControlEvents_ItemClickEventHandler([MarshalAs(UnmanagedType.Interface)] PopupControlItem Item);

    /// <summary>
    /// This matches StateChanged, which has no parameters.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DPopupControlEvents_StateChangedEventHandler();

    /// <summary>
    /// DefaultMember is metadata read by reflection and late binding; it adds no member, and only
    /// AboutBox is callable through this interface.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("BB12B084-73D8-4ADF-8EFA-CB2757CA1C22"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), DefaultMember("Value")]
    public interface _DProgressBar
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        void AboutBox();
    }

    /// <summary>
    /// This has the same shape as _DProgressBar, with DefaultMember Value and a single AboutBox
    /// method; only the GUID differs.
    /// </summary>
    [ComImport, Guid("41837751-7F27-46D2-91A1-0442FD6DA0DD"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), DefaultMember("Value")]
    public interface _DPushButton
    {
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AboutBox();
    }

    /// <summary>
    /// The negative DispIds are the standard OLE stock event ids: Click -600, DblClick -601,
    /// KeyDown -602, KeyPress -603, KeyUp -604, MouseDown -605, MouseMove -606 and MouseUp -607.
    /// The same values recur in the radio button and resizer event interfaces.
    /// </summary>
    [ComImport, Guid("FF87BE9B-8784-4B18-976D-F889C1F8B1E9"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DPushButtonEvents
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-600)]
        void Click();
        /// <summary>
        /// Button and Shift are 16-bit values. x and y are plain ints; the stdole OLE_XPOS_PIXELS
        /// and OLE_YPOS_PIXELS aliases only record that they are pixel positions and change nothing
        /// in marshaling.
        /// </summary>
        [DispId(-605)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-606)]
        void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        [DispId(-607)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        /// <summary>
        /// KeyCode is passed by reference, so a value a handler assigns goes back to the control
        /// when the call returns. Shift is passed by value, so changing it has no effect outside
        /// the handler.
        /// </summary>
        [DispId(-602)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void KeyDown(ref short KeyCode, short Shift);
        /// <summary>
        /// Only the character code is passed, again by reference, so a handler's new value returns
        /// to the control.
        /// </summary>
        [DispId(-603)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void KeyPress(ref short KeyAscii);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-604)]
        void KeyUp(ref short KeyCode, short Shift);
        /// <summary>
        /// DispId 1 is a custom id, not a stock one, and the event carries no arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)]
        void DropDown();
        /// <summary>
        /// 300 and 0x12d (decimal 301) are consecutive custom ids for the two drag events. Data
        /// arrives as an interface pointer wrapped in DataObject. Effect is passed by reference, so
        /// the listener's value returns to the control. The trailing state argument is what
        /// DragOver has and DragDrop lacks.
        /// </summary>
        [DispId(300)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OLEDragOver([MarshalAs(UnmanagedType.Interface)] DataObject Data, ref int Effect, short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y, short state);
        [DispId(0x12d)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OLEDragDrop([MarshalAs(UnmanagedType.Interface)] DataObject Data, ref int Effect, short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
    }

    /// <summary>
    /// Each _DPushButtonEvents delegate below copies one event method's signature exactly. A
    /// mismatch in a ref or in a parameter type would stop a handler from lining up with its event.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DPushButtonEvents_ClickEventHandler();

    [ComVisible(false)]
    public delegate void _DPushButtonEvents_DropDownEventHandler();

    /// <summary>
    /// The ref matches KeyDown, so a handler's assignment to KeyCode reaches the control.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DPushButtonEvents_KeyDownEventHandler(ref short KeyCode, short Shift);

    [ComVisible(false)]
    public delegate void _DPushButtonEvents_KeyPressEventHandler(ref short KeyAscii);

    [ComVisible(false)]
    public delegate void _DPushButtonEvents_KeyUpEventHandler(ref short KeyCode, short Shift);

    [ComVisible(false)]
    public delegate void _DPushButtonEvents_MouseDownEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    [ComVisible(false)]
    public delegate void _DPushButtonEvents_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    [ComVisible(false)]
    public delegate void _DPushButtonEvents_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    /// <summary>
    /// Effect stays ref and Data keeps its MarshalAs(Interface), mirroring OLEDragDrop. The
    /// OLEDragOver delegate below adds the trailing state argument.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DPushButtonEvents_OLEDragDropEventHandler([MarshalAs(UnmanagedType.Interface)] DataObject Data, ref int Effect, short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    [ComVisible(false)]
    public delegate void _DPushButtonEvents_OLEDragOverEventHandler([MarshalAs(UnmanagedType.Interface)] DataObject Data, ref int Effect, short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y, short state);

    /// <summary>
    /// Apart from its GUID, this radio button interface matches _DPushButton, down to DefaultMember
    /// Value.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("51837751-7F27-46D2-91A1-0442FD6DA0DD"), DefaultMember("Value")]
    public interface _DRadioButton
    {
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AboutBox();
    }

    /// <summary>
    /// It has the same events, DispIds and parameter lists as _DPushButtonEvents but has no
    /// DropDown. That lets one handler method serve the same kind of delegate for both controls.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("5F87BE9B-8784-4B18-976D-F889C1F8B1E9"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DRadioButtonEvents
    {
        [DispId(-600)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Click();
        [DispId(-605)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        [DispId(-606)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        [DispId(-607)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        [DispId(-602)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void KeyDown(ref short KeyCode, short Shift);
        [DispId(-603)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void KeyPress(ref short KeyAscii);
        [DispId(-604)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void KeyUp(ref short KeyCode, short Shift);
        /// <summary>
        /// Unlike the mouse and key events, the drag events use the custom ids 300 and 301 rather
        /// than negative stock ids.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(300)]
        void OLEDragOver([MarshalAs(UnmanagedType.Interface)] DataObject Data, ref int Effect, short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y, short state);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x12d)]
        void OLEDragDrop([MarshalAs(UnmanagedType.Interface)] DataObject Data, ref int Effect, short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
    }

    /// <summary>
    /// The radio button delegates mirror _DRadioButtonEvents one for one, and ComVisible(false)
    /// keeps them out of COM.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DRadioButtonEvents_ClickEventHandler();

    [ComVisible(false)]
    public delegate void _DRadioButtonEvents_KeyDownEventHandler(ref short KeyCode, short Shift);

    [ComVisible(false)]
    public delegate void _DRadioButtonEvents_KeyPressEventHandler(ref short KeyAscii);

    [ComVisible(false)]
    public delegate void _DRadioButtonEvents_KeyUpEventHandler(ref short KeyCode, short Shift);

    [ComVisible(false)]
    public delegate void _DRadioButtonEvents_MouseDownEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    [ComVisible(false)]
    public delegate void _DRadioButtonEvents_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    [ComVisible(false)]
    public delegate void _DRadioButtonEvents_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    [ComVisible(false)]
    public delegate void _DRadioButtonEvents_OLEDragDropEventHandler([MarshalAs(UnmanagedType.Interface)] DataObject Data, ref int Effect, short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    [ComVisible(false)]
    public delegate void _DRadioButtonEvents_OLEDragOverEventHandler([MarshalAs(UnmanagedType.Interface)] DataObject Data, ref int Effect, short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y, short state);

    /// <summary>
    /// This is the only control interface here without a DefaultMember attribute.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("DBEB0398-39C1-424F-9D94-FCA6112260B9")]
    public interface _DResizer
    {
        /// <summary>
        /// Name is passed as a BSTR string rather than a control reference, followed by position
        /// and size as four ints. 0x10 is decimal 16.
        /// </summary>
        [DispId(0x10)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AddControl([MarshalAs(UnmanagedType.BStr)] string Name, int x, int y, int Width, int Height);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        void AboutBox();
    }

    /// <summary>
    /// Besides the stock mouse ids it has DblClick (-601), plus custom ids 1 to 3 for the vertical
    /// scroll, horizontal scroll and wheel notifications.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("5CCF5EAE-9731-436F-8D92-C949D200ADA1")]
    public interface _DResizerEvents
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-605)]
        void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-606)]
        void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        [DispId(-607)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        [DispId(-601)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void DblClick();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)]
        void VScroll();
        [DispId(2)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void HScroll();
        /// <summary>
        /// This is the only resizer event outside the mouse group that carries data, and zDelta is
        /// a signed 16-bit short.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
        void MouseWheel(short zDelta);
    }

    /// <summary>
    /// There is one resizer delegate per event, each with the same parameters as the matching
    /// _DResizerEvents method.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DResizerEvents_DblClickEventHandler();

    [ComVisible(false)]
    public delegate void _DResizerEvents_HScrollEventHandler();

    [ComVisible(false)]
    public delegate void _DResizerEvents_MouseDownEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    [ComVisible(false)]
    public delegate void _DResizerEvents_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    [ComVisible(false)]
    public delegate void _DResizerEvents_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    /// <summary>
    /// The short type matches zDelta in MouseWheel; a different type would not line up with the
    /// event.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DResizerEvents_MouseWheelEventHandler(short zDelta);

    [ComVisible(false)]
    public delegate void _DResizerEvents_VScrollEventHandler();

    /// <summary>
    /// Its DefaultMember names _Value, where the other control interfaces that carry one use Value
    /// or Item.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), Guid("1712672C-EC4A-4D21-90B9-E63C79E049EB"), DefaultMember("_Value"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DScrollBar
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        void AboutBox();
    }

    /// <summary>
    /// Change uses DispId 1 and Scroll uses 2. Both are custom ids with no arguments, so a listener
    /// receives no position with either event.
    /// </summary>
    [Guid("00E032CB-FBBC-40DB-846D-05B2CE330888"), TypeLibType(TypeLibTypeFlags.FDispatchable), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DScrollBarEvents
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)]
        void Change();
        [DispId(2)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Scroll();
    }

    /// <summary>
    /// Both scroll bar delegates are parameterless, matching Change and Scroll.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DScrollBarEvents_ChangeEventHandler();

    [ComVisible(false)]
    public delegate void _DScrollBarEvents_ScrollEventHandler();

    /// <summary>
    /// This slider interface has the same shape as _DProgressBar, with DefaultMember Value and only
    /// AboutBox.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("C6B66937-CF42-4D20-AA31-4A441110286D"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), DefaultMember("Value")]
    public interface _DSlider
    {
        /// <summary>
        /// It uses the same stock DispId -552 as every other control interface here.
        /// </summary>
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AboutBox();
    }
}
