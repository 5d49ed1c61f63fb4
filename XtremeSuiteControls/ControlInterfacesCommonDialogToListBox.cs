/*
 * Declares the managed side of a set of COM ActiveX controls. It has dispatch interfaces for
 * calling into each control, source interfaces that each control calls back on, and delegate types
 * that copy the signatures of those event members. Every interface is ComImport and
 * IDispatch-only, so no member has a managed body. Each call becomes an IDispatch::Invoke on the
 * live COM object using the member's DispId, with arguments converted by the MarshalAs and
 * ComAliasName settings shown. Nothing here holds state; all control state lives in the COM
 * object.
 */
namespace XtremeSuiteControls {
    using System;
    using System.ComponentModel;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Security.Permissions;

    /// <summary>
    /// TypeLibType combines the dispatchable flag with the hidden flag.
    /// Calls are late-bound through IDispatch::Invoke by DispId, so every DispId must match the
    /// control's type library. Member order does not matter here, but a wrong DispId invokes a
    /// different member or fails at run time.
    /// </summary>
    [ComImport, Guid("B1DF796D-D274-417F-9252-4A5836D0A0C9"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DCommonDialog {
        /// <summary>
        /// Each Show method hands back the control's int result unchanged. Nothing here gives that
        /// number a meaning, so callers must compare it against the values the control itself
        /// defines.
        /// </summary>
        [DispId(0x13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int ShowColor();
        /// <summary>
        /// DispId(20) is written in decimal and equals 0x14, so it falls between ShowColor at 0x13
        /// and ShowSave at 0x16. Mixing bases does no harm, because only the numeric value reaches
        /// Invoke.
        /// </summary>
        [DispId(20), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int ShowOpen();
        [DispId(0x16), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int ShowSave();
        [DispId(0x17), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int ShowBrowseFolder();
        [DispId(0x18), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int ShowFont();
        [DispId(0x19), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int ShowHelp();
        /// <summary>
        /// Startup crosses the dispatch call as a VARIANT_BOOL, and it has no default, so every
        /// caller must supply it.
        /// </summary>
        [DispId(0x1a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int ShowTipOfTheDay(bool Startup);
        /// <summary>
        /// The stdole.OLE_HANDLE alias types the MDI client window handle as a 32-bit int, so the
        /// caller converts its handle to int before the call.
        /// </summary>
        [DispId(0x1b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int ShowWindowList([ComAliasName("stdole.OLE_HANDLE")] int hWndMDIClient);
        /// <summary>
        /// The BSTR the control returns is converted by the marshaller into a managed string, and
        /// the native string is then released.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x1c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        string GetNextFileName();
        /// <summary>
        /// DispId -552 is the standard OLE DISPID_ABOUTBOX. That is why every control interface
        /// here declares AboutBox with the same negative id instead of one from the control's own
        /// range.
        /// </summary>
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AboutBox();
    }

    /// <summary>
    /// DefaultMember("Value") names the member that reflection-based late binding uses when no name
    /// is given, for example InvokeMember called with an empty name.
    /// </summary>
    [Guid("AD23520C-D0DC-4E43-8B92-55946D1A8DFE"), DefaultMember("Value"), ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DDateTimePicker {
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AboutBox();
    }

    /// <summary>
    /// TypeLibType FDispatchable marks a dispatchable source interface. The control calls these members on
    /// the sink, so names, parameters and DispIds must match what the control fires.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("CEB3E6DA-7A7E-43B6-8468-0B74ADBA1168"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DDateTimePickerEvents {
        /// <summary>
        /// Ids 1 to 3 are the control's own event numbers. The sink must answer Invoke for each of
        /// them, and the order of the methods does not matter.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)]
        void Change();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        void DropDown();
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CloseUp();
    }

    /// <summary>
    /// ComVisible(false) keeps these delegates out of any type library exported from the assembly.
    /// The three DateTimePicker handlers take no arguments because Change, CloseUp and DropDown
    /// carry none.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DDateTimePickerEvents_ChangeEventHandler();
    [ComVisible(false)]
    public delegate void _DDateTimePickerEvents_CloseUpEventHandler();
    [ComVisible(false)]
    public delegate void _DDateTimePickerEvents_DropDownEventHandler();

    /// <summary>
    /// DefaultMember("Text") makes Text the member that late binding uses when the object is
    /// accessed without a member name.
    /// </summary>
    [Guid("EA6BB978-31B8-4F06-99A6-17A150A6FBE2"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), DefaultMember("Text"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DFlatEdit {
        /// <summary>
        /// Mask and Literal go in as BSTRs. Prompt is an optional VARIANT, so a C# caller may omit
        /// it and a missing-argument value is sent in its place.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x67)]
        void SetMask([MarshalAs(UnmanagedType.BStr), In] string Mask, [MarshalAs(UnmanagedType.BStr), In] string Literal, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Prompt);
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AboutBox();
    }

    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("B99E3549-B654-4763-A103-A3830E7E3B2D")]
    public interface _DFlatEditEvents {
        /// <summary>
        /// Change uses the control's own id 1, while the other members use the stock OLE event ids
        /// -600 to -607. The same stock ids reappear on the other event interfaces here.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Change();
        [DispId(-600), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Click();
        [DispId(-601), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void DblClick();
        /// <summary>
        /// Button and Shift are 16-bit values. The OLE_XPOS_PIXELS and OLE_YPOS_PIXELS aliases mark
        /// x and y as pixel coordinates carried as ints.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-605)]
        void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-606)]
        void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        [DispId(-607), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        /// <summary>
        /// KeyCode arrives by reference as a short, so a value written to it inside the sink goes
        /// back to the control that fired the event. Shift is passed by value, so changes to it are
        /// lost.
        /// </summary>
        [DispId(-602), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void KeyDown(ref short KeyCode, short Shift);
        /// <summary>
        /// KeyAscii follows the same by-reference rule as KeyCode in KeyDown.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-603)]
        void KeyPress(ref short KeyAscii);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-604)]
        void KeyUp(ref short KeyCode, short Shift);
        /// <summary>
        /// DispId 300 is 0x12c, one below OLEDragDrop's 0x12d. Data comes in as a COM interface
        /// pointer, Effect is passed by reference so the sink can write back a drop effect, and
        /// state is a trailing short.
        /// </summary>
        [DispId(300), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OLEDragOver([MarshalAs(UnmanagedType.Interface)] DataObject Data, ref int Effect, short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y, short state);
        /// <summary>
        /// Takes the same parameters as OLEDragOver except the trailing state, so it needs a
        /// delegate of its own.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x12d)]
        void OLEDragDrop([MarshalAs(UnmanagedType.Interface)] DataObject Data, ref int Effect, short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
    }

    /// <summary>
    /// Each FlatEdit delegate copies the parameter list of one sink member, including its ref
    /// modifiers and ComAliasName attributes, so a handler has exactly the shape of the event it
    /// serves.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DFlatEditEvents_ChangeEventHandler();
    [ComVisible(false)]
    public delegate void _DFlatEditEvents_ClickEventHandler();
    [ComVisible(false)]
    public delegate void _DFlatEditEvents_DblClickEventHandler();
    /// <summary>
    /// Keeps the ref on KeyCode and the by-value Shift, matching the sink's KeyDown exactly.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DFlatEditEvents_KeyDownEventHandler(ref short KeyCode, short Shift);
    [ComVisible(false)]
    public delegate void _DFlatEditEvents_KeyPressEventHandler(ref short KeyAscii);
    [ComVisible(false)]
    public delegate void _DFlatEditEvents_KeyUpEventHandler(ref short KeyCode, short Shift);
    /// <summary>
    /// The coordinate aliases are repeated on the delegate so its signature matches the sink's
    /// MouseDown parameter for parameter.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DFlatEditEvents_MouseDownEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
    [ComVisible(false)]
    public delegate void _DFlatEditEvents_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
    [ComVisible(false)]
    public delegate void _DFlatEditEvents_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
    /// <summary>
    /// Has no state parameter, mirroring the sink's OLEDragDrop rather than OLEDragOver.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DFlatEditEvents_OLEDragDropEventHandler([MarshalAs(UnmanagedType.Interface)] DataObject Data, ref int Effect, short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
    [ComVisible(false)]
    public delegate void _DFlatEditEvents_OLEDragOverEventHandler([MarshalAs(UnmanagedType.Interface)] DataObject Data, ref int Effect, short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y, short state);

    /// <summary>
    /// FHidden tells type library browsers not to list this interface to users, while FDispatchable
    /// allows late-bound calls through IDispatch.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), Guid("A1837751-7F27-46D2-91A1-0442FD6DA0DD")]
    public interface _DGroupBox {
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AboutBox();
    }

    /// <summary>
    /// Fires only the stock mouse and keyboard events, with ids -602 to -607, so a sink for this
    /// control handles no Click or Change.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("AF87BE9B-8784-4B18-976D-F889C1F8B1E9")]
    public interface _DGroupBoxEvents {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-605)]
        void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        [DispId(-606), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-607)]
        void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        /// <summary>
        /// KeyCode is by reference here as well, so a sink can change the key code the control
        /// sees.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-602)]
        void KeyDown(ref short KeyCode, short Shift);
        [DispId(-603), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void KeyPress(ref short KeyAscii);
        [DispId(-604), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void KeyUp(ref short KeyCode, short Shift);
    }

    /// <summary>
    /// The GroupBox delegates mirror _DGroupBoxEvents member for member, with the same ref and
    /// alias attributes.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DGroupBoxEvents_KeyDownEventHandler(ref short KeyCode, short Shift);
    [ComVisible(false)]
    public delegate void _DGroupBoxEvents_KeyPressEventHandler(ref short KeyAscii);
    [ComVisible(false)]
    public delegate void _DGroupBoxEvents_KeyUpEventHandler(ref short KeyCode, short Shift);
    [ComVisible(false)]
    public delegate void _DGroupBoxEvents_MouseDownEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
    [ComVisible(false)]
    public delegate void _DGroupBoxEvents_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
    [ComVisible(false)]
    public delegate void _DGroupBoxEvents_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    /// <summary>
    /// Marked FHidden and FDispatchable like the other control interfaces, so every call goes
    /// through Invoke by DispId.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), Guid("5EB30058-7F70-434B-9679-BEAB0B8EC24A")]
    public interface _DHexEdit {
        /// <summary>
        /// Data is marshalled as a VARIANT, so the boxed value is converted by type; a byte array,
        /// for example, becomes a VARIANT holding a SAFEARRAY. Which types the control accepts is
        /// decided on the control side.
        /// </summary>
        [DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetData([In, MarshalAs(UnmanagedType.Struct)] object Data);
        /// <summary>
        /// The VARIANT returned comes back as object, so the caller must test or cast its runtime
        /// type. Its DispId 12 is separate from SetData's 10.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(12), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        object GetData();
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AboutBox();
    }

    /// <summary>
    /// This hidden dispatch interface declares AboutBox with the stock DispId -552.
    /// </summary>
    [ComImport, Guid("8EF14566-A03D-4B53-8C43-AA02C1AAFEA9"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface _DLabel {
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AboutBox();
    }

    /// <summary>
    /// The Label fires only click and mouse events, with ids -600, -601 and -605 to -607, and no
    /// keyboard events.
    /// </summary>
    [ComImport, Guid("27F28E94-FC32-47BE-AC0C-B5F7E9D9FFCF"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DLabelEvents {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-600)]
        void Click();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-601)]
        void DblClick();
        [DispId(-605), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        [DispId(-606), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        [DispId(-607), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
    }

    /// <summary>
    /// ComVisible(false) keeps these handler types out of exported type libraries. Their parameters
    /// copy the matching _DLabelEvents members.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DLabelEvents_ClickEventHandler();
    [ComVisible(false)]
    public delegate void _DLabelEvents_DblClickEventHandler();
    [ComVisible(false)]
    public delegate void _DLabelEvents_MouseDownEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
    [ComVisible(false)]
    public delegate void _DLabelEvents_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
    [ComVisible(false)]
    public delegate void _DLabelEvents_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    /// <summary>
    /// Declares list operations and indexed properties that are all invoked late-bound. The Index
    /// arguments are plain ints passed straight to the control.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("F34DDD83-F4CD-42E1-A634-1BC1C1EDBBE6"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface _DListBox {
        /// <summary>
        /// Index is an optional VARIANT. If the caller leaves it out, a missing-argument value is
        /// sent and the control decides where the item goes.
        /// </summary>
        [DispId(13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AddItem([MarshalAs(UnmanagedType.BStr)] string Item, [In, MarshalAs(UnmanagedType.Struct), Optional] object Index);
        /// <summary>
        /// Takes no arguments and returns nothing, so any failure can only surface from Invoke
        /// itself.
        /// </summary>
        [DispId(14), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Clear();
        /// <summary>
        /// Unlike AddItem, Index here is a required int rather than a VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10)]
        void RemoveItem(int Index);
        /// <summary>
        /// The get_Selected and set_Selected pair share DispId 0x11, so they read and write the
        /// same indexed property, with p1 as the new value. For example, set_Selected(2, true)
        /// followed by get_Selected(2) reads back the state just written for item 2.
        /// </summary>
        [DispId(0x11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName]
        bool get_Selected(int Index);
        [DispId(0x11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName]
        void set_Selected(int Index, bool p1);
        /// <summary>
        /// Checked follows the same getter/setter pattern on DispId 0x19, which is 25.
        /// </summary>
        [DispId(0x19), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName]
        bool get_Checked(int Index);
        [SpecialName, DispId(0x19), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void set_Checked(int Index, bool p1);
        /// <summary>
        /// DispId(20) is decimal 0x14, a different id from Selected's 0x11 and Checked's 0x19.
        /// ItemData stores one int per item, read and written by index.
        /// </summary>
        [DispId(20), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName]
        int get_ItemData(int Index);
        [SpecialName, MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(20)]
        void set_ItemData(int Index, int p1);
        /// <summary>
        /// IndexStart, the search String and the Exact flag are all passed to the control, and the
        /// int result is returned as the control produces it.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x15)]
        int FindItem(int IndexStart, [MarshalAs(UnmanagedType.BStr)] string String, bool Exact);
        /// <summary>
        /// OLEDrag uses the control's own id 0x3e, which is 62, and takes no arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x3e)]
        void OLEDrag();
        /// <summary>
        /// AboutBox closes the ListBox interface with the same stock id -552 used by every other
        /// control here.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        void AboutBox();
    }
}
