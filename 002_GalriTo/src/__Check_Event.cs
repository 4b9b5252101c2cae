/*
 * Bridges COM connection-point events from a __Check source into .NET-style add/remove calls. A
 * provider wraps an object that must expose IConnectionPointContainer. On the first subscription
 * it looks up one connection point by a fixed interface GUID and starts a list of sink helpers.
 * Every add call advises a new __Check_SinkHelper that holds the handler and its cookie. Every
 * remove call unadvises the first helper whose field for that event equals the handler; when that
 * helper was the last one, it releases the connection point and clears the list so the next add
 * starts over. All add and remove calls lock on the provider instance.
 */
namespace GalriTo
{

    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using CT = System.Runtime.InteropServices.ComTypes;

    /// <summary>
    /// Each event is an add_/remove_ pair matching C# event accessors.
    /// </summary>
    [ComEventInterface(typeof(__Check), typeof(__Check_EventProvider))]
    public interface __Check_Event
    {
        /// <summary>
        /// Each add_ method on the provider advises one new sink helper per call. Adding the same
        /// handler twice registers it twice, and it takes two matching remove_ calls to drop both.
        /// </summary>
        void add_Resize(__Check_ResizeEventHandler handler);

        void remove_Resize(__Check_ResizeEventHandler handler);

        void add_Click(__Check_ClickEventHandler handler);

        void remove_Click(__Check_ClickEventHandler handler);

        void add_DblClick(__Check_DblClickEventHandler handler);

        void remove_DblClick(__Check_DblClickEventHandler handler);

        void add_KeyDown(__Check_KeyDownEventHandler handler);

        void remove_KeyDown(__Check_KeyDownEventHandler handler);

        void add_KeyPress(__Check_KeyPressEventHandler handler);

        void remove_KeyPress(__Check_KeyPressEventHandler handler);

        void add_KeyUp(__Check_KeyUpEventHandler handler);

        void remove_KeyUp(__Check_KeyUpEventHandler handler);

        void add_MouseDown(__Check_MouseDownEventHandler handler);

        void remove_MouseDown(__Check_MouseDownEventHandler handler);

        void add_MouseMove(__Check_MouseMoveEventHandler handler);

        void remove_MouseMove(__Check_MouseMoveEventHandler handler);

        void add_MouseUp(__Check_MouseUpEventHandler handler);

        void remove_MouseUp(__Check_MouseUpEventHandler handler);
    }

