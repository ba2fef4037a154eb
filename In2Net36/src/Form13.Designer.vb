<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form13
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form13))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.KryptonManager1 = New ComponentFactory.Krypton.Toolkit.KryptonManager()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(378, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Do you want to save this tab for the next start of In2Net?"
        '
        'KryptonManager1
        '
        Me.KryptonManager1.GlobalPaletteMode = CType(6, ComponentFactory.Krypton.Toolkit.PaletteModeManager)
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(0, 70)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(408, 42)
        Me.TextBox1.TabIndex = 4
        '
        'KryptonButton2
        '
        Me.KryptonButton2.ButtonStyle = CType(7, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.KryptonButton2.DialogResult = System.Windows.Forms.DialogResult.No
        Me.KryptonButton2.Location = New System.Drawing.Point(170, 89)
        Me.KryptonButton2.Name = "KryptonButton2"
        Me.KryptonButton2.Size = New System.Drawing.Size(65, 22)
        Me.KryptonButton2.TabIndex = 5
        Me.KryptonButton2.Values.Text = "No"
        '
        'KryptonButton1
        '
        Me.KryptonButton1.ButtonStyle = CType(7, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.KryptonButton1.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.KryptonButton1.Location = New System.Drawing.Point(99, 89)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.Size = New System.Drawing.Size(65, 22)
        Me.KryptonButton1.TabIndex = 6
        Me.KryptonButton1.Values.Text = "Yes"
        '
        'KryptonButton3
        '
        Me.KryptonButton3.ButtonStyle = CType(7, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.KryptonButton3.Location = New System.Drawing.Point(314, 89)
        Me.KryptonButton3.Name = "KryptonButton3"
        Me.KryptonButton3.Size = New System.Drawing.Size(90, 22)
        Me.KryptonButton3.TabIndex = 7
        Me.KryptonButton3.Values.Text = "Options.."
        '
        'KryptonButton4
        '
        Me.KryptonButton4.ButtonStyle = CType(7, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.KryptonButton4.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.KryptonButton4.Location = New System.Drawing.Point(241, 89)
        Me.KryptonButton4.Name = "KryptonButton4"
        Me.KryptonButton4.Size = New System.Drawing.Size(65, 22)
        Me.KryptonButton4.TabIndex = 8
        Me.KryptonButton4.Values.Text = "Cancel"
        '
        'Form13
        '
        Me.AcceptButton = Me.KryptonButton1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.In2Net_3._6.My.Resources.Resources.backgound
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CancelButton = Me.KryptonButton4
        Me.ClientSize = New System.Drawing.Size(408, 112)
        Me.ControlBox = False
        Me.Controls.Add(Me.KryptonButton4)
        Me.Controls.Add(Me.KryptonButton3)
        Me.Controls.Add(Me.KryptonButton1)
        Me.Controls.Add(Me.KryptonButton2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form13"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "In2Net 4"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents KryptonManager1 As ComponentFactory.Krypton.Toolkit.KryptonManager
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents KryptonButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton3 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton4 As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
