/*
 * Connects .NET delegates to COM connection-point events raised by a combo box, a date-time picker
 * and a label. An event provider holds the control as an IConnectionPointContainer and, on the
 * first handler added, looks up the connection point for the control's event interface. Each added
 * handler gets its own new sink helper, which is advised on that connection point; the returned
 * cookie is stored on the helper and the helper is kept in a shared list. Removing a handler
 * unadvises the first helper holding an equal delegate, and when that was the last listed helper
 * the connection point is released and both fields are reset, so a later add starts over. The COM
 * source calls the sink helper's methods, and each forwards to its delegate only when one is set;
 * Dispose or the finalizer unadvises whatever is still listed.
 */
namespace XtremeSuiteControls
{
    #pragma warning disable 108    // new keyword hiding
    #pragma warning disable 114    // new keyword hiding

    #pragma warning disable 1591   // Missing XML comment for publicly visible type or member

    /// <summary>
    /// Adds and removes combo box event handlers by advising one sink helper per handler. Every
    /// add, remove and the finalizer lock on this instance, so the connection point and helper list
    /// are only changed by one thread at a time.
    /// </summary>
    internal sealed class _DComboBoxEvents_EventProvider : _DComboBoxEvents_Event, System.IDisposable
    {
        /// <summary>
        /// The control object as passed to the constructor; only Init uses it, to find the event
        /// connection point.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// Helpers currently advised, in the order they were added. It is null before the first add
        /// and again after the last helper is removed.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Null means no connection is active; add methods test this to decide whether to call
        /// Init, and the finalizer tests it to decide whether there is anything to unadvise.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Called lazily under the lock by the add methods, and again after a remove has released
        /// everything, so the connection point and list are rebuilt together each time.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint tempConnectionPoint = null;
            // The identifier of the event interface whose connection point is requested; the bytes
            // are taken in the order the Guid(byte[]) constructor defines.
            System.Guid g = new System.Guid(new byte[]{
			230,203,161,255,68,75,238,75,167,168,143,89,84,57,13,149 });
            // The ComTypes signature returns no HRESULT, so a container that lacks this connection
            // point reports it as an exception, which leaves both fields unchanged and propagates
            // out of the add method.
            m_ConnectionPointContainer.FindConnectionPoint(ref g, out tempConnectionPoint);
            m_ConnectionPoint = tempConnectionPoint;
            // A fresh list is created here rather than in the constructor because a remove that
            // empties the list sets it to null.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Each call makes a separate COM subscription, even for a delegate that is already
        /// attached; adding the same handler twice advises two helpers and calls it twice per
        /// event, and needs two removes.
        /// </summary>
        public void add_KeyDown(_DComboBoxEvents_KeyDownEventHandler h)
        {
            lock (this)
            {
                // True on the first add and after the last handler was removed, since that path
                // nulls the connection point.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }
                // The helper is advised for the whole event interface, so it receives every event
                // the control raises; only the delegate field set below makes it forward anything.
                _DComboBoxEvents_SinkHelper helper = new _DComboBoxEvents_SinkHelper();
                int cookie;
                // If Advise throws, the helper is never listed, so no cookie is left without an
                // entry to unadvise it.
                m_ConnectionPoint.Advise(helper, out cookie);
                // The cookie is the only handle Unadvise accepts, so it must be stored on the
                // helper that remove will later find.
                helper.m_dwCookie = cookie;
                helper.m_KeyDownDelegate = h;
                // The list order decides which helper a remove picks when several hold equal
                // delegates: the earliest added.
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Removing a delegate that was never added, or removing before any add, leaves all state
        /// untouched.
        /// </summary>
        public void remove_KeyDown(_DComboBoxEvents_KeyDownEventHandler h)
        {
            lock (this)
            {
                // Null before the first add and after the last removal; without this check the
                // Count call would throw.
                if (m_aEventSinkHelpers != null)
                {
                    // The count is read once; it is still correct for the loop because the loop
                    // ends right after the one RemoveAt it can perform.
                    int aEventSinkHelpersCount = m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < aEventSinkHelpersCount)
                    {
                        do
                        {
                            _DComboBoxEvents_SinkHelper helper = (_DComboBoxEvents_SinkHelper)(m_aEventSinkHelpers[index]);
                            // Delegate Equals compares target and method, so a new delegate
                            // instance built from the same method and object still matches. The
                            // null test skips helpers created for other events, whose KeyDown
                            // field was never set.
                            if ((helper.m_KeyDownDelegate != null) && helper.m_KeyDownDelegate.Equals(h))
                            {
                                // We found the sink helper with the requested delegate chain; remove it from the list of sink helpers.
                                m_aEventSinkHelpers.RemoveAt(index);
                                // Call Unadvise to stop the event interface sink
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                // If this is the last sink helper then destroy the array list and release the connection point
                                if (1 == aEventSinkHelpersCount)
                                {
                                    // Reached only when the list held exactly one helper before
                                    // this removal, so it is now empty. Example: with two KeyDown
                                    // handlers listed, the first remove sees a count of 2 and
                                    // keeps the connection; the second sees 1 and releases it.
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                // Break out of the loop
                                break;
                            }
                            // Only advanced when no match is found; after a match the loop breaks,
                            // so the shift caused by RemoveAt never skips an entry.
                            index = (index + 1);
                        }
                        while (index < aEventSinkHelpersCount);
                    }
                }
            }
        }

        /// <summary>
        /// Same pattern as KeyDown: a new helper and a new Advise per call, with only the KeyPress
        /// field set.
        /// </summary>
        public void add_KeyPress(_DComboBoxEvents_KeyPressEventHandler h)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DComboBoxEvents_SinkHelper helper = new _DComboBoxEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // Setting the delegate after Advise means the helper is already connected when the
                // field is filled.
                helper.m_KeyPressDelegate = h;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Finds the first listed helper whose KeyPress delegate equals h; helpers for other events
        /// have a null KeyPress field and are skipped.
        /// </summary>
        public void remove_KeyPress(_DComboBoxEvents_KeyPressEventHandler h)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers != null)
                {
                    int aEventSinkHelpersCount = m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < aEventSinkHelpersCount)
                    {
                        do
                        {
                            _DComboBoxEvents_SinkHelper helper = (_DComboBoxEvents_SinkHelper)(m_aEventSinkHelpers[index]);
                            if ((helper.m_KeyPressDelegate != null) && helper.m_KeyPressDelegate.Equals(h))
                            {
                                // We found the sink helper with the requested delegate chain; remove it from the list of sink helpers.
                                m_aEventSinkHelpers.RemoveAt(index);
                                // Call Unadvise to stop the event interface sink
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                // If this is the last sink helper then destroy the array list and release the connection point
                                if (1 == aEventSinkHelpersCount)
                                {
                                    // Here the list held only this helper, so the connection point
                                    // is released and both fields reset; the next add calls Init
                                    // again.
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                // Break out of the loop
                                break;
                            }
                            index = (index + 1);
                        }
                        while (index < aEventSinkHelpersCount);
                    }
                }
            }
        }

