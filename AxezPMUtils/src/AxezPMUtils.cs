/*
 * Wraps a COM game controller as a Windows Forms control. Calls from the host go out through the
 * public methods, which forward to the ocx interface, and callbacks come back through
 * AxGameControllerEventMulticaster. The multicaster wraps each payload in a small argument object
 * and asks the parent control to raise the matching .NET event. AttachInterfaces must run before
 * any outgoing call, because it is the only place ocx is assigned. CreateSink then registers the
 * multicaster with the controller through that same ocx and keeps the connection cookie that
 * DetachSink later disconnects. Every payload crosses the boundary untyped as object, and the
 * wrapper never inspects, converts or stores it.
 */
namespace AxezPMUtils {
    using System;
    
    
    /// <summary>
    /// The CLSID in this attribute matches the string passed to the base constructor. Both name the
    /// COM class to create, so they must be changed together.
    /// </summary>
    [System.Windows.Forms.AxHost.ClsidAttribute("{ca1073a2-5f3f-4445-8e5e-7109bdceddbe}")]
    [System.ComponentModel.DesignTimeVisibleAttribute(true)]
    public class AxGameController : System.Windows.Forms.AxHost {
        /// <summary>
        /// Typed interface to the running COM object. It is null until AttachInterfaces succeeds,
        /// and every outgoing method checks it before forwarding. It is private and only
        /// AttachInterfaces assigns it, so once set it is never cleared by this class.
        /// </summary>
        private ezPMUtils.IGameController ocx;
        /// <summary>
        /// Sink object handed to the COM connection point. It holds a back reference to this
        /// control and turns each callback into one of the Raise methods below.
        /// </summary>
        private AxezPMUtils.AxGameControllerEventMulticaster eventMulticaster;
        /// <summary>
        /// Connection created when the sink is registered. DetachSink disconnects through it, so it
        /// must be the cookie from the latest successful CreateSink.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        /// <summary>
        /// Backing delegate for OnDataReceived. Like every handler field below, it is null while
        /// there are no subscribers, and the Raise methods test for that before invoking.
        /// </summary>
        private AxezPMUtils.IGameControllerEvents_OnDataReceivedEventHandler IGameControllerEvents_OnDataReceivedEvent;
        private AxezPMUtils.IGameControllerEvents_OnPlayerReadyEventHandler IGameControllerEvents_OnPlayerReadyEvent;
        private AxezPMUtils.IGameControllerEvents_OnEndGameEventHandler IGameControllerEvents_OnEndGameEvent;
        private AxezPMUtils.IGameControllerEvents_OnSaveGameEventHandler IGameControllerEvents_OnSaveGameEvent;
        private AxezPMUtils.IGameControllerEvents_OnClearScoreEventHandler IGameControllerEvents_OnClearScoreEvent;
        private AxezPMUtils.IGameControllerEvents_OnLoadGameEventHandler IGameControllerEvents_OnLoadGameEvent;
        private AxezPMUtils.IGameControllerEvents_OnNewGameEventHandler IGameControllerEvents_OnNewGameEvent;
        private AxezPMUtils.IGameControllerEvents_OnInitGameEventHandler IGameControllerEvents_OnInitGameEvent;
        private AxezPMUtils.IGameControllerEvents_OnAddPlayerEventHandler IGameControllerEvents_OnAddPlayerEvent;
        private AxezPMUtils.IGameControllerEvents_OnGetGameReplicaEventHandler IGameControllerEvents_OnGetGameReplicaEvent;
        private AxezPMUtils.IGameControllerEvents_OnApplyGameReplicaEventHandler IGameControllerEvents_OnApplyGameReplicaEvent;
        private AxezPMUtils.IGameControllerEvents_OnRemovePlayerEventHandler IGameControllerEvents_OnRemovePlayerEvent;
        private AxezPMUtils.IGameControllerEvents_OnCancelAddPlayerQueryEventHandler IGameControllerEvents_OnCancelAddPlayerQueryEvent;
        private AxezPMUtils.IGameControllerEvents_OnAddObserverEventHandler IGameControllerEvents_OnAddObserverEvent;
        private AxezPMUtils.IGameControllerEvents_OnCancelAddObserverQueryEventHandler IGameControllerEvents_OnCancelAddObserverQueryEvent;
        private AxezPMUtils.IGameControllerEvents_OnChangeLanguageEventHandler IGameControllerEvents_OnChangeLanguageEvent;
        /// <summary>
        /// The remote-close callback carries no payload, so it uses a plain EventHandler rather
        /// than a dedicated handler and argument type.
        /// </summary>
        private System.EventHandler IGameControllerEvents_OnRemoteCloseEvent;
        
