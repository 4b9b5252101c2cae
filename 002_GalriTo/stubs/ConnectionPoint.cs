// Stand-in for one connection point of the COM engine's control, which is not here (no COM under
// Mono). It keeps the sinks the EventProviders advise, under the cookies it hands out, and fires
// events into them by casting each sink to the source interface.
namespace GalriTo.Stubs
{
    using System;
    using System.Collections.Generic;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;

    public class ConnectionPoint : IConnectionPoint
    {
        private readonly SortedDictionary<int, object> m_Sinks = new SortedDictionary<int, object>();
        private int m_NextCookie = 1;

        public void Advise(object pUnkSink, out int pdwCookie)
        {
            pdwCookie = m_NextCookie++;
            m_Sinks.Add(pdwCookie, pUnkSink);
        }

        public void Unadvise(int dwCookie)
        {
            if (!m_Sinks.Remove(dwCookie))
            {
                throw new COMException("No sink has cookie " + dwCookie, ConnectionPointContainer.CONNECT_E_NOCONNECTION);
            }
        }

        public void GetConnectionInterface(out Guid pIID)
        {
            throw new NotImplementedException();
        }

        public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC)
        {
            throw new NotImplementedException();
        }

        public void EnumConnections(out IEnumConnections ppEnum)
        {
            throw new NotImplementedException();
        }

        /// <summary>
        /// Calls every sink in cookie order. The list is copied first, so a handler may add or
        /// remove handlers while the event is being fired.
        /// </summary>
        internal void Fire<TSource>(Action<TSource> call)
        {
            foreach (object sink in new List<object>(m_Sinks.Values))
            {
                call((TSource)sink);
            }
        }
    }
}
