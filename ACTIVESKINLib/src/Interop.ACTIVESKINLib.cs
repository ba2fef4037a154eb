/*
 * Connects .NET delegates to the event interface of a COM object through its connection points.
 * The provider takes the object as an IConnectionPointContainer and finds one connection point on
 * the first add. Every handler added then gets its own sink helper, which is advised separately
 * and kept with its cookie in a shared list. The COM side calls the sink's methods, and each sink
 * forwards only the event whose single delegate field is set. Removing a handler unadvises its
 * sink, and removing the last sink releases the connection point and drops the list, so the next
 * add starts with a fresh lookup. All adds and removes lock on the provider instance.
 */
#pragma warning disable 1591

namespace ACTIVESKINLib {
    
    
    /// <summary>
    /// Implements the whole event interface so it can be advised as a sink. Each instance is made
    /// by one add method of the provider and carries a single non-null delegate. The source raises
    /// each event to all of its sinks, so only sinks holding a delegate for that event invoke
    /// anything; the rest return without effect. ClassInterfaceType.None means COM sees no
    /// generated class interface, only the implemented event interface.
    /// </summary>
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _ISkinEvents_SinkHelper : _ISkinEvents {
        /// <summary>
        /// Set only by the provider's add_SkinEvent; remove_SkinEvent finds the sink to disconnect
        /// by comparing this field with delegate equality, so this field is what identifies the
        /// sink.
        /// </summary>
        public _ISkinEvents_SkinEventEventHandler m_SkinEventDelegate;

        /// <summary>
        /// Like every delegate field here, it is set on at most one kind of helper by the matching
        /// add method; on all other helpers it stays null from the constructor.
        /// </summary>
        public _ISkinEvents_RenderEventHandler m_RenderDelegate;

        public _ISkinEvents_SkinTimerEventHandler m_SkinTimerDelegate;

        public _ISkinEvents_ClickEventHandler m_ClickDelegate;

        public _ISkinEvents_DblClickEventHandler m_DblClickDelegate;

        public _ISkinEvents_MouseDownEventHandler m_MouseDownDelegate;

        public _ISkinEvents_MouseUpEventHandler m_MouseUpDelegate;

        public _ISkinEvents_MouseInEventHandler m_MouseInDelegate;

        public _ISkinEvents_MouseOutEventHandler m_MouseOutDelegate;

        public _ISkinEvents_MouseMoveEventHandler m_MouseMoveDelegate;

        public _ISkinEvents_ScrollEventHandler m_ScrollDelegate;

        public _ISkinEvents_ScrollTrackEventHandler m_ScrollTrackDelegate;

        /// <summary>
        /// Cookie returned by Advise for this one sink; Unadvise takes it back to disconnect
        /// exactly this sink, since every helper gets a cookie of its own.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// The source calls this on every advised sink for each skin event; source and eventName
        /// pass through unchanged when this sink came from add_SkinEvent, otherwise nothing
        /// happens. An exception thrown by the delegate leaves this method.
        /// </summary>
        public void SkinEvent(ISkinObject source, string eventName) {
            if ((this.m_SkinEventDelegate != null)) {
                this.m_SkinEventDelegate(source, eventName);
                return;
            }
        }
        
        /// <summary>
        /// Forwards the image and both coordinates as given; nothing here checks or clamps x and y
        /// before they reach the delegate.
        /// </summary>
        public void Render(ISkinObject source, SkinImage image, int x, int y) {
            if ((this.m_RenderDelegate != null)) {
                this.m_RenderDelegate(source, image, x, y);
                return;
            }
        }
        
        /// <summary>
        /// Every timerId reaches the delegate; no filtering by timer happens in the sink, so a
        /// handler sees all timers the source reports.
        /// </summary>
        public void SkinTimer(ISkinObject source, int timerId, int time) {
            if ((this.m_SkinTimerDelegate != null)) {
                this.m_SkinTimerDelegate(source, timerId, time);
                return;
            }
        }
        
        /// <summary>
        /// Carries only the source object; a sink that was made for another event kind ignores the
        /// call.
        /// </summary>
        public void Click(ISkinObject source) {
            if ((this.m_ClickDelegate != null)) {
                this.m_ClickDelegate(source);
                return;
            }
        }
        
        /// <summary>
        /// A separate field from Click, so a double-click handler can be attached and removed on
        /// its own sink independently of click handlers.
        /// </summary>
        public void DblClick(ISkinObject source) {
            if ((this.m_DblClickDelegate != null)) {
                this.m_DblClickDelegate(source);
                return;
            }
        }
        
        /// <summary>
        /// Forwards button and coordinates for a press; same argument shape as MouseUp but kept in
        /// its own field so the two are matched separately on removal.
        /// </summary>
        public void MouseDown(ISkinObject source, SkinMouse button, int x, int y) {
            if ((this.m_MouseDownDelegate != null)) {
                this.m_MouseDownDelegate(source, button, x, y);
                return;
            }
        }
        
        /// <summary>
        /// Release counterpart of MouseDown; only sinks made by add_MouseUp react.
        /// </summary>
        public void MouseUp(ISkinObject source, SkinMouse button, int x, int y) {
            if ((this.m_MouseUpDelegate != null)) {
                this.m_MouseUpDelegate(source, button, x, y);
                return;
            }
        }
        
        /// <summary>
        /// Enter notification with no position; only the source is passed on.
        /// </summary>
        public void MouseIn(ISkinObject source) {
            if ((this.m_MouseInDelegate != null)) {
                this.m_MouseInDelegate(source);
                return;
            }
        }
        
        /// <summary>
        /// Leave notification, shaped like MouseIn.
        /// </summary>
        public void MouseOut(ISkinObject source) {
            if ((this.m_MouseOutDelegate != null)) {
                this.m_MouseOutDelegate(source);
                return;
            }
        }
        
        /// <summary>
        /// Forwards the pointer position without any button state.
        /// </summary>
        public void MouseMove(ISkinObject source, int x, int y) {
            if ((this.m_MouseMoveDelegate != null)) {
                this.m_MouseMoveDelegate(source, x, y);
                return;
            }
        }
        
        /// <summary>
        /// Passes the position value through as an int, unchanged.
        /// </summary>
        public void Scroll(ISkinObject source, int position) {
            if ((this.m_ScrollDelegate != null)) {
                this.m_ScrollDelegate(source, position);
                return;
            }
        }
        
        /// <summary>
        /// Same argument shape as Scroll but a distinct event, so handlers for the two are kept on
        /// different sinks.
        /// </summary>
        public void ScrollTrack(ISkinObject source, int position) {
            if ((this.m_ScrollTrackDelegate != null)) {
                this.m_ScrollTrackDelegate(source, position);
                return;
            }
        }
        
        /// <summary>
        /// Internal, so only code in this assembly creates sinks. The cookie is 0 until the
        /// provider stores the value from Advise; the null resets give the same result as the field
        /// defaults.
        /// </summary>
        internal _ISkinEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_SkinEventDelegate = null;
            this.m_RenderDelegate = null;
            this.m_SkinTimerDelegate = null;
            this.m_ClickDelegate = null;
            this.m_DblClickDelegate = null;
            this.m_MouseDownDelegate = null;
            this.m_MouseUpDelegate = null;
            this.m_MouseInDelegate = null;
            this.m_MouseOutDelegate = null;
            this.m_MouseMoveDelegate = null;
            this.m_ScrollDelegate = null;
            this.m_ScrollTrackDelegate = null;
        }
    }
    
    internal sealed class _ISkinEvents_EventProvider : _ISkinEvents_Event, System.IDisposable {
        
        /// <summary>
        /// Held from the constructor and used only by Init, which may run many times, because the
        /// connection point is released after the last removal and looked up again on the next add.
        /// </summary>
        private global::System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Sink helpers for all event kinds together, in the order they were added. It is null
        /// before the first add and again after the last removal; Init creates it together with the
        /// connection point, and the last removal clears both together.
        /// </summary>
        private global::System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Null means not connected: every add method tests this to decide whether Init must run
        /// first.
        /// </summary>
        private global::System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Called only from the add methods, under the lock, when m_ConnectionPoint is null. It
        /// looks up the connection point for the event interface and creates an empty list. If
        /// FindConnectionPoint throws, neither field is set and the add fails before any sink is
        /// made.
        /// </summary>
        private void Init() {
            global::System.Runtime.InteropServices.ComTypes.IConnectionPoint pCP = null;
            // The interface ID built from these sixteen bytes selects which connection point of
            // the container is used; it has to identify the interface the sink implements, or
            // Advise on the result cannot deliver these events.
            global::System.Guid g = new global::System.Guid(new byte[] {
                        12,
                        149,
                        252,
                        243,
                        131,
                        117,
                        119,
                        67,
                        186,
                        216,
                        239,
                        190,
                        170,
                        51,
                        39,
                        60});
            // Uses the out parameter form of the ComTypes interface; the found point comes back in
            // pCP.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out pCP);
            this.m_ConnectionPoint = pCP;
            // A new, empty list each time; helpers from an earlier connection were dropped with
            // the old list and never carry over.
            this.m_aEventSinkHelpers = new global::System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Each call advises a brand-new sink, even for a delegate that is already attached. Adding
        /// the same delegate twice makes two connections, so the handler runs twice per event, and
        /// each remove call takes away one of them.
        /// </summary>
        public void add_SkinEvent(_ISkinEvents_SkinEventEventHandler handler) {
            // The lock is the provider instance itself; all add and remove methods for every event
            // kind share it, so the list and the connection point always change together.
            global::System.Threading.Monitor.Enter(this);
            try {
                // The connection is made lazily here, on the first add or on the first add after
                // the last removal.
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _ISkinEvents_SinkHelper helper = new _ISkinEvents_SinkHelper();
                int cookie = 0;
                // Advise comes before the cookie and delegate are stored and before the list
                // changes. If it throws, the helper is discarded and the list stays as it was. The
                // delegate is assigned only after Advise returns, and until then the sink ignores
                // any event it receives.
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_SkinEventDelegate = handler;
                // The list keeps the helper reachable from managed code and gives the remove
                // methods its cookie.
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                // Runs even when Init or Advise throws, so the lock is never left held.
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Scans the list in insertion order for the first helper whose SkinEvent delegate equals
        /// the handler, then disconnects only that one. If the list is null or no helper matches,
        /// nothing changes and no error is raised. Delegate equality compares target and method, so
        /// a newly created delegate for the same method and object still matches.
        /// </summary>
        public void remove_SkinEvent(_ISkinEvents_SkinEventEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers != null)) {
                    // The count taken before any removal; it bounds the loop and decides below
                    // whether this was the last helper.
                    int cnt = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    // Guards the do-while against an empty but non-null list, which occurs for
                    // example when Init ran but Advise then threw.
                    if ((0 < cnt)) {
                        do {
                            _ISkinEvents_SinkHelper helper = ((_ISkinEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            // Helpers made for other event kinds have null here and are skipped.
                            if (((helper.m_SkinEventDelegate != null) 
                                        && helper.m_SkinEventDelegate.Equals(handler))) {
                                // The helper leaves the list before Unadvise, so if Unadvise
                                // throws, the helper is already out of the list.
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                // Because cnt is the count before removal, a value of 1 means the
                                // list is now empty across all event kinds. Example: with Click
                                // and Scroll attached, removing Click sees cnt 2 and keeps the
                                // connection; removing Scroll next sees cnt 1 and releases it.
                                if ((cnt <= 1)) {
                                    // Releases this runtime wrapper's reference to the connection
                                    // point; setting the fields to null makes the next add call
                                    // Init again.
                                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                // Stops after one match, which also avoids reading shifted indices
                                // after RemoveAt.
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < cnt));
                    }
                }
            }
            finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same steps as add_SkinEvent; the new sink carries the Render delegate, so it receives
        /// the image and coordinates.
        /// </summary>
        public void add_Render(_ISkinEvents_RenderEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _ISkinEvents_SinkHelper helper = new _ISkinEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_RenderDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Matches on the Render field only; a Render handler is never removed by another event's
        /// remove method even when the delegates are equal.
        /// </summary>
        public void remove_Render(_ISkinEvents_RenderEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers != null)) {
                    int cnt = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < cnt)) {
                        do {
                            _ISkinEvents_SinkHelper helper = ((_ISkinEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((helper.m_RenderDelegate != null) 
                                        && helper.m_RenderDelegate.Equals(handler))) {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if ((cnt <= 1)) {
                                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < cnt));
                    }
                }
            }
            finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Attaches a timer handler on its own connection; the lazy Init covers the case where this
        /// is the first handler of any kind.
        /// </summary>
        public void add_SkinTimer(_ISkinEvents_SkinTimerEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _ISkinEvents_SinkHelper helper = new _ISkinEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_SkinTimerDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes one SkinTimer sink; the connection point is released only if it was the last
        /// helper of any kind.
        /// </summary>
        public void remove_SkinTimer(_ISkinEvents_SkinTimerEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers != null)) {
                    int cnt = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < cnt)) {
                        do {
                            _ISkinEvents_SinkHelper helper = ((_ISkinEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((helper.m_SkinTimerDelegate != null) 
                                        && helper.m_SkinTimerDelegate.Equals(handler))) {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if ((cnt <= 1)) {
                                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < cnt));
                    }
                }
            }
            finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Adds a click sink; duplicates are allowed and each one gets its own cookie.
        /// </summary>
        public void add_Click(_ISkinEvents_ClickEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _ISkinEvents_SinkHelper helper = new _ISkinEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ClickDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Finds the first sink whose Click delegate equals the handler; later duplicates stay
        /// attached.
        /// </summary>
        public void remove_Click(_ISkinEvents_ClickEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers != null)) {
                    int cnt = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < cnt)) {
                        do {
                            _ISkinEvents_SinkHelper helper = ((_ISkinEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((helper.m_ClickDelegate != null) 
                                        && helper.m_ClickDelegate.Equals(handler))) {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if ((cnt <= 1)) {
                                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < cnt));
                    }
                }
            }
            finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Double-click sink, created and advised like all the others.
        /// </summary>
        public void add_DblClick(_ISkinEvents_DblClickEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _ISkinEvents_SinkHelper helper = new _ISkinEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DblClickDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removal by the DblClick field; a handler for Click with the same target and method is
        /// not affected.
        /// </summary>
        public void remove_DblClick(_ISkinEvents_DblClickEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers != null)) {
                    int cnt = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < cnt)) {
                        do {
                            _ISkinEvents_SinkHelper helper = ((_ISkinEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((helper.m_DblClickDelegate != null) 
                                        && helper.m_DblClickDelegate.Equals(handler))) {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if ((cnt <= 1)) {
                                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < cnt));
                    }
                }
            }
            finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Press handler; a new sink is advised under the shared lock.
        /// </summary>
        public void add_MouseDown(_ISkinEvents_MouseDownEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _ISkinEvents_SinkHelper helper = new _ISkinEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_MouseDownDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Disconnects one MouseDown sink and releases the container's connection point when the
        /// list empties.
        /// </summary>
        public void remove_MouseDown(_ISkinEvents_MouseDownEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers != null)) {
                    int cnt = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < cnt)) {
                        do {
                            _ISkinEvents_SinkHelper helper = ((_ISkinEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((helper.m_MouseDownDelegate != null) 
                                        && helper.m_MouseDownDelegate.Equals(handler))) {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if ((cnt <= 1)) {
                                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < cnt));
                    }
                }
            }
            finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Release handler, registered the same way as MouseDown but in its own field.
        /// </summary>
        public void add_MouseUp(_ISkinEvents_MouseUpEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _ISkinEvents_SinkHelper helper = new _ISkinEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_MouseUpDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Checks only MouseUp delegates while scanning, so a MouseDown sink with an equal delegate
        /// is skipped.
        /// </summary>
        public void remove_MouseUp(_ISkinEvents_MouseUpEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers != null)) {
                    int cnt = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < cnt)) {
                        do {
                            _ISkinEvents_SinkHelper helper = ((_ISkinEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((helper.m_MouseUpDelegate != null) 
                                        && helper.m_MouseUpDelegate.Equals(handler))) {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if ((cnt <= 1)) {
                                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < cnt));
                    }
                }
            }
            finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Enter handler on a sink of its own.
        /// </summary>
        public void add_MouseIn(_ISkinEvents_MouseInEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _ISkinEvents_SinkHelper helper = new _ISkinEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_MouseInDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first matching MouseIn sink; with no match the lock is simply released.
        /// </summary>
        public void remove_MouseIn(_ISkinEvents_MouseInEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers != null)) {
                    int cnt = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < cnt)) {
                        do {
                            _ISkinEvents_SinkHelper helper = ((_ISkinEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((helper.m_MouseInDelegate != null) 
                                        && helper.m_MouseInDelegate.Equals(handler))) {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if ((cnt <= 1)) {
                                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < cnt));
                    }
                }
            }
            finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Leave handler; the shared list grows by one helper per call.
        /// </summary>
        public void add_MouseOut(_ISkinEvents_MouseOutEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _ISkinEvents_SinkHelper helper = new _ISkinEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_MouseOutDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unadvise uses the cookie stored when this sink was advised.
        /// </summary>
        public void remove_MouseOut(_ISkinEvents_MouseOutEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers != null)) {
                    int cnt = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < cnt)) {
                        do {
                            _ISkinEvents_SinkHelper helper = ((_ISkinEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((helper.m_MouseOutDelegate != null) 
                                        && helper.m_MouseOutDelegate.Equals(handler))) {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if ((cnt <= 1)) {
                                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < cnt));
                    }
                }
            }
            finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Move handler; every move the source raises is delivered to each sink, and only this kind
        /// forwards it.
        /// </summary>
        public void add_MouseMove(_ISkinEvents_MouseMoveEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _ISkinEvents_SinkHelper helper = new _ISkinEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_MouseMoveDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes one MouseMove sink; if it was the only helper, the connection point is released
        /// and the list dropped.
        /// </summary>
        public void remove_MouseMove(_ISkinEvents_MouseMoveEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers != null)) {
                    int cnt = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < cnt)) {
                        do {
                            _ISkinEvents_SinkHelper helper = ((_ISkinEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((helper.m_MouseMoveDelegate != null) 
                                        && helper.m_MouseMoveDelegate.Equals(handler))) {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if ((cnt <= 1)) {
                                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < cnt));
                    }
                }
            }
            finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Scroll handler, connected through the shared connection point.
        /// </summary>
        public void add_Scroll(_ISkinEvents_ScrollEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _ISkinEvents_SinkHelper helper = new _ISkinEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ScrollDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Matches on the Scroll field only, so ScrollTrack sinks stay attached.
        /// </summary>
        public void remove_Scroll(_ISkinEvents_ScrollEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers != null)) {
                    int cnt = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < cnt)) {
                        do {
                            _ISkinEvents_SinkHelper helper = ((_ISkinEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((helper.m_ScrollDelegate != null) 
                                        && helper.m_ScrollDelegate.Equals(handler))) {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if ((cnt <= 1)) {
                                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < cnt));
                    }
                }
            }
            finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Track handler on its own connection, made lazily if none is open.
        /// </summary>
        public void add_ScrollTrack(_ISkinEvents_ScrollTrackEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _ISkinEvents_SinkHelper helper = new _ISkinEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ScrollTrackDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Disconnects one ScrollTrack sink and, for the last helper, releases the connection
        /// point.
        /// </summary>
        public void remove_ScrollTrack(_ISkinEvents_ScrollTrackEventHandler handler) {
            global::System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers != null)) {
                    int cnt = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < cnt)) {
                        do {
                            _ISkinEvents_SinkHelper helper = ((_ISkinEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((helper.m_ScrollTrackDelegate != null) 
                                        && helper.m_ScrollTrackDelegate.Equals(handler))) {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                if ((cnt <= 1)) {
                                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < cnt));
                    }
                }
            }
            finally {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Only casts and stores the container; no lookup or Advise happens until the first add.
        /// The cast throws InvalidCastException when the object does not support
        /// IConnectionPointContainer.
        /// </summary>
        public _ISkinEvents_EventProvider(object container) {
            this.m_ConnectionPointContainer = ((global::System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(container));
        }

        /// <summary>
        /// Invokes whatever Finalize method reflection finds for this type, declared or inherited,
        /// since GetMethod without DeclaredOnly also returns inherited non-public instance methods.
        /// It then calls SuppressFinalize so the runtime does not finalize the object again. It
        /// takes no lock and does not touch the list or the connection point directly.
        /// </summary>
        public void Dispose() {
            typeof(_ISkinEvents_EventProvider).GetMethod("Finalize", global::System.Reflection.BindingFlags.Instance | global::System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            global::System.GC.SuppressFinalize(this);
        }
    }
}

#pragma warning restore 1591
