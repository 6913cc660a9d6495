/*
 * Lets .NET code subscribe to a COM object's image-manager events through a connection point. The
 * event provider keeps the object's connection-point container. Its Init looks up the connection
 * point for one event interface and creates an empty list for sink helpers. Each sink helper
 * implements that event interface and carries an int cookie that starts at 0. Dispose goes through
 * the finalizer, so explicit and garbage-collected cleanup share one path.
 */
using System;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using System.Collections;

namespace XtremeCommandBars
{
    //**************************************************************************
    // ConnectionPoint SinkHelper for ImageManagerEvents
    //**************************************************************************
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _DImageManagerEvents_SinkHelper : _DImageManagerEvents
    {
        /// <summary>
        /// _DImageManagerEvents_SinkHelper representation.
        /// </summary>
        public int m_dwCookie;

        //**********************************************************************
        // Constructor.
        //**********************************************************************
        /// <summary>
        /// Constructor for the _DImageManagerEvents_SinkHelper
        /// </summary>
        internal _DImageManagerEvents_SinkHelper()
        {
            // The cookie stays 0 until code assigns the public field.
            m_dwCookie = 0;
        }
    };

    //**************************************************************************
    // ConnectionPoint Container for ImageManagerEvents
    //**************************************************************************
    internal sealed partial class _DImageManagerEvents_EventProvider :
        _DImageManagerEvents_Event, IDisposable
    {
        //**********************************************************************
        // Local storage
        //**********************************************************************
        private UCOMIConnectionPointContainer
            m_ConnectionPointContainer;

        /// <summary>
        /// An untyped list of sink helpers; it stays null until Init creates it empty.
        /// </summary>
        private ArrayList
            m_aEventSinkHelpers;

        private UCOMIConnectionPoint
            m_ConnectionPoint;

        //**********************************************************************
        // void Init ()
        //
        // The Init methods takes care of querying for the connection point
        // container and the connection point.
        //**********************************************************************
        private void Init()
        {
            UCOMIConnectionPoint tmpConnectionPoint = null;
            // The IID built here selects the event interface whose connection point is wanted. A
            // container without it reports failure, which standard interop raises as an exception
            // before m_ConnectionPoint is assigned.
            Guid tmpIID =
                new Guid(0xc3b3e592, 0xe0f3, 0x48cf, 0xbd, 0x1d, 0x53, 0x05, 0xa4, 0xf4, 0x6c, 0x99);

            m_ConnectionPointContainer.FindConnectionPoint(ref tmpIID, out tmpConnectionPoint);
            m_ConnectionPoint = tmpConnectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        //**********************************************************************
        // Constructor.
        //**********************************************************************
        public _DImageManagerEvents_EventProvider(Object connectionPointContainer)
        {
            // The cast throws InvalidCastException when the object is not a connection-point
            // container. Init does not run here, so the other two fields stay null until it is
            // called.
            m_ConnectionPointContainer =
                (UCOMIConnectionPointContainer)connectionPointContainer;
        }

        //**********************************************************************
        // void Dispose ()
        //**********************************************************************
        public void Dispose()
        {
            // Invoking Object.Finalize through reflection dispatches virtually, so it runs the
            // most-derived Finalize for this instance. If that throws, reflection wraps the error
            // in TargetInvocationException and the SuppressFinalize call below is skipped.
            typeof(Object).GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);
            // Suppressing only after the cleanup call keeps the garbage collector from running the
            // same cleanup a second time.
            System.GC.SuppressFinalize(this);
        }
    }
}
