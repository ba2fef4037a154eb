<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrivateBrowser
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrivateBrowser))
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.brwsContext = New System.Windows.Forms.ContextMenuStrip
        Me.PageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddToBookmarksToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveAllImagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.PageSetupToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.QuickPrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintPagePreviewToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.PageProprietesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.RightToLeftToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LeftToRightToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.ImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveImageAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageProprietesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.LinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenInNewTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyLinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LinkProprietesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LinkSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.GoBackToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.GoForwadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ShowRulerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.ElementProprToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.brwsContext.SuspendLayout()
        Me.SuspendLayout()
        '
        'WebBrowser1
        '
        Me.WebBrowser1.ContextMenuStrip = Me.brwsContext
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.Size = New System.Drawing.Size(636, 842)
        Me.WebBrowser1.TabIndex = 1
        Me.WebBrowser1.Url = New System.Uri("", System.UriKind.Relative)
        '
        'brwsContext
        '
        Me.brwsContext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.brwsContext.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.brwsContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PageToolStripMenuItem, Me.ToolStripSeparator11, Me.ImageToolStripMenuItem, Me.ImageSeparator, Me.LinkToolStripMenuItem, Me.LinkSeparator, Me.GoBackToolStripMenuItem1, Me.GoForwadToolStripMenuItem, Me.RefreshToolStripMenuItem, Me.ToolStripSeparator4, Me.ShowRulerToolStripMenuItem, Me.ToolStripSeparator3, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripSeparator9, Me.ElementProprToolStripMenuItem})
        Me.brwsContext.Name = "ContextMenuStrip2"
        Me.brwsContext.Size = New System.Drawing.Size(174, 260)
        Me.brwsContext.TabStop = True
        '
        'PageToolStripMenuItem
        '
        Me.PageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToBookmarksToolStripMenuItem1, Me.ToolStripSeparator6, Me.SaveAsToolStripMenuItem, Me.SaveAllImagesToolStripMenuItem, Me.ToolStripSeparator7, Me.PageSetupToolStripMenuItem1, Me.PrintToolStripMenuItem1, Me.PageProprietesToolStripMenuItem, Me.ToolStripSeparator8, Me.RightToLeftToolStripMenuItem, Me.LeftToRightToolStripMenuItem})
        Me.PageToolStripMenuItem.Image = CType(resources.GetObject("PageToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PageToolStripMenuItem.Name = "PageToolStripMenuItem"
        Me.PageToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.PageToolStripMenuItem.Text = "Page "
        '
        'AddToBookmarksToolStripMenuItem1
        '
        Me.AddToBookmarksToolStripMenuItem1.Image = CType(resources.GetObject("AddToBookmarksToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.AddToBookmarksToolStripMenuItem1.Name = "AddToBookmarksToolStripMenuItem1"
        Me.AddToBookmarksToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.AddToBookmarksToolStripMenuItem1.Text = "Add to Bookmarks"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(169, 6)
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Image = CType(resources.GetObject("SaveAsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save as.."
        '
        'SaveAllImagesToolStripMenuItem
        '
        Me.SaveAllImagesToolStripMenuItem.Image = CType(resources.GetObject("SaveAllImagesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveAllImagesToolStripMenuItem.Name = "SaveAllImagesToolStripMenuItem"
        Me.SaveAllImagesToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SaveAllImagesToolStripMenuItem.Text = "Save All Images"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(169, 6)
        '
        'PageSetupToolStripMenuItem1
        '
        Me.PageSetupToolStripMenuItem1.Image = CType(resources.GetObject("PageSetupToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.PageSetupToolStripMenuItem1.Name = "PageSetupToolStripMenuItem1"
        Me.PageSetupToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.PageSetupToolStripMenuItem1.Text = "Page Setup"
        '
        'PrintToolStripMenuItem1
        '
        Me.PrintToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QuickPrintToolStripMenuItem, Me.PrintPagePreviewToolStripMenuItem1, Me.PrintToolStripMenuItem3})
        Me.PrintToolStripMenuItem1.Image = CType(resources.GetObject("PrintToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.PrintToolStripMenuItem1.Name = "PrintToolStripMenuItem1"
        Me.PrintToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.PrintToolStripMenuItem1.Text = "Print"
        '
        'QuickPrintToolStripMenuItem
        '
        Me.QuickPrintToolStripMenuItem.Image = CType(resources.GetObject("QuickPrintToolStripMenuItem.Image"), System.Drawing.Image)
        Me.QuickPrintToolStripMenuItem.Name = "QuickPrintToolStripMenuItem"
        Me.QuickPrintToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.QuickPrintToolStripMenuItem.Text = "Quick Print"
        '
        'PrintPagePreviewToolStripMenuItem1
        '
        Me.PrintPagePreviewToolStripMenuItem1.Image = CType(resources.GetObject("PrintPagePreviewToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.PrintPagePreviewToolStripMenuItem1.Name = "PrintPagePreviewToolStripMenuItem1"
        Me.PrintPagePreviewToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.PrintPagePreviewToolStripMenuItem1.Text = "Print page preview"
        '
        'PrintToolStripMenuItem3
        '
        Me.PrintToolStripMenuItem3.Image = CType(resources.GetObject("PrintToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.PrintToolStripMenuItem3.Name = "PrintToolStripMenuItem3"
        Me.PrintToolStripMenuItem3.Size = New System.Drawing.Size(172, 22)
        Me.PrintToolStripMenuItem3.Text = "Print"
        '
        'PageProprietesToolStripMenuItem
        '
        Me.PageProprietesToolStripMenuItem.Image = CType(resources.GetObject("PageProprietesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PageProprietesToolStripMenuItem.Name = "PageProprietesToolStripMenuItem"
        Me.PageProprietesToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.PageProprietesToolStripMenuItem.Text = "Page Proprietes"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(169, 6)
        '
        'RightToLeftToolStripMenuItem
        '
        Me.RightToLeftToolStripMenuItem.Name = "RightToLeftToolStripMenuItem"
        Me.RightToLeftToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.RightToLeftToolStripMenuItem.Text = "Right to left"
        '
        'LeftToRightToolStripMenuItem
        '
        Me.LeftToRightToolStripMenuItem.Checked = True
        Me.LeftToRightToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LeftToRightToolStripMenuItem.Name = "LeftToRightToolStripMenuItem"
        Me.LeftToRightToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.LeftToRightToolStripMenuItem.Text = "Left to right"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(170, 6)
        '
        'ImageToolStripMenuItem
        '
        Me.ImageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveImageAsToolStripMenuItem, Me.ViewImageToolStripMenuItem, Me.CopyImageToolStripMenuItem, Me.ImageProprietesToolStripMenuItem})
        Me.ImageToolStripMenuItem.Image = CType(resources.GetObject("ImageToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImageToolStripMenuItem.Name = "ImageToolStripMenuItem"
        Me.ImageToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.ImageToolStripMenuItem.Text = "Image"
        '
        'SaveImageAsToolStripMenuItem
        '
        Me.SaveImageAsToolStripMenuItem.Image = CType(resources.GetObject("SaveImageAsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveImageAsToolStripMenuItem.Name = "SaveImageAsToolStripMenuItem"
        Me.SaveImageAsToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.SaveImageAsToolStripMenuItem.Text = "Save image as..."
        '
        'ViewImageToolStripMenuItem
        '
        Me.ViewImageToolStripMenuItem.Image = CType(resources.GetObject("ViewImageToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ViewImageToolStripMenuItem.Name = "ViewImageToolStripMenuItem"
        Me.ViewImageToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.ViewImageToolStripMenuItem.Text = "View image in new tab"
        '
        'CopyImageToolStripMenuItem
        '
        Me.CopyImageToolStripMenuItem.Image = CType(resources.GetObject("CopyImageToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyImageToolStripMenuItem.Name = "CopyImageToolStripMenuItem"
        Me.CopyImageToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.CopyImageToolStripMenuItem.Text = "Copy Image"
        '
        'ImageProprietesToolStripMenuItem
        '
        Me.ImageProprietesToolStripMenuItem.Image = CType(resources.GetObject("ImageProprietesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImageProprietesToolStripMenuItem.Name = "ImageProprietesToolStripMenuItem"
        Me.ImageProprietesToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.ImageProprietesToolStripMenuItem.Text = "Image Proprietes"
        '
        'ImageSeparator
        '
        Me.ImageSeparator.Name = "ImageSeparator"
        Me.ImageSeparator.Size = New System.Drawing.Size(170, 6)
        '
        'LinkToolStripMenuItem
        '
        Me.LinkToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenInNewTabToolStripMenuItem, Me.CopyLinkToolStripMenuItem, Me.LinkProprietesToolStripMenuItem})
        Me.LinkToolStripMenuItem.Image = CType(resources.GetObject("LinkToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LinkToolStripMenuItem.Name = "LinkToolStripMenuItem"
        Me.LinkToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.LinkToolStripMenuItem.Text = "Link"
        '
        'OpenInNewTabToolStripMenuItem
        '
        Me.OpenInNewTabToolStripMenuItem.Image = CType(resources.GetObject("OpenInNewTabToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenInNewTabToolStripMenuItem.Name = "OpenInNewTabToolStripMenuItem"
        Me.OpenInNewTabToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.OpenInNewTabToolStripMenuItem.Text = "Open in new tab"
        '
        'CopyLinkToolStripMenuItem
        '
        Me.CopyLinkToolStripMenuItem.Image = CType(resources.GetObject("CopyLinkToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyLinkToolStripMenuItem.Name = "CopyLinkToolStripMenuItem"
        Me.CopyLinkToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.CopyLinkToolStripMenuItem.Text = "Copy Link"
        '
        'LinkProprietesToolStripMenuItem
        '
        Me.LinkProprietesToolStripMenuItem.Image = CType(resources.GetObject("LinkProprietesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LinkProprietesToolStripMenuItem.Name = "LinkProprietesToolStripMenuItem"
        Me.LinkProprietesToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.LinkProprietesToolStripMenuItem.Text = "Link Proprietes"
        '
        'LinkSeparator
        '
        Me.LinkSeparator.Name = "LinkSeparator"
        Me.LinkSeparator.Size = New System.Drawing.Size(170, 6)
        '
        'GoBackToolStripMenuItem1
        '
        Me.GoBackToolStripMenuItem1.Name = "GoBackToolStripMenuItem1"
        Me.GoBackToolStripMenuItem1.Size = New System.Drawing.Size(173, 22)
        Me.GoBackToolStripMenuItem1.Text = "Go Back"
        '
        'GoForwadToolStripMenuItem
        '
        Me.GoForwadToolStripMenuItem.Name = "GoForwadToolStripMenuItem"
        Me.GoForwadToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.GoForwadToolStripMenuItem.Text = "Go Forwad"
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.Image = CType(resources.GetObject("RefreshToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        Me.RefreshToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.RefreshToolStripMenuItem.Text = "Refresh"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(170, 6)
        '
        'ShowRulerToolStripMenuItem
        '
        Me.ShowRulerToolStripMenuItem.Image = CType(resources.GetObject("ShowRulerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ShowRulerToolStripMenuItem.Name = "ShowRulerToolStripMenuItem"
        Me.ShowRulerToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.ShowRulerToolStripMenuItem.Text = "Show Page Source"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(170, 6)
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = CType(resources.GetObject("CopyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = CType(resources.GetObject("PasteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.PasteToolStripMenuItem.Text = "Paste"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(170, 6)
        '
        'ElementProprToolStripMenuItem
        '
        Me.ElementProprToolStripMenuItem.Image = CType(resources.GetObject("ElementProprToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ElementProprToolStripMenuItem.Name = "ElementProprToolStripMenuItem"
        Me.ElementProprToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.ElementProprToolStripMenuItem.Text = "Element Proprietes"
        '
        'frmPrivateBrowser
        '
        Me.ClientSize = New System.Drawing.Size(636, 842)
        Me.ContextMenuStrip = Me.brwsContext
        Me.Controls.Add(Me.WebBrowser1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPrivateBrowser"
        Me.brwsContext.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents brwsContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GoBackToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GoForwadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ShowRulerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ElementProprToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddToBookmarksToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveAllImagesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PageSetupToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuickPrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPagePreviewToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PageProprietesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RightToLeftToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LeftToRightToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveImageAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageProprietesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LinkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenInNewTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyLinkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinkProprietesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinkSeparator As System.Windows.Forms.ToolStripSeparator
End Class
