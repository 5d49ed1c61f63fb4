/*
 * Bridges COM connection-point events to .NET delegates. Each sink helper class implements a COM
 * event interface by forwarding each incoming call to the delegate field for that event, and does
 * nothing when that field is null. The event provider wraps an object cast to
 * IConnectionPointContainer. Adding a handler finds the connection point on first use, creates a
 * fresh sink holding just that delegate, advises it and keeps the returned cookie. Removing a
 * handler finds the first sink whose delegate equals it, unadvises it by cookie, and releases the
 * connection point once the last tracked sink is gone, all under a lock on the provider.
 */
namespace XtremeCommandBars {

	using System.Runtime.InteropServices;
	using System.Reflection;
	using System;
	
	/// <summary>
	/// Helper class containing Sink helper functionality.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden), ClassInterface(ClassInterfaceType.None)]
	public sealed class _DCommandBarsFrameEvents_SinkHelper : _DCommandBarsFrameEvents
	{
		/// <summary>
		/// Each delegate field is invoked by the interface method of the same event name; a field
		/// left null makes that event a no-op for this sink. The fields are public so they can be
		/// assigned after construction.
		/// </summary>
		public _DCommandBarsFrameEvents_ExecuteEventHandler m_ExecuteDelegate;

		public _DCommandBarsFrameEvents_UpdateEventHandler m_UpdateDelegate;

		public _DCommandBarsFrameEvents_ResizeEventHandler m_ResizeDelegate;

		public _DCommandBarsFrameEvents_GetClientBordersWidthEventHandler m_GetClientBordersWidthDelegate;

		public _DCommandBarsFrameEvents_ControlSelectedEventHandler m_ControlSelectedDelegate;

		public _DCommandBarsFrameEvents_InitCommandsPopupEventHandler m_InitCommandsPopupDelegate;

		public _DCommandBarsFrameEvents_ResizeClientEventHandler m_ResizeClientDelegate;

		public _DCommandBarsFrameEvents_SpecialColorChangedEventHandler m_SpecialColorChangedDelegate;

		public _DCommandBarsFrameEvents_RepositionAlignedControlsEventHandler m_RepositionAlignedControlsDelegate;

		public _DCommandBarsFrameEvents_CustomizationEventHandler m_CustomizationDelegate;

		public _DCommandBarsFrameEvents_ToolBarVisibleChangedEventHandler m_ToolBarVisibleChangedDelegate;

		public _DCommandBarsFrameEvents_ControlRButtonUpEventHandler m_ControlRButtonUpDelegate;

		public _DCommandBarsFrameEvents_CustomizationDoneEventHandler m_CustomizationDoneDelegate;

		public _DCommandBarsFrameEvents_CommandBarKeyDownEventHandler m_CommandBarKeyDownDelegate;

		public _DCommandBarsFrameEvents_ToolBarContextMenuEventHandler m_ToolBarContextMenuDelegate;

		public _DCommandBarsFrameEvents_TrackingModeChangedEventHandler m_TrackingModeChangedDelegate;

		public _DCommandBarsFrameEvents_CustomizationResetToolBarEventHandler m_CustomizationResetToolBarDelegate;

		public _DCommandBarsFrameEvents_CustomizationAddToolBarEventHandler m_CustomizationAddToolBarDelegate;

		public _DCommandBarsFrameEvents_CustomizationDeleteToolBarEventHandler m_CustomizationDeleteToolBarDelegate;

		public _DCommandBarsFrameEvents_ControlNotifyEventHandler m_ControlNotifyDelegate;

		public _DCommandBarsFrameEvents_GetActiveDocumentIDEventHandler m_GetActiveDocumentIDDelegate;

		public _DCommandBarsFrameEvents_OLEStartDragEventHandler m_OLEStartDragDelegate;

		public _DCommandBarsFrameEvents_OLECompleteDragEventHandler m_OLECompleteDragDelegate;

		// The connection point cookie.
		public int m_dwCookie;

