// STAND-IN for the browser engine behind Mono's WinForms WebBrowser (a real renderer can't be
// had here). Mono loads it when MONO_BROWSER_ENGINE=webkit and mono-webkit.dll lies next to the
// exe. It fetches pages (http, https, file, about:blank), parses them with HtmlAgilityPack into
// the DOM of Dom.cs, keeps its own back/forward history and raises the load events Mono turns
// into Navigating / Navigated / DocumentCompleted. It does NOT paint: the control shows a blank
// surface that only passes mouse presses and moves on to the document. No scripts run.
using System;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Text.RegularExpressions;
using System.Threading;
using System.Windows.Forms;
using Mono.WebBrowser;
using Mono.WebBrowser.DOM;
using Exception = System.Exception;

#pragma warning disable CS0067 // events of IWebBrowser that this engine never raises

namespace Mono.WebKit
{
    public class WebBrowser : IWebBrowser, INavigation
    {
        /// <summary>Cookies are shared by every browser in the process, as in a real browser.</summary>
        internal static readonly CookieContainer Cookies = new CookieContainer();

        /// <summary>A history entry. Html is kept for pages made from DocumentText.</summary>
        sealed class Entry
        {
            public string Url, Html;
        }

        readonly System.Collections.Generic.List<Entry> history = new System.Collections.Generic.List<Entry>();
        int index = -1;           // current history entry
        int loadId;               // the latest load; older loads' results are dropped
        WebRequest pending;       // the request being fetched, for Stop
        SynchronizationContext ui;
        Control host;
        Surface surface;
        Document document;
        volatile bool shutDown;
        bool enabled = true;      // the control's Enabled state as last seen
        readonly object gate = new object();

        public WebBrowser()
        {
            // An empty page exists from the start, so DocumentText can be set before any navigation.
            document = new Document(this, "about:blank", "");
        }

        // ---- IWebBrowser ----

        public bool Load(IntPtr handle, int width, int height)
        {
            ui = SynchronizationContext.Current;
            host = Control.FromHandle(handle);
            if (host != null)
            {
                surface = new Surface(this) { Dock = DockStyle.Fill };
                host.Controls.Add(surface);
                enabled = host.Enabled;
                host.EnabledChanged += (s, e) => enabled = host.Enabled;
            }
            return true;
        }

        public void Shutdown()
        {
            if (shutDown) return;
            shutDown = true;
            Interlocked.Increment(ref loadId);
            AbortPending();
        }

        public IDocument Document => document;
        public INavigation Navigation => this;
        public IWindow Window => null;
        public bool Initialized => true;
        public bool Offline { get; set; }

        public void Activate() { }
        public void Deactivate() { }
        public void FocusIn(FocusOption focus) { }
        public void FocusOut() { }
        public void Resize(int width, int height) { } // the surface is docked
        public void ExecuteScript(string script) { }  // no script engine
        public void Render(byte[] data) => LoadText(data == null ? "" : Decode(data, null));
        public void Render(string html) => LoadText(html);
        public void Render(string html, string uri, string contentType) => LoadText(html);

        public event AlertEventHandler Alert;
        public event ContextMenuEventHandler ContextMenuShown;
        public event CreateNewWindowEventHandler CreateNewWindow;
        public event EventHandler Focus;
        public event NodeEventHandler KeyDown, KeyPress, KeyUp;
        public event NodeEventHandler MouseClick, MouseDoubleClick, MouseDown, MouseEnter, MouseLeave, MouseMove, MouseUp;
        public event NavigationRequestedEventHandler NavigationRequested;
        public event LoadStartedEventHandler LoadStarted;
        public event LoadCommitedEventHandler LoadCommited;
        public event LoadFinishedEventHandler LoadFinished;
        public event ProgressChangedEventHandler ProgressChanged;
        public event SecurityChangedEventHandler SecurityChanged;
        public event StatusChangedEventHandler StatusChanged;

        // ---- INavigation ----

        public bool CanGoBack => index > 0;
        public bool CanGoForward => index >= 0 && index < history.Count - 1;
        public int HistoryCount => history.Count;

        public void Go(string url)
        {
            var address = Normalize(url);
            if (address != null) Start(new Entry { Url = address }, -1);
        }

        public void Go(string url, LoadFlags flags) => Go(url);

        public bool Back() => GoTo(index - 1);
        public bool Forward() => GoTo(index + 1);
        public void Go(int index) => GoTo(index);
        public void Go(int index, bool relative) => GoTo(relative ? this.index + index : index);
        public void Home() => Go("about:blank");
        public void Reload() => Reload(ReloadOption.None);

        public void Reload(ReloadOption option)
        {
            // Mono's Control.OnEnabledChanged calls Refresh(), which WebBrowser turns into this
            // reload, so every modal dialog (it disables the other windows) would reload their
            // pages. .NET reloads only on request: a reload that comes with a change of Enabled
            // (before EnabledChanged is raised) is not one.
            if (host != null && host.Enabled != enabled) return;
            if (index >= 0) GoTo(index);
            else Start(new Entry { Url = document.Url }, -1);
        }

