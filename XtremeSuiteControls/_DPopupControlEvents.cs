/*
 * Turns the popup control's COM connection point into the ItemClick and StateChanged .NET events.
 * The first handler added makes Init look up the connection point through the container given to
 * the constructor. Each added handler is wrapped in a new sink helper, and that sink is advised
 * and kept with its cookie in m_aEventSinkHelpers. The control calls every advised sink for each
 * event, and a sink forwards only the one delegate it was built with. Removing a handler unadvises
 * its sink; the last removal, or Dispose, also releases the connection point, so a later add
 * starts over with Init. All changes to the shared fields happen under a lock on the provider.
 */
#pragma warning disable 1591

namespace XtremeSuiteControls
{
    using System;
    using System.Runtime.InteropServices;
    using System.Security;
    using stdole;

    // 
    // Simple wrapper class that implements
    // the COM connection point interface '_DPopupControlEvents'.
    // 
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _DPopupControlEvents_SinkHelper : _DPopupControlEvents
    {
        /// <summary>
        /// Only one of the two delegates is set on a given sink; the other stays null.
        /// </summary>
        public _DPopupControlEvents_ItemClickEventHandler m_ItemClickDelegate;

        public _DPopupControlEvents_StateChangedEventHandler m_StateChangedDelegate;

        /// <summary>
        /// Cookie returned by Advise; Unadvise needs it to disconnect this sink.
        /// </summary>
        public Int32 m_dwCookie;

        public void ItemClick(PopupControlItem item)
        {
            // A sink built for StateChanged has no ItemClick delegate, so the call is ignored
            // here.
            if ((m_ItemClickDelegate != null))
            {
                m_ItemClickDelegate(item);
                return;
            }
        }

        public void StateChanged()
        {
            if ((m_StateChangedDelegate != null))
            {
                m_StateChangedDelegate();
                return;
            }
        }

        internal _DPopupControlEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_ItemClickDelegate = null;
            m_StateChangedDelegate = null;
        }
    }

    internal sealed partial class _DPopupControlEvents_EventProvider : _DPopupControlEvents_Event, IDisposable
    {
        /// <summary>
        /// Set once by the constructor. The cast there throws InvalidCastException if the object
        /// passed in is not a connection point container.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// Null until the first add and again after the last removal. The remove accessors read a
        /// null list as empty.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;

        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

        private void Init()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint connectionPoint;
            Guid eventsGuid;
            connectionPoint = null;
            eventsGuid = new Guid(new byte[] { 8, 28, 16, 57, 135, 119, 207, 68, 173, 15, 89, 211, 210, 115, 126, 94 });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
            this.m_ConnectionPoint = connectionPoint;
            // Init runs only when no connection point is held, so a new sink list replaces the
            // null one left by a full removal.
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        public event _DPopupControlEvents_ItemClickEventHandler ItemClick
        {
            add
            {
                // Locks the provider so that adds, removals and Finalize cannot interleave on the
                // shared fields.
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((this.m_ConnectionPoint == null))
                    {
                        this.Init();
                    }
                    _DPopupControlEvents_SinkHelper sinkHelper;
                    Int32 cookie;
                    sinkHelper = new _DPopupControlEvents_SinkHelper();
                    cookie = 0;
                    // Advise is called before the sink is stored, so if it throws, the list is
                    // left unchanged.
                    this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_ItemClickDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    Int32 count;
                    // A removal made before any handler was added, or after the last one was
                    // removed, finds a null list and does nothing.
                    count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                    Int32 index;
                    index = 0;
                    if ((0 < count))
                    {
                        do
                        {
                            _DPopupControlEvents_SinkHelper sinkHelper;
                            sinkHelper = ((_DPopupControlEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            // Matches by delegate equality, so a delegate equal to none stored
                            // removes nothing. When the same handler was added twice, only the
                            // first match is removed.
                            if (((sinkHelper.m_ItemClickDelegate != null) 
                                        && sinkHelper.m_ItemClickDelegate.Equals(value)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                // count was taken before RemoveAt. With 2 sinks, one is still
                                // connected, so the connection point is kept; with 1, the list is
                                // now empty.
                                if ((count > 1))
                                {
                                    break;
                                }
                                // The last sink is gone, so this releases the connection point and
                                // nulls both fields, and the next add calls Init again.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Same steps as ItemClick, storing the delegate in m_StateChangedDelegate instead.
        /// </summary>
        public event _DPopupControlEvents_StateChangedEventHandler StateChanged
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((this.m_ConnectionPoint == null))
                    {
                        this.Init();
                    }
                    _DPopupControlEvents_SinkHelper sinkHelper;
                    Int32 cookie;
                    sinkHelper = new _DPopupControlEvents_SinkHelper();
                    cookie = 0;
                    this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_StateChangedDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    Int32 count;
                    count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                    Int32 index;
                    index = 0;
                    if ((0 < count))
                    {
                        do
                        {
                            _DPopupControlEvents_SinkHelper sinkHelper;
                            sinkHelper = ((_DPopupControlEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_StateChangedDelegate != null) 
                                        && sinkHelper.m_StateChangedDelegate.Equals(value)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if ((count > 1))
                                {
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Only stores the container; no connection point is looked up until the first handler is
        /// added.
        /// </summary>
        public _DPopupControlEvents_EventProvider(object connectionPointContainer)
        {
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(connectionPointContainer));
        }

        public void Dispose()
        {
            // Unadvises the remaining sinks and releases the connection point through the Finalize
            // method declared in the other part of this class in _DPopupControl.cs.
            Finalize();
            GC.SuppressFinalize(this);
        }
    }
}

#pragma warning restore 1591