		/// <summary>
		/// Starts with cookie 0 and every delegate null, so a new sink ignores all events until a
		/// field is assigned.
		/// </summary>
		internal _DCommandBarsFrameEvents_SinkHelper()
		{
			this.m_dwCookie = 0;
			this.m_ExecuteDelegate = null;
			this.m_UpdateDelegate = null;
			this.m_ResizeDelegate = null;
			this.m_GetClientBordersWidthDelegate = null;
			this.m_ControlSelectedDelegate = null;
			this.m_InitCommandsPopupDelegate = null;
			this.m_ResizeClientDelegate = null;
			this.m_SpecialColorChangedDelegate = null;
			this.m_RepositionAlignedControlsDelegate = null;
			this.m_CustomizationDelegate = null;
			this.m_ToolBarVisibleChangedDelegate = null;
			this.m_ControlRButtonUpDelegate = null;
			this.m_CustomizationDoneDelegate = null;
			this.m_CommandBarKeyDownDelegate = null;
			this.m_ToolBarContextMenuDelegate = null;
			this.m_TrackingModeChangedDelegate = null;
			this.m_CustomizationResetToolBarDelegate = null;
			this.m_CustomizationAddToolBarDelegate = null;
			this.m_CustomizationDeleteToolBarDelegate = null;
			this.m_ControlNotifyDelegate = null;
			this.m_GetActiveDocumentIDDelegate = null;
			this.m_OLEStartDragDelegate = null;
			this.m_OLECompleteDragDelegate = null;
		}
		
		#region _DCommandBarsFrameEvents Members

		/// <summary>
		/// Every member below uses the same shape: check the field, invoke it with the arguments as
		/// received, otherwise return without doing anything. An exception thrown by the delegate
		/// propagates out of the method.
		/// </summary>
		public void Execute(CommandBarControl a)
		{
			if(this.m_ExecuteDelegate != null)
			{
				this.m_ExecuteDelegate(a);
				return;
			}
		}

		public void Update(CommandBarControl a)
		{
			if(this.m_UpdateDelegate != null)
			{
				this.m_UpdateDelegate(a);
				return;
			}
		}

		public void Resize()
		{
			if(this.m_ResizeDelegate != null)
			{
				this.m_ResizeDelegate();
				return;
			}
		}

		/// <summary>
		/// The four ref values reach the delegate by reference, so whatever it writes goes back to
		/// the caller; with no delegate they come back exactly as passed in.
		/// </summary>
		public void GetClientBordersWidth(ref int a, ref int b, ref int c, ref int d)
		{
			if(this.m_GetClientBordersWidthDelegate != null)
			{
				this.m_GetClientBordersWidthDelegate(ref a, ref b, ref c, ref d);
				return;
			}
		}

		public void ControlSelected(CommandBarControl a)
		{
			if(this.m_ControlSelectedDelegate != null)
			{
				this.m_ControlSelectedDelegate(a);
				return;
			}
		}

		public void InitCommandsPopup(CommandBar a)
		{
			if(this.m_InitCommandsPopupDelegate != null)
			{
				this.m_InitCommandsPopupDelegate(a);
				return;
			}
		}

		/// <summary>
		/// Unlike GetClientBordersWidth, the four values are passed by value here, so the handler
		/// cannot send changes back through them.
		/// </summary>
		public void ResizeClient(int a, int b, int c, int d)
		{
			if(this.m_ResizeClientDelegate != null)
			{
				this.m_ResizeClientDelegate(a, b, c, d);
				return;
			}
		}

		public void SpecialColorChanged()
		{
			if(this.m_SpecialColorChangedDelegate != null)
			{
				this.m_SpecialColorChangedDelegate();
				return;
			}
		}

		/// <summary>
		/// As with GetClientBordersWidth, the ref arguments are in/out: the handler's assignments
		/// are what the caller sees afterward.
		/// </summary>
		public void RepositionAlignedControls(ref int a, ref int b, ref int c, ref int d)
		{
			if(this.m_RepositionAlignedControlsDelegate != null)
			{
				this.m_RepositionAlignedControlsDelegate(ref a, ref b, ref c, ref d);
				return;
			}
		}

		public void Customization(CustomizeOptions a)
		{
			if(this.m_CustomizationDelegate != null)
			{
				this.m_CustomizationDelegate(a);
				return;
			}
		}

		public void ToolBarVisibleChanged(CommandBar a)
		{
			if(this.m_ToolBarVisibleChangedDelegate != null)
			{
				this.m_ToolBarVisibleChangedDelegate(a);
				return;
			}
		}

		public void ControlRButtonUp(CommandBarControl a)
		{
			if(this.m_ControlRButtonUpDelegate != null)
			{
				this.m_ControlRButtonUpDelegate(a);
				return;
			}
		}

