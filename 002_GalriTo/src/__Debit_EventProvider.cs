/*
 * Connects C# event subscription on the debit control's event interface to the COM
 * connection-point protocol. Each add_ call takes a lock on the provider and, on first use, finds
 * the connection point through Init. It then advises a fresh sink helper that holds just that one
 * handler, and keeps the helper and its cookie in a list. Each remove_ call finds the first helper
 * holding an equal handler, unadvises it by cookie, and releases the connection point once the
 * list empties, so the next add starts over. Dispose and the finalizer both go through
 * UnadviseAll, which unadvises whatever remains and clears the shared state.
 */
namespace GalriTo
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Collections;

    /// <summary>
    /// Implements __Debit_Event, whose add_/remove_ pairs the runtime calls for event accessors,
    /// and IDisposable, so a holder can end all subscriptions without waiting for the collector.
    /// Each instance wraps the one container passed to its constructor, and all its subscriptions
    /// share one connection point.
    /// </summary>
    internal sealed class __Debit_EventProvider : global::GalriTo.__Debit_Event, IDisposable
    {
        /// <summary>
        /// Called only from the add_ methods, with the lock held and only while m_ConnectionPoint
        /// is null. It asks the container for the connection point of the event interface named by
        /// eventsGuid and starts an empty helper list, so both fields become non-null together.
        /// </summary>
        private void Init()
        {
            IConnectionPoint tempConnectionPoint = null;
            // This must be the Guid of the control's outgoing event interface for the container to
            // hand back the matching connection point.
            Guid eventsGuid = new Guid( 0x3AAD7A05, 0x44B4, 0x44F4, 0xA1, 0x42, 0x15, 0x9A, 0x96, 0xCB, 0x36, 0xB1);
            // FindConnectionPoint takes the Guid by ref because of its interop signature. A
            // failing HRESULT comes back as an exception here, before either field is assigned, so
            // the provider stays unopened and a later add tries again.
            m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out tempConnectionPoint);
            m_ConnectionPoint = (IConnectionPoint)tempConnectionPoint;
            // Starts empty; each add_ appends exactly one helper.
            m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// Adds one Click subscription. Every call advises a new sink, even for a delegate already
        /// added, so adding the same delegate twice makes the control reach it twice, and two
        /// remove_Click calls are needed to drop both.
        /// </summary>
        public void add_Click(__Debit_ClickEventHandler handler)
        {
            // The lock object is the provider itself. Every add_, remove_ and UnadviseAll takes
            // it, so Init, the list and the connection point are never changed by two threads at
            // once.
            System.Threading.Monitor.Enter(this);

            try
            {
                // True on the first subscription, and again after the last one was removed or
                // UnadviseAll ran; both leave the connection point null.
                if (m_ConnectionPoint == null)
                    Init();

                // Each handler gets its own helper object and its own cookie, instead of one sink
                // serving many handlers.
                __Debit_SinkHelper helper = new __Debit_SinkHelper();
                int cookie = 0;

                // Advise gives the helper to the control and returns the cookie that Unadvise
                // needs later. If it throws, the helper is never stored, and the finally block
                // still frees the lock.
                m_ConnectionPoint.Advise((object)helper, out cookie);
                helper.m_dwCookie = cookie;
                // Only this one delegate field is set on the helper, and its other event fields
                // stay null, which is why every remove_ method tests for null before comparing.
                helper.m_ClickDelegate = handler;
                // Stored with its cookie so remove_Click or UnadviseAll can find and unadvise it
                // later.
                m_aEventSinkHelpers.Add((object)helper);
            }
            finally
            {
                // Exit in finally keeps the lock from staying held when Init or Advise throws.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Detaches the first sink whose click handler equals the given one. A handler that was
        /// never added, or a call after everything was released, does nothing.
        /// </summary>
        public void remove_Click(__Debit_ClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                if (m_aEventSinkHelpers != null)
                {
                    // This is the list size before removal. The loop breaks right after its single
                    // RemoveAt, so it never reads an index past the shortened list.
                    int count = m_aEventSinkHelpers.Count;

                    for (int i = 0; i < count; ++i)
                    {
                        // The add_ methods store only __Debit_SinkHelper objects, so this cast
                        // holds for every entry.
                        __Debit_SinkHelper helper = (__Debit_SinkHelper)m_aEventSinkHelpers[i];

                        // Delegate equality compares target and method, so only a delegate built
                        // from the same method on the same target matches; a second lambda with
                        // the same body does not. Helpers made for other events have a null Click
                        // field and are passed over.
                        if (helper.m_ClickDelegate != null && helper.m_ClickDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Uses the cookie saved by the matching add, which ends the control's
                            // calls into this helper.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);

                            // The last sink is gone, so the connection point is released and both
                            // fields reset to null, and the next add calls Init again. Example:
                            // with one Click and one KeyDown handler, count is 2 when Click is
                            // removed, and the link stays open for KeyDown.
                            if (count <= 1)
                            {
                                // Releases the runtime wrapper's hold on the connection point
                                // obtained in Init. The fields are then cleared, so nothing uses
                                // the released object and the next add opens a fresh one.
                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // Only the first match is removed. Further helpers holding the same
                            // handler stay subscribed until their own remove calls.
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
        /// Same pattern as add_Click, storing the double-click handler.
        /// </summary>
        public void add_DblClick(__Debit_DblClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                __Debit_SinkHelper helper = new __Debit_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise((object)helper, out cookie);
                helper.m_dwCookie = cookie;
                // Only the double-click field is set, so this helper can be matched only by
                // remove_DblClick.
                helper.m_DblClickDelegate = handler;
                m_aEventSinkHelpers.Add((object)helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern as remove_Click, matching on the double-click handler.
        /// </summary>
        public void remove_DblClick(__Debit_DblClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;

                    for (int i = 0; i < count; ++i)
                    {
                        __Debit_SinkHelper helper = (__Debit_SinkHelper)m_aEventSinkHelpers[i];

                        // Helpers made by other add_ methods have a null double-click field, so
                        // the null test skips them before Equals is called.
                        if (helper.m_DblClickDelegate != null && helper.m_DblClickDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);

                            // count is the size before removal, so 1 means this helper was the
                            // last one, whatever event it served.
                            if (count <= 1)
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
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern as add_Click, storing the key-down handler.
        /// </summary>
        public void add_KeyDown(__Debit_KeyDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                __Debit_SinkHelper helper = new __Debit_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise((object)helper, out cookie);
                helper.m_dwCookie = cookie;
                // Only the key-down field is set, so remove_KeyDown is the only remove method that
                // can match this helper.
                helper.m_KeyDownDelegate = handler;
                m_aEventSinkHelpers.Add((object)helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern as remove_Click, matching on the key-down handler.
        /// </summary>
        public void remove_KeyDown(__Debit_KeyDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;

                    for (int i = 0; i < count; ++i)
                    {
                        __Debit_SinkHelper helper = (__Debit_SinkHelper)m_aEventSinkHelpers[i];

                        if (helper.m_KeyDownDelegate != null && helper.m_KeyDownDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);

                            // Example: with two KeyDown handlers, removing the first sees count 2
                            // and keeps the link open; removing the second sees count 1, releases
                            // the connection point and nulls both fields.
                            if (count <= 1)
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
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern as add_Click, storing the key-press handler.
        /// </summary>
        public void add_KeyPress(__Debit_KeyPressEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                // The connection point may have been released by any event's last remove, not only
                // by this event's, so each add_ checks again.
                if (m_ConnectionPoint == null)
                    Init();

                __Debit_SinkHelper helper = new __Debit_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise((object)helper, out cookie);
                helper.m_dwCookie = cookie;
                // Only the key-press field is set on this helper.
                helper.m_KeyPressDelegate = handler;
                m_aEventSinkHelpers.Add((object)helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern as remove_Click, matching on the key-press handler.
        /// </summary>
        public void remove_KeyPress(__Debit_KeyPressEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;

                    for (int i = 0; i < count; ++i)
                    {
                        __Debit_SinkHelper helper = (__Debit_SinkHelper)m_aEventSinkHelpers[i];

                        if (helper.m_KeyPressDelegate != null && helper.m_KeyPressDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);

                            // The release depends on the total number of helpers, not on how many
                            // key-press handlers there were, so removing the only key-press
                            // handler keeps the link open while handlers for other events remain.
                            if (count <= 1)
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
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern as add_Click, storing the key-up handler.
        /// </summary>
        public void add_KeyUp(__Debit_KeyUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                __Debit_SinkHelper helper = new __Debit_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise((object)helper, out cookie);
                helper.m_dwCookie = cookie;
                // Only the key-up field is set, so remove_KeyUp is the only remove method that can
                // match this helper.
                helper.m_KeyUpDelegate = handler;
                m_aEventSinkHelpers.Add((object)helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern as remove_Click, matching on the key-up handler.
        /// </summary>
        public void remove_KeyUp(__Debit_KeyUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;

                    for (int i = 0; i < count; ++i)
                    {
                        __Debit_SinkHelper helper = (__Debit_SinkHelper)m_aEventSinkHelpers[i];

                        // A key-up handler added twice sits in two helpers; this match removes the
                        // earlier one, since the list keeps the order of adds.
                        if (helper.m_KeyUpDelegate != null && helper.m_KeyUpDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);

                            if (count <= 1)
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
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern as add_Click, storing the mouse-down handler.
        /// </summary>
        public void add_MouseDown(__Debit_MouseDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                __Debit_SinkHelper helper = new __Debit_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise((object)helper, out cookie);
                helper.m_dwCookie = cookie;
                // Only the mouse-down field is set on this helper.
                helper.m_MouseDownDelegate = handler;
                m_aEventSinkHelpers.Add((object)helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern as remove_Click, matching on the mouse-down handler.
        /// </summary>
        public void remove_MouseDown(__Debit_MouseDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;

                    for (int i = 0; i < count; ++i)
                    {
                        __Debit_SinkHelper helper = (__Debit_SinkHelper)m_aEventSinkHelpers[i];

                        if (helper.m_MouseDownDelegate != null && helper.m_MouseDownDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);

                            // Releases the connection point only when this removal empties the
                            // list.
                            if (count <= 1)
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
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern as add_Click, storing the mouse-move handler.
        /// </summary>
        public void add_MouseMove(__Debit_MouseMoveEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                __Debit_SinkHelper helper = new __Debit_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise((object)helper, out cookie);
                helper.m_dwCookie = cookie;
                // Only the mouse-move field is set on this helper.
                helper.m_MouseMoveDelegate = handler;
                m_aEventSinkHelpers.Add((object)helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern as remove_Click, matching on the mouse-move handler.
        /// </summary>
        public void remove_MouseMove(__Debit_MouseMoveEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;

                    for (int i = 0; i < count; ++i)
                    {
                        __Debit_SinkHelper helper = (__Debit_SinkHelper)m_aEventSinkHelpers[i];

                        // Helpers for other events carry a null mouse-move field and are skipped.
                        if (helper.m_MouseMoveDelegate != null && helper.m_MouseMoveDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);

                            if (count <= 1)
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
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern as add_Click, storing the mouse-up handler.
        /// </summary>
        public void add_MouseUp(__Debit_MouseUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                __Debit_SinkHelper helper = new __Debit_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise((object)helper, out cookie);
                helper.m_dwCookie = cookie;
                // Only the mouse-up field is set on this helper.
                helper.m_MouseUpDelegate = handler;
                m_aEventSinkHelpers.Add((object)helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern as remove_Click, matching on the mouse-up handler.
        /// </summary>
        public void remove_MouseUp(__Debit_MouseUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;

                    for (int i = 0; i < count; ++i)
                    {
                        __Debit_SinkHelper helper = (__Debit_SinkHelper)m_aEventSinkHelpers[i];

                        if (helper.m_MouseUpDelegate != null && helper.m_MouseUpDelegate.Equals(handler))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);

                            // With one mouse-up handler and nothing else subscribed, count is 1
                            // and the connection point is released after the Unadvise.
                            if (count <= 1)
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
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Stores the control as its connection-point container; nothing is looked up or advised
        /// until the first add. An object that does not implement IConnectionPointContainer fails
        /// the cast here with InvalidCastException.
        /// </summary>
        public __Debit_EventProvider(object container)
        {
            m_ConnectionPointContainer = (IConnectionPointContainer)container;
        }

        /// <summary>
        /// Ends every remaining subscription and then takes the provider off the finalization
        /// queue, since the finalizer's only work is the same UnadviseAll that has just run.
        /// </summary>
        public void Dispose()
        {
            UnadviseAll();
            // Runs after UnadviseAll, so if that call throws, the finalizer stays registered and
            // runs UnadviseAll again later.
            System.GC.SuppressFinalize(this);
        }

        /// <summary>
        /// The collector's teardown when Dispose was never called. An exception leaving a finalizer
        /// ends the process, and the control may be gone by now, so a failure here is dropped.
        /// </summary>
        ~__Debit_EventProvider()
        {
            try
            {
                // Has no work when m_ConnectionPoint is null, so a provider whose last handler was
                // already removed does nothing here.
                UnadviseAll();
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Unadvises every sink still in the list, then drops the connection point and the list
        /// together, so a later add opens them again through Init.
        /// </summary>
        private void UnadviseAll()
        {
            // Same lock as the add_ and remove_ methods, so teardown cannot interleave with a
            // subscription change.
            System.Threading.Monitor.Enter(this);
            try
            {
                // A null connection point means nothing is open: nothing was added, the last
                // handler was removed, or this method already ran, so a repeat call does nothing.
                if (m_ConnectionPoint != null)
                {
                    // Each stored helper is unadvised by its own cookie, in the order the handlers
                    // were added.
                    foreach (__Debit_SinkHelper helper in m_aEventSinkHelpers)
                    {
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    // Both fields are cleared together, which restores the state in which the next
                    // add_ calls Init.
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// The control as cast in the constructor; set once and read only by Init.
        /// </summary>
        private IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// One __Debit_SinkHelper per subscription, in order of adding. It is null whenever
        /// m_ConnectionPoint is null, since Init, the last remove and UnadviseAll each set or clear
        /// both.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// The connection point for the debit events, opened by Init; the add_ methods treat null
        /// as the sign to open it.
        /// </summary>
        private IConnectionPoint m_ConnectionPoint;
    }
}
