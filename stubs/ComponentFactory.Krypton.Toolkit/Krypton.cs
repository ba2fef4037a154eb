// Stand-in for the outside control library ComponentFactory.Krypton.Toolkit, which NuGet does
// not serve. Written for the In2Net project from its callers; it has only the members that the
// project's VB code (Form7, Form11, Form13, frmBrowser, frmDLMain, yourapp) sets or calls.
// The controls derive from the plain WinForms controls; palette and style values are stored,
// not drawn.
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace ComponentFactory.Krypton.Toolkit
{
    /// <summary>Palettes named by the Designer files.</summary>
    public enum PaletteMode
    {
        Office2007Black,
        Office2010Silver,
    }

    /// <summary>
    /// Global palette of a KryptonManager. Form13's Designer sets it only by number
    /// (CType(6, PaletteModeManager)), so no member is named.
    /// </summary>
    public enum PaletteModeManager
    {
    }

    /// <summary>
    /// Button styles named by the Designer files. Form13 and frmBrowser also set styles by
    /// number (7 and 9); those need no name here.
    /// </summary>
    public enum ButtonStyle
    {
        NavigatorStack,
        LowProfile,
    }

    /// <summary>Label style of a KryptonCheckBox (yourapp).</summary>
    public enum LabelStyle
    {
        NormalControl,
    }

    /// <summary>
    /// The Values object of the Krypton controls: its Text is the owning control's Text.
    /// </summary>
    public class KryptonValues
    {
        private readonly Control owner;

        public KryptonValues(Control owner)
        {
            this.owner = owner;
        }

        public string Text
        {
            get { return owner.Text; }
            set { owner.Text = value; }
        }
    }

    /// <summary>A push button whose Values.Text is shown as its text.</summary>
    public class KryptonButton : Button
    {
        private readonly KryptonValues values;

        public KryptonButton()
        {
            values = new KryptonValues(this);
        }

        public KryptonValues Values
        {
            get { return values; }
        }

        public ButtonStyle ButtonStyle { get; set; }

        public PaletteMode PaletteMode { get; set; }
    }

    /// <summary>
    /// A button with a drop-down: a click raises Click and then shows the ContextMenuStrip, if
    /// one is set, under the button.
    /// </summary>
    public class KryptonDropButton : KryptonButton
    {
        protected override void OnClick(System.EventArgs e)
        {
            base.OnClick(e);
            ContextMenuStrip menu = ContextMenuStrip;
            if (menu != null && !IsDisposed)
            {
                menu.Show(this, new Point(0, Height));
            }
        }
    }

    /// <summary>A radio button whose Values.Text is shown as its text.</summary>
    public class KryptonRadioButton : RadioButton
    {
        private readonly KryptonValues values;

        public KryptonRadioButton()
        {
            values = new KryptonValues(this);
        }

        public KryptonValues Values
        {
            get { return values; }
        }
    }

    /// <summary>A check box whose Values.Text is shown as its text.</summary>
    public class KryptonCheckBox : CheckBox
    {
        private readonly KryptonValues values;

        public KryptonCheckBox()
        {
            values = new KryptonValues(this);
        }

        public KryptonValues Values
        {
            get { return values; }
        }

        public LabelStyle LabelStyle { get; set; }
    }

    /// <summary>The form-wide palette manager; the palette is only stored.</summary>
    public class KryptonManager : Component
    {
        public PaletteModeManager GlobalPaletteMode { get; set; }
    }
}
