/*
 * Lets managed code subscribe to the events of a COM object by turning delegate add and remove
 * calls into connection-point Advise and Unadvise calls. The constructor keeps the object as a
 * connection point container. The first add_ call finds the connection point for one interface id.
 * Each add_ then advises a new sink helper, records the returned cookie and the delegate, and
 * keeps the helper in a list shared by every event kind. Each remove_ unadvises the first matching
 * helper, and removing the last one releases the connection point so a later add_ starts over. All
 * add and remove calls lock on the instance.
 */
namespace GalriTo
{
	using System.Collections;
	using System.Runtime.InteropServices;
	using System;
	using System.Runtime.InteropServices.ComTypes;
	
	// Designed class: Batch
	internal sealed partial class __Batch_EventProvider:__Batch_Event, IDisposable
	{
		/// <summary>
		/// Cast from the object handed to the constructor and used only by Init to look up the
		/// connection point.
		/// </summary>
		private IConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// One entry per advised sink, whatever its event kind. It stays null until the first add_
		/// and is reset to null when the last sink is removed, so callers check for null before
		/// reading it.
		/// </summary>
		private ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Null both before the first add_ and after the last remove_. The add_ methods use null as
		/// the signal to call Init again.
		/// </summary>
		private IConnectionPoint m_ConnectionPoint;
		
		// Constructor
		public __Batch_EventProvider(object pRCW)
		{
			// The cast throws InvalidCastException here, at construction, if the object does not
			// implement IConnectionPointContainer, rather than on the first subscription.
			this.m_ConnectionPointContainer = (IConnectionPointContainer) pRCW;
		}
		
		// Initialize connection point
		private void  Init()
		{
			IConnectionPoint pCP = null;
			// The interface id whose connection point is requested from the container; the byte
			// order follows the Guid(byte[]) constructor.
			Guid _DBatchEvents_GUID = new Guid(new byte[]{(byte) 189, (byte) 95, (byte) 235, (byte) 248, (byte) 107, (byte) 79, (byte) 41, (byte) 67, (byte) 183, (byte) 133, (byte) 197, (byte) 78, (byte) 3, (byte) 163, (byte) 236, (byte) 235});
			
			// FindConnectionPoint reports failure by throwing a COMException, so an object without
			// this interface makes the add_ call fail before any sink is created.
			m_ConnectionPointContainer.FindConnectionPoint(ref _DBatchEvents_GUID, out pCP);
			m_ConnectionPoint = (IConnectionPoint) pCP;
			// A fresh list is made each time Init runs, which matches the moment m_ConnectionPoint
			// goes from null to set, so the two fields are filled and cleared together.
			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}
		
