/*
 * Wraps three ActiveX components as Windows Forms controls by deriving from AxHost, each with a
 * typed COM interface reference and an event sink class. AxHost creates the component from the
 * CLSID given to the constructor. It then calls AttachInterfaces to cast the component to its
 * typed interface, and CreateSink to connect a multicaster object to the component's event
 * connection point. DetachSink later breaks that connection. Every property and method checks the
 * stored interface, throws InvalidActiveXStateException while it is unset, and otherwise forwards
 * the call unchanged; incoming events pass through a multicaster to an internal Raise method,
 * which invokes the .NET handlers with the wrapper as sender.
 */
namespace AxezPMUtils
{
	using System;
	using System.ComponentModel;
	using System.Drawing;
	using System.Windows.Forms;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	
		/// <summary>
		/// The CLSID in this attribute and the string passed to the base constructor name the same
		/// component; AxHost creates the component from the constructor's value.
		/// </summary>
		[AxHost.ClsidAttribute("{039b2ca5-3b41-4d93-ad77-47d3293fc5cb}")]
		[DesignTimeVisible(true)]
		public class AxContentHost : AxHost
	{
		
		/// <summary>
		/// Typed reference to the running component. It stays null until AttachInterfaces succeeds,
		/// and every member below tests it before use.
		/// </summary>
		private ezPMUtils.IContentHost ocx;
		
		/// <summary>
		/// The sink that receives the component's events, and the cookie that holds the connection;
		/// DetachSink disconnects through the cookie.
		/// </summary>
		private AxContentHostEventMulticaster eventMulticaster;
		private AxHost.ConnectionPointCookie cookie;
		
		public AxContentHost() :
				base("039b2ca5-3b41-4d93-ad77-47d3293fc5cb")
		{
		}
		
