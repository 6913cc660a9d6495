/*
 * Bridges the tab workspace's COM connection point to .NET delegates for four events. For each
 * handler added, the provider creates a separate sink, advises it on the connection point and
 * records the returned cookie. A sink can receive callbacks for all four events but forwards only
 * the one whose delegate it holds. All sinks share one list and one connection point: Init looks
 * the connection point up lazily on the first add, and it is released when the last sink of any
 * event is removed. Removal finds the first sink whose delegate equals the handler, unadvises its
 * cookie and drops it; Dispose tears down whatever sinks remain.
 */
using System;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using System.Collections;

namespace XtremeCommandBars
{
    //**************************************************************************
    // ConnectionPoint SinkHelper for ITabWorkspaceEvents
    //**************************************************************************
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class ITabWorkspaceEvents_SinkHelper : ITabWorkspaceEvents
    {
        /// <summary>
        /// ITabWorkspaceEvents_SinkHelper representation.
        /// </summary>
        public ITabWorkspaceEvents_BeforeItemClickEventHandler m_BeforeItemClickDelegate;
        /// <summary>
        /// ITabWorkspaceEvents_SinkHelper representation.
        /// </summary>
        public ITabWorkspaceEvents_SelectedChangedEventHandler m_SelectedChangedDelegate;
        /// <summary>
        /// ITabWorkspaceEvents_SinkHelper representation.
        /// </summary>
        public ITabWorkspaceEvents_NewItemEventHandler m_NewItemDelegate;
        /// <summary>
        /// ITabWorkspaceEvents_SinkHelper representation.
        /// </summary>
        public ITabWorkspaceEvents_RClickEventHandler m_RClickDelegate;
        /// <summary>
        /// ITabWorkspaceEvents_SinkHelper representation.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// BeforeItemClick method of the ITabWorkspaceEvents_SinkHelper
        /// class.
        /// </summary>
        public void BeforeItemClick(XtremeCommandBars.TabControlItem itm)
        {
            // Only a sink built by add_BeforeItemClick has this delegate set. Sinks made for the
            // other events get the same callback and drop it here, so a handler runs once for each
            // sink that holds it.
            if (m_BeforeItemClickDelegate != null)
                m_BeforeItemClickDelegate((XtremeCommandBars.TabControlItem)itm);
        }

        /// <summary>
        /// SelectedChanged method of the ITabWorkspaceEvents_SinkHelper
        /// class.
        /// </summary>
        public void SelectedChanged(XtremeCommandBars.TabControlItem itm)
        {
            if (m_SelectedChangedDelegate != null)
                m_SelectedChangedDelegate((XtremeCommandBars.TabControlItem)itm);
        }

        /// <summary>
        /// NewItem method of the ITabWorkspaceEvents_SinkHelper
        /// class.
        /// </summary>
        public void NewItem(XtremeCommandBars.TabControlItem ppinsert)
        {
            // Same filtering for the new-item callback: ppinsert is forwarded only by the sink
            // created in add_NewItem.
            if (m_NewItemDelegate != null)
                m_NewItemDelegate((XtremeCommandBars.TabControlItem)ppinsert);
        }

        /// <summary>
        /// RClick method of the ITabWorkspaceEvents_SinkHelper
        /// class.
        /// </summary>
        public void RClick(XtremeCommandBars.TabControlItem itm)
        {
            if (m_RClickDelegate != null)
                m_RClickDelegate((XtremeCommandBars.TabControlItem)itm);
        }

        //**********************************************************************
        // Constructor.
        //**********************************************************************
        /// <summary>
        /// Constructor for the ITabWorkspaceEvents_SinkHelper
        /// </summary>
        internal ITabWorkspaceEvents_SinkHelper()
        {
            // The sink starts with cookie 0 and no delegates. The provider fills both only after
            // Advise returns, so a fresh sink forwards nothing until then.
            m_dwCookie = 0;
            m_BeforeItemClickDelegate = null;
            m_SelectedChangedDelegate = null;
            m_NewItemDelegate = null;
            m_RClickDelegate = null;
        }
    };

