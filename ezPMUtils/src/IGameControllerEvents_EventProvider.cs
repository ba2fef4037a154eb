/*
 * Connects .NET delegates to the outgoing event interface of a COM object through the standard COM
 * connection point protocol. The constructor only stores the object as a connection point
 * container, and the first add_ call runs Init, which looks up the single connection point for a
 * fixed interface id and creates the list of sinks. Every add_ call advises a new sink object that
 * carries that one delegate and the cookie COM returned for it. Every remove_ call finds the first
 * sink whose matching delegate field equals the handler and unadvises it by that cookie. When that
 * sink was the last one, the connection point is released and the list dropped, so the next add_
 * call starts again with Init. Every add and remove locks on the instance, so the list, the
 * cookies and the connection point always change together.
 */
namespace ezPMUtils {
    using System;
    using System.Runtime.CompilerServices;
    
    
    internal sealed class IGameControllerEvents_EventProvider : IGameControllerEvents_Event, IDisposable {
        /// <summary>
        /// Set once by the constructor and never cleared, so Init can be run again after the
        /// connection point has been released.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// Holds one sink per registration, in the order handlers were added, across all events. It
        /// is null before the first add_ and again after the last sink is removed.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Null until the first add_, and again after the last remove_. The add_ methods test this
        /// field, not the list, to decide whether Init must run.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Called only from the add_ methods while the lock is held and the connection point is
        /// null. It resolves the connection point and starts a fresh, empty sink list.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint tempConnectionPoint = null;
            // Guid(byte[]) reads the first three groups of the 16 bytes in little-endian order, so
            // the bytes must stay exactly as listed to name the same interface id.
            System.Guid tempGuid = new System.Guid(new byte[] {
                        0x9f,
                        0x34,
                        0x69,
                        0xe8,
                        0x87,
                        0x10,
                        0x32,
                        0x43,
                        0xb6,
                        0x2c,
                        0x9c,
                        0x08,
                        0xce,
                        0x7f,
                        0x11,
                        0xbd});
            // The ComTypes declaration turns a failed lookup into an exception. If that happens,
            // both fields stay unchanged, the caller's finally block releases the lock, and the
            // next add_ call tries Init again.
            m_ConnectionPointContainer.FindConnectionPoint(ref tempGuid, out tempConnectionPoint);
            m_ConnectionPoint = tempConnectionPoint;
            // A new list is made on every Init. Init only runs when the connection point is null,
            // and the last remove_ also nulls the list, so no sinks from an earlier session are
            // lost here.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Each call registers a separate COM advise, even for a delegate that is already
        /// registered. Adding the same handler twice gives two sinks with two cookies, and each one
        /// needs its own remove_ call.
        /// </summary>
        public void add_OnDataReceived(IGameControllerEvents_OnDataReceivedEventHandler handler) {
            IGameControllerEvents_SinkHelper tempSinkHelper;
            int tempCookie;
            try {
                // The lock makes the null test, Init, Advise and list insertion one step. Without
                // it, two first-time callers could both run Init, and one list would overwrite the
                // other.
                System.Threading.Monitor.Enter(this);
                // Lazy start: creating the provider makes no COM calls, so the connection point is
                // only looked up once a handler is actually wanted.
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                // Only one delegate field is set on each sink. Each remove_ method therefore
                // checks only the field for its own event, and sinks for other events never match.
                tempSinkHelper = new IGameControllerEvents_SinkHelper();
                tempCookie = 0;
                // If Advise throws, the sink is never added to the list and no cookie is stored,
                // so this registration leaves nothing behind to remove. The lock is still released
                // by the finally block.
                m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
                // The cookie is the only handle COM accepts to cancel this registration, so it
                // must be stored on the sink that remove_ will find later.
                tempSinkHelper.m_dwCookie = tempCookie;
                tempSinkHelper.m_OnDataReceivedDelegate = handler;
                // The list keeps the sink reachable from managed code for as long as it is
                // advised, and gives remove_ something to search.
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes at most one registration: the first sink, in list order, whose data-received
        /// delegate equals the handler. A handler that was never added, or was already removed,
        /// leaves everything unchanged.
        /// </summary>
        public void remove_OnDataReceived(IGameControllerEvents_OnDataReceivedEventHandler handler) {
            int i;
            int count;
            IGameControllerEvents_SinkHelper tempSinkHelper;
            try {
                // The same lock as the add_ methods, so a removal can never see a sink whose
                // cookie has not been stored yet.
                System.Threading.Monitor.Enter(this);
                // A null list means either no add_ has ever run or the last sink was already
                // removed. In both cases there is no connection point to unadvise, so the call
                // does nothing.
                if ((m_aEventSinkHelpers != null)) {
                    // Taking a snapshot of the count is safe because the loop always breaks right
                    // after RemoveAt, so it never reads an index that has shifted.
                    count = m_aEventSinkHelpers.Count;
                    for (i = 0; (i < count); i = (i + 1)) {
                        tempSinkHelper = ((IGameControllerEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // The null test skips sinks that were registered for other events.
                        // Delegate.Equals compares target and method, so a newly created delegate
                        // for the same method on the same object still matches.
                        if (((tempSinkHelper.m_OnDataReceivedDelegate != null) 
                                    && tempSinkHelper.m_OnDataReceivedDelegate.Equals(handler))) {
                            // The sink is taken off the list before Unadvise. If Unadvise throws,
                            // the sink is already gone from the list, but the connection point is
                            // kept.
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            // Worked example: with three sinks, count is 3, so after removing one
                            // the loop breaks, two sinks remain and the connection point stays
                            // open. With one sink, count is 1, and the code below tears everything
                            // down.
                            if ((count > 1)) {
                                break;
                            }
                            // Drops this wrapper's reference to the COM connection point once no
                            // sinks are left. The field must then be nulled so that the next add_
                            // runs Init instead of using a released object.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            // Nulling the list together with the connection point keeps the two in
                            // step. Later remove_ calls then hit the null test and return without
                            // touching COM.
                            m_aEventSinkHelpers = null;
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
        /// Like every add_ method, this shares the one connection point with all other events. Its
        /// registration keeps that connection point alive even after the other event types have
        /// removed their handlers.
        /// </summary>
        public void add_OnPlayerReady(IGameControllerEvents_OnPlayerReadyEventHandler handler) {
            IGameControllerEvents_SinkHelper tempSinkHelper;
            int tempCookie;
            try {
                System.Threading.Monitor.Enter(this);
                // On the first registration of any event, whichever add_ runs first performs Init,
                // so the order in which events are subscribed does not matter.
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                tempSinkHelper = new IGameControllerEvents_SinkHelper();
                tempCookie = 0;
                m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
                tempSinkHelper.m_dwCookie = tempCookie;
                // The delegate is stored after Advise has returned. The cookie and the handler are
                // both on the sink before it becomes visible in the list.
                tempSinkHelper.m_OnPlayerReadyDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// This matches only on the player-ready field. Passing a delegate that was added under a
        /// different event never matches, even if it points to the same method.
        /// </summary>
        public void remove_OnPlayerReady(IGameControllerEvents_OnPlayerReadyEventHandler handler) {
            int i;
            int count;
            IGameControllerEvents_SinkHelper tempSinkHelper;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_aEventSinkHelpers != null)) {
                    count = m_aEventSinkHelpers.Count;
                    // A linear search, so removal time grows with the total number of
                    // registrations across all events, not just those for player readiness.
                    for (i = 0; (i < count); i = (i + 1)) {
                        tempSinkHelper = ((IGameControllerEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        if (((tempSinkHelper.m_OnPlayerReadyDelegate != null) 
                                    && tempSinkHelper.m_OnPlayerReadyDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            // Here count is the size of the list before RemoveAt, so the value 1
                            // means this was the only sink left of any kind.
                            if ((count > 1)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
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
        /// Registers an end-game handler. Its sink is separate from all others, so removing it
        /// later never affects a handler for the same method registered under another event.
        /// </summary>
        public void add_OnEndGame(IGameControllerEvents_OnEndGameEventHandler handler) {
            IGameControllerEvents_SinkHelper tempSinkHelper;
            int tempCookie;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                tempSinkHelper = new IGameControllerEvents_SinkHelper();
                tempCookie = 0;
                // Advise runs inside the lock, so any code the COM side runs synchronously during
                // Advise does so while this thread still holds the lock on the provider.
                m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
                tempSinkHelper.m_dwCookie = tempCookie;
                tempSinkHelper.m_OnEndGameDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// If the same end-game handler was added twice, one call removes only the earlier sink.
        /// The later sink stays advised until a second call.
        /// </summary>
        public void remove_OnEndGame(IGameControllerEvents_OnEndGameEventHandler handler) {
            int i;
            int count;
            IGameControllerEvents_SinkHelper tempSinkHelper;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_aEventSinkHelpers != null)) {
                    count = m_aEventSinkHelpers.Count;
                    for (i = 0; (i < count); i = (i + 1)) {
                        tempSinkHelper = ((IGameControllerEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // A null handler never matches, because Equals on a stored delegate
                        // returns false for null. Removing null is therefore a no-op.
                        if (((tempSinkHelper.m_OnEndGameDelegate != null) 
                                    && tempSinkHelper.m_OnEndGameDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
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
        /// Registers a save-game handler. Passing null still advises a sink, with a null delegate
        /// field, and the remove_ methods can never find that sink again.
        /// </summary>
        public void add_OnSaveGame(IGameControllerEvents_OnSaveGameEventHandler handler) {
            IGameControllerEvents_SinkHelper tempSinkHelper;
            int tempCookie;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                tempSinkHelper = new IGameControllerEvents_SinkHelper();
                tempCookie = 0;
                // The cookie value is whatever the connection point returns. It is not computed
                // here and is only used as an opaque key.
                m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
                tempSinkHelper.m_dwCookie = tempCookie;
                tempSinkHelper.m_OnSaveGameDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Takes the same path as the other remove_ methods, and differs only in which delegate
        /// field of the sink it compares.
        /// </summary>
        public void remove_OnSaveGame(IGameControllerEvents_OnSaveGameEventHandler handler) {
            int i;
            int count;
            IGameControllerEvents_SinkHelper tempSinkHelper;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_aEventSinkHelpers != null)) {
                    count = m_aEventSinkHelpers.Count;
                    for (i = 0; (i < count); i = (i + 1)) {
                        tempSinkHelper = ((IGameControllerEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        if (((tempSinkHelper.m_OnSaveGameDelegate != null) 
                                    && tempSinkHelper.m_OnSaveGameDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            // Worked example: add save-game, then add load-game, then remove
                            // save-game. The count is 2, so the connection point survives for the
                            // load-game sink. Only removing that last sink releases it.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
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
        /// Registers a clear-score handler. Each registration costs one COM Advise call and one
        /// list entry.
        /// </summary>
        public void add_OnClearScore(IGameControllerEvents_OnClearScoreEventHandler handler) {
            IGameControllerEvents_SinkHelper tempSinkHelper;
            int tempCookie;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                tempSinkHelper = new IGameControllerEvents_SinkHelper();
                tempCookie = 0;
                m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
                tempSinkHelper.m_dwCookie = tempCookie;
                // Only this field is assigned, and every other delegate field on the new sink is
                // left as the constructor set it.
                tempSinkHelper.m_OnClearScoreDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first matching clear-score sink and unadvises its cookie.
        /// </summary>
        public void remove_OnClearScore(IGameControllerEvents_OnClearScoreEventHandler handler) {
            int i;
            int count;
            IGameControllerEvents_SinkHelper tempSinkHelper;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_aEventSinkHelpers != null)) {
                    count = m_aEventSinkHelpers.Count;
                    // Iteration stops at the first match, so at most one Unadvise happens per
                    // call.
                    for (i = 0; (i < count); i = (i + 1)) {
                        tempSinkHelper = ((IGameControllerEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        if (((tempSinkHelper.m_OnClearScoreDelegate != null) 
                                    && tempSinkHelper.m_OnClearScoreDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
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
        /// Registers a load-game handler. The lock is always released in the finally block, even
        /// when Init or Advise throws.
        /// </summary>
        public void add_OnLoadGame(IGameControllerEvents_OnLoadGameEventHandler handler) {
            IGameControllerEvents_SinkHelper tempSinkHelper;
            int tempCookie;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                tempSinkHelper = new IGameControllerEvents_SinkHelper();
                tempCookie = 0;
                m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
                tempSinkHelper.m_dwCookie = tempCookie;
                // The cookie was assigned just before this line, so every sink in the list carries
                // a valid cookie by the time other threads can see it.
                tempSinkHelper.m_OnLoadGameDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes a load-game registration. When the list is null, the COM object is never
        /// contacted.
        /// </summary>
        public void remove_OnLoadGame(IGameControllerEvents_OnLoadGameEventHandler handler) {
            int i;
            int count;
            IGameControllerEvents_SinkHelper tempSinkHelper;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_aEventSinkHelpers != null)) {
                    count = m_aEventSinkHelpers.Count;
                    for (i = 0; (i < count); i = (i + 1)) {
                        tempSinkHelper = ((IGameControllerEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        if (((tempSinkHelper.m_OnLoadGameDelegate != null) 
                                    && tempSinkHelper.m_OnLoadGameDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // The cookie stored at add time identifies which advise to cancel.
                            // Other sinks, including other load-game sinks, keep their own
                            // cookies.
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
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
        /// Registers a new-game handler through the shared connection point, which is looked up
        /// first if none is open.
        /// </summary>
        public void add_OnNewGame(IGameControllerEvents_OnNewGameEventHandler handler) {
            IGameControllerEvents_SinkHelper tempSinkHelper;
            int tempCookie;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                tempSinkHelper = new IGameControllerEvents_SinkHelper();
                tempCookie = 0;
                m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
                tempSinkHelper.m_dwCookie = tempCookie;
                // If this handler is already present in another sink, this creates a second,
                // independent registration rather than replacing the first.
                tempSinkHelper.m_OnNewGameDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one new-game registration. Calling it once per add_ is what eventually releases
        /// the connection point.
        /// </summary>
        public void remove_OnNewGame(IGameControllerEvents_OnNewGameEventHandler handler) {
            int i;
            int count;
            IGameControllerEvents_SinkHelper tempSinkHelper;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_aEventSinkHelpers != null)) {
                    count = m_aEventSinkHelpers.Count;
                    for (i = 0; (i < count); i = (i + 1)) {
                        tempSinkHelper = ((IGameControllerEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        if (((tempSinkHelper.m_OnNewGameDelegate != null) 
                                    && tempSinkHelper.m_OnNewGameDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            // After this line, the next add_ for any event looks up the connection
                            // point again through the stored container.
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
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
        /// Registers an init-game handler. Sinks from different events are interleaved in one list
        /// in the order they were added.
        /// </summary>
        public void add_OnInitGame(IGameControllerEvents_OnInitGameEventHandler handler) {
            IGameControllerEvents_SinkHelper tempSinkHelper;
            int tempCookie;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                tempSinkHelper = new IGameControllerEvents_SinkHelper();
                tempCookie = 0;
                // The same sink object is passed to COM and stored in the list, so the object the
                // COM source calls back is the one remove_ later finds.
                m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
                tempSinkHelper.m_dwCookie = tempCookie;
                tempSinkHelper.m_OnInitGameDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one init-game registration, matched by delegate equality and not by reference
        /// identity.
        /// </summary>
        public void remove_OnInitGame(IGameControllerEvents_OnInitGameEventHandler handler) {
            int i;
            int count;
            IGameControllerEvents_SinkHelper tempSinkHelper;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_aEventSinkHelpers != null)) {
                    count = m_aEventSinkHelpers.Count;
                    for (i = 0; (i < count); i = (i + 1)) {
                        tempSinkHelper = ((IGameControllerEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        if (((tempSinkHelper.m_OnInitGameDelegate != null) 
                                    && tempSinkHelper.m_OnInitGameDelegate.Equals(handler))) {
                            // Indices after i shift down by one here. This is harmless only
                            // because the code never uses i again.
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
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
        /// Registers a player-added handler and records its cookie for later removal.
        /// </summary>
        public void add_OnAddPlayer(IGameControllerEvents_OnAddPlayerEventHandler handler) {
            IGameControllerEvents_SinkHelper tempSinkHelper;
            int tempCookie;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                tempSinkHelper = new IGameControllerEvents_SinkHelper();
                tempCookie = 0;
                // A fresh cookie is issued for every Advise, so two sinks for the same handler can
                // be cancelled independently.
                m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
                tempSinkHelper.m_dwCookie = tempCookie;
                tempSinkHelper.m_OnAddPlayerDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first player-added sink whose delegate equals the handler.
        /// </summary>
        public void remove_OnAddPlayer(IGameControllerEvents_OnAddPlayerEventHandler handler) {
            int i;
            int count;
            IGameControllerEvents_SinkHelper tempSinkHelper;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_aEventSinkHelpers != null)) {
                    count = m_aEventSinkHelpers.Count;
                    for (i = 0; (i < count); i = (i + 1)) {
                        tempSinkHelper = ((IGameControllerEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        if (((tempSinkHelper.m_OnAddPlayerDelegate != null) 
                                    && tempSinkHelper.m_OnAddPlayerDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Unadvise runs inside the lock, so no add_ can start a new Advise on
                            // this connection point while the cancel is in progress.
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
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
        /// Registers a handler for game replica requests, with the same lazy Init and per-call sink
        /// as the other events.
        /// </summary>
        public void add_OnGetGameReplica(IGameControllerEvents_OnGetGameReplicaEventHandler handler) {
            IGameControllerEvents_SinkHelper tempSinkHelper;
            int tempCookie;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                tempSinkHelper = new IGameControllerEvents_SinkHelper();
                tempCookie = 0;
                m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
                tempSinkHelper.m_dwCookie = tempCookie;
                // This sink responds only to the replica-request field. Apply-replica handlers use
                // a different field and a separate sink.
                tempSinkHelper.m_OnGetGameReplicaDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one replica-request registration. A handler added through the apply-replica pair
        /// cannot be removed here.
        /// </summary>
        public void remove_OnGetGameReplica(IGameControllerEvents_OnGetGameReplicaEventHandler handler) {
            int i;
            int count;
            IGameControllerEvents_SinkHelper tempSinkHelper;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_aEventSinkHelpers != null)) {
                    count = m_aEventSinkHelpers.Count;
                    for (i = 0; (i < count); i = (i + 1)) {
                        tempSinkHelper = ((IGameControllerEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Each getter/apply pair keeps its own field, so the two replica events
                        // never confuse one another's handlers.
                        if (((tempSinkHelper.m_OnGetGameReplicaDelegate != null) 
                                    && tempSinkHelper.m_OnGetGameReplicaDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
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
        /// Registers a handler for applying a game replica. This is independent of the
        /// replica-request registration above.
        /// </summary>
        public void add_OnApplyGameReplica(IGameControllerEvents_OnApplyGameReplicaEventHandler handler) {
            IGameControllerEvents_SinkHelper tempSinkHelper;
            int tempCookie;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                tempSinkHelper = new IGameControllerEvents_SinkHelper();
                tempCookie = 0;
                m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
                tempSinkHelper.m_dwCookie = tempCookie;
                // The delegate is stored on the sink only after the cookie, which matches the
                // order used by every other add_ method.
                tempSinkHelper.m_OnApplyGameReplicaDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first apply-replica sink that holds this handler.
        /// </summary>
        public void remove_OnApplyGameReplica(IGameControllerEvents_OnApplyGameReplicaEventHandler handler) {
            int i;
            int count;
            IGameControllerEvents_SinkHelper tempSinkHelper;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_aEventSinkHelpers != null)) {
                    count = m_aEventSinkHelpers.Count;
                    for (i = 0; (i < count); i = (i + 1)) {
                        tempSinkHelper = ((IGameControllerEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        if (((tempSinkHelper.m_OnApplyGameReplicaDelegate != null) 
                                    && tempSinkHelper.m_OnApplyGameReplicaDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            // The release happens only after the last sink has been unadvised, so
                            // no advised sink is ever left on a released connection point by this
                            // path.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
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
        /// Registers a player-removed handler.
        /// </summary>
        public void add_OnRemovePlayer(IGameControllerEvents_OnRemovePlayerEventHandler handler) {
            IGameControllerEvents_SinkHelper tempSinkHelper;
            int tempCookie;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                tempSinkHelper = new IGameControllerEvents_SinkHelper();
                tempCookie = 0;
                m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
                tempSinkHelper.m_dwCookie = tempCookie;
                // Only the player-removed field is set. The sink is then appended to the end of
                // the shared list.
                tempSinkHelper.m_OnRemovePlayerDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one player-removed registration. Later duplicates of the same handler stay
        /// active.
        /// </summary>
        public void remove_OnRemovePlayer(IGameControllerEvents_OnRemovePlayerEventHandler handler) {
            int i;
            int count;
            IGameControllerEvents_SinkHelper tempSinkHelper;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_aEventSinkHelpers != null)) {
                    count = m_aEventSinkHelpers.Count;
                    for (i = 0; (i < count); i = (i + 1)) {
                        tempSinkHelper = ((IGameControllerEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        if (((tempSinkHelper.m_OnRemovePlayerDelegate != null) 
                                    && tempSinkHelper.m_OnRemovePlayerDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            // Clearing the connection point field here is what makes the next add_
                            // call run Init again.
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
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
        /// Registers a handler for cancelled add-player queries.
        /// </summary>
        public void add_OnCancelAddPlayerQuery(IGameControllerEvents_OnCancelAddPlayerQueryEventHandler handler) {
            IGameControllerEvents_SinkHelper tempSinkHelper;
            int tempCookie;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                tempSinkHelper = new IGameControllerEvents_SinkHelper();
                tempCookie = 0;
                // If the connection point refuses the sink, Advise throws before the list changes,
                // and the caller sees that exception.
                m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
                tempSinkHelper.m_dwCookie = tempCookie;
                tempSinkHelper.m_OnCancelAddPlayerQueryDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one cancelled-add-player-query registration, matched against its own delegate
        /// field only.
        /// </summary>
        public void remove_OnCancelAddPlayerQuery(IGameControllerEvents_OnCancelAddPlayerQueryEventHandler handler) {
            int i;
            int count;
            IGameControllerEvents_SinkHelper tempSinkHelper;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_aEventSinkHelpers != null)) {
                    count = m_aEventSinkHelpers.Count;
                    for (i = 0; (i < count); i = (i + 1)) {
                        tempSinkHelper = ((IGameControllerEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        if (((tempSinkHelper.m_OnCancelAddPlayerQueryDelegate != null) 
                                    && tempSinkHelper.m_OnCancelAddPlayerQueryDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            // Worked example: a list holding one observer sink and this one has a
                            // count of 2. Removing this sink breaks out early, and the observer
                            // sink keeps the connection open.
                            if ((count > 1)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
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
        /// Registers an observer-added handler.
        /// </summary>
        public void add_OnAddObserver(IGameControllerEvents_OnAddObserverEventHandler handler) {
            IGameControllerEvents_SinkHelper tempSinkHelper;
            int tempCookie;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                tempSinkHelper = new IGameControllerEvents_SinkHelper();
                tempCookie = 0;
                m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
                tempSinkHelper.m_dwCookie = tempCookie;
                // Like the others, this assignment happens under the lock, before the sink joins
                // the list.
                tempSinkHelper.m_OnAddObserverDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first observer-added sink whose delegate equals the handler.
        /// </summary>
        public void remove_OnAddObserver(IGameControllerEvents_OnAddObserverEventHandler handler) {
            int i;
            int count;
            IGameControllerEvents_SinkHelper tempSinkHelper;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_aEventSinkHelpers != null)) {
                    count = m_aEventSinkHelpers.Count;
                    for (i = 0; (i < count); i = (i + 1)) {
                        tempSinkHelper = ((IGameControllerEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        if (((tempSinkHelper.m_OnAddObserverDelegate != null) 
                                    && tempSinkHelper.m_OnAddObserverDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            // Both fields are reset together, which restores the same state the
                            // provider had right after construction.
                            m_aEventSinkHelpers = null;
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
        /// Registers a handler for cancelled add-observer queries.
        /// </summary>
        public void add_OnCancelAddObserverQuery(IGameControllerEvents_OnCancelAddObserverQueryEventHandler handler) {
            IGameControllerEvents_SinkHelper tempSinkHelper;
            int tempCookie;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                tempSinkHelper = new IGameControllerEvents_SinkHelper();
                tempCookie = 0;
                m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
                tempSinkHelper.m_dwCookie = tempCookie;
                // Only this query field is set, so the add-player query pair never matches this
                // sink.
                tempSinkHelper.m_OnCancelAddObserverQueryDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one cancelled-add-observer-query registration.
        /// </summary>
        public void remove_OnCancelAddObserverQuery(IGameControllerEvents_OnCancelAddObserverQueryEventHandler handler) {
            int i;
            int count;
            IGameControllerEvents_SinkHelper tempSinkHelper;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_aEventSinkHelpers != null)) {
                    count = m_aEventSinkHelpers.Count;
                    for (i = 0; (i < count); i = (i + 1)) {
                        tempSinkHelper = ((IGameControllerEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // The short-circuit && skips Equals entirely for sinks that hold a
                        // different event, so a null field never throws.
                        if (((tempSinkHelper.m_OnCancelAddObserverQueryDelegate != null) 
                                    && tempSinkHelper.m_OnCancelAddObserverQueryDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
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
        /// Registers a language-change handler.
        /// </summary>
        public void add_OnChangeLanguage(IGameControllerEvents_OnChangeLanguageEventHandler handler) {
            IGameControllerEvents_SinkHelper tempSinkHelper;
            int tempCookie;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                tempSinkHelper = new IGameControllerEvents_SinkHelper();
                tempCookie = 0;
                m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
                tempSinkHelper.m_dwCookie = tempCookie;
                // Storing the handler on the sink, not in a multicast delegate, gives every
                // handler its own COM registration and cookie.
                tempSinkHelper.m_OnChangeLanguageDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one language-change registration and, if it was the last sink of any kind,
        /// releases the connection point.
        /// </summary>
        public void remove_OnChangeLanguage(IGameControllerEvents_OnChangeLanguageEventHandler handler) {
            int i;
            int count;
            IGameControllerEvents_SinkHelper tempSinkHelper;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_aEventSinkHelpers != null)) {
                    count = m_aEventSinkHelpers.Count;
                    for (i = 0; (i < count); i = (i + 1)) {
                        tempSinkHelper = ((IGameControllerEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        if (((tempSinkHelper.m_OnChangeLanguageDelegate != null) 
                                    && tempSinkHelper.m_OnChangeLanguageDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            // A count above 1 means at least one other sink remains after
                            // RemoveAt, so the shared connection point must stay open for it.
                            if ((count > 1)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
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
        /// Registers a remote-close handler.
        /// </summary>
        public void add_OnRemoteClose(IGameControllerEvents_OnRemoteCloseEventHandler handler) {
            IGameControllerEvents_SinkHelper tempSinkHelper;
            int tempCookie;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                tempSinkHelper = new IGameControllerEvents_SinkHelper();
                tempCookie = 0;
                m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
                tempSinkHelper.m_dwCookie = tempCookie;
                // After this line the registration is complete, and the same handler can be
                // removed only through remove_OnRemoteClose.
                tempSinkHelper.m_OnRemoteCloseDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one remote-close registration. If no match is found, the list and connection
        /// point are left as they were.
        /// </summary>
        public void remove_OnRemoteClose(IGameControllerEvents_OnRemoteCloseEventHandler handler) {
            int i;
            int count;
            IGameControllerEvents_SinkHelper tempSinkHelper;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_aEventSinkHelpers != null)) {
                    count = m_aEventSinkHelpers.Count;
                    for (i = 0; (i < count); i = (i + 1)) {
                        tempSinkHelper = ((IGameControllerEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        if (((tempSinkHelper.m_OnRemoteCloseDelegate != null) 
                                    && tempSinkHelper.m_OnRemoteCloseDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            // Breaking right after teardown matters: the list is now null, so
                            // another loop pass would fail on the indexer.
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
        /// Only casts and stores the object; no COM call is made here. An object that is not a
        /// connection point container fails at this cast with an InvalidCastException.
        /// </summary>
        public IGameControllerEvents_EventProvider(object container) {
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(container));
        }

        /// <summary>
        /// Unadvises every sink still connected and releases the connection point, once: both
        /// fields are null afterwards. A COM object that is already gone is not an error here,
        /// since this also runs from the finalizer.
        /// </summary>
        private void Cleanup() {
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null)) {
                    return;
                }
                try {
                    foreach (IGameControllerEvents_SinkHelper tempSinkHelper in m_aEventSinkHelpers) {
                        m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                }
                catch (System.Exception) {
                }
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        ~IGameControllerEvents_EventProvider() {
            Cleanup();
        }

        /// <summary>
        /// Runs the cleanup, then tells the runtime not to run the finalizer, so that cleanup
        /// happens once and at a known time.
        /// </summary>
        public void Dispose() {
            Cleanup();
            System.GC.SuppressFinalize(this);
        }
    }
}