		/// <summary>
		/// Reads and writes the component's own Visible flag, which is separate from the inherited
		/// Control.Visible.
		/// </summary>
		[DispId(201)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public virtual bool CtlVisible
		{
			get
			{
				// Before the component is created, or if the cast in AttachInterfaces failed,
				// there is nothing to call. The access then fails with the member name and the
				// kind of access, as in every guarded member here.
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("CtlVisible", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.Visible;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("CtlVisible", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.Visible = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(-518)]
		public virtual string Caption
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("Caption", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.Caption;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("Caption", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.Caption = value;
			}
		}
		
		/// <summary>
		/// The component stores colours as an unsigned OLE colour value, and the getter and setter
		/// convert it through AxHost helpers. For example, Color.Red is written as 0x000000FF,
		/// because OLE colours keep red in the low byte.
		/// </summary>
		[DispId(-501)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[ComAliasName("System.UInt32")]
		public virtual Color Color
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("Color", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return GetColorFromOleColor(this.ocx.Color);
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("Color", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.Color = GetOleColorFromColor(value);
			}
		}
		
		/// <summary>
		/// Unlike the other properties, Enabled never throws, because it falls back to the state
		/// inherited from Control.
		/// </summary>
		[Browsable(false)]
		[DispId(-514)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool Enabled
		{
			get
			{
				// If there is no component, or AxHost reports its property state as not valid, the
				// getter returns the inherited value instead of asking the component.
				if (((this.ocx != null) 
							&& this.PropsValid()))
				{
					return this.ocx.Enabled;
				}
				return base.Enabled;
			}
			set
			{
				// The base value is stored first and always, so the control keeps the setting even
				// before the component exists; the component receives the value only if it is
				// already attached.
				base.Enabled = value;
				if ((this.ocx != null))
				{
					this.ocx.Enabled = value;
				}
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(202)]
		public virtual string ID
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("ID", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.ID;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("ID", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.ID = value;
			}
		}
		
		[DispId(203)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int Content
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("Content", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.Content;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("Content", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.Content = value;
			}
		}
		
		/// <summary>
		/// Read-only; the component's value is returned as is.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(205)]
		public virtual int Version
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("Version", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.Version;
			}
		}
		
		/// <summary>
		/// Forwards the flag unchanged; unlike Enabled, this throws if the component is not
		/// attached.
		/// </summary>
		public virtual void ContainerActive(bool active)
		{
			if ((this.ocx == null))
			{
				throw new AxHost.InvalidActiveXStateException("ContainerActive", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.ContainerActive(active);
		}
		
		/// <summary>
		/// AxHost calls this after AttachInterfaces, so ocx is already set when the sink is
		/// advised. Any failure, for example a null ocx, is caught and ignored, and the control
		/// then raises no events.
		/// </summary>
		protected override void CreateSink()
		{
			try
			{
				eventMulticaster = new AxContentHostEventMulticaster(this);
				cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(ezPMUtils.IContentHostEvents));
			}
			catch (Exception)
			{
			}
		}
		
		/// <summary>
		/// Ends the connection made in CreateSink. If that connection was never made, cookie is
		/// null and the resulting exception is caught, so teardown continues.
		/// </summary>
		protected override void DetachSink()
		{
			try
			{
				cookie.Disconnect();
			}
			catch (Exception)
			{
			}
		}
		
		/// <summary>
		/// GetOcx returns the raw component object, and the members below rely on the cast to the
		/// typed interface. If the cast fails, ocx stays null and those members throw
		/// InvalidActiveXStateException.
		/// </summary>
		protected override void AttachInterfaces()
		{
			try
			{
				ocx = ((ezPMUtils.IContentHost)(this.GetOcx()));
			}
			catch (Exception)
			{
			}
		}
		
		private EventHandler onActivateHandler;
		
		/// <summary>
		/// The synchronized accessors lock on this wrapper, so concurrent subscribe and unsubscribe
		/// calls do not lose handlers. Removing a handler that was never added leaves the list
		/// unchanged.
		/// </summary>
		public event EventHandler OnActivate
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				onActivateHandler = ((EventHandler)(System.Delegate.Combine(onActivateHandler, value)));
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				onActivateHandler = ((EventHandler)(System.Delegate.Remove(onActivateHandler, value)));
			}
		}
		
		/// <summary>
		/// Called only by the multicaster; when nothing has subscribed, the event is dropped.
		/// </summary>
		internal void RaiseOnOnActivate(object sender, EventArgs e)
		{
			if ((onActivateHandler != null))
			{
				onActivateHandler(sender, e);
			}
		}
	}
	
	/// <summary>
	/// Implements the component's event interface so the connection point can call into .NET. With
	/// ClassInterfaceType.None, COM sees only that interface.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public class AxContentHostEventMulticaster : ezPMUtils.IContentHostEvents
	{
		
		private AxContentHost parent;
		
		public AxContentHostEventMulticaster(AxContentHost parent)
		{
			this.parent = parent;
		}
		
		/// <summary>
		/// Creates a fresh EventArgs and passes the wrapper as sender, so handlers see the control
		/// they subscribed on rather than this sink.
		/// </summary>
		public virtual void OnActivate()
		{
			EventArgs e = new EventArgs();
			parent.RaiseOnOnActivate(parent, e);
		}
	}

	/// <summary>
	/// Follows the same lifecycle as AxContentHost but has no properties. Windows join a group
	/// through RegisterWindow and exchange strings through SendData and the OnData event.
	/// </summary>
	[AxHost.ClsidAttribute("{42481700-cf3c-4d05-8ec6-f9a1c57e8dc0}")]
	[DesignTimeVisible(true)]
	public class AxWindowGroup : AxHost
	{
		
		private ezPMUtils.IWindowGroup ocx;
		
		private AxWindowGroupEventMulticaster eventMulticaster;
		private AxHost.ConnectionPointCookie cookie;
		
		public AxWindowGroup() :
				base("42481700-cf3c-4d05-8ec6-f9a1c57e8dc0")
		{
		}
		
		private EventHandler onActivateHandler;
		
		public event EventHandler OnActivate
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				onActivateHandler = ((EventHandler)(System.Delegate.Combine(onActivateHandler, value)));
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				onActivateHandler = ((EventHandler)(System.Delegate.Remove(onActivateHandler, value)));
			}
		}
		
		/// <summary>
		/// Holds the OnData subscribers; it is filled only through the synchronized accessors
		/// below.
		/// </summary>
		private IWindowGroupEvents_OnDataEventHandler onDataHandler;
		
		public event IWindowGroupEvents_OnDataEventHandler OnData
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				onDataHandler = ((IWindowGroupEvents_OnDataEventHandler)(System.Delegate.Combine(onDataHandler, value)));
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				onDataHandler = ((IWindowGroupEvents_OnDataEventHandler)(System.Delegate.Remove(onDataHandler, value)));
			}
		}
		
		/// <summary>
		/// The wrapper checks neither identifier, so null or repeated values reach the component as
		/// they are.
		/// </summary>
		public virtual void RegisterWindow(string groupID, string windowID)
		{
			if ((this.ocx == null))
			{
				throw new AxHost.InvalidActiveXStateException("RegisterWindow", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.RegisterWindow(groupID, windowID);
		}
		
		/// <summary>
		/// The target identifier and payload are passed through untouched; any reply or delivery to
		/// other windows comes back only as an OnData event.
		/// </summary>
		public virtual void SendData(string toID, string data)
		{
			if ((this.ocx == null))
			{
				throw new AxHost.InvalidActiveXStateException("SendData", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.SendData(toID, data);
		}
		
		/// <summary>
		/// Advises the sink for both OnActivate and OnData. If this fails, neither event is raised.
		/// </summary>
		protected override void CreateSink()
		{
			try
			{
				eventMulticaster = new AxWindowGroupEventMulticaster(this);
				cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(ezPMUtils.IWindowGroupEvents));
			}
			catch (Exception)
			{
			}
		}
		
		protected override void DetachSink()
		{
			try
			{
				cookie.Disconnect();
			}
			catch (Exception)
			{
			}
		}
		
		protected override void AttachInterfaces()
		{
			try
			{
				ocx = ((ezPMUtils.IWindowGroup)(this.GetOcx()));
			}
			catch (Exception)
			{
			}
		}
		
		internal void RaiseOnOnActivate(object sender, EventArgs e)
		{
			if ((onActivateHandler != null))
			{
				onActivateHandler(sender, e);
			}
		}
		
		/// <summary>
		/// Invoked for each OnData callback with the argument object built by the multicaster; when
		/// nothing has subscribed, the data is dropped.
		/// </summary>
		internal void RaiseOnOnData(object sender, IWindowGroupEvents_OnDataEvent e)
		{
			if ((onDataHandler != null))
			{
				onDataHandler(sender, e);
			}
		}
	}
	
	
	/// <summary>
	/// Carries the two arguments of the component's OnData callback as public fields, in the order
	/// the component supplies them.
	/// </summary>
	public class IWindowGroupEvents_OnDataEvent
	{
		public String fromID;
		public String data;
		public IWindowGroupEvents_OnDataEvent(String fromID, String data)
		{
			this.fromID = fromID;
			this.data = data;
		}
	}
	
	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	public class AxWindowGroupEventMulticaster : ezPMUtils.IWindowGroupEvents
	{
		
		private AxWindowGroup parent;
		
		public AxWindowGroupEventMulticaster(AxWindowGroup parent)
		{
			this.parent = parent;
		}
		
		public virtual void OnActivate()
		{
			EventArgs e = new EventArgs();
			parent.RaiseOnOnActivate(parent, e);
		}
		
		/// <summary>
		/// Packs the sender identifier and payload into one object, because the .NET handler takes
		/// only a sender and a single argument.
		/// </summary>
		public virtual void OnData(string fromID, string data)
		{
			IWindowGroupEvents_OnDataEvent e = new IWindowGroupEvents_OnDataEvent(fromID, data);
			parent.RaiseOnOnData(parent, e);
		}
	}
	
	
	/// <summary>
	/// Wraps the strings and theme component; it has the same attach, sink and guard pattern as the
	/// other two wrappers.
	/// </summary>
	[DesignTimeVisibleAttribute(true)]
	[AxHost.ClsidAttribute("{d5a55d2d-c59d-42c3-a5bf-4c08eee74339}")]
	public class AxNamedStrings : AxHost
	{
		
		/// <summary>
		/// Null until AttachInterfaces casts the component successfully; every property and method
		/// below depends on it.
		/// </summary>
		private ezPMUtils.INamedStringsAX ocx;
		
		private AxNamedStringsEventMulticaster eventMulticaster;
		private AxHost.ConnectionPointCookie cookie;
		
		public AxNamedStrings() :
				base("d5a55d2d-c59d-42c3-a5bf-4c08eee74339")
		{
		}
		
		/// <summary>
		/// Passed straight to the component. Any resulting language switch is reported through
		/// OnLanguageChanged, not by this setter.
		/// </summary>
		[DispId(204)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string LangCode
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("LangCode", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.LangCode;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("LangCode", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.LangCode = value;
			}
		}
		
		/// <summary>
		/// Read-only string taken from the component as is; the wrapper does not parse it.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(205)]
		public virtual string SupportedLanguages
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("SupportedLanguages", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.SupportedLanguages;
			}
		}
		
		/// <summary>
		/// Theme colours are plain strings here and pass through without conversion, unlike the
		/// Color property of AxContentHost.
		/// </summary>
		[DispId(207)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string colorBG
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("colorBG", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.colorBG;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("colorBG", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.colorBG = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(208)]
		public virtual string colorText
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("colorText", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.colorText;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("colorText", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.colorText = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(209)]
		public virtual string colorHover
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("colorHover", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.colorHover;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("colorHover", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.colorHover = value;
			}
		}
		
		[DispId(210)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string StringsFile
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("StringsFile", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.StringsFile;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("StringsFile", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.StringsFile = value;
			}
		}
		
		/// <summary>
		/// Reaches the component's own Text property, which is separate from the inherited
		/// Control.Text.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(212)]
		public virtual string CtlText
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("CtlText", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.Text;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("CtlText", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.Text = value;
			}
		}
		
		[DispId(211)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string Image
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("Image", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.Image;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("Image", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.Image = value;
			}
		}
		
		[DispId(213)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string GroupID
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("GroupID", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.GroupID;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("GroupID", AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.GroupID = value;
			}
		}
		
		/// <summary>
		/// Read-only, like the Version of AxContentHost, but it is read from this component.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(214)]
		public virtual int Version
		{
			get
			{
				if ((this.ocx == null))
				{
					throw new AxHost.InvalidActiveXStateException("Version", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.Version;
			}
		}

		private EventHandler onActivateHandler;
		
		public event EventHandler OnActivate
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				onActivateHandler = ((EventHandler)(System.Delegate.Combine(onActivateHandler, value)));
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				onActivateHandler = ((EventHandler)(System.Delegate.Remove(onActivateHandler, value)));
			}
		}
		
		private INamedStringsAXEvents_OnLanguageChangedEventHandler onLanguageChangedHandler;
		
		public event INamedStringsAXEvents_OnLanguageChangedEventHandler OnLanguageChanged
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				onLanguageChangedHandler = ((INamedStringsAXEvents_OnLanguageChangedEventHandler)(System.Delegate.Combine(onLanguageChangedHandler, value)));
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				onLanguageChangedHandler = ((INamedStringsAXEvents_OnLanguageChangedEventHandler)(System.Delegate.Remove(onLanguageChangedHandler, value)));
			}
		}
		
		/// <summary>
		/// Returns whatever string the component resolves for the name; the wrapper adds only the
		/// attachment check.
		/// </summary>
		public virtual string get_Str(string name)
		{
			if ((this.ocx == null))
			{
				throw new AxHost.InvalidActiveXStateException("get_Str", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.get_Str(name);
		}
		
		/// <summary>
		/// Both arguments are forwarded unchanged, and the component decides what the native flag
		/// selects.
		/// </summary>
		public virtual string get_LanguageName(string langCode, bool native)
		{
			if ((this.ocx == null))
			{
				throw new AxHost.InvalidActiveXStateException("get_LanguageName", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.get_LanguageName(langCode, native);
		}
		
		/// <summary>
		/// Returns the component's success flag as is; the wrapper does not interpret a false
		/// result.
		/// </summary>
		public virtual bool get_SearchForStrings(string hint)
		{
			if ((this.ocx == null))
			{
				throw new AxHost.InvalidActiveXStateException("get_SearchForStrings", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.get_SearchForStrings(hint);
		}
		
		/// <summary>
		/// The string is handed to the component as is, and only the component's boolean result
		/// comes back.
		/// </summary>
		public virtual bool get_LoadXML(string xML)
		{
			if ((this.ocx == null))
			{
				throw new AxHost.InvalidActiveXStateException("get_LoadXML", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return this.ocx.get_LoadXML(xML);
		}
		
		/// <summary>
		/// Advises the sink for OnActivate and OnLanguageChanged together; a failure leaves both
		/// events silent.
		/// </summary>
		protected override void CreateSink()
		{
			try
			{
				eventMulticaster = new AxNamedStringsEventMulticaster(this);
				cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(ezPMUtils.INamedStringsAXEvents));
			}
			catch (Exception)
			{
			}
		}
		
		protected override void DetachSink()
		{
			try
			{
				cookie.Disconnect();
			}
			catch (Exception)
			{
			}
		}
		
		protected override void AttachInterfaces()
		{
			try
			{
				ocx = ((ezPMUtils.INamedStringsAX)(this.GetOcx()));
			}
			catch (Exception)
			{
			}
		}
		
		internal void RaiseOnOnActivate(object sender, EventArgs e)
		{
			if ((onActivateHandler != null))
			{
				onActivateHandler(sender, e);
			}
		}
		
		/// <summary>
		/// Invoked with the wrapper as sender and the new language code in the argument object.
		/// </summary>
		internal void RaiseOnOnLanguageChanged(object sender, INamedStringsAXEvents_OnLanguageChangedEvent e)
		{
			if ((onLanguageChangedHandler != null))
			{
				onLanguageChangedHandler(sender, e);
			}
		}
	}
	
	
	/// <summary>
	/// Carries the single language code from the OnLanguageChanged callback as a public field.
	/// </summary>
	public class INamedStringsAXEvents_OnLanguageChangedEvent
	{
		public String langCode;
		public INamedStringsAXEvents_OnLanguageChangedEvent(String langCode)
		{
			this.langCode = langCode;
		}
	}
	
	[ClassInterfaceAttribute(ClassInterfaceType.None)]
	public class AxNamedStringsEventMulticaster : ezPMUtils.INamedStringsAXEvents
	{
		
		private AxNamedStrings parent;
		
		public AxNamedStringsEventMulticaster(AxNamedStrings parent)
		{
			this.parent = parent;
		}
		
		public virtual void OnActivate()
		{
			EventArgs e = new EventArgs();
			parent.RaiseOnOnActivate(parent, e);
		}
		
		/// <summary>
		/// Wraps the code in an argument object so .NET handlers get the standard sender and
		/// argument pair.
		/// </summary>
		public virtual void OnLanguageChanged(string langCode)
		{
			INamedStringsAXEvents_OnLanguageChangedEvent e = new INamedStringsAXEvents_OnLanguageChangedEvent(langCode);
			parent.RaiseOnOnLanguageChanged(parent, e);
		}
	}
}
