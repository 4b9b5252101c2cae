// Stand-in for the COM engine's control object as a connection-point container. The engine and
// COM are not here (no COM under Mono), so this managed object takes the control's place: it holds
// one connection point per source interface it is given, hands the EventProviders their
// connection point, and lets a caller fire an event the way the engine would.
namespace GalriTo.Stubs
{
    using System;
    using System.Collections.Generic;
    using System.Reflection;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;

    public class ConnectionPointContainer : IConnectionPointContainer
    {
        /// <summary>
        /// HRESULT a container returns when it sources no such interface.
        /// </summary>
        internal const int CONNECT_E_NOCONNECTION = unchecked((int)0x80040200);

        private readonly Dictionary<Guid, ConnectionPoint> m_Points = new Dictionary<Guid, ConnectionPoint>();
        private readonly Dictionary<Type, object> m_Providers = new Dictionary<Type, object>();

        /// <summary>
        /// sourceInterfaces are the control's event interfaces, such as typeof(__Check).
        /// </summary>
        public ConnectionPointContainer(params Type[] sourceInterfaces)
        {
            foreach (Type source in sourceInterfaces)
            {
                m_Points.Add(source.GUID, new ConnectionPoint());
            }
        }

        public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP)
        {
            ConnectionPoint point;
            if (!m_Points.TryGetValue(riid, out point))
            {
                throw new COMException("No connection point for " + riid, CONNECT_E_NOCONNECTION);
            }
            ppCP = point;
        }

        public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum)
        {
            throw new NotImplementedException();
        }

        /// <summary>
        /// What the runtime does when a caller first uses an event interface of a COM object: it
        /// reads the interface's ComEventInterface attribute, creates that EventProvider with the
        /// object, and keeps it for later calls.
        /// </summary>
        public TEvent Events<TEvent>() where TEvent : class
        {
            object provider;
            if (!m_Providers.TryGetValue(typeof(TEvent), out provider))
            {
                ComEventInterfaceAttribute events = typeof(TEvent).GetCustomAttribute<ComEventInterfaceAttribute>();
                provider = Activator.CreateInstance(events.EventProvider, this);
                m_Providers.Add(typeof(TEvent), provider);
            }
            return (TEvent)provider;
        }

        /// <summary>
        /// Fires one event of source interface TSource into every sink advised on its connection
        /// point, as the engine does: for example Fire&lt;__Check&gt;(s =&gt; s.Click()).
        /// </summary>
        public void Fire<TSource>(Action<TSource> call)
        {
            m_Points[typeof(TSource).GUID].Fire(call);
        }
    }
}