        /// <summary>
        /// The COM object is not created by this constructor. ocx stays null, and every public
        /// method throws, until AttachInterfaces has run.
        /// </summary>
        public AxGameController() : 
                base("ca1073a2-5f3f-4445-8e5e-7109bdceddbe") {
        }
        
        /// <summary>
        /// MethodImplOptions.Synchronized on an instance accessor locks on this control. Concurrent
        /// subscribes and unsubscribes therefore cannot overwrite each other's update to the
        /// backing field.
        /// </summary>
        public event AxezPMUtils.IGameControllerEvents_OnDataReceivedEventHandler OnDataReceived {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                // Delegate.Combine with a null field returns the new handler alone. Subscribing
                // the same handler twice adds it twice, so it then runs twice for each callback.
                this.IGameControllerEvents_OnDataReceivedEvent = ((AxezPMUtils.IGameControllerEvents_OnDataReceivedEventHandler)(System.Delegate.Combine(this.IGameControllerEvents_OnDataReceivedEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                // Delegate.Remove drops the last matching occurrence. Removing a handler that was
                // never added leaves the field unchanged, and removing the only handler sets the
                // field back to null, which stops the Raise method from invoking anything.
                this.IGameControllerEvents_OnDataReceivedEvent = ((AxezPMUtils.IGameControllerEvents_OnDataReceivedEventHandler)(System.Delegate.Remove(this.IGameControllerEvents_OnDataReceivedEvent, value)));
            }
        }
        
        /// <summary>
        /// Handlers of this and every other event receive this control as sender, not the COM
        /// object or the sink.
        /// </summary>
        public event AxezPMUtils.IGameControllerEvents_OnPlayerReadyEventHandler OnPlayerReady {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.IGameControllerEvents_OnPlayerReadyEvent = ((AxezPMUtils.IGameControllerEvents_OnPlayerReadyEventHandler)(System.Delegate.Combine(this.IGameControllerEvents_OnPlayerReadyEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.IGameControllerEvents_OnPlayerReadyEvent = ((AxezPMUtils.IGameControllerEvents_OnPlayerReadyEventHandler)(System.Delegate.Remove(this.IGameControllerEvents_OnPlayerReadyEvent, value)));
            }
        }
        
        /// <summary>
        /// Calling the public EndGame method does not raise this event. Only the sink's OnEndGame
        /// callback does.
        /// </summary>
        public event AxezPMUtils.IGameControllerEvents_OnEndGameEventHandler OnEndGame {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.IGameControllerEvents_OnEndGameEvent = ((AxezPMUtils.IGameControllerEvents_OnEndGameEventHandler)(System.Delegate.Combine(this.IGameControllerEvents_OnEndGameEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.IGameControllerEvents_OnEndGameEvent = ((AxezPMUtils.IGameControllerEvents_OnEndGameEventHandler)(System.Delegate.Remove(this.IGameControllerEvents_OnEndGameEvent, value)));
            }
        }
        
        /// <summary>
        /// Likewise, SaveGame only forwards to the controller; this event fires only when the
        /// sink's OnSaveGame callback arrives.
        /// </summary>
        public event AxezPMUtils.IGameControllerEvents_OnSaveGameEventHandler OnSaveGame {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.IGameControllerEvents_OnSaveGameEvent = ((AxezPMUtils.IGameControllerEvents_OnSaveGameEventHandler)(System.Delegate.Combine(this.IGameControllerEvents_OnSaveGameEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.IGameControllerEvents_OnSaveGameEvent = ((AxezPMUtils.IGameControllerEvents_OnSaveGameEventHandler)(System.Delegate.Remove(this.IGameControllerEvents_OnSaveGameEvent, value)));
            }
        }
        
        public event AxezPMUtils.IGameControllerEvents_OnClearScoreEventHandler OnClearScore {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.IGameControllerEvents_OnClearScoreEvent = ((AxezPMUtils.IGameControllerEvents_OnClearScoreEventHandler)(System.Delegate.Combine(this.IGameControllerEvents_OnClearScoreEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.IGameControllerEvents_OnClearScoreEvent = ((AxezPMUtils.IGameControllerEvents_OnClearScoreEventHandler)(System.Delegate.Remove(this.IGameControllerEvents_OnClearScoreEvent, value)));
            }
        }
        
        /// <summary>
        /// The only outgoing load call is get_LoadNamedData, which never raises this event. The
        /// event comes solely from the sink's OnLoadGame callback.
        /// </summary>
        public event AxezPMUtils.IGameControllerEvents_OnLoadGameEventHandler OnLoadGame {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.IGameControllerEvents_OnLoadGameEvent = ((AxezPMUtils.IGameControllerEvents_OnLoadGameEventHandler)(System.Delegate.Combine(this.IGameControllerEvents_OnLoadGameEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.IGameControllerEvents_OnLoadGameEvent = ((AxezPMUtils.IGameControllerEvents_OnLoadGameEventHandler)(System.Delegate.Remove(this.IGameControllerEvents_OnLoadGameEvent, value)));
            }
        }
        
        public event AxezPMUtils.IGameControllerEvents_OnNewGameEventHandler OnNewGame {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.IGameControllerEvents_OnNewGameEvent = ((AxezPMUtils.IGameControllerEvents_OnNewGameEventHandler)(System.Delegate.Combine(this.IGameControllerEvents_OnNewGameEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.IGameControllerEvents_OnNewGameEvent = ((AxezPMUtils.IGameControllerEvents_OnNewGameEventHandler)(System.Delegate.Remove(this.IGameControllerEvents_OnNewGameEvent, value)));
            }
        }
        
        public event AxezPMUtils.IGameControllerEvents_OnInitGameEventHandler OnInitGame {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.IGameControllerEvents_OnInitGameEvent = ((AxezPMUtils.IGameControllerEvents_OnInitGameEventHandler)(System.Delegate.Combine(this.IGameControllerEvents_OnInitGameEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.IGameControllerEvents_OnInitGameEvent = ((AxezPMUtils.IGameControllerEvents_OnInitGameEventHandler)(System.Delegate.Remove(this.IGameControllerEvents_OnInitGameEvent, value)));
            }
        }
        
        /// <summary>
        /// Handlers run on whichever thread delivers the callback to the sink. Nothing in this
        /// wrapper moves the call onto the UI thread.
        /// </summary>
        public event AxezPMUtils.IGameControllerEvents_OnAddPlayerEventHandler OnAddPlayer {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.IGameControllerEvents_OnAddPlayerEvent = ((AxezPMUtils.IGameControllerEvents_OnAddPlayerEventHandler)(System.Delegate.Combine(this.IGameControllerEvents_OnAddPlayerEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.IGameControllerEvents_OnAddPlayerEvent = ((AxezPMUtils.IGameControllerEvents_OnAddPlayerEventHandler)(System.Delegate.Remove(this.IGameControllerEvents_OnAddPlayerEvent, value)));
            }
        }
        
        public event AxezPMUtils.IGameControllerEvents_OnGetGameReplicaEventHandler OnGetGameReplica {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.IGameControllerEvents_OnGetGameReplicaEvent = ((AxezPMUtils.IGameControllerEvents_OnGetGameReplicaEventHandler)(System.Delegate.Combine(this.IGameControllerEvents_OnGetGameReplicaEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.IGameControllerEvents_OnGetGameReplicaEvent = ((AxezPMUtils.IGameControllerEvents_OnGetGameReplicaEventHandler)(System.Delegate.Remove(this.IGameControllerEvents_OnGetGameReplicaEvent, value)));
            }
        }
        
        /// <summary>
        /// The replica payload arrives untyped in e.data, and interpreting it is left entirely to
        /// the handler.
        /// </summary>
        public event AxezPMUtils.IGameControllerEvents_OnApplyGameReplicaEventHandler OnApplyGameReplica {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.IGameControllerEvents_OnApplyGameReplicaEvent = ((AxezPMUtils.IGameControllerEvents_OnApplyGameReplicaEventHandler)(System.Delegate.Combine(this.IGameControllerEvents_OnApplyGameReplicaEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.IGameControllerEvents_OnApplyGameReplicaEvent = ((AxezPMUtils.IGameControllerEvents_OnApplyGameReplicaEventHandler)(System.Delegate.Remove(this.IGameControllerEvents_OnApplyGameReplicaEvent, value)));
            }
        }
        
        public event AxezPMUtils.IGameControllerEvents_OnRemovePlayerEventHandler OnRemovePlayer {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.IGameControllerEvents_OnRemovePlayerEvent = ((AxezPMUtils.IGameControllerEvents_OnRemovePlayerEventHandler)(System.Delegate.Combine(this.IGameControllerEvents_OnRemovePlayerEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.IGameControllerEvents_OnRemovePlayerEvent = ((AxezPMUtils.IGameControllerEvents_OnRemovePlayerEventHandler)(System.Delegate.Remove(this.IGameControllerEvents_OnRemovePlayerEvent, value)));
            }
        }
        
        public event AxezPMUtils.IGameControllerEvents_OnCancelAddPlayerQueryEventHandler OnCancelAddPlayerQuery {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.IGameControllerEvents_OnCancelAddPlayerQueryEvent = ((AxezPMUtils.IGameControllerEvents_OnCancelAddPlayerQueryEventHandler)(System.Delegate.Combine(this.IGameControllerEvents_OnCancelAddPlayerQueryEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.IGameControllerEvents_OnCancelAddPlayerQueryEvent = ((AxezPMUtils.IGameControllerEvents_OnCancelAddPlayerQueryEventHandler)(System.Delegate.Remove(this.IGameControllerEvents_OnCancelAddPlayerQueryEvent, value)));
            }
        }
        
        public event AxezPMUtils.IGameControllerEvents_OnAddObserverEventHandler OnAddObserver {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.IGameControllerEvents_OnAddObserverEvent = ((AxezPMUtils.IGameControllerEvents_OnAddObserverEventHandler)(System.Delegate.Combine(this.IGameControllerEvents_OnAddObserverEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.IGameControllerEvents_OnAddObserverEvent = ((AxezPMUtils.IGameControllerEvents_OnAddObserverEventHandler)(System.Delegate.Remove(this.IGameControllerEvents_OnAddObserverEvent, value)));
            }
        }
        
        public event AxezPMUtils.IGameControllerEvents_OnCancelAddObserverQueryEventHandler OnCancelAddObserverQuery {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.IGameControllerEvents_OnCancelAddObserverQueryEvent = ((AxezPMUtils.IGameControllerEvents_OnCancelAddObserverQueryEventHandler)(System.Delegate.Combine(this.IGameControllerEvents_OnCancelAddObserverQueryEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.IGameControllerEvents_OnCancelAddObserverQueryEvent = ((AxezPMUtils.IGameControllerEvents_OnCancelAddObserverQueryEventHandler)(System.Delegate.Remove(this.IGameControllerEvents_OnCancelAddObserverQueryEvent, value)));
            }
        }
        
        /// <summary>
        /// The payload is handed over as is. The wrapper does not change the control's own culture
        /// or text in response.
        /// </summary>
        public event AxezPMUtils.IGameControllerEvents_OnChangeLanguageEventHandler OnChangeLanguage {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.IGameControllerEvents_OnChangeLanguageEvent = ((AxezPMUtils.IGameControllerEvents_OnChangeLanguageEventHandler)(System.Delegate.Combine(this.IGameControllerEvents_OnChangeLanguageEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.IGameControllerEvents_OnChangeLanguageEvent = ((AxezPMUtils.IGameControllerEvents_OnChangeLanguageEventHandler)(System.Delegate.Remove(this.IGameControllerEvents_OnChangeLanguageEvent, value)));
            }
        }
        
        /// <summary>
        /// Subscribers receive an empty EventArgs, so the event only signals that the sink's
        /// OnRemoteClose was called.
        /// </summary>
        public event System.EventHandler OnRemoteClose {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.IGameControllerEvents_OnRemoteCloseEvent = ((System.EventHandler)(System.Delegate.Combine(this.IGameControllerEvents_OnRemoteCloseEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.IGameControllerEvents_OnRemoteCloseEvent = ((System.EventHandler)(System.Delegate.Remove(this.IGameControllerEvents_OnRemoteCloseEvent, value)));
            }
        }
        
        /// <summary>
        /// Forwards the payload unchanged to the controller. The null check turns a call made
        /// before the COM object is attached into an InvalidActiveXStateException naming this
        /// method, rather than a NullReferenceException.
        /// </summary>
        public virtual void SendData(object data) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SendData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SendData(data);
        }
        
        /// <summary>
        /// Every void method below follows the same guard-then-forward shape. The first argument of
        /// the exception is the member name, so it must be kept in step if a method is renamed.
        /// </summary>
        public virtual void EndGame(object data) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EndGame", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.EndGame(data);
        }
        
        public virtual void SaveGame(object data) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SaveGame", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SaveGame(data);
        }
        
        public virtual void SavePreferences(object data) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SavePreferences", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SavePreferences(data);
        }
        
        public virtual void DebugMsg(object data) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DebugMsg", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DebugMsg(data);
        }
        
        public virtual void QueryAddPlayer(object data) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("QueryAddPlayer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.QueryAddPlayer(data);
        }
        
        /// <summary>
        /// Does not disconnect the sink or clear ocx. From the wrapper's side the control stays
        /// usable after this call, and events keep arriving if the controller sends them.
        /// </summary>
        public virtual void CloseGame(object data) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CloseGame", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CloseGame(data);
        }
        
        public virtual void SendGameReplica(object data) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SendGameReplica", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SendGameReplica(data);
        }
        
        public virtual void RemovePlayer(object data) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RemovePlayer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RemovePlayer(data);
        }
        
        public virtual void QueryAddObserver(object data) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("QueryAddObserver", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.QueryAddObserver(data);
        }
        
        public virtual void ContainerReady(object data) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ContainerReady", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ContainerReady(data);
        }
        
        /// <summary>
        /// Forwards name and data in that order. Neither argument is checked or converted here.
        /// </summary>
        public virtual void SaveNamedData(object name, object data) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SaveNamedData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SaveNamedData(name, data);
        }
        
        /// <summary>
        /// Exposes the COM property getter as a method. It returns whatever object the controller
        /// gives back, with no conversion and no null check.
        /// </summary>
        public virtual object get_LoadNamedData(object name) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_LoadNamedData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_LoadNamedData(name);
        }
        
        /// <summary>
        /// The game identifier is passed through as an untyped object, so its accepted form is
        /// decided entirely by the controller.
        /// </summary>
        public virtual void ConnectRemote(object gameID) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ConnectRemote", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ConnectRemote(gameID);
        }
        
        /// <summary>
        /// A separate entry point from SendData on the COM interface. This wrapper treats both the
        /// same way and adds no encoding of its own.
        /// </summary>
        public virtual void SendDataU(object data) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SendDataU", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SendDataU(data);
        }
        
        /// <summary>
        /// The wrapper keeps no record of whether a session was started. Pairing this call with
        /// PayPerViewSessionFinished is up to the caller.
        /// </summary>
        public virtual void PayPerViewSessionStarted(object data) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PayPerViewSessionStarted", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.PayPerViewSessionStarted(data);
        }
        
        public virtual void PayPerViewSessionFinished(object data) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PayPerViewSessionFinished", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.PayPerViewSessionFinished(data);
        }
        
        /// <summary>
        /// Builds the sink with a back reference to this control and registers it on the ocx
        /// connection point for IGameControllerEvents. It needs ocx from AttachInterfaces. Any
        /// exception is caught here; in that case the cookie is not assigned and no event reaches
        /// the handlers.
        /// </summary>
        protected override void CreateSink() {
            try {
                this.eventMulticaster = new AxezPMUtils.AxGameControllerEventMulticaster(this);
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(ezPMUtils.IGameControllerEvents));
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Ends the event connection made by CreateSink through the stored cookie. If no cookie was
        /// ever assigned, the call throws and the catch absorbs it, so detaching then has no
        /// effect.
        /// </summary>
        protected override void DetachSink() {
            try {
                this.cookie.Disconnect();
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Casts the object returned by GetOcx to the controller interface. If GetOcx or the cast
        /// fails, the exception is caught and ocx keeps its previous value; when that value is
        /// null, every public method keeps throwing InvalidActiveXStateException.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                this.ocx = ((ezPMUtils.IGameController)(this.GetOcx()));
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Only the sink calls this. It invokes every subscribed handler in
        /// subscription order with the sender the sink supplies. With no subscribers the callback
        /// is ignored.
        /// </summary>
        internal void RaiseOnOnDataReceived(object sender, AxezPMUtils.IGameControllerEvents_OnDataReceivedEvent e) {
            if ((this.IGameControllerEvents_OnDataReceivedEvent != null)) {
                this.IGameControllerEvents_OnDataReceivedEvent(sender, e);
            }
        }
        
        /// <summary>
        /// The field is read once for the null test and once for the call. The invocation list is
        /// fixed at the moment of the call.
        /// </summary>
        internal void RaiseOnOnPlayerReady(object sender, AxezPMUtils.IGameControllerEvents_OnPlayerReadyEvent e) {
            if ((this.IGameControllerEvents_OnPlayerReadyEvent != null)) {
                this.IGameControllerEvents_OnPlayerReadyEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Unlike the public EndGame, this never touches ocx. It depends only on a sink existing to
        /// call it.
        /// </summary>
        internal void RaiseOnOnEndGame(object sender, AxezPMUtils.IGameControllerEvents_OnEndGameEvent e) {
            if ((this.IGameControllerEvents_OnEndGameEvent != null)) {
                this.IGameControllerEvents_OnEndGameEvent(sender, e);
            }
        }
        
        internal void RaiseOnOnSaveGame(object sender, AxezPMUtils.IGameControllerEvents_OnSaveGameEvent e) {
            if ((this.IGameControllerEvents_OnSaveGameEvent != null)) {
                this.IGameControllerEvents_OnSaveGameEvent(sender, e);
            }
        }
        
        internal void RaiseOnOnClearScore(object sender, AxezPMUtils.IGameControllerEvents_OnClearScoreEvent e) {
            if ((this.IGameControllerEvents_OnClearScoreEvent != null)) {
                this.IGameControllerEvents_OnClearScoreEvent(sender, e);
            }
        }
        
        internal void RaiseOnOnLoadGame(object sender, AxezPMUtils.IGameControllerEvents_OnLoadGameEvent e) {
            if ((this.IGameControllerEvents_OnLoadGameEvent != null)) {
                this.IGameControllerEvents_OnLoadGameEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Handlers run synchronously. The sink's COM callback does not return until every handler
        /// has finished, and an exception thrown by a handler propagates back into that sink call.
        /// </summary>
        internal void RaiseOnOnNewGame(object sender, AxezPMUtils.IGameControllerEvents_OnNewGameEvent e) {
            if ((this.IGameControllerEvents_OnNewGameEvent != null)) {
                this.IGameControllerEvents_OnNewGameEvent(sender, e);
            }
        }
        
        internal void RaiseOnOnInitGame(object sender, AxezPMUtils.IGameControllerEvents_OnInitGameEvent e) {
            if ((this.IGameControllerEvents_OnInitGameEvent != null)) {
                this.IGameControllerEvents_OnInitGameEvent(sender, e);
            }
        }
        
        /// <summary>
        /// If a handler unsubscribes while the chain is running, the current run is unaffected.
        /// Delegates are immutable, so the list being invoked cannot change; the removal applies
        /// from the next callback.
        /// </summary>
        internal void RaiseOnOnAddPlayer(object sender, AxezPMUtils.IGameControllerEvents_OnAddPlayerEvent e) {
            if ((this.IGameControllerEvents_OnAddPlayerEvent != null)) {
                this.IGameControllerEvents_OnAddPlayerEvent(sender, e);
            }
        }
        
        /// <summary>
        /// The same argument object is passed to every handler in the chain. A handler that assigns
        /// e.data changes what the handlers after it see.
        /// </summary>
        internal void RaiseOnOnGetGameReplica(object sender, AxezPMUtils.IGameControllerEvents_OnGetGameReplicaEvent e) {
            if ((this.IGameControllerEvents_OnGetGameReplicaEvent != null)) {
                this.IGameControllerEvents_OnGetGameReplicaEvent(sender, e);
            }
        }
        
        internal void RaiseOnOnApplyGameReplica(object sender, AxezPMUtils.IGameControllerEvents_OnApplyGameReplicaEvent e) {
            if ((this.IGameControllerEvents_OnApplyGameReplicaEvent != null)) {
                this.IGameControllerEvents_OnApplyGameReplicaEvent(sender, e);
            }
        }
        
        internal void RaiseOnOnRemovePlayer(object sender, AxezPMUtils.IGameControllerEvents_OnRemovePlayerEvent e) {
            if ((this.IGameControllerEvents_OnRemovePlayerEvent != null)) {
                this.IGameControllerEvents_OnRemovePlayerEvent(sender, e);
            }
        }
        
        internal void RaiseOnOnCancelAddPlayerQuery(object sender, AxezPMUtils.IGameControllerEvents_OnCancelAddPlayerQueryEvent e) {
            if ((this.IGameControllerEvents_OnCancelAddPlayerQueryEvent != null)) {
                this.IGameControllerEvents_OnCancelAddPlayerQueryEvent(sender, e);
            }
        }
        
        internal void RaiseOnOnAddObserver(object sender, AxezPMUtils.IGameControllerEvents_OnAddObserverEvent e) {
            if ((this.IGameControllerEvents_OnAddObserverEvent != null)) {
                this.IGameControllerEvents_OnAddObserverEvent(sender, e);
            }
        }
        
        internal void RaiseOnOnCancelAddObserverQuery(object sender, AxezPMUtils.IGameControllerEvents_OnCancelAddObserverQueryEvent e) {
            if ((this.IGameControllerEvents_OnCancelAddObserverQueryEvent != null)) {
                this.IGameControllerEvents_OnCancelAddObserverQueryEvent(sender, e);
            }
        }
        
        internal void RaiseOnOnChangeLanguage(object sender, AxezPMUtils.IGameControllerEvents_OnChangeLanguageEvent e) {
            if ((this.IGameControllerEvents_OnChangeLanguageEvent != null)) {
                this.IGameControllerEvents_OnChangeLanguageEvent(sender, e);
            }
        }
        
        /// <summary>
        /// The EventArgs is built by the sink, and no data travels with it.
        /// </summary>
        internal void RaiseOnOnRemoteClose(object sender, System.EventArgs e) {
            if ((this.IGameControllerEvents_OnRemoteCloseEvent != null)) {
                this.IGameControllerEvents_OnRemoteCloseEvent(sender, e);
            }
        }
    }
    
    /// <summary>
    /// Holds the single untyped payload of one callback. It does not derive from EventArgs, and its
    /// field is public and writable. The sink creates a new instance for every callback.
    /// </summary>
    public class IGameControllerEvents_OnDataReceivedEvent {
        
        /// <summary>
        /// Whatever object the controller passed, possibly null. It is neither copied nor checked
        /// on the way in.
        /// </summary>
        public System.Object data;
        
        public IGameControllerEvents_OnDataReceivedEvent(System.Object data) {
            this.data = data;
        }
    }
    
    public class IGameControllerEvents_OnPlayerReadyEvent {
        
        public System.Object data;
        
        public IGameControllerEvents_OnPlayerReadyEvent(System.Object data) {
            this.data = data;
        }
    }
    
    public class IGameControllerEvents_OnEndGameEvent {
        
        public System.Object data;
        
        public IGameControllerEvents_OnEndGameEvent(System.Object data) {
            this.data = data;
        }
    }
    
    public class IGameControllerEvents_OnSaveGameEvent {
        
        public System.Object data;
        
        public IGameControllerEvents_OnSaveGameEvent(System.Object data) {
            this.data = data;
        }
    }
    
    public class IGameControllerEvents_OnClearScoreEvent {
        
        public System.Object data;
        
        public IGameControllerEvents_OnClearScoreEvent(System.Object data) {
            this.data = data;
        }
    }
    
    public class IGameControllerEvents_OnLoadGameEvent {
        
        public System.Object data;
        
        public IGameControllerEvents_OnLoadGameEvent(System.Object data) {
            this.data = data;
        }
    }
    
    public class IGameControllerEvents_OnNewGameEvent {
        
        public System.Object data;
        
        public IGameControllerEvents_OnNewGameEvent(System.Object data) {
            this.data = data;
        }
    }
    
    public class IGameControllerEvents_OnInitGameEvent {
        
        public System.Object data;
        
        public IGameControllerEvents_OnInitGameEvent(System.Object data) {
            this.data = data;
        }
    }
    
    public class IGameControllerEvents_OnAddPlayerEvent {
        
        public System.Object data;
        
        public IGameControllerEvents_OnAddPlayerEvent(System.Object data) {
            this.data = data;
        }
    }
    
    public class IGameControllerEvents_OnGetGameReplicaEvent {
        
        public System.Object data;
        
        public IGameControllerEvents_OnGetGameReplicaEvent(System.Object data) {
            this.data = data;
        }
    }
    
    public class IGameControllerEvents_OnApplyGameReplicaEvent {
        
        public System.Object data;
        
        public IGameControllerEvents_OnApplyGameReplicaEvent(System.Object data) {
            this.data = data;
        }
    }
    
    public class IGameControllerEvents_OnRemovePlayerEvent {
        
        public System.Object data;
        
        public IGameControllerEvents_OnRemovePlayerEvent(System.Object data) {
            this.data = data;
        }
    }
    
    public class IGameControllerEvents_OnCancelAddPlayerQueryEvent {
        
        public System.Object data;
        
        public IGameControllerEvents_OnCancelAddPlayerQueryEvent(System.Object data) {
            this.data = data;
        }
    }
    
    public class IGameControllerEvents_OnAddObserverEvent {
        
        public System.Object data;
        
        public IGameControllerEvents_OnAddObserverEvent(System.Object data) {
            this.data = data;
        }
    }
    
    public class IGameControllerEvents_OnCancelAddObserverQueryEvent {
        
        public System.Object data;
        
        public IGameControllerEvents_OnCancelAddObserverQueryEvent(System.Object data) {
            this.data = data;
        }
    }
    
    /// <summary>
    /// All the payload holders share this one-field shape. Each event's handler type names its own
    /// holder, so a method written for one event's arguments does not bind to another event.
    /// </summary>
    public class IGameControllerEvents_OnChangeLanguageEvent {
        
        public System.Object data;
        
        public IGameControllerEvents_OnChangeLanguageEvent(System.Object data) {
            this.data = data;
        }
    }
    
    /// <summary>
    /// ClassInterfaceType.None means COM sees no class interface for this type. The controller
    /// reaches the object only through IGameControllerEvents, whose members it implements one by
    /// one.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxGameControllerEventMulticaster : ezPMUtils.IGameControllerEvents {
        
        /// <summary>
        /// Used both to raise events and as the sender passed to handlers, so handlers see the
        /// control rather than this sink.
        /// </summary>
        private AxGameController parent;
        
        /// <summary>
        /// Must be given the control whose events should fire. CreateSink passes the control that
        /// owns the connection.
        /// </summary>
        public AxGameControllerEventMulticaster(AxGameController parent) {
            this.parent = parent;
        }
        
        /// <summary>
        /// Wraps the raw payload without inspecting or copying it, then raises the matching event
        /// on the parent.
        /// </summary>
        public virtual void OnDataReceived(object data) {
            AxezPMUtils.IGameControllerEvents_OnDataReceivedEvent e = new AxezPMUtils.IGameControllerEvents_OnDataReceivedEvent(data);
            this.parent.RaiseOnOnDataReceived(this.parent, e);
        }
        
        public virtual void OnPlayerReady(object data) {
            AxezPMUtils.IGameControllerEvents_OnPlayerReadyEvent e = new AxezPMUtils.IGameControllerEvents_OnPlayerReadyEvent(data);
            this.parent.RaiseOnOnPlayerReady(this.parent, e);
        }
        
        public virtual void OnEndGame(object data) {
            AxezPMUtils.IGameControllerEvents_OnEndGameEvent e = new AxezPMUtils.IGameControllerEvents_OnEndGameEvent(data);
            this.parent.RaiseOnOnEndGame(this.parent, e);
        }
        
        public virtual void OnSaveGame(object data) {
            AxezPMUtils.IGameControllerEvents_OnSaveGameEvent e = new AxezPMUtils.IGameControllerEvents_OnSaveGameEvent(data);
            this.parent.RaiseOnOnSaveGame(this.parent, e);
        }
        
        public virtual void OnClearScore(object data) {
            AxezPMUtils.IGameControllerEvents_OnClearScoreEvent e = new AxezPMUtils.IGameControllerEvents_OnClearScoreEvent(data);
            this.parent.RaiseOnOnClearScore(this.parent, e);
        }
        
        public virtual void OnLoadGame(object data) {
            AxezPMUtils.IGameControllerEvents_OnLoadGameEvent e = new AxezPMUtils.IGameControllerEvents_OnLoadGameEvent(data);
            this.parent.RaiseOnOnLoadGame(this.parent, e);
        }
        
        public virtual void OnNewGame(object data) {
            AxezPMUtils.IGameControllerEvents_OnNewGameEvent e = new AxezPMUtils.IGameControllerEvents_OnNewGameEvent(data);
            this.parent.RaiseOnOnNewGame(this.parent, e);
        }
        
        /// <summary>
        /// Each callback builds a new argument object. A reference a handler keeps from an earlier
        /// callback is not overwritten by later ones.
        /// </summary>
        public virtual void OnInitGame(object data) {
            AxezPMUtils.IGameControllerEvents_OnInitGameEvent e = new AxezPMUtils.IGameControllerEvents_OnInitGameEvent(data);
            this.parent.RaiseOnOnInitGame(this.parent, e);
        }
        
        public virtual void OnAddPlayer(object data) {
            AxezPMUtils.IGameControllerEvents_OnAddPlayerEvent e = new AxezPMUtils.IGameControllerEvents_OnAddPlayerEvent(data);
            this.parent.RaiseOnOnAddPlayer(this.parent, e);
        }
        
        /// <summary>
        /// parent is never null-checked here. It is set once in the constructor and never changed
        /// afterwards.
        /// </summary>
        public virtual void OnGetGameReplica(object data) {
            AxezPMUtils.IGameControllerEvents_OnGetGameReplicaEvent e = new AxezPMUtils.IGameControllerEvents_OnGetGameReplicaEvent(data);
            this.parent.RaiseOnOnGetGameReplica(this.parent, e);
        }
        
        public virtual void OnApplyGameReplica(object data) {
            AxezPMUtils.IGameControllerEvents_OnApplyGameReplicaEvent e = new AxezPMUtils.IGameControllerEvents_OnApplyGameReplicaEvent(data);
            this.parent.RaiseOnOnApplyGameReplica(this.parent, e);
        }
        
        public virtual void OnRemovePlayer(object data) {
            AxezPMUtils.IGameControllerEvents_OnRemovePlayerEvent e = new AxezPMUtils.IGameControllerEvents_OnRemovePlayerEvent(data);
            this.parent.RaiseOnOnRemovePlayer(this.parent, e);
        }
        
        public virtual void OnCancelAddPlayerQuery(object data) {
            AxezPMUtils.IGameControllerEvents_OnCancelAddPlayerQueryEvent e = new AxezPMUtils.IGameControllerEvents_OnCancelAddPlayerQueryEvent(data);
            this.parent.RaiseOnOnCancelAddPlayerQuery(this.parent, e);
        }
        
        public virtual void OnAddObserver(object data) {
            AxezPMUtils.IGameControllerEvents_OnAddObserverEvent e = new AxezPMUtils.IGameControllerEvents_OnAddObserverEvent(data);
            this.parent.RaiseOnOnAddObserver(this.parent, e);
        }
        
        public virtual void OnCancelAddObserverQuery(object data) {
            AxezPMUtils.IGameControllerEvents_OnCancelAddObserverQueryEvent e = new AxezPMUtils.IGameControllerEvents_OnCancelAddObserverQueryEvent(data);
            this.parent.RaiseOnOnCancelAddObserverQuery(this.parent, e);
        }
        
        public virtual void OnChangeLanguage(object data) {
            AxezPMUtils.IGameControllerEvents_OnChangeLanguageEvent e = new AxezPMUtils.IGameControllerEvents_OnChangeLanguageEvent(data);
            this.parent.RaiseOnOnChangeLanguage(this.parent, e);
        }
        
        /// <summary>
        /// The only callback without a payload. It builds an empty EventArgs and raises
        /// OnRemoteClose on the parent.
        /// </summary>
        public virtual void OnRemoteClose() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnRemoteClose(this.parent, e);
        }
    }
}
