/*
 * Connects a COM connection-point event source to .NET delegates for the frame events. The
 * constructor keeps an object exposing IConnectionPointContainer. The first handler added for any
 * event finds one connection point, and all events then share it. Each add_ call makes a new sink
 * helper, advises it on that connection point, stores the returned cookie and the handler on the
 * sink, and appends the sink to a shared list. Each remove_ call finds the first sink whose
 * delegate for the same event equals the handler and unadvises it by cookie; if that was the last
 * sink of any kind, the connection point is released and both lazy fields are reset, so the next
 * add starts again with Init. Every add and remove locks on the instance, so the list and
 * connection point change for one caller at a time.
 */
using System;
using System.Reflection;
using System.Collections;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

namespace XtremeCommandBars
{
	internal sealed partial class _DCommandBarsFrameEvents_EventProvider : _DCommandBarsFrameEvents_Event, IDisposable
	{
		/// <summary>
		/// Set once by the constructor and never changed; Init asks it for the connection point
		/// each time one must be found again after a full teardown.
		/// </summary>
		private IConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Holds one sink helper per successful Advise, for every event kind together. It is null
		/// before the first add and again after the last sink is removed, and remove methods treat
		/// null as nothing to do.
		/// </summary>
		private ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Null means no subscription is active; add methods test it to decide whether Init must
		/// run before Advise.
		/// </summary>
		private IConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Called only from add methods, inside the lock, while m_ConnectionPoint is null. Looks up
		/// the connection point for the event interface with the fixed id and starts a fresh, empty
		/// sink list.
		/// </summary>
		private void Init()
		{
			IConnectionPoint temp_connectionPoint = null;
			Guid temp_Guid = new Guid(0xbebcff31, 0xd2ef, 0x4119, 0xbb, 0xbb, 0x83, 0x14, 0xb5, 0x79, 0x4e, 0x11);
			// FindConnectionPoint takes the interface id by reference, so it is held in a local.
			// If the container has no such connection point, the call fails here before any field
			// is assigned, so both fields stay null and a later add tries again.
			m_ConnectionPointContainer.FindConnectionPoint(ref temp_Guid, out temp_connectionPoint);
			m_ConnectionPoint = temp_connectionPoint;
			// Replaces the list unconditionally. This is safe because Init only runs when no
			// connection point is held, and in this class that state always comes with a null
			// list: at construction or after teardown.
			m_aEventSinkHelpers = new ArrayList();
		}

