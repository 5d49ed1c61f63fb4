using System;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.InteropServices.ComTypes;

namespace Interop.Tests
{
    /// <summary>
    /// Stands in for a control: its connection point container and the one connection point it
    /// hands out. Records the IID asked for and every Advise and Unadvise; keeps the advised sinks
    /// by cookie (from 1 up) so a test can raise an event on them as the control would.
    /// </summary>
    public sealed class StandInConnectionPoint : IConnectionPointContainer, IConnectionPoint
    {
        public Guid FoundIid;
        public readonly List<int> Advised = new List<int>();
        public readonly List<int> Unadvised = new List<int>();
        public readonly Dictionary<int, object> Sinks = new Dictionary<int, object>();

        public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP)
        {
            FoundIid = riid;
            ppCP = this;
        }

        public void Advise(object pUnkSink, out int pdwCookie)
        {
            pdwCookie = Advised.Count + 1;
            Advised.Add(pdwCookie);
            Sinks.Add(pdwCookie, pUnkSink);
        }

        public void Unadvise(int dwCookie)
        {
            Unadvised.Add(dwCookie);
            Sinks.Remove(dwCookie);
        }

        /// <summary>Calls every connected sink through the source interface T.</summary>
        public void Raise<T>(Action<T> call)
        {
            foreach (T sink in Sinks.Values.ToList()) { call(sink); }
        }

        public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum) => throw new NotSupportedException();
        public void GetConnectionInterface(out Guid pIID) => throw new NotSupportedException();
        public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC) => throw new NotSupportedException();
        public void EnumConnections(out IEnumConnections ppEnum) => throw new NotSupportedException();
    }
}
