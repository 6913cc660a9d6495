using System;
using System.Collections.Generic;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace Wrappers.Tests
{
    // Stands in for the control's connection point container: hands out itself as the one
    // connection point and keeps the sinks that are advised to it.
    public class ConnectionPoint : UCOMIConnectionPointContainer, UCOMIConnectionPoint
    {
        public Guid Requested;
        public readonly Dictionary<int, object> Sinks = new Dictionary<int, object>();
        private int nextCookie = 1;

        public void FindConnectionPoint(ref Guid riid, out UCOMIConnectionPoint ppCP)
        {
            Requested = riid;
            ppCP = this;
        }

        public void Advise(object pUnkSink, out int pdwCookie)
        {
            pdwCookie = nextCookie++;
            Sinks.Add(pdwCookie, pUnkSink);
        }

        public void Unadvise(int dwCookie) => Sinks.Remove(dwCookie);

        public void EnumConnectionPoints(out UCOMIEnumConnectionPoints ppEnum) => throw new NotSupportedException();
        public void GetConnectionInterface(out Guid pIID) => throw new NotSupportedException();
        public void GetConnectionPointContainer(out UCOMIConnectionPointContainer ppCPC) => ppCPC = this;
        public void EnumConnections(out UCOMIEnumConnections ppEnum) => throw new NotSupportedException();
    }

    public static class Wrapper
    {
        // The event multicaster that the wrapper creates when it hooks up its sink.
        public static T Multicaster<T>(AxHost control)
        {
            const BindingFlags flags = BindingFlags.Instance | BindingFlags.NonPublic;
            control.GetType().GetMethod("CreateSink", flags).Invoke(control, null);
            return (T)control.GetType().GetField("eventMulticaster", flags).GetValue(control);
        }
    }
}