    //**************************************************************************
    // ConnectionPoint Container for ITabWorkspaceEvents
    //**************************************************************************
    internal sealed partial class ITabWorkspaceEvents_EventProvider :
        ITabWorkspaceEvents_Event, IDisposable
    {
        //**********************************************************************
        // Local storage
        //**********************************************************************
        private UCOMIConnectionPointContainer
            m_ConnectionPointContainer;

        /// <summary>
        /// Holds every advised sink for all four events, in subscription order. It is null before
        /// Init and again after the last sink is removed, and its count decides when the connection
        /// point is released.
        /// </summary>
        private ArrayList
            m_aEventSinkHelpers;

        /// <summary>
        /// A null value doubles as the "not initialized" flag that each add_ method tests before
        /// calling Init.
        /// </summary>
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
            // This interface ID selects which connection point the container returns; it is passed
            // by ref because FindConnectionPoint's signature requires it.
            Guid tmpIID =
                new Guid(0x180a7b16, 0x7be8, 0x42ec, 0x87, 0xc, 0x88, 0x49, 0xf5, 0x54, 0xf, 0x14);

            // If the lookup throws, m_ConnectionPoint is never assigned and stays null, so the
            // next add_ call retries Init.
            m_ConnectionPointContainer.FindConnectionPoint(ref tmpIID, out tmpConnectionPoint);
            m_ConnectionPoint = tmpConnectionPoint;
            // A new list is made on each Init, replacing the one a final removal set to null.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        //**********************************************************************
        // void add_BeforeItemClick ()
        //**********************************************************************
        public void add_BeforeItemClick(ITabWorkspaceEvents_BeforeItemClickEventHandler subscriber)
        {
            // Every add_ and remove_ method and the finalizer lock this same object, so
            // subscription changes and teardown run one at a time.
            lock (this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                ITabWorkspaceEvents_SinkHelper sink =
                    new ITabWorkspaceEvents_SinkHelper();
                int cookie = 0;

                // If Advise throws, the sink is never stored in the list, so no cookie is left
                // behind to unadvise.
                m_ConnectionPoint.Advise(sink, out cookie);

                // The cookie is kept on the sink because remove_ and the finalizer hand it back to
                // Unadvise. The delegate is assigned only after Advise, so a callback arriving in
                // between finds it null and is ignored.
                sink.m_dwCookie = cookie;
                sink.m_BeforeItemClickDelegate = subscriber;
                m_aEventSinkHelpers.Add(sink);
            }
        }

        //**********************************************************************
        // void remove_BeforeItemClick ()
        //**********************************************************************
        public void remove_BeforeItemClick(ITabWorkspaceEvents_BeforeItemClickEventHandler subscriber)
        {
            lock (this)
            {
                // The count is taken before any removal. If the list is null because nothing was
                // subscribed or everything was removed, the loop is skipped and removing an
                // unknown handler does nothing.
                int	count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int	index = 0;

                for (index = 0; index < count; ++index)
                {
                    ITabWorkspaceEvents_SinkHelper tmpSink =
                        (ITabWorkspaceEvents_SinkHelper)(m_aEventSinkHelpers[index]);

                    // Delegate Equals compares target and method, so a different delegate object
                    // wrapping the same handler still matches. If the same handler was added
                    // twice, there are two sinks, and one remove drops only the earlier one.
                    if ((tmpSink.m_BeforeItemClickDelegate != null) &&
                        tmpSink.m_BeforeItemClickDelegate.Equals(subscriber))
                    {
                        // Removing by index is safe here because the loop breaks right after, so
                        // the shifted indexes are never visited.
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // count is the size before RemoveAt, so a value of 1 means the list is now
                        // empty. For example, with two sinks, the first removal keeps the
                        // connection point; the next sees count 1 and releases it. Because the
                        // list is shared, a remaining RClick sink keeps the connection alive after
                        // the last BeforeItemClick handler is gone.
                        if (count <= 1)
                        {
                            // Releasing the runtime wrapper and nulling both fields make the next
                            // add_ call run Init again from scratch.
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        //**********************************************************************
        // void add_SelectedChanged ()
        //**********************************************************************
        public void add_SelectedChanged(ITabWorkspaceEvents_SelectedChangedEventHandler subscriber)
        {
            lock (this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                ITabWorkspaceEvents_SinkHelper sink =
                    new ITabWorkspaceEvents_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(sink, out cookie);

                sink.m_dwCookie = cookie;
                // Among the four add_ methods, only this delegate field differs. Advise, the
                // cookie bookkeeping and the list are identical.
                sink.m_SelectedChangedDelegate = subscriber;
                m_aEventSinkHelpers.Add(sink);
            }
        }

        //**********************************************************************
        // void remove_SelectedChanged ()
        //**********************************************************************
        public void remove_SelectedChanged(ITabWorkspaceEvents_SelectedChangedEventHandler subscriber)
        {
            lock (this)
            {
                int	count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int	index = 0;

                for (index = 0; index < count; ++index)
                {
                    ITabWorkspaceEvents_SinkHelper tmpSink =
                        (ITabWorkspaceEvents_SinkHelper)(m_aEventSinkHelpers[index]);

                    if ((tmpSink.m_SelectedChangedDelegate != null) &&
                        tmpSink.m_SelectedChangedDelegate.Equals(subscriber))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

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

        //**********************************************************************
        // void add_NewItem ()
        //**********************************************************************
        public void add_NewItem(ITabWorkspaceEvents_NewItemEventHandler subscriber)
        {
            lock (this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                ITabWorkspaceEvents_SinkHelper sink =
                    new ITabWorkspaceEvents_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(sink, out cookie);

                sink.m_dwCookie = cookie;
                sink.m_NewItemDelegate = subscriber;
                m_aEventSinkHelpers.Add(sink);
            }
        }

        //**********************************************************************
        // void remove_NewItem ()
        //**********************************************************************
        public void remove_NewItem(ITabWorkspaceEvents_NewItemEventHandler subscriber)
        {
            lock (this)
            {
                int	count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int	index = 0;

                for (index = 0; index < count; ++index)
                {
                    ITabWorkspaceEvents_SinkHelper tmpSink =
                        (ITabWorkspaceEvents_SinkHelper)(m_aEventSinkHelpers[index]);

                    if ((tmpSink.m_NewItemDelegate != null) &&
                        tmpSink.m_NewItemDelegate.Equals(subscriber))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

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

        //**********************************************************************
        // void add_RClick ()
        //**********************************************************************
        public void add_RClick(ITabWorkspaceEvents_RClickEventHandler subscriber)
        {
            lock (this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                ITabWorkspaceEvents_SinkHelper sink =
                    new ITabWorkspaceEvents_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(sink, out cookie);

                sink.m_dwCookie = cookie;
                sink.m_RClickDelegate = subscriber;
                m_aEventSinkHelpers.Add(sink);
            }
        }

        //**********************************************************************
        // void remove_RClick ()
        //**********************************************************************
        public void remove_RClick(ITabWorkspaceEvents_RClickEventHandler subscriber)
        {
            lock (this)
            {
                int	count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int	index = 0;

                for (index = 0; index < count; ++index)
                {
                    ITabWorkspaceEvents_SinkHelper tmpSink =
                        (ITabWorkspaceEvents_SinkHelper)(m_aEventSinkHelpers[index]);

                    if ((tmpSink.m_RClickDelegate != null) &&
                        tmpSink.m_RClickDelegate.Equals(subscriber))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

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

        //**********************************************************************
        // Constructor.
        //**********************************************************************
        public ITabWorkspaceEvents_EventProvider(Object connectionPointContainer)
        {
            // The cast happens at construction, so an object that is not a connection point
            // container fails here with an InvalidCastException before any subscription is
            // attempted.
            m_ConnectionPointContainer =
                (UCOMIConnectionPointContainer)connectionPointContainer;
        }

        //**********************************************************************
        // void Dispose ()
        //**********************************************************************
        public void Dispose()
        {
            // Invoking Object.Finalize through reflection dispatches virtually to this class's
            // destructor. The remaining sinks are therefore unadvised now rather than whenever the
            // garbage collector gets to them.
            typeof(Object).GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);
            // Without this, the collector would later run the destructor a second time; that run
            // would stop at its null check, but suppressing it avoids the extra finalization.
            System.GC.SuppressFinalize(this);
        }
    }
}
