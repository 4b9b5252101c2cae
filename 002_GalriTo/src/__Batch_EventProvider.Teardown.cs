namespace GalriTo
{
    using System;

    internal sealed partial class __Batch_EventProvider
    {
        /// <summary>
        /// The collector's teardown when Dispose was never called. An exception leaving a finalizer
        /// ends the process, and the control may be gone by now, so a failure here is dropped.
        /// </summary>
        ~__Batch_EventProvider()
        {
            try
            {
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
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint != null)
                {
                    foreach (__Batch_SinkHelper helper in m_aEventSinkHelpers)
                    {
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
    }
}
