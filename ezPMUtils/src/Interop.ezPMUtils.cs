/*
 * Bridges COM connection-point events from the client's components to .NET delegates. Each
 * provider takes the component's runtime-callable wrapper as an IConnectionPointContainer and
 * looks up one connection point only when the first handler is added. For every handler it then
 * creates a fresh sink helper that implements the event interface, advises that helper on the
 * connection point and stores the returned cookie. When the component fires an event, COM calls
 * the matching method on every advised sink, which forwards to its one stored delegate if it has
 * one. Removing a handler unadvises its sink by cookie, and removing the last one releases the
 * connection point so the next add reconnects.
 */
#pragma warning disable CS1591

namespace ezPMUtils
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// COM calls OnActivate on this sink once it has been passed to IConnectionPoint.Advise.
    /// ClassInterfaceType.None exposes only the implemented event interface to COM, and FHidden
    /// marks the type as hidden in the type library.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class IContentHostEvents_SinkHelper : IContentHostEvents
    {
        /// <summary>
        /// Set by add_OnActivate only after Advise has returned, so an event arriving in that gap
        /// finds it null and reaches no handler.
        /// </summary>
        public IContentHostEvents_OnActivateEventHandler m_OnActivateDelegate = null;
        /// <summary>
        /// Cookie returned by Advise. remove_OnActivate hands it to Unadvise so that only this sink
        /// is disconnected.
        /// </summary>
        public int m_dwCookie = 0;

        /// <summary>
        /// The constructor is internal, so only the providers in this assembly create sinks.
        /// </summary>
        internal IContentHostEvents_SinkHelper() { }

        /// <summary>
        /// Runs on whatever thread COM uses to fire the event; with no delegate set, the call does
        /// nothing.
        /// </summary>
        public void OnActivate() { m_OnActivateDelegate?.Invoke(); }
    }

    /// <summary>
    /// Backs the add and remove accessors of IContentHostEvents_Event with one connection point.
    /// All accessors share the connection point and the helper list. Both are null until the first
    /// add and are set back to null when the last handler is removed, and every accessor locks on
    /// the instance while it reads or changes them.
    /// </summary>
    internal sealed class IContentHostEvents_EventProvider : IContentHostEvents_Event, IDisposable
    {
        /// <summary>
        /// Kept for the provider's whole life so that Init can look up the connection point again
        /// after it has been released.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds every advised helper in the order it was added. Its count decides when the
        /// connection point is released.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null means not connected; the add accessors test it to decide whether to call Init.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Looks up the connection point for the event interface identified by the GUID built
        /// below, then starts an empty helper list. It is only called inside an add accessor's
        /// lock, so two threads cannot initialise at once.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint connectionPoint = null;
            Guid eventInterfaceId = new Guid(new byte[] { 101, 142, 57, 40, 3, 87, 190, 67, 131, 200, 192, 93, 173, 69, 249, 135 });
            // On a failed lookup the interop layer throws, m_ConnectionPoint stays null and the
            // list is not created, so the next add tries the lookup again.
            m_ConnectionPointContainer.FindConnectionPoint(ref eventInterfaceId, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            // The list is created together with the connection point so that both are null or both
            // are set.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Each handler gets its own sink and its own cookie. Adding the same delegate twice
        /// therefore makes two connections, and the delegate then runs twice per event.
        /// </summary>
        public void add_OnActivate(IContentHostEvents_OnActivateEventHandler handler)
        {
            lock (this)
            {
                // This branch is taken on the first add, or on the first add after the last
                // remove.
                if (m_ConnectionPoint == null) Init();
                IContentHostEvents_SinkHelper helper = new IContentHostEvents_SinkHelper();
                int cookie = 0;
                // If Advise throws, the helper is never stored and the list is unchanged.
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // Stored after the cookie; the null check in the sink covers events that arrive
                // before this line.
                helper.m_OnActivateDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Disconnects the first helper whose OnActivate delegate equals the handler. Delegate
        /// equality compares target and method, so a different but equal delegate instance also
        /// matches. Removing a handler that was never added, or removing while nothing is
        /// connected, changes nothing.
        /// </summary>
        public void remove_OnActivate(IContentHostEvents_OnActivateEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers != null)
                {
                    // The count is taken before RemoveAt. The loop breaks right after removing an
                    // item, so the old bound is never used to index past the end.
                    int cnt = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < cnt; i++)
                    {
                        IContentHostEvents_SinkHelper helper = (IContentHostEvents_SinkHelper)m_aEventSinkHelpers[i];
                        if ((helper.m_OnActivateDelegate != null) && (helper.m_OnActivateDelegate.Equals(handler)))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // cnt is the count before removal, so cnt <= 1 means the list is now
                            // empty. For example, with one handler added, cnt is 1; its helper is
                            // removed, the connection point is released and both fields become
                            // null, so the next add_OnActivate calls Init again.
                            if (cnt <= 1)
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
        }

        /// <summary>
        /// Only stores the container, and no COM call happens until a handler is added. The cast
        /// throws InvalidCastException if the object is not an IConnectionPointContainer.
        /// </summary>
        public IContentHostEvents_EventProvider(object RCWObject)
        {
            m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)RCWObject;
        }

        /// <summary>
        /// Unadvises every sink still connected and releases the connection point, once: both
        /// fields are null afterwards. A COM object that is already gone is not an error here,
        /// since this also runs from the finalizer.
        /// </summary>
        private void Cleanup()
        {
            lock (this)
            {
                try
                {
                    if (m_ConnectionPoint == null) return;
                    foreach (IContentHostEvents_SinkHelper helper in m_aEventSinkHelpers)
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    Marshal.ReleaseComObject(m_ConnectionPoint);
                }
                catch (Exception) { }
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
        }

        ~IContentHostEvents_EventProvider()
        {
            Cleanup();
        }

        public void Dispose()
        {
            Cleanup();
            GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Sink for the window group's events: OnActivate takes no arguments, and OnData takes two
    /// strings. Each helper is created for one handler, so only one of its delegate fields is set,
    /// and COM calls to the other method are ignored.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class IWindowGroupEvents_SinkHelper : IWindowGroupEvents
    {
        public IWindowGroupEvents_OnActivateEventHandler m_OnActivateDelegate = null;
        /// <summary>
        /// Set only by add_OnData.
        /// </summary>
        public IWindowGroupEvents_OnDataEventHandler m_OnDataDelegate = null;
        public int m_dwCookie = 0;

        internal IWindowGroupEvents_SinkHelper() { }

        public void OnActivate() { m_OnActivateDelegate?.Invoke(); }
        /// <summary>
        /// Passes both strings through unchanged, in the order the component supplies them.
        /// </summary>
        public void OnData(string sUserData, string sText) { m_OnDataDelegate?.Invoke(sUserData, sText); }
    }

    /// <summary>
    /// OnActivate and OnData handlers share one connection point and one helper list. The
    /// connection therefore stays open until handlers of both kinds are gone.
    /// </summary>
    internal sealed class IWindowGroupEvents_EventProvider : IWindowGroupEvents_Event, IDisposable
    {
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Looks up this provider's connection point by the event interface GUID built below. It
        /// runs only under an add accessor's lock.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint connectionPoint = null;
            Guid eventInterfaceId = new Guid(new byte[] { 31, 235, 85, 65, 5, 187, 132, 65, 161, 170, 190, 205, 62, 9, 234, 143 });
            m_ConnectionPointContainer.FindConnectionPoint(ref eventInterfaceId, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Each OnActivate handler gets its own helper and its own Advise cookie.
        /// </summary>
        public void add_OnActivate(IWindowGroupEvents_OnActivateEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) Init();
                IWindowGroupEvents_SinkHelper helper = new IWindowGroupEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnActivateDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        public void remove_OnActivate(IWindowGroupEvents_OnActivateEventHandler handler)
        {
            lock (this)
            {
                // The null test covers removal before any add, and removal after the last handler
                // has gone and the list has been dropped.
                if (m_aEventSinkHelpers != null)
                {
                    int cnt = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < cnt; i++)
                    {
                        IWindowGroupEvents_SinkHelper helper = (IWindowGroupEvents_SinkHelper)m_aEventSinkHelpers[i];
                        // Helpers advised for OnData have a null OnActivate delegate and are
                        // skipped here.
                        if ((helper.m_OnActivateDelegate != null) && (helper.m_OnActivateDelegate.Equals(handler)))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // The count covers helpers of both kinds. With one OnActivate handler
                            // and one OnData handler, cnt is 2 here, so the connection point stays
                            // open.
                            if (cnt <= 1)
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
        }

        /// <summary>
        /// The helper's only delegate is the OnData handler; COM still calls its OnActivate method,
        /// which does nothing.
        /// </summary>
        public void add_OnData(IWindowGroupEvents_OnDataEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) Init();
                IWindowGroupEvents_SinkHelper helper = new IWindowGroupEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnDataDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Keyed on the OnData delegate. Helpers for OnActivate never match because their OnData
        /// field is null.
        /// </summary>
        public void remove_OnData(IWindowGroupEvents_OnDataEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers != null)
                {
                    int cnt = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < cnt; i++)
                    {
                        IWindowGroupEvents_SinkHelper helper = (IWindowGroupEvents_SinkHelper)m_aEventSinkHelpers[i];
                        if ((helper.m_OnDataDelegate != null) && (helper.m_OnDataDelegate.Equals(handler)))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Releases only when this was the last helper of either kind. For
                            // example, with two OnData handlers, removing the first sees cnt 2 and
                            // keeps the connection, and removing the second sees cnt 1 and
                            // releases it.
                            if (cnt <= 1)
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
        }

        /// <summary>
        /// Stores the wrapper; the connection is made on the first add.
        /// </summary>
        public IWindowGroupEvents_EventProvider(object RCWObject)
        {
            m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)RCWObject;
        }

        /// <summary>
        /// Unadvises every sink still connected and releases the connection point, once: both
        /// fields are null afterwards. A COM object that is already gone is not an error here,
        /// since this also runs from the finalizer.
        /// </summary>
        private void Cleanup()
        {
            lock (this)
            {
                try
                {
                    if (m_ConnectionPoint == null) return;
                    foreach (IWindowGroupEvents_SinkHelper helper in m_aEventSinkHelpers)
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    Marshal.ReleaseComObject(m_ConnectionPoint);
                }
                catch (Exception) { }
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
        }

        ~IWindowGroupEvents_EventProvider()
        {
            Cleanup();
        }

        public void Dispose()
        {
            Cleanup();
            GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Sink for the rights client's four events. OnRightsChanged carries one string, and the others
    /// carry nothing. Each instance forwards only the event whose delegate it was given.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class IDRMClientV2Events_SinkHelper : IDRMClientV2Events
    {
        public IDRMClientV2Events_OnActivateEventHandler m_OnActivateDelegate = null;
        public IDRMClientV2Events_OnCreateEventHandler m_OnCreateDelegate = null;
        public IDRMClientV2Events_OnDestroyEventHandler m_OnDestroyDelegate = null;
        public IDRMClientV2Events_OnRightsChangedEventHandler m_OnRightsChangedDelegate = null;
        /// <summary>
        /// Assigned once Advise returns; remove accessors use it for Unadvise.
        /// </summary>
        public int m_dwCookie = 0;

        internal IDRMClientV2Events_SinkHelper() { }

        public void OnActivate() { m_OnActivateDelegate?.Invoke(); }
        public void OnCreate() { m_OnCreateDelegate?.Invoke(); }
        public void OnDestroy() { m_OnDestroyDelegate?.Invoke(); }
        /// <summary>
        /// Forwards the string exactly as received, so null or empty values reach the handler
        /// unchanged.
        /// </summary>
        public void OnRightsChanged(string sRights) { m_OnRightsChangedDelegate?.Invoke(sRights); }
    }

    /// <summary>
    /// Handlers for all four event kinds share one connection point and one helper list. The
    /// connection is released only after the handlers of all four kinds have been removed.
    /// </summary>
    internal sealed class IDRMClientV2Events_EventProvider : IDRMClientV2Events_Event, IDisposable
    {
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Finds the connection point for the event interface named by the GUID below and starts an
        /// empty helper list.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint connectionPoint = null;
            Guid eventInterfaceId = new Guid(new byte[] { 80, 31, 242, 146, 206, 138, 7, 76, 178, 87, 44, 250, 30, 118, 145, 49 });
            m_ConnectionPointContainer.FindConnectionPoint(ref eventInterfaceId, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Connects if needed, advises a new helper, stores its cookie and then its delegate, and
        /// records the helper.
        /// </summary>
        public void add_OnActivate(IDRMClientV2Events_OnActivateEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) Init();
                IDRMClientV2Events_SinkHelper helper = new IDRMClientV2Events_SinkHelper();
                int cookie = 0;
                // Advise gives the connection point a reference to the helper, so COM keeps
                // calling it until Unadvise, while on the .NET side only the list refers to it.
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnActivateDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Each call removes at most one connection, so a handler added three times needs three
        /// removes.
        /// </summary>
        public void remove_OnActivate(IDRMClientV2Events_OnActivateEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers != null)
                {
                    int cnt = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < cnt; i++)
                    {
                        IDRMClientV2Events_SinkHelper helper = (IDRMClientV2Events_SinkHelper)m_aEventSinkHelpers[i];
                        if ((helper.m_OnActivateDelegate != null) && (helper.m_OnActivateDelegate.Equals(handler)))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Unadvise uses this helper's own cookie, so the other sinks on the
                            // same connection point keep receiving events.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (cnt <= 1)
                            {
                                // The connection point wrapper is released here, and Init obtains
                                // a new one on the next add.
                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// The helper created here forwards only creation events; COM's calls for the other three
        /// do nothing on it.
        /// </summary>
        public void add_OnCreate(IDRMClientV2Events_OnCreateEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) Init();
                IDRMClientV2Events_SinkHelper helper = new IDRMClientV2Events_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnCreateDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Matches on the OnCreate delegate only, so helpers for the other events are skipped.
        /// </summary>
        public void remove_OnCreate(IDRMClientV2Events_OnCreateEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers != null)
                {
                    int cnt = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < cnt; i++)
                    {
                        IDRMClientV2Events_SinkHelper helper = (IDRMClientV2Events_SinkHelper)m_aEventSinkHelpers[i];
                        if ((helper.m_OnCreateDelegate != null) && (helper.m_OnCreateDelegate.Equals(handler)))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Release happens only when no helpers of any of the four kinds
                            // remain.
                            if (cnt <= 1)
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
        }

        /// <summary>
        /// Same sequence as the other add accessors, storing the handler in the OnDestroy field.
        /// </summary>
        public void add_OnDestroy(IDRMClientV2Events_OnDestroyEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) Init();
                IDRMClientV2Events_SinkHelper helper = new IDRMClientV2Events_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnDestroyDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Removes the first helper whose OnDestroy delegate equals the handler.
        /// </summary>
        public void remove_OnDestroy(IDRMClientV2Events_OnDestroyEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers != null)
                {
                    int cnt = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < cnt; i++)
                    {
                        IDRMClientV2Events_SinkHelper helper = (IDRMClientV2Events_SinkHelper)m_aEventSinkHelpers[i];
                        if ((helper.m_OnDestroyDelegate != null) && (helper.m_OnDestroyDelegate.Equals(handler)))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // With handlers for several events still registered, cnt exceeds 1
                            // here and the connection stays open.
                            if (cnt <= 1)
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
        }

        /// <summary>
        /// The stored handler receives the rights string that the sink passes through.
        /// </summary>
        public void add_OnRightsChanged(IDRMClientV2Events_OnRightsChangedEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) Init();
                IDRMClientV2Events_SinkHelper helper = new IDRMClientV2Events_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnRightsChangedDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Removes the first matching OnRightsChanged helper and unadvises its cookie.
        /// </summary>
        public void remove_OnRightsChanged(IDRMClientV2Events_OnRightsChangedEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers != null)
                {
                    int cnt = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < cnt; i++)
                    {
                        IDRMClientV2Events_SinkHelper helper = (IDRMClientV2Events_SinkHelper)m_aEventSinkHelpers[i];
                        if ((helper.m_OnRightsChangedDelegate != null) && (helper.m_OnRightsChangedDelegate.Equals(handler)))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // For example, with one OnRightsChanged handler and one OnCreate
                            // handler, removing the rights handler sees cnt 2 and leaves the
                            // connection open.
                            if (cnt <= 1)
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
        }

        /// <summary>
        /// Stores the wrapper as a container; nothing is advised until a handler is added.
        /// </summary>
        public IDRMClientV2Events_EventProvider(object RCWObject)
        {
            m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)RCWObject;
        }

        /// <summary>
        /// Unadvises every sink still connected and releases the connection point, once: both
        /// fields are null afterwards. A COM object that is already gone is not an error here,
        /// since this also runs from the finalizer.
        /// </summary>
        private void Cleanup()
        {
            lock (this)
            {
                try
                {
                    if (m_ConnectionPoint == null) return;
                    foreach (IDRMClientV2Events_SinkHelper helper in m_aEventSinkHelpers)
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    Marshal.ReleaseComObject(m_ConnectionPoint);
                }
                catch (Exception) { }
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
        }

        ~IDRMClientV2Events_EventProvider()
        {
            Cleanup();
        }

        public void Dispose()
        {
            Cleanup();
            GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Sink for the named-strings component's events: activation, and a language change that
    /// carries one string code. Each instance forwards only the event it was created for.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class INamedStringsAXEvents_SinkHelper : INamedStringsAXEvents
    {
        public INamedStringsAXEvents_OnActivateEventHandler m_OnActivateDelegate = null;
        public INamedStringsAXEvents_OnLanguageChangedEventHandler m_OnLanguageChangedDelegate = null;
        /// <summary>
        /// Cookie from Advise, used to disconnect this sink alone.
        /// </summary>
        public int m_dwCookie = 0;

        internal INamedStringsAXEvents_SinkHelper() { }

        public void OnActivate() { m_OnActivateDelegate?.Invoke(); }
        /// <summary>
        /// Passes the language code through unchanged.
        /// </summary>
        public void OnLanguageChanged(string sLanguageCode) { m_OnLanguageChangedDelegate?.Invoke(sLanguageCode); }
    }

    /// <summary>
    /// OnActivate and OnLanguageChanged handlers share one connection point. It is released when
    /// the helper list empties across both kinds.
    /// </summary>
    internal sealed class INamedStringsAXEvents_EventProvider : INamedStringsAXEvents_Event, IDisposable
    {
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Looks up the connection point named by the GUID below; it is only called from an add
        /// accessor while the lock is held.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint connectionPoint = null;
            Guid eventInterfaceId = new Guid(new byte[] { 40, 158, 161, 103, 46, 55, 158, 69, 176, 149, 9, 216, 144, 190, 53, 237 });
            m_ConnectionPointContainer.FindConnectionPoint(ref eventInterfaceId, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Connects lazily, then advises a dedicated helper for this OnActivate handler.
        /// </summary>
        public void add_OnActivate(INamedStringsAXEvents_OnActivateEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) Init();
                INamedStringsAXEvents_SinkHelper helper = new INamedStringsAXEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnActivateDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Helpers advised for language changes have a null OnActivate delegate and never match
        /// here.
        /// </summary>
        public void remove_OnActivate(INamedStringsAXEvents_OnActivateEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers != null)
                {
                    int cnt = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < cnt; i++)
                    {
                        INamedStringsAXEvents_SinkHelper helper = (INamedStringsAXEvents_SinkHelper)m_aEventSinkHelpers[i];
                        if ((helper.m_OnActivateDelegate != null) && (helper.m_OnActivateDelegate.Equals(handler)))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (cnt <= 1)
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
        }

        /// <summary>
        /// The helper also receives OnActivate calls from COM, which it ignores because that
        /// delegate is null.
        /// </summary>
        public void add_OnLanguageChanged(INamedStringsAXEvents_OnLanguageChangedEventHandler handler)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) Init();
                INamedStringsAXEvents_SinkHelper helper = new INamedStringsAXEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnLanguageChangedDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Keyed on the OnLanguageChanged delegate; an unknown handler leaves everything as it was.
        /// </summary>
        public void remove_OnLanguageChanged(INamedStringsAXEvents_OnLanguageChangedEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers != null)
                {
                    int cnt = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < cnt; i++)
                    {
                        INamedStringsAXEvents_SinkHelper helper = (INamedStringsAXEvents_SinkHelper)m_aEventSinkHelpers[i];
                        if ((helper.m_OnLanguageChangedDelegate != null) && (helper.m_OnLanguageChangedDelegate.Equals(handler)))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // cnt holds the count before removal, so a value of 1 means this
                            // removal emptied the list.
                            if (cnt <= 1)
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
        }

        /// <summary>
        /// Stores the wrapper as a container; the cast fails if the object has no connection
        /// points.
        /// </summary>
        public INamedStringsAXEvents_EventProvider(object RCWObject)
        {
            m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)RCWObject;
        }

        /// <summary>
        /// Unadvises every sink still connected and releases the connection point, once: both
        /// fields are null afterwards. A COM object that is already gone is not an error here,
        /// since this also runs from the finalizer.
        /// </summary>
        private void Cleanup()
        {
            lock (this)
            {
                try
                {
                    if (m_ConnectionPoint == null) return;
                    foreach (INamedStringsAXEvents_SinkHelper helper in m_aEventSinkHelpers)
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    Marshal.ReleaseComObject(m_ConnectionPoint);
                }
                catch (Exception) { }
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
        }

        ~INamedStringsAXEvents_EventProvider()
        {
            Cleanup();
        }

        public void Dispose()
        {
            Cleanup();
            GC.SuppressFinalize(this);
        }
    }
}