		public void CustomizationDone()
		{
			if(this.m_CustomizationDoneDelegate != null)
			{
				this.m_CustomizationDoneDelegate();
				return;
			}
		}

		/// <summary>
		/// b is passed by reference so the handler can change it for the caller; c goes by value.
		/// </summary>
		public void CommandBarKeyDown(CommandBar a, ref int b, short c)
		{
			if(this.m_CommandBarKeyDownDelegate != null)
			{
				this.m_CommandBarKeyDownDelegate(a, ref b, c);
				return;
			}
		}

		public void ToolBarContextMenu(CommandBar a, CommandBar b)
		{
			if(this.m_ToolBarContextMenuDelegate != null)
			{
				this.m_ToolBarContextMenuDelegate(a, b);
				return;
			}
		}

		public void TrackingModeChanged(CommandBar a, bool b)
		{
			if(this.m_TrackingModeChangedDelegate != null)
			{
				this.m_TrackingModeChangedDelegate(a, b);
				return;
			}
		}

		public void CustomizationResetToolBar(CommandBar a)
		{
			if(this.m_CustomizationResetToolBarDelegate != null)
			{
				this.m_CustomizationResetToolBarDelegate(a);
				return;
			}
		}

		public void CustomizationAddToolBar(CommandBar a)
		{
			if(this.m_CustomizationAddToolBarDelegate != null)
			{
				this.m_CustomizationAddToolBarDelegate(a);
				return;
			}
		}

		public void CustomizationDeleteToolBar(CommandBar a)
		{
			if(this.m_CustomizationDeleteToolBarDelegate != null)
			{
				this.m_CustomizationDeleteToolBarDelegate(a);
				return;
			}
		}

		/// <summary>
		/// d is the only by-reference argument, which lets the handler return a value; a, b and c
		/// are passed through as received.
		/// </summary>
		public void ControlNotify(CommandBarControl a, int b, object c, ref object d)
		{
			if(this.m_ControlNotifyDelegate != null)
			{
				this.m_ControlNotifyDelegate(a, b, c, ref d);
				return;
			}
		}

		/// <summary>
		/// a reaches the caller changed only if a handler is attached and assigns it.
		/// </summary>
		public void GetActiveDocumentID(ref int a)
		{
			if(this.m_GetActiveDocumentIDDelegate != null)
			{
				this.m_GetActiveDocumentIDDelegate(ref a);
				return;
			}
		}

		/// <summary>
		/// Both the DataObject reference and the int are by reference, so a handler can replace
		/// either and the caller receives the replacement.
		/// </summary>
		public void OLEStartDrag(ref DataObject a, ref int b)
		{
			if(this.m_OLEStartDragDelegate != null)
			{
				this.m_OLEStartDragDelegate(ref a, ref b);
				return;
			}
		}

		/// <summary>
		/// With no handler attached, a is returned unchanged.
		/// </summary>
		public void OLECompleteDrag(ref int a)
		{
			if(this.m_OLECompleteDragDelegate != null)
			{
				this.m_OLECompleteDragDelegate(ref a);
				return;
			}
		}

		#endregion
	}

	/// <summary>
	/// Helper class containing Sink helper functionality.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden), ClassInterface(ClassInterfaceType.None)]
	public sealed class IKeyBindingsEvents_SinkHelper : IKeyBindingsEvents
	{
		/// <summary>
		/// The event provider below sets one of these three fields per sink instance, so a call for
		/// either of the other two events reaches a null field and is ignored.
		/// </summary>
		public IKeyBindingsEvents_BeforeTranslateEventHandler m_BeforeTranslateDelegate;

		public IKeyBindingsEvents_BeforeAddEventHandler m_BeforeAddDelegate;

		public IKeyBindingsEvents_BeforeRemoveEventHandler m_BeforeRemoveDelegate;

		// The connection point cookie.
		public int m_dwCookie;

		/// <summary>
		/// Cookie 0 and null delegates until the provider's add accessor fills them in after
		/// Advise.
		/// </summary>
		internal IKeyBindingsEvents_SinkHelper()
		{
			this.m_dwCookie = 0;
			this.m_BeforeTranslateDelegate = null;
			this.m_BeforeAddDelegate = null;
			this.m_BeforeRemoveDelegate = null;
		}
		
		#region IKeyBindingsEvents Members

