/*
 * Bridges COM connection-point events to .NET delegates. The provider wraps a COM object cast to
 * IConnectionPointContainer and, on the first handler added, looks up one connection point by a
 * fixed interface ID. Each add then advises a new sink object holding only that handler and keeps
 * the sink, with its cookie, in one list shared by every event kind. Each remove unadvises the
 * first sink holding an equal delegate, and frees the connection point when the list empties. The
 * flat edit sink receives COM calls and forwards each one to its delegate when set.
 */
using System;
using System.Collections;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using System.Security.Permissions;
using Microsoft.Win32;
using stdole;


namespace XtremeSuiteControls
{
    #region EventProvider classes
    
    /// <summary>
    /// Every add and remove runs under lock(this), so the shared list and connection point change
    /// one subscription at a time and never while the finalizer is unadvising.
    /// </summary>
    internal sealed class _DTaskDialogEvents_EventProvider : _DTaskDialogEvents_Event, IDisposable
    {
        /// <summary>
        /// Kept for the provider's whole life so that Init can look the connection point up again
        /// after the last handler is removed and a new one is added.
        /// </summary>
        private IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// One sink per subscription across all seven event kinds; it is null exactly when
        /// m_ConnectionPoint is null, since Init sets both and the last removal clears both.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null until the first add, and null again after the last remove releases it; each add
        /// method tests this to decide whether Init must run.
        /// </summary>
        private IConnectionPoint m_ConnectionPoint;

        private void Init()
        {
            IConnectionPoint tmpConnectionPoint = null;
            // The GUID is the interface ID passed to FindConnectionPoint; through COM interop a
            // failing lookup surfaces as an exception, which leaves both fields null and the
            // calling add method fails before advising anything.
            System.Guid tmpIID = new Guid(0xb92c5c2d, 0xa70b, 0x4266, 0x91, 0xce, 0x44, 0x75, 0xe8, 0xa4, 0x55, 0xb9);
            m_ConnectionPointContainer.FindConnectionPoint(ref tmpIID, out tmpConnectionPoint);
            m_ConnectionPoint = tmpConnectionPoint;
            // The list is created only together with a connection point that was found.
            m_aEventSinkHelpers = new ArrayList();
        }
        
        /// <summary>
        /// Each call advises its own sink, so adding the same handler twice makes two sinks, and
        /// the COM source then invokes that handler twice per event.
        /// </summary>
        public void add_ButtonClicked(_DTaskDialogEvents_ButtonClickedEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) { Init(); }
                _DTaskDialogEvents_SinkHelper tmpSinkHelper = new _DTaskDialogEvents_SinkHelper();
                int cookie;
                // Advise runs before the sink is listed: if Advise throws, nothing is recorded and
                // the handler is simply not subscribed. The cookie it returns is the only key
                // Unadvise accepts later.
                m_ConnectionPoint.Advise(tmpSinkHelper, out cookie);
                tmpSinkHelper.m_dwCookie = cookie;
                tmpSinkHelper.m_ButtonClickedDelegate = handler;
                m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
        }
        