        /// <summary>
        /// Same subscription pattern for KeyUp; KeyDown, KeyPress and KeyUp handlers all share one
        /// connection point but each gets its own cookie.
        /// </summary>
        public void add_KeyUp(_DComboBoxEvents_KeyUpEventHandler h)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DComboBoxEvents_SinkHelper helper = new _DComboBoxEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_KeyUpDelegate = h;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Removes at most one helper per call, the earliest one whose KeyUp delegate is equal.
        /// </summary>
        public void remove_KeyUp(_DComboBoxEvents_KeyUpEventHandler h)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers != null)
                {
                    int aEventSinkHelpersCount = m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < aEventSinkHelpersCount)
                    {
                        do
                        {
                            _DComboBoxEvents_SinkHelper helper = (_DComboBoxEvents_SinkHelper)(m_aEventSinkHelpers[index]);
                            if ((helper.m_KeyUpDelegate != null) && helper.m_KeyUpDelegate.Equals(h))
                            {
                                // We found the sink helper with the requested delegate chain; remove it from the list of sink helpers.
                                m_aEventSinkHelpers.RemoveAt(index);
                                // Call Unadvise to stop the event interface sink
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                // If this is the last sink helper then destroy the array list and release the connection point
                                if (1 == aEventSinkHelpersCount)
                                {
                                    // The count check uses the size before RemoveAt, so 1 here
                                    // means the list is now empty.
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                // Break out of the loop
                                break;
                            }
                            index = (index + 1);
                        }
                        while (index < aEventSinkHelpersCount);
                    }
                }
            }
        }

        /// <summary>
        /// Click handlers follow the same path: Init if needed, then one advised helper per
        /// handler.
        /// </summary>
        public void add_Click(_DComboBoxEvents_ClickEventHandler h)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DComboBoxEvents_SinkHelper helper = new _DComboBoxEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ClickDelegate = h;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// A Click handler is only matched against the Click field, so an equal delegate attached
        /// to a different event is not removed by this call.
        /// </summary>
        public void remove_Click(_DComboBoxEvents_ClickEventHandler h)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers != null)
                {
                    int aEventSinkHelpersCount = m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < aEventSinkHelpersCount)
                    {
                        do
                        {
                            _DComboBoxEvents_SinkHelper helper = (_DComboBoxEvents_SinkHelper)(m_aEventSinkHelpers[index]);
                            if ((helper.m_ClickDelegate != null) && helper.m_ClickDelegate.Equals(h))
                            {
                                // We found the sink helper with the requested delegate chain; remove it from the list of sink helpers.
                                m_aEventSinkHelpers.RemoveAt(index);
                                // Call Unadvise to stop the event interface sink
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                // If this is the last sink helper then destroy the array list and release the connection point
                                if (1 == aEventSinkHelpersCount)
                                {
                                    // Releasing here ties the connection point's lifetime to there
                                    // being at least one listed helper.
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                // Break out of the loop
                                break;
                            }
                            index = (index + 1);
                        }
                        while (index < aEventSinkHelpersCount);
                    }
                }
            }
        }

        /// <summary>
        /// Adds a Change handler through its own advised helper.
        /// </summary>
        public void add_Change(_DComboBoxEvents_ChangeEventHandler h)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DComboBoxEvents_SinkHelper helper = new _DComboBoxEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ChangeDelegate = h;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// The same search, unadvise and release steps as the other remove methods, applied to the
        /// Change field.
        /// </summary>
        public void remove_Change(_DComboBoxEvents_ChangeEventHandler h)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers != null)
                {
                    int aEventSinkHelpersCount = m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < aEventSinkHelpersCount)
                    {
                        do
                        {
                            _DComboBoxEvents_SinkHelper helper = (_DComboBoxEvents_SinkHelper)(m_aEventSinkHelpers[index]);
                            if ((helper.m_ChangeDelegate != null) && helper.m_ChangeDelegate.Equals(h))
                            {
                                // We found the sink helper with the requested delegate chain; remove it from the list of sink helpers.
                                m_aEventSinkHelpers.RemoveAt(index);
                                // Call Unadvise to stop the event interface sink
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                // If this is the last sink helper then destroy the array list and release the connection point
                                if (1 == aEventSinkHelpersCount)
                                {
                                    // After this the provider is back in its initial state, apart
                                    // from still holding the container.
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                // Break out of the loop
                                break;
                            }
                            index = (index + 1);
                        }
                        while (index < aEventSinkHelpersCount);
                    }
                }
            }
        }

        /// <summary>
        /// Adds a DblClick handler through its own advised helper.
        /// </summary>
        public void add_DblClick(_DComboBoxEvents_DblClickEventHandler h)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DComboBoxEvents_SinkHelper helper = new _DComboBoxEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DblClickDelegate = h;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Matches only on the DblClick field; a helper for any other event is stepped over.
        /// </summary>
        public void remove_DblClick(_DComboBoxEvents_DblClickEventHandler h)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers != null)
                {
                    int aEventSinkHelpersCount = m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < aEventSinkHelpersCount)
                    {
                        do
                        {
                            _DComboBoxEvents_SinkHelper helper = (_DComboBoxEvents_SinkHelper)(m_aEventSinkHelpers[index]);
                            if ((helper.m_DblClickDelegate != null) && helper.m_DblClickDelegate.Equals(h))
                            {
                                // We found the sink helper with the requested delegate chain; remove it from the list of sink helpers.
                                m_aEventSinkHelpers.RemoveAt(index);
                                // Call Unadvise to stop the event interface sink
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                // If this is the last sink helper then destroy the array list and release the connection point
                                if (1 == aEventSinkHelpersCount)
                                {
                                    // Only reached when this was the last listed helper of any
                                    // kind, not just the last DblClick handler.
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                // Break out of the loop
                                break;
                            }
                            index = (index + 1);
                        }
                        while (index < aEventSinkHelpersCount);
                    }
                }
            }
        }

        /// <summary>
        /// Adds a DropDown handler through its own advised helper.
        /// </summary>
        public void add_DropDown(_DComboBoxEvents_DropDownEventHandler h)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DComboBoxEvents_SinkHelper helper = new _DComboBoxEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DropDownDelegate = h;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Unadvises the earliest helper holding an equal DropDown delegate and stops there.
        /// </summary>
        public void remove_DropDown(_DComboBoxEvents_DropDownEventHandler h)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers != null)
                {
                    int aEventSinkHelpersCount = m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < aEventSinkHelpersCount)
                    {
                        do
                        {
                            _DComboBoxEvents_SinkHelper helper = (_DComboBoxEvents_SinkHelper)(m_aEventSinkHelpers[index]);
                            if ((helper.m_DropDownDelegate != null) && helper.m_DropDownDelegate.Equals(h))
                            {
                                // We found the sink helper with the requested delegate chain; remove it from the list of sink helpers.
                                m_aEventSinkHelpers.RemoveAt(index);
                                // Call Unadvise to stop the event interface sink
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                // If this is the last sink helper then destroy the array list and release the connection point
                                if (1 == aEventSinkHelpersCount)
                                {
                                    // Release and reset together, so the null connection point
                                    // seen by the next add implies the list is null too.
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                // Break out of the loop
                                break;
                            }
                            index = (index + 1);
                        }
                        while (index < aEventSinkHelpersCount);
                    }
                }
            }
        }

        /// <summary>
        /// The cast throws InvalidCastException if the object does not implement
        /// IConnectionPointContainer. No COM call is made here; the connection point is first
        /// looked up by an add.
        /// </summary>
        public _DComboBoxEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(container);
        }

        /// <summary>
        /// Runs the finalizer's cleanup on demand, then stops the garbage collector from running it
        /// a second time.
        /// </summary>
        public void Dispose()
        {
            // Finalize is virtual, so invoking object.Finalize through reflection dispatches to
            // this class's finalizer below.
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance).Invoke(this, null);
            System.GC.SuppressFinalize(this);
        }

        /// <summary>
        /// The cleanup that Dispose runs: unadvises every sink still listed and releases the
        /// connection point. A finalizer must not throw, so a failure here is dropped.
        /// </summary>
        ~_DComboBoxEvents_EventProvider()
        {
            // Takes the same lock as add and remove, so cleanup cannot interleave with a handler
            // change on another thread.
            lock (this)
            {
                try
                {
                    // A null connection point means nothing was added or everything was already
                    // removed, so there is nothing to unadvise.
                    if (m_ConnectionPoint != null)
                    {
                        // Each listed helper was advised with its own cookie, so each one needs
                        // its own Unadvise call.
                        foreach (_DComboBoxEvents_SinkHelper helper in m_aEventSinkHelpers)
                        {
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        }
                        // A failure in any Unadvise or in this release falls through to the empty
                        // catch; later helpers in the list are not unadvised after such a failure.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                    }
                }
                catch (System.Exception)
                {
                }
            }
        }
    }

    /// <summary>
    /// Receives date-time picker events from the COM source. ClassInterfaceType.None exposes only
    /// the implemented event interface to COM, and FHidden marks the type as hidden in type-library
    /// browsers.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibType(
        System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public sealed class _DDateTimePickerEvents_SinkHelper : _DDateTimePickerEvents
    {

        /// <summary>
        /// Set by add_Change on the provider; null on helpers created for the other two events.
        /// </summary>
        public _DDateTimePickerEvents_ChangeEventHandler m_ChangeDelegate;

        /// <summary>
        /// Set by add_DropDown; stays null on helpers advised for Change or CloseUp.
        /// </summary>
        public _DDateTimePickerEvents_DropDownEventHandler m_DropDownDelegate;

        /// <summary>
        /// Set by add_CloseUp; stays null on helpers advised for Change or DropDown.
        /// </summary>
        public _DDateTimePickerEvents_CloseUpEventHandler m_CloseUpDelegate;

        /// <summary>
        /// The Advise cookie for this helper, stored by the provider and passed back to Unadvise on
        /// removal or cleanup.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Called by the COM source for every Change event on every advised helper; the null check
        /// turns it into a no-op on helpers attached for other events.
        /// </summary>
        public void Change()
        {
            if (m_ChangeDelegate != null)
            {
                m_ChangeDelegate();
            }
        }

        /// <summary>
        /// Forwards DropDown only when this helper was created for a DropDown handler.
        /// </summary>
        public void DropDown()
        {
            if (m_DropDownDelegate != null)
            {
                m_DropDownDelegate();
            }
        }

        /// <summary>
        /// Forwards CloseUp only when this helper was created for a CloseUp handler.
        /// </summary>
        public void CloseUp()
        {
            if (m_CloseUpDelegate != null)
            {
                m_CloseUpDelegate();
            }
        }

        /// <summary>
        /// Internal so that helpers are created by the provider, which sets the cookie after Advise
        /// and fills exactly one delegate field.
        /// </summary>
        internal _DDateTimePickerEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_ChangeDelegate = null;
            m_DropDownDelegate = null;
            m_CloseUpDelegate = null;
        }
    }

    /// <summary>
    /// Same design as the combo box provider, for the date-time picker's three events. Every add,
    /// remove and the finalizer lock on this instance.
    /// </summary>
    internal sealed class _DDateTimePickerEvents_EventProvider : _DDateTimePickerEvents_Event, System.IDisposable
    {
        /// <summary>
        /// The control object from the constructor; Init asks it for the event connection point.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// Advised helpers in add order; null until the first add and again after the last removal.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Null means no active connection; the add methods call Init when they see it.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Rebuilds the connection point and list together; called from the adds whenever no
        /// connection is active.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint tempConnectionPoint = null;
            // Identifies the date-time picker event interface; the bytes follow the Guid(byte[])
            // constructor's layout.
            System.Guid g = new System.Guid(new byte[]{
			218,230,179,206,126,122,182,67,132,104,11,116,173,186,17,104 });
            // A missing connection point surfaces as an exception from this call, leaving the
            // provider with no active connection.
            m_ConnectionPointContainer.FindConnectionPoint(ref g, out tempConnectionPoint);
            m_ConnectionPoint = tempConnectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Each call advises a new helper, so adding one handler twice means it runs twice per
        /// Change event.
        /// </summary>
        public void add_Change(_DDateTimePickerEvents_ChangeEventHandler h)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DDateTimePickerEvents_SinkHelper helper = new _DDateTimePickerEvents_SinkHelper();
                int cookie;
                // A helper is only added to the list after Advise succeeds and returns its cookie.
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ChangeDelegate = h;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Scans from the start and removes only the first helper whose Change delegate is equal to
        /// h.
        /// </summary>
        public void remove_Change(_DDateTimePickerEvents_ChangeEventHandler h)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers != null)
                {
                    // Safe to snapshot because the loop exits immediately after its single
                    // RemoveAt.
                    int aEventSinkHelpersCount = m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < aEventSinkHelpersCount)
                    {
                        do
                        {
                            _DDateTimePickerEvents_SinkHelper helper = (_DDateTimePickerEvents_SinkHelper)(m_aEventSinkHelpers[index]);
                            // Delegate Equals matches on target and method, not on the delegate
                            // instance.
                            if ((helper.m_ChangeDelegate != null) && helper.m_ChangeDelegate.Equals(h))
                            {
                                // We found the sink helper with the requested delegate chain; remove it from the list of sink helpers.
                                m_aEventSinkHelpers.RemoveAt(index);
                                // Call Unadvise to stop the event interface sink
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                // If this is the last sink helper then destroy the array list and release the connection point
                                if (1 == aEventSinkHelpersCount)
                                {
                                    // Reached only when the list held exactly this helper; after
                                    // release the next add reconnects through Init.
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                // Break out of the loop
                                break;
                            }
                            // Advanced only past non-matching helpers, so no index is skipped
                            // after a removal.
                            index = (index + 1);
                        }
                        while (index < aEventSinkHelpersCount);
                    }
                }
            }
        }

        /// <summary>
        /// Adds a DropDown handler by advising its own helper on the shared connection point.
        /// </summary>
        public void add_DropDown(_DDateTimePickerEvents_DropDownEventHandler h)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DDateTimePickerEvents_SinkHelper helper = new _DDateTimePickerEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DropDownDelegate = h;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Matches only helpers whose DropDown field is set and equal; the others are stepped over.
        /// </summary>
        public void remove_DropDown(_DDateTimePickerEvents_DropDownEventHandler h)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers != null)
                {
                    int aEventSinkHelpersCount = m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < aEventSinkHelpersCount)
                    {
                        do
                        {
                            _DDateTimePickerEvents_SinkHelper helper = (_DDateTimePickerEvents_SinkHelper)(m_aEventSinkHelpers[index]);
                            if ((helper.m_DropDownDelegate != null) && helper.m_DropDownDelegate.Equals(h))
                            {
                                // We found the sink helper with the requested delegate chain; remove it from the list of sink helpers.
                                m_aEventSinkHelpers.RemoveAt(index);
                                // Call Unadvise to stop the event interface sink
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                // If this is the last sink helper then destroy the array list and release the connection point
                                if (1 == aEventSinkHelpersCount)
                                {
                                    // Empty list: release the connection point and reset both
                                    // fields together.
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                // Break out of the loop
                                break;
                            }
                            index = (index + 1);
                        }
                        while (index < aEventSinkHelpersCount);
                    }
                }
            }
        }

        /// <summary>
        /// Adds a CloseUp handler by advising its own helper on the shared connection point.
        /// </summary>
        public void add_CloseUp(_DDateTimePickerEvents_CloseUpEventHandler h)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DDateTimePickerEvents_SinkHelper helper = new _DDateTimePickerEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_CloseUpDelegate = h;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Unadvises the earliest helper holding an equal CloseUp delegate; no-op if none is
        /// listed.
        /// </summary>
        public void remove_CloseUp(_DDateTimePickerEvents_CloseUpEventHandler h)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers != null)
                {
                    int aEventSinkHelpersCount = m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < aEventSinkHelpersCount)
                    {
                        do
                        {
                            _DDateTimePickerEvents_SinkHelper helper = (_DDateTimePickerEvents_SinkHelper)(m_aEventSinkHelpers[index]);
                            if ((helper.m_CloseUpDelegate != null) && helper.m_CloseUpDelegate.Equals(h))
                            {
                                // We found the sink helper with the requested delegate chain; remove it from the list of sink helpers.
                                m_aEventSinkHelpers.RemoveAt(index);
                                // Call Unadvise to stop the event interface sink
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                // If this is the last sink helper then destroy the array list and release the connection point
                                if (1 == aEventSinkHelpersCount)
                                {
                                    // Only when this was the last listed helper of any of the
                                    // three events.
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                // Break out of the loop
                                break;
                            }
                            index = (index + 1);
                        }
                        while (index < aEventSinkHelpersCount);
                    }
                }
            }
        }

        /// <summary>
        /// Throws InvalidCastException if the object does not implement IConnectionPointContainer;
        /// the connection point is looked up later, on the first add.
        /// </summary>
        public _DDateTimePickerEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(container);
        }

        /// <summary>
        /// Lets callers run the finalizer cleanup deterministically, then suppresses the garbage
        /// collector's own call.
        /// </summary>
        public void Dispose()
        {
            // object.Finalize is virtual, so this reflection call reaches this class's finalizer.
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance).Invoke(this, null);
            System.GC.SuppressFinalize(this);
        }

        /// <summary>
        /// The cleanup that Dispose runs: unadvises every sink still listed and releases the
        /// connection point. A finalizer must not throw, so a failure here is dropped.
        /// </summary>
        ~_DDateTimePickerEvents_EventProvider()
        {
            // Uses the same lock as add and remove so cleanup and handler changes do not overlap.
            lock (this)
            {
                try
                {
                    // Null when nothing was ever added or the last handler was already removed.
                    if (m_ConnectionPoint != null)
                    {
                        // Unadvises every helper still listed using its stored cookie; a failure
                        // part way skips the rest and the release.
                        foreach (_DDateTimePickerEvents_SinkHelper helper in m_aEventSinkHelpers)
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

    /// <summary>
    /// Receives label events from the COM source and forwards each to its delegate field when set.
    /// Only the implemented event interface is exposed to COM, and the type is hidden in
    /// type-library browsers.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibType(
        System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public sealed class _DLabelEvents_SinkHelper : _DLabelEvents
    {

        /// <summary>
        /// Invoked by Click when set; null on helpers created for the label's other events.
        /// </summary>
        public _DLabelEvents_ClickEventHandler m_ClickDelegate;

        /// <summary>
        /// Invoked by DblClick when set.
        /// </summary>
        public _DLabelEvents_DblClickEventHandler m_DblClickDelegate;

        /// <summary>
        /// Receives the mouse button, shift state and coordinates exactly as the COM source passed
        /// them.
        /// </summary>
        public _DLabelEvents_MouseDownEventHandler m_MouseDownDelegate;

        /// <summary>
        /// Receives the same four values as MouseDown, unchanged.
        /// </summary>
        public _DLabelEvents_MouseMoveEventHandler m_MouseMoveDelegate;

        /// <summary>
        /// Receives the same four values as MouseDown, unchanged.
        /// </summary>
        public _DLabelEvents_MouseUpEventHandler m_MouseUpDelegate;

        /// <summary>
        /// Cookie from Advise, stored by the provider so the matching Unadvise can be issued.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Called for every Click on every advised helper; the null check makes helpers attached
        /// for other events ignore it.
        /// </summary>
        public void Click()
        {
            if (m_ClickDelegate != null)
            {
                m_ClickDelegate();
            }
        }

        /// <summary>
        /// Forwards DblClick only when this helper carries a DblClick handler.
        /// </summary>
        public void DblClick()
        {
            if (m_DblClickDelegate != null)
            {
                m_DblClickDelegate();
            }
        }

        /// <summary>
        /// Passes Button, Shift, x and y straight through with no conversion.
        /// </summary>
        public void MouseDown(System.Int16 Button, System.Int16 Shift, int x, int y)
        {
            if (m_MouseDownDelegate != null)
            {
                m_MouseDownDelegate(Button, Shift, x, y);
            }
        }

        /// <summary>
        /// Same pass-through as MouseDown, for pointer movement.
        /// </summary>
        public void MouseMove(System.Int16 Button, System.Int16 Shift, int x, int y)
        {
            if (m_MouseMoveDelegate != null)
            {
                m_MouseMoveDelegate(Button, Shift, x, y);
            }
        }

        /// <summary>
        /// Same pass-through as MouseDown, for button release.
        /// </summary>
        public void MouseUp(System.Int16 Button, System.Int16 Shift, int x, int y)
        {
            if (m_MouseUpDelegate != null)
            {
                m_MouseUpDelegate(Button, Shift, x, y);
            }
        }

        /// <summary>
        /// Internal so that only code in this assembly creates helpers; the cookie is filled in
        /// after Advise, and normally one delegate field is set.
        /// </summary>
        internal _DLabelEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_ClickDelegate = null;
            m_DblClickDelegate = null;
            m_MouseDownDelegate = null;
            m_MouseMoveDelegate = null;
            m_MouseUpDelegate = null;
        }
    }

    #pragma warning restore 108
    #pragma warning restore 114

    #pragma warning restore 1591
}