    [ComVisible(false)]
    internal sealed partial class __Check_EventProvider : __Check_Event,
        IDisposable
    {

        /// <summary>
        /// Set only by the constructor and read only by Init. A null container is stored without
        /// complaint and fails with a NullReferenceException on the first add, when Init calls
        /// FindConnectionPoint on it.
        /// </summary>
        private CT.IConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// Holds one __Check_SinkHelper per successful add, in add order, and remove methods search
        /// it from the front. It is null before the first add and again after the last helper is
        /// removed; remove methods treat null as having nothing to remove.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Also serves as the initialized flag. Add methods call Init whenever it is null, and
        /// removing the last helper releases it and sets it back to null.
        /// </summary>
        private CT.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Finds the connection point for the event interface named by the GUID built below, then
        /// starts a fresh helper list. It runs only inside an add method's lock. If
        /// FindConnectionPoint throws, neither field changes and the exception leaves the add
        /// method, so the next add tries Init again.
        /// </summary>
        private void Init()
        {
            CT.IConnectionPoint tmp = null;
            Guid tmp0;
            // The array must hold exactly 16 bytes, because Guid(byte[]) throws ArgumentException
            // for any other length.
            byte[] tmp1 = new byte[16];
            tmp1[0] = ((byte)(239));
            tmp1[1] = ((byte)(111));
            tmp1[2] = ((byte)(85));
            tmp1[3] = ((byte)(162));
            tmp1[4] = ((byte)(205));
            tmp1[5] = ((byte)(151));
            tmp1[6] = ((byte)(39));
            tmp1[7] = ((byte)(75));
            tmp1[8] = ((byte)(168));
            tmp1[9] = ((byte)(203));
            tmp1[10] = ((byte)(248));
            tmp1[11] = ((byte)(165));
            tmp1[12] = ((byte)(79));
            tmp1[13] = ((byte)(35));
            tmp1[14] = ((byte)(168));
            tmp1[15] = ((byte)(22));
            tmp0 = new Guid(tmp1);
            // The GUID is passed by ref, as the ComTypes signature requires. The out value is
            // already typed IConnectionPoint, so the cast on the next line only restates the type.
            m_ConnectionPointContainer.FindConnectionPoint(ref tmp0, out tmp);
            m_ConnectionPoint = ((CT.IConnectionPoint)(tmp));
            // The list is created here rather than in the constructor so that it is rebuilt every
            // time the connection point is looked up again after a full teardown.
            m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// Subscribes handler to Resize by advising a dedicated sink helper on the connection
        /// point. The cookie stays in the helper so remove_Resize can unadvise exactly this
        /// registration.
        /// </summary>
        public void add_Resize(__Check_ResizeEventHandler handler)
        {
            // Locking on the provider itself means concurrent add and remove calls cannot
            // interleave Init, Advise and list updates.
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    // Lazy setup. It runs on the first add, or on the first add after the last
                    // removal has nulled the connection point.
                    Init();
                }
                __Check_SinkHelper tmp = new __Check_SinkHelper();
                int tmp0 = 0;
                // Advise hands the helper to the COM source and returns a cookie. If Advise
                // throws, the helper is never stored, so the list holds only helpers that were
                // advised.
                m_ConnectionPoint.Advise(tmp, out tmp0);
                tmp.m_dwCookie = tmp0;
                // Only the Resize field is set on this helper. That field is how remove_Resize
                // tells this helper apart from helpers added for other events.
                tmp.m_ResizeDelegate = handler;
                m_aEventSinkHelpers.Add(tmp);
            }
            finally
            {
                // This runs even when Init or Advise throws, so the lock is never left held.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Unsubscribes the first helper, in add order, whose Resize delegate equals handler.
        /// Delegate.Equals compares target and method, so a newly built delegate for the same
        /// method and target also matches. A handler that was never added, or a null one, matches
        /// nothing and changes nothing.
        /// </summary>
        public void remove_Resize(__Check_ResizeEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Null means there are no subscriptions, either because nothing was added yet or
                // because the last helper was removed.
                if ((m_aEventSinkHelpers != null))
                {
                    // The count is taken before any removal. Every match ends the loop with break,
                    // so the indices that shift after RemoveAt are never read.
                    int tmp = m_aEventSinkHelpers.Count;
                    int tmp0 = 0;
                    while ((tmp0 < tmp))
                    {
                        __Check_SinkHelper tmp1 = ((__Check_SinkHelper)(m_aEventSinkHelpers[tmp0]));
                        if (((null != tmp1.m_ResizeDelegate)
                                    && (tmp1.m_ResizeDelegate.Equals(handler) == true)))
                        {
                            m_aEventSinkHelpers.RemoveAt(tmp0);
                            m_ConnectionPoint.Unadvise(tmp1.m_dwCookie);
                            // tmp is the count before removal. With 3 helpers, tmp is 3 and 2
                            // remain, so the code breaks and keeps the connection point. With 1
                            // helper, tmp is 1 and none remain, so the code below tears down.
                            if ((tmp > 1))
                            {
                                break;
                            }
                            // Releases the runtime's reference to the connection point and nulls
                            // both fields. This returns the provider to its state before Init, so
                            // the next add calls Init again.
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        // This is reached only for helpers that did not match.
                        tmp0 = (tmp0 + 1);
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Follows the same flow as add_Resize but stores the handler in the Click field. Each call
        /// advises a separate helper, even for a handler that is already subscribed.
        /// </summary>
        public void add_Click(__Check_ClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                __Check_SinkHelper tmp = new __Check_SinkHelper();
                int tmp0 = 0;
                m_ConnectionPoint.Advise(tmp, out tmp0);
                tmp.m_dwCookie = tmp0;
                tmp.m_ClickDelegate = handler;
                m_aEventSinkHelpers.Add(tmp);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Runs the same search as remove_Resize over the Click field. Helpers whose Click field is
        /// null, such as those added for other events, are skipped.
        /// </summary>
        public void remove_Click(__Check_ClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_aEventSinkHelpers != null))
                {
                    int tmp = m_aEventSinkHelpers.Count;
                    int tmp0 = 0;
                    while ((tmp0 < tmp))
                    {
                        __Check_SinkHelper tmp1 = ((__Check_SinkHelper)(m_aEventSinkHelpers[tmp0]));
                        if (((null != tmp1.m_ClickDelegate)
                                    && (tmp1.m_ClickDelegate.Equals(handler) == true)))
                        {
                            m_aEventSinkHelpers.RemoveAt(tmp0);
                            m_ConnectionPoint.Unadvise(tmp1.m_dwCookie);
                            // Removing the only remaining helper closes the connection point,
                            // whatever event that helper served. Otherwise the code just breaks.
                            if ((tmp > 1))
                            {
                                break;
                            }
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        tmp0 = (tmp0 + 1);
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a DblClick handler. On the first add after a full removal, Init finds the
        /// connection point again before Advise runs.
        /// </summary>
        public void add_DblClick(__Check_DblClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                __Check_SinkHelper tmp = new __Check_SinkHelper();
                int tmp0 = 0;
                m_ConnectionPoint.Advise(tmp, out tmp0);
                tmp.m_dwCookie = tmp0;
                tmp.m_DblClickDelegate = handler;
                m_aEventSinkHelpers.Add(tmp);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one DblClick subscription per call. If the same handler was added twice, the
        /// later registration stays advised until another remove.
        /// </summary>
        public void remove_DblClick(__Check_DblClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_aEventSinkHelpers != null))
                {
                    int tmp = m_aEventSinkHelpers.Count;
                    int tmp0 = 0;
                    while ((tmp0 < tmp))
                    {
                        __Check_SinkHelper tmp1 = ((__Check_SinkHelper)(m_aEventSinkHelpers[tmp0]));
                        if (((null != tmp1.m_DblClickDelegate)
                                    && (tmp1.m_DblClickDelegate.Equals(handler) == true)))
                        {
                            m_aEventSinkHelpers.RemoveAt(tmp0);
                            // The helper leaves the list before Unadvise runs with the cookie
                            // saved when the helper was added.
                            m_ConnectionPoint.Unadvise(tmp1.m_dwCookie);
                            if ((tmp > 1))
                            {
                                break;
                            }
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        tmp0 = (tmp0 + 1);
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds a KeyDown subscription under the provider lock, in the same steps as the other add
        /// methods use for their own fields.
        /// </summary>
        public void add_KeyDown(__Check_KeyDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                __Check_SinkHelper tmp = new __Check_SinkHelper();
                int tmp0 = 0;
                m_ConnectionPoint.Advise(tmp, out tmp0);
                // Both the cookie and the delegate are written while the lock is held, so no
                // remove call can see a half-filled helper.
                tmp.m_dwCookie = tmp0;
                tmp.m_KeyDownDelegate = handler;
                m_aEventSinkHelpers.Add(tmp);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first KeyDown helper equal to handler and unadvises it by its cookie.
        /// </summary>
        public void remove_KeyDown(__Check_KeyDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_aEventSinkHelpers != null))
                {
                    int tmp = m_aEventSinkHelpers.Count;
                    int tmp0 = 0;
                    while ((tmp0 < tmp))
                    {
                        __Check_SinkHelper tmp1 = ((__Check_SinkHelper)(m_aEventSinkHelpers[tmp0]));
                        if (((null != tmp1.m_KeyDownDelegate)
                                    && (tmp1.m_KeyDownDelegate.Equals(handler) == true)))
                        {
                            m_aEventSinkHelpers.RemoveAt(tmp0);
                            m_ConnectionPoint.Unadvise(tmp1.m_dwCookie);
                            // Example: with one KeyDown helper and one Click helper, tmp is 2.
                            // Removing the KeyDown helper breaks here and leaves the Click helper
                            // advised on the open connection point.
                            if ((tmp > 1))
                            {
                                break;
                            }
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        tmp0 = (tmp0 + 1);
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a KeyPress handler through a newly advised helper. The helper is added at the
        /// end of the list, so earlier registrations are matched first on removal.
        /// </summary>
        public void add_KeyPress(__Check_KeyPressEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                __Check_SinkHelper tmp = new __Check_SinkHelper();
                int tmp0 = 0;
                m_ConnectionPoint.Advise(tmp, out tmp0);
                tmp.m_dwCookie = tmp0;
                tmp.m_KeyPressDelegate = handler;
                m_aEventSinkHelpers.Add(tmp);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Searches the helpers for a KeyPress delegate equal to handler and unadvises only the
        /// first match.
        /// </summary>
        public void remove_KeyPress(__Check_KeyPressEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_aEventSinkHelpers != null))
                {
                    int tmp = m_aEventSinkHelpers.Count;
                    int tmp0 = 0;
                    while ((tmp0 < tmp))
                    {
                        __Check_SinkHelper tmp1 = ((__Check_SinkHelper)(m_aEventSinkHelpers[tmp0]));
                        if (((null != tmp1.m_KeyPressDelegate)
                                    && (tmp1.m_KeyPressDelegate.Equals(handler) == true)))
                        {
                            m_aEventSinkHelpers.RemoveAt(tmp0);
                            m_ConnectionPoint.Unadvise(tmp1.m_dwCookie);
                            if ((tmp > 1))
                            {
                                break;
                            }
                            // The connection point is released only when the helper just removed
                            // was the last one in the list.
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        tmp0 = (tmp0 + 1);
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a KeyUp handler. The connection point found by Init is shared by every event
        /// kind, so one Advise call per subscription is all that is needed.
        /// </summary>
        public void add_KeyUp(__Check_KeyUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                __Check_SinkHelper tmp = new __Check_SinkHelper();
                int tmp0 = 0;
                m_ConnectionPoint.Advise(tmp, out tmp0);
                tmp.m_dwCookie = tmp0;
                tmp.m_KeyUpDelegate = handler;
                m_aEventSinkHelpers.Add(tmp);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first matching KeyUp subscription. The lock keeps the count read at the
        /// start consistent with the list through the loop.
        /// </summary>
        public void remove_KeyUp(__Check_KeyUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_aEventSinkHelpers != null))
                {
                    int tmp = m_aEventSinkHelpers.Count;
                    int tmp0 = 0;
                    while ((tmp0 < tmp))
                    {
                        __Check_SinkHelper tmp1 = ((__Check_SinkHelper)(m_aEventSinkHelpers[tmp0]));
                        if (((null != tmp1.m_KeyUpDelegate)
                                    && (tmp1.m_KeyUpDelegate.Equals(handler) == true)))
                        {
                            m_aEventSinkHelpers.RemoveAt(tmp0);
                            m_ConnectionPoint.Unadvise(tmp1.m_dwCookie);
                            if ((tmp > 1))
                            {
                                break;
                            }
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        tmp0 = (tmp0 + 1);
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a MouseDown handler by advising a new helper and recording its cookie and
        /// delegate.
        /// </summary>
        public void add_MouseDown(__Check_MouseDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                __Check_SinkHelper tmp = new __Check_SinkHelper();
                int tmp0 = 0;
                m_ConnectionPoint.Advise(tmp, out tmp0);
                tmp.m_dwCookie = tmp0;
                tmp.m_MouseDownDelegate = handler;
                m_aEventSinkHelpers.Add(tmp);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first helper whose MouseDown delegate equals handler. If no helper matches,
        /// the loop runs to the end and nothing changes.
        /// </summary>
        public void remove_MouseDown(__Check_MouseDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_aEventSinkHelpers != null))
                {
                    int tmp = m_aEventSinkHelpers.Count;
                    int tmp0 = 0;
                    while ((tmp0 < tmp))
                    {
                        __Check_SinkHelper tmp1 = ((__Check_SinkHelper)(m_aEventSinkHelpers[tmp0]));
                        if (((null != tmp1.m_MouseDownDelegate)
                                    && (tmp1.m_MouseDownDelegate.Equals(handler) == true)))
                        {
                            m_aEventSinkHelpers.RemoveAt(tmp0);
                            m_ConnectionPoint.Unadvise(tmp1.m_dwCookie);
                            if ((tmp > 1))
                            {
                                break;
                            }
                            // Teardown after the final removal means a later add of any event kind
                            // starts from Init again.
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        tmp0 = (tmp0 + 1);
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a MouseMove handler under the provider lock. As with the other add methods,
        /// an exception from Init or Advise leaves the list unchanged.
        /// </summary>
        public void add_MouseMove(__Check_MouseMoveEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                __Check_SinkHelper tmp = new __Check_SinkHelper();
                int tmp0 = 0;
                m_ConnectionPoint.Advise(tmp, out tmp0);
                tmp.m_dwCookie = tmp0;
                tmp.m_MouseMoveDelegate = handler;
                m_aEventSinkHelpers.Add(tmp);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Unadvises the first MouseMove helper equal to handler and, if it was the last helper of
        /// any kind, releases the connection point.
        /// </summary>
        public void remove_MouseMove(__Check_MouseMoveEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_aEventSinkHelpers != null))
                {
                    int tmp = m_aEventSinkHelpers.Count;
                    int tmp0 = 0;
                    while ((tmp0 < tmp))
                    {
                        __Check_SinkHelper tmp1 = ((__Check_SinkHelper)(m_aEventSinkHelpers[tmp0]));
                        if (((null != tmp1.m_MouseMoveDelegate)
                                    && (tmp1.m_MouseMoveDelegate.Equals(handler) == true)))
                        {
                            m_aEventSinkHelpers.RemoveAt(tmp0);
                            m_ConnectionPoint.Unadvise(tmp1.m_dwCookie);
                            if ((tmp > 1))
                            {
                                break;
                            }
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        tmp0 = (tmp0 + 1);
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a MouseUp handler in the same way as every other add method, through a new
        /// helper and a new cookie.
        /// </summary>
        public void add_MouseUp(__Check_MouseUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                __Check_SinkHelper tmp = new __Check_SinkHelper();
                int tmp0 = 0;
                m_ConnectionPoint.Advise(tmp, out tmp0);
                tmp.m_dwCookie = tmp0;
                tmp.m_MouseUpDelegate = handler;
                m_aEventSinkHelpers.Add(tmp);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first MouseUp helper equal to handler. When the helper list is null because
        /// nothing is subscribed, the method returns at once.
        /// </summary>
        public void remove_MouseUp(__Check_MouseUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_aEventSinkHelpers != null))
                {
                    int tmp = m_aEventSinkHelpers.Count;
                    int tmp0 = 0;
                    while ((tmp0 < tmp))
                    {
                        __Check_SinkHelper tmp1 = ((__Check_SinkHelper)(m_aEventSinkHelpers[tmp0]));
                        if (((null != tmp1.m_MouseUpDelegate)
                                    && (tmp1.m_MouseUpDelegate.Equals(handler) == true)))
                        {
                            m_aEventSinkHelpers.RemoveAt(tmp0);
                            m_ConnectionPoint.Unadvise(tmp1.m_dwCookie);
                            if ((tmp > 1))
                            {
                                break;
                            }
                            // This is reached only when the count before removal was 1. It leaves
                            // the provider with no connection point and no list.
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        tmp0 = (tmp0 + 1);
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Casts the container to IConnectionPointContainer and stores it, but looks up no
        /// connection point until the first add. A COM object that does not support the interface
        /// makes the cast throw InvalidCastException here.
        /// </summary>
        public __Check_EventProvider(object container)
        {
            m_ConnectionPointContainer = ((CT.IConnectionPointContainer)(container));
        }

        /// <summary>
        /// Does not take the provider lock itself. Any locking around teardown is left to
        /// UnadviseAll.
        /// </summary>
        public void Dispose()
        {
            // After UnadviseAll() has run here, SuppressFinalize stops the runtime from also queuing
            // this object for finalization.
            UnadviseAll();
            System.GC.SuppressFinalize(this);
        }
    }
}
