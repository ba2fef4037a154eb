// Stand-in for the outside control library Qios.DevSuite.Components, which NuGet does not serve.
// Written for the In2Net project from its callers: the appearance, colour-scheme, shape and
// configuration types that Form1's Designer sets on its QTabControl, called members only. The
// values are stored, not drawn.
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Qios.DevSuite.Components
{
    public enum QColorStyle
    {
        Solid,
    }

    public enum QBaseShapeType
    {
        None,
        Rectangle,
        Line,
    }

    public enum QMetallicAppearanceDirection
    {
        Down,
    }

    public enum QTabStripScrollBehaviors
    {
        ScrollButtons,
    }

    // The spelling is the one Form1's Designer uses.
    public enum QTabStripSizeBehaviors
    {
        Distibuted,
    }

    /// <summary>Four margins (not used for drawing, so not kept).</summary>
    public class QMargin
    {
        public QMargin(int left, int top, int right, int bottom)
        {
        }
    }

    /// <summary>Four paddings (not used for drawing, so not kept).</summary>
    public class QPadding
    {
        public QPadding(int left, int top, int right, int bottom)
        {
        }
    }

    /// <summary>Bold, italic, underline and strikeout flags (not used for drawing, so not kept).</summary>
    public class QFontStyle
    {
        public QFontStyle(bool bold, bool italic, bool underline, bool strikeout)
        {
        }
    }

    /// <summary>One point of a custom shape, with optional Bezier control points.</summary>
    public class QShapeItem
    {
        public QShapeItem(float x, float y, AnchorStyles anchor, bool line)
        {
        }

        public QShapeItem(float x, float y, float controlX1, float controlY1, float controlX2, float controlY2,
            AnchorStyles anchor, bool line)
        {
        }
    }

    /// <summary>A shape: a base shape type and, for a custom shape, its points.</summary>
    public class QShape
    {
        private readonly List<QShapeItem> items = new List<QShapeItem>();

        public QShape()
        {
        }

        public QShape(QBaseShapeType baseShapeType)
        {
            BaseShapeType = baseShapeType;
        }

        public QBaseShapeType BaseShapeType { get; set; }

        public List<QShapeItem> Items
        {
            get { return items; }
        }
    }

    /// <summary>The look of one part of the tab control.</summary>
    public class QAppearance
    {
        public QColorStyle BackgroundStyle { get; set; }
        public int BorderWidth { get; set; }
        public int GradientAngle { get; set; }
        public QMetallicAppearanceDirection MetallicDirection { get; set; }
        public int MetallicFarIntensity { get; set; }
        public int MetallicInnerGlowWidth { get; set; }
        public int MetallicNearIntensity { get; set; }
        public int MetallicOffset { get; set; }
        public int MetallicShineIntensity { get; set; }
        public QMargin ShadeClipMargin { get; set; }
        public bool ShadeClipToShapeBounds { get; set; }
        public bool ShadeVisible { get; set; }
        public QShape Shape { get; set; }
        public bool ShowBorderBottom { get; set; }
        public bool ShowBorderLeft { get; set; }
        public bool ShowBorderRight { get; set; }
        public bool ShowBorders { get; set; }
        public bool ShowBorderTop { get; set; }
    }

    /// <summary>One colour of a colour scheme, set per theme name.</summary>
    public class QColorSchemeColor
    {
        private readonly Dictionary<string, Color> colors = new Dictionary<string, Color>();

        public void SetColor(string themeName, Color color, bool fireEvent)
        {
            colors[themeName] = color;
        }
    }

    /// <summary>The colours of the tab control, one entry per part.</summary>
    public class QColorScheme
    {
        public QColorSchemeColor TabButtonActiveBackground1 { get; } = new QColorSchemeColor();
        public QColorSchemeColor TabButtonActiveBackground2 { get; } = new QColorSchemeColor();
        public QColorSchemeColor TabButtonActiveText { get; } = new QColorSchemeColor();
        public QColorSchemeColor TabButtonHotBackground1 { get; } = new QColorSchemeColor();
        public QColorSchemeColor TabButtonHotBackground2 { get; } = new QColorSchemeColor();
        public QColorSchemeColor TabButtonHotBorder { get; } = new QColorSchemeColor();
        public QColorSchemeColor TabButtonHotText { get; } = new QColorSchemeColor();
        public QColorSchemeColor TabButtonText { get; } = new QColorSchemeColor();
        public QColorSchemeColor TabButtonTextDisabled { get; } = new QColorSchemeColor();
        public QColorSchemeColor TabControlBackground1 { get; } = new QColorSchemeColor();
        public QColorSchemeColor TabControlBackground2 { get; } = new QColorSchemeColor();
        public QColorSchemeColor TabControlBorder { get; } = new QColorSchemeColor();
        public QColorSchemeColor TabControlContentBorder { get; } = new QColorSchemeColor();
        public QColorSchemeColor TabControlDropIndicatorBorder { get; } = new QColorSchemeColor();
        public QColorSchemeColor TabStripBackground1 { get; } = new QColorSchemeColor();
        public QColorSchemeColor TabStripBackground2 { get; } = new QColorSchemeColor();
        public QColorSchemeColor TabStripNavigationAreaBackground1 { get; } = new QColorSchemeColor();
        public QColorSchemeColor TabStripNavigationAreaBackground2 { get; } = new QColorSchemeColor();
        public QColorSchemeColor TextColor { get; } = new QColorSchemeColor();
    }

    /// <summary>The configuration of the tab control's content area.</summary>
    public class QTabControlConfiguration
    {
        public QAppearance ContentAppearance { get; } = new QAppearance();
    }

    /// <summary>The configuration of the tab buttons of a strip.</summary>
    public class QTabButtonConfiguration
    {
        public QAppearance Appearance { get; } = new QAppearance();
        public QAppearance AppearanceHot { get; } = new QAppearance();
        public Size IconSize { get; set; }
        public QPadding Padding { get; set; }
        public ContentAlignment TextAlignment { get; set; }
    }

    /// <summary>The configuration of one tab strip (top or left).</summary>
    public class QTabStripConfiguration
    {
        public QAppearance Appearance { get; } = new QAppearance();
        public bool ButtonAreaClip { get; set; }
        public QMargin ButtonAreaMargin { get; set; }
        public QTabButtonConfiguration ButtonConfiguration { get; } = new QTabButtonConfiguration();
        public int ButtonSpacing { get; set; }
        public bool CloseButtonVisible { get; set; }
        public Image CloseMask { get; set; }
        public QFontStyle FontStyleActive { get; set; }
        public QFontStyle FontStyleHot { get; set; }
        public QAppearance NavigationAreaAppearance { get; } = new QAppearance();
        public QAppearance NavigationButtonHotAppearance { get; } = new QAppearance();
        public QTabStripScrollBehaviors ScrollBehavior { get; set; }
        public Image ScrollLeftMask { get; set; }
        public Image ScrollRightMask { get; set; }
        public QTabStripSizeBehaviors SizeBehavior { get; set; }
        public bool StripVisibleWithoutButtons { get; set; }
    }
}