		/// <summary>
		/// b is by reference, so the handler's assignment is what the caller receives.
		/// </summary>
		public void BeforeTranslate(int a, ref object b)
		{
			if(this.m_BeforeTranslateDelegate != null)
			{
				this.m_BeforeTranslateDelegate(a, ref b);
				return;
			}
		}

		/// <summary>
		/// d is the one by-reference argument; a, b and c are passed by value.
		/// </summary>
		public void BeforeAdd(int a, int b, int c, ref object d)
		{
			if(this.m_BeforeAddDelegate != null)
			{
				this.m_BeforeAddDelegate(a, b, c, ref d);
				return;
			}
		}

		/// <summary>
		/// Same argument shape as BeforeAdd, forwarded to its own delegate field.
		/// </summary>
		public void BeforeRemove(int a, int b, int c, ref object d)
		{
			if(this.m_BeforeRemoveDelegate != null)
			{
				this.m_BeforeRemoveDelegate(a, b, c, ref d);
				return;
			}
		}

		#endregion
	}
	
	/// <summary>
	/// Event provider class.
	/// </summary>
	internal sealed partial class IKeyBindingsEvents_EventProvider : IKeyBindingsEvents_Event, IDisposable
	{
		/// <summary>
		/// Set once by the constructor; Init queries it for the connection point whenever
		/// m_ConnectionPoint is null.
		/// </summary>
		private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;

		/// <summary>
		/// One sink per added handler, in add order and across all three events. It becomes null
		/// after the last sink is removed and is recreated by Init on the next add.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;

		/// <summary>
		/// Null before the first add and again after the last remove; the add accessors test it to
		/// decide whether Init must run.
		/// </summary>
		private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

