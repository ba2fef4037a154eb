<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDLMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents txtURL As System.Windows.Forms.TextBox
    Friend WithEvents ProgBar As System.Windows.Forms.ProgressBar
    Friend WithEvents cmdGetFolder As System.Windows.Forms.Button
    Friend WithEvents txtDownloadTo As System.Windows.Forms.TextBox
    Friend WithEvents dlgFolderBrowse As System.Windows.Forms.FolderBrowserDialog
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDLMain))
        Me.txtURL = New System.Windows.Forms.TextBox()
        Me.ProgBar = New System.Windows.Forms.ProgressBar()
        Me.cmdGetFolder = New System.Windows.Forms.Button()
        Me.txtDownloadTo = New System.Windows.Forms.TextBox()
        Me.dlgFolderBrowse = New System.Windows.Forms.FolderBrowserDialog()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Timer2 = New System.Windows.Forms.Timer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Lblprogress = New System.Windows.Forms.Label()
        Me.cmdDownload = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.cmdClose = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtURL
        '
        Me.txtURL.Enabled = False
        Me.txtURL.Location = New System.Drawing.Point(43, 148)
        Me.txtURL.Name = "txtURL"
        Me.txtURL.Size = New System.Drawing.Size(427, 20)
        Me.txtURL.TabIndex = 0
        '
        'ProgBar
        '
        Me.ProgBar.Location = New System.Drawing.Point(0, 2)
        Me.ProgBar.Name = "ProgBar"
        Me.ProgBar.Size = New System.Drawing.Size(492, 17)
        Me.ProgBar.TabIndex = 1
        '
        'cmdGetFolder
        '
        Me.cmdGetFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGetFolder.ForeColor = System.Drawing.Color.Red
        Me.cmdGetFolder.Location = New System.Drawing.Point(215, 174)
        Me.cmdGetFolder.Name = "cmdGetFolder"
        Me.cmdGetFolder.Size = New System.Drawing.Size(58, 22)
        Me.cmdGetFolder.TabIndex = 2
        Me.cmdGetFolder.Text = "..."
        '
        'txtDownloadTo
        '
        Me.txtDownloadTo.Enabled = False
        Me.txtDownloadTo.Location = New System.Drawing.Point(60, 129)
        Me.txtDownloadTo.Name = "txtDownloadTo"
        Me.txtDownloadTo.Size = New System.Drawing.Size(410, 20)
        Me.txtDownloadTo.TabIndex = 1
        Me.txtDownloadTo.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(104, 93)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(258, 20)
        Me.TextBox1.TabIndex = 12
        Me.TextBox1.Text = "DirectEB - WELTENOR Technology.exe"
        Me.TextBox1.Visible = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Lblprogress)
        Me.Panel1.Controls.Add(Me.cmdDownload)
        Me.Panel1.Controls.Add(Me.cmdClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 21)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(492, 34)
        Me.Panel1.TabIndex = 13
        '
        'Lblprogress
        '
        Me.Lblprogress.AutoSize = True
        Me.Lblprogress.ForeColor = System.Drawing.Color.White
        Me.Lblprogress.Location = New System.Drawing.Point(5, 9)
        Me.Lblprogress.Name = "Lblprogress"
        Me.Lblprogress.Size = New System.Drawing.Size(0, 13)
        Me.Lblprogress.TabIndex = 11
        '
        'cmdDownload
        '
        Me.cmdDownload.Location = New System.Drawing.Point(338, 3)
        Me.cmdDownload.Name = "cmdDownload"
        Me.cmdDownload.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        Me.cmdDownload.Size = New System.Drawing.Size(142, 24)
        Me.cmdDownload.TabIndex = 10
        Me.cmdDownload.Values.Text = "Download new version"
        '
        'cmdClose
        '
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Location = New System.Drawing.Point(242, 3)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        Me.cmdClose.Size = New System.Drawing.Size(90, 24)
        Me.cmdClose.TabIndex = 9
        Me.cmdClose.Values.Text = "Cancel"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "in2net.zip"
        Me.SaveFileDialog1.Filter = "Zip Files (*.zip)|*.zip"
        Me.SaveFileDialog1.ShowHelp = True
        Me.SaveFileDialog1.Title = "In2Net 4"
        '
        'frmDLMain
        '
        Me.AcceptButton = Me.cmdDownload
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(492, 55)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.cmdGetFolder)
        Me.Controls.Add(Me.txtDownloadTo)
        Me.Controls.Add(Me.ProgBar)
        Me.Controls.Add(Me.txtURL)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmDLMain"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "In2Net 4"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdClose As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents cmdDownload As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents Lblprogress As System.Windows.Forms.Label
    Public WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
