// STAND-IN for the browser engine's DOM (a real renderer can't be had here).
// Mono's WinForms HtmlDocument / HtmlElement call these Mono.WebBrowser.DOM interfaces; here they
// wrap a tree parsed by HtmlAgilityPack. Nothing is laid out or painted, so sizes and offsets are
// 0, GetElement(x, y) answers the body, and scripts never run.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using HtmlAgilityPack;
using Mono.WebBrowser.DOM;

#pragma warning disable CS0067 // events that nothing raises: there is no script or input here

namespace Mono.WebKit
{
    /// <summary>INode members every node kind shares, with harmless defaults.</summary>
    public abstract class NodeBase : INode
    {
        public abstract NodeType Type { get; }
        public virtual string LocalName => null;
        public virtual string Value { get => null; set { } }
        public virtual IDocument Owner => null;
        public virtual INode Parent => null;
        public virtual INode FirstChild => null;
        public virtual INode LastChild => null;
        public virtual INode Next => null;
        public virtual INode Previous => null;
        public virtual INodeList ChildNodes => new NodeList();
        public virtual IAttributeCollection Attributes => new AttributeList();
        public IntPtr AccessibleObject => IntPtr.Zero;

        public virtual INode AppendChild(INode child) => child;
        public virtual INode RemoveChild(INode child) => child;
        public virtual INode InsertBefore(INode newChild, INode refChild) => newChild;
        public virtual INode ReplaceChild(INode newChild, INode oldChild) => oldChild;

        /// <summary>
        /// Handlers passed here are dropped and FireEvent dispatches nothing, so code hooked to a
        /// DOM event by name is never called; a browser engine would call such a handler when that
        /// event fires on the node.
        /// </summary>
        public void AttachEventHandler(string eventName, Delegate handler) { }
        public void AttachEventHandler(string eventName, EventHandler handler) { }
        public void DetachEventHandler(string eventName, Delegate handler) { }
        public void DetachEventHandler(string eventName, EventHandler handler) { }
        public void FireEvent(string eventName) { }

        public event NodeEventHandler Click, DoubleClick, KeyDown, KeyPress, KeyUp;
        public event NodeEventHandler MouseDown, MouseEnter, MouseLeave, MouseMove, MouseOver, MouseUp;
        public event NodeEventHandler OnBlur, OnFocus;

        internal void RaiseMouseDown(INode target) => MouseDown?.Invoke(this, new NodeEventArgs(target));
        internal void RaiseMouseMove(INode target) => MouseMove?.Invoke(this, new NodeEventArgs(target));
    }

    /// <summary>A node of the parsed tree (text, comment, and the base of elements and the document).</summary>
    public class DomNode : NodeBase
    {
        internal HtmlNode N;
        internal Document Doc;

        internal DomNode(Document doc, HtmlNode node) { Doc = doc; N = node; }
        protected DomNode() { }

        public override NodeType Type
        {
            get
            {
                switch (N.NodeType)
                {
                    case HtmlNodeType.Element: return NodeType.Element;
                    case HtmlNodeType.Comment: return NodeType.Comment;
                    case HtmlNodeType.Document: return NodeType.Document;
                    default: return NodeType.Text;
                }
            }
        }

        public override string LocalName => N.NodeType == HtmlNodeType.Text ? "#text" : N.Name;

        public override string Value
        {
            get
            {
                if (N is HtmlTextNode t) return HtmlEntity.DeEntitize(t.Text);
                if (N is HtmlCommentNode c) return c.Comment;
                return null;
            }
            set
            {
                if (N is HtmlTextNode t) t.Text = HtmlDocument.HtmlEncode(value ?? "");
            }
        }

        public override IDocument Owner => Doc;
        public override INode Parent => Doc.Wrap(N.ParentNode);
        public override INode FirstChild => Doc.Wrap(N.FirstChild);
        public override INode LastChild => Doc.Wrap(N.LastChild);
        public override INode Next => Doc.Wrap(N.NextSibling);
        public override INode Previous => Doc.Wrap(N.PreviousSibling);
        public override INodeList ChildNodes => new NodeList(N.ChildNodes.Select(Doc.Wrap));

        public override IAttributeCollection Attributes =>
            new AttributeList(N.Attributes.Select(a => new Attr(a.Name, N)));

        public override INode AppendChild(INode child)
        {
            if (child is Attr a) { a.BindTo(N); return a; }
            if (child is DomNode d) { d.N.Remove(); N.AppendChild(d.N); }
            return child;
        }

        public override INode RemoveChild(INode child)
        {
            if (child is Attr a) N.Attributes.Remove(a.Name);
            else if (child is DomNode d && d.N.ParentNode == N) N.RemoveChild(d.N);
            return child;
        }

