#pragma warning disable 1591

namespace GrooveTelespaceMembers {
    
    
    /// <summary>
    /// Keeps one sink helper per subscribed handler in m_aEventSinkHelpers, each advised
    /// separately, so five events with two handlers each means ten Advise calls and ten cookies.
    /// All add, remove and UnadviseAll calls take the monitor on this instance, so they are
    /// serialized against each other.
    /// </summary>
    internal sealed class IGrooveTelespaceMembersListener_EventProvider : IGrooveTelespaceMembersListener_Event, System.IDisposable {
        
        /// <summary>
        /// Set once by the constructor and never changed; it is queried again each time Init runs
        /// after the connection point has been released.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Null until the first add, and set back to null when the last sink is removed. The remove
        /// methods test this field, not m_ConnectionPoint, to decide whether there is anything to
        /// search.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Null means not yet connected or already released; the add methods use that to decide
        /// whether Init must run first.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Called only from the add methods while the monitor is held, and only when
        /// m_ConnectionPoint is null.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint pCP = null;
            try {
                // The GUID of the listener interface selects which connection point the container
                // returns.
                System.Guid guid = typeof(IGrooveTelespaceMembersListener).GUID;
                this.m_ConnectionPointContainer.FindConnectionPoint(ref guid, out pCP);
            }
            finally {
                // The finally stores pCP even when FindConnectionPoint throws; pCP started as
                // null, so in that case the next add retries the lookup.
                this.m_ConnectionPoint = pCP;
            }
            // Reached only when the lookup did not throw, so on a failed lookup the exception
            // leaves before a list exists.
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Subscribes one handler. Holding the monitor, it connects on first use, advises a new
        /// sink, records the handler in that sink's slot for this event and appends the sink to the
        /// list.
        /// </summary>
        public void add_OnMemberAdded(IGrooveTelespaceMembersListener_OnMemberAddedEventHandler handler) {
            try {
                System.Threading.Monitor.Enter(this);
                // After the last handler is removed this field is null again, so a later add
                // reconnects through Init.
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                // A fresh sink for every call, even for a handler already subscribed: adding the
                // same handler twice gives two sinks and two cookies, and each needs its own
                // remove.
                IGrooveTelespaceMembersListener_SinkHelper eventSink = new IGrooveTelespaceMembersListener_SinkHelper();
                eventSink.m_dwCookie = 0;
                // Advise hands back the cookie that Unadvise needs later. If Advise throws, the
                // sink is never added to the list and the finally still releases the monitor.
                this.m_ConnectionPoint.Advise(eventSink, out eventSink.m_dwCookie);
                eventSink.m_OnMemberAddedDelegate = handler;
                // The list order is the order of subscription, which decides which duplicate a
                // remove finds first.
                this.m_aEventSinkHelpers.Add(eventSink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unsubscribes one handler. It removes the first sink whose slot for this event equals the
        /// handler, and disconnects entirely once that sink was the last one in the list.
        /// </summary>
        public void remove_OnMemberAdded(IGrooveTelespaceMembersListener_OnMemberAddedEventHandler handler) {
            try {
                System.Threading.Monitor.Enter(this);
                // Null before any add or after the last removal, in which case the call does
                // nothing. A handler that was never added matches no sink and also leaves
                // everything unchanged.
                if ((this.m_aEventSinkHelpers != null)) {
                    int eventSinkCount = this.m_aEventSinkHelpers.Count;
                    // eventSinkCount is read once and the list is changed only right before a
                    // break, so the loop never reads past the shrunken list.
                    for (int index = 0; (index < eventSinkCount); index = (index + 1)) {
                        IGrooveTelespaceMembersListener_SinkHelper eventSink = ((IGrooveTelespaceMembersListener_SinkHelper)(this.m_aEventSinkHelpers[index]));
                        // Each sink fills just one delegate slot, so the null test skips sinks
                        // created for the other events. Delegate Equals compares target and
                        // method, so a new delegate built from the same method and object still
                        // matches.
                        if (((eventSink.m_OnMemberAddedDelegate != null) 
                                    && Equals(eventSink.m_OnMemberAddedDelegate, handler))) {
                            // Removed from the list before Unadvise, so if Unadvise throws the
                            // sink is already gone from the list.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);
                            // eventSinkCount is the size before removal. With two sinks, removing
                            // one sees 2 and stops with one left; removing that one then sees 1
                            // and falls through to release the connection point.
                            if ((eventSinkCount > 1)) {
                                break;
                            }
                            // Reached only when the list is now empty: the connection point is
                            // released and both fields are nulled, which makes the next add run
                            // Init again.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same steps as add_OnMemberAdded, but the handler goes into the sink's contact-changed
        /// slot.
        /// </summary>
        public void add_OnMemberContactChanged(IGrooveTelespaceMembersListener_OnMemberContactChangedEventHandler handler) {
            try {
                System.Threading.Monitor.Enter(this);
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                IGrooveTelespaceMembersListener_SinkHelper eventSink = new IGrooveTelespaceMembersListener_SinkHelper();
                eventSink.m_dwCookie = 0;
                this.m_ConnectionPoint.Advise(eventSink, out eventSink.m_dwCookie);
                eventSink.m_OnMemberContactChangedDelegate = handler;
                this.m_aEventSinkHelpers.Add(eventSink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same search as remove_OnMemberAdded, matching on the contact-changed slot; sinks made
        /// for other events are never removed here.
        /// </summary>
        public void remove_OnMemberContactChanged(IGrooveTelespaceMembersListener_OnMemberContactChangedEventHandler handler) {
            try {
                System.Threading.Monitor.Enter(this);
                if ((this.m_aEventSinkHelpers != null)) {
                    int eventSinkCount = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; (index < eventSinkCount); index = (index + 1)) {
                        IGrooveTelespaceMembersListener_SinkHelper eventSink = ((IGrooveTelespaceMembersListener_SinkHelper)(this.m_aEventSinkHelpers[index]));
                        if (((eventSink.m_OnMemberContactChangedDelegate != null) 
                                    && Equals(eventSink.m_OnMemberContactChangedDelegate, handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);
                            if ((eventSinkCount > 1)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same steps as add_OnMemberAdded, storing the handler in the marked-as-deleted slot of a
        /// new sink.
        /// </summary>
        public void add_OnMemberMarkedAsDeleted(IGrooveTelespaceMembersListener_OnMemberMarkedAsDeletedEventHandler handler) {
            try {
                System.Threading.Monitor.Enter(this);
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                IGrooveTelespaceMembersListener_SinkHelper eventSink = new IGrooveTelespaceMembersListener_SinkHelper();
                eventSink.m_dwCookie = 0;
                this.m_ConnectionPoint.Advise(eventSink, out eventSink.m_dwCookie);
                eventSink.m_OnMemberMarkedAsDeletedDelegate = handler;
                this.m_aEventSinkHelpers.Add(eventSink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Matches on the marked-as-deleted slot and disconnects when the list had one sink,
        /// whatever event that sink served.
        /// </summary>
        public void remove_OnMemberMarkedAsDeleted(IGrooveTelespaceMembersListener_OnMemberMarkedAsDeletedEventHandler handler) {
            try {
                System.Threading.Monitor.Enter(this);
                if ((this.m_aEventSinkHelpers != null)) {
                    int eventSinkCount = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; (index < eventSinkCount); index = (index + 1)) {
                        IGrooveTelespaceMembersListener_SinkHelper eventSink = ((IGrooveTelespaceMembersListener_SinkHelper)(this.m_aEventSinkHelpers[index]));
                        if (((eventSink.m_OnMemberMarkedAsDeletedDelegate != null) 
                                    && Equals(eventSink.m_OnMemberMarkedAsDeletedDelegate, handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);
                            if ((eventSinkCount > 1)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same steps as add_OnMemberAdded, for the unmarked-as-deleted slot.
        /// </summary>
        public void add_OnMemberUnmarkedAsDeleted(IGrooveTelespaceMembersListener_OnMemberUnmarkedAsDeletedEventHandler handler) {
            try {
                System.Threading.Monitor.Enter(this);
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                IGrooveTelespaceMembersListener_SinkHelper eventSink = new IGrooveTelespaceMembersListener_SinkHelper();
                eventSink.m_dwCookie = 0;
                this.m_ConnectionPoint.Advise(eventSink, out eventSink.m_dwCookie);
                eventSink.m_OnMemberUnmarkedAsDeletedDelegate = handler;
                this.m_aEventSinkHelpers.Add(eventSink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Matches on the unmarked-as-deleted slot; the first matching sink in subscription order
        /// is the one removed.
        /// </summary>
        public void remove_OnMemberUnmarkedAsDeleted(IGrooveTelespaceMembersListener_OnMemberUnmarkedAsDeletedEventHandler handler) {
            try {
                System.Threading.Monitor.Enter(this);
                if ((this.m_aEventSinkHelpers != null)) {
                    int eventSinkCount = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; (index < eventSinkCount); index = (index + 1)) {
                        IGrooveTelespaceMembersListener_SinkHelper eventSink = ((IGrooveTelespaceMembersListener_SinkHelper)(this.m_aEventSinkHelpers[index]));
                        if (((eventSink.m_OnMemberUnmarkedAsDeletedDelegate != null) 
                                    && Equals(eventSink.m_OnMemberUnmarkedAsDeletedDelegate, handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);
                            if ((eventSinkCount > 1)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same steps as add_OnMemberAdded, for the deleted slot.
        /// </summary>
        public void add_OnMemberDeleted(IGrooveTelespaceMembersListener_OnMemberDeletedEventHandler handler) {
            try {
                System.Threading.Monitor.Enter(this);
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                IGrooveTelespaceMembersListener_SinkHelper eventSink = new IGrooveTelespaceMembersListener_SinkHelper();
                eventSink.m_dwCookie = 0;
                this.m_ConnectionPoint.Advise(eventSink, out eventSink.m_dwCookie);
                eventSink.m_OnMemberDeletedDelegate = handler;
                this.m_aEventSinkHelpers.Add(eventSink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Matches on the deleted slot; with one sink left, removing it releases the connection
        /// point and clears the list.
        /// </summary>
        public void remove_OnMemberDeleted(IGrooveTelespaceMembersListener_OnMemberDeletedEventHandler handler) {
            try {
                System.Threading.Monitor.Enter(this);
                if ((this.m_aEventSinkHelpers != null)) {
                    int eventSinkCount = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; (index < eventSinkCount); index = (index + 1)) {
                        IGrooveTelespaceMembersListener_SinkHelper eventSink = ((IGrooveTelespaceMembersListener_SinkHelper)(this.m_aEventSinkHelpers[index]));
                        if (((eventSink.m_OnMemberDeletedDelegate != null) 
                                    && Equals(eventSink.m_OnMemberDeletedDelegate, handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);
                            if ((eventSinkCount > 1)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
                /// <summary>
                /// The explicit interface events route += and -= on the interface to the add_ and
                /// remove_ methods above, so subscribers get the same locking and cookie
                /// bookkeeping.
                /// </summary>
                event IGrooveTelespaceMembersListener_OnMemberAddedEventHandler IGrooveTelespaceMembersListener_Event.OnMemberAdded {
            add { this.add_OnMemberAdded(value); }
            remove { this.remove_OnMemberAdded(value); }
        }
                event IGrooveTelespaceMembersListener_OnMemberContactChangedEventHandler IGrooveTelespaceMembersListener_Event.OnMemberContactChanged {
            add { this.add_OnMemberContactChanged(value); }
            remove { this.remove_OnMemberContactChanged(value); }
        }
                event IGrooveTelespaceMembersListener_OnMemberMarkedAsDeletedEventHandler IGrooveTelespaceMembersListener_Event.OnMemberMarkedAsDeleted {
            add { this.add_OnMemberMarkedAsDeleted(value); }
            remove { this.remove_OnMemberMarkedAsDeleted(value); }
        }
                event IGrooveTelespaceMembersListener_OnMemberUnmarkedAsDeletedEventHandler IGrooveTelespaceMembersListener_Event.OnMemberUnmarkedAsDeleted {
            add { this.add_OnMemberUnmarkedAsDeleted(value); }
            remove { this.remove_OnMemberUnmarkedAsDeleted(value); }
        }
                event IGrooveTelespaceMembersListener_OnMemberDeletedEventHandler IGrooveTelespaceMembersListener_Event.OnMemberDeleted {
            add { this.add_OnMemberDeleted(value); }
            remove { this.remove_OnMemberDeleted(value); }
        }
        /// <summary>
        /// Runs on the finalizer thread when Dispose was never called; UnadviseAll swallows
        /// exceptions, so none escape from here.
        /// </summary>
        ~IGrooveTelespaceMembersListener_EventProvider() {
            this.UnadviseAll();
        }
        
        /// <summary>
        /// Unadvises every sink still in the list and releases the connection point: Dispose runs
        /// it, or the finalizer when Dispose never ran. It lets no exception out.
        /// </summary>
        private void UnadviseAll() {
            // Any exception inside the try, including a failing Unadvise, ends the loop early and
            // is swallowed, so the remaining cookies are not unadvised.
            try {
                System.Threading.Monitor.Enter(this);
                if ((this.m_ConnectionPoint != null)) {
                    // The list is read without a null check; it is non-null here whenever
                    // m_ConnectionPoint is, because the remove methods clear both fields together.
                    int eventSinkCount = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; (index < eventSinkCount); index = (index + 1)) {
                        IGrooveTelespaceMembersListener_SinkHelper eventSink = ((IGrooveTelespaceMembersListener_SinkHelper)(this.m_aEventSinkHelpers[index]));
                        this.m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);
                    }
                    // Neither field is set to null afterwards, so the provider holds a released
                    // reference after this.
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception) {
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The explicit cast throws InvalidCastException when the object does not implement
        /// IConnectionPointContainer. Nothing connects until the first handler is added.
        /// </summary>
        public IGrooveTelespaceMembersListener_EventProvider(object connectionPointContainer) {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(connectionPointContainer));
        }
        
        /// <summary>
        /// Disconnects every remaining sink now instead of waiting for finalization.
        /// </summary>
        public void Dispose() {
            this.UnadviseAll();
            // Suppressing finalization keeps UnadviseAll from running a second time on the
            // finalizer thread for this instance.
            System.GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Same structure as the provider above, but it looks up the connection point for
    /// DGrooveTelespaceMembersListener and advises DGrooveTelespaceMembersListener_SinkHelper
    /// objects, one per subscribed handler.
    /// </summary>
    internal sealed class DGrooveTelespaceMembersListener_EventProvider : DGrooveTelespaceMembersListener_Event, System.IDisposable {
        
        /// <summary>
        /// Set by the constructor; used by Init each time a connection is needed.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Null until the first add and again after the last remove; the remove methods return
        /// without effect while it is null.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Null before the first add and after the last remove; a null value makes the next add
        /// call Init.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Called from the add methods under the monitor whenever m_ConnectionPoint is null.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint pCP = null;
            try {
                // The GUID of DGrooveTelespaceMembersListener picks the connection point this
                // provider connects to.
                System.Guid guid = typeof(DGrooveTelespaceMembersListener).GUID;
                this.m_ConnectionPointContainer.FindConnectionPoint(ref guid, out pCP);
            }
            finally {
                // Assigned in the finally so a throwing lookup still leaves the field holding pCP,
                // which started as null.
                this.m_ConnectionPoint = pCP;
            }
            // Skipped when FindConnectionPoint throws, since the exception leaves Init first.
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Connects on first use, advises a new sink, stores the handler in its member-added slot
        /// and appends it; each call adds one sink, duplicates included.
        /// </summary>
        public void add_OnMemberAdded(DGrooveTelespaceMembersListener_OnMemberAddedEventHandler handler) {
            try {
                System.Threading.Monitor.Enter(this);
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                DGrooveTelespaceMembersListener_SinkHelper eventSink = new DGrooveTelespaceMembersListener_SinkHelper();
                eventSink.m_dwCookie = 0;
                // The cookie written here is what Unadvise is given later; a throwing Advise
                // leaves the list unchanged.
                this.m_ConnectionPoint.Advise(eventSink, out eventSink.m_dwCookie);
                eventSink.m_OnMemberAddedDelegate = handler;
                this.m_aEventSinkHelpers.Add(eventSink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first sink whose member-added slot equals the handler and unadvises its
        /// cookie; an unknown handler or an empty provider changes nothing.
        /// </summary>
        public void remove_OnMemberAdded(DGrooveTelespaceMembersListener_OnMemberAddedEventHandler handler) {
            try {
                System.Threading.Monitor.Enter(this);
                if ((this.m_aEventSinkHelpers != null)) {
                    int eventSinkCount = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; (index < eventSinkCount); index = (index + 1)) {
                        DGrooveTelespaceMembersListener_SinkHelper eventSink = ((DGrooveTelespaceMembersListener_SinkHelper)(this.m_aEventSinkHelpers[index]));
                        if (((eventSink.m_OnMemberAddedDelegate != null) 
                                    && Equals(eventSink.m_OnMemberAddedDelegate, handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);
                            // eventSinkCount is the count before RemoveAt, so a value of 1 means
                            // the list is now empty and the code below releases and nulls both
                            // fields.
                            if ((eventSinkCount > 1)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same steps as add_OnMemberAdded in this class, for the contact-changed slot.
        /// </summary>
        public void add_OnMemberContactChanged(DGrooveTelespaceMembersListener_OnMemberContactChangedEventHandler handler) {
            try {
                System.Threading.Monitor.Enter(this);
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                DGrooveTelespaceMembersListener_SinkHelper eventSink = new DGrooveTelespaceMembersListener_SinkHelper();
                eventSink.m_dwCookie = 0;
                this.m_ConnectionPoint.Advise(eventSink, out eventSink.m_dwCookie);
                eventSink.m_OnMemberContactChangedDelegate = handler;
                this.m_aEventSinkHelpers.Add(eventSink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Matches on the contact-changed slot; removing the last remaining sink also disconnects.
        /// </summary>
        public void remove_OnMemberContactChanged(DGrooveTelespaceMembersListener_OnMemberContactChangedEventHandler handler) {
            try {
                System.Threading.Monitor.Enter(this);
                if ((this.m_aEventSinkHelpers != null)) {
                    int eventSinkCount = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; (index < eventSinkCount); index = (index + 1)) {
                        DGrooveTelespaceMembersListener_SinkHelper eventSink = ((DGrooveTelespaceMembersListener_SinkHelper)(this.m_aEventSinkHelpers[index]));
                        if (((eventSink.m_OnMemberContactChangedDelegate != null) 
                                    && Equals(eventSink.m_OnMemberContactChangedDelegate, handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);
                            if ((eventSinkCount > 1)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same steps as add_OnMemberAdded in this class, for the marked-as-deleted slot.
        /// </summary>
        public void add_OnMemberMarkedAsDeleted(DGrooveTelespaceMembersListener_OnMemberMarkedAsDeletedEventHandler handler) {
            try {
                System.Threading.Monitor.Enter(this);
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                DGrooveTelespaceMembersListener_SinkHelper eventSink = new DGrooveTelespaceMembersListener_SinkHelper();
                eventSink.m_dwCookie = 0;
                this.m_ConnectionPoint.Advise(eventSink, out eventSink.m_dwCookie);
                eventSink.m_OnMemberMarkedAsDeletedDelegate = handler;
                this.m_aEventSinkHelpers.Add(eventSink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Matches on the marked-as-deleted slot; only one matching sink is removed per call.
        /// </summary>
        public void remove_OnMemberMarkedAsDeleted(DGrooveTelespaceMembersListener_OnMemberMarkedAsDeletedEventHandler handler) {
            try {
                System.Threading.Monitor.Enter(this);
                if ((this.m_aEventSinkHelpers != null)) {
                    int eventSinkCount = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; (index < eventSinkCount); index = (index + 1)) {
                        DGrooveTelespaceMembersListener_SinkHelper eventSink = ((DGrooveTelespaceMembersListener_SinkHelper)(this.m_aEventSinkHelpers[index]));
                        if (((eventSink.m_OnMemberMarkedAsDeletedDelegate != null) 
                                    && Equals(eventSink.m_OnMemberMarkedAsDeletedDelegate, handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);
                            if ((eventSinkCount > 1)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same steps as add_OnMemberAdded in this class, for the unmarked-as-deleted slot.
        /// </summary>
        public void add_OnMemberUnmarkedAsDeleted(DGrooveTelespaceMembersListener_OnMemberUnmarkedAsDeletedEventHandler handler) {
            try {
                System.Threading.Monitor.Enter(this);
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                DGrooveTelespaceMembersListener_SinkHelper eventSink = new DGrooveTelespaceMembersListener_SinkHelper();
                eventSink.m_dwCookie = 0;
                this.m_ConnectionPoint.Advise(eventSink, out eventSink.m_dwCookie);
                eventSink.m_OnMemberUnmarkedAsDeletedDelegate = handler;
                this.m_aEventSinkHelpers.Add(eventSink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Matches on the unmarked-as-deleted slot, in subscription order.
        /// </summary>
        public void remove_OnMemberUnmarkedAsDeleted(DGrooveTelespaceMembersListener_OnMemberUnmarkedAsDeletedEventHandler handler) {
            try {
                System.Threading.Monitor.Enter(this);
                if ((this.m_aEventSinkHelpers != null)) {
                    int eventSinkCount = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; (index < eventSinkCount); index = (index + 1)) {
                        DGrooveTelespaceMembersListener_SinkHelper eventSink = ((DGrooveTelespaceMembersListener_SinkHelper)(this.m_aEventSinkHelpers[index]));
                        if (((eventSink.m_OnMemberUnmarkedAsDeletedDelegate != null) 
                                    && Equals(eventSink.m_OnMemberUnmarkedAsDeletedDelegate, handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);
                            if ((eventSinkCount > 1)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same steps as add_OnMemberAdded in this class, for the deleted slot.
        /// </summary>
        public void add_OnMemberDeleted(DGrooveTelespaceMembersListener_OnMemberDeletedEventHandler handler) {
            try {
                System.Threading.Monitor.Enter(this);
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                DGrooveTelespaceMembersListener_SinkHelper eventSink = new DGrooveTelespaceMembersListener_SinkHelper();
                eventSink.m_dwCookie = 0;
                this.m_ConnectionPoint.Advise(eventSink, out eventSink.m_dwCookie);
                eventSink.m_OnMemberDeletedDelegate = handler;
                this.m_aEventSinkHelpers.Add(eventSink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Matches on the deleted slot; when it removes the only sink, the connection point is
        /// released so a later add reconnects.
        /// </summary>
        public void remove_OnMemberDeleted(DGrooveTelespaceMembersListener_OnMemberDeletedEventHandler handler) {
            try {
                System.Threading.Monitor.Enter(this);
                if ((this.m_aEventSinkHelpers != null)) {
                    int eventSinkCount = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; (index < eventSinkCount); index = (index + 1)) {
                        DGrooveTelespaceMembersListener_SinkHelper eventSink = ((DGrooveTelespaceMembersListener_SinkHelper)(this.m_aEventSinkHelpers[index]));
                        if (((eventSink.m_OnMemberDeletedDelegate != null) 
                                    && Equals(eventSink.m_OnMemberDeletedDelegate, handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);
                            if ((eventSinkCount > 1)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
                /// <summary>
                /// These interface events forward to the add_ and remove_ methods, so every
                /// subscription goes through the monitor and the sink list.
                /// </summary>
                event DGrooveTelespaceMembersListener_OnMemberAddedEventHandler DGrooveTelespaceMembersListener_Event.OnMemberAdded {
            add { this.add_OnMemberAdded(value); }
            remove { this.remove_OnMemberAdded(value); }
        }
                event DGrooveTelespaceMembersListener_OnMemberContactChangedEventHandler DGrooveTelespaceMembersListener_Event.OnMemberContactChanged {
            add { this.add_OnMemberContactChanged(value); }
            remove { this.remove_OnMemberContactChanged(value); }
        }
                event DGrooveTelespaceMembersListener_OnMemberMarkedAsDeletedEventHandler DGrooveTelespaceMembersListener_Event.OnMemberMarkedAsDeleted {
            add { this.add_OnMemberMarkedAsDeleted(value); }
            remove { this.remove_OnMemberMarkedAsDeleted(value); }
        }
                event DGrooveTelespaceMembersListener_OnMemberUnmarkedAsDeletedEventHandler DGrooveTelespaceMembersListener_Event.OnMemberUnmarkedAsDeleted {
            add { this.add_OnMemberUnmarkedAsDeleted(value); }
            remove { this.remove_OnMemberUnmarkedAsDeleted(value); }
        }
                event DGrooveTelespaceMembersListener_OnMemberDeletedEventHandler DGrooveTelespaceMembersListener_Event.OnMemberDeleted {
            add { this.add_OnMemberDeleted(value); }
            remove { this.remove_OnMemberDeleted(value); }
        }
        /// <summary>
        /// Finalizer path, taken when Dispose was not called; exceptions from UnadviseAll are
        /// swallowed there.
        /// </summary>
        ~DGrooveTelespaceMembersListener_EventProvider() {
            this.UnadviseAll();
        }
        
        /// <summary>
        /// Unadvises every sink still in the list and releases the connection point: Dispose runs
        /// it, or the finalizer when Dispose never ran. It lets no exception out.
        /// </summary>
        private void UnadviseAll() {
            // The catch swallows any failure, so a throwing Unadvise stops the loop and skips the
            // ReleaseComObject call.
            try {
                System.Threading.Monitor.Enter(this);
                if ((this.m_ConnectionPoint != null)) {
                    int eventSinkCount = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; (index < eventSinkCount); index = (index + 1)) {
                        DGrooveTelespaceMembersListener_SinkHelper eventSink = ((DGrooveTelespaceMembersListener_SinkHelper)(this.m_aEventSinkHelpers[index]));
                        this.m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception) {
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Nothing connects here; the first add triggers the lookup through Init.
        /// </summary>
        public DGrooveTelespaceMembersListener_EventProvider(object connectionPointContainer) {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(connectionPointContainer));
        }
        
        /// <summary>
        /// Unadvises and releases now, then suppresses the finalizer so the same cleanup does not
        /// run again.
        /// </summary>
        public void Dispose() {
            this.UnadviseAll();
            System.GC.SuppressFinalize(this);
        }
    }
}

#pragma warning restore 1591
