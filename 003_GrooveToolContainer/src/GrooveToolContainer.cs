/*
 * Connects .NET handlers to COM connection-point events from a tool container, once for the
 * DGrooveToolContainerListener interface and once for IGrooveToolContainerListener. The
 * constructor only stores the wrapped object as an IConnectionPointContainer. The first
 * add_OnToolChanged call looks up the connection point. Each handler then gets its own sink
 * helper, advised with a cookie and kept in a list. remove_OnToolChanged unadvises the matching
 * sink, and releases the connection point once the last sink is gone. Adds and removes lock on the
 * provider instance, so they run one at a time.
 */
namespace GrooveToolContainer
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// EventProvider Class
    /// </summary>
    internal sealed partial class DGrooveToolContainerListener_EventProvider : GrooveToolContainer.DGrooveToolContainerListener_Event, System.IDisposable
    {
        /// <summary>
        /// Holds the object passed to the constructor; it is used only in Init to look up the
        /// connection point.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one sink helper per added handler, in the order they were added; it is null before
        /// the first add and again after the last remove.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// A null value means no connection is open, and add_OnToolChanged then runs Init before
        /// advising.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Sets the connection point and a fresh sink list together, so both fields are either live
        /// or null at the same time.
        /// </summary>
        private void Init()
        {
            System.Guid tmpguid = typeof(DGrooveToolContainerListener).GUID;
            
            m_ConnectionPointContainer.FindConnectionPoint(ref tmpguid, out m_ConnectionPoint);

            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        public void add_OnToolChanged(GrooveToolContainer.DGrooveToolContainerListener_OnToolChangedEventHandler value)
        {
            // The instance lock makes the null check and Init atomic with the Advise, so two
            // concurrent adds cannot both run Init.
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();
                GrooveToolContainer.DGrooveToolContainerListener_SinkHelper sinkHelper = new GrooveToolContainer.DGrooveToolContainerListener_SinkHelper();
                Int32 cookie = 0;
                // If Advise throws, the exception leaves the method before the sink is stored, so
                // the list does not change.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // The cookie returned by Advise is the only way Unadvise can later identify this
                // sink.
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnToolChangedDelegate = value;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {	
                System.Threading.Monitor.Exit(this);
            }
        }
        public void remove_OnToolChanged(GrooveToolContainer.DGrooveToolContainerListener_OnToolChangedEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers != null)
                {
                    Int32 sinkCount = m_aEventSinkHelpers.Count;
                    for(Int32 sinkCounter = 0; sinkCounter < sinkCount; sinkCounter++)
                    {
                        GrooveToolContainer.DGrooveToolContainerListener_SinkHelper sinkHelper = (GrooveToolContainer.DGrooveToolContainerListener_SinkHelper) m_aEventSinkHelpers[sinkCounter];
                        // Delegate equality matches the same target and method, and the loop stops
                        // at the first match; a handler added twice therefore needs two removes.
                        if ((sinkHelper.m_OnToolChangedDelegate != null) && (sinkHelper.m_OnToolChangedDelegate.Equals(value)))
                        {
                            m_aEventSinkHelpers.RemoveAt(sinkCounter);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // sinkCount was taken before RemoveAt, so a value below 2 means the
                            // list is now empty. For example, with two sinks the first remove sees
                            // 2 and keeps the connection, and the second remove sees 1 and
                            // releases it.
                            if (sinkCount < 2)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                // Setting these fields to null makes the next add_OnToolChanged
                                // call run Init again and get a new connection point.
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// The cast throws if the object does not implement IConnectionPointContainer. No
        /// connection point is requested here.
        /// </summary>
        public DGrooveToolContainerListener_EventProvider(object objectToWrap)
        {
            m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer) objectToWrap;
        }
        public void Dispose()
        {
            // UnadviseAll runs first, and then finalization is suppressed for this instance.
            this.UnadviseAll();
            System.GC.SuppressFinalize(this);
        }
    }
    /// <summary>
    /// EventProvider Class
    /// </summary>
    internal sealed partial class IGrooveToolContainerListener_EventProvider : GrooveToolContainer.IGrooveToolContainerListener_Event, System.IDisposable
    {
        /// <summary>
        /// Has the same role as in the class above, but here it is queried for the
        /// IGrooveToolContainerListener connection point.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        private void Init()
        {
            // Connection points are keyed by interface GUID, so this provider receives only events
            // sent through IGrooveToolContainerListener.
            System.Guid tmpguid = typeof(IGrooveToolContainerListener).GUID;
            
            m_ConnectionPointContainer.FindConnectionPoint(ref tmpguid, out m_ConnectionPoint);

            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        public void add_OnToolChanged(GrooveToolContainer.IGrooveToolContainerListener_OnToolChangedEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();
                GrooveToolContainer.IGrooveToolContainerListener_SinkHelper sinkHelper = new GrooveToolContainer.IGrooveToolContainerListener_SinkHelper();
                Int32 cookie = 0;
                // Uses the same add-one-sink-per-handler steps as the class above: advise first,
                // then store the cookie and delegate.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnToolChangedDelegate = value;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {	
                System.Threading.Monitor.Exit(this);
            }
        }
        public void remove_OnToolChanged(GrooveToolContainer.IGrooveToolContainerListener_OnToolChangedEventHandler value)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers != null)
                {
                    Int32 sinkCount = m_aEventSinkHelpers.Count;
                    for(Int32 sinkCounter = 0; sinkCounter < sinkCount; sinkCounter++)
                    {
                        GrooveToolContainer.IGrooveToolContainerListener_SinkHelper sinkHelper = (GrooveToolContainer.IGrooveToolContainerListener_SinkHelper) m_aEventSinkHelpers[sinkCounter];
                        if ((sinkHelper.m_OnToolChangedDelegate != null) && (sinkHelper.m_OnToolChangedDelegate.Equals(value)))
                        {
                            m_aEventSinkHelpers.RemoveAt(sinkCounter);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // As above, the connection point is released only when the removed
                            // sink was the last one in the list.
                            if (sinkCount < 2)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Only stores the wrapped object; the connection is made by the first handler add.
        /// </summary>
        public IGrooveToolContainerListener_EventProvider(object objectToWrap)
        {
            m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer) objectToWrap;
        }
        public void Dispose()
        {
            // UnadviseAll runs first, then finalization is suppressed.
            this.UnadviseAll();
            System.GC.SuppressFinalize(this);
        }
    }
}