		// Event support for interface DBatchEvents
		public void  add_Resize(__Batch_ResizeEventHandler handler)
		{
			// The lock covers the null check, Init, Advise and the list update, so two threads
			// cannot both see null and call Init twice.
			System.Threading.Monitor.Enter(this);
			try
			{
				// Init Event Connection Point
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				// Add Event Sink to Connection Point
				__Batch_SinkHelper EventSinkHelper = new __Batch_SinkHelper();
				int cookie = 0;
				// Advise registers the helper with the COM object and returns the cookie that
				// remove_Resize later needs for Unadvise. If Advise throws, the helper is never
				// added to the list and the lock is still released by the finally block.
				m_ConnectionPoint.Advise(EventSinkHelper, out cookie);
				EventSinkHelper.m_dwCookie = cookie;
				// Only this delegate field is set on the helper, so the remove_ methods for other
				// events skip it through their null checks.
				EventSinkHelper.m_ResizeDelegate = handler;
				// The same handler added twice gives two helpers with two cookies, and each
				// remove_Resize call removes only one of them.
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Removes at most one subscription: the first helper in the list whose Resize delegate
		/// equals the handler. A handler that was never added, or a list that was never created,
		/// leaves everything unchanged.
		/// </summary>
		public void  remove_Resize(__Batch_ResizeEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// Null before any add_ call or after the last sink was removed, in which case
				// there is nothing to unadvise.
				if (m_aEventSinkHelpers != null)
				{
					// The count is taken before RemoveAt, so count == 1 below means this helper
					// was the only one left of any event kind. The loop does not run on after a
					// removal because of the break, so the stale count never indexes past the end.
					int count = m_aEventSinkHelpers.Count;
					for (int index = 0; index < count; index++)
					{
						__Batch_SinkHelper EventSinkHelper = (__Batch_SinkHelper) m_aEventSinkHelpers[index];
						// Delegate.Equals compares target and method, so a new delegate built from
						// the same method and object matches the stored one.
						if (EventSinkHelper.m_ResizeDelegate != null && ((System.Delegate) EventSinkHelper.m_ResizeDelegate).Equals((System.Delegate) handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							// Uses the cookie that Advise returned for this helper, which stops
							// the COM object calling this sink.
							m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
							// Example: add Click handlers A and B, giving two helpers. Removing A
							// sees count 2 and keeps the connection point. Removing B sees count
							// 1, releases the connection point and nulls both fields, so the next
							// add_ call runs Init again.
							if (count == 1)
							{
								// Releases the runtime callable wrapper's reference to the
								// connection point. The field is nulled next so that it is not
								// used after release.
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							// Stops after the first match, so a handler added twice needs two
							// remove calls.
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
		
		// Event support for interface DBatchEvents
		public void  add_Click(__Batch_ClickEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// Init Event Connection Point
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				// Add Event Sink to Connection Point
				__Batch_SinkHelper EventSinkHelper = new __Batch_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(EventSinkHelper, out cookie);
				EventSinkHelper.m_dwCookie = cookie;
				EventSinkHelper.m_ClickDelegate = handler;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same steps as remove_Resize, but matching on the Click delegate field. The release at
		/// count == 1 counts helpers of every event kind, not only Click ones.
		/// </summary>
		public void  remove_Click(__Batch_ClickEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index = 0; index < count; index++)
					{
						__Batch_SinkHelper EventSinkHelper = (__Batch_SinkHelper) m_aEventSinkHelpers[index];
						// Helpers advised for other events have a null Click delegate and are
						// skipped.
						if (EventSinkHelper.m_ClickDelegate != null && ((System.Delegate) EventSinkHelper.m_ClickDelegate).Equals((System.Delegate) handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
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
		
		// Event support for interface DBatchEvents
		public void  add_DblClick(__Batch_DblClickEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// Init Event Connection Point
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				// Add Event Sink to Connection Point
				__Batch_SinkHelper EventSinkHelper = new __Batch_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(EventSinkHelper, out cookie);
				EventSinkHelper.m_dwCookie = cookie;
				// Puts the handler in the double-click field; the other add_ methods differ only
				// in which field they set.
				EventSinkHelper.m_DblClickDelegate = handler;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same removal and release steps as remove_Resize, matching on the DblClick delegate.
		/// </summary>
		public void  remove_DblClick(__Batch_DblClickEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index = 0; index < count; index++)
					{
						__Batch_SinkHelper EventSinkHelper = (__Batch_SinkHelper) m_aEventSinkHelpers[index];
						if (EventSinkHelper.m_DblClickDelegate != null && ((System.Delegate) EventSinkHelper.m_DblClickDelegate).Equals((System.Delegate) handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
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
		
		// Event support for interface DBatchEvents
		public void  add_KeyDown(__Batch_KeyDownEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// Init Event Connection Point
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				// Add Event Sink to Connection Point
				__Batch_SinkHelper EventSinkHelper = new __Batch_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(EventSinkHelper, out cookie);
				EventSinkHelper.m_dwCookie = cookie;
				EventSinkHelper.m_KeyDownDelegate = handler;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same removal and release steps as remove_Resize, matching on the KeyDown delegate.
		/// </summary>
		public void  remove_KeyDown(__Batch_KeyDownEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index = 0; index < count; index++)
					{
						__Batch_SinkHelper EventSinkHelper = (__Batch_SinkHelper) m_aEventSinkHelpers[index];
						if (EventSinkHelper.m_KeyDownDelegate != null && ((System.Delegate) EventSinkHelper.m_KeyDownDelegate).Equals((System.Delegate) handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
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
		
		// Event support for interface DBatchEvents
		public void  add_KeyPress(__Batch_KeyPressEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// Init Event Connection Point
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				// Add Event Sink to Connection Point
				__Batch_SinkHelper EventSinkHelper = new __Batch_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(EventSinkHelper, out cookie);
				EventSinkHelper.m_dwCookie = cookie;
				EventSinkHelper.m_KeyPressDelegate = handler;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same removal and release steps as remove_Resize, matching on the KeyPress delegate.
		/// </summary>
		public void  remove_KeyPress(__Batch_KeyPressEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index = 0; index < count; index++)
					{
						__Batch_SinkHelper EventSinkHelper = (__Batch_SinkHelper) m_aEventSinkHelpers[index];
						if (EventSinkHelper.m_KeyPressDelegate != null && ((System.Delegate) EventSinkHelper.m_KeyPressDelegate).Equals((System.Delegate) handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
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
		
		// Event support for interface DBatchEvents
		public void  add_KeyUp(__Batch_KeyUpEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// Init Event Connection Point
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				// Add Event Sink to Connection Point
				__Batch_SinkHelper EventSinkHelper = new __Batch_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(EventSinkHelper, out cookie);
				EventSinkHelper.m_dwCookie = cookie;
				EventSinkHelper.m_KeyUpDelegate = handler;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same removal and release steps as remove_Resize, matching on the KeyUp delegate.
		/// </summary>
		public void  remove_KeyUp(__Batch_KeyUpEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index = 0; index < count; index++)
					{
						__Batch_SinkHelper EventSinkHelper = (__Batch_SinkHelper) m_aEventSinkHelpers[index];
						if (EventSinkHelper.m_KeyUpDelegate != null && ((System.Delegate) EventSinkHelper.m_KeyUpDelegate).Equals((System.Delegate) handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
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
		
		// Event support for interface DBatchEvents
		public void  add_MouseDown(__Batch_MouseDownEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// Init Event Connection Point
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				// Add Event Sink to Connection Point
				__Batch_SinkHelper EventSinkHelper = new __Batch_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(EventSinkHelper, out cookie);
				EventSinkHelper.m_dwCookie = cookie;
				EventSinkHelper.m_MouseDownDelegate = handler;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same removal and release steps as remove_Resize, matching on the MouseDown delegate.
		/// </summary>
		public void  remove_MouseDown(__Batch_MouseDownEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index = 0; index < count; index++)
					{
						__Batch_SinkHelper EventSinkHelper = (__Batch_SinkHelper) m_aEventSinkHelpers[index];
						if (EventSinkHelper.m_MouseDownDelegate != null && ((System.Delegate) EventSinkHelper.m_MouseDownDelegate).Equals((System.Delegate) handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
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
		
		// Event support for interface DBatchEvents
		public void  add_MouseMove(__Batch_MouseMoveEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// Init Event Connection Point
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				// Add Event Sink to Connection Point
				__Batch_SinkHelper EventSinkHelper = new __Batch_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(EventSinkHelper, out cookie);
				EventSinkHelper.m_dwCookie = cookie;
				EventSinkHelper.m_MouseMoveDelegate = handler;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same removal and release steps as remove_Resize, matching on the MouseMove delegate.
		/// </summary>
		public void  remove_MouseMove(__Batch_MouseMoveEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index = 0; index < count; index++)
					{
						__Batch_SinkHelper EventSinkHelper = (__Batch_SinkHelper) m_aEventSinkHelpers[index];
						if (EventSinkHelper.m_MouseMoveDelegate != null && ((System.Delegate) EventSinkHelper.m_MouseMoveDelegate).Equals((System.Delegate) handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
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
		
		// Event support for interface DBatchEvents
		public void  add_MouseUp(__Batch_MouseUpEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// Init Event Connection Point
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				// Add Event Sink to Connection Point
				__Batch_SinkHelper EventSinkHelper = new __Batch_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(EventSinkHelper, out cookie);
				EventSinkHelper.m_dwCookie = cookie;
				EventSinkHelper.m_MouseUpDelegate = handler;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same removal and release steps as remove_Resize, matching on the MouseUp delegate.
		/// </summary>
		public void  remove_MouseUp(__Batch_MouseUpEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index = 0; index < count; index++)
					{
						__Batch_SinkHelper EventSinkHelper = (__Batch_SinkHelper) m_aEventSinkHelpers[index];
						if (EventSinkHelper.m_MouseUpDelegate != null && ((System.Delegate) EventSinkHelper.m_MouseUpDelegate).Equals((System.Delegate) handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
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
		/// Calls UnadviseAll and then suppresses finalization. Unlike the add_ and remove_ methods,
		/// it does not take the instance lock itself.
		/// </summary>
		public void  Dispose()
		{
			UnadviseAll();
			// Tells the garbage collector not to run a finalizer for this object, because Dispose
			// has already been called.
			System.GC.SuppressFinalize(this);
		}
	}
}
