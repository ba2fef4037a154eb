/*
 * Declares a native viewer component and the glue that turns its outgoing callbacks into .NET
 * delegate calls. WcViewerClass is the creatable object; its commands are forwarded to the native
 * object by dispatch id. When a handler subscribes, _IWcViewerEvents_EventProvider looks up the
 * connection point on the object once, creates one _IWcViewerEvents_SinkHelper per handler and
 * registers it with Advise. The native side then calls every registered sink, and each sink
 * forwards only the one event kind whose delegate it holds. When the last sink of any kind is
 * removed, the connection point is released, and the next subscription looks it up again.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System.Collections;
namespace EltaBex
{
    /// <summary>
    /// Receives the native callbacks for a single subscription; with ClassInterfaceType.None, COM
    /// sees only the _IWcViewerEvents methods and none of the public fields.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _IWcViewerEvents_SinkHelper : _IWcViewerEvents
    {
        /// <summary>
        /// One sink serves one subscription, so the provider sets exactly one of these seven
        /// delegate fields and leaves the other six null.
        /// </summary>
        public _IWcViewerEvents_OnConnectionStatusChangedEventHandler m_OnConnectionStatusChangedDelegate;
        public _IWcViewerEvents_OnFinishedReceivingEventHandler m_OnFinishedReceivingDelegate;
        public _IWcViewerEvents_OnReceivedImageEventHandler m_OnReceivedImageDelegate;
        public _IWcViewerEvents_OnResizeEventHandler m_OnResizeDelegate;
        public _IWcViewerEvents_OnRButtonDownEventHandler m_OnRButtonDownDelegate;
        public _IWcViewerEvents_OnSuperModeChangedEventHandler m_OnSuperModeChangedDelegate;
        public _IWcViewerEvents_OnHideSuperEventHandler m_OnHideSuperDelegate;
        /// <summary>
        /// Holds the value Advise returned when this sink was registered; the provider hands it
        /// back to Unadvise to detach this particular sink.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// The native object calls every advised sink for every event, so a sink built for another
        /// event kind finds this field null and quietly ignores the call.
        /// </summary>
        public void OnConnectionStatusChanged(int iStatusCode)
        {
            if (this.m_OnConnectionStatusChangedDelegate != null)
            {
                this.m_OnConnectionStatusChangedDelegate(iStatusCode);
                return;
            }
        }
        public void OnFinishedReceiving(int iErrCode)
        {
            if (this.m_OnFinishedReceivingDelegate != null)
            {
                this.m_OnFinishedReceivingDelegate(iErrCode);
                return;
            }
        }
        /// <summary>
        /// Example: if one handler is subscribed to OnReceivedImage and another to OnResize, there
        /// are two sinks; a call OnReceivedImage(5000, 7) reaches both, the first passes (5000, 7)
        /// to its delegate and the second does nothing.
        /// </summary>
        public void OnReceivedImage(int iImageLen, int tTimeStamp)
        {
            if (this.m_OnReceivedImageDelegate != null)
            {
                this.m_OnReceivedImageDelegate(iImageLen, tTimeStamp);
                return;
            }
        }
        /// <summary>
        /// Passes both integers to the delegate unchanged, in the same order the native side sent
        /// them.
        /// </summary>
        public void OnResize(int iNewWidth, int iNewHeight)
        {
            if (this.m_OnResizeDelegate != null)
            {
                this.m_OnResizeDelegate(iNewWidth, iNewHeight);
                return;
            }
        }
        /// <summary>
        /// Carries no arguments, so the delegate is simply invoked with none.
        /// </summary>
        public void OnRButtonDown()
        {
            if (this.m_OnRButtonDownDelegate != null)
            {
                this.m_OnRButtonDownDelegate();
                return;
            }
        }
        /// <summary>
        /// Like the other single-integer callbacks, the value is forwarded as an int with no
        /// conversion.
        /// </summary>
        public void OnSuperModeChanged(int bSuper)
        {
            if (this.m_OnSuperModeChangedDelegate != null)
            {
                this.m_OnSuperModeChangedDelegate(bSuper);
                return;
            }
        }
        public void OnHideSuper(int bHideSuper)
        {
            if (this.m_OnHideSuperDelegate != null)
            {
                this.m_OnHideSuperDelegate(bHideSuper);
                return;
            }
        }
        /// <summary>
        /// Internal, so only code in this assembly, in practice the provider's add methods, creates
        /// sinks; every sink starts unregistered with cookie 0 and no delegate.
        /// </summary>
        internal _IWcViewerEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_OnConnectionStatusChangedDelegate = null;
            this.m_OnFinishedReceivingDelegate = null;
            this.m_OnReceivedImageDelegate = null;
            this.m_OnResizeDelegate = null;
            this.m_OnRButtonDownDelegate = null;
            this.m_OnSuperModeChangedDelegate = null;
            this.m_OnHideSuperDelegate = null;
        }
    }
}
namespace EltaBex
{
    /// <summary>
    /// Maps each add_/remove_ pair onto COM Advise/Unadvise calls. All event kinds share one
    /// connection point and one list of sinks, and every operation on them runs under lock(this).
    /// </summary>
    internal sealed class _IWcViewerEvents_EventProvider : _IWcViewerEvents_Event, IDisposable
    {
        /// <summary>
        /// Set once by the constructor and kept for the provider's whole lifetime, so Init can look
        /// up the connection point again after it has been released.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds sinks of every event kind mixed together. It is null before the first add and
        /// again after the last remove, always at the same moments that m_ConnectionPoint is null.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Must run before any Advise; the add methods call it whenever m_ConnectionPoint is null,
        /// which is both at first use and after a full release.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint iConnectionPoint = null;
            // The 16 bytes become the Guid passed by reference to FindConnectionPoint to choose
            // which connection point to fetch.
            Guid connectionPointIid = new Guid(new byte[]
			{
				63,
				34,
				57,
				157,
				142,
				174,
				212,
				17,
				143,
				211,
				0,
				208,
				183,
				115,
				2,
				119
			});
            this.m_ConnectionPointContainer.FindConnectionPoint(ref connectionPointIid, out iConnectionPoint);
            this.m_ConnectionPoint = iConnectionPoint;
            // A fresh list is created here on every re-initialisation, so sinks from an earlier,
            // released connection point are never carried over.
            this.m_aEventSinkHelpers = new ArrayList();
        }
        /// <summary>
        /// Every call advises a brand-new sink, even for a handler that is already subscribed, so
        /// adding the same handler twice makes it run twice per event.
        /// </summary>
        public void add_OnConnectionStatusChanged(_IWcViewerEvents_OnConnectionStatusChangedEventHandler handler)
        {
            // The lock covers the lazy Init, the Advise call and the list update together, so a
            // concurrent remove never sees a sink in the list that has no cookie yet.
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _IWcViewerEvents_SinkHelper iWcViewerEvents_SinkHelper = new _IWcViewerEvents_SinkHelper();
                int dwCookie = 0;
                // The sink is advised before its delegate is set; any callback arriving in that
                // short gap hits the null check in the sink and is dropped.
                this.m_ConnectionPoint.Advise(iWcViewerEvents_SinkHelper, out dwCookie);
                iWcViewerEvents_SinkHelper.m_dwCookie = dwCookie;
                iWcViewerEvents_SinkHelper.m_OnConnectionStatusChangedDelegate = handler;
                // The sink is listed only after Advise returns, so if Advise throws, no
                // unregistered sink is left behind in the list.
                this.m_aEventSinkHelpers.Add(iWcViewerEvents_SinkHelper);
            }
        }
        /// <summary>
        /// Looks for the first sink whose delegate for this event kind equals the handler. Sinks of
        /// other kinds have null in this field and are passed over.
        /// </summary>
        public void remove_OnConnectionStatusChanged(_IWcViewerEvents_OnConnectionStatusChangedEventHandler handler)
        {
            lock (this)
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // The count is read before RemoveAt shrinks the list; this is why the loop can
                    // stop right after a removal and why the "last sink" test below compares
                    // against this earlier value.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _IWcViewerEvents_SinkHelper iWcViewerEvents_SinkHelper = ((_IWcViewerEvents_SinkHelper)this.m_aEventSinkHelpers[i]);
                        // Delegate Equals compares target and method, so a new delegate built from
                        // the same method on the same object still matches the one that was
                        // subscribed.
                        if (iWcViewerEvents_SinkHelper.m_OnConnectionStatusChangedDelegate != null && iWcViewerEvents_SinkHelper.m_OnConnectionStatusChangedDelegate.Equals(handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(iWcViewerEvents_SinkHelper.m_dwCookie);
                            // A count of 1 or less means the list is now empty. For example, with
                            // one resize sink and one right-click sink, removing the resize
                            // handler leaves the connection point in place, and removing the
                            // right-click handler then releases it.
                            if (count <= 1)
                            {
                                // Releases the connection point and clears both fields, so the
                                // next add of any kind will run Init again.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Only one sink is removed per call; a handler that was added twice
                            // needs two remove calls.
                            break;
                        }
                    }
                }
            }
        }
        /// <summary>
        /// Identical flow to add_OnConnectionStatusChanged, except the new sink stores the handler
        /// in its finished-receiving field.
        /// </summary>
        public void add_OnFinishedReceiving(_IWcViewerEvents_OnFinishedReceivingEventHandler handler)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _IWcViewerEvents_SinkHelper iWcViewerEvents_SinkHelper = new _IWcViewerEvents_SinkHelper();
                int dwCookie = 0;
                this.m_ConnectionPoint.Advise(iWcViewerEvents_SinkHelper, out dwCookie);
                iWcViewerEvents_SinkHelper.m_dwCookie = dwCookie;
                iWcViewerEvents_SinkHelper.m_OnFinishedReceivingDelegate = handler;
                this.m_aEventSinkHelpers.Add(iWcViewerEvents_SinkHelper);
            }
        }
        /// <summary>
        /// Matches only sinks whose finished-receiving delegate is set. Removing the last such sink
        /// releases the connection point only if no sinks of other kinds remain.
        /// </summary>
        public void remove_OnFinishedReceiving(_IWcViewerEvents_OnFinishedReceivingEventHandler handler)
        {
            lock (this)
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _IWcViewerEvents_SinkHelper iWcViewerEvents_SinkHelper = ((_IWcViewerEvents_SinkHelper)this.m_aEventSinkHelpers[i]);
                        if (iWcViewerEvents_SinkHelper.m_OnFinishedReceivingDelegate != null && iWcViewerEvents_SinkHelper.m_OnFinishedReceivingDelegate.Equals(handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(iWcViewerEvents_SinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        /// <summary>
        /// Stores a two-argument handler; the sink passes both integers to it unchanged.
        /// </summary>
        public void add_OnReceivedImage(_IWcViewerEvents_OnReceivedImageEventHandler handler)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _IWcViewerEvents_SinkHelper iWcViewerEvents_SinkHelper = new _IWcViewerEvents_SinkHelper();
                int dwCookie = 0;
                this.m_ConnectionPoint.Advise(iWcViewerEvents_SinkHelper, out dwCookie);
                iWcViewerEvents_SinkHelper.m_dwCookie = dwCookie;
                iWcViewerEvents_SinkHelper.m_OnReceivedImageDelegate = handler;
                this.m_aEventSinkHelpers.Add(iWcViewerEvents_SinkHelper);
            }
        }
        /// <summary>
        /// A handler that was never added finds no match, and the call leaves the list and the
        /// connection point as they were.
        /// </summary>
        public void remove_OnReceivedImage(_IWcViewerEvents_OnReceivedImageEventHandler handler)
        {
            lock (this)
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _IWcViewerEvents_SinkHelper iWcViewerEvents_SinkHelper = ((_IWcViewerEvents_SinkHelper)this.m_aEventSinkHelpers[i]);
                        if (iWcViewerEvents_SinkHelper.m_OnReceivedImageDelegate != null && iWcViewerEvents_SinkHelper.m_OnReceivedImageDelegate.Equals(handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(iWcViewerEvents_SinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        /// <summary>
        /// Each resize subscription gets its own sink and cookie, separate from any other
        /// subscriptions to the same event.
        /// </summary>
        public void add_OnResize(_IWcViewerEvents_OnResizeEventHandler handler)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _IWcViewerEvents_SinkHelper iWcViewerEvents_SinkHelper = new _IWcViewerEvents_SinkHelper();
                int dwCookie = 0;
                this.m_ConnectionPoint.Advise(iWcViewerEvents_SinkHelper, out dwCookie);
                iWcViewerEvents_SinkHelper.m_dwCookie = dwCookie;
                iWcViewerEvents_SinkHelper.m_OnResizeDelegate = handler;
                this.m_aEventSinkHelpers.Add(iWcViewerEvents_SinkHelper);
            }
        }
        /// <summary>
        /// If the list is already null because everything was unsubscribed, this returns at once
        /// without touching the connection point.
        /// </summary>
        public void remove_OnResize(_IWcViewerEvents_OnResizeEventHandler handler)
        {
            lock (this)
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _IWcViewerEvents_SinkHelper iWcViewerEvents_SinkHelper = ((_IWcViewerEvents_SinkHelper)this.m_aEventSinkHelpers[i]);
                        if (iWcViewerEvents_SinkHelper.m_OnResizeDelegate != null && iWcViewerEvents_SinkHelper.m_OnResizeDelegate.Equals(handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(iWcViewerEvents_SinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        /// <summary>
        /// The handler takes no arguments, matching the sink's parameterless OnRButtonDown.
        /// </summary>
        public void add_OnRButtonDown(_IWcViewerEvents_OnRButtonDownEventHandler handler)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _IWcViewerEvents_SinkHelper iWcViewerEvents_SinkHelper = new _IWcViewerEvents_SinkHelper();
                int dwCookie = 0;
                this.m_ConnectionPoint.Advise(iWcViewerEvents_SinkHelper, out dwCookie);
                iWcViewerEvents_SinkHelper.m_dwCookie = dwCookie;
                iWcViewerEvents_SinkHelper.m_OnRButtonDownDelegate = handler;
                this.m_aEventSinkHelpers.Add(iWcViewerEvents_SinkHelper);
            }
        }
        /// <summary>
        /// Detaches exactly the one sink that matched, using the cookie Advise gave it, and leaves
        /// all other sinks advised.
        /// </summary>
        public void remove_OnRButtonDown(_IWcViewerEvents_OnRButtonDownEventHandler handler)
        {
            lock (this)
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _IWcViewerEvents_SinkHelper iWcViewerEvents_SinkHelper = ((_IWcViewerEvents_SinkHelper)this.m_aEventSinkHelpers[i]);
                        if (iWcViewerEvents_SinkHelper.m_OnRButtonDownDelegate != null && iWcViewerEvents_SinkHelper.m_OnRButtonDownDelegate.Equals(handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(iWcViewerEvents_SinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        /// <summary>
        /// Same lazy-initialise, advise and record sequence as the other add methods, for the
        /// OnSuperModeChanged delegate.
        /// </summary>
        public void add_OnSuperModeChanged(_IWcViewerEvents_OnSuperModeChangedEventHandler handler)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _IWcViewerEvents_SinkHelper iWcViewerEvents_SinkHelper = new _IWcViewerEvents_SinkHelper();
                int dwCookie = 0;
                this.m_ConnectionPoint.Advise(iWcViewerEvents_SinkHelper, out dwCookie);
                iWcViewerEvents_SinkHelper.m_dwCookie = dwCookie;
                iWcViewerEvents_SinkHelper.m_OnSuperModeChangedDelegate = handler;
                this.m_aEventSinkHelpers.Add(iWcViewerEvents_SinkHelper);
            }
        }
        /// <summary>
        /// Shares the "last sink releases the connection point" rule with every other remove
        /// method, because they all work on the same list.
        /// </summary>
        public void remove_OnSuperModeChanged(_IWcViewerEvents_OnSuperModeChangedEventHandler handler)
        {
            lock (this)
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _IWcViewerEvents_SinkHelper iWcViewerEvents_SinkHelper = ((_IWcViewerEvents_SinkHelper)this.m_aEventSinkHelpers[i]);
                        if (iWcViewerEvents_SinkHelper.m_OnSuperModeChangedDelegate != null && iWcViewerEvents_SinkHelper.m_OnSuperModeChangedDelegate.Equals(handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(iWcViewerEvents_SinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        /// <summary>
        /// Final add method; it keeps the same order of steps: Init if needed, Advise, store the
        /// cookie and handler, then add to the list.
        /// </summary>
        public void add_OnHideSuper(_IWcViewerEvents_OnHideSuperEventHandler handler)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _IWcViewerEvents_SinkHelper iWcViewerEvents_SinkHelper = new _IWcViewerEvents_SinkHelper();
                int dwCookie = 0;
                this.m_ConnectionPoint.Advise(iWcViewerEvents_SinkHelper, out dwCookie);
                iWcViewerEvents_SinkHelper.m_dwCookie = dwCookie;
                iWcViewerEvents_SinkHelper.m_OnHideSuperDelegate = handler;
                this.m_aEventSinkHelpers.Add(iWcViewerEvents_SinkHelper);
            }
        }
        /// <summary>
        /// Final remove method, matching on the OnHideSuper delegate field.
        /// </summary>
        public void remove_OnHideSuper(_IWcViewerEvents_OnHideSuperEventHandler handler)
        {
            lock (this)
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _IWcViewerEvents_SinkHelper iWcViewerEvents_SinkHelper = ((_IWcViewerEvents_SinkHelper)this.m_aEventSinkHelpers[i]);
                        if (iWcViewerEvents_SinkHelper.m_OnHideSuperDelegate != null && iWcViewerEvents_SinkHelper.m_OnHideSuperDelegate.Equals(handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(iWcViewerEvents_SinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
		/// <summary>
		/// The cast queries the object for IConnectionPointContainer; an object that does not
		/// implement it throws InvalidCastException here, before any subscription is made.
		/// </summary>
		public _IWcViewerEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)container;
        }
        public void Dispose()
        {
            this.Finalize();
            GC.SuppressFinalize(this);
        }
    }
}
namespace EltaBex
{
    /// <summary>
    /// A dual interface, so it can be called through either its vtable or IDispatch; the DispId
    /// values must match the ids the native component uses.
    /// </summary>
    [Guid("9D39223D-AE8E-11D4-8FD3-00D0B7730277")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface IWcViewer
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(7)]
        void IsReceiving();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8)]
        void Receive();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(9)]
        void Abort();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10)]
        void IsPaused();
        /// <summary>
        /// The argument crosses the COM boundary as a plain int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(11)]
        void Pause([In] int bPause);
    }
    /// <summary>
    /// Creatable class for the native component, identified by the Guid above. ComSourceInterfaces
    /// names _IWcViewerEvents as its outgoing interface, so subscribing to its events goes through
    /// the event provider and sink classes above.
    /// </summary>
    [Guid("9D39223E-AE8E-11D4-8FD3-00D0B7730277")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("EltaBex._IWcViewerEvents\u0000\u0000")]
    [ComImport]
    public class WcViewerClass : IWcViewer, WcViewer, _IWcViewerEvents_Event
    {
        /// <summary>
        /// These extern methods have no managed body; the runtime forwards each call to the native
        /// object, using the dispatch id shown.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(7)]
        public virtual extern void IsReceiving();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(8)]
        public virtual extern void Receive();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(9)]
        public virtual extern void Abort();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(10)]
        public virtual extern void IsPaused();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(11)]
        public virtual extern void Pause([In] int bPause);
    }
    /// <summary>
    /// A pure IDispatch interface, so the native side invokes each sink method by its DispId (1 to
    /// 7) rather than through a vtable slot.
    /// </summary>
    [Guid("9D39223F-AE8E-11D4-8FD3-00D0B7730277")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport]
    public interface _IWcViewerEvents
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1)]
        void OnConnectionStatusChanged(int iStatusCode);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        void OnFinishedReceiving(int iErrCode);
        /// <summary>
        /// Two ints reach the handler in declaration order, with no conversion applied to either.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        void OnReceivedImage(int iImageLen, int tTimeStamp);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        void OnResize(int iNewWidth, int iNewHeight);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        void OnRButtonDown();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]
        void OnSuperModeChanged(int bSuper);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(7)]
        void OnHideSuper(int bHideSuper);
    }
}
namespace EltaBex
{
    /// <summary>
    /// These delegate types exist only on the .NET side; ComVisible(false) keeps them out of
    /// anything exported to COM.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IWcViewerEvents_OnConnectionStatusChangedEventHandler(int iStatusCode);
    [ComVisible(false)]
    public delegate void _IWcViewerEvents_OnFinishedReceivingEventHandler(int iErrCode);
    [ComVisible(false)]
    public delegate void _IWcViewerEvents_OnHideSuperEventHandler(int bHideSuper);
    [ComVisible(false)]
    public delegate void _IWcViewerEvents_OnRButtonDownEventHandler();
    [ComVisible(false)]
    public delegate void _IWcViewerEvents_OnReceivedImageEventHandler(int iImageLen, int tTimeStamp);
    [ComVisible(false)]
    public delegate void _IWcViewerEvents_OnResizeEventHandler(int iNewWidth, int iNewHeight);
    [ComVisible(false)]
    public delegate void _IWcViewerEvents_OnSuperModeChangedEventHandler(int bSuper);
}
