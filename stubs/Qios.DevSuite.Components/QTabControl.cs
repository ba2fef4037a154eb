// Stand-in for the outside control library Qios.DevSuite.Components, which NuGet does not serve.
// Written for the In2Net project from its callers; it has only the members that the project's
// VB code (Form1, frmBrowser) sets or calls. QTabControl really hosts tab pages: it paints its
// own tab strip at the top (so its Controls hold the pages only), shows the active page below
// the strip and activates a page when its tab is clicked. The appearance objects and colour
// schemes that Form1's Designer sets are stored, not drawn.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Qios.DevSuite.Components
{
    /// <summary>
    /// The tab host. Pages are added with Controls.Add, shown with ActivateTabPage and removed
    /// with Controls.RemoveAt / Controls.Clear; when the active page is removed, the page that
    /// takes its place in the strip (or else the one before it) becomes active.
    /// </summary>
    public class QTabControl : Control
    {
        private const int MaxTabWidth = 200;

        // The pages in the order they were added, kept to know where a removed page stood.
        private readonly List<QTabPage> pages = new List<QTabPage>();
        private readonly QAppearance appearance = new QAppearance();
        private readonly QColorScheme colorScheme = new QColorScheme();
        private readonly QTabControlConfiguration configuration = new QTabControlConfiguration();
        private readonly QTabStripConfiguration tabStripLeftConfiguration = new QTabStripConfiguration();
        private readonly QTabStripConfiguration tabStripTopConfiguration = new QTabStripConfiguration();
        private QTabPage activeTabPage;

        public QTabControl()
        {
            SetStyle(ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint |
                ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw, true);
        }

        public bool AllowDrag { get; set; }
        public bool AllowExternalDrag { get; set; }
        public bool AllowExternalDrop { get; set; }
        public Color BackColor2 { get; set; }
        public Guid PersistGuid { get; set; }
        public bool WrapTabAround { get; set; }

        public QAppearance Appearance
        {
            get { return appearance; }
        }

        public QColorScheme ColorScheme
        {
            get { return colorScheme; }
        }

        public QTabControlConfiguration Configuration
        {
            get { return configuration; }
        }

        public QTabStripConfiguration TabStripLeftConfiguration
        {
            get { return tabStripLeftConfiguration; }
        }

        public QTabStripConfiguration TabStripTopConfiguration
        {
            get { return tabStripTopConfiguration; }
        }

        /// <summary>The page that is shown, or Nothing when the control has no page.</summary>
        public QTabPage ActiveTabPage
        {
            get { return activeTabPage; }
        }

        /// <summary>Shows the given page (already in Controls) and hides the others.</summary>
        public void ActivateTabPage(QTabPage page)
        {
            if (page == null)
            {
                throw new ArgumentNullException("page");
            }
            if (page.Parent != this)
            {
                throw new ArgumentException("The page is not a page of this QTabControl.", "page");
            }
            activeTabPage = page;
            foreach (Control c in Controls)
            {
                if (c != page)
                {
                    c.Visible = false;
                }
            }
            page.Visible = true;
            Invalidate();
        }

        private int StripHeight
        {
            get { return Font.Height + 10; }
        }

        private Rectangle PageBounds
        {
            get
            {
                int strip = StripHeight;
                return new Rectangle(0, strip, ClientSize.Width, Math.Max(0, ClientSize.Height - strip));
            }
        }

        private Rectangle TabBounds(int index, int count)
        {
            int width = Math.Max(1, Math.Min(MaxTabWidth, (ClientSize.Width - 4) / Math.Max(1, count)));
            return new Rectangle(2 + index * width, 2, width, StripHeight - 2);
        }

        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            QTabPage page = e.Control as QTabPage;
            if (page == null)
            {
                return;
            }
            pages.Add(page);
            page.Bounds = PageBounds;
            if (activeTabPage == null)
            {
                ActivateTabPage(page);
            }
            else
            {
                page.Visible = false;
                Invalidate();
            }
        }

        protected override void OnControlRemoved(ControlEventArgs e)
        {
            base.OnControlRemoved(e);
            QTabPage page = e.Control as QTabPage;
            if (page == null)
            {
                return;
            }
            int index = pages.IndexOf(page);
            pages.Remove(page);
            if (page == activeTabPage)
            {
                activeTabPage = null;
                int count = Controls.Count;
                if (count > 0)
                {
                    int next = Math.Min(Math.Max(index, 0), count - 1);
                    QTabPage nextPage = Controls[next] as QTabPage;
                    if (nextPage != null)
                    {
                        ActivateTabPage(nextPage);
                    }
                }
            }
            Invalidate();
        }

        protected override void OnLayout(LayoutEventArgs levent)
        {
            base.OnLayout(levent);
            Rectangle bounds = PageBounds;
            foreach (Control c in Controls)
            {
                c.Bounds = bounds;
            }
            Invalidate();
        }

        protected override void OnFontChanged(EventArgs e)
        {
            base.OnFontChanged(e);
            PerformLayout();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            int count = Controls.Count;
            for (int i = 0; i < count; i++)
            {
                QTabPage page = Controls[i] as QTabPage;
                if (page == null)
                {
                    continue;
                }
                Rectangle tab = TabBounds(i, count);
                bool active = page == activeTabPage;
                using (Brush back = new SolidBrush(active ? SystemColors.Window : SystemColors.Control))
                {
                    e.Graphics.FillRectangle(back, tab);
                }
                e.Graphics.DrawRectangle(SystemPens.ControlDark, tab.X, tab.Y, tab.Width - 1, tab.Height - 1);

                Rectangle textArea = Rectangle.Inflate(tab, -4, 0);
                if (page.Icon != null)
                {
                    int side = Math.Min(16, tab.Height - 4);
                    e.Graphics.DrawIcon(page.Icon, new Rectangle(textArea.X, tab.Y + (tab.Height - side) / 2, side, side));
                    textArea = new Rectangle(textArea.X + side + 3, textArea.Y, Math.Max(0, textArea.Width - side - 3), textArea.Height);
                }
                TextRenderer.DrawText(e.Graphics, page.Text, Font, textArea, SystemColors.ControlText,
                    TextFormatFlags.Left | TextFormatFlags.VerticalCenter |
                    TextFormatFlags.EndEllipsis | TextFormatFlags.SingleLine | TextFormatFlags.NoPrefix);
            }
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            if (e.Button != MouseButtons.Left && e.Button != MouseButtons.Right)
            {
                return;
            }
            int count = Controls.Count;
            for (int i = 0; i < count; i++)
            {
                QTabPage page = Controls[i] as QTabPage;
                if (page != null && TabBounds(i, count).Contains(e.Location))
                {
                    if (page != activeTabPage)
                    {
                        ActivateTabPage(page);
                    }
                    return;
                }
            }
        }

        // A page's caption or icon changed: repaint the strip.
        internal void OnPageChanged()
        {
            Invalidate();
        }
    }

    /// <summary>A page of a QTabControl: a panel with a caption (Text) and an Icon for its tab.</summary>
    public class QTabPage : Panel
    {
        private Icon icon;

        public Icon Icon
        {
            get { return icon; }
            set
            {
                icon = value;
                NotifyParent();
            }
        }

        /// <summary>The index of this page among its parent's Controls, or -1 without a parent.</summary>
        public int ControlIndex
        {
            get { return Parent == null ? -1 : Parent.Controls.IndexOf(this); }
        }

        protected override void OnTextChanged(EventArgs e)
        {
            base.OnTextChanged(e);
            NotifyParent();
        }

        private void NotifyParent()
        {
            QTabControl owner = Parent as QTabControl;
            if (owner != null)
            {
                owner.OnPageChanged();
            }
        }
    }
}
