/*
 * Declares the COM event plumbing for command bars, the frame, the status bar and key bindings.
 * Each source interface lists the callbacks the control raises, one ComVisible(false) delegate
 * mirrors each callback, and each event interface pairs add_ and remove_ members whose
 * ComEventInterface attribute names an event provider. That provider keeps a connection point
 * (m_ConnectionPoint) and a list of sink helpers (m_aEventSinkHelpers), and each helper carries
 * the cookie from its connection. When a provider is finalized, it unadvises every helper by its
 * cookie and only then releases the connection point, so this order must be kept.
 */
namespace XtremeCommandBars
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// What _DCommandBarsEvents_SinkHelper implements; no IID is declared for it, so it is not
    /// ComImport.
    /// </summary>
    public interface _DCommandBarsEvents
    {
        /// <summary>
        /// Callbacks with ref parameters let a handler pass values back to the control; a handler
        /// that leaves them alone returns the control's values unchanged.
        /// </summary>
        void Execute(CommandBarControl Control);
        void Update(CommandBarControl Control);
        void Resize();
        /// <summary>
        /// The four ref borders come in the order Bottom, Top, Left, Right.
        /// RepositionAlignedControls uses Left, Top, Right, Bottom, so a handler shared between the
        /// two must not assume one order.
        /// </summary>
        void GetClientBordersWidth(ref int Bottom, ref int Top, ref int Left, ref int Right);
        void ControlSelected(CommandBarControl Control);
        void InitCommandsPopup(CommandBar Sender);
        /// <summary>
        /// Receives the client rectangle as values only; unlike GetClientBordersWidth, nothing
        /// flows back.
        /// </summary>
        void ResizeClient(int X, int Y, int Width, int Height);
        void SpecialColorChanged();
        void RepositionAlignedControls(ref int Left, ref int Top, ref int Right, ref int Bottom);
        void Customization(CustomizeOptions Options);
        void ToolBarVisibleChanged(CommandBar Bar);
        void ControlRButtonUp(CommandBarControl Control);
        void CustomizationDone();
        /// <summary>
        /// KeyCode is by ref, so a handler can change the key the control goes on with. Shift is a
        /// 16-bit modifier state, not a bool.
        /// </summary>
        void CommandBarKeyDown(CommandBar Sender, ref int KeyCode, short Shift);
        void ToolBarContextMenu(CommandBar Sender, CommandBar Bar);
        void TrackingModeChanged(CommandBar Sender, bool Active);
        void CustomizationResetToolBar(CommandBar Control);
        void CustomizationAddToolBar(CommandBar Control);
        void CustomizationDeleteToolBar(CommandBar Control);
        /// <summary>
        /// wParam is passed by value and lParam by ref, so only lParam can carry a result back to
        /// the control.
        /// </summary>
        void ControlNotify(CommandBarControl Control, int Code, object wParam, ref object lParam);
        void GetActiveDocumentID(ref int DocumentID);
        /// <summary>
        /// Both the data object and the allowed effects are by ref, so a handler may replace the
        /// data object or narrow the effects before the drag starts.
        /// </summary>
        void OLEStartDrag(ref DataObject DataObject, ref int AllowedEffects);
        /// <summary>
        /// Effect is by ref; a handler may read or overwrite the drop result.
        /// </summary>
        void OLECompleteDrag(ref int Effect);
    }

    /// <summary>
    /// One delegate per _DCommandBarsEvents callback, with the same parameters, including every
    /// ref, so a handler's writes reach the callback's caller. ComVisible(false) keeps these types
    /// out of the COM view.
    /// </summary>
    [ComVisible(false)] public delegate void _DCommandBarsEvents_ExecuteEventHandler(CommandBarControl Control);
    [ComVisible(false)] public delegate void _DCommandBarsEvents_UpdateEventHandler(CommandBarControl Control);
    [ComVisible(false)] public delegate void _DCommandBarsEvents_ResizeEventHandler();
    /// <summary>
    /// A handler sets the four borders through its ref arguments, in Bottom, Top, Left, Right
    /// order.
    /// </summary>
    [ComVisible(false)] public delegate void _DCommandBarsEvents_GetClientBordersWidthEventHandler(ref int Bottom, ref int Top, ref int Left, ref int Right);
    [ComVisible(false)] public delegate void _DCommandBarsEvents_ControlSelectedEventHandler(CommandBarControl Control);
    [ComVisible(false)] public delegate void _DCommandBarsEvents_InitCommandsPopupEventHandler(CommandBar Sender);
    [ComVisible(false)] public delegate void _DCommandBarsEvents_ResizeClientEventHandler(int X, int Y, int Width, int Height);
    [ComVisible(false)] public delegate void _DCommandBarsEvents_SpecialColorChangedEventHandler();
    [ComVisible(false)] public delegate void _DCommandBarsEvents_RepositionAlignedControlsEventHandler(ref int Left, ref int Top, ref int Right, ref int Bottom);
    [ComVisible(false)] public delegate void _DCommandBarsEvents_CustomizationEventHandler(CustomizeOptions Options);
    [ComVisible(false)] public delegate void _DCommandBarsEvents_ToolBarVisibleChangedEventHandler(CommandBar Bar);
    [ComVisible(false)] public delegate void _DCommandBarsEvents_ControlRButtonUpEventHandler(CommandBarControl Control);
    [ComVisible(false)] public delegate void _DCommandBarsEvents_CustomizationDoneEventHandler();
    /// <summary>
    /// A handler reads and may rewrite KeyCode; Shift is read only.
    /// </summary>
    [ComVisible(false)] public delegate void _DCommandBarsEvents_CommandBarKeyDownEventHandler(CommandBar Sender, ref int KeyCode, short Shift);
    [ComVisible(false)] public delegate void _DCommandBarsEvents_ToolBarContextMenuEventHandler(CommandBar Sender, CommandBar Bar);
    [ComVisible(false)] public delegate void _DCommandBarsEvents_TrackingModeChangedEventHandler(CommandBar Sender, bool Active);
    [ComVisible(false)] public delegate void _DCommandBarsEvents_CustomizationResetToolBarEventHandler(CommandBar Control);
    [ComVisible(false)] public delegate void _DCommandBarsEvents_CustomizationAddToolBarEventHandler(CommandBar Control);
    [ComVisible(false)] public delegate void _DCommandBarsEvents_CustomizationDeleteToolBarEventHandler(CommandBar Control);
    /// <summary>
    /// Mirrors ControlNotify: lParam is the only argument a handler can write back.
    /// </summary>
    [ComVisible(false)] public delegate void _DCommandBarsEvents_ControlNotifyEventHandler(CommandBarControl Control, int Code, object wParam, ref object lParam);
    [ComVisible(false)] public delegate void _DCommandBarsEvents_GetActiveDocumentIDEventHandler(ref int DocumentID);
    /// <summary>
    /// The DataObject argument is by ref, so an assignment in the handler replaces the caller's
    /// reference.
    /// </summary>
    [ComVisible(false)] public delegate void _DCommandBarsEvents_OLEStartDragEventHandler(ref DataObject DataObject, ref int AllowedEffects);
    [ComVisible(false)] public delegate void _DCommandBarsEvents_OLECompleteDragEventHandler(ref int Effect);

    /// <summary>
    /// Imported as a pure dispinterface (InterfaceIsIDispatch), so the frame calls these members
    /// through IDispatch. Its callback list and signatures are the same as _DCommandBarsEvents.
    /// </summary>
    [ComImport, Guid("BEBCFF31-D2EF-4119-BBBB-8314B5794E11"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DCommandBarsFrameEvents
    {
        void Execute(CommandBarControl Control);
        void Update(CommandBarControl Control);
        void Resize();
        /// <summary>
        /// Same Bottom, Top, Left, Right order as in _DCommandBarsEvents.
        /// </summary>
        void GetClientBordersWidth(ref int Bottom, ref int Top, ref int Left, ref int Right);
        void ControlSelected(CommandBarControl Control);
        void InitCommandsPopup(CommandBar Sender);
        void ResizeClient(int X, int Y, int Width, int Height);
        void SpecialColorChanged();
        /// <summary>
        /// Left, Top, Right, Bottom order, which differs from GetClientBordersWidth.
        /// </summary>
        void RepositionAlignedControls(ref int Left, ref int Top, ref int Right, ref int Bottom);
        void Customization(CustomizeOptions Options);
        void ToolBarVisibleChanged(CommandBar Bar);
        void ControlRButtonUp(CommandBarControl Control);
        void CustomizationDone();
        void CommandBarKeyDown(CommandBar Sender, ref int KeyCode, short Shift);
        void ToolBarContextMenu(CommandBar Sender, CommandBar Bar);
        void TrackingModeChanged(CommandBar Sender, bool Active);
        void CustomizationResetToolBar(CommandBar Control);
        void CustomizationAddToolBar(CommandBar Control);
        void CustomizationDeleteToolBar(CommandBar Control);
        void ControlNotify(CommandBarControl Control, int Code, object wParam, ref object lParam);
        void GetActiveDocumentID(ref int DocumentID);
        void OLEStartDrag(ref DataObject DataObject, ref int AllowedEffects);
        void OLECompleteDrag(ref int Effect);
    }

    /// <summary>
    /// These have the same parameter lists as the _DCommandBarsEvents delegates, but they are
    /// distinct delegate types. An instance of one can't be passed where the other is expected,
    /// although a method group converts to either.
    /// </summary>
    [ComVisible(false)] public delegate void _DCommandBarsFrameEvents_ExecuteEventHandler(CommandBarControl Control);
    [ComVisible(false)] public delegate void _DCommandBarsFrameEvents_UpdateEventHandler(CommandBarControl Control);
    [ComVisible(false)] public delegate void _DCommandBarsFrameEvents_ResizeEventHandler();
    [ComVisible(false)] public delegate void _DCommandBarsFrameEvents_GetClientBordersWidthEventHandler(ref int Bottom, ref int Top, ref int Left, ref int Right);
    [ComVisible(false)] public delegate void _DCommandBarsFrameEvents_ControlSelectedEventHandler(CommandBarControl Control);
    [ComVisible(false)] public delegate void _DCommandBarsFrameEvents_InitCommandsPopupEventHandler(CommandBar Sender);
    [ComVisible(false)] public delegate void _DCommandBarsFrameEvents_ResizeClientEventHandler(int X, int Y, int Width, int Height);
    [ComVisible(false)] public delegate void _DCommandBarsFrameEvents_SpecialColorChangedEventHandler();
    [ComVisible(false)] public delegate void _DCommandBarsFrameEvents_RepositionAlignedControlsEventHandler(ref int Left, ref int Top, ref int Right, ref int Bottom);
    [ComVisible(false)] public delegate void _DCommandBarsFrameEvents_CustomizationEventHandler(CustomizeOptions Options);
    [ComVisible(false)] public delegate void _DCommandBarsFrameEvents_ToolBarVisibleChangedEventHandler(CommandBar Bar);
    [ComVisible(false)] public delegate void _DCommandBarsFrameEvents_ControlRButtonUpEventHandler(CommandBarControl Control);
    [ComVisible(false)] public delegate void _DCommandBarsFrameEvents_CustomizationDoneEventHandler();
    [ComVisible(false)] public delegate void _DCommandBarsFrameEvents_CommandBarKeyDownEventHandler(CommandBar Sender, ref int KeyCode, short Shift);
    [ComVisible(false)] public delegate void _DCommandBarsFrameEvents_ToolBarContextMenuEventHandler(CommandBar Sender, CommandBar Bar);
    [ComVisible(false)] public delegate void _DCommandBarsFrameEvents_TrackingModeChangedEventHandler(CommandBar Sender, bool Active);
    [ComVisible(false)] public delegate void _DCommandBarsFrameEvents_CustomizationResetToolBarEventHandler(CommandBar Control);
    [ComVisible(false)] public delegate void _DCommandBarsFrameEvents_CustomizationAddToolBarEventHandler(CommandBar Control);
    [ComVisible(false)] public delegate void _DCommandBarsFrameEvents_CustomizationDeleteToolBarEventHandler(CommandBar Control);
    [ComVisible(false)] public delegate void _DCommandBarsFrameEvents_ControlNotifyEventHandler(CommandBarControl Control, int Code, object wParam, ref object lParam);
    [ComVisible(false)] public delegate void _DCommandBarsFrameEvents_GetActiveDocumentIDEventHandler(ref int DocumentID);
    [ComVisible(false)] public delegate void _DCommandBarsFrameEvents_OLEStartDragEventHandler(ref DataObject DataObject, ref int AllowedEffects);
    [ComVisible(false)] public delegate void _DCommandBarsFrameEvents_OLECompleteDragEventHandler(ref int Effect);

    /// <summary>
    /// ComEventInterface links the source interface to its provider type, which handles the add_
    /// and remove_ calls below.
    /// </summary>
    [ComEventInterface(typeof(_DCommandBarsFrameEvents), typeof(_DCommandBarsFrameEvents_EventProvider))]
    public interface _DCommandBarsFrameEvents_Event
    {
        /// <summary>
        /// Members come in add_/remove_ pairs, one pair per callback of _DCommandBarsFrameEvents,
        /// each typed with that callback's delegate.
        /// </summary>
        void add_Execute(_DCommandBarsFrameEvents_ExecuteEventHandler handler);
        void remove_Execute(_DCommandBarsFrameEvents_ExecuteEventHandler handler);
        void add_Update(_DCommandBarsFrameEvents_UpdateEventHandler handler);
        void remove_Update(_DCommandBarsFrameEvents_UpdateEventHandler handler);
        void add_Resize(_DCommandBarsFrameEvents_ResizeEventHandler handler);
        void remove_Resize(_DCommandBarsFrameEvents_ResizeEventHandler handler);
        void add_GetClientBordersWidth(_DCommandBarsFrameEvents_GetClientBordersWidthEventHandler handler);
        void remove_GetClientBordersWidth(_DCommandBarsFrameEvents_GetClientBordersWidthEventHandler handler);
        void add_ControlSelected(_DCommandBarsFrameEvents_ControlSelectedEventHandler handler);
        void remove_ControlSelected(_DCommandBarsFrameEvents_ControlSelectedEventHandler handler);
        void add_InitCommandsPopup(_DCommandBarsFrameEvents_InitCommandsPopupEventHandler handler);
        void remove_InitCommandsPopup(_DCommandBarsFrameEvents_InitCommandsPopupEventHandler handler);
        void add_ResizeClient(_DCommandBarsFrameEvents_ResizeClientEventHandler handler);
        void remove_ResizeClient(_DCommandBarsFrameEvents_ResizeClientEventHandler handler);
        void add_SpecialColorChanged(_DCommandBarsFrameEvents_SpecialColorChangedEventHandler handler);
        void remove_SpecialColorChanged(_DCommandBarsFrameEvents_SpecialColorChangedEventHandler handler);
        void add_RepositionAlignedControls(_DCommandBarsFrameEvents_RepositionAlignedControlsEventHandler handler);
        void remove_RepositionAlignedControls(_DCommandBarsFrameEvents_RepositionAlignedControlsEventHandler handler);
        void add_Customization(_DCommandBarsFrameEvents_CustomizationEventHandler handler);
        void remove_Customization(_DCommandBarsFrameEvents_CustomizationEventHandler handler);
        void add_ToolBarVisibleChanged(_DCommandBarsFrameEvents_ToolBarVisibleChangedEventHandler handler);
        void remove_ToolBarVisibleChanged(_DCommandBarsFrameEvents_ToolBarVisibleChangedEventHandler handler);
        void add_ControlRButtonUp(_DCommandBarsFrameEvents_ControlRButtonUpEventHandler handler);
        void remove_ControlRButtonUp(_DCommandBarsFrameEvents_ControlRButtonUpEventHandler handler);
        void add_CustomizationDone(_DCommandBarsFrameEvents_CustomizationDoneEventHandler handler);
        void remove_CustomizationDone(_DCommandBarsFrameEvents_CustomizationDoneEventHandler handler);
        void add_CommandBarKeyDown(_DCommandBarsFrameEvents_CommandBarKeyDownEventHandler handler);
        void remove_CommandBarKeyDown(_DCommandBarsFrameEvents_CommandBarKeyDownEventHandler handler);
        void add_ToolBarContextMenu(_DCommandBarsFrameEvents_ToolBarContextMenuEventHandler handler);
        void remove_ToolBarContextMenu(_DCommandBarsFrameEvents_ToolBarContextMenuEventHandler handler);
        void add_TrackingModeChanged(_DCommandBarsFrameEvents_TrackingModeChangedEventHandler handler);
        void remove_TrackingModeChanged(_DCommandBarsFrameEvents_TrackingModeChangedEventHandler handler);
        void add_CustomizationResetToolBar(_DCommandBarsFrameEvents_CustomizationResetToolBarEventHandler handler);
        void remove_CustomizationResetToolBar(_DCommandBarsFrameEvents_CustomizationResetToolBarEventHandler handler);
        void add_CustomizationAddToolBar(_DCommandBarsFrameEvents_CustomizationAddToolBarEventHandler handler);
        void remove_CustomizationAddToolBar(_DCommandBarsFrameEvents_CustomizationAddToolBarEventHandler handler);
        void add_CustomizationDeleteToolBar(_DCommandBarsFrameEvents_CustomizationDeleteToolBarEventHandler handler);
        void remove_CustomizationDeleteToolBar(_DCommandBarsFrameEvents_CustomizationDeleteToolBarEventHandler handler);
        /// <summary>
        /// Handlers added here receive lParam by ref and can change what the frame reads back.
        /// </summary>
        void add_ControlNotify(_DCommandBarsFrameEvents_ControlNotifyEventHandler handler);
        void remove_ControlNotify(_DCommandBarsFrameEvents_ControlNotifyEventHandler handler);
        void add_GetActiveDocumentID(_DCommandBarsFrameEvents_GetActiveDocumentIDEventHandler handler);
        void remove_GetActiveDocumentID(_DCommandBarsFrameEvents_GetActiveDocumentIDEventHandler handler);
        void add_OLEStartDrag(_DCommandBarsFrameEvents_OLEStartDragEventHandler handler);
        void remove_OLEStartDrag(_DCommandBarsFrameEvents_OLEStartDragEventHandler handler);
        void add_OLECompleteDrag(_DCommandBarsFrameEvents_OLECompleteDragEventHandler handler);
        void remove_OLECompleteDrag(_DCommandBarsFrameEvents_OLECompleteDragEventHandler handler);
    }

    /// <summary>
    /// Imported as a dispinterface, so the status bar raises these through IDispatch.
    /// </summary>
    [ComImport, Guid("280A7B16-7BE8-42EC-870C-8849F5540F14"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IStatusBarEvents
    {
        /// <summary>
        /// Button and Shift are 16-bit values and X, Y are ints; MouseUp has the same shape.
        /// </summary>
        void MouseDown(short Button, short Shift, int X, int Y);
        void MouseUp(short Button, short Shift, int X, int Y);
        void PaneDblClick(StatusBarPane Pane);
        void PaneClick(StatusBarPane Pane);
        /// <summary>
        /// NewIndex is passed with the switch pane that was clicked.
        /// </summary>
        void SwitchPaneClick(StatusBarSwitchPane Pane, int NewIndex);
        /// <summary>
        /// Along with the pane, a handler gets the slider command and an int value; all three are
        /// passed by value.
        /// </summary>
        void SliderPaneClick(StatusBarSliderPane Pane, XTPSliderCommand Command, int Value);
    }

    /// <summary>
    /// Each delegate copies one IStatusBarEvents method's parameters exactly.
    /// </summary>
    [ComVisible(false)] public delegate void IStatusBarEvents_MouseDownEventHandler(short Button, short Shift, int X, int Y);
    [ComVisible(false)] public delegate void IStatusBarEvents_MouseUpEventHandler(short Button, short Shift, int X, int Y);
    [ComVisible(false)] public delegate void IStatusBarEvents_PaneDblClickEventHandler(StatusBarPane Pane);
    [ComVisible(false)] public delegate void IStatusBarEvents_PaneClickEventHandler(StatusBarPane Pane);
    [ComVisible(false)] public delegate void IStatusBarEvents_SwitchPaneClickEventHandler(StatusBarSwitchPane Pane, int NewIndex);
    [ComVisible(false)] public delegate void IStatusBarEvents_SliderPaneClickEventHandler(StatusBarSliderPane Pane, XTPSliderCommand Command, int Value);

    /// <summary>
    /// Same linkage as the frame events: ComEventInterface names IStatusBarEvents_EventProvider as
    /// the type that handles these add_ and remove_ calls.
    /// </summary>
    [ComEventInterface(typeof(IStatusBarEvents), typeof(IStatusBarEvents_EventProvider))]
    public interface IStatusBarEvents_Event
    {
        /// <summary>
        /// One add_/remove_ pair for each of the six IStatusBarEvents callbacks.
        /// </summary>
        void add_MouseDown(IStatusBarEvents_MouseDownEventHandler handler);
        void remove_MouseDown(IStatusBarEvents_MouseDownEventHandler handler);
        void add_MouseUp(IStatusBarEvents_MouseUpEventHandler handler);
        void remove_MouseUp(IStatusBarEvents_MouseUpEventHandler handler);
        void add_PaneDblClick(IStatusBarEvents_PaneDblClickEventHandler handler);
        void remove_PaneDblClick(IStatusBarEvents_PaneDblClickEventHandler handler);
        void add_PaneClick(IStatusBarEvents_PaneClickEventHandler handler);
        void remove_PaneClick(IStatusBarEvents_PaneClickEventHandler handler);
        void add_SwitchPaneClick(IStatusBarEvents_SwitchPaneClickEventHandler handler);
        void remove_SwitchPaneClick(IStatusBarEvents_SwitchPaneClickEventHandler handler);
        void add_SliderPaneClick(IStatusBarEvents_SliderPaneClickEventHandler handler);
        void remove_SliderPaneClick(IStatusBarEvents_SliderPaneClickEventHandler handler);
    }
    /// <summary>
    /// Declared with C# event syntax instead of explicit add_/remove_ methods; the compiler emits
    /// add_X and remove_X accessors for each event, so this ends up in the same form as the
    /// interfaces above.
    /// </summary>
    [ComEventInterface(typeof(IKeyBindingsEvents), typeof(IKeyBindingsEvents_EventProvider))]
    public interface IKeyBindingsEvents_Event
    {
        /// <summary>
        /// The handler types for these three events are referenced here but not declared in this
        /// file.
        /// </summary>
        event IKeyBindingsEvents_BeforeTranslateEventHandler BeforeTranslate;
        event IKeyBindingsEvents_BeforeAddEventHandler BeforeAdd;
        event IKeyBindingsEvents_BeforeRemoveEventHandler BeforeRemove;
    }

    /// <summary>
    /// The coclass carries the event interface, so it holds its add and remove members too.
    /// </summary>
    public partial class StatusBarClass
    {
        /// <summary>
        /// The names and handler types match IStatusBarEvents_Event one for one, and these members
        /// are declared extern with no body.
        /// </summary>
        public virtual extern void add_MouseDown(IStatusBarEvents_MouseDownEventHandler handler);
        public virtual extern void remove_MouseDown(IStatusBarEvents_MouseDownEventHandler handler);
        public virtual extern void add_MouseUp(IStatusBarEvents_MouseUpEventHandler handler);
        public virtual extern void remove_MouseUp(IStatusBarEvents_MouseUpEventHandler handler);
        public virtual extern void add_PaneDblClick(IStatusBarEvents_PaneDblClickEventHandler handler);
        public virtual extern void remove_PaneDblClick(IStatusBarEvents_PaneDblClickEventHandler handler);
        public virtual extern void add_PaneClick(IStatusBarEvents_PaneClickEventHandler handler);
        public virtual extern void remove_PaneClick(IStatusBarEvents_PaneClickEventHandler handler);
        public virtual extern void add_SwitchPaneClick(IStatusBarEvents_SwitchPaneClickEventHandler handler);
        public virtual extern void remove_SwitchPaneClick(IStatusBarEvents_SwitchPaneClickEventHandler handler);
        public virtual extern void add_SliderPaneClick(IStatusBarEvents_SliderPaneClickEventHandler handler);
        public virtual extern void remove_SliderPaneClick(IStatusBarEvents_SliderPaneClickEventHandler handler);
    }

    /// <summary>
    /// The cleanup that Dispose runs through Finalize: unadvises every sink and releases the
    /// connection point. A finalizer must not throw, so a failure here is dropped.
    /// </summary>
    internal sealed partial class _DCommandBarsFrameEvents_EventProvider
    {
        /// <summary>
        /// The finalizer locks on the provider instance itself, so this cleanup can't overlap any
        /// other code that locks that same instance.
        /// </summary>
        ~_DCommandBarsFrameEvents_EventProvider()
        {
            // Walking m_aEventSinkHelpers while holding the lock keeps this loop from interleaving
            // with other code that locks the same provider.
            lock (this)
            {
                try
                {
                    // A null connection point means there is nothing to unadvise or release, and
                    // both steps are skipped.
                    if (m_ConnectionPoint != null)
                    {
                        // Each sink helper stores the cookie from its own connection, and Unadvise
                        // with that cookie disconnects just that helper.
                        foreach (_DCommandBarsFrameEvents_SinkHelper sinkHelper in m_aEventSinkHelpers)
                        {
                            // If an Unadvise throws, the loop ends there. With three helpers and a
                            // failure on the second, the third is never unadvised and the release
                            // below is skipped; the empty catch drops the exception.
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        }
                        // Release comes after the loop because Unadvise still calls through
                        // m_ConnectionPoint; releasing first would leave the loop calling a
                        // released object.
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                    }
                }
                catch (System.Exception)
                {
                }
            }
        }
    }

    /// <summary>
    /// The cleanup that Dispose runs through Finalize: unadvises every sink and releases the
    /// connection point. A finalizer must not throw, so a failure here is dropped.
    /// </summary>
    internal sealed partial class IStatusBarEvents_EventProvider
    {
        /// <summary>
        /// The status bar provider runs the same teardown as the frame provider: under a lock on
        /// itself, it unadvises each helper by cookie, then releases the connection point.
        /// </summary>
        ~IStatusBarEvents_EventProvider()
        {
            lock (this)
            {
                try
                {
                    // The null check skips all cleanup when the provider holds no connection
                    // point.
                    if (m_ConnectionPoint != null)
                    {
                        // The list holds IStatusBarEvents_SinkHelper entries, each with the cookie
                        // for its own connection.
                        foreach (IStatusBarEvents_SinkHelper sinkHelper in m_aEventSinkHelpers)
                        {
                            // A throwing Unadvise ends the loop early. Later helpers stay
                            // connected and the release below does not run.
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        }
                        // This release comes after every Unadvise because those calls go through
                        // m_ConnectionPoint.
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                    }
                }
                catch (System.Exception)
                {
                }
            }
        }
    }

    /// <summary>
    /// The cleanup that Dispose runs through Finalize: unadvises every sink and releases the
    /// connection point. A finalizer must not throw, so a failure here is dropped.
    /// </summary>
    internal sealed partial class IKeyBindingsEvents_EventProvider
    {
        /// <summary>
        /// Key bindings follow the same finalizer pattern. The lock is taken on this provider, then
        /// sinks are unadvised and the connection point released.
        /// </summary>
        ~IKeyBindingsEvents_EventProvider()
        {
            lock (this)
            {
                try
                {
                    // Without a connection point there are no connections to undo, so the body
                    // does nothing.
                    if (m_ConnectionPoint != null)
                    {
                        foreach (IKeyBindingsEvents_SinkHelper sinkHelper in m_aEventSinkHelpers)
                        {
                            // Each IKeyBindingsEvents_SinkHelper's cookie picks out its own
                            // connection to cut.
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        }
                        // Releasing m_ConnectionPoint last keeps it usable for every Unadvise
                        // above. If any Unadvise throws, this release is skipped and the exception
                        // is dropped by the catch.
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                    }
                }
                catch (System.Exception)
                {
                }
            }
        }
    }
}