        public void Stop()
        {
            Interlocked.Increment(ref loadId);
            AbortPending();
            Post(() => StatusChanged?.Invoke(this, new StatusChangedEventArgs("", 0)));
        }

        bool GoTo(int i)
        {
            if (i < 0 || i >= history.Count) return false;
            Start(history[i], i);
            return true;
        }

        // ---- loading ----

        /// <summary>Loads HTML text as a page at about:blank (DocumentText, Render).</summary>
        internal void LoadText(string html) => Start(new Entry { Url = "about:blank", Html = html ?? "" }, -1);

        /// <summary>
        /// Runs one load cycle without blocking the caller: LoadStarted (which may cancel), then
        /// the fetch on a worker thread, then LoadCommited, ProgressChanged and LoadFinished on the
        /// UI thread. historyIndex is the entry moved to (Back, Forward, Reload), or -1 for a new one.
        /// </summary>
        void Start(Entry target, int historyIndex)
        {
            int id = Interlocked.Increment(ref loadId);
            AbortPending();
            Post(() =>
            {
                if (id != loadId) return;
                var started = new LoadStartedEventArgs(target.Url, "");
                LoadStarted?.Invoke(this, started);
                if (started.Cancel || id != loadId) return;
                StatusChanged?.Invoke(this, new StatusChangedEventArgs("", 0));
                ProgressChanged?.Invoke(this, new ProgressChangedEventArgs(0, 100));
                ThreadPool.QueueUserWorkItem(_ =>
                {
                    string url = target.Url;
                    string html = target.Html ?? Fetch(id, ref url);
                    var page = new Document(this, url, html);
                    Post(() => Finish(id, page, target, historyIndex));
                });
            });
        }

        void Finish(int id, Document page, Entry target, int historyIndex)
        {
            if (id != loadId) return;
            document = page;
            if (historyIndex >= 0) index = historyIndex;
            else
            {
                if (index + 1 < history.Count) history.RemoveRange(index + 1, history.Count - index - 1);
                history.Add(new Entry { Url = page.Url, Html = target.Html });
                index = history.Count - 1;
            }
            LoadCommited?.Invoke(this, new LoadCommitedEventArgs(page.Url));
            SecurityChanged?.Invoke(this, new SecurityChangedEventArgs(
                page.Url.StartsWith("https:", StringComparison.OrdinalIgnoreCase) ? SecurityLevel.Secure : SecurityLevel.Insecure));
            ProgressChanged?.Invoke(this, new ProgressChangedEventArgs(100, 100));
            LoadFinished?.Invoke(this, new LoadFinishedEventArgs(page.Url));
            StatusChanged?.Invoke(this, new StatusChangedEventArgs("", 0));
        }

        /// <summary>Fetches an address on a worker thread; url becomes the final address after redirects.
        /// Any failure gives an error page that names it.</summary>
        string Fetch(int id, ref string url)
        {
            if (url.StartsWith("about:", StringComparison.OrdinalIgnoreCase)) return "";
            try
            {
                var request = WebRequest.Create(url);
                request.Timeout = 30000;
                if (request is HttpWebRequest http)
                {
                    http.UserAgent = "Mozilla/5.0 (compatible; mono-webkit stand-in)";
                    http.Accept = "text/html,application/xhtml+xml,*/*";
                    http.CookieContainer = Cookies;
                    http.AutomaticDecompression = DecompressionMethods.GZip | DecompressionMethods.Deflate;
                }
                lock (gate) { if (id != loadId) return ""; pending = request; }
                using (var response = request.GetResponse())
                using (var stream = response.GetResponseStream())
                {
                    var bytes = new MemoryStream();
                    stream.CopyTo(bytes);
                    url = response.ResponseUri.AbsoluteUri;
                    return ToHtml(bytes.ToArray(), response.ContentType, url);
                }
            }
            catch (Exception ex)
            {
                return ErrorPage(url, ex);
            }
            finally
            {
                lock (gate) pending = null;
            }
        }

        void AbortPending()
        {
            WebRequest r;
            lock (gate) { r = pending; pending = null; }
            try { r?.Abort(); } catch (Exception) { }
        }

        static string ErrorPage(string url, Exception ex)
        {
            string message = ex.Message;
            if (ex is WebException we && we.Response is HttpWebResponse r)
                message = $"The server answered {(int)r.StatusCode} {r.StatusDescription}. {ex.Message}";
            string e(string s) => WebUtility.HtmlEncode(s);
            return "<html><head><title>Cannot show this page</title></head><body>" +
                   "<h1>This page can't be shown</h1>" +
                   $"<p id=\"address\">{e(url)}</p><p id=\"error\">{e(message)}</p></body></html>";
        }

