/*
 * Forwards events raised by COM objects through connection points to .NET delegates, for a status
 * bar event interface and a command bar event interface. The provider is built around an object
 * that must implement IConnectionPointContainer. The first add_ call finds the connection point,
 * and every add_ call advises a new sink helper holding one delegate and keeps its cookie in a
 * list. When the COM source calls a sink's interface method, the sink invokes its delegate if that
 * delegate is set. A remove_ call finds the sink by delegate equality and unadvises it, and
 * removing the last sink releases the connection point; the provider's fields are changed under a
 * lock on the provider instance.
 */
namespace XtremeCommandBars
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Reflection;

    /// <summary>
    /// Summary description for IStatusBarEvents_SinkHelper.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class IStatusBarEvents_SinkHelper : IStatusBarEvents
    {
        /// <summary>
        /// The provider's add_ methods set just one of these fields on each sink they create, so a
        /// sink answers one event and its other callbacks do nothing.
        /// </summary>
        public IStatusBarEvents_MouseDownEventHandler m_MouseDownDelegate;
        public IStatusBarEvents_MouseUpEventHandler m_MouseUpDelegate;
        public IStatusBarEvents_PaneDblClickEventHandler m_PaneDblClickDelegate;
        public IStatusBarEvents_PaneClickEventHandler m_PaneClickDelegate;
        public IStatusBarEvents_SwitchPaneClickEventHandler m_SwitchPaneClickDelegate;
        public IStatusBarEvents_SliderPaneClickEventHandler m_SliderPaneClickDelegate;

        /// <summary>
        /// Holds the cookie that Advise returned for this sink; the provider passes it to Unadvise
        /// when the matching handler is removed, and it is 0 until then.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Called by the COM source through the event interface; the arguments go to the handler
        /// unchanged, and with no handler set the call returns at once.
        /// </summary>
        public void MouseDown(System.Int16 Button, System.Int16 Shift, int X, int Y)
        {
            if (m_MouseDownDelegate != null) m_MouseDownDelegate(Button, Shift, X, Y);
            
        }
        /// <summary>
        /// Same forwarding as MouseDown; a sink made for a different event has no MouseUp handler,
        /// so it ignores this call.
        /// </summary>
        public void MouseUp(System.Int16 Button, System.Int16 Shift, int X, int Y)
        {
            if (m_MouseUpDelegate != null) m_MouseUpDelegate(Button, Shift, X, Y);
            
        }
        /// <summary>
        /// Forwards the pane that was double-clicked; the null check lets every sink receive this
        /// callback, even when it was created for another event.
        /// </summary>
        public void PaneDblClick(StatusBarPane Pane)
        {
            if (m_PaneDblClickDelegate != null) m_PaneDblClickDelegate(Pane);
            
        }
        /// <summary>
        /// Forwards a single click on a pane in the same way as PaneDblClick.
        /// </summary>
        public void PaneClick(StatusBarPane Pane)
        {
            if (m_PaneClickDelegate != null) m_PaneClickDelegate(Pane);
            
        }
        /// <summary>
        /// Passes the switch pane and the NewIndex value reported by the source to the handler
        /// without checking or changing them.
        /// </summary>
        public void SwitchPaneClick(StatusBarSwitchPane Pane, int NewIndex)
        {
            if (m_SwitchPaneClickDelegate != null) m_SwitchPaneClickDelegate(Pane, NewIndex);
            
        }
        /// <summary>
        /// Forwards the slider pane, the slider command and its value as received; any range check
        /// on Value is left to the handler.
        /// </summary>
        public void SliderPaneClick(StatusBarSliderPane Pane, XTPSliderCommand Command, int Value)
        {
            if (m_SliderPaneClickDelegate != null) m_SliderPaneClickDelegate(Pane, Command, Value);
            
        }

        /// <summary>
        /// Internal, so only code in this assembly creates sinks; a new sink has cookie 0 and no
        /// handlers until the provider advises it and assigns one delegate.
        /// </summary>
        internal IStatusBarEvents_SinkHelper()
        {
            m_dwCookie = 0;

            m_MouseDownDelegate = null;
            m_MouseUpDelegate = null;
            m_PaneDblClickDelegate = null;
            m_PaneClickDelegate = null;
            m_SwitchPaneClickDelegate = null;
            m_SliderPaneClickDelegate = null;
        }
    };


    /// <summary>
    /// Summary description for IStatusBarEvents_EventProvider.
    /// </summary>
    //
    // Class that implements the custom event interface
    //
    internal sealed partial class IStatusBarEvents_EventProvider : IStatusBarEvents_Event, IDisposable
    {
        #region Member Variables
        /// <summary>
        /// Set once by the constructor and read only by Init to locate the connection point.
        /// </summary>
        private IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Active sinks, one for each subscription of any event; null before the first add and
        /// again after the last subscription is removed.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// A null value here means "not connected": the add_ methods call Init when they see it,
        /// and a remove that empties the list sets it back to null.
        /// </summary>
        private IConnectionPoint m_ConnectionPoint;
        #endregion

        /// <summary>
        /// Runs only from the add_ methods, under their lock and while m_ConnectionPoint is null;
        /// the list is null at those times too, so creating a new one discards no sinks.
        /// </summary>
        private void Init()
        {

            IConnectionPoint tmpConnectionPoint = null;
            Guid g = new Guid(new byte[]{0x16,0x7b,0x0a,0x28,0xe8,0x7b,0xec,0x42,0x87,0x0c,0x88,0x49,0xf5,0x54,0x0f,0x14});
            // The connection point comes back through the out parameter; a failure HRESULT from
            // the container surfaces as an exception, leaving both fields as they were.
            m_ConnectionPointContainer.FindConnectionPoint(ref g, out tmpConnectionPoint);
            m_ConnectionPoint = tmpConnectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        #region Event Add/Remove Methods
        /// <summary>
        /// The whole sequence runs under a lock on the provider, so a concurrent add or remove
        /// cannot see a half-registered sink; the finally block releases the lock even if Init or
        /// Advise throws.
        /// </summary>
        public void add_MouseDown(IStatusBarEvents_MouseDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Connects lazily, on the first subscription and again on the first one after
                // everything has been removed.
                if (m_ConnectionPoint == null) Init();

                IStatusBarEvents_SinkHelper sinkHelper = new IStatusBarEvents_SinkHelper();
                int cookie = 0;
                // Registers the sink with the COM source, which returns a cookie naming this
                // registration; if Advise throws, the sink never enters the list.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);

                sinkHelper.m_dwCookie = cookie;
                // The delegate is set after Advise, so a callback that arrives in between finds it
                // null and is skipped by the sink's check.
                sinkHelper.m_MouseDownDelegate = handler;
                // Adding the same handler twice creates two sinks with two cookies, so it runs
                // twice for each event until it is removed twice.
                m_aEventSinkHelpers.Add(sinkHelper);

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
          }


        /// <summary>
        /// Searches the list for the first sink whose MouseDown delegate equals the given handler;
        /// if none matches, nothing changes.
        /// </summary>
        public void remove_MouseDown(IStatusBarEvents_MouseDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // The list is null when nothing is subscribed, so removing a handler at that point
                // is a no-op.
                if (m_aEventSinkHelpers != null)
                {
                    // Taken before any removal and used both as the loop bound and as the test for
                    // removing the last subscription.
                    int count = m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; ++index)
                    {
                        IStatusBarEvents_SinkHelper sinkHelper = (IStatusBarEvents_SinkHelper) (m_aEventSinkHelpers[index]);
                        // Delegate.Equals compares the target object and the method, so a fresh
                        // delegate built from the same method and instance still matches.
                        if ((sinkHelper.m_MouseDownDelegate != null) && sinkHelper.m_MouseDownDelegate.Equals(handler))
                        {
                            // RemoveAt shifts later entries down and makes the saved count stale,
                            // which is why the loop stops at the break below.
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // The count covers sinks of every event, so the connection closes only
                            // with the last subscription of any kind; with two sinks, the first
                            // removal sees count 2 and the second sees 1.
                            if (count == 1)
                            {
                                // Drops the runtime callable wrapper for the connection point, and
                                // clearing both fields lets the next add_ call run Init again.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // Only the first match is removed, so one remove undoes one add.
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }

        }
        /// <summary>
        /// Same as add_MouseDown except it fills m_MouseUpDelegate; sinks of all events share one
        /// connection point and one list.
        /// </summary>
        public void add_MouseUp(IStatusBarEvents_MouseUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null) Init();

                IStatusBarEvents_SinkHelper sinkHelper = new IStatusBarEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);

                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_MouseUpDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
          }


        /// <summary>
        /// Sinks made for other events have a null MouseUp delegate and are passed over, yet they
        /// still count toward the last-subscription test.
        /// </summary>
        public void remove_MouseUp(IStatusBarEvents_MouseUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; ++index)
                    {
                        IStatusBarEvents_SinkHelper sinkHelper = (IStatusBarEvents_SinkHelper) (m_aEventSinkHelpers[index]);
                        if ((sinkHelper.m_MouseUpDelegate != null) && sinkHelper.m_MouseUpDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count == 1)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }

        }
        /// <summary>
        /// Same steps as add_MouseDown, storing the handler in m_PaneDblClickDelegate.
        /// </summary>
        public void add_PaneDblClick(IStatusBarEvents_PaneDblClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null) Init();

                IStatusBarEvents_SinkHelper sinkHelper = new IStatusBarEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);

                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_PaneDblClickDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
          }


        /// <summary>
        /// Matches on m_PaneDblClickDelegate only and follows remove_MouseDown for unadvising and
        /// releasing the connection.
        /// </summary>
        public void remove_PaneDblClick(IStatusBarEvents_PaneDblClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; ++index)
                    {
                        IStatusBarEvents_SinkHelper sinkHelper = (IStatusBarEvents_SinkHelper) (m_aEventSinkHelpers[index]);
                        if ((sinkHelper.m_PaneDblClickDelegate != null) && sinkHelper.m_PaneDblClickDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count == 1)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }

        }
        /// <summary>
        /// Same steps as add_MouseDown, storing the handler in m_PaneClickDelegate.
        /// </summary>
        public void add_PaneClick(IStatusBarEvents_PaneClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null) Init();

                IStatusBarEvents_SinkHelper sinkHelper = new IStatusBarEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);

                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_PaneClickDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
          }


        /// <summary>
        /// Matches on m_PaneClickDelegate only; a handler also added for PaneDblClick stays
        /// connected there.
        /// </summary>
        public void remove_PaneClick(IStatusBarEvents_PaneClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; ++index)
                    {
                        IStatusBarEvents_SinkHelper sinkHelper = (IStatusBarEvents_SinkHelper) (m_aEventSinkHelpers[index]);
                        if ((sinkHelper.m_PaneClickDelegate != null) && sinkHelper.m_PaneClickDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count == 1)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }

        }
        /// <summary>
        /// Same steps as add_MouseDown, storing the handler in m_SwitchPaneClickDelegate.
        /// </summary>
        public void add_SwitchPaneClick(IStatusBarEvents_SwitchPaneClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null) Init();

                IStatusBarEvents_SinkHelper sinkHelper = new IStatusBarEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);

                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_SwitchPaneClickDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
          }


        /// <summary>
        /// Matches on m_SwitchPaneClickDelegate and removes at most one sink, as in
        /// remove_MouseDown.
        /// </summary>
        public void remove_SwitchPaneClick(IStatusBarEvents_SwitchPaneClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; ++index)
                    {
                        IStatusBarEvents_SinkHelper sinkHelper = (IStatusBarEvents_SinkHelper) (m_aEventSinkHelpers[index]);
                        if ((sinkHelper.m_SwitchPaneClickDelegate != null) && sinkHelper.m_SwitchPaneClickDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count == 1)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }

        }
        /// <summary>
        /// Same steps as add_MouseDown, storing the handler in m_SliderPaneClickDelegate.
        /// </summary>
        public void add_SliderPaneClick(IStatusBarEvents_SliderPaneClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null) Init();

                IStatusBarEvents_SinkHelper sinkHelper = new IStatusBarEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);

                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_SliderPaneClickDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
          }


        /// <summary>
        /// Matches on m_SliderPaneClickDelegate, with the same release of the connection when the
        /// list empties.
        /// </summary>
        public void remove_SliderPaneClick(IStatusBarEvents_SliderPaneClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; ++index)
                    {
                        IStatusBarEvents_SinkHelper sinkHelper = (IStatusBarEvents_SinkHelper) (m_aEventSinkHelpers[index]);
                        if ((sinkHelper.m_SliderPaneClickDelegate != null) && sinkHelper.m_SliderPaneClickDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count == 1)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }

        }
        #endregion


        /// <summary>
        /// The cast throws InvalidCastException if the object has no IConnectionPointContainer; no
        /// connection point is looked up until the first add_.
        /// </summary>
        public IStatusBarEvents_EventProvider(Object container)
        {
            m_ConnectionPointContainer = (IConnectionPointContainer) container;
        }

        /// <summary>
        /// Call this function to clean up the connection point
        /// </summary>
        public void Dispose()
        {
           // Finds a non-public instance method named Finalize on the runtime type by reflection
           // and invokes it with no arguments; an exception from inside it arrives wrapped in
           // TargetInvocationException.
           this.GetType().GetMethod("Finalize", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(this, null);
           // Keeps the garbage collector from running the finalizer a second time after the
           // explicit call.
           GC.SuppressFinalize(this);
        }

    }

    /// <summary>
    /// Summary description for _DCommandBarsEvents_SinkHelper.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _DCommandBarsEvents_SinkHelper : _DCommandBarsEvents
    {
        /// <summary>
        /// Same pattern as the status bar sink: each field holds the handler for one callback of
        /// the command bar event interface, and a field left null makes that callback do nothing.
        /// </summary>
        public _DCommandBarsEvents_ExecuteEventHandler m_ExecuteDelegate;
        public _DCommandBarsEvents_UpdateEventHandler m_UpdateDelegate;
        public _DCommandBarsEvents_ResizeEventHandler m_ResizeDelegate;
        public _DCommandBarsEvents_GetClientBordersWidthEventHandler m_GetClientBordersWidthDelegate;
        public _DCommandBarsEvents_ControlSelectedEventHandler m_ControlSelectedDelegate;
        public _DCommandBarsEvents_InitCommandsPopupEventHandler m_InitCommandsPopupDelegate;
        public _DCommandBarsEvents_ResizeClientEventHandler m_ResizeClientDelegate;
        public _DCommandBarsEvents_SpecialColorChangedEventHandler m_SpecialColorChangedDelegate;
        public _DCommandBarsEvents_RepositionAlignedControlsEventHandler m_RepositionAlignedControlsDelegate;
        public _DCommandBarsEvents_CustomizationEventHandler m_CustomizationDelegate;
        public _DCommandBarsEvents_ToolBarVisibleChangedEventHandler m_ToolBarVisibleChangedDelegate;
        public _DCommandBarsEvents_ControlRButtonUpEventHandler m_ControlRButtonUpDelegate;
        public _DCommandBarsEvents_CustomizationDoneEventHandler m_CustomizationDoneDelegate;
        public _DCommandBarsEvents_CommandBarKeyDownEventHandler m_CommandBarKeyDownDelegate;
        public _DCommandBarsEvents_ToolBarContextMenuEventHandler m_ToolBarContextMenuDelegate;
        public _DCommandBarsEvents_TrackingModeChangedEventHandler m_TrackingModeChangedDelegate;
        public _DCommandBarsEvents_CustomizationResetToolBarEventHandler m_CustomizationResetToolBarDelegate;
        public _DCommandBarsEvents_CustomizationAddToolBarEventHandler m_CustomizationAddToolBarDelegate;
        public _DCommandBarsEvents_CustomizationDeleteToolBarEventHandler m_CustomizationDeleteToolBarDelegate;
        public _DCommandBarsEvents_ControlNotifyEventHandler m_ControlNotifyDelegate;
        public _DCommandBarsEvents_GetActiveDocumentIDEventHandler m_GetActiveDocumentIDDelegate;
        public _DCommandBarsEvents_OLEStartDragEventHandler m_OLEStartDragDelegate;
        public _DCommandBarsEvents_OLECompleteDragEventHandler m_OLECompleteDragDelegate;

        /// <summary>
        /// Cookie from Advise for this sink, kept so the registration can later be passed to
        /// Unadvise; 0 until it is advised.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Forwards the control passed by the source to the handler; with no handler set the call
        /// returns at once.
        /// </summary>
        public void Execute(CommandBarControl Control)
        {
            if (m_ExecuteDelegate != null) m_ExecuteDelegate(Control);
            
        }
        public void Update(CommandBarControl Control)
        {
            if (m_UpdateDelegate != null) m_UpdateDelegate(Control);
            
        }
        public void Resize()
        {
            if (m_ResizeDelegate != null) m_ResizeDelegate();
            
        }
        /// <summary>
        /// The four widths are passed by ref, so values the handler writes go back to the COM
        /// caller; with no handler they return unchanged.
        /// </summary>
        public void GetClientBordersWidth(ref int Bottom, ref int Top, ref int Left, ref int Right)
        {
            if (m_GetClientBordersWidthDelegate != null) m_GetClientBordersWidthDelegate(ref Bottom, ref Top, ref Left, ref Right);
            
        }
        public void ControlSelected(CommandBarControl Control)
        {
            if (m_ControlSelectedDelegate != null) m_ControlSelectedDelegate(Control);
            
        }
        public void InitCommandsPopup(CommandBar Sender)
        {
            if (m_InitCommandsPopupDelegate != null) m_InitCommandsPopupDelegate(Sender);
            
        }
        /// <summary>
        /// Forwards the four integers exactly as the source supplied them.
        /// </summary>
        public void ResizeClient(int X, int Y, int Width, int Height)
        {
            if (m_ResizeClientDelegate != null) m_ResizeClientDelegate(X, Y, Width, Height);
            
        }
        public void SpecialColorChanged()
        {
            if (m_SpecialColorChangedDelegate != null) m_SpecialColorChangedDelegate();
            
        }
        /// <summary>
        /// By ref, like GetClientBordersWidth, so the handler can change the edges and the caller
        /// reads the new values; note the parameter order differs from that method.
        /// </summary>
        public void RepositionAlignedControls(ref int Left, ref int Top, ref int Right, ref int Bottom)
        {
            if (m_RepositionAlignedControlsDelegate != null) m_RepositionAlignedControlsDelegate(ref Left, ref Top, ref Right, ref Bottom);
            
        }
        public void Customization(CustomizeOptions Options)
        {
            if (m_CustomizationDelegate != null) m_CustomizationDelegate(Options);
            
        }
        public void ToolBarVisibleChanged(CommandBar Bar)
        {
            if (m_ToolBarVisibleChangedDelegate != null) m_ToolBarVisibleChangedDelegate(Bar);
            
        }
        public void ControlRButtonUp(CommandBarControl Control)
        {
            if (m_ControlRButtonUpDelegate != null) m_ControlRButtonUpDelegate(Control);
            
        }
        public void CustomizationDone()
        {
            if (m_CustomizationDoneDelegate != null) m_CustomizationDoneDelegate();
            
        }
        /// <summary>
        /// KeyCode is by ref and Shift by value, so a handler can change the key code seen by the
        /// caller but not the shift state.
        /// </summary>
        public void CommandBarKeyDown(CommandBar Sender, ref int KeyCode, System.Int16 Shift)
        {
            if (m_CommandBarKeyDownDelegate != null) m_CommandBarKeyDownDelegate(Sender, ref KeyCode, Shift);
            
        }
        public void ToolBarContextMenu(CommandBar Sender, CommandBar Bar)
        {
            if (m_ToolBarContextMenuDelegate != null) m_ToolBarContextMenuDelegate(Sender, Bar);
            
        }
        public void TrackingModeChanged(CommandBar Sender, bool Active)
        {
            if (m_TrackingModeChangedDelegate != null) m_TrackingModeChangedDelegate(Sender, Active);
            
        }
        public void CustomizationResetToolBar(CommandBar Control)
        {
            if (m_CustomizationResetToolBarDelegate != null) m_CustomizationResetToolBarDelegate(Control);
            
        }
        public void CustomizationAddToolBar(CommandBar Control)
        {
            if (m_CustomizationAddToolBarDelegate != null) m_CustomizationAddToolBarDelegate(Control);
            
        }
        public void CustomizationDeleteToolBar(CommandBar Control)
        {
            if (m_CustomizationDeleteToolBarDelegate != null) m_CustomizationDeleteToolBarDelegate(Control);
            
        }
        /// <summary>
        /// wParam is passed by value and lParam by ref, so only lParam can carry a handler's answer
        /// back to the COM caller.
        /// </summary>
        public void ControlNotify(CommandBarControl Control, int Code, object wParam, ref object lParam)
        {
            if (m_ControlNotifyDelegate != null) m_ControlNotifyDelegate(Control, Code, wParam, ref lParam);
            
        }
        /// <summary>
        /// The handler reports a document ID by writing DocumentID; with no handler the caller
        /// keeps the value it passed in.
        /// </summary>
        public void GetActiveDocumentID(ref int DocumentID)
        {
            if (m_GetActiveDocumentIDDelegate != null) m_GetActiveDocumentIDDelegate(ref DocumentID);
            
        }
        /// <summary>
        /// Both the data object and the allowed effects are by ref, so a handler can replace the
        /// object or change the effects before the source uses them.
        /// </summary>
        public void OLEStartDrag(ref DataObject DataObject, ref int AllowedEffects)
        {
            if (m_OLEStartDragDelegate != null) m_OLEStartDragDelegate(ref DataObject, ref AllowedEffects);
            
        }
        /// <summary>
        /// Effect is by ref, so a value the handler writes goes back to the caller as the drag
        /// result.
        /// </summary>
        public void OLECompleteDrag(ref int Effect)
        {
            if (m_OLECompleteDragDelegate != null) m_OLECompleteDragDelegate(ref Effect);
            
        }

        /// <summary>
        /// Starts with cookie 0 and every handler null, so each callback is a no-op until one
        /// delegate field is assigned.
        /// </summary>
        internal _DCommandBarsEvents_SinkHelper()
        {
            m_dwCookie = 0;

            m_ExecuteDelegate = null;
            m_UpdateDelegate = null;
            m_ResizeDelegate = null;
            m_GetClientBordersWidthDelegate = null;
            m_ControlSelectedDelegate = null;
            m_InitCommandsPopupDelegate = null;
            m_ResizeClientDelegate = null;
            m_SpecialColorChangedDelegate = null;
            m_RepositionAlignedControlsDelegate = null;
            m_CustomizationDelegate = null;
            m_ToolBarVisibleChangedDelegate = null;
            m_ControlRButtonUpDelegate = null;
            m_CustomizationDoneDelegate = null;
            m_CommandBarKeyDownDelegate = null;
            m_ToolBarContextMenuDelegate = null;
            m_TrackingModeChangedDelegate = null;
            m_CustomizationResetToolBarDelegate = null;
            m_CustomizationAddToolBarDelegate = null;
            m_CustomizationDeleteToolBarDelegate = null;
            m_ControlNotifyDelegate = null;
            m_GetActiveDocumentIDDelegate = null;
            m_OLEStartDragDelegate = null;
            m_OLECompleteDragDelegate = null;
        }
    };
}
