// Stand-in for the groupware host, which can't be had here: a managed object that offers one
// connection point per listener IID, as the host's tool containers and member lists do, and
// raises an event on every advised sink by the listener method's name, as a dispatch caller would.
using System;
using System.Collections.Generic;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

namespace GrooveHost
{
    public class ConnectionPointContainer : IConnectionPointContainer
    {
        // CONNECT_E_NOCONNECTION and E_NOTIMPL, the HRESULTs a COM host answers with.
        private const int NoConnection = unchecked((int)0x80040200);
        private const int NotImplemented = unchecked((int)0x80004001);
        private readonly Dictionary<Guid, ConnectionPoint> m_Points = new Dictionary<Guid, ConnectionPoint>();

        public ConnectionPointContainer(params Guid[] listenerIids)
        {
            foreach (Guid iid in listenerIids)
                m_Points.Add(iid, new ConnectionPoint(this, iid));
        }

        public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP)
        {
            ConnectionPoint point;
            if (!m_Points.TryGetValue(riid, out point))
                throw new COMException("No connection point for " + riid, NoConnection);
            ppCP = point;
        }

        public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum)
        {
            throw new COMException("Not implemented", NotImplemented);
        }

        /// <summary>Calls the listener method on every sink advised on that IID.</summary>
        public void Raise(Guid listenerIid, string method, params object[] args)
        {
            m_Points[listenerIid].Raise(method, args);
        }

        private class ConnectionPoint : IConnectionPoint
        {
            private readonly ConnectionPointContainer m_Container;
            private readonly Guid m_Iid;
            private readonly Dictionary<int, object> m_Sinks = new Dictionary<int, object>();
            private int m_LastCookie;

            public ConnectionPoint(ConnectionPointContainer container, Guid iid)
            {
                m_Container = container;
                m_Iid = iid;
            }

            public void Advise(object pUnkSink, out int pdwCookie)
            {
                pdwCookie = ++m_LastCookie;
                m_Sinks.Add(pdwCookie, pUnkSink);
            }

            public void Unadvise(int dwCookie)
            {
                if (!m_Sinks.Remove(dwCookie))
                    throw new COMException("No sink with cookie " + dwCookie, NoConnection);
            }

            public void GetConnectionInterface(out Guid pIID)
            {
                pIID = m_Iid;
            }

            public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC)
            {
                ppCPC = m_Container;
            }

            public void EnumConnections(out IEnumConnections ppEnum)
            {
                throw new COMException("Not implemented", NotImplemented);
            }

            public void Raise(string method, object[] args)
            {
                foreach (object sink in new List<object>(m_Sinks.Values))
                    sink.GetType().InvokeMember(method, BindingFlags.InvokeMethod, null, sink, args);
            }
        }
    }
}