        /// <summary>
        /// A handler that was never added matches nothing and the call changes nothing. Only the
        /// first equal delegate is removed, so one of two duplicate subscriptions stays advised.
        /// </summary>
        public void remove_ButtonClicked(_DTaskDialogEvents_ButtonClickedEventHandler handler)
        {
            lock (this)
            {
                // A null list means no handler of any kind is subscribed, so there is nothing to
                // unadvise.
                if (m_aEventSinkHelpers == null) { return; }
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    _DTaskDialogEvents_SinkHelper sinkHelper = (_DTaskDialogEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Sinks created for other events have a null m_ButtonClickedDelegate and are
                    // skipped; delegate Equals compares target and method, so a new delegate for
                    // the same method still matches.
                    if (sinkHelper.m_ButtonClickedDelegate != null && sinkHelper.m_ButtonClickedDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // count is the size before RemoveAt. Example: with sinks for A and B,
                        // removing A sees count 2 and keeps the point; removing B next sees count
                        // 1, empties the list and releases the point.
                        if (count == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        // The loop must stop here because RemoveAt has shifted later items and
                        // count no longer matches the list.
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Same scheme as ButtonClicked; the sink carries only m_HyperlinkClickedDelegate.
        /// </summary>
        public void add_HyperlinkClicked(_DTaskDialogEvents_HyperlinkClickedEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) { Init(); }
                _DTaskDialogEvents_SinkHelper tmpSinkHelper = new _DTaskDialogEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(tmpSinkHelper, out cookie);
                tmpSinkHelper.m_dwCookie = cookie;
                tmpSinkHelper.m_HyperlinkClickedDelegate = handler;
                m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
        }
        
        /// <summary>
        /// Matches on m_HyperlinkClickedDelegate; other sinks in the shared list are passed over.
        /// </summary>
        public void remove_HyperlinkClicked(_DTaskDialogEvents_HyperlinkClickedEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null) { return; }
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    _DTaskDialogEvents_SinkHelper sinkHelper = (_DTaskDialogEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_HyperlinkClickedDelegate != null && sinkHelper.m_HyperlinkClickedDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // The connection point is released only when this was the last sink of any
                        // event kind, not just the last hyperlink handler.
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
        
        /// <summary>
        /// Same scheme; the new sink holds only m_RadioButtonClickedDelegate.
        /// </summary>
        public void add_RadioButtonClicked(_DTaskDialogEvents_RadioButtonClickedEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) { Init(); }
                _DTaskDialogEvents_SinkHelper tmpSinkHelper = new _DTaskDialogEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(tmpSinkHelper, out cookie);
                tmpSinkHelper.m_dwCookie = cookie;
                tmpSinkHelper.m_RadioButtonClickedDelegate = handler;
                m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
        }
        
        /// <summary>
        /// Removes at most one sink whose m_RadioButtonClickedDelegate equals the handler.
        /// </summary>
        public void remove_RadioButtonClicked(_DTaskDialogEvents_RadioButtonClickedEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null) { return; }
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    _DTaskDialogEvents_SinkHelper sinkHelper = (_DTaskDialogEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_RadioButtonClickedDelegate != null && sinkHelper.m_RadioButtonClickedDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // Count 1 before removal means the list is now empty, so the point is
                        // released and both fields return to null for the next add.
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
        
        /// <summary>
        /// Same scheme; the new sink holds only m_VerificationClickedDelegate.
        /// </summary>
        public void add_VerificationClicked(_DTaskDialogEvents_VerificationClickedEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) { Init(); }
                _DTaskDialogEvents_SinkHelper tmpSinkHelper = new _DTaskDialogEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(tmpSinkHelper, out cookie);
                tmpSinkHelper.m_dwCookie = cookie;
                tmpSinkHelper.m_VerificationClickedDelegate = handler;
                m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
        }
        
        /// <summary>
        /// Removes at most one sink whose m_VerificationClickedDelegate equals the handler.
        /// </summary>
        public void remove_VerificationClicked(_DTaskDialogEvents_VerificationClickedEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null) { return; }
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    _DTaskDialogEvents_SinkHelper sinkHelper = (_DTaskDialogEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_VerificationClickedDelegate != null && sinkHelper.m_VerificationClickedDelegate.Equals(handler))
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
        
        /// <summary>
        /// Same scheme; the new sink holds only m_ExpandButtonClickedDelegate.
        /// </summary>
        public void add_ExpandButtonClicked(_DTaskDialogEvents_ExpandButtonClickedEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) { Init(); }
                _DTaskDialogEvents_SinkHelper tmpSinkHelper = new _DTaskDialogEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(tmpSinkHelper, out cookie);
                tmpSinkHelper.m_dwCookie = cookie;
                tmpSinkHelper.m_ExpandButtonClickedDelegate = handler;
                m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
        }
        
        /// <summary>
        /// Removes at most one sink whose m_ExpandButtonClickedDelegate equals the handler.
        /// </summary>
        public void remove_ExpandButtonClicked(_DTaskDialogEvents_ExpandButtonClickedEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null) { return; }
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    _DTaskDialogEvents_SinkHelper sinkHelper = (_DTaskDialogEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_ExpandButtonClickedDelegate != null && sinkHelper.m_ExpandButtonClickedDelegate.Equals(handler))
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
        
        /// <summary>
        /// Same scheme; the new sink holds only m_TimerDelegate.
        /// </summary>
        public void add_Timer(_DTaskDialogEvents_TimerEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) { Init(); }
                _DTaskDialogEvents_SinkHelper tmpSinkHelper = new _DTaskDialogEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(tmpSinkHelper, out cookie);
                tmpSinkHelper.m_dwCookie = cookie;
                tmpSinkHelper.m_TimerDelegate = handler;
                m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
        }
        
        /// <summary>
        /// Removes at most one sink whose m_TimerDelegate equals the handler.
        /// </summary>
        public void remove_Timer(_DTaskDialogEvents_TimerEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null) { return; }
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    _DTaskDialogEvents_SinkHelper sinkHelper = (_DTaskDialogEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_TimerDelegate != null && sinkHelper.m_TimerDelegate.Equals(handler))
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
        
        /// <summary>
        /// Same scheme; the new sink holds only m_ConstructedDelegate.
        /// </summary>
        public void add_Constructed(_DTaskDialogEvents_ConstructedEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) { Init(); }
                _DTaskDialogEvents_SinkHelper tmpSinkHelper = new _DTaskDialogEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(tmpSinkHelper, out cookie);
                tmpSinkHelper.m_dwCookie = cookie;
                tmpSinkHelper.m_ConstructedDelegate = handler;
                m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
        }
        
        /// <summary>
        /// Removes at most one sink whose m_ConstructedDelegate equals the handler.
        /// </summary>
        public void remove_Constructed(_DTaskDialogEvents_ConstructedEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null) { return; }
                int count = m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    _DTaskDialogEvents_SinkHelper sinkHelper = (_DTaskDialogEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_ConstructedDelegate != null && sinkHelper.m_ConstructedDelegate.Equals(handler))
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
        
        /// <summary>
        /// For a COM object the cast queries for IConnectionPointContainer and throws
        /// InvalidCastException if it is not supported; no connection point is looked up until a
        /// handler is added.
        /// </summary>
        public _DTaskDialogEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer = (IConnectionPointContainer)container;
        }
        
