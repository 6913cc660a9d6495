/*
 * Bridges the COM connection-point events of a tab control to .NET events. The event provider is
 * built from the control's connection-point container and looks up the connection point on the
 * first subscription. Every add creates a new sink helper holding one delegate, advises the
 * connection point with it and keeps the sink with its cookie in a shared list. COM events arrive
 * on the sink, which forwards them to its delegate. A remove finds the first sink holding an equal
 * delegate and unadvises it by cookie. If that was the last sink, the connection point is released
 * so the next add starts over, and all adds and removes lock on the provider.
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
    // the COM connection point interface '_DTabControlEvents'.
    // 
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _DTabControlEvents_SinkHelper : _DTabControlEvents
    {
        /// <summary>
        /// Each sink is created for a single subscription, so at most one of these four delegates
        /// is set. The others stay null, and this sink ignores their events.
        /// </summary>
        public _DTabControlEvents_MouseMoveEventHandler m_MouseMoveDelegate;

        public _DTabControlEvents_NavigateButtonClickEventHandler m_NavigateButtonClickDelegate;

        public _DTabControlEvents_MouseUpEventHandler m_MouseUpDelegate;

        public _DTabControlEvents_SelectedChangedEventHandler m_SelectedChangedDelegate;

        /// <summary>
        /// Cookie returned by Advise for this sink; remove passes it to Unadvise, so it must belong
        /// to this very sink's registration.
        /// </summary>
        public Int32 m_dwCookie;

        /// <summary>
        /// Called by the event source. It does nothing when this sink holds no mouse-move delegate,
        /// which is the normal case for sinks created for other events.
        /// </summary>
        public void MouseMove(Int16 Button, Int16 Flags, Int32 x, Int32 y)
        {
            if ((m_MouseMoveDelegate != null))
            {
                m_MouseMoveDelegate(Button, Flags, x, y);
                return;
            }
        }

        /// <summary>
        /// Cancel is passed by reference, so a handler that assigns it hands the new value back to
        /// whoever invoked this method. With no delegate set, Cancel is left untouched.
        /// </summary>
        public void NavigateButtonClick(Int32 action, ref object Cancel)
        {
            if ((m_NavigateButtonClickDelegate != null))
            {
                m_NavigateButtonClickDelegate(action, ref Cancel);
                return;
            }
        }

        public void MouseUp(Int16 Button, Int16 Flags, Int32 x, Int32 y)
        {
            if ((m_MouseUpDelegate != null))
            {
                m_MouseUpDelegate(Button, Flags, x, y);
                return;
            }
        }

        public void SelectedChanged(TabControlItem Item)
        {
            if ((m_SelectedChangedDelegate != null))
            {
                m_SelectedChangedDelegate(Item);
                return;
            }
        }

        /// <summary>
        /// The constructor is internal, so only this assembly creates sinks. The fields start
        /// cleared and are filled in by an add accessor after Advise succeeds.
        /// </summary>
        internal _DTabControlEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_MouseMoveDelegate = null;
            m_NavigateButtonClickDelegate = null;
            m_MouseUpDelegate = null;
            m_SelectedChangedDelegate = null;
        }
    }

    internal sealed partial class _DTabControlEvents_EventProvider : _DTabControlEvents_Event, IDisposable
    {
        /// <summary>
        /// Source object given to the constructor, used only by Init to find the events' connection
        /// point.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// Sink helpers currently advised, in subscription order; it is null before the first add
        /// and again after the last remove.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Connection point for this event interface; null also serves as the "not initialised"
        /// flag that every add checks.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Looks up the connection point for the events interface by the IID built from the byte
        /// array, then starts an empty sink list. If FindConnectionPoint throws, m_ConnectionPoint
        /// stays null, so the next add tries again.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint connectionPoint;
            Guid eventsGuid;
            connectionPoint = null;
            eventsGuid = new Guid(new byte[] { 167, 143, 13, 157, 220, 194, 131, 76, 136, 64, 135, 155, 60, 51, 230, 189 });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
            this.m_ConnectionPoint = connectionPoint;
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Each add makes its own sink and Advise call. Subscribing the same handler twice
        /// therefore registers two sinks, and a single remove drops only one of them.
        /// </summary>
        public event _DTabControlEvents_MouseMoveEventHandler MouseMove
        {
            add
            {
                // Locks on the provider so that adds and removes for all four events, which share
                // the sink list and connection point, cannot interleave.
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((this.m_ConnectionPoint == null))
                    {
                        // Runs on the first subscription, or the first one after the last sink was
                        // removed, and looks up the connection point again.
                        this.Init();
                    }
                    _DTabControlEvents_SinkHelper sinkHelper;
                    Int32 cookie;
                    sinkHelper = new _DTabControlEvents_SinkHelper();
                    cookie = 0;
                    // If Advise throws, the sink is never added to the list, and the finally block
                    // still releases the lock.
                    this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_MouseMoveDelegate = value;
                    // Only a sink that has been advised and holds its cookie reaches the list,
                    // which remove relies on to Unadvise it.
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
                    // A null list means nothing was ever added or the last sink was already
                    // removed, so count is 0 and the remove does nothing.
                    count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                    Int32 index;
                    index = 0;
                    if ((0 < count))
                    {
                        do
                        {
                            _DTabControlEvents_SinkHelper sinkHelper;
                            sinkHelper = ((_DTabControlEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            // The sink is chosen by delegate equality, not reference identity, so
                            // a new delegate for the same method and target still matches.
                            if (((sinkHelper.m_MouseMoveDelegate != null) 
                                        && sinkHelper.m_MouseMoveDelegate.Equals(value)))
                            {
                                // The sink leaves the list before Unadvise, so it is already gone
                                // from the list if Unadvise throws. count keeps the size from
                                // before the removal.
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                // With count 3, removing one sink leaves 2 and the connection
                                // point stays open. With count 1 the list is now empty, so
                                // execution falls through to the release.
                                if ((count > 1))
                                {
                                    break;
                                }
                                // Releasing the runtime wrapper and nulling both fields returns
                                // the provider to its initial state, so the next add calls Init
                                // again.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            // Only the first matching sink is removed. If none matches, the loop
                            // ends when index reaches count and the list is unchanged.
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
        /// Uses the same add/remove pattern as MouseMove, storing the handler in the sink's
        /// NavigateButtonClick slot.
        /// </summary>
        public event _DTabControlEvents_NavigateButtonClickEventHandler NavigateButtonClick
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
                    _DTabControlEvents_SinkHelper sinkHelper;
                    Int32 cookie;
                    sinkHelper = new _DTabControlEvents_SinkHelper();
                    cookie = 0;
                    this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_NavigateButtonClickDelegate = value;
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
                            _DTabControlEvents_SinkHelper sinkHelper;
                            sinkHelper = ((_DTabControlEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_NavigateButtonClickDelegate != null) 
                                        && sinkHelper.m_NavigateButtonClickDelegate.Equals(value)))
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
        /// Uses the same pattern as MouseMove, with the MouseUp delegate slot.
        /// </summary>
        public event _DTabControlEvents_MouseUpEventHandler MouseUp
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
                    _DTabControlEvents_SinkHelper sinkHelper;
                    Int32 cookie;
                    sinkHelper = new _DTabControlEvents_SinkHelper();
                    cookie = 0;
                    this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_MouseUpDelegate = value;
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
                            _DTabControlEvents_SinkHelper sinkHelper;
                            sinkHelper = ((_DTabControlEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_MouseUpDelegate != null) 
                                        && sinkHelper.m_MouseUpDelegate.Equals(value)))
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
        /// Uses the same pattern as MouseMove; the sink forwards the newly selected TabControlItem
        /// to this handler.
        /// </summary>
        public event _DTabControlEvents_SelectedChangedEventHandler SelectedChanged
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
                    _DTabControlEvents_SinkHelper sinkHelper;
                    Int32 cookie;
                    sinkHelper = new _DTabControlEvents_SinkHelper();
                    cookie = 0;
                    this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_SelectedChangedDelegate = value;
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
                            _DTabControlEvents_SinkHelper sinkHelper;
                            sinkHelper = ((_DTabControlEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_SelectedChangedDelegate != null) 
                                        && sinkHelper.m_SelectedChangedDelegate.Equals(value)))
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
        /// The cast throws InvalidCastException if the object does not implement
        /// UCOMIConnectionPointContainer. No connection point is looked up until the first add.
        /// </summary>
        public _DTabControlEvents_EventProvider(object connectionPointContainer)
        {
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(connectionPointContainer));
        }

        /// <summary>
        /// Runs Finalize directly, then GC.SuppressFinalize stops the runtime from calling the
        /// finalizer again for this object.
        /// </summary>
        public void Dispose()
        {
            Finalize();
            GC.SuppressFinalize(this);
        }
    }
}

#pragma warning restore 1591
