/*
 * Relays game-controller notifications to handlers supplied by the host by implementing the
 * IGameControllerEvents interface. Each callback method looks up its own delegate field. If a
 * handler is attached, it invokes that handler with the single object argument it received;
 * OnRemoteClose passes nothing. The delegate fields are public and shared with whoever holds the
 * instance, which must fill them before notifications arrive. A callback whose field is still null
 * drops the notification without signalling anything. The constructor is internal, so instances
 * come only from within this assembly, and every slot starts empty.
 */
namespace ezPMUtils
{
    /// <summary>
    /// SinkHelper Class for interface IGameControllerEvents
    /// </summary>
    [global::System.Runtime.InteropServices.TypeLibType(global::System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [global::System.Runtime.InteropServices.ClassInterface(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class IGameControllerEvents_SinkHelper : global::ezPMUtils.IGameControllerEvents
    {
        /// <summary>
        /// Public and writable by whoever holds the instance; the constructor starts it at zero.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Each of these public delegate fields holds the handler for the interface method with the
        /// matching name. Assigning one replaces any handler set before, and a multicast delegate
        /// stored here calls all of its targets in order.
        /// </summary>
        public IGameControllerEvents_OnDataReceivedEventHandler m_OnDataReceivedDelegate;

        public IGameControllerEvents_OnPlayerReadyEventHandler m_OnPlayerReadyDelegate;

        public IGameControllerEvents_OnEndGameEventHandler m_OnEndGameDelegate;

        public IGameControllerEvents_OnSaveGameEventHandler m_OnSaveGameDelegate;

        public IGameControllerEvents_OnClearScoreEventHandler m_OnClearScoreDelegate;

        public IGameControllerEvents_OnLoadGameEventHandler m_OnLoadGameDelegate;

        public IGameControllerEvents_OnNewGameEventHandler m_OnNewGameDelegate;

        public IGameControllerEvents_OnInitGameEventHandler m_OnInitGameDelegate;

        public IGameControllerEvents_OnAddPlayerEventHandler m_OnAddPlayerDelegate;

        public IGameControllerEvents_OnGetGameReplicaEventHandler m_OnGetGameReplicaDelegate;

        public IGameControllerEvents_OnApplyGameReplicaEventHandler m_OnApplyGameReplicaDelegate;

        public IGameControllerEvents_OnRemovePlayerEventHandler m_OnRemovePlayerDelegate;

        public IGameControllerEvents_OnCancelAddPlayerQueryEventHandler m_OnCancelAddPlayerQueryDelegate;

        public IGameControllerEvents_OnAddObserverEventHandler m_OnAddObserverDelegate;

        public IGameControllerEvents_OnCancelAddObserverQueryEventHandler m_OnCancelAddObserverQueryDelegate;

        public IGameControllerEvents_OnChangeLanguageEventHandler m_OnChangeLanguageDelegate;

        /// <summary>
        /// The only slot whose delegate takes no argument, matching the parameterless
        /// OnRemoteClose.
        /// </summary>
        public IGameControllerEvents_OnRemoteCloseEventHandler m_OnRemoteCloseDelegate;

        /// <summary>
        /// Every callback below follows this pattern. The argument is passed through untouched as
        /// object, with no type check or conversion, so its meaning is settled between the event's
        /// source and the attached handler.
        /// </summary>
        public void OnDataReceived(object data)
        {
            // A null slot means no handler is attached, so the notification is ignored and the
            // method simply returns. An exception thrown by the handler is not caught here and
            // leaves this method to its caller.
            if (m_OnDataReceivedDelegate != null)
            {
                m_OnDataReceivedDelegate(data);
                return;
            }
        }

        public void OnPlayerReady(object data)
        {
            if (m_OnPlayerReadyDelegate != null)
            {
                m_OnPlayerReadyDelegate(data);
                return;
            }
        }

        public void OnEndGame(object data)
        {
            if (m_OnEndGameDelegate != null)
            {
                m_OnEndGameDelegate(data);
                return;
            }
        }

        public void OnSaveGame(object data)
        {
            if (m_OnSaveGameDelegate != null)
            {
                m_OnSaveGameDelegate(data);
                return;
            }
        }

        public void OnClearScore(object data)
        {
            if (m_OnClearScoreDelegate != null)
            {
                m_OnClearScoreDelegate(data);
                return;
            }
        }

        public void OnLoadGame(object data)
        {
            if (m_OnLoadGameDelegate != null)
            {
                m_OnLoadGameDelegate(data);
                return;
            }
        }

        public void OnNewGame(object data)
        {
            if (m_OnNewGameDelegate != null)
            {
                m_OnNewGameDelegate(data);
                return;
            }
        }

        public void OnInitGame(object data)
        {
            if (m_OnInitGameDelegate != null)
            {
                m_OnInitGameDelegate(data);
                return;
            }
        }

        public void OnAddPlayer(object data)
        {
            if (m_OnAddPlayerDelegate != null)
            {
                m_OnAddPlayerDelegate(data);
                return;
            }
        }

        /// <summary>
        /// Forwarded the same way as the others. The method returns void, so anything the handler
        /// computes can only come back through the object it was given.
        /// </summary>
        public void OnGetGameReplica(object data)
        {
            if (m_OnGetGameReplicaDelegate != null)
            {
                m_OnGetGameReplicaDelegate(data);
                return;
            }
        }

        public void OnApplyGameReplica(object data)
        {
            if (m_OnApplyGameReplicaDelegate != null)
            {
                m_OnApplyGameReplicaDelegate(data);
                return;
            }
        }

        public void OnRemovePlayer(object data)
        {
            if (m_OnRemovePlayerDelegate != null)
            {
                m_OnRemovePlayerDelegate(data);
                return;
            }
        }

        public void OnCancelAddPlayerQuery(object data)
        {
            if (m_OnCancelAddPlayerQueryDelegate != null)
            {
                m_OnCancelAddPlayerQueryDelegate(data);
                return;
            }
        }

        public void OnAddObserver(object data)
        {
            if (m_OnAddObserverDelegate != null)
            {
                m_OnAddObserverDelegate(data);
                return;
            }
        }

        public void OnCancelAddObserverQuery(object data)
        {
            if (m_OnCancelAddObserverQueryDelegate != null)
            {
                m_OnCancelAddObserverQueryDelegate(data);
                return;
            }
        }

        public void OnChangeLanguage(object data)
        {
            if (m_OnChangeLanguageDelegate != null)
            {
                m_OnChangeLanguageDelegate(data);
                return;
            }
        }

        /// <summary>
        /// Unlike the other callbacks, this one receives no data and invokes its handler with no
        /// arguments.
        /// </summary>
        public void OnRemoteClose()
        {
            if (m_OnRemoteCloseDelegate != null)
            {
                m_OnRemoteCloseDelegate();
                return;
            }
        }

        /// <summary>
        /// Explicitly zeroes m_dwCookie and sets all seventeen handler slots to null, so a new
        /// instance forwards nothing until its holder assigns delegates. Being internal, it cannot
        /// be called from outside this assembly.
        /// </summary>
        internal IGameControllerEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_OnDataReceivedDelegate = null;
            m_OnPlayerReadyDelegate = null;
            m_OnEndGameDelegate = null;
            m_OnSaveGameDelegate = null;
            m_OnClearScoreDelegate = null;
            m_OnLoadGameDelegate = null;
            m_OnNewGameDelegate = null;
            m_OnInitGameDelegate = null;
            m_OnAddPlayerDelegate = null;
            m_OnGetGameReplicaDelegate = null;
            m_OnApplyGameReplicaDelegate = null;
            m_OnRemovePlayerDelegate = null;
            m_OnCancelAddPlayerQueryDelegate = null;
            m_OnAddObserverDelegate = null;
            m_OnCancelAddObserverQueryDelegate = null;
            m_OnChangeLanguageDelegate = null;
            m_OnRemoteCloseDelegate = null;
        }
    }
}
