Partial Class frmBrowser
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
     Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBrowser))
        Me.brwsContext = New System.Windows.Forms.ContextMenuStrip()
        Me.PageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToBookmarksToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAllImagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.SecurityInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageSetupToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuickPrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPagePreviewToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageProprietesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.RightToLeftToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LeftToRightToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveImageAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageProprietesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.LinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenInNewTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyLinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinkProprietesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinkSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.GoBackToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoForwadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ShowRulerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ElementProprToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Goforward = New DevComponents.DotNetBar.ButtonX()
        Me.KryptonDropButton2 = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip()
        Me.Refresh = New DevComponents.DotNetBar.ButtonX()
        Me.Stopbrws = New DevComponents.DotNetBar.ButtonX()
        Me.GoBack = New DevComponents.DotNetBar.ButtonX()
        Me.PictureBox2 = New DevComponents.DotNetBar.ButtonX()
        Me.feedimg = New DevComponents.DotNetBar.ButtonX()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.ButtonX6 = New System.Windows.Forms.PictureBox()
        Me.KryptonDropButton1 = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip()
        Me.AddToBookmarksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToSmartBookmarksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripDropDownButton11 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewWindowToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.GoBackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoForwdToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoHomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StopLoadThisPageToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReloadThisPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.SavePageAsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPagePreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuickPrintToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PagePropertiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SiteSecurityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageSourceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ShowBookmarksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BookmarksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BookmarkThisPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddCostumURLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditBookmarksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFeeds = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewRSSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckUpdatesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditAllowPopUpSitesListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.MediaPlayerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuickPadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownloadManagerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalculatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoShutdownRestartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeAeroSkinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.StartIn2PrivateBrowsingToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearRecentHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutIn2NetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.OnlineSupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportBugToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.GoogleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YahooToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YoutubeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WikipediaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AskcomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EbayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.wb = New In2Net_3._6.exBrowser()
        Me.brwsContext.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.SuspendLayout()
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
        Me.PageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToBookmarksToolStripMenuItem1, Me.ToolStripSeparator6, Me.SaveAsToolStripMenuItem, Me.SaveAllImagesToolStripMenuItem, Me.ToolStripSeparator7, Me.SecurityInfoToolStripMenuItem, Me.PageSetupToolStripMenuItem1, Me.PrintToolStripMenuItem1, Me.PageProprietesToolStripMenuItem, Me.ToolStripSeparator8, Me.RightToLeftToolStripMenuItem, Me.LeftToRightToolStripMenuItem})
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
        'SecurityInfoToolStripMenuItem
        '
        Me.SecurityInfoToolStripMenuItem.Image = CType(resources.GetObject("SecurityInfoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SecurityInfoToolStripMenuItem.Name = "SecurityInfoToolStripMenuItem"
        Me.SecurityInfoToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SecurityInfoToolStripMenuItem.Text = "Security Info"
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
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.PictureBox3)
        Me.Panel1.Controls.Add(Me.Goforward)
        Me.Panel1.Controls.Add(Me.KryptonDropButton2)
        Me.Panel1.Controls.Add(Me.Refresh)
        Me.Panel1.Controls.Add(Me.Stopbrws)
        Me.Panel1.Controls.Add(Me.GoBack)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.feedimg)
        Me.Panel1.Controls.Add(Me.RadioButton1)
        Me.Panel1.Controls.Add(Me.ButtonX6)
        Me.Panel1.Controls.Add(Me.KryptonDropButton1)
        Me.Panel1.Controls.Add(Me.StatusStrip1)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.StatusStrip2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1170, 29)
        Me.Panel1.TabIndex = 20
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(929, 6)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(95, 14)
        Me.PictureBox3.TabIndex = 142
        Me.PictureBox3.TabStop = false
        Me.PictureBox3.Visible = false
        '
        'Goforward
        '
        Me.Goforward.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Goforward.BackColor = System.Drawing.Color.Transparent
        Me.Goforward.Checked = true
        Me.Goforward.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Goforward.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Goforward.Location = New System.Drawing.Point(37, 0)
        Me.Goforward.Name = "Goforward"
        Me.Goforward.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.Goforward.Size = New System.Drawing.Size(27, 27)
        Me.Goforward.TabIndex = 141
        Me.Goforward.Text = ">"
        '
        'KryptonDropButton2
        '
        Me.KryptonDropButton2.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.KryptonDropButton2.ContextMenuStrip = Me.ContextMenuStrip3
        Me.KryptonDropButton2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.KryptonDropButton2.Location = New System.Drawing.Point(59, 5)
        Me.KryptonDropButton2.Name = "KryptonDropButton2"
        Me.KryptonDropButton2.Size = New System.Drawing.Size(18, 19)
        Me.KryptonDropButton2.TabIndex = 140
        Me.KryptonDropButton2.Values.Text = "KryptonDropButton2"
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(61, 4)
        '
        'Refresh
        '
        Me.Refresh.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Refresh.BackColor = System.Drawing.Color.Transparent
        Me.Refresh.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Refresh.Font = New System.Drawing.Font("Candara", 9.75!)
        Me.Refresh.Image = My.Resources.Resources._28
        Me.Refresh.Location = New System.Drawing.Point(107, 4)
        Me.Refresh.Name = "Refresh"
        Me.Refresh.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(0,10,0,10)
        Me.Refresh.Size = New System.Drawing.Size(23, 23)
        Me.Refresh.TabIndex = 139
        '
        'Stopbrws
        '
        Me.Stopbrws.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Stopbrws.BackColor = System.Drawing.Color.Transparent
        Me.Stopbrws.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Stopbrws.Font = New System.Drawing.Font("Candara", 9.0!)
        Me.Stopbrws.ForeColor = System.Drawing.Color.Red
        Me.Stopbrws.Location = New System.Drawing.Point(85, 4)
        Me.Stopbrws.Name = "Stopbrws"
        Me.Stopbrws.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(10,0,10,0)
        Me.Stopbrws.Size = New System.Drawing.Size(23, 23)
        Me.Stopbrws.TabIndex = 138
        Me.Stopbrws.Text = "X"
        '
        'GoBack
        '
        Me.GoBack.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.GoBack.BackColor = System.Drawing.Color.Transparent
        Me.GoBack.Checked = true
        Me.GoBack.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.GoBack.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GoBack.Location = New System.Drawing.Point(1, 0)
        Me.GoBack.Name = "GoBack"
        Me.GoBack.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor()
        Me.GoBack.Size = New System.Drawing.Size(27, 27)
        Me.GoBack.TabIndex = 136
        Me.GoBack.Text = "<"
        '
        'PictureBox2
        '
        Me.PictureBox2.AccessibleRole = System.Windows.Forms.AccessibleRole.List
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.PictureBox2.Font = New System.Drawing.Font("Candara", 9.0!)
        Me.PictureBox2.ForeColor = System.Drawing.Color.Red
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.ImageFixedSize = New System.Drawing.Size(17, 17)
        Me.PictureBox2.Location = New System.Drawing.Point(1053, 2)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(2,10,2,10)
        Me.PictureBox2.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox2.TabIndex = 116
        Me.PictureBox2.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Right
        Me.PictureBox2.Tooltip = "Security Info"
        '
        'feedimg
        '
        Me.feedimg.AccessibleRole = System.Windows.Forms.AccessibleRole.List
        Me.feedimg.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.feedimg.BackColor = System.Drawing.Color.White
        Me.feedimg.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.feedimg.Font = New System.Drawing.Font("Candara", 9.0!)
        Me.feedimg.ForeColor = System.Drawing.Color.Red
        Me.feedimg.Image = CType(resources.GetObject("feedimg.Image"), System.Drawing.Image)
        Me.feedimg.ImageFixedSize = New System.Drawing.Size(17, 17)
        Me.feedimg.Location = New System.Drawing.Point(1024, 5)
        Me.feedimg.Name = "feedimg"
        Me.feedimg.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(2)
        Me.feedimg.Size = New System.Drawing.Size(27, 17)
        Me.feedimg.TabIndex = 115
        Me.feedimg.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.feedimg.Tooltip = "RSS Detected"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = true
        Me.RadioButton1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton1.Location = New System.Drawing.Point(486, 29)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton1.TabIndex = 110
        Me.RadioButton1.TabStop = true
        Me.RadioButton1.UseVisualStyleBackColor = true
        Me.RadioButton1.Visible = false
        '
        'ButtonX6
        '
        Me.ButtonX6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonX6.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX6.Image = CType(resources.GetObject("ButtonX6.Image"), System.Drawing.Image)
        Me.ButtonX6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonX6.Location = New System.Drawing.Point(1083, 5)
        Me.ButtonX6.Name = "ButtonX6"
        Me.ButtonX6.Size = New System.Drawing.Size(19, 32)
        Me.ButtonX6.TabIndex = 108
        Me.ButtonX6.TabStop = false
        '
        'KryptonDropButton1
        '
        Me.KryptonDropButton1.ButtonStyle = CType(9, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.KryptonDropButton1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.KryptonDropButton1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.KryptonDropButton1.Location = New System.Drawing.Point(148, 2)
        Me.KryptonDropButton1.Name = "KryptonDropButton1"
        Me.KryptonDropButton1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        Me.KryptonDropButton1.Size = New System.Drawing.Size(34, 23)
        Me.KryptonDropButton1.TabIndex = 107
        Me.KryptonDropButton1.Values.Text = "+"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToBookmarksToolStripMenuItem, Me.AddToSmartBookmarksToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(207, 48)
        '
        'AddToBookmarksToolStripMenuItem
        '
        Me.AddToBookmarksToolStripMenuItem.Name = "AddToBookmarksToolStripMenuItem"
        Me.AddToBookmarksToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.AddToBookmarksToolStripMenuItem.Text = "Add to bookmarks bar"
        Me.AddToBookmarksToolStripMenuItem.ToolTipText = "Add to bookmarks bar"
        '
        'AddToSmartBookmarksToolStripMenuItem
        '
        Me.AddToSmartBookmarksToolStripMenuItem.Name = "AddToSmartBookmarksToolStripMenuItem"
        Me.AddToSmartBookmarksToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.AddToSmartBookmarksToolStripMenuItem.Text = "Add to Smart Bookmarks"
        Me.AddToSmartBookmarksToolStripMenuItem.ToolTipText = "Add to Smart Bookmarks"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StatusStrip1.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton11})
        Me.StatusStrip1.Location = New System.Drawing.Point(1140, 0)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StatusStrip1.Size = New System.Drawing.Size(46, 22)
        Me.StatusStrip1.TabIndex = 87
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripDropDownButton11
        '
        Me.ToolStripDropDownButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton11.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ViewToolStripMenuItem, Me.BookmarksToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.ToolStripMenuItem3})
        Me.ToolStripDropDownButton11.Image = CType(resources.GetObject("ToolStripDropDownButton11.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton11.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton11.Name = "ToolStripDropDownButton11"
        Me.ToolStripDropDownButton11.Size = New System.Drawing.Size(29, 20)
        Me.ToolStripDropDownButton11.Text = "&Tools"
        Me.ToolStripDropDownButton11.ToolTipText = "Tools"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddTabToolStripMenuItem, Me.ReToolStripMenuItem, Me.CloseWindowToolStripMenuItem, Me.NewWindowToolStripMenuItem1, Me.ToolStripSeparator1, Me.GoBackToolStripMenuItem, Me.GoForwdToolStripMenuItem, Me.GoHomeToolStripMenuItem, Me.StopLoadThisPageToolStripMenuItem1, Me.ReloadThisPageToolStripMenuItem, Me.ToolStripSeparator13, Me.SavePageAsToolStripMenuItem1, Me.PrintToolStripMenuItem, Me.PagePropertiesToolStripMenuItem, Me.PageSetupToolStripMenuItem, Me.SiteSecurityToolStripMenuItem, Me.ToolStripSeparator14, Me.ExitToolStripMenuItem1})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'AddTabToolStripMenuItem
        '
        Me.AddTabToolStripMenuItem.Name = "AddTabToolStripMenuItem"
        Me.AddTabToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.AddTabToolStripMenuItem.Text = "&Add tab"
        '
        'ReToolStripMenuItem
        '
        Me.ReToolStripMenuItem.Name = "ReToolStripMenuItem"
        Me.ReToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.ReToolStripMenuItem.Text = "&Remove tab"
        '
        'CloseWindowToolStripMenuItem
        '
        Me.CloseWindowToolStripMenuItem.Name = "CloseWindowToolStripMenuItem"
        Me.CloseWindowToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.CloseWindowToolStripMenuItem.Text = "&New window"
        '
        'NewWindowToolStripMenuItem1
        '
        Me.NewWindowToolStripMenuItem1.Name = "NewWindowToolStripMenuItem1"
        Me.NewWindowToolStripMenuItem1.Size = New System.Drawing.Size(175, 22)
        Me.NewWindowToolStripMenuItem1.Text = "&Close window"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(172, 6)
        '
        'GoBackToolStripMenuItem
        '
        Me.GoBackToolStripMenuItem.Name = "GoBackToolStripMenuItem"
        Me.GoBackToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.GoBackToolStripMenuItem.Text = "&Go Back"
        '
        'GoForwdToolStripMenuItem
        '
        Me.GoForwdToolStripMenuItem.Name = "GoForwdToolStripMenuItem"
        Me.GoForwdToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.GoForwdToolStripMenuItem.Text = "G&o Forward"
        '
        'GoHomeToolStripMenuItem
        '
        Me.GoHomeToolStripMenuItem.Name = "GoHomeToolStripMenuItem"
        Me.GoHomeToolStripMenuItem.ShowShortcutKeys = false
        Me.GoHomeToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.GoHomeToolStripMenuItem.Text = "Go Hom&e"
        '
        'StopLoadThisPageToolStripMenuItem1
        '
        Me.StopLoadThisPageToolStripMenuItem1.Name = "StopLoadThisPageToolStripMenuItem1"
        Me.StopLoadThisPageToolStripMenuItem1.Size = New System.Drawing.Size(175, 22)
        Me.StopLoadThisPageToolStripMenuItem1.Text = "&Stop load this page"
        '
        'ReloadThisPageToolStripMenuItem
        '
        Me.ReloadThisPageToolStripMenuItem.Name = "ReloadThisPageToolStripMenuItem"
        Me.ReloadThisPageToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.ReloadThisPageToolStripMenuItem.Text = "Re&load this page"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(172, 6)
        '
        'SavePageAsToolStripMenuItem1
        '
        Me.SavePageAsToolStripMenuItem1.Name = "SavePageAsToolStripMenuItem1"
        Me.SavePageAsToolStripMenuItem1.Size = New System.Drawing.Size(175, 22)
        Me.SavePageAsToolStripMenuItem1.Text = "Sa&ve page as"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintPagePreviewToolStripMenuItem, Me.QuickPrintToolStripMenuItem1, Me.PrintToolStripMenuItem2})
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.PrintToolStripMenuItem.Text = "&Print"
        '
        'PrintPagePreviewToolStripMenuItem
        '
        Me.PrintPagePreviewToolStripMenuItem.Name = "PrintPagePreviewToolStripMenuItem"
        Me.PrintPagePreviewToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.PrintPagePreviewToolStripMenuItem.Text = "Print page previe&w"
        '
        'QuickPrintToolStripMenuItem1
        '
        Me.QuickPrintToolStripMenuItem1.Name = "QuickPrintToolStripMenuItem1"
        Me.QuickPrintToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.QuickPrintToolStripMenuItem1.Text = "&Quick print "
        '
        'PrintToolStripMenuItem2
        '
        Me.PrintToolStripMenuItem2.Name = "PrintToolStripMenuItem2"
        Me.PrintToolStripMenuItem2.Size = New System.Drawing.Size(172, 22)
        Me.PrintToolStripMenuItem2.Text = "Prin&t "
        '
        'PagePropertiesToolStripMenuItem
        '
        Me.PagePropertiesToolStripMenuItem.Name = "PagePropertiesToolStripMenuItem"
        Me.PagePropertiesToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.PagePropertiesToolStripMenuItem.Text = "Page Properties"
        '
        'PageSetupToolStripMenuItem
        '
        Me.PageSetupToolStripMenuItem.Name = "PageSetupToolStripMenuItem"
        Me.PageSetupToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.PageSetupToolStripMenuItem.Text = "Page Set&up"
        '
        'SiteSecurityToolStripMenuItem
        '
        Me.SiteSecurityToolStripMenuItem.Name = "SiteSecurityToolStripMenuItem"
        Me.SiteSecurityToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.SiteSecurityToolStripMenuItem.Text = "Site Security"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(172, 6)
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(175, 22)
        Me.ExitToolStripMenuItem1.Text = "E&xit"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PageSourceToolStripMenuItem, Me.ToolStripSeparator2, Me.ShowBookmarksToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ViewToolStripMenuItem.Text = "&View"
        '
        'PageSourceToolStripMenuItem
        '
        Me.PageSourceToolStripMenuItem.Name = "PageSourceToolStripMenuItem"
        Me.PageSourceToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.PageSourceToolStripMenuItem.Text = "Page source"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(223, 6)
        '
        'ShowBookmarksToolStripMenuItem
        '
        Me.ShowBookmarksToolStripMenuItem.Checked = True
        Me.ShowBookmarksToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowBookmarksToolStripMenuItem.Name = "ShowBookmarksToolStripMenuItem"
        Me.ShowBookmarksToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B),System.Windows.Forms.Keys)
        Me.ShowBookmarksToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.ShowBookmarksToolStripMenuItem.Text = "Show Bookmarks Bar"
        '
        'BookmarksToolStripMenuItem
        '
        Me.BookmarksToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BookmarkThisPageToolStripMenuItem, Me.AddCostumURLToolStripMenuItem, Me.ToolStripSeparator16, Me.EditBookmarksToolStripMenuItem})
        Me.BookmarksToolStripMenuItem.Name = "BookmarksToolStripMenuItem"
        Me.BookmarksToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.BookmarksToolStripMenuItem.Text = "&Bookmarks"
        '
        'BookmarkThisPageToolStripMenuItem
        '
        Me.BookmarkThisPageToolStripMenuItem.Name = "BookmarkThisPageToolStripMenuItem"
        Me.BookmarkThisPageToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.BookmarkThisPageToolStripMenuItem.Text = "Bookmark this page"
        '
        'AddCostumURLToolStripMenuItem
        '
        Me.AddCostumURLToolStripMenuItem.Name = "AddCostumURLToolStripMenuItem"
        Me.AddCostumURLToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.AddCostumURLToolStripMenuItem.Text = "Add costum URL"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(176, 6)
        '
        'EditBookmarksToolStripMenuItem
        '
        Me.EditBookmarksToolStripMenuItem.Name = "EditBookmarksToolStripMenuItem"
        Me.EditBookmarksToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.EditBookmarksToolStripMenuItem.Text = "Edit bookmarks"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFeeds, Me.ViewRSSToolStripMenuItem, Me.ToolStripSeparator5, Me.CheckUpdatesToolStripMenuItem1, Me.ToolStripSeparator17, Me.EditAllowPopUpSitesListToolStripMenuItem, Me.ToolStripSeparator12, Me.MediaPlayerToolStripMenuItem1, Me.QuickPadToolStripMenuItem, Me.DownloadManagerToolStripMenuItem1, Me.CalculatorToolStripMenuItem, Me.AutoShutdownRestartToolStripMenuItem, Me.ChangeNameToolStripMenuItem, Me.ChangeAeroSkinToolStripMenuItem, Me.ToolStripSeparator18, Me.StartIn2PrivateBrowsingToolStripMenuItem1, Me.EditHistoryToolStripMenuItem, Me.ClearRecentHistoryToolStripMenuItem, Me.ToolStripSeparator19, Me.OptionsToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ToolsToolStripMenuItem.Text = "&Tools"
        '
        'mnuFeeds
        '
        Me.mnuFeeds.Name = "mnuFeeds"
        Me.mnuFeeds.Size = New System.Drawing.Size(210, 22)
        Me.mnuFeeds.Text = "Detected Feeds"
        '
        'ViewRSSToolStripMenuItem
        '
        Me.ViewRSSToolStripMenuItem.Name = "ViewRSSToolStripMenuItem"
        Me.ViewRSSToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ViewRSSToolStripMenuItem.Text = "View RSS"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(207, 6)
        '
        'CheckUpdatesToolStripMenuItem1
        '
        Me.CheckUpdatesToolStripMenuItem1.Name = "CheckUpdatesToolStripMenuItem1"
        Me.CheckUpdatesToolStripMenuItem1.ShowShortcutKeys = false
        Me.CheckUpdatesToolStripMenuItem1.Size = New System.Drawing.Size(210, 22)
        Me.CheckUpdatesToolStripMenuItem1.Text = "Check updates"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(207, 6)
        '
        'EditAllowPopUpSitesListToolStripMenuItem
        '
        Me.EditAllowPopUpSitesListToolStripMenuItem.Name = "EditAllowPopUpSitesListToolStripMenuItem"
        Me.EditAllowPopUpSitesListToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.EditAllowPopUpSitesListToolStripMenuItem.Text = "Edit Allow PopUp sites list"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(207, 6)
        '
        'MediaPlayerToolStripMenuItem1
        '
        Me.MediaPlayerToolStripMenuItem1.Name = "MediaPlayerToolStripMenuItem1"
        Me.MediaPlayerToolStripMenuItem1.Size = New System.Drawing.Size(210, 22)
        Me.MediaPlayerToolStripMenuItem1.Text = "Media Player"
        '
        'QuickPadToolStripMenuItem
        '
        Me.QuickPadToolStripMenuItem.Name = "QuickPadToolStripMenuItem"
        Me.QuickPadToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.QuickPadToolStripMenuItem.Text = "QuickPad"
        '
        'DownloadManagerToolStripMenuItem1
        '
        Me.DownloadManagerToolStripMenuItem1.Name = "DownloadManagerToolStripMenuItem1"
        Me.DownloadManagerToolStripMenuItem1.Size = New System.Drawing.Size(210, 22)
        Me.DownloadManagerToolStripMenuItem1.Text = "Download manager"
        '
        'CalculatorToolStripMenuItem
        '
        Me.CalculatorToolStripMenuItem.Name = "CalculatorToolStripMenuItem"
        Me.CalculatorToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CalculatorToolStripMenuItem.Text = "Calculator"
        '
        'AutoShutdownRestartToolStripMenuItem
        '
        Me.AutoShutdownRestartToolStripMenuItem.Name = "AutoShutdownRestartToolStripMenuItem"
        Me.AutoShutdownRestartToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.AutoShutdownRestartToolStripMenuItem.Text = "Auto Shutdown / Restart"
        '
        'ChangeNameToolStripMenuItem
        '
        Me.ChangeNameToolStripMenuItem.Name = "ChangeNameToolStripMenuItem"
        Me.ChangeNameToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ChangeNameToolStripMenuItem.Text = "&Change Name"
        '
        'ChangeAeroSkinToolStripMenuItem
        '
        Me.ChangeAeroSkinToolStripMenuItem.Name = "ChangeAeroSkinToolStripMenuItem"
        Me.ChangeAeroSkinToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ChangeAeroSkinToolStripMenuItem.Text = "Change Aero skin"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(207, 6)
        '
        'StartIn2PrivateBrowsingToolStripMenuItem1
        '
        Me.StartIn2PrivateBrowsingToolStripMenuItem1.Name = "StartIn2PrivateBrowsingToolStripMenuItem1"
        Me.StartIn2PrivateBrowsingToolStripMenuItem1.Size = New System.Drawing.Size(210, 22)
        Me.StartIn2PrivateBrowsingToolStripMenuItem1.Text = "Start In&2Private Browsing"
        '
        'EditHistoryToolStripMenuItem
        '
        Me.EditHistoryToolStripMenuItem.Name = "EditHistoryToolStripMenuItem"
        Me.EditHistoryToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.EditHistoryToolStripMenuItem.Text = "Edit History"
        '
        'ClearRecentHistoryToolStripMenuItem
        '
        Me.ClearRecentHistoryToolStripMenuItem.Name = "ClearRecentHistoryToolStripMenuItem"
        Me.ClearRecentHistoryToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ClearRecentHistoryToolStripMenuItem.Text = "Clear recent history"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(207, 6)
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.OptionsToolStripMenuItem.Text = "Options.."
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutIn2NetToolStripMenuItem, Me.ToolStripSeparator20, Me.OnlineSupportToolStripMenuItem, Me.ReportBugToolStripMenuItem1})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItem3.Text = "&?"
        '
        'AboutIn2NetToolStripMenuItem
        '
        Me.AboutIn2NetToolStripMenuItem.Name = "AboutIn2NetToolStripMenuItem"
        Me.AboutIn2NetToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.AboutIn2NetToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.AboutIn2NetToolStripMenuItem.Text = "About In2Net"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(161, 6)
        '
        'OnlineSupportToolStripMenuItem
        '
        Me.OnlineSupportToolStripMenuItem.Name = "OnlineSupportToolStripMenuItem"
        Me.OnlineSupportToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.OnlineSupportToolStripMenuItem.Text = "Online Support"
        '
        'ReportBugToolStripMenuItem1
        '
        Me.ReportBugToolStripMenuItem1.Name = "ReportBugToolStripMenuItem1"
        Me.ReportBugToolStripMenuItem1.Size = New System.Drawing.Size(164, 22)
        Me.ReportBugToolStripMenuItem1.Text = "Report Bug"
        '
        'ComboBox1
        '
        Me.ComboBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox1.BackColor = System.Drawing.Color.White
        Me.ComboBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox1.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ComboBox1.ForeColor = System.Drawing.Color.Black
        Me.ComboBox1.FormattingEnabled = true
        Me.ComboBox1.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.ComboBox1.Location = New System.Drawing.Point(188, 1)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox1.Size = New System.Drawing.Size(887, 23)
        Me.ComboBox1.Sorted = true
        Me.ComboBox1.TabIndex = 72
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StatusStrip2.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.StatusStrip2.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton2})
        Me.StatusStrip2.Location = New System.Drawing.Point(1109, -1)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StatusStrip2.Size = New System.Drawing.Size(46, 22)
        Me.StatusStrip2.TabIndex = 57
        Me.StatusStrip2.Text = "StatusStrip2"
        Me.StatusStrip2.Visible = false
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GoogleToolStripMenuItem, Me.YahooToolStripMenuItem, Me.BingToolStripMenuItem, Me.YoutubeToolStripMenuItem, Me.WikipediaToolStripMenuItem, Me.AskcomToolStripMenuItem, Me.EbayToolStripMenuItem})
        Me.ToolStripDropDownButton2.Image = CType(resources.GetObject("ToolStripDropDownButton2.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(29, 20)
        Me.ToolStripDropDownButton2.Tag = "Search"
        '
        'GoogleToolStripMenuItem
        '
        Me.GoogleToolStripMenuItem.Image = CType(resources.GetObject("GoogleToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GoogleToolStripMenuItem.Name = "GoogleToolStripMenuItem"
        Me.GoogleToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.GoogleToolStripMenuItem.Text = "Google"
        '
        'YahooToolStripMenuItem
        '
        Me.YahooToolStripMenuItem.Image = CType(resources.GetObject("YahooToolStripMenuItem.Image"), System.Drawing.Image)
        Me.YahooToolStripMenuItem.Name = "YahooToolStripMenuItem"
        Me.YahooToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.YahooToolStripMenuItem.Text = "Yahoo!"
        '
        'BingToolStripMenuItem
        '
        Me.BingToolStripMenuItem.Image = CType(resources.GetObject("BingToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BingToolStripMenuItem.Name = "BingToolStripMenuItem"
        Me.BingToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.BingToolStripMenuItem.Text = "Bing"
        '
        'YoutubeToolStripMenuItem
        '
        Me.YoutubeToolStripMenuItem.Image = CType(resources.GetObject("YoutubeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.YoutubeToolStripMenuItem.Name = "YoutubeToolStripMenuItem"
        Me.YoutubeToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.YoutubeToolStripMenuItem.Text = "Youtube"
        '
        'WikipediaToolStripMenuItem
        '
        Me.WikipediaToolStripMenuItem.Image = CType(resources.GetObject("WikipediaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WikipediaToolStripMenuItem.Name = "WikipediaToolStripMenuItem"
        Me.WikipediaToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.WikipediaToolStripMenuItem.Text = "Wikipedia"
        '
        'AskcomToolStripMenuItem
        '
        Me.AskcomToolStripMenuItem.Image = CType(resources.GetObject("AskcomToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AskcomToolStripMenuItem.Name = "AskcomToolStripMenuItem"
        Me.AskcomToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.AskcomToolStripMenuItem.Text = "Ask"
        '
        'EbayToolStripMenuItem
        '
        Me.EbayToolStripMenuItem.Image = CType(resources.GetObject("EbayToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EbayToolStripMenuItem.Name = "EbayToolStripMenuItem"
        Me.EbayToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.EbayToolStripMenuItem.Text = "Ebay"
        '
        'wb
        '
        Me.wb.ContextMenuStrip = Me.brwsContext
        Me.wb.IsWebBrowserContextMenuEnabled = false
        Me.wb.Location = New System.Drawing.Point(236, 180)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.ScriptErrorsSuppressed = true
        Me.wb.Size = New System.Drawing.Size(250, 250)
        Me.wb.TabIndex = 21
        '
        'frmBrowser
        '
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1170, 522)
        Me.ContextMenuStrip = Me.brwsContext
        Me.Controls.Add(Me.wb)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmBrowser"
        Me.brwsContext.ResumeLayout(false)
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        Me.ContextMenuStrip1.ResumeLayout(false)
        Me.StatusStrip1.ResumeLayout(false)
        Me.StatusStrip1.PerformLayout
        Me.StatusStrip2.ResumeLayout(false)
        Me.StatusStrip2.PerformLayout
        Me.ResumeLayout(false)

End Sub
End Class
