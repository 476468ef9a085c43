// Stand-in for COM connection points (IConnectionPoint, and the IConnectionPointContainer of a
// control), which Mono does not provide: the outgoing-event side of the stand-in controls.
// Advise gives each sink a fresh cookie, Unadvise removes it, and Fire calls the event on every
// advised sink. As under COM, where a sink's failure comes back to the control as an HRESULT and
// never reaches the program's message loop, Fire catches what a sink's event throws, writes its
// message to standard error, and goes on with the next sink.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

namespace AxStandIns
{
    public sealed class ConnectionPointStandIn : IConnectionPoint
    {
        private readonly Guid eventInterfaceId;
        private readonly Dictionary<int, object> sinks = new Dictionary<int, object>();
        private int lastCookie;

        public ConnectionPointStandIn(Guid eventInterfaceId)
        {
            this.eventInterfaceId = eventInterfaceId;
        }

        /// <summary>
        /// As a COM connection point does, refuses a sink that does not implement the event
        /// interface.
        /// </summary>
        public void Advise(object pUnkSink, out int pdwCookie)
        {
            if (EventInterface(pUnkSink) == null)
            {
                throw new InvalidCastException("The sink does not implement the event interface " + eventInterfaceId.ToString("B"));
            }
            pdwCookie = ++lastCookie;
            sinks.Add(pdwCookie, pUnkSink);
        }

        public void Unadvise(int dwCookie)
        {
            sinks.Remove(dwCookie);
        }

        /// <summary>
        /// Calls the event on every advised sink, through its event interface. A ref value that a
        /// sink changes is written back into args, so the next sink and the caller see it. What a
        /// sink's event throws goes to standard error, not to the caller.
        /// </summary>
        public void Fire(string eventName, params object[] args)
        {
            foreach (object sink in sinks.Values.ToArray())
            {
                try
                {
                    EventInterface(sink).GetMethod(eventName).Invoke(sink, args);
                }
                catch (TargetInvocationException e)
                {
                    Console.Error.WriteLine(eventName + ": " + e.InnerException.Message);
                }
            }
        }

        public void GetConnectionInterface(out Guid pIID)
        {
            throw new NotSupportedException("GetConnectionInterface");
        }

        public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC)
        {
            throw new NotSupportedException("GetConnectionPointContainer");
        }

        public void EnumConnections(out IEnumConnections ppEnum)
        {
            throw new NotSupportedException("EnumConnections");
        }

        private Type EventInterface(object sink)
        {
            return sink.GetType().GetInterfaces().FirstOrDefault(i => i.GUID == eventInterfaceId);
        }
    }

    /// <summary>
    /// A stand-in control's side of its events (IConnectionPointContainer): one connection point
    /// for each event interface id it is given.
    /// </summary>
    public abstract class ConnectableControlStandIn : System.Windows.Forms.Control, IConnectionPointContainer
    {
        private readonly Dictionary<Guid, ConnectionPointStandIn> connectionPoints = new Dictionary<Guid, ConnectionPointStandIn>();

        protected ConnectableControlStandIn(params Guid[] eventInterfaceIds)
        {
            foreach (Guid eventInterfaceId in eventInterfaceIds)
            {
                connectionPoints.Add(eventInterfaceId, new ConnectionPointStandIn(eventInterfaceId));
            }
        }

        public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP)
        {
            ConnectionPointStandIn connectionPoint;
            if (!connectionPoints.TryGetValue(riid, out connectionPoint))
            {
                throw new COMException("No connection point for " + riid.ToString("B"), unchecked((int)0x80040200));
            }
            ppCP = connectionPoint;
        }

        public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum)
        {
            throw new NotSupportedException("EnumConnectionPoints");
        }

        protected void Fire(Guid eventInterfaceId, string eventName, params object[] args)
        {
            connectionPoints[eventInterfaceId].Fire(eventName, args);
        }
    }
}