        public void Dispose()
        {
            // Reflection Invoke dispatches virtually, so this runs the destructor body below;
            // SuppressFinalize then keeps the garbage collector from running that cleanup a second
            // time.
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance).Invoke(this, null);
            System.GC.SuppressFinalize(this);
        }

        /// <summary>
        /// The cleanup that Dispose runs: unadvises every sink still listed and releases the
        /// connection point. A finalizer must not throw, so a failure here is dropped.
        /// </summary>
        ~_DTaskDialogEvents_EventProvider()
        {
            lock (this)
            {
                try
                {
                    // Null means no connection point was ever obtained or the last handler already
                    // released it; in either case no sink is still advised.
                    if (m_ConnectionPoint != null)
                    {
                        // The list is non-null here because it is set and cleared together with
                        // m_ConnectionPoint.
                        foreach (_DTaskDialogEvents_SinkHelper helper in m_aEventSinkHelpers)
                        {
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                    }
                }
                catch (System.Exception)
                {
                }
            }
        }
    }
    #endregion

    #region SinkHelper classes
    
    /// <summary>
    /// ClassInterface None exposes no generated class interface, so COM reaches this object only
    /// through _DFlatEditEvents; FHidden marks the type hidden in the type library.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _DFlatEditEvents_SinkHelper : _DFlatEditEvents
    {
        /// <summary>
        /// Each delegate field backs one event method below; a field left null makes that method
        /// return without doing anything.
        /// </summary>
        public _DFlatEditEvents_ChangeEventHandler m_ChangeDelegate;
        public _DFlatEditEvents_ClickEventHandler m_ClickDelegate;
        public _DFlatEditEvents_DblClickEventHandler m_DblClickDelegate;
        public _DFlatEditEvents_MouseDownEventHandler m_MouseDownDelegate;
        public _DFlatEditEvents_MouseMoveEventHandler m_MouseMoveDelegate;
        public _DFlatEditEvents_MouseUpEventHandler m_MouseUpDelegate;
        public _DFlatEditEvents_KeyDownEventHandler m_KeyDownDelegate;
        public _DFlatEditEvents_KeyPressEventHandler m_KeyPressDelegate;
        public _DFlatEditEvents_KeyUpEventHandler m_KeyUpDelegate;
        public _DFlatEditEvents_OLEDragOverEventHandler m_OLEDragOverDelegate;
        public _DFlatEditEvents_OLEDragDropEventHandler m_OLEDragDropDelegate;
        
        /// <summary>
        /// The cookie Advise returned for this sink, needed to Unadvise it; 0 until a provider
        /// stores it.
        /// </summary>
        public int m_dwCookie;
        
        public void Change()
        {
            if (m_ChangeDelegate != null) { m_ChangeDelegate(); }
        }
        
        public void Click()
        {
            if (m_ClickDelegate != null) { m_ClickDelegate(); }
        }
        
        public void DblClick()
        {
            if (m_DblClickDelegate != null) { m_DblClickDelegate(); }
        }
        
        public void MouseDown(short Button, short Shift, int X, int Y)
        {
            if (m_MouseDownDelegate != null) { m_MouseDownDelegate(Button, Shift, X, Y); }
        }
        
        public void MouseMove(short Button, short Shift, int X, int Y)
        {
            if (m_MouseMoveDelegate != null) { m_MouseMoveDelegate(Button, Shift, X, Y); }
        }
        
        public void MouseUp(short Button, short Shift, int X, int Y)
        {
            if (m_MouseUpDelegate != null) { m_MouseUpDelegate(Button, Shift, X, Y); }
        }
        
        /// <summary>
        /// KeyCode is passed by ref, so a value the handler assigns travels back to the COM caller.
        /// </summary>
        public void KeyDown(ref short KeyCode, short Shift)
        {
            if (m_KeyDownDelegate != null) { m_KeyDownDelegate(ref KeyCode, Shift); }
        }
        
        /// <summary>
        /// A handler can change KeyAscii and the new value is returned to the caller.
        /// </summary>
        public void KeyPress(ref short KeyAscii)
        {
            if (m_KeyPressDelegate != null) { m_KeyPressDelegate(ref KeyAscii); }
        }
        
        public void KeyUp(ref short KeyCode, short Shift)
        {
            if (m_KeyUpDelegate != null) { m_KeyUpDelegate(ref KeyCode, Shift); }
        }
        
        /// <summary>
        /// Effect is by ref so the handler can report the drop effect back to the drag source.
        /// </summary>
        public void OLEDragOver(DataObject Data, ref int Effect, short Button, short Shift, int X, int Y, short State)
        {
            if (m_OLEDragOverDelegate != null) { m_OLEDragOverDelegate(Data, ref Effect, Button, Shift, X, Y, State); }
        }
        
        /// <summary>
        /// As with OLEDragOver, a handler's change to Effect flows back through the ref parameter.
        /// </summary>
        public void OLEDragDrop(DataObject Data, ref int Effect, short Button, short Shift, int X, int Y)
        {
            if (m_OLEDragDropDelegate != null) { m_OLEDragDropDelegate(Data, ref Effect, Button, Shift, X, Y); }
        }

        /// <summary>
        /// Internal, so only this assembly creates sinks; the explicit zero and null values match
        /// what the runtime already gives new fields.
        /// </summary>
        internal _DFlatEditEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_ChangeDelegate = null;
            m_ClickDelegate = null;
            m_DblClickDelegate = null;
            m_MouseDownDelegate = null;
            m_MouseMoveDelegate = null;
            m_MouseUpDelegate = null;
            m_KeyDownDelegate = null;
            m_KeyPressDelegate = null;
            m_KeyUpDelegate = null;
            m_OLEDragOverDelegate = null;
            m_OLEDragDropDelegate = null;
        }
    }
    #endregion
}