        public override INode InsertBefore(INode newChild, INode refChild)
        {
            if (newChild is DomNode d && refChild is DomNode r && r.N.ParentNode == N)
            {
                d.N.Remove();
                N.InsertBefore(d.N, r.N);
            }
            return newChild;
        }

        public override INode ReplaceChild(INode newChild, INode oldChild)
        {
            if (newChild is DomNode d && oldChild is DomNode o && o.N.ParentNode == N)
            {
                d.N.Remove();
                N.ReplaceChild(d.N, o.N);
            }
            return oldChild;
        }

        internal IEnumerable<HtmlNode> ElementsBelow(string tag) =>
            N.Descendants().Where(n => n.NodeType == HtmlNodeType.Element &&
                (tag == "*" || string.Equals(n.Name, tag, StringComparison.OrdinalIgnoreCase)));

        internal ElementList ListOf(IEnumerable<HtmlNode> nodes) => new ElementList(nodes.Select(Doc.Wrap));
    }

    /// <summary>An HTML element. Tag names are upper case and attribute names match in any case.</summary>
    public class Element : DomNode, IElement
    {
        internal Element(Document doc, HtmlNode node) : base(doc, node) { }

        public string TagName => N.Name.ToUpperInvariant();

        HtmlAttribute Find(string name) =>
            N.Attributes.FirstOrDefault(a => string.Equals(a.Name, name, StringComparison.OrdinalIgnoreCase));

        /// <summary>
        /// The attribute's value; a relative src or href comes resolved against the page's address,
        /// as Internet Explorer's getAttribute gives them.
        /// </summary>
        public string GetAttribute(string name)
        {
            var a = name == null ? null : Find(name);
            var value = a == null ? "" : HtmlEntity.DeEntitize(a.Value ?? "");
            if (value != "" && (string.Equals(name, "src", StringComparison.OrdinalIgnoreCase) || string.Equals(name, "href", StringComparison.OrdinalIgnoreCase))
                && Uri.TryCreate(Doc.Url, UriKind.Absolute, out var page) && (page.Scheme.StartsWith("http") || page.IsFile)
                && Uri.TryCreate(page, value, out var resolved))
                return resolved.AbsoluteUri;
            return value;
        }

        public bool HasAttribute(string name) => name != null && Find(name) != null;

        public void SetAttribute(string name, string value)
        {
            var a = Find(name);
            if (a != null) a.Value = value ?? ""; else N.SetAttributeValue(name, value ?? "");
        }

        public IElementCollection All => ListOf(ElementsBelow("*"));
        public IElementCollection Children => ListOf(N.ChildNodes.Where(n => n.NodeType == HtmlNodeType.Element));
        public IElementCollection GetElementsByTagName(string id) => ListOf(ElementsBelow(id ?? "*"));

        public string InnerHTML { get => N.InnerHtml; set => N.InnerHtml = value ?? ""; }
        public string InnerText
        {
            get => HtmlEntity.DeEntitize(N.InnerText);
            set => N.InnerHtml = HtmlDocument.HtmlEncode(value ?? "");
        }

        public string OuterHTML
        {
            get => N.OuterHtml;
            set
            {
                // The root element's outer HTML is the whole page (WebBrowser.DocumentText):
                // setting it loads that text as a new page, as a navigation to about:blank.
                if (N == Doc.Root && Doc.Engine != null) { Doc.Engine.LoadText(value); return; }
                var parent = N.ParentNode;
                if (parent == null) return;
                var parsed = new HtmlDocument();
                parsed.LoadHtml(value ?? "");
                foreach (var n in parsed.DocumentNode.ChildNodes.ToList()) parent.InsertBefore(n, N);
                N.Remove();
            }
        }

        public string OuterText
        {
            get => InnerText;
            set
            {
                if (N.ParentNode == null) return;
                N.ParentNode.ReplaceChild(N.OwnerDocument.CreateTextNode(HtmlDocument.HtmlEncode(value ?? "")), N);
            }
        }

        public IElement AppendChild(IElement child) { base.AppendChild(child); return child; }

        public bool Disabled
        {
            get => HasAttribute("disabled");
            set { if (value) SetAttribute("disabled", "disabled"); else N.Attributes.Remove("disabled"); }
        }

        public string Style { get => GetAttribute("style"); set => SetAttribute("style", value); }

        public int TabIndex
        {
            get => int.TryParse(GetAttribute("tabindex"), out var i) ? i : 0;
            set => SetAttribute("tabindex", value.ToString());
        }