		// Finds and initializes the connection point.
		private void Init()
		{
			System.Runtime.InteropServices.ComTypes.IConnectionPoint pCP = null;
			// Interface ID passed to FindConnectionPoint to select which connection point of the
			// container to use.
			Guid tmp_guid = new Guid(new byte[] { 0x16, 0x7B, 0x0A, 0x38, 0xE8, 0x7B, 0xEC, 0x42, 0x87, 0x0C, 0x88, 0x49, 0xF5, 0x54, 0x0F, 0x14 });
			this.m_ConnectionPointContainer.FindConnectionPoint(ref tmp_guid, out pCP);
			this.m_ConnectionPoint = pCP;
			// Replacing the list is sound because Init runs only while m_ConnectionPoint is null,
			// which means no sinks are currently tracked.
			this.m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		#region IKeyBindingsEvents_Event Members

		public event IKeyBindingsEvents_BeforeTranslateEventHandler BeforeTranslate
		{
			add
			{
				lock(this)
				{
					// The first subscriber, or the first one after all were removed, triggers
					// Init.
					if(this.m_ConnectionPoint == null)
						this.Init();

					IKeyBindingsEvents_SinkHelper sinkHelper = new IKeyBindingsEvents_SinkHelper();
					int cookie = 0;
					// Advise registers the new sink with the source and returns the cookie needed
					// later for Unadvise. If Advise throws, the sink is never added to the list.
					this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
					sinkHelper.m_dwCookie = cookie;
					// The delegate is stored after Advise, so an event raised in between reaches a
					// sink whose field is still null and is dropped.
					sinkHelper.m_BeforeTranslateDelegate = value;
					this.m_aEventSinkHelpers.Add(sinkHelper);
				}
			}
			remove
			{
				lock(this)
				{
					// Null when nothing has been added or all sinks were removed; removing a
					// handler then does nothing.
					if(this.m_aEventSinkHelpers != null)
					{
						int count = this.m_aEventSinkHelpers.Count;
						// Scans in add order and stops at the first sink whose delegate equals
						// value, so a handler added twice needs two removes. Sinks for other
						// events have a null field here and are skipped.
						for(int i = 0; i < count; ++i)
						{
							IKeyBindingsEvents_SinkHelper sinkHelper = (IKeyBindingsEvents_SinkHelper)this.m_aEventSinkHelpers[i];
							if(sinkHelper.m_BeforeTranslateDelegate != null && sinkHelper.m_BeforeTranslateDelegate.Equals(value))
							{
								this.m_aEventSinkHelpers.RemoveAt(i);
								this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								// count holds the size before RemoveAt, so 1 means the list is now
								// empty. For example, with two sinks, removing one sees count 2
								// and keeps the connection point.
								if(count == 1)
								{
									// Once the last sink is gone, the connection point's COM
									// reference is released and both fields are reset so the next
									// add starts over through Init.
									System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
									this.m_ConnectionPoint = null;
									this.m_aEventSinkHelpers = null;
								}
								break;
							}
						}
					}
				}
			}
		}

		/// <summary>
		/// Same scheme as BeforeTranslate, storing the delegate in m_BeforeAddDelegate. The shared
		/// list and connection point mean that removing the last BeforeAdd handler while
		/// BeforeTranslate handlers remain keeps the connection alive.
		/// </summary>
		public event IKeyBindingsEvents_BeforeAddEventHandler BeforeAdd
		{
			add
			{
				lock(this)
				{
					if(this.m_ConnectionPoint == null)
						this.Init();

					IKeyBindingsEvents_SinkHelper sinkHelper = new IKeyBindingsEvents_SinkHelper();
					int cookie = 0;
					this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
					sinkHelper.m_dwCookie = cookie;
					sinkHelper.m_BeforeAddDelegate = value;
					this.m_aEventSinkHelpers.Add(sinkHelper);
				}
			}
			remove
			{
				lock(this)
				{
					if(this.m_aEventSinkHelpers != null)
					{
						int count = this.m_aEventSinkHelpers.Count;
						for(int i = 0; i < count; ++i)
						{
							IKeyBindingsEvents_SinkHelper sinkHelper = (IKeyBindingsEvents_SinkHelper)this.m_aEventSinkHelpers[i];
							// A match needs this event's field to equal value, so a
							// BeforeTranslate sink holding the same delegate instance is not
							// removed here.
							if(sinkHelper.m_BeforeAddDelegate != null && sinkHelper.m_BeforeAddDelegate.Equals(value))
							{
								this.m_aEventSinkHelpers.RemoveAt(i);
								this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								if(count == 1)
								{
									System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
									this.m_ConnectionPoint = null;
									this.m_aEventSinkHelpers = null;
								}
								break;
							}
						}
					}
				}
			}
		}

		/// <summary>
		/// Same add/remove scheme again, keyed on m_BeforeRemoveDelegate.
		/// </summary>
		public event IKeyBindingsEvents_BeforeRemoveEventHandler BeforeRemove
		{
			add
			{
				lock(this)
				{
					if(this.m_ConnectionPoint == null)
						this.Init();

					IKeyBindingsEvents_SinkHelper sinkHelper = new IKeyBindingsEvents_SinkHelper();
					int cookie = 0;
					this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
					sinkHelper.m_dwCookie = cookie;
					sinkHelper.m_BeforeRemoveDelegate = value;
					this.m_aEventSinkHelpers.Add(sinkHelper);
				}
			}
			remove
			{
				lock(this)
				{
					if(this.m_aEventSinkHelpers != null)
					{
						int count = this.m_aEventSinkHelpers.Count;
						for(int i = 0; i < count; ++i)
						{
							IKeyBindingsEvents_SinkHelper sinkHelper = (IKeyBindingsEvents_SinkHelper)this.m_aEventSinkHelpers[i];
							if(sinkHelper.m_BeforeRemoveDelegate != null && sinkHelper.m_BeforeRemoveDelegate.Equals(value))
							{
								this.m_aEventSinkHelpers.RemoveAt(i);
								this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								// As in the other remove accessors, count 1 means the removed sink
								// was the last one of any event.
								if(count == 1)
								{
									System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
									this.m_ConnectionPoint = null;
									this.m_aEventSinkHelpers = null;
								}
								break;
							}
						}
					}
				}
			}
		}

		#endregion
		
		#region Constructor and destructor
		
		/// <summary>
		/// pUnk must implement IConnectionPointContainer or the cast throws InvalidCastException;
		/// no connection is made until a handler is added.
		/// </summary>
		public IKeyBindingsEvents_EventProvider(object pUnk)
		{
			this.m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)pUnk;
		}

		#endregion

		#region IDisposable Members

		public void Dispose()
		{
			// Invoking the virtual Finalize through reflection dispatches to this instance's
			// override if the type has one. GC.SuppressFinalize afterward keeps the runtime from
			// running it a second time.
			typeof(object).GetMethod("Finalize", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(this, null);
			GC.SuppressFinalize(this);
		}

		#endregion
	}
}