		/// <summary>
		/// Subscribes a handler to Execute by giving it its own sink and its own Advise connection,
		/// so three handlers mean three sinks and three cookies. Adding the same handler twice
		/// creates two sinks, and it must then be removed twice.
		/// </summary>
		public void add_Execute(_DCommandBarsFrameEvents_ExecuteEventHandler handler)
		{
			// Locking on the instance makes Init, Advise and the list append one step relative to
			// every other add and remove call on this provider.
			lock (this)
			{
				// Connect lazily on the first subscription, or on the first one after the last
				// sink was removed.
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DCommandBarsFrameEvents_SinkHelper sinkHelper = new _DCommandBarsFrameEvents_SinkHelper();
				int cookie = 0;
				// Advise runs before the sink is stored. If it throws, the list is unchanged, but
				// a connection point that Init just found stays held.
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				// Unadvise needs this cookie later, so it is kept on the sink itself instead of in
				// a separate map.
				sinkHelper.m_dwCookie = cookie;
				// Only this one delegate field is set on the new sink, and remove methods rely on
				// that field to tell which event the sink was created for.
				sinkHelper.m_ExecuteDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// <para>Supports the COM component infrastructure.</para>
		/// </summary>
		public void remove_Execute(_DCommandBarsFrameEvents_ExecuteEventHandler handler)
		{
			// Removes the first sink whose Execute delegate equals the handler. If the list is
			// null or no sink matches, the call does nothing.
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					// count is read before any removal, so it is the number of sinks of every
					// event kind held when the call began, not only Execute sinks.
					for (int i = 0, count = m_aEventSinkHelpers.Count; i < count; i++)
					{
						_DCommandBarsFrameEvents_SinkHelper sinkHelper = (_DCommandBarsFrameEvents_SinkHelper)m_aEventSinkHelpers[i];
						// Delegate Equals compares target and method, so a new delegate built from
						// the same instance method matches the stored one. A null handler never
						// matches, because stored nulls are skipped and a non-null delegate never
						// equals null.
						if ((sinkHelper.m_ExecuteDelegate != null) && (sinkHelper.m_ExecuteDelegate.Equals(handler)))
						{
							// The sink leaves the list before Unadvise is called, so if Unadvise
							// throws, the sink is already gone from the list.
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							// For example, with one Execute sink and one Update sink held,
							// removing Execute sees count 2 and keeps the connection; removing
							// Update afterwards sees count 1 and tears it down.
							if (count == 1)
							{
								// Drops this wrapper's reference to the COM connection point. The
								// field must not be used after this, which is why it is nulled
								// next.
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								// Nulling the list as well sends the next add through Init and
								// makes the next remove return at once.
								m_aEventSinkHelpers = null;
							}
							// Stop after one match. The loop bound was captured before RemoveAt,
							// so continuing would index past the end of the shorter list.
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Same sequence as add_Execute, but the handler goes into the sink's Update slot. Update
		/// and Execute subscribers share one connection point and one list.
		/// </summary>
		public void add_Update(_DCommandBarsFrameEvents_UpdateEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DCommandBarsFrameEvents_SinkHelper sinkHelper = new _DCommandBarsFrameEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_UpdateDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// <para>Supports the COM component infrastructure.</para>
		/// </summary>
		public void remove_Update(_DCommandBarsFrameEvents_UpdateEventHandler handler)
		{
			lock (this)
			{
				// A null list means no sink of any kind is held, either before the first add or
				// after the last remove.
				if (m_aEventSinkHelpers != null)
				{
					for (int i = 0, count = m_aEventSinkHelpers.Count; i < count; i++)
					{
						_DCommandBarsFrameEvents_SinkHelper sinkHelper = (_DCommandBarsFrameEvents_SinkHelper)m_aEventSinkHelpers[i];
						// Only sinks created by add_Update have a non-null Update delegate, so
						// sinks for every other event are skipped here.
						if ((sinkHelper.m_UpdateDelegate != null) && (sinkHelper.m_UpdateDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							// Teardown happens only when the removed sink was the last one of all
							// kinds. Removing the last Update handler while Execute handlers
							// remain keeps the connection open.
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a Resize handler. Null is accepted: a sink is still advised with a null
		/// Resize delegate, and no remove call can find it afterwards.
		/// </summary>
		public void add_Resize(_DCommandBarsFrameEvents_ResizeEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DCommandBarsFrameEvents_SinkHelper sinkHelper = new _DCommandBarsFrameEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_ResizeDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// <para>Supports the COM component infrastructure.</para>
		/// </summary>
		public void remove_Resize(_DCommandBarsFrameEvents_ResizeEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					for (int i = 0, count = m_aEventSinkHelpers.Count; i < count; i++)
					{
						_DCommandBarsFrameEvents_SinkHelper sinkHelper = (_DCommandBarsFrameEvents_SinkHelper)m_aEventSinkHelpers[i];
						// The scan starts from the front, so when a handler was added more than
						// once, the earliest matching sink is removed first.
						if ((sinkHelper.m_ResizeDelegate != null) && (sinkHelper.m_ResizeDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							// The cookie stored by add_Resize names only this sink's own
							// connection, so other sinks advised on the same connection point keep
							// their advise.
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a GetClientBordersWidth handler with the same steps: connect lazily, advise,
		/// store the cookie, append.
		/// </summary>
		public void add_GetClientBordersWidth(_DCommandBarsFrameEvents_GetClientBordersWidthEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DCommandBarsFrameEvents_SinkHelper sinkHelper = new _DCommandBarsFrameEvents_SinkHelper();
				int cookie = 0;
				// If the source refuses another connection, Advise fails here before the handler
				// is recorded anywhere in this provider.
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_GetClientBordersWidthDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// <para>Supports the COM component infrastructure.</para>
		/// </summary>
		public void remove_GetClientBordersWidth(_DCommandBarsFrameEvents_GetClientBordersWidthEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					for (int i = 0, count = m_aEventSinkHelpers.Count; i < count; i++)
					{
						_DCommandBarsFrameEvents_SinkHelper sinkHelper = (_DCommandBarsFrameEvents_SinkHelper)m_aEventSinkHelpers[i];
						// Matches only on the GetClientBordersWidth slot, using the same
						// first-match search as the other remove methods.
						if ((sinkHelper.m_GetClientBordersWidthDelegate != null) && (sinkHelper.m_GetClientBordersWidthDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (count == 1)
							{
								// After this release both lazy fields are null, which puts the
								// provider back in its constructed state apart from the container
								// reference.
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a ControlSelected handler. Because of the lock, two threads adding at the
		/// same time cannot both run Init.
		/// </summary>
		public void add_ControlSelected(_DCommandBarsFrameEvents_ControlSelectedEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DCommandBarsFrameEvents_SinkHelper sinkHelper = new _DCommandBarsFrameEvents_SinkHelper();
				int cookie = 0;
				// The out argument always overwrites the 0 initializer, so that starting value is
				// never read.
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_ControlSelectedDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// <para>Supports the COM component infrastructure.</para>
		/// </summary>
		public void remove_ControlSelected(_DCommandBarsFrameEvents_ControlSelectedEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					for (int i = 0, count = m_aEventSinkHelpers.Count; i < count; i++)
					{
						_DCommandBarsFrameEvents_SinkHelper sinkHelper = (_DCommandBarsFrameEvents_SinkHelper)m_aEventSinkHelpers[i];
						// Only the ControlSelected delegate is compared, so the same method
						// subscribed to another event is left alone.
						if ((sinkHelper.m_ControlSelectedDelegate != null) && (sinkHelper.m_ControlSelectedDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Subscribes an InitCommandsPopup handler. Any number may be added, and each one adds a
		/// sink to the shared list and an advise on the source.
		/// </summary>
		public void add_InitCommandsPopup(_DCommandBarsFrameEvents_InitCommandsPopupEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DCommandBarsFrameEvents_SinkHelper sinkHelper = new _DCommandBarsFrameEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_InitCommandsPopupDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// <para>Supports the COM component infrastructure.</para>
		/// </summary>
		public void remove_InitCommandsPopup(_DCommandBarsFrameEvents_InitCommandsPopupEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					// With n sinks held, a handler that is not present makes the loop check all n
					// before it ends without change.
					for (int i = 0, count = m_aEventSinkHelpers.Count; i < count; i++)
					{
						_DCommandBarsFrameEvents_SinkHelper sinkHelper = (_DCommandBarsFrameEvents_SinkHelper)m_aEventSinkHelpers[i];
						if ((sinkHelper.m_InitCommandsPopupDelegate != null) && (sinkHelper.m_InitCommandsPopupDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (count == 1)
							{
								// Reached only when this call removed the single remaining sink,
								// so no other handler of any event loses its connection.
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a ResizeClient handler through its own sink and Advise cookie.
		/// </summary>
		public void add_ResizeClient(_DCommandBarsFrameEvents_ResizeClientEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DCommandBarsFrameEvents_SinkHelper sinkHelper = new _DCommandBarsFrameEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_ResizeClientDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// <para>Supports the COM component infrastructure.</para>
		/// </summary>
		public void remove_ResizeClient(_DCommandBarsFrameEvents_ResizeClientEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					for (int i = 0, count = m_aEventSinkHelpers.Count; i < count; i++)
					{
						_DCommandBarsFrameEvents_SinkHelper sinkHelper = (_DCommandBarsFrameEvents_SinkHelper)m_aEventSinkHelpers[i];
						// Removing a handler that was never added leaves the list, the connection
						// point and every existing advise untouched.
						if ((sinkHelper.m_ResizeClientDelegate != null) && (sinkHelper.m_ResizeClientDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a SpecialColorChanged handler. The sink helper is the object passed to the
		/// COM source for callbacks.
		/// </summary>
		public void add_SpecialColorChanged(_DCommandBarsFrameEvents_SpecialColorChangedEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DCommandBarsFrameEvents_SinkHelper sinkHelper = new _DCommandBarsFrameEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_SpecialColorChangedDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// <para>Supports the COM component infrastructure.</para>
		/// </summary>
		public void remove_SpecialColorChanged(_DCommandBarsFrameEvents_SpecialColorChangedEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					for (int i = 0, count = m_aEventSinkHelpers.Count; i < count; i++)
					{
						_DCommandBarsFrameEvents_SinkHelper sinkHelper = (_DCommandBarsFrameEvents_SinkHelper)m_aEventSinkHelpers[i];
						// A delegate attached to SpecialColorChanged is found here even if an
						// equal delegate is also attached to another event, because each event has
						// its own slot.
						if ((sinkHelper.m_SpecialColorChangedDelegate != null) && (sinkHelper.m_SpecialColorChangedDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a RepositionAlignedControls handler. If this is the first subscription, Init
		/// runs inside the lock before Advise.
		/// </summary>
		public void add_RepositionAlignedControls(_DCommandBarsFrameEvents_RepositionAlignedControlsEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DCommandBarsFrameEvents_SinkHelper sinkHelper = new _DCommandBarsFrameEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_RepositionAlignedControlsDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// <para>Supports the COM component infrastructure.</para>
		/// </summary>
		public void remove_RepositionAlignedControls(_DCommandBarsFrameEvents_RepositionAlignedControlsEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					for (int i = 0, count = m_aEventSinkHelpers.Count; i < count; i++)
					{
						_DCommandBarsFrameEvents_SinkHelper sinkHelper = (_DCommandBarsFrameEvents_SinkHelper)m_aEventSinkHelpers[i];
						// Matching uses delegate equality, not reference identity of the sink, so
						// callers pass the handler and never see the sink.
						if ((sinkHelper.m_RepositionAlignedControlsDelegate != null) && (sinkHelper.m_RepositionAlignedControlsDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a Customization handler. It has its own slot, separate from CustomizationDone
		/// and the toolbar customization events, and each of those needs its own add call.
		/// </summary>
		public void add_Customization(_DCommandBarsFrameEvents_CustomizationEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DCommandBarsFrameEvents_SinkHelper sinkHelper = new _DCommandBarsFrameEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_CustomizationDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// <para>Supports the COM component infrastructure.</para>
		/// </summary>
		public void remove_Customization(_DCommandBarsFrameEvents_CustomizationEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					for (int i = 0, count = m_aEventSinkHelpers.Count; i < count; i++)
					{
						_DCommandBarsFrameEvents_SinkHelper sinkHelper = (_DCommandBarsFrameEvents_SinkHelper)m_aEventSinkHelpers[i];
						if ((sinkHelper.m_CustomizationDelegate != null) && (sinkHelper.m_CustomizationDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							// Only the combined sink count decides teardown, so Customization
							// sinks and all others are counted together.
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a ToolBarVisibleChanged handler. Each add holds one more advise on the shared
		/// connection point until the matching remove.
		/// </summary>
		public void add_ToolBarVisibleChanged(_DCommandBarsFrameEvents_ToolBarVisibleChangedEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DCommandBarsFrameEvents_SinkHelper sinkHelper = new _DCommandBarsFrameEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_ToolBarVisibleChangedDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// <para>Supports the COM component infrastructure.</para>
		/// </summary>
		public void remove_ToolBarVisibleChanged(_DCommandBarsFrameEvents_ToolBarVisibleChangedEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					for (int i = 0, count = m_aEventSinkHelpers.Count; i < count; i++)
					{
						_DCommandBarsFrameEvents_SinkHelper sinkHelper = (_DCommandBarsFrameEvents_SinkHelper)m_aEventSinkHelpers[i];
						// The null check comes first, so sinks made for other events, whose
						// ToolBarVisibleChanged slot is empty, are skipped without calling Equals.
						if ((sinkHelper.m_ToolBarVisibleChangedDelegate != null) && (sinkHelper.m_ToolBarVisibleChangedDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a ControlRButtonUp handler with the same lazy-connect, advise and append
		/// steps.
		/// </summary>
		public void add_ControlRButtonUp(_DCommandBarsFrameEvents_ControlRButtonUpEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DCommandBarsFrameEvents_SinkHelper sinkHelper = new _DCommandBarsFrameEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_ControlRButtonUpDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// <para>Supports the COM component infrastructure.</para>
		/// </summary>
		public void remove_ControlRButtonUp(_DCommandBarsFrameEvents_ControlRButtonUpEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					for (int i = 0, count = m_aEventSinkHelpers.Count; i < count; i++)
					{
						_DCommandBarsFrameEvents_SinkHelper sinkHelper = (_DCommandBarsFrameEvents_SinkHelper)m_aEventSinkHelpers[i];
						if ((sinkHelper.m_ControlRButtonUpDelegate != null) && (sinkHelper.m_ControlRButtonUpDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							// Here count is the size before RemoveAt; a value of 1 means the list
							// is now empty.
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a CustomizationDone handler, independent of the Customization handlers added
		/// through add_Customization.
		/// </summary>
		public void add_CustomizationDone(_DCommandBarsFrameEvents_CustomizationDoneEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DCommandBarsFrameEvents_SinkHelper sinkHelper = new _DCommandBarsFrameEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_CustomizationDoneDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// <para>Supports the COM component infrastructure.</para>
		/// </summary>
		public void remove_CustomizationDone(_DCommandBarsFrameEvents_CustomizationDoneEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					for (int i = 0, count = m_aEventSinkHelpers.Count; i < count; i++)
					{
						_DCommandBarsFrameEvents_SinkHelper sinkHelper = (_DCommandBarsFrameEvents_SinkHelper)m_aEventSinkHelpers[i];
						if ((sinkHelper.m_CustomizationDoneDelegate != null) && (sinkHelper.m_CustomizationDoneDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							// Unadvise uses the cookie kept on the sink since
							// add_CustomizationDone, so the connection point does not need to be
							// searched.
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a CommandBarKeyDown handler. The cookie from Advise is stored on the sink
		/// before the sink is added to the list.
		/// </summary>
		public void add_CommandBarKeyDown(_DCommandBarsFrameEvents_CommandBarKeyDownEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DCommandBarsFrameEvents_SinkHelper sinkHelper = new _DCommandBarsFrameEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_CommandBarKeyDownDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// <para>Supports the COM component infrastructure.</para>
		/// </summary>
		public void remove_CommandBarKeyDown(_DCommandBarsFrameEvents_CommandBarKeyDownEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					for (int i = 0, count = m_aEventSinkHelpers.Count; i < count; i++)
					{
						_DCommandBarsFrameEvents_SinkHelper sinkHelper = (_DCommandBarsFrameEvents_SinkHelper)m_aEventSinkHelpers[i];
						if ((sinkHelper.m_CommandBarKeyDownDelegate != null) && (sinkHelper.m_CommandBarKeyDownDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							// Once unadvised, this sink's delegate is no longer in the list that
							// remove methods search.
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a ToolBarContextMenu handler through a new sink.
		/// </summary>
		public void add_ToolBarContextMenu(_DCommandBarsFrameEvents_ToolBarContextMenuEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DCommandBarsFrameEvents_SinkHelper sinkHelper = new _DCommandBarsFrameEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_ToolBarContextMenuDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// <para>Supports the COM component infrastructure.</para>
		/// </summary>
		public void remove_ToolBarContextMenu(_DCommandBarsFrameEvents_ToolBarContextMenuEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					for (int i = 0, count = m_aEventSinkHelpers.Count; i < count; i++)
					{
						_DCommandBarsFrameEvents_SinkHelper sinkHelper = (_DCommandBarsFrameEvents_SinkHelper)m_aEventSinkHelpers[i];
						// When a handler was added twice, one call removes one sink, and the
						// second sink stays advised until a second remove.
						if ((sinkHelper.m_ToolBarContextMenuDelegate != null) && (sinkHelper.m_ToolBarContextMenuDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a TrackingModeChanged handler. The sink is appended at the end, so older
		/// sinks are matched first on removal.
		/// </summary>
		public void add_TrackingModeChanged(_DCommandBarsFrameEvents_TrackingModeChangedEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DCommandBarsFrameEvents_SinkHelper sinkHelper = new _DCommandBarsFrameEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_TrackingModeChangedDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// <para>Supports the COM component infrastructure.</para>
		/// </summary>
		public void remove_TrackingModeChanged(_DCommandBarsFrameEvents_TrackingModeChangedEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					for (int i = 0, count = m_aEventSinkHelpers.Count; i < count; i++)
					{
						_DCommandBarsFrameEvents_SinkHelper sinkHelper = (_DCommandBarsFrameEvents_SinkHelper)m_aEventSinkHelpers[i];
						if ((sinkHelper.m_TrackingModeChangedDelegate != null) && (sinkHelper.m_TrackingModeChangedDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (count == 1)
							{
								// The connection point is released only here, inside the lock, so
								// no concurrent add can Advise on it during the release.
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a CustomizationResetToolBar handler with the shared connect, advise and
		/// append steps.
		/// </summary>
		public void add_CustomizationResetToolBar(_DCommandBarsFrameEvents_CustomizationResetToolBarEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DCommandBarsFrameEvents_SinkHelper sinkHelper = new _DCommandBarsFrameEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_CustomizationResetToolBarDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// <para>Supports the COM component infrastructure.</para>
		/// </summary>
		public void remove_CustomizationResetToolBar(_DCommandBarsFrameEvents_CustomizationResetToolBarEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					for (int i = 0, count = m_aEventSinkHelpers.Count; i < count; i++)
					{
						_DCommandBarsFrameEvents_SinkHelper sinkHelper = (_DCommandBarsFrameEvents_SinkHelper)m_aEventSinkHelpers[i];
						// Only sinks created by add_CustomizationResetToolBar can match, because
						// no other add method sets this slot.
						if ((sinkHelper.m_CustomizationResetToolBarDelegate != null) && (sinkHelper.m_CustomizationResetToolBarDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a CustomizationAddToolBar handler.
		/// </summary>
		public void add_CustomizationAddToolBar(_DCommandBarsFrameEvents_CustomizationAddToolBarEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DCommandBarsFrameEvents_SinkHelper sinkHelper = new _DCommandBarsFrameEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_CustomizationAddToolBarDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// <para>Supports the COM component infrastructure.</para>
		/// </summary>
		public void remove_CustomizationAddToolBar(_DCommandBarsFrameEvents_CustomizationAddToolBarEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					for (int i = 0, count = m_aEventSinkHelpers.Count; i < count; i++)
					{
						_DCommandBarsFrameEvents_SinkHelper sinkHelper = (_DCommandBarsFrameEvents_SinkHelper)m_aEventSinkHelpers[i];
						if ((sinkHelper.m_CustomizationAddToolBarDelegate != null) && (sinkHelper.m_CustomizationAddToolBarDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							// Unadvise is called on the shared connection point, which stays
							// non-null here because the list is non-null.
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a CustomizationDeleteToolBar handler through its own sink and cookie.
		/// </summary>
		public void add_CustomizationDeleteToolBar(_DCommandBarsFrameEvents_CustomizationDeleteToolBarEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DCommandBarsFrameEvents_SinkHelper sinkHelper = new _DCommandBarsFrameEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_CustomizationDeleteToolBarDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// <para>Supports the COM component infrastructure.</para>
		/// </summary>
		public void remove_CustomizationDeleteToolBar(_DCommandBarsFrameEvents_CustomizationDeleteToolBarEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					for (int i = 0, count = m_aEventSinkHelpers.Count; i < count; i++)
					{
						_DCommandBarsFrameEvents_SinkHelper sinkHelper = (_DCommandBarsFrameEvents_SinkHelper)m_aEventSinkHelpers[i];
						if ((sinkHelper.m_CustomizationDeleteToolBarDelegate != null) && (sinkHelper.m_CustomizationDeleteToolBarDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (count == 1)
							{
								// After teardown a later add finds m_ConnectionPoint null, so it
								// calls Init and asks the container for the connection point
								// again.
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a ControlNotify handler. A failing Advise leaves no trace of this handler in
		/// the list.
		/// </summary>
		public void add_ControlNotify(_DCommandBarsFrameEvents_ControlNotifyEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DCommandBarsFrameEvents_SinkHelper sinkHelper = new _DCommandBarsFrameEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_ControlNotifyDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// <para>Supports the COM component infrastructure.</para>
		/// </summary>
		public void remove_ControlNotify(_DCommandBarsFrameEvents_ControlNotifyEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					for (int i = 0, count = m_aEventSinkHelpers.Count; i < count; i++)
					{
						_DCommandBarsFrameEvents_SinkHelper sinkHelper = (_DCommandBarsFrameEvents_SinkHelper)m_aEventSinkHelpers[i];
						// Follows the same rules as the other remove methods: first equal delegate
						// wins, and null or missing handlers are ignored.
						if ((sinkHelper.m_ControlNotifyDelegate != null) && (sinkHelper.m_ControlNotifyDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Subscribes a GetActiveDocumentID handler with the shared lazy-connect, advise and append
		/// steps.
		/// </summary>
		public void add_GetActiveDocumentID(_DCommandBarsFrameEvents_GetActiveDocumentIDEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DCommandBarsFrameEvents_SinkHelper sinkHelper = new _DCommandBarsFrameEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_GetActiveDocumentIDDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// <para>Supports the COM component infrastructure.</para>
		/// </summary>
		public void remove_GetActiveDocumentID(_DCommandBarsFrameEvents_GetActiveDocumentIDEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					for (int i = 0, count = m_aEventSinkHelpers.Count; i < count; i++)
					{
						_DCommandBarsFrameEvents_SinkHelper sinkHelper = (_DCommandBarsFrameEvents_SinkHelper)m_aEventSinkHelpers[i];
						if ((sinkHelper.m_GetActiveDocumentIDDelegate != null) && (sinkHelper.m_GetActiveDocumentIDDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							// Removing the last GetActiveDocumentID handler tears the connection
							// down only if no sink for any other event remains.
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Subscribes an OLEStartDrag handler through a new sink advised on the shared connection
		/// point.
		/// </summary>
		public void add_OLEStartDrag(_DCommandBarsFrameEvents_OLEStartDragEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DCommandBarsFrameEvents_SinkHelper sinkHelper = new _DCommandBarsFrameEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_OLEStartDragDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// <para>Supports the COM component infrastructure.</para>
		/// </summary>
		public void remove_OLEStartDrag(_DCommandBarsFrameEvents_OLEStartDragEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					for (int i = 0, count = m_aEventSinkHelpers.Count; i < count; i++)
					{
						_DCommandBarsFrameEvents_SinkHelper sinkHelper = (_DCommandBarsFrameEvents_SinkHelper)m_aEventSinkHelpers[i];
						if ((sinkHelper.m_OLEStartDragDelegate != null) && (sinkHelper.m_OLEStartDragDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							// The sink was already removed from the list, so the list no longer
							// has this sink even if Unadvise throws.
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Subscribes an OLECompleteDrag handler. Like every add method, it takes the lock before
		/// touching either lazy field.
		/// </summary>
		public void add_OLECompleteDrag(_DCommandBarsFrameEvents_OLECompleteDragEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DCommandBarsFrameEvents_SinkHelper sinkHelper = new _DCommandBarsFrameEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_OLECompleteDragDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// <para>Supports the COM component infrastructure.</para>
		/// </summary>
		public void remove_OLECompleteDrag(_DCommandBarsFrameEvents_OLECompleteDragEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					for (int i = 0, count = m_aEventSinkHelpers.Count; i < count; i++)
					{
						_DCommandBarsFrameEvents_SinkHelper sinkHelper = (_DCommandBarsFrameEvents_SinkHelper)m_aEventSinkHelpers[i];
						if ((sinkHelper.m_OLECompleteDragDelegate != null) && (sinkHelper.m_OLECompleteDragDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							// For example, if OLECompleteDrag holds the only sink, count is 1
							// here, and this removal releases the connection point and clears the
							// list.
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Stores the event source. The cast throws InvalidCastException at once if the object does
		/// not expose IConnectionPointContainer. No connection is made until the first add call.
		/// </summary>
		public _DCommandBarsFrameEvents_EventProvider(Object container)
		{
			m_ConnectionPointContainer = (IConnectionPointContainer)container;
		}

		/// <summary>
		/// Runs the type's finalization logic now instead of waiting for the garbage collector,
		/// then tells the collector not to finalize this object later.
		/// </summary>
		public void Dispose()
		{
			// C# cannot call Finalize directly, so the non-public instance method named Finalize
			// is looked up by reflection and invoked with no arguments.
			typeof(_DCommandBarsFrameEvents_EventProvider).GetMethod("Finalize", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(this, null);
			// Reached only if the invoke returned normally. If it threw, finalization stays
			// registered and the collector still runs it later.
			GC.SuppressFinalize(this);
		}
	}
}
