namespace XtremeSuiteControls {
    
    
    /// <summary>
    /// DefInterface : _DLabelEvents
    /// EventInterface : _DLabelEvents
    /// </summary>
    internal sealed class _DLabelEvents_EventProvider : _DLabelEvents_Event, System.IDisposable {

        // member variable for the parent connection point container
        /// <summary>
        /// Pointer To IConnectionPointContainer Interface
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// ArrayList For Storing Sinks Subscribing To Our Events
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Connection Point For IID__DLabelEvents
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Advise Container That We Want To Start Firing Events. The Container Will Callback
        /// Our Implementation Of IDispatch To Do This
        /// </summary>
        /// <returns>
        /// void
        /// </returns>
        private void Init() {

            // init ComTypes types
            System.Runtime.InteropServices.ComTypes.IConnectionPoint pLocalConnectionPoint;

            // IID of outgoing interface
            System.Guid IID_InterfaceOfInterest = new System.Guid(0x27f28e94, 0xfc32, 0x47be, 0xac, 0x0c, 0xb5, 0xf7, 0xe9, 0xd9, 0xff, 0xcf);

            // findconnection point
            m_ConnectionPointContainer.FindConnectionPoint(ref IID_InterfaceOfInterest, out pLocalConnectionPoint);

            // save connection point locally
            m_ConnectionPoint = pLocalConnectionPoint;

            // create sink array
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Subscription Method That A Client Can Call Either From C++ Or .Net With
        /// A Delegate To Receive Events
        /// </summary>
        /// <param name="EventHandler">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; _DLabelEvents_ClickEventHandler&lt;BR&gt;EventHandler
        /// </param>
        /// <returns>
        /// void
        /// </returns>
        public void add_Click(XtremeSuiteControls._DLabelEvents_ClickEventHandler EventHandler) {
            // The lock on this instance serializes every add and remove in this class, so two
            // threads cannot both see a null connection point and both run Init, and the sink list
            // is never changed during a scan.
            System.Threading.Monitor.Enter(this);

            // Everything after Enter sits in try so that Exit in finally always runs, even when
            // Init or Advise throws, and the provider never stays locked.
            try {

                // if this is the first time then get the connection point for the event sink type
                if ((m_ConnectionPoint == null)) {
                    // The connection point is looked up only on the first subscription, and again
                    // after the last sink was removed, because removal sets it back to null.
                    Init();
                }

                // create a sink for this event
                XtremeSuiteControls._DLabelEvents_SinkHelper SinkHelper = new XtremeSuiteControls._DLabelEvents_SinkHelper();

                // save our cookie locally
                int nCookie = 0;

                // advise container
                m_ConnectionPoint.Advise(SinkHelper, out nCookie);

                // save our cookie in the sink
                SinkHelper.m_dwCookie = nCookie;

                // save our event interface
                SinkHelper.m_ClickDelegate = EventHandler;

                // save our eventsink in the array
                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally {
                // If Advise threw, the sink never reached the list, so the list and the advised
                // cookies still match one to one.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscription Method That A Client Can Call Either From C++ Or .Net With
        /// A Delegate To Receive Events
        /// </summary>
        /// <param name="EventHandler">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; _DLabelEvents_ClickEventHandler&lt;BR&gt;EventHandler
        /// </param>
        /// <returns>
        /// void
        /// </returns>
        public void remove_Click(XtremeSuiteControls._DLabelEvents_ClickEventHandler EventHandler) {
            // The same lock as in the add methods, so removal cannot overlap a subscription in
            // progress.
            System.Threading.Monitor.Enter(this);
            // Exit sits in finally so that a failing Unadvise or ReleaseComObject still releases
            // the lock.
            try {
                // The list is null before the first subscription and after the last removal, so
                // removing a handler that was never added does nothing and does not throw.
                if (m_aEventSinkHelpers != null) {

                    // save this to a local var to enhance performance
                    int nSinkCount = m_aEventSinkHelpers.Count;

                    // loop through all event sinks
                    for (int i = 0; (i < nSinkCount); i++) {
                        // get the sink frm the collection
                        XtremeSuiteControls._DLabelEvents_SinkHelper SinkHelper = ((XtremeSuiteControls._DLabelEvents_SinkHelper)(m_aEventSinkHelpers[i]));

                        // Each sink carries exactly one delegate, so only sinks made for Click
                        // have a non-null Click field. Delegate Equals compares target and method,
                        // so a new delegate built from the same method and object matches the one
                        // that was added.
                        if (((SinkHelper.m_ClickDelegate != null) && SinkHelper.m_ClickDelegate.Equals(EventHandler))) {
                            // now remove this interface from the array
                            m_aEventSinkHelpers.RemoveAt(i);
                            // unsubscribe from this event
                            m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                            // if this was the last element in the array then kill the connectionpoint and release it
                            if ((nSinkCount == 1)) {
                                // release our connectionpoint
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                // Once the last sink is gone the connection point is released and
                                // nulled, so the next add_ call runs Init again and takes a new
                                // one.
                                m_ConnectionPoint = null;

                                // kill the collection
                                m_aEventSinkHelpers = null;
                            }

                            // Only the first matching sink is removed per call. A handler added
                            // twice needs two removes, which mirrors the two separate Advise
                            // calls. Stopping here also keeps the loop from reading with an index
                            // past the end, since RemoveAt shortened the list while nSinkCount
                            // still holds the old count.
                            break;
                        }
                    }
                }
            }
            finally {
                // The lock is released on every path, including the no-match path.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscription Method That A Client Can Call Either From C++ Or .Net With
        /// A Delegate To Receive Events
        /// </summary>
        /// <param name="EventHandler">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; _DLabelEvents_DblClickEventHandler&lt;BR&gt;EventHandler
        /// </param>
        /// <returns>
        /// void
        /// </returns>
        public void add_DblClick(XtremeSuiteControls._DLabelEvents_DblClickEventHandler EventHandler) {
            // Every add method takes the same lock, so Click and DblClick subscriptions on one
            // provider never race on Init.
            System.Threading.Monitor.Enter(this);

            // The try covers Init and Advise so that the finally below always unlocks.
            try {

                // if this is the first time then get the connection point for the event sink type
                if ((m_ConnectionPoint == null)) {
                    // This is the first subscription of any event type on this provider, or the
                    // first after all sinks were removed.
                    Init();
                }

                // create a sink for this event
                XtremeSuiteControls._DLabelEvents_SinkHelper SinkHelper = new XtremeSuiteControls._DLabelEvents_SinkHelper();

                // save our cookie locally
                int nCookie = 0;

                // advise container
                m_ConnectionPoint.Advise(SinkHelper, out nCookie);

                // save our cookie in the sink
                SinkHelper.m_dwCookie = nCookie;

                // save our event interface
                SinkHelper.m_DblClickDelegate = EventHandler;

                // save our eventsink in the array
                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally {
                // A sink is only kept after Advise succeeded and its cookie is stored, so every
                // listed sink can later be unadvised.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscription Method That A Client Can Call Either From C++ Or .Net With
        /// A Delegate To Receive Events
        /// </summary>
        /// <param name="EventHandler">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; _DLabelEvents_DblClickEventHandler&lt;BR&gt;EventHandler
        /// </param>
        /// <returns>
        /// void
        /// </returns>
        public void remove_DblClick(XtremeSuiteControls._DLabelEvents_DblClickEventHandler EventHandler) {
            // Same lock as the add methods.
            System.Threading.Monitor.Enter(this);
            // The finally below unlocks even if Unadvise fails.
            try {
                // A null list means no live subscriptions, so there is nothing to remove.
                if (m_aEventSinkHelpers != null) {

                    // save this to a local var to enhance performance
                    int nSinkCount = m_aEventSinkHelpers.Count;

                    // loop through all event sinks
                    for (int i = 0; (i < nSinkCount); i++) {
                        // get the sink frm the collection
                        XtremeSuiteControls._DLabelEvents_SinkHelper SinkHelper = ((XtremeSuiteControls._DLabelEvents_SinkHelper)(m_aEventSinkHelpers[i]));

                        // Only sinks made by add_DblClick have this field set, and sinks of other
                        // events are skipped even when they share the list.
                        if (((SinkHelper.m_DblClickDelegate != null) && SinkHelper.m_DblClickDelegate.Equals(EventHandler))) {
                            // now remove this interface from the array
                            m_aEventSinkHelpers.RemoveAt(i);
                            // unsubscribe from this event
                            m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                            // if this was the last element in the array then kill the connectionpoint and release it
                            if ((nSinkCount == 1)) {
                                // release our connectionpoint
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                // The next subscription after this point triggers a fresh
                                // FindConnectionPoint through Init.
                                m_ConnectionPoint = null;

                                // kill the collection
                                m_aEventSinkHelpers = null;
                            }

                            // One remove undoes one add. Duplicates stay subscribed until removed
                            // one by one.
                            break;
                        }
                    }
                }
            }
            finally {
                // The lock is released whether or not a match was found.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscription Method That A Client Can Call Either From C++ Or .Net With
        /// A Delegate To Receive Events
        /// </summary>
        /// <param name="EventHandler">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; _DLabelEvents_MouseDownEventHandler&lt;BR&gt;EventHandler
        /// </param>
        /// <returns>
        /// void
        /// </returns>
        public void add_MouseDown(XtremeSuiteControls._DLabelEvents_MouseDownEventHandler EventHandler) {
            // Serializes with all other add and remove calls on this provider.
            System.Threading.Monitor.Enter(this);

            // Init and Advise run inside try so that Exit always follows.
            try {

                // if this is the first time then get the connection point for the event sink type
                if ((m_ConnectionPoint == null)) {
                    // The connection point and sink list are created together and are null
                    // together, so checking one is enough.
                    Init();
                }

                // create a sink for this event
                XtremeSuiteControls._DLabelEvents_SinkHelper SinkHelper = new XtremeSuiteControls._DLabelEvents_SinkHelper();

                // save our cookie locally
                int nCookie = 0;

                // advise container
                m_ConnectionPoint.Advise(SinkHelper, out nCookie);

                // save our cookie in the sink
                SinkHelper.m_dwCookie = nCookie;

                // save our event interface
                SinkHelper.m_MouseDownDelegate = EventHandler;

                // save our eventsink in the array
                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally {
                // Unlocks after the sink has been advised and stored, or after a failure left the
                // list unchanged.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscription Method That A Client Can Call Either From C++ Or .Net With
        /// A Delegate To Receive Events
        /// </summary>
        /// <param name="EventHandler">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; _DLabelEvents_MouseDownEventHandler&lt;BR&gt;EventHandler
        /// </param>
        /// <returns>
        /// void
        /// </returns>
        public void remove_MouseDown(XtremeSuiteControls._DLabelEvents_MouseDownEventHandler EventHandler) {
            // Same lock as the add methods.
            System.Threading.Monitor.Enter(this);
            // Exit in finally covers failures from Unadvise or ReleaseComObject.
            try {
                // Nothing to do when no sink has been stored.
                if (m_aEventSinkHelpers != null) {

                    // save this to a local var to enhance performance
                    int nSinkCount = m_aEventSinkHelpers.Count;

                    // loop through all event sinks
                    for (int i = 0; (i < nSinkCount); i++) {
                        // get the sink frm the collection
                        XtremeSuiteControls._DLabelEvents_SinkHelper SinkHelper = ((XtremeSuiteControls._DLabelEvents_SinkHelper)(m_aEventSinkHelpers[i]));

                        // The mouse arguments play no part in matching. Only delegate equality
                        // decides which sink goes.
                        if (((SinkHelper.m_MouseDownDelegate != null) && SinkHelper.m_MouseDownDelegate.Equals(EventHandler))) {
                            // now remove this interface from the array
                            m_aEventSinkHelpers.RemoveAt(i);
                            // unsubscribe from this event
                            m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                            // if this was the last element in the array then kill the connectionpoint and release it
                            if ((nSinkCount == 1)) {
                                // release our connectionpoint
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                // From here on the provider is back in its initial state until the
                                // next add call.
                                m_ConnectionPoint = null;

                                // kill the collection
                                m_aEventSinkHelpers = null;
                            }

                            // The first match ends the scan, so a duplicated handler needs one
                            // remove per add.
                            break;
                        }
                    }
                }
            }
            finally {
                // The lock is released on every exit path.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscription Method That A Client Can Call Either From C++ Or .Net With
        /// A Delegate To Receive Events
        /// </summary>
        /// <param name="EventHandler">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; _DLabelEvents_MouseMoveEventHandler&lt;BR&gt;EventHandler
        /// </param>
        /// <returns>
        /// void
        /// </returns>
        public void add_MouseMove(XtremeSuiteControls._DLabelEvents_MouseMoveEventHandler EventHandler) {
            // Mouse-move subscriptions use the same lock and the same shared sink list as every
            // other label event.
            System.Threading.Monitor.Enter(this);

            // The try makes sure the lock is released if Advise throws.
            try {

                // if this is the first time then get the connection point for the event sink type
                if ((m_ConnectionPoint == null)) {
                    // This is the lazy first lookup of the connection point.
                    Init();
                }

                // create a sink for this event
                XtremeSuiteControls._DLabelEvents_SinkHelper SinkHelper = new XtremeSuiteControls._DLabelEvents_SinkHelper();

                // save our cookie locally
                int nCookie = 0;

                // advise container
                m_ConnectionPoint.Advise(SinkHelper, out nCookie);

                // save our cookie in the sink
                SinkHelper.m_dwCookie = nCookie;

                // save our event interface
                SinkHelper.m_MouseMoveDelegate = EventHandler;

                // save our eventsink in the array
                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally {
                // Each subscription owns its own sink and cookie, even for the same handler.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscription Method That A Client Can Call Either From C++ Or .Net With
        /// A Delegate To Receive Events
        /// </summary>
        /// <param name="EventHandler">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; _DLabelEvents_MouseMoveEventHandler&lt;BR&gt;EventHandler
        /// </param>
        /// <returns>
        /// void
        /// </returns>
        public void remove_MouseMove(XtremeSuiteControls._DLabelEvents_MouseMoveEventHandler EventHandler) {
            // Same lock as the add methods.
            System.Threading.Monitor.Enter(this);
            // Exit in finally runs even if unadvising fails.
            try {
                // The list is null when there are no subscriptions.
                if (m_aEventSinkHelpers != null) {

                    // save this to a local var to enhance performance
                    int nSinkCount = m_aEventSinkHelpers.Count;

                    // loop through all event sinks
                    for (int i = 0; (i < nSinkCount); i++) {
                        // get the sink frm the collection
                        XtremeSuiteControls._DLabelEvents_SinkHelper SinkHelper = ((XtremeSuiteControls._DLabelEvents_SinkHelper)(m_aEventSinkHelpers[i]));

                        // The match is on delegate equality for this event's field only.
                        if (((SinkHelper.m_MouseMoveDelegate != null) && SinkHelper.m_MouseMoveDelegate.Equals(EventHandler))) {
                            // now remove this interface from the array
                            m_aEventSinkHelpers.RemoveAt(i);
                            // unsubscribe from this event
                            m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                            // if this was the last element in the array then kill the connectionpoint and release it
                            if ((nSinkCount == 1)) {
                                // release our connectionpoint
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                // Releasing after the last removal means the next subscription
                                // must look up the connection point again.
                                m_ConnectionPoint = null;

                                // kill the collection
                                m_aEventSinkHelpers = null;
                            }

                            // Stop after the first match, because the list was shortened while
                            // nSinkCount was not.
                            break;
                        }
                    }
                }
            }
            finally {
                // The lock is released on every path.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscription Method That A Client Can Call Either From C++ Or .Net With
        /// A Delegate To Receive Events
        /// </summary>
        /// <param name="EventHandler">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; _DLabelEvents_MouseUpEventHandler&lt;BR&gt;EventHandler
        /// </param>
        /// <returns>
        /// void
        /// </returns>
        public void add_MouseUp(XtremeSuiteControls._DLabelEvents_MouseUpEventHandler EventHandler) {
            // Same lock as the other subscription methods.
            System.Threading.Monitor.Enter(this);

            // Init and Advise run inside try so that the finally always unlocks.
            try {

                // if this is the first time then get the connection point for the event sink type
                if ((m_ConnectionPoint == null)) {
                    // The first subscription, or the first after a full unsubscribe, finds the
                    // connection point here.
                    Init();
                }

                // create a sink for this event
                XtremeSuiteControls._DLabelEvents_SinkHelper SinkHelper = new XtremeSuiteControls._DLabelEvents_SinkHelper();

                // save our cookie locally
                int nCookie = 0;

                // advise container
                m_ConnectionPoint.Advise(SinkHelper, out nCookie);

                // save our cookie in the sink
                SinkHelper.m_dwCookie = nCookie;

                // save our event interface
                SinkHelper.m_MouseUpDelegate = EventHandler;

                // save our eventsink in the array
                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally {
                // A sink is stored only after Advise returned its cookie.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscription Method That A Client Can Call Either From C++ Or .Net With
        /// A Delegate To Receive Events
        /// </summary>
        /// <param name="EventHandler">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; _DLabelEvents_MouseUpEventHandler&lt;BR&gt;EventHandler
        /// </param>
        /// <returns>
        /// void
        /// </returns>
        public void remove_MouseUp(XtremeSuiteControls._DLabelEvents_MouseUpEventHandler EventHandler) {
            // Same lock as the add methods.
            System.Threading.Monitor.Enter(this);
            // The finally covers exceptions from Unadvise.
            try {
                // Removal before any add, or after all were removed, leaves the provider
                // unchanged.
                if (m_aEventSinkHelpers != null) {

                    // save this to a local var to enhance performance
                    int nSinkCount = m_aEventSinkHelpers.Count;

                    // loop through all event sinks
                    for (int i = 0; (i < nSinkCount); i++) {
                        // get the sink frm the collection
                        XtremeSuiteControls._DLabelEvents_SinkHelper SinkHelper = ((XtremeSuiteControls._DLabelEvents_SinkHelper)(m_aEventSinkHelpers[i]));

                        // Sinks of other events share this list but have a null MouseUp field, so
                        // they are skipped.
                        if (((SinkHelper.m_MouseUpDelegate != null) && SinkHelper.m_MouseUpDelegate.Equals(EventHandler))) {
                            // now remove this interface from the array
                            m_aEventSinkHelpers.RemoveAt(i);
                            // unsubscribe from this event
                            m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                            // if this was the last element in the array then kill the connectionpoint and release it
                            if ((nSinkCount == 1)) {
                                // release our connectionpoint
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                // The provider returns to its initial state, and the next add runs
                                // Init.
                                m_ConnectionPoint = null;

                                // kill the collection
                                m_aEventSinkHelpers = null;
                            }

                            // One add is undone per call.
                            break;
                        }
                    }
                }
            }
            finally {
                // The lock is released on every path.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Constructor For Class. This Will Get The IConnectionPointContainer
        /// Interface From The Passed-In COM Object
        /// </summary>
        /// <param name="ContainerObject">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; Object&lt;BR&gt;ContainerObject
        /// </param>
        public _DLabelEvents_EventProvider(object ContainerObject) {

            // store our ConnectionPointContainer
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(ContainerObject));
        }

        /// <summary>
        /// IDispose
        /// </summary>
        /// <returns>
        /// void
        /// </returns>
        public void Dispose() {
            // GC.SuppressFinalize follows this call, so the finalizer does not run again for this
            // instance after Dispose.
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance).Invoke(this, null);
            System.GC.SuppressFinalize(this);
        }

        /// <summary>
        /// The cleanup that Dispose runs: unadvises every sink still listed and releases the
        /// connection point. A finalizer must not throw, so a failure here is dropped.
        /// </summary>
        ~_DLabelEvents_EventProvider() {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint != null)) {
                    foreach (XtremeSuiteControls._DLabelEvents_SinkHelper SinkHelper in m_aEventSinkHelpers) {
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                }
            }
            catch (System.Exception) {
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
    }

    /// <summary>
    /// DefInterface : _DTrayIconEvents
    /// EventInterface : _DTrayIconEvents
    /// </summary>
    internal sealed class _DTrayIconEvents_EventProvider : _DTrayIconEvents_Event, System.IDisposable {

        // member variable for the parent connection point container
        /// <summary>
        /// Pointer To IConnectionPointContainer Interface
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// ArrayList For Storing Sinks Subscribing To Our Events
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Connection Point For IID__DTrayIconEvents
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Advise Container That We Want To Start Firing Events. The Container Will Callback
        /// Our Implementation Of IDispatch To Do This
        /// </summary>
        /// <returns>
        /// void
        /// </returns>
        private void Init() {
            // init ComTypes types
            System.Runtime.InteropServices.ComTypes.IConnectionPoint pLocalConnectionPoint;

            // IID of outgoing interface
            System.Guid IID_InterfaceOfInterest = new System.Guid(0x27d0df68, 0x077e, 0x414f, 0xbd, 0xb7, 0xc0, 0x7c, 0xc5, 0x82, 0xaa, 0xa4);

            // findconnection point
            m_ConnectionPointContainer.FindConnectionPoint(ref IID_InterfaceOfInterest, out pLocalConnectionPoint);

            // save connection point locally
            m_ConnectionPoint = pLocalConnectionPoint;

            // create sink array
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Subscription Method That A Client Can Call Either From C++ Or .Net With
        /// A Delegate To Receive Events
        /// </summary>
        /// <param name="EventHandler">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; _DTrayIconEvents_BalloonTipShownEventHandler&lt;BR&gt;EventHandler
        /// </param>
        /// <returns>
        /// void
        /// </returns>
        public void add_BalloonTipShown(XtremeSuiteControls._DTrayIconEvents_BalloonTipShownEventHandler EventHandler) {
            // The tray-icon provider uses the same locking rule as the label provider: one lock on
            // this instance for every add and remove.
            System.Threading.Monitor.Enter(this);

            // Exit in finally keeps the provider usable after a failed Advise.
            try {

                // if this is the first time then get the connection point for the event sink type
                if ((m_ConnectionPoint == null)) {
                    // The connection point and sink list are created lazily on the first
                    // subscription of any tray event.
                    Init();
                }

                // create a sink for this event
                XtremeSuiteControls._DTrayIconEvents_SinkHelper SinkHelper = new XtremeSuiteControls._DTrayIconEvents_SinkHelper();

                // save our cookie locally
                int nCookie = 0;

                // advise container
                m_ConnectionPoint.Advise(SinkHelper, out nCookie);

                // save our cookie in the sink
                SinkHelper.m_dwCookie = nCookie;

                // save our event interface
                SinkHelper.m_BalloonTipShownDelegate = EventHandler;

                // save our eventsink in the array
                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally {
                // The sink is stored with its cookie, so remove can unadvise exactly this
                // subscription.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscription Method That A Client Can Call Either From C++ Or .Net With
        /// A Delegate To Receive Events
        /// </summary>
        /// <param name="EventHandler">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; _DTrayIconEvents_BalloonTipShownEventHandler&lt;BR&gt;EventHandler
        /// </param>
        /// <returns>
        /// void
        /// </returns>
        public void remove_BalloonTipShown(XtremeSuiteControls._DTrayIconEvents_BalloonTipShownEventHandler EventHandler) {
            // Same lock as the add methods.
            System.Threading.Monitor.Enter(this);
            // The finally releases the lock even if COM calls fail.
            try {
                // A null list means nothing is subscribed.
                if (m_aEventSinkHelpers != null) {

                    // save this to a local var to enhance performance
                    int nSinkCount = m_aEventSinkHelpers.Count;

                    // loop through all event sinks
                    for (int i = 0; (i < nSinkCount); i++) {
                        // get the sink frm the collection
                        XtremeSuiteControls._DTrayIconEvents_SinkHelper SinkHelper = ((XtremeSuiteControls._DTrayIconEvents_SinkHelper)(m_aEventSinkHelpers[i]));

                        // Only sinks created for BalloonTipShown carry this delegate.
                        if (((SinkHelper.m_BalloonTipShownDelegate != null) && SinkHelper.m_BalloonTipShownDelegate.Equals(EventHandler))) {
                            // now remove this interface from the array
                            m_aEventSinkHelpers.RemoveAt(i);
                            // unsubscribe from this event
                            m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                            // if this was the last element in the array then kill the connectionpoint and release it
                            if ((nSinkCount == 1)) {
                                // release our connectionpoint
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                // After the last sink goes, the next add calls Init again.
                                m_ConnectionPoint = null;

                                // kill the collection
                                m_aEventSinkHelpers = null;
                            }

                            // One removal per call. Duplicates need repeated removes.
                            break;
                        }
                    }
                }
            }
            finally {
                // The lock is released on every path.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscription Method That A Client Can Call Either From C++ Or .Net With
        /// A Delegate To Receive Events
        /// </summary>
        /// <param name="EventHandler">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; _DTrayIconEvents_BalloonTipClosedEventHandler&lt;BR&gt;EventHandler
        /// </param>
        /// <returns>
        /// void
        /// </returns>
        public void add_BalloonTipClosed(XtremeSuiteControls._DTrayIconEvents_BalloonTipClosedEventHandler EventHandler) {
            // Same lock as the other tray subscriptions.
            System.Threading.Monitor.Enter(this);

            // The try covers Init and Advise.
            try {

                // if this is the first time then get the connection point for the event sink type
                if ((m_ConnectionPoint == null)) {
                    // This is the lazy lookup on the first subscription.
                    Init();
                }

                // create a sink for this event
                XtremeSuiteControls._DTrayIconEvents_SinkHelper SinkHelper = new XtremeSuiteControls._DTrayIconEvents_SinkHelper();

                // save our cookie locally
                int nCookie = 0;

                // advise container
                m_ConnectionPoint.Advise(SinkHelper, out nCookie);

                // save our cookie in the sink
                SinkHelper.m_dwCookie = nCookie;

                // save our event interface
                SinkHelper.m_BalloonTipClosedDelegate = EventHandler;

                // save our eventsink in the array
                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally {
                // Unlocks once the sink is stored, or once a failure has left the list as it was.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscription Method That A Client Can Call Either From C++ Or .Net With
        /// A Delegate To Receive Events
        /// </summary>
        /// <param name="EventHandler">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; _DTrayIconEvents_BalloonTipClosedEventHandler&lt;BR&gt;EventHandler
        /// </param>
        /// <returns>
        /// void
        /// </returns>
        public void remove_BalloonTipClosed(XtremeSuiteControls._DTrayIconEvents_BalloonTipClosedEventHandler EventHandler) {
            // Same lock as the add methods.
            System.Threading.Monitor.Enter(this);
            // Exit in finally runs even if Unadvise throws.
            try {
                // Nothing is subscribed when the list is null.
                if (m_aEventSinkHelpers != null) {

                    // save this to a local var to enhance performance
                    int nSinkCount = m_aEventSinkHelpers.Count;

                    // loop through all event sinks
                    for (int i = 0; (i < nSinkCount); i++) {
                        // get the sink frm the collection
                        XtremeSuiteControls._DTrayIconEvents_SinkHelper SinkHelper = ((XtremeSuiteControls._DTrayIconEvents_SinkHelper)(m_aEventSinkHelpers[i]));

                        // The match is on delegate equality, so a different delegate instance for
                        // the same method and target still matches.
                        if (((SinkHelper.m_BalloonTipClosedDelegate != null) && SinkHelper.m_BalloonTipClosedDelegate.Equals(EventHandler))) {
                            // now remove this interface from the array
                            m_aEventSinkHelpers.RemoveAt(i);
                            // unsubscribe from this event
                            m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                            // if this was the last element in the array then kill the connectionpoint and release it
                            if ((nSinkCount == 1)) {
                                // release our connectionpoint
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                // The connection point is released, and the next subscription
                                // takes a new one.
                                m_ConnectionPoint = null;

                                // kill the collection
                                m_aEventSinkHelpers = null;
                            }

                            // The first match ends the scan, because the cached count no longer
                            // fits the shortened list.
                            break;
                        }
                    }
                }
            }
            finally {
                // The lock is released on every path.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscription Method That A Client Can Call Either From C++ Or .Net With
        /// A Delegate To Receive Events
        /// </summary>
        /// <param name="EventHandler">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; _DTrayIconEvents_BalloonTipClickedEventHandler&lt;BR&gt;EventHandler
        /// </param>
        /// <returns>
        /// void
        /// </returns>
        public void add_BalloonTipClicked(XtremeSuiteControls._DTrayIconEvents_BalloonTipClickedEventHandler EventHandler) {
            // Same lock as the other tray subscriptions.
            System.Threading.Monitor.Enter(this);

            // Init and Advise run inside try.
            try {

                // if this is the first time then get the connection point for the event sink type
                if ((m_ConnectionPoint == null)) {
                    // The first subscription finds the connection point.
                    Init();
                }

                // create a sink for this event
                XtremeSuiteControls._DTrayIconEvents_SinkHelper SinkHelper = new XtremeSuiteControls._DTrayIconEvents_SinkHelper();

                // save our cookie locally
                int nCookie = 0;

                // advise container
                m_ConnectionPoint.Advise(SinkHelper, out nCookie);

                // save our cookie in the sink
                SinkHelper.m_dwCookie = nCookie;

                // save our event interface
                SinkHelper.m_BalloonTipClickedDelegate = EventHandler;

                // save our eventsink in the array
                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally {
                // Each call adds one advised sink, even for the same handler.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscription Method That A Client Can Call Either From C++ Or .Net With
        /// A Delegate To Receive Events
        /// </summary>
        /// <param name="EventHandler">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; _DTrayIconEvents_BalloonTipClickedEventHandler&lt;BR&gt;EventHandler
        /// </param>
        /// <returns>
        /// void
        /// </returns>
        public void remove_BalloonTipClicked(XtremeSuiteControls._DTrayIconEvents_BalloonTipClickedEventHandler EventHandler) {
            // Same lock as the add methods.
            System.Threading.Monitor.Enter(this);
            // The finally releases the lock even on failure.
            try {
                // Removal with no subscriptions does nothing.
                if (m_aEventSinkHelpers != null) {

                    // save this to a local var to enhance performance
                    int nSinkCount = m_aEventSinkHelpers.Count;

                    // loop through all event sinks
                    for (int i = 0; (i < nSinkCount); i++) {
                        // get the sink frm the collection
                        XtremeSuiteControls._DTrayIconEvents_SinkHelper SinkHelper = ((XtremeSuiteControls._DTrayIconEvents_SinkHelper)(m_aEventSinkHelpers[i]));

                        // Only sinks made by add_BalloonTipClicked have this field set.
                        if (((SinkHelper.m_BalloonTipClickedDelegate != null) && SinkHelper.m_BalloonTipClickedDelegate.Equals(EventHandler))) {
                            // now remove this interface from the array
                            m_aEventSinkHelpers.RemoveAt(i);
                            // unsubscribe from this event
                            m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                            // if this was the last element in the array then kill the connectionpoint and release it
                            if ((nSinkCount == 1)) {
                                // release our connectionpoint
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                // The provider is reset until the next add.
                                m_ConnectionPoint = null;

                                // kill the collection
                                m_aEventSinkHelpers = null;
                            }

                            // One add is undone per call.
                            break;
                        }
                    }
                }
            }
            finally {
                // The lock is released on every path.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscription Method That A Client Can Call Either From C++ Or .Net With
        /// A Delegate To Receive Events
        /// </summary>
        /// <param name="EventHandler">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; _DTrayIconEvents_DblClickEventHandler&lt;BR&gt;EventHandler
        /// </param>
        /// <returns>
        /// void
        /// </returns>
        public void add_DblClick(XtremeSuiteControls._DTrayIconEvents_DblClickEventHandler EventHandler) {
            // Same lock as the other tray subscriptions.
            System.Threading.Monitor.Enter(this);

            // The try makes sure the lock is released if Advise throws.
            try {

                // if this is the first time then get the connection point for the event sink type
                if ((m_ConnectionPoint == null)) {
                    // This is the lazy connection-point lookup.
                    Init();
                }

                // create a sink for this event
                XtremeSuiteControls._DTrayIconEvents_SinkHelper SinkHelper = new XtremeSuiteControls._DTrayIconEvents_SinkHelper();

                // save our cookie locally
                int nCookie = 0;

                // advise container
                m_ConnectionPoint.Advise(SinkHelper, out nCookie);

                // save our cookie in the sink
                SinkHelper.m_dwCookie = nCookie;

                // save our event interface
                SinkHelper.m_DblClickDelegate = EventHandler;

                // save our eventsink in the array
                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally {
                // The sink is stored only after Advise succeeded.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscription Method That A Client Can Call Either From C++ Or .Net With
        /// A Delegate To Receive Events
        /// </summary>
        /// <param name="EventHandler">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; _DTrayIconEvents_DblClickEventHandler&lt;BR&gt;EventHandler
        /// </param>
        /// <returns>
        /// void
        /// </returns>
        public void remove_DblClick(XtremeSuiteControls._DTrayIconEvents_DblClickEventHandler EventHandler) {
            // Same lock as the add methods.
            System.Threading.Monitor.Enter(this);
            // Exit in finally covers exceptions from unadvising.
            try {
                // A null list means nothing to remove.
                if (m_aEventSinkHelpers != null) {

                    // save this to a local var to enhance performance
                    int nSinkCount = m_aEventSinkHelpers.Count;

                    // loop through all event sinks
                    for (int i = 0; (i < nSinkCount); i++) {
                        // get the sink frm the collection
                        XtremeSuiteControls._DTrayIconEvents_SinkHelper SinkHelper = ((XtremeSuiteControls._DTrayIconEvents_SinkHelper)(m_aEventSinkHelpers[i]));

                        // Tray DblClick sinks are told apart from Click sinks by which delegate
                        // field is non-null.
                        if (((SinkHelper.m_DblClickDelegate != null) && SinkHelper.m_DblClickDelegate.Equals(EventHandler))) {
                            // now remove this interface from the array
                            m_aEventSinkHelpers.RemoveAt(i);
                            // unsubscribe from this event
                            m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                            // if this was the last element in the array then kill the connectionpoint and release it
                            if ((nSinkCount == 1)) {
                                // release our connectionpoint
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                // After the final removal the connection point is nulled, and Init
                                // runs on the next add.
                                m_ConnectionPoint = null;

                                // kill the collection
                                m_aEventSinkHelpers = null;
                            }

                            // The scan stops at the first match.
                            break;
                        }
                    }
                }
            }
            finally {
                // The lock is released on every path.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscription Method That A Client Can Call Either From C++ Or .Net With
        /// A Delegate To Receive Events
        /// </summary>
        /// <param name="EventHandler">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; _DTrayIconEvents_ClickEventHandler&lt;BR&gt;EventHandler
        /// </param>
        /// <returns>
        /// void
        /// </returns>
        public void add_Click(XtremeSuiteControls._DTrayIconEvents_ClickEventHandler EventHandler) {
            // Same lock as the other tray subscriptions.
            System.Threading.Monitor.Enter(this);

            // Init and Advise run inside try.
            try {

                // if this is the first time then get the connection point for the event sink type
                if ((m_ConnectionPoint == null)) {
                    // The first subscription looks up the connection point.
                    Init();
                }

                // create a sink for this event
                XtremeSuiteControls._DTrayIconEvents_SinkHelper SinkHelper = new XtremeSuiteControls._DTrayIconEvents_SinkHelper();

                // save our cookie locally
                int nCookie = 0;

                // advise container
                m_ConnectionPoint.Advise(SinkHelper, out nCookie);

                // save our cookie in the sink
                SinkHelper.m_dwCookie = nCookie;

                // save our event interface
                SinkHelper.m_ClickDelegate = EventHandler;

                // save our eventsink in the array
                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally {
                // Unlocks after storing the advised sink.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscription Method That A Client Can Call Either From C++ Or .Net With
        /// A Delegate To Receive Events
        /// </summary>
        /// <param name="EventHandler">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; _DTrayIconEvents_ClickEventHandler&lt;BR&gt;EventHandler
        /// </param>
        /// <returns>
        /// void
        /// </returns>
        public void remove_Click(XtremeSuiteControls._DTrayIconEvents_ClickEventHandler EventHandler) {
            // Same lock as the add methods.
            System.Threading.Monitor.Enter(this);
            // The finally releases the lock even on failure.
            try {
                // Nothing is subscribed when the list is null.
                if (m_aEventSinkHelpers != null) {

                    // save this to a local var to enhance performance
                    int nSinkCount = m_aEventSinkHelpers.Count;

                    // loop through all event sinks
                    for (int i = 0; (i < nSinkCount); i++) {
                        // get the sink frm the collection
                        XtremeSuiteControls._DTrayIconEvents_SinkHelper SinkHelper = ((XtremeSuiteControls._DTrayIconEvents_SinkHelper)(m_aEventSinkHelpers[i]));

                        // Only Click sinks match here.
                        if (((SinkHelper.m_ClickDelegate != null) && SinkHelper.m_ClickDelegate.Equals(EventHandler))) {
                            // now remove this interface from the array
                            m_aEventSinkHelpers.RemoveAt(i);
                            // unsubscribe from this event
                            m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                            // if this was the last element in the array then kill the connectionpoint and release it
                            if ((nSinkCount == 1)) {
                                // release our connectionpoint
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                // The next add runs Init again.
                                m_ConnectionPoint = null;

                                // kill the collection
                                m_aEventSinkHelpers = null;
                            }

                            // One removal per call.
                            break;
                        }
                    }
                }
            }
            finally {
                // The lock is released on every path.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscription Method That A Client Can Call Either From C++ Or .Net With
        /// A Delegate To Receive Events
        /// </summary>
        /// <param name="EventHandler">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; _DTrayIconEvents_MouseUpEventHandler&lt;BR&gt;EventHandler
        /// </param>
        /// <returns>
        /// void
        /// </returns>
        public void add_MouseUp(XtremeSuiteControls._DTrayIconEvents_MouseUpEventHandler EventHandler) {
            // Same lock as the other tray subscriptions.
            System.Threading.Monitor.Enter(this);

            // The try makes sure Exit runs.
            try {

                // if this is the first time then get the connection point for the event sink type
                if ((m_ConnectionPoint == null)) {
                    // This is the lazy first lookup.
                    Init();
                }

                // create a sink for this event
                XtremeSuiteControls._DTrayIconEvents_SinkHelper SinkHelper = new XtremeSuiteControls._DTrayIconEvents_SinkHelper();

                // save our cookie locally
                int nCookie = 0;

                // advise container
                m_ConnectionPoint.Advise(SinkHelper, out nCookie);

                // save our cookie in the sink
                SinkHelper.m_dwCookie = nCookie;

                // save our event interface
                SinkHelper.m_MouseUpDelegate = EventHandler;

                // save our eventsink in the array
                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally {
                // Each subscription keeps its own cookie.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscription Method That A Client Can Call Either From C++ Or .Net With
        /// A Delegate To Receive Events
        /// </summary>
        /// <param name="EventHandler">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; _DTrayIconEvents_MouseUpEventHandler&lt;BR&gt;EventHandler
        /// </param>
        /// <returns>
        /// void
        /// </returns>
        public void remove_MouseUp(XtremeSuiteControls._DTrayIconEvents_MouseUpEventHandler EventHandler) {
            // Same lock as the add methods.
            System.Threading.Monitor.Enter(this);
            // Exit in finally covers COM failures.
            try {
                // No list means no subscriptions.
                if (m_aEventSinkHelpers != null) {

                    // save this to a local var to enhance performance
                    int nSinkCount = m_aEventSinkHelpers.Count;

                    // loop through all event sinks
                    for (int i = 0; (i < nSinkCount); i++) {
                        // get the sink frm the collection
                        XtremeSuiteControls._DTrayIconEvents_SinkHelper SinkHelper = ((XtremeSuiteControls._DTrayIconEvents_SinkHelper)(m_aEventSinkHelpers[i]));

                        // Matching ignores the mouse arguments and uses delegate equality only.
                        if (((SinkHelper.m_MouseUpDelegate != null) && SinkHelper.m_MouseUpDelegate.Equals(EventHandler))) {
                            // now remove this interface from the array
                            m_aEventSinkHelpers.RemoveAt(i);
                            // unsubscribe from this event
                            m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                            // if this was the last element in the array then kill the connectionpoint and release it
                            if ((nSinkCount == 1)) {
                                // release our connectionpoint
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                // The provider resets after its last sink.
                                m_ConnectionPoint = null;

                                // kill the collection
                                m_aEventSinkHelpers = null;
                            }

                            // The first match ends the scan, because the list shrank under the
                            // cached count.
                            break;
                        }
                    }
                }
            }
            finally {
                // The lock is released on every path.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscription Method That A Client Can Call Either From C++ Or .Net With
        /// A Delegate To Receive Events
        /// </summary>
        /// <param name="EventHandler">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; _DTrayIconEvents_MouseDownEventHandler&lt;BR&gt;EventHandler
        /// </param>
        /// <returns>
        /// void
        /// </returns>
        public void add_MouseDown(XtremeSuiteControls._DTrayIconEvents_MouseDownEventHandler EventHandler) {
            // Same lock as the other tray subscriptions.
            System.Threading.Monitor.Enter(this);

            // Init and Advise run inside try.
            try {

                // if this is the first time then get the connection point for the event sink type
                if ((m_ConnectionPoint == null)) {
                    // The first subscription looks up the connection point.
                    Init();
                }

                // create a sink for this event
                XtremeSuiteControls._DTrayIconEvents_SinkHelper SinkHelper = new XtremeSuiteControls._DTrayIconEvents_SinkHelper();

                // save our cookie locally
                int nCookie = 0;

                // advise container
                m_ConnectionPoint.Advise(SinkHelper, out nCookie);

                // save our cookie in the sink
                SinkHelper.m_dwCookie = nCookie;

                // save our event interface
                SinkHelper.m_MouseDownDelegate = EventHandler;

                // save our eventsink in the array
                m_aEventSinkHelpers.Add(SinkHelper);
            }
            finally {
                // Unlocks with the sink stored, or with the list unchanged after a failure.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscription Method That A Client Can Call Either From C++ Or .Net With
        /// A Delegate To Receive Events
        /// </summary>
        /// <param name="EventHandler">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; _DTrayIconEvents_MouseDownEventHandler&lt;BR&gt;EventHandler
        /// </param>
        /// <returns>
        /// void
        /// </returns>
        public void remove_MouseDown(XtremeSuiteControls._DTrayIconEvents_MouseDownEventHandler EventHandler) {
            // Same lock as the add methods.
            System.Threading.Monitor.Enter(this);
            // The finally releases the lock on every path.
            try {
                // Removal with no subscriptions does nothing.
                if (m_aEventSinkHelpers != null) {

                    // save this to a local var to enhance performance
                    int nSinkCount = m_aEventSinkHelpers.Count;

                    // loop through all event sinks
                    for (int i = 0; (i < nSinkCount); i++) {
                        // get the sink frm the collection
                        XtremeSuiteControls._DTrayIconEvents_SinkHelper SinkHelper = ((XtremeSuiteControls._DTrayIconEvents_SinkHelper)(m_aEventSinkHelpers[i]));

                        // Only MouseDown sinks have this field set.
                        if (((SinkHelper.m_MouseDownDelegate != null) && SinkHelper.m_MouseDownDelegate.Equals(EventHandler))) {
                            // now remove this interface from the array
                            m_aEventSinkHelpers.RemoveAt(i);
                            // unsubscribe from this event
                            m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

                            // if this was the last element in the array then kill the connectionpoint and release it
                            if ((nSinkCount == 1)) {
                                // release our connectionpoint
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                // The next add calls Init again.
                                m_ConnectionPoint = null;

                                // kill the collection
                                m_aEventSinkHelpers = null;
                            }

                            // One removal per call.
                            break;
                        }
                    }
                }
            }
            finally {
                // The lock is released on every path.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Constructor For Class. This Will Get The IConnectionPointContainer
        /// Interface From The Passed-In COM Object
        /// </summary>
        /// <param name="ContainerObject">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; Object&lt;BR&gt;ContainerObject
        /// </param>
        public _DTrayIconEvents_EventProvider(object ContainerObject) {
            // store our ConnectionPointContainer
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(ContainerObject));
        }

        /// <summary>
        /// IDispose
        /// </summary>
        /// <returns>
        /// void
        /// </returns>
        public void Dispose() {
            // SuppressFinalize follows, so the finalizer is not run a second time for this
            // instance.
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance).Invoke(this, null);
            System.GC.SuppressFinalize(this);
        }

        /// <summary>
        /// The cleanup that Dispose runs: unadvises every sink still listed and releases the
        /// connection point. A finalizer must not throw, so a failure here is dropped.
        /// </summary>
        ~_DTrayIconEvents_EventProvider() {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint != null)) {
                    foreach (XtremeSuiteControls._DTrayIconEvents_SinkHelper SinkHelper in m_aEventSinkHelpers) {
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                }
            }
            catch (System.Exception) {
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
    }

    /// <summary>
    /// DefInterface : _DTrayIconEvents
    /// EventInterface : _DTrayIconEvents
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public sealed class _DTrayIconEvents_SinkHelper : _DTrayIconEvents {

        /// <summary>
        /// Event Handler Delegates
        /// </summary>

        // BalloonTipShown
        public _DTrayIconEvents_BalloonTipShownEventHandler m_BalloonTipShownDelegate;

        // BalloonTipClosed
        public _DTrayIconEvents_BalloonTipClosedEventHandler m_BalloonTipClosedDelegate;

        // BalloonTipClicked
        public _DTrayIconEvents_BalloonTipClickedEventHandler m_BalloonTipClickedDelegate;

        // DblClick
        public _DTrayIconEvents_DblClickEventHandler m_DblClickDelegate;

        // Click
        public _DTrayIconEvents_ClickEventHandler m_ClickDelegate;

        // MouseUp
        public _DTrayIconEvents_MouseUpEventHandler m_MouseUpDelegate;

        // MouseDown
        public _DTrayIconEvents_MouseDownEventHandler m_MouseDownDelegate;
        /// <summary>
        /// This holds the cookie returned by Advise for this sink. The provider passes it to
        /// Unadvise, so it must stay unchanged while the sink is listed.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Event "OnBalloonTipShown"
        /// </summary>
        /// <returns>
        /// void
        /// </returns>
        public void BalloonTipShown() {
            // if we have anyone subscribed to this event
            if ((m_BalloonTipShownDelegate != null)) {
                // The null check matters because every tray sink receives all events of the
                // interface, while only one delegate field is set per sink.
                m_BalloonTipShownDelegate();
            }
        }

        /// <summary>
        /// Event "OnBalloonTipClosed"
        /// </summary>
        /// <returns>
        /// void
        /// </returns>
        public void BalloonTipClosed() {
            // if we have anyone subscribed to this event
            if ((m_BalloonTipClosedDelegate != null)) {
                // The sink is called for every event, so fields left null are skipped.
                m_BalloonTipClosedDelegate();
            }
        }

        /// <summary>
        /// Event "OnBalloonTipClicked"
        /// </summary>
        /// <returns>
        /// void
        /// </returns>
        public void BalloonTipClicked() {
            // if we have anyone subscribed to this event
            if ((m_BalloonTipClickedDelegate != null)) {
                // Calls the subscribed delegate only when this sink was made for
                // BalloonTipClicked.
                m_BalloonTipClickedDelegate();
            }
        }

        /// <summary>
        /// Event "OnDblClick"
        /// </summary>
        /// <returns>
        /// void
        /// </returns>
        public void DblClick() {
            // if we have anyone subscribed to this event
            if ((m_DblClickDelegate != null)) {
                // Fires only for sinks created by add_DblClick.
                m_DblClickDelegate();
            }
        }

        /// <summary>
        /// Event "OnClick"
        /// </summary>
        /// <returns>
        /// void
        /// </returns>
        public void Click() {
            // if we have anyone subscribed to this event
            if ((m_ClickDelegate != null)) {
                // Fires only for sinks created by add_Click.
                m_ClickDelegate();
            }
        }

        /// <summary>
        /// Event "OnMouseUp"
        /// </summary>
        /// <param name="Button">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; Short&lt;BR&gt;Button
        /// </param>
        /// <param name="Shift">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; Short&lt;BR&gt;Shift
        /// </param>
        /// <param name="x">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; Integer&lt;BR&gt;x
        /// </param>
        /// <param name="y">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; Integer&lt;BR&gt;y
        /// </param>
        /// <returns>
        /// void
        /// </returns>
        public void MouseUp(short Button, short Shift, int x, int y) {
            // if we have anyone subscribed to this event
            if ((m_MouseUpDelegate != null)) {
                // The arguments are passed through unchanged from the control.
                m_MouseUpDelegate(Button, Shift, x, y);
            }
        }

        /// <summary>
        /// Event "OnMouseDown"
        /// </summary>
        /// <param name="Button">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; Short&lt;BR&gt;Button
        /// </param>
        /// <param name="Shift">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; Short&lt;BR&gt;Shift
        /// </param>
        /// <param name="x">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; Integer&lt;BR&gt;x
        /// </param>
        /// <param name="y">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; Integer&lt;BR&gt;y
        /// </param>
        /// <returns>
        /// void
        /// </returns>
        public void MouseDown(short Button, short Shift, int x, int y) {
            // if we have anyone subscribed to this event
            if ((m_MouseDownDelegate != null)) {
                // The arguments are passed through unchanged from the control.
                m_MouseDownDelegate(Button, Shift, x, y);
            }
        }

        /// <summary>
        /// Constructor For The Class
        /// </summary>
        internal _DTrayIconEvents_SinkHelper() {
            // The cookie stays 0 until the provider stores the value returned by Advise.
            m_dwCookie = 0;
            // All delegates start null, and the provider then sets exactly one, which decides
            // which event this sink forwards.
            m_BalloonTipShownDelegate = null;
            m_BalloonTipClosedDelegate = null;
            m_BalloonTipClickedDelegate = null;
            m_DblClickDelegate = null;
            m_ClickDelegate = null;
            m_MouseUpDelegate = null;
            m_MouseDownDelegate = null;
        }
    }

    /// <summary>
    /// DefInterface : _DProgressBarEvents
    /// EventInterface : _DProgressBarEvents
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public sealed class _DProgressBarEvents_SinkHelper : _DProgressBarEvents {
        /// <summary>
        /// This holds the Advise cookie, in the same way as the other sink helpers. This sink
        /// carries no delegates.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Constructor For The Class
        /// </summary>
        internal _DProgressBarEvents_SinkHelper() {
            // The cookie starts at 0 until a provider sets it.
            m_dwCookie = 0;
        }
    }

    /// <summary>
    /// DefInterface : _DProgressBarEvents
    /// EventInterface : _DProgressBarEvents
    /// </summary>
    internal sealed class _DProgressBarEvents_EventProvider : _DProgressBarEvents_Event, System.IDisposable {

        // member variable for the parent connection point container
        /// <summary>
        /// Pointer To IConnectionPointContainer Interface
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// ArrayList For Storing Sinks Subscribing To Our Events
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Connection Point For IID__DProgressBarEvents
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Advise Container That We Want To Start Firing Events. The Container Will Callback
        /// Our Implementation Of IDispatch To Do This
        /// </summary>
        /// <returns>
        /// void
        /// </returns>
        private void Init() {

            // init ComTypes types
            System.Runtime.InteropServices.ComTypes.IConnectionPoint pLocalConnectionPoint;

            // IID of outgoing interface
            System.Guid IID_InterfaceOfInterest = new System.Guid(0xe5012c11, 0xd6f7, 0x4a60, 0xbc, 0x80, 0x6b, 0x4d, 0x58, 0x11, 0x2a, 0x97);

            // findconnection point
            m_ConnectionPointContainer.FindConnectionPoint(ref IID_InterfaceOfInterest, out pLocalConnectionPoint);

            // save connection point locally
            m_ConnectionPoint = pLocalConnectionPoint;

            // create sink array
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Constructor For Class. This Will Get The IConnectionPointContainer
        /// Interface From The Passed-In COM Object
        /// </summary>
        /// <param name="ContainerObject">
        /// &lt;STRONG&gt;Parameter Type:&lt;/STRONG&gt; Object&lt;BR&gt;ContainerObject
        /// </param>
        public _DProgressBarEvents_EventProvider(object ContainerObject) {

            // store our ConnectionPointContainer
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(ContainerObject));
        }

        /// <summary>
        /// IDispose
        /// </summary>
        /// <returns>
        /// void
        /// </returns>
        public void Dispose() {
            // SuppressFinalize follows, so the finalizer does not run again for this instance
            // after Dispose.
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance).Invoke(this, null);
            System.GC.SuppressFinalize(this);
        }

        /// <summary>
        /// The cleanup that Dispose runs: unadvises every sink still listed and releases the
        /// connection point. A finalizer must not throw, so a failure here is dropped.
        /// </summary>
        ~_DProgressBarEvents_EventProvider() {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint != null)) {
                    foreach (XtremeSuiteControls._DProgressBarEvents_SinkHelper SinkHelper in m_aEventSinkHelpers) {
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                }
            }
            catch (System.Exception) {
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
    }

    /// <summary>
    /// The Guid identifies this enum to COM, so it must not change.
    /// </summary>
    [System.Runtime.InteropServices.Guid("CCDCFFD4-A6AC-46F6-A791-69522EC9F482")]
    public enum AlignmentStyle : int {
        /// <summary>
        /// The numeric values are what the control receives, so they must stay as they are.
        /// </summary>
        xtpAlignLeft = 0,
        xtpAlignRight = 1,
        xtpAlignCenter = 2,
        /// <summary>
        /// Middle shares the value 0 with Left, so the two cannot be told apart at run time, and
        /// Enum.ToString may show either name.
        /// </summary>
        xtpAlignMiddle = 0,
        /// <summary>
        /// Top and Bottom use bits separate from 1 and 2, so for example Center | Bottom gives 2 |
        /// 8 = 10 and both parts can be read back.
        /// </summary>
        xtpAlignTop = 4,
        xtpAlignBottom = 8,
    }

    /// <summary>
    /// The Guid identifies this enum to COM, so it must not change.
    /// </summary>
    [System.Runtime.InteropServices.Guid("BBDCFFD4-A6AC-46F6-A791-69522EC9F482")]
    public enum AppearanceStyle : int {
        /// <summary>
        /// The values run from 0 to 6 and are passed to the control as plain integers.
        /// </summary>
        xtpAppearanceStandard = 0,
        xtpAppearanceFlat = 1,
        xtpAppearanceUltraFlat = 2,
        xtpAppearanceOffice2000 = 3,
        xtpAppearanceOfficeXP = 4,
        xtpAppearanceOffice2003 = 5,
        xtpAppearanceOffice2007 = 6,
    }

    /// <summary>
    /// DefInterface : _DCheckBoxEvents
    /// EventInterface : _DCheckBoxEvents
    /// </summary>
    /// <clsid>{5313E8B2-2CB1-45D8-8D33-FE9BBCF1D361}</clsid>
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("XtremeSuiteControls._DCheckBoxEvents\0\0")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FLicensed | System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
    [System.Reflection.DefaultMember("Value")]
    [System.Runtime.InteropServices.Guid("5313E8B2-2CB1-45D8-8D33-FE9BBCF1D361")]
    [System.Runtime.InteropServices.ComImport()]
    public class CheckBoxClass : _DCheckBox, CheckBox, _DCheckBoxEvents_Event {

        /// <summary>
        /// InternalCall with ComImport means the runtime forwards this call to the COM object, and
        /// there is no managed body. DispId -552 is the standard dispatch ID for the About box.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        public virtual extern void AboutBox();
    }

    /// <summary>
    /// The Guid identifies this enum to COM, so it must not change.
    /// </summary>
    [System.Runtime.InteropServices.Guid("E789FFD4-A6AC-46F6-A791-69522EC9F482")]
    public enum CheckBoxValue : int {
        /// <summary>
        /// The three states map to the integers 0, 1 and 2 that the control stores.
        /// </summary>
        xtpUnchecked = 0,
        xtpChecked = 1,
        /// <summary>
        /// Grayed is the third, indeterminate state, with the value 2.
        /// </summary>
        xtpGrayed = 2,
    }

    /// <summary>
    /// CLSID : {E232C4DB-8C00-4F05-AF87-9F05BCB55475}
    /// </summary>
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.Guid("E232C4DB-8C00-4F05-AF87-9F05BCB55475")]
    [System.Runtime.InteropServices.ComImport()]
    public class ColorManagerClass : IColorManager, ColorManager {

        /// <summary>
        /// Sets a system color value for theme usage.
        /// </summary>
        /// <param name="Index">
        /// XTPColorManagerColor Index
        /// </param>
        /// <param name="Color">
        /// OLE_COLOR Color
        /// </param>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        public virtual extern void SetColor(XtremeSuiteControls.XTPColorManagerColor Index, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint Color);

        /// <summary>
        /// Retrieves constant for current system color theme
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        public virtual extern XtremeSuiteControls.XTPCurrentSystemTheme GetCurrentSystemTheme();
    }
}
