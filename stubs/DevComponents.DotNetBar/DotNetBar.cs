// Stand-in for the outside control library DevComponents.DotNetBar, which NuGet does not serve.
// Written for the In2Net project from its callers; it has only the members that the project's
// VB code (Form7, frmBrowser, FrmDownload) sets or calls. ButtonX is a plain Button and
// ProgressBarX a plain ProgressBar; colour tables, shapes and the other looks are stored, not
// drawn.
using System.Drawing;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    /// <summary>Colour tables of a ButtonX named by the Designer files.</summary>
    public enum eButtonColor
    {
        Blue,
        BlueWithBackground,
        OrangeWithBackground,
        MagentaWithBackground,
    }

    /// <summary>Text alignments of a ButtonX named by the Designer files.</summary>
    public enum eButtonTextAlignment
    {
        Left,
        Right,
    }

    /// <summary>Colour tables of a ProgressBarX used by FrmDownload.</summary>
    public enum eProgressBarItemColor
    {
        Normal,
        Error,
    }

    /// <summary>Base of the shapes a ButtonX can be given.</summary>
    public abstract class ShapeDescriptor
    {
    }

    /// <summary>An ellipse-shaped button outline.</summary>
    public class EllipticalShapeDescriptor : ShapeDescriptor
    {
    }

    /// <summary>
    /// A rounded-rectangle button outline, given one radius for all corners or one per corner.
    /// The outline is not drawn, so the radii are not kept.
    /// </summary>
    public class RoundRectangleShapeDescriptor : ShapeDescriptor
    {
        public RoundRectangleShapeDescriptor(int cornerSize)
        {
        }

        public RoundRectangleShapeDescriptor(int topLeft, int topRight, int bottomLeft, int bottomRight)
        {
        }
    }

    /// <summary>A push button that also keeps a Checked state.</summary>
    public class ButtonX : Button
    {
        public bool Checked { get; set; }

        public eButtonColor ColorTable { get; set; }

        public ShapeDescriptor Shape { get; set; }

        public Size ImageFixedSize { get; set; }

        public eButtonTextAlignment TextAlignment { get; set; }

        public string Tooltip { get; set; }
    }
}

namespace DevComponents.DotNetBar.Controls
{
    /// <summary>A progress bar that keeps a colour table and a text-visible flag.</summary>
    public class ProgressBarX : ProgressBar
    {
        public ProgressBarX()
        {
            // The Designer sets BackColor to Transparent, which a plain ProgressBar refuses.
            SetStyle(ControlStyles.SupportsTransparentBackColor, true);
        }

        public eProgressBarItemColor ColorTable { get; set; }

        public bool TextVisible { get; set; }
    }
}