        // Nothing is laid out: no sizes, offsets, scrolling or focus.
        public int ClientHeight => 0;
        public int ClientWidth => 0;
        public int OffsetHeight => 0;
        public int OffsetLeft => 0;
        public int OffsetTop => 0;
        public int OffsetWidth => 0;
        public IElement OffsetParent => null;
        public int ScrollHeight => 0;
        public int ScrollWidth => 0;
        public int ScrollLeft { get => 0; set { } }
        public int ScrollTop { get => 0; set { } }
        public System.IO.Stream ContentStream => null;
        public void Blur() { }
        public void Focus() { }
        public void ScrollIntoView(bool alignWithTop) { }
    }

    /// <summary>An attribute: bound to an element's attribute, or free-standing until appended.</summary>
    public class Attr : NodeBase, IAttribute
    {
        HtmlNode owner;
        string value = "";

        internal Attr(string name, HtmlNode owner) { Name = name; this.owner = owner; }

        public string Name { get; }
        public override NodeType Type => NodeType.Attribute;
        public override string LocalName => Name;

        public override string Value
        {
            get => owner == null ? value : HtmlEntity.DeEntitize(owner.GetAttributeValue(Name, ""));
            set { this.value = value ?? ""; owner?.SetAttributeValue(Name, this.value); }
        }

        internal void BindTo(HtmlNode node) { owner = node; node.SetAttributeValue(Name, value); }
    }

    /// <summary>
    /// A parsed page. Its Url is the absolute address it was loaded from; Engine is the browser
    /// that owns it (for DocumentText), null for a document made only to be read.
    /// </summary>
    public class Document : DomNode, IDocument
    {
        readonly Dictionary<HtmlNode, DomNode> wrappers = new Dictionary<HtmlNode, DomNode>();
        internal readonly HtmlDocument H = new HtmlDocument();
        internal readonly WebBrowser Engine;

        public Document(WebBrowser engine, string url, string html)
        {
            Engine = engine;
            Url = url;
            H.LoadHtml(html ?? "");
            N = H.DocumentNode;
            Doc = this;
            EnsureSkeleton();
        }

        public event EventHandler LoadStopped;

        public string Url { get; }
        public string Domain => Uri.TryCreate(Url, UriKind.Absolute, out var u) ? u.Host : "";
        /// <summary>
        /// The charset is only a stored string that starts as utf-8 whatever the page declares; a
        /// browser engine reports the encoding the page was actually decoded with.
        /// </summary>
        public string Charset { get; set; } = "utf-8";

        internal HtmlNode Root => N.Element("html");
        HtmlNode BodyNode => Root.Element("body");
        HtmlNode HeadNode => Root.Element("head");

        /// <summary>One wrapper per parsed node, so equality and event handlers stick.</summary>
        internal DomNode Wrap(HtmlNode n)
        {
            if (n == null) return null;
            if (n == N) return this;
            if (!wrappers.TryGetValue(n, out var w))
                wrappers[n] = w = n.NodeType == HtmlNodeType.Element ? new Element(this, n) : new DomNode(this, n);
            return w;
        }

        /// <summary>Gives every page html, head and body elements, as a browser's parser does.</summary>
        void EnsureSkeleton()
        {
            var html = Root;
            if (html == null)
            {
                html = H.CreateElement("html");
                foreach (var n in N.ChildNodes.Where(n => n.NodeType != HtmlNodeType.Comment).ToList())
                {
                    n.Remove();
                    html.AppendChild(n);
                }
                N.AppendChild(html);
            }
            var head = html.Element("head");
            var body = html.Element("body");
            if (head == null) head = html.PrependChild(H.CreateElement("head"));
            if (body == null)
            {
                body = H.CreateElement("body");
                var headTags = new[] { "title", "meta", "link", "style", "script", "base" };
                bool inBody = false;
                foreach (var n in html.ChildNodes.Where(n => n != head).ToList())
                {
                    n.Remove();
                    bool headish = n.NodeType == HtmlNodeType.Element && headTags.Contains(n.Name);
                    if (!inBody && headish) head.AppendChild(n);
                    else
                    {
                        if (n.NodeType == HtmlNodeType.Element || n.InnerText.Trim().Length > 0) inBody = true;
                        body.AppendChild(n);
                    }
                }
                html.AppendChild(body);
            }
        }

        public IElement DocumentElement => (IElement)Wrap(Root);
        public IElement Body => (IElement)Wrap(BodyNode);
        /// <summary>
        /// Since Focus does nothing, the active element is always the body here; a browser engine
        /// gives the focused element and falls back to the body only when nothing has focus.
        /// </summary>
        public IElement Active => Body;
        public IElement GetElement(int x, int y) => Body; // nothing is painted: every point is the body

