/*
 * Connects .NET delegates to the COM connection-point events of a container object for nine
 * events: Resize, Click, DblClick, KeyDown, KeyPress, KeyUp, MouseDown, MouseMove and MouseUp. On
 * first use, each add_ method calls Init to find the connection point. It then advises a new sink
 * helper, stores the returned cookie and the handler in that helper, and keeps the helper in a
 * list. Each remove_ method unadvises the first helper whose delegate for that event equals the
 * handler. When that helper was the last one, it releases the connection point and drops the list,
 * so the next add runs Init again. Every add and remove call locks on the instance, and Dispose
 * hands off to UnadviseAll.
 */
namespace GalriTo
{
    using System;

    internal sealed partial class __AuthReport_EventProvider : __AuthReport_Event, IDisposable
    {
        /// <summary>
        /// Set once by the constructor and kept for the object's lifetime, so Init can look up the
        /// connection point again after a full release.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one sink helper per successful add call, in order of addition. It is null before
        /// the first add and again after the last helper is removed. Init sets it together with the
        /// connection point, and the final remove clears both.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null until the first add, and set back to null when the last helper is removed. The add
        /// methods use this null check, not the list, to decide whether Init must run.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Each call advises a fresh helper, so adding the same handler twice gives two separate
        /// COM subscriptions, each with its own cookie, and it takes two remove_Resize calls to
        /// undo both.
        /// </summary>
        public void add_Resize(__AuthReport_ResizeEventHandler handler)
        {
            // Locks on this instance, so any other code that locks on the same object also waits
            // here. The finally block guarantees the lock is released even when Init or Advise
            // throws.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Lazy set-up: the first add after construction, or after the last remove, finds
                // the connection point and creates a new empty list.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __AuthReport_SinkHelper item = new __AuthReport_SinkHelper();
                int pdwCookie = 0;
                // Advise hands the helper to the COM source and returns the cookie needed later by
                // Unadvise. If Advise throws, the lines below are skipped and the helper is never
                // stored in the list.
                this.m_ConnectionPoint.Advise(item, out pdwCookie);
                item.m_dwCookie = pdwCookie;
                // Only the Resize delegate field is filled, so this helper is matched only by
                // remove_Resize and never by the other remove_ methods.
                item.m_ResizeDelegate = handler;
                // The helper is stored only after Advise succeeds, so every list entry has a valid
                // cookie to unadvise.
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Follows the same steps as add_Resize, but stores the handler in the helper's Click
        /// field.
        /// </summary>
        public void add_Click(__AuthReport_ClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __AuthReport_SinkHelper item = new __AuthReport_SinkHelper();
                int pdwCookie = 0;
                // The cookie is written to the helper before it is listed, because remove_Click
                // passes it to Unadvise.
                this.m_ConnectionPoint.Advise(item, out pdwCookie);
                item.m_dwCookie = pdwCookie;
                item.m_ClickDelegate = handler;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Each DblClick handler gets its own helper and its own advised connection.
        /// </summary>
        public void add_DblClick(__AuthReport_DblClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __AuthReport_SinkHelper item = new __AuthReport_SinkHelper();
                int pdwCookie = 0;
                this.m_ConnectionPoint.Advise(item, out pdwCookie);
                item.m_dwCookie = pdwCookie;
                // Only the DblClick field is set, so remove_DblClick is the only remover that can
                // match this helper.
                item.m_DblClickDelegate = handler;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Follows the add pattern. The lock makes the null check and Init atomic, so two threads
        /// adding at once cannot both run Init.
        /// </summary>
        public void add_KeyDown(__AuthReport_KeyDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __AuthReport_SinkHelper item = new __AuthReport_SinkHelper();
                int pdwCookie = 0;
                this.m_ConnectionPoint.Advise(item, out pdwCookie);
                item.m_dwCookie = pdwCookie;
                // Stores the KeyDown handler. The other delegate fields of this helper stay unset,
                // so the other remove_ methods skip it.
                item.m_KeyDownDelegate = handler;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a KeyPress handler through its own advised sink helper.
        /// </summary>
        public void add_KeyPress(__AuthReport_KeyPressEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __AuthReport_SinkHelper item = new __AuthReport_SinkHelper();
                int pdwCookie = 0;
                // Advise uses the connection point that the check above ensures is not null.
                this.m_ConnectionPoint.Advise(item, out pdwCookie);
                item.m_dwCookie = pdwCookie;
                item.m_KeyPressDelegate = handler;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a KeyUp handler. Helpers for all events share the single list and connection
        /// point.
        /// </summary>
        public void add_KeyUp(__AuthReport_KeyUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __AuthReport_SinkHelper item = new __AuthReport_SinkHelper();
                int pdwCookie = 0;
                this.m_ConnectionPoint.Advise(item, out pdwCookie);
                item.m_dwCookie = pdwCookie;
                // The KeyUp field is the only one set on this helper.
                item.m_KeyUpDelegate = handler;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a MouseDown handler through the same lazy-init-then-advise sequence.
        /// </summary>
        public void add_MouseDown(__AuthReport_MouseDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __AuthReport_SinkHelper item = new __AuthReport_SinkHelper();
                int pdwCookie = 0;
                this.m_ConnectionPoint.Advise(item, out pdwCookie);
                item.m_dwCookie = pdwCookie;
                // remove_MouseDown later finds this helper by comparing its MouseDown field with
                // the handler it is given.
                item.m_MouseDownDelegate = handler;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a MouseMove handler through the same steps as the other add_ methods.
        /// </summary>
        public void add_MouseMove(__AuthReport_MouseMoveEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __AuthReport_SinkHelper item = new __AuthReport_SinkHelper();
                int pdwCookie = 0;
                this.m_ConnectionPoint.Advise(item, out pdwCookie);
                item.m_dwCookie = pdwCookie;
                // Stores the handler in the MouseMove field, paired with the cookie set just
                // above.
                item.m_MouseMoveDelegate = handler;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a MouseUp handler through the same steps as the other add_ methods.
        /// </summary>
        public void add_MouseUp(__AuthReport_MouseUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __AuthReport_SinkHelper item = new __AuthReport_SinkHelper();
                int pdwCookie = 0;
                this.m_ConnectionPoint.Advise(item, out pdwCookie);
                item.m_dwCookie = pdwCookie;
                // Stores the MouseUp handler. The list entry added next is what remove_MouseUp
                // searches.
                item.m_MouseUpDelegate = handler;
                this.m_aEventSinkHelpers.Add(item);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Takes the event source object and nothing else. No connection point is looked up until
        /// the first add call.
        /// </summary>
        public __AuthReport_EventProvider(object container)
        {
            // An object that does not support IConnectionPointContainer makes this cast throw
            // InvalidCastException. A null container passes the cast, but the first add then fails
            // inside Init.
            this.m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer) container;
        }

        /// <summary>
        /// Unsubscribes every remaining helper through UnadviseAll. GC.SuppressFinalize stops the
        /// runtime from running a finalizer for this instance afterwards.
        /// </summary>
        public void Dispose()
        {
            this.UnadviseAll();
            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// Called only from the add_ methods while the lock is held and the connection point is
        /// null. It asks the container for the connection point of the event interface identified
        /// by the GUID below.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint ppCP = null;
            // The sixteen bytes are the GUID of the outgoing event interface. They are passed
            // as-is to FindConnectionPoint.
            Guid riid = new Guid(new byte[] { 
                0xd9, 0xac, 0xc1, 0xee, 0x25, 0x71, 0x57, 0x47, 0xa8, 0xc0, 0x79, 250, 0xf3, 0xea, 0xe0, 0x8a
             });
            
            // If the container does not offer this interface, FindConnectionPoint fails. The
            // failure then reaches the calling add method, which releases its lock in finally.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref riid, out ppCP);
            this.m_ConnectionPoint = (System.Runtime.InteropServices.ComTypes.IConnectionPoint) ppCP;
            // A new empty list is created on each Init, so helpers from before a full release are
            // never carried over.
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Does nothing if no helper has been added, or if no stored Resize delegate equals the
        /// handler. It removes at most one matching helper per call.
        /// </summary>
        public void remove_Resize(__AuthReport_ResizeEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // A null list means there are no subscriptions, or the last one was already
                // removed, so there is nothing to unadvise.
                if (this.m_aEventSinkHelpers != null)
                {
                    // The count is taken before any removal. Because the loop breaks right after
                    // its single RemoveAt, the count never goes stale inside the loop.
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            __AuthReport_SinkHelper helper1 = (__AuthReport_SinkHelper) this.m_aEventSinkHelpers[index];
                            // Delegate Equals compares target and method, so a new delegate made
                            // from the same method and object matches one added earlier. Helpers
                            // for other events have a null Resize field and are skipped.
                            if ((helper1.m_ResizeDelegate != null) && helper1.m_ResizeDelegate.Equals(handler))
                            {
                                // The entry is removed from the list before Unadvise. If Unadvise
                                // throws, the helper is already gone from the list but the lock is
                                // still released.
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(helper1.m_dwCookie);
                                // The check uses the count from before removal. For example, with
                                // count 1 the only helper has just been removed, so the connection
                                // point is released. With count 3 and a match at index 1, two
                                // helpers remain and the connection point is kept.
                                if (count <= 1)
                                {
                                    // ReleaseComObject lowers the runtime wrapper's reference
                                    // count. Both fields are then nulled together, so the next add
                                    // runs Init again.
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same search as remove_Resize, matching on the Click field.
        /// </summary>
        public void remove_Click(__AuthReport_ClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            __AuthReport_SinkHelper helper1 = (__AuthReport_SinkHelper) this.m_aEventSinkHelpers[index];
                            // Only helpers created by add_Click have a non-null Click field, so
                            // helpers for other events are skipped.
                            if ((helper1.m_ClickDelegate != null) && helper1.m_ClickDelegate.Equals(handler))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(helper1.m_dwCookie);
                                // Releases the connection point only when this helper was the last
                                // one of any event type in the shared list.
                                if (count <= 1)
                                {
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first helper whose DblClick delegate equals the handler. If there is no
        /// match, nothing changes.
        /// </summary>
        public void remove_DblClick(__AuthReport_DblClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            __AuthReport_SinkHelper helper1 = (__AuthReport_SinkHelper) this.m_aEventSinkHelpers[index];
                            if ((helper1.m_DblClickDelegate != null) && helper1.m_DblClickDelegate.Equals(handler))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                // Unadvise uses the cookie that Advise returned when this helper
                                // was added.
                                this.m_ConnectionPoint.Unadvise(helper1.m_dwCookie);
                                if (count <= 1)
                                {
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one KeyDown subscription. A handler added several times needs one call per
        /// addition.
        /// </summary>
        public void remove_KeyDown(__AuthReport_KeyDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            __AuthReport_SinkHelper helper1 = (__AuthReport_SinkHelper) this.m_aEventSinkHelpers[index];
                            if ((helper1.m_KeyDownDelegate != null) && helper1.m_KeyDownDelegate.Equals(handler))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(helper1.m_dwCookie);
                                // The count includes helpers for every event, so KeyDown helpers
                                // alone do not decide whether the connection point is released.
                                if (count <= 1)
                                {
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first helper whose KeyPress delegate equals the handler.
        /// </summary>
        public void remove_KeyPress(__AuthReport_KeyPressEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            __AuthReport_SinkHelper helper1 = (__AuthReport_SinkHelper) this.m_aEventSinkHelpers[index];
                            // The null check comes first because helpers for other events leave
                            // this field unset.
                            if ((helper1.m_KeyPressDelegate != null) && helper1.m_KeyPressDelegate.Equals(handler))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(helper1.m_dwCookie);
                                if (count <= 1)
                                {
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first helper whose KeyUp delegate equals the handler, following the pattern
        /// of the other remove_ methods.
        /// </summary>
        public void remove_KeyUp(__AuthReport_KeyUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            __AuthReport_SinkHelper helper1 = (__AuthReport_SinkHelper) this.m_aEventSinkHelpers[index];
                            if ((helper1.m_KeyUpDelegate != null) && helper1.m_KeyUpDelegate.Equals(handler))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(helper1.m_dwCookie);
                                // After the last removal, the list and connection point are both
                                // nulled, so they stay consistent with the null check in the add
                                // methods.
                                if (count <= 1)
                                {
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first helper whose MouseDown delegate equals the handler.
        /// </summary>
        public void remove_MouseDown(__AuthReport_MouseDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            __AuthReport_SinkHelper helper1 = (__AuthReport_SinkHelper) this.m_aEventSinkHelpers[index];
                            // Scans in insertion order, so with duplicates the earliest added
                            // MouseDown helper is removed first.
                            if ((helper1.m_MouseDownDelegate != null) && helper1.m_MouseDownDelegate.Equals(handler))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(helper1.m_dwCookie);
                                if (count <= 1)
                                {
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one MouseMove subscription matched by delegate equality.
        /// </summary>
        public void remove_MouseMove(__AuthReport_MouseMoveEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            __AuthReport_SinkHelper helper1 = (__AuthReport_SinkHelper) this.m_aEventSinkHelpers[index];
                            if ((helper1.m_MouseMoveDelegate != null) && helper1.m_MouseMoveDelegate.Equals(handler))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(helper1.m_dwCookie);
                                // Once this branch runs, a later add_MouseMove calls Init and gets
                                // a new connection point.
                                if (count <= 1)
                                {
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one MouseUp subscription. Once the shared list holds no helpers, the connection
        /// point is released as well.
        /// </summary>
        public void remove_MouseUp(__AuthReport_MouseUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < count)
                    {
                        do
                        {
                            __AuthReport_SinkHelper helper1 = (__AuthReport_SinkHelper) this.m_aEventSinkHelpers[index];
                            if ((helper1.m_MouseUpDelegate != null) && helper1.m_MouseUpDelegate.Equals(handler))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(helper1.m_dwCookie);
                                // The break below ends the scan whether or not the connection
                                // point was released, so at most one helper is removed per call.
                                if (count <= 1)
                                {
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
    }
}