        /// <summary>Turns what was fetched into HTML: pages as they are, text in a pre, images in an img.</summary>
        static string ToHtml(byte[] data, string contentType, string url)
        {
            string type = (contentType ?? "").Split(';')[0].Trim().ToLowerInvariant();
            if (type == "" || type == "application/octet-stream") type = GuessType(url, data);
            string e(string s) => WebUtility.HtmlEncode(s);
            if (type == "text/html" || type == "application/xhtml+xml") return Decode(data, contentType);
            if (type.StartsWith("text/") || type.EndsWith("json") || type.EndsWith("xml"))
                return $"<html><head></head><body><pre>{e(Decode(data, contentType))}</pre></body></html>";
            string name = e(Uri.UnescapeDataString(new Uri(url).Segments.Last()));
            if (type.StartsWith("image/"))
                return $"<html><head><title>{name}</title></head><body><img src=\"{e(url)}\"></body></html>";
            return $"<html><head><title>{name}</title></head><body><p>{name}: {e(type)}, {data.Length} bytes. " +
                   "This stand-in engine shows only HTML, text and images.</p></body></html>";
        }

        static string GuessType(string url, byte[] data)
        {
            string ext = Path.GetExtension(new Uri(url).AbsolutePath).ToLowerInvariant();
            switch (ext)
            {
                case ".htm": case ".html": case ".xhtml": case ".shtml": return "text/html";
                case ".txt": case ".log": case ".csv": case ".vb": case ".cs": case ".xml": case ".json": return "text/plain";
                case ".png": case ".jpg": case ".jpeg": case ".gif": case ".bmp": case ".ico": return "image/" + ext.Substring(1);
            }
            string start = Encoding.ASCII.GetString(data, 0, Math.Min(data.Length, 512)).TrimStart();
            if (start.StartsWith("<")) return "text/html";
            return data.Take(512).Any(b => b == 0) ? "application/octet-stream" : "text/plain";
        }

        /// <summary>Decodes with the charset of the Content-Type, else of a meta tag, else a BOM, else UTF-8.</summary>
        static string Decode(byte[] data, string contentType)
        {
            string head = Encoding.ASCII.GetString(data, 0, Math.Min(data.Length, 2048));
            var m = Regex.Match(contentType ?? "", @"charset\s*=\s*[""']?([\w.:-]+)", RegexOptions.IgnoreCase);
            if (!m.Success) m = Regex.Match(head, @"<meta[^>]+charset\s*=\s*[""']?([\w.:-]+)", RegexOptions.IgnoreCase);
            Encoding encoding = new UTF8Encoding(false);
            if (m.Success)
                try { encoding = Encoding.GetEncoding(m.Groups[1].Value); } catch (ArgumentException) { }
            using (var reader = new StreamReader(new MemoryStream(data), encoding, true))
                return reader.ReadToEnd();
        }

        /// <summary>
        /// Makes an absolute address: "example.com" and "localhost:8000/x" become http://…,
        /// paths become file:///…, "" becomes about:blank. Other schemes (javascript:, mailto:) give null.
        /// </summary>
        internal static string Normalize(string url)
        {
            url = (url ?? "").Trim();
            if (url.Length == 0) return "about:blank";
            if (Uri.TryCreate(url, UriKind.Absolute, out var u))
            {
                switch (u.Scheme)
                {
                    case "http": case "https": case "file": case "ftp": return u.AbsoluteUri;
                    case "about": return url.ToLowerInvariant();
                }
                // "host:port/…" parses as a scheme; anything else is a scheme this engine can't follow.
                if (!Regex.IsMatch(url, @"^[\w.-]+:\d+(/|$)")) return null;
            }
            return Uri.TryCreate("http://" + url, UriKind.Absolute, out u) ? u.AbsoluteUri : null;
        }

        /// <summary>Runs on the UI thread, later (never inside the caller's stack); dropped after Shutdown.</summary>
        void Post(Action action)
        {
            void Run() { if (!shutDown) action(); }
            if (ui != null) ui.Post(_ => Run(), null);
            else if (host != null && host.IsHandleCreated) host.BeginInvoke((MethodInvoker)Run);
            else Run();
        }

        /// <summary>
        /// The blank, docked child that stands where the page would be painted. It passes mouse
        /// presses and moves on to the document (for HtmlDocument.MouseDown / MouseMove), gives the
        /// control focus, and asks for the context menu on a right click.
        /// </summary>
        sealed class Surface : Control
        {
            readonly WebBrowser owner;

            public Surface(WebBrowser owner)
            {
                this.owner = owner;
                BackColor = System.Drawing.Color.White;
            }

            protected override void OnMouseDown(MouseEventArgs e)
            {
                base.OnMouseDown(e);
                owner.Focus?.Invoke(owner, EventArgs.Empty);
                owner.document.RaiseMouseDown(owner.document.Body);
            }

            protected override void OnMouseMove(MouseEventArgs e)
            {
                base.OnMouseMove(e);
                owner.document.RaiseMouseMove(owner.document.Body);
            }

            protected override void OnMouseUp(MouseEventArgs e)
            {
                base.OnMouseUp(e);
                if (e.Button == MouseButtons.Right)
                    owner.ContextMenuShown?.Invoke(owner, new ContextMenuEventArgs(e.X, e.Y));
            }
        }
    }
}