        public string Title
        {
            get
            {
                var t = N.Descendants("title").FirstOrDefault();
                return t == null ? "" : HtmlEntity.DeEntitize(t.InnerText).Trim();
            }
            set
            {
                var t = N.Descendants("title").FirstOrDefault() ?? HeadNode.AppendChild(H.CreateElement("title"));
                t.InnerHtml = HtmlDocument.HtmlEncode(value ?? "");
            }
        }

        public IElementCollection GetElementsByTagName(string id) => ListOf(ElementsBelow(id ?? "*"));

        public IElement GetElementById(string id) =>
            (IElement)Wrap(ElementsBelow("*").FirstOrDefault(n => n.GetAttributeValue("id", null) == id));

        public IElementCollection Anchors => ListOf(ElementsBelow("a").Where(n => n.Attributes["name"] != null));
        public IElementCollection Links =>
            ListOf(ElementsBelow("*").Where(n => (n.Name == "a" || n.Name == "area") && n.Attributes["href"] != null));
        public IElementCollection Images => ListOf(ElementsBelow("img"));
        public IElementCollection Forms => ListOf(ElementsBelow("form"));
        public IElementCollection Applets => ListOf(ElementsBelow("applet"));

        public IElement CreateElement(string tagName) => (IElement)Wrap(H.CreateElement(tagName));
        public IAttribute CreateAttribute(string name) => new Attr(name, null);

        // The document's own attributes (e.g. dir, set by HtmlDocument.RightToLeft) live on <html>.
        public override IAttributeCollection Attributes => Wrap(Root).Attributes;

        public override INode AppendChild(INode child) =>
            child is Attr ? Wrap(Root).AppendChild(child) : base.AppendChild(child);

        public override INode RemoveChild(INode child) =>
            child is Attr ? Wrap(Root).RemoveChild(child) : base.RemoveChild(child);

        public override INode Parent => null;
        public override IDocument Owner => null;

        /// <summary>document.write after load: the text is added to the body.</summary>
        public void Write(string text) => BodyNode.InnerHtml += text ?? "";

        public string Cookie
        {
            get => Uri.TryCreate(Url, UriKind.Absolute, out var u) && u.Scheme.StartsWith("http")
                ? WebBrowser.Cookies.GetCookieHeader(u) : "";
            set
            {
                if (Uri.TryCreate(Url, UriKind.Absolute, out var u) && u.Scheme.StartsWith("http") && !string.IsNullOrEmpty(value))
                    WebBrowser.Cookies.SetCookies(u, value);
            }
        }

        // The page colours of old HTML are attributes of <body>.
        string BodyAttr(string name) => HtmlEntity.DeEntitize(BodyNode.GetAttributeValue(name, ""));
        void SetBodyAttr(string name, string v) => BodyNode.SetAttributeValue(name, v ?? "");
        public string BackColor { get => BodyAttr("bgcolor"); set => SetBodyAttr("bgcolor", value); }
        public string Background { get => BodyAttr("background"); set => SetBodyAttr("background", value); }
        public string ForeColor { get => BodyAttr("text"); set => SetBodyAttr("text", value); }
        public string LinkColor { get => BodyAttr("link"); set => SetBodyAttr("link", value); }
        public string VisitedLinkColor { get => BodyAttr("vlink"); set => SetBodyAttr("vlink", value); }
        public string ActiveLinkColor { get => BodyAttr("alink"); set => SetBodyAttr("alink", value); }

        // No scripts, style sheets, doctype object, DOM implementation or window here.
        public string InvokeScript(string script) => null;
        public IStylesheetList Stylesheets => null;
        public IDocumentType DocType => null;
        public IDOMImplementation Implementation => null;
        public IWindow Window => null;
    }

    /// <summary>Node lists: an ArrayList snapshot, typed for each DOM interface.</summary>
    public class NodeList : ArrayList, INodeList
    {
        public NodeList() { }
        public NodeList(IEnumerable items) { foreach (var i in items) Add(i); }
        INode INodeList.this[int index] { get => (INode)this[index]; set => this[index] = value; }
    }

    public class ElementList : NodeList, IElementCollection
    {
        public ElementList(IEnumerable items) : base(items) { }
        IElement IElementCollection.this[int index] { get => (IElement)this[index]; set => this[index] = value; }
    }

    public class AttributeList : NodeList, IAttributeCollection
    {
        public AttributeList() { }
        public AttributeList(IEnumerable items) : base(items) { }
        public bool Exists(string name) => this[name] != null;
        public IAttribute this[string name] =>
            this.OfType<IAttribute>().FirstOrDefault(a => string.Equals(a.Name, name, StringComparison.OrdinalIgnoreCase));
    }
}
