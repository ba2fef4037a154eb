// Stand-in for the outside control library AC.ExtendedRenderer.Navigator (its FlatTabControl),
// which NuGet does not serve. Written for the In2Net project from its callers; it has only the
// members that the project's VB code (Form7) sets or calls. It is a plain TabControl; the
// colours and other looks are stored, not drawn.
using System.Drawing;
using System.Windows.Forms;

namespace AC.ExtendedRenderer.Navigator
{
    public class FlatTabControl : TabControl
    {
        /// <summary>Corner widths named by Form7's Designer.</summary>
        public enum CornWidth
        {
            Tight,
        }

        public bool AllowCloseButton { get; set; }
        public Color BorderColor { get; set; }
        public Color ButtonsBackColor { get; set; }
        public Color ButtonsBorderColor { get; set; }
        public CornWidth CornerWidth { get; set; }
        public bool PreserveTabColor { get; set; }
        public Color StandardBackColor { get; set; }
        public Color TabColorDefaultDark { get; set; }
        public Color TabColorDefaultLight { get; set; }
        public Color TabColorHotDark { get; set; }
        public Color TabColorHotLight { get; set; }
        public Color TabColorSelectedDark { get; set; }
        public Color TabColorSelectedLight { get; set; }
        public Color TabForeColor { get; set; }
        public Color TabHotForeColor { get; set; }
        public bool UseExtendedLayout { get; set; }

        /// <summary>
        /// Form7's Designer sets DrawMode to OwnerDrawFixed, so the tab captions are written
        /// here (plain text, no styling) or the tabs would stay blank.
        /// </summary>
        protected override void OnDrawItem(DrawItemEventArgs e)
        {
            base.OnDrawItem(e);
            if (e.Index < 0 || e.Index >= TabPages.Count)
            {
                return;
            }
            Color fore = TabForeColor.IsEmpty ? ForeColor : TabForeColor;
            TextRenderer.DrawText(e.Graphics, TabPages[e.Index].Text, Font, e.Bounds, fore,
                TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter |
                TextFormatFlags.EndEllipsis | TextFormatFlags.SingleLine);
        }
    }
}
