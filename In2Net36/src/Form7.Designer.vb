Partial Class Form7
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form7))
        Me.Timer1 = New System.Windows.Forms.Timer
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.EventLog1 = New System.Diagnostics.EventLog
        Me.bgLogo = New System.ComponentModel.BackgroundWorker
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton
        Me.GoogleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.YahooToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.YoutubeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WikipediaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AskcomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EbayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip3 = New System.Windows.Forms.StatusStrip
        Me.ToolStripDropDownButton4 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripDropDownButton5 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ts = New System.Windows.Forms.ToolStrip
        Me.tsBtnBookmarks = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsMnuAddBookmarks = New System.Windows.Forms.ToolStripMenuItem
        Me.tsMnuRemove = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.tsMnuManualAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.tsMnuManualLoad = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.tsMnuAutoLoadBookmarks = New System.Windows.Forms.ToolStripMenuItem
        Me.tsMnuOpenNew = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripDropDownButton6 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripDropDownButton7 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripDropDownButton8 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripDropDownButton9 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripDropDownButton10 = New System.Windows.Forms.ToolStripDropDownButton
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripDropDownButton11 = New System.Windows.Forms.ToolStripDropDownButton
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewWindowToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.GoBackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GoForwdToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GoHomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StopLoadThisPageToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ReloadThisPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.SavePageAsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintPagePreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QuickPrintToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.PagePropertiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PageSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PageSourceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ShowBookmarksBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BookmarksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BookmarkThisPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddCostumURLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.EditBookmarksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewRSSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.CheckUpdatesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.BlackListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.EditAllowPopUpSitesListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.MediaPlayerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.QuickPadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DownloadManagerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CalculatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AutoShutdownRestartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChangeNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChangeAeroSkinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.StartIn2PrivateBrowsingToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.EditHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearRecentHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutIn2NetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.OnlineSupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportBugToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.KryptonDropButton1 = New ComponentFactory.Krypton.Toolkit.KryptonDropButton
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip
        Me.AddToBookmarksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddToSmartBookmarksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.Buttonx3 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.ButtonX2 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.ButtonX1 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.PictureBox95 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TabControl1 = New AC.ExtendedRenderer.Navigator.FlatTabControl
        Me.Label1 = New System.Windows.Forms.Label
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip
        Me.AlwaysAllowPopUpsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PopUpWasBlockedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip2.SuspendLayout()
        Me.StatusStrip3.SuspendLayout()
        Me.ts.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1
        '
        'EventLog1
        '
        Me.EventLog1.SynchronizingObject = Me
        '
        'bgLogo
        '
        Me.bgLogo.WorkerReportsProgress = True
        Me.bgLogo.WorkerSupportsCancellation = True
        '
        'FontDialog1
        '
        Me.FontDialog1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FontDialog1.ShowApply = True
        Me.FontDialog1.ShowHelp = True
        '
        'StatusStrip2
        '
        resources.ApplyResources(Me.StatusStrip2, "StatusStrip2")
        Me.StatusStrip2.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton2})
        Me.StatusStrip2.Name = "StatusStrip2"
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GoogleToolStripMenuItem, Me.YahooToolStripMenuItem, Me.BingToolStripMenuItem, Me.YoutubeToolStripMenuItem, Me.WikipediaToolStripMenuItem, Me.AskcomToolStripMenuItem, Me.EbayToolStripMenuItem})
        resources.ApplyResources(Me.ToolStripDropDownButton2, "ToolStripDropDownButton2")
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Tag = "Search"
        '
        'GoogleToolStripMenuItem
        '
        resources.ApplyResources(Me.GoogleToolStripMenuItem, "GoogleToolStripMenuItem")
        Me.GoogleToolStripMenuItem.Name = "GoogleToolStripMenuItem"
        '
        'YahooToolStripMenuItem
        '
        resources.ApplyResources(Me.YahooToolStripMenuItem, "YahooToolStripMenuItem")
        Me.YahooToolStripMenuItem.Name = "YahooToolStripMenuItem"
        '
        'BingToolStripMenuItem
        '
        resources.ApplyResources(Me.BingToolStripMenuItem, "BingToolStripMenuItem")
        Me.BingToolStripMenuItem.Name = "BingToolStripMenuItem"
        '
        'YoutubeToolStripMenuItem
        '
        resources.ApplyResources(Me.YoutubeToolStripMenuItem, "YoutubeToolStripMenuItem")
        Me.YoutubeToolStripMenuItem.Name = "YoutubeToolStripMenuItem"
        '
        'WikipediaToolStripMenuItem
        '
        resources.ApplyResources(Me.WikipediaToolStripMenuItem, "WikipediaToolStripMenuItem")
        Me.WikipediaToolStripMenuItem.Name = "WikipediaToolStripMenuItem"
        '
        'AskcomToolStripMenuItem
        '
        resources.ApplyResources(Me.AskcomToolStripMenuItem, "AskcomToolStripMenuItem")
        Me.AskcomToolStripMenuItem.Name = "AskcomToolStripMenuItem"
        '
        'EbayToolStripMenuItem
        '
        resources.ApplyResources(Me.EbayToolStripMenuItem, "EbayToolStripMenuItem")
        Me.EbayToolStripMenuItem.Name = "EbayToolStripMenuItem"
        '
        'StatusStrip3
        '
        resources.ApplyResources(Me.StatusStrip3, "StatusStrip3")
        Me.StatusStrip3.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton4, Me.ToolStripStatusLabel1, Me.ToolStripDropDownButton5})
        Me.StatusStrip3.Name = "StatusStrip3"
        '
        'ToolStripDropDownButton4
        '
        Me.ToolStripDropDownButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripDropDownButton4, "ToolStripDropDownButton4")
        Me.ToolStripDropDownButton4.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.ToolStripDropDownButton4.Name = "ToolStripDropDownButton4"
        Me.ToolStripDropDownButton4.Tag = "Add.."
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        resources.ApplyResources(Me.ToolStripStatusLabel1, "ToolStripStatusLabel1")
        '
        'ToolStripDropDownButton5
        '
        Me.ToolStripDropDownButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripDropDownButton5, "ToolStripDropDownButton5")
        Me.ToolStripDropDownButton5.Name = "ToolStripDropDownButton5"
        Me.ToolStripDropDownButton5.Tag = ""
        '
        'ComboBox1
        '
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.ComboBox1.ForeColor = System.Drawing.Color.DarkRed
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Sorted = True
        '
        'ts
        '
        resources.ApplyResources(Me.ts, "ts")
        Me.ts.BackColor = System.Drawing.Color.Transparent
        Me.ts.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsBtnBookmarks, Me.ToolStripButton1, Me.ToolStripLabel1, Me.ToolStripDropDownButton1, Me.ToolStripLabel3, Me.ToolStripDropDownButton3, Me.ToolStripLabel4, Me.ToolStripDropDownButton6, Me.ToolStripLabel2, Me.ToolStripDropDownButton7, Me.ToolStripLabel5, Me.ToolStripDropDownButton8, Me.ToolStripLabel6, Me.ToolStripDropDownButton9, Me.ToolStripLabel7, Me.ToolStripDropDownButton10})
        Me.ts.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ts.Name = "ts"
        Me.ts.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'tsBtnBookmarks
        '
        Me.tsBtnBookmarks.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsMnuAddBookmarks, Me.tsMnuRemove, Me.ToolStripSeparator10, Me.tsMnuManualAdd, Me.tsMnuManualLoad, Me.ToolStripSeparator11, Me.tsMnuAutoLoadBookmarks, Me.tsMnuOpenNew, Me.ToolStripSeparator12})
        Me.tsBtnBookmarks.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tsBtnBookmarks, "tsBtnBookmarks")
        Me.tsBtnBookmarks.Name = "tsBtnBookmarks"
        Me.tsBtnBookmarks.ShowDropDownArrow = False
        '
        'tsMnuAddBookmarks
        '
        Me.tsMnuAddBookmarks.Name = "tsMnuAddBookmarks"
        resources.ApplyResources(Me.tsMnuAddBookmarks, "tsMnuAddBookmarks")
        '
        'tsMnuRemove
        '
        Me.tsMnuRemove.Name = "tsMnuRemove"
        resources.ApplyResources(Me.tsMnuRemove, "tsMnuRemove")
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        resources.ApplyResources(Me.ToolStripSeparator10, "ToolStripSeparator10")
        '
        'tsMnuManualAdd
        '
        Me.tsMnuManualAdd.Name = "tsMnuManualAdd"
        resources.ApplyResources(Me.tsMnuManualAdd, "tsMnuManualAdd")
        '
        'tsMnuManualLoad
        '
        Me.tsMnuManualLoad.Name = "tsMnuManualLoad"
        resources.ApplyResources(Me.tsMnuManualLoad, "tsMnuManualLoad")
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        resources.ApplyResources(Me.ToolStripSeparator11, "ToolStripSeparator11")
        '
        'tsMnuAutoLoadBookmarks
        '
        Me.tsMnuAutoLoadBookmarks.Checked = True
        Me.tsMnuAutoLoadBookmarks.CheckOnClick = True
        Me.tsMnuAutoLoadBookmarks.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsMnuAutoLoadBookmarks.Name = "tsMnuAutoLoadBookmarks"
        resources.ApplyResources(Me.tsMnuAutoLoadBookmarks, "tsMnuAutoLoadBookmarks")
        '
        'tsMnuOpenNew
        '
        Me.tsMnuOpenNew.CheckOnClick = True
        Me.tsMnuOpenNew.Name = "tsMnuOpenNew"
        resources.ApplyResources(Me.tsMnuOpenNew, "tsMnuOpenNew")
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        resources.ApplyResources(Me.ToolStripSeparator12, "ToolStripSeparator12")
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton1, "ToolStripButton1")
        Me.ToolStripButton1.Name = "ToolStripButton1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        resources.ApplyResources(Me.ToolStripLabel1, "ToolStripLabel1")
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.ToolStripDropDownButton1, "ToolStripDropDownButton1")
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.ShowDropDownArrow = False
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        resources.ApplyResources(Me.ToolStripLabel3, "ToolStripLabel3")
        '
        'ToolStripDropDownButton3
        '
        Me.ToolStripDropDownButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.ToolStripDropDownButton3, "ToolStripDropDownButton3")
        Me.ToolStripDropDownButton3.Name = "ToolStripDropDownButton3"
        Me.ToolStripDropDownButton3.ShowDropDownArrow = False
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        resources.ApplyResources(Me.ToolStripLabel4, "ToolStripLabel4")
        '
        'ToolStripDropDownButton6
        '
        Me.ToolStripDropDownButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.ToolStripDropDownButton6, "ToolStripDropDownButton6")
        Me.ToolStripDropDownButton6.Name = "ToolStripDropDownButton6"
        Me.ToolStripDropDownButton6.ShowDropDownArrow = False
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        resources.ApplyResources(Me.ToolStripLabel2, "ToolStripLabel2")
        '
        'ToolStripDropDownButton7
        '
        Me.ToolStripDropDownButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.ToolStripDropDownButton7, "ToolStripDropDownButton7")
        Me.ToolStripDropDownButton7.Name = "ToolStripDropDownButton7"
        Me.ToolStripDropDownButton7.ShowDropDownArrow = False
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        resources.ApplyResources(Me.ToolStripLabel5, "ToolStripLabel5")
        '
        'ToolStripDropDownButton8
        '
        Me.ToolStripDropDownButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.ToolStripDropDownButton8, "ToolStripDropDownButton8")
        Me.ToolStripDropDownButton8.Name = "ToolStripDropDownButton8"
        Me.ToolStripDropDownButton8.ShowDropDownArrow = False
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        resources.ApplyResources(Me.ToolStripLabel6, "ToolStripLabel6")
        '
        'ToolStripDropDownButton9
        '
        Me.ToolStripDropDownButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.ToolStripDropDownButton9, "ToolStripDropDownButton9")
        Me.ToolStripDropDownButton9.Name = "ToolStripDropDownButton9"
        Me.ToolStripDropDownButton9.ShowDropDownArrow = False
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        resources.ApplyResources(Me.ToolStripLabel7, "ToolStripLabel7")
        '
        'ToolStripDropDownButton10
        '
        Me.ToolStripDropDownButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.ToolStripDropDownButton10, "ToolStripDropDownButton10")
        Me.ToolStripDropDownButton10.Name = "ToolStripDropDownButton10"
        Me.ToolStripDropDownButton10.ShowDropDownArrow = False
        '
        'StatusStrip1
        '
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton11})
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'ToolStripDropDownButton11
        '
        Me.ToolStripDropDownButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton11.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ViewToolStripMenuItem, Me.BookmarksToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.ToolStripMenuItem3})
        resources.ApplyResources(Me.ToolStripDropDownButton11, "ToolStripDropDownButton11")
        Me.ToolStripDropDownButton11.Name = "ToolStripDropDownButton11"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddTabToolStripMenuItem, Me.ReToolStripMenuItem, Me.CloseWindowToolStripMenuItem, Me.NewWindowToolStripMenuItem1, Me.ToolStripSeparator9, Me.GoBackToolStripMenuItem, Me.GoForwdToolStripMenuItem, Me.GoHomeToolStripMenuItem, Me.StopLoadThisPageToolStripMenuItem1, Me.ReloadThisPageToolStripMenuItem, Me.ToolStripSeparator13, Me.SavePageAsToolStripMenuItem1, Me.PrintToolStripMenuItem, Me.PagePropertiesToolStripMenuItem, Me.PageSetupToolStripMenuItem, Me.ToolStripSeparator14, Me.ExitToolStripMenuItem1})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        resources.ApplyResources(Me.FileToolStripMenuItem, "FileToolStripMenuItem")
        '
        'AddTabToolStripMenuItem
        '
        Me.AddTabToolStripMenuItem.Name = "AddTabToolStripMenuItem"
        resources.ApplyResources(Me.AddTabToolStripMenuItem, "AddTabToolStripMenuItem")
        '
        'ReToolStripMenuItem
        '
        Me.ReToolStripMenuItem.Name = "ReToolStripMenuItem"
        resources.ApplyResources(Me.ReToolStripMenuItem, "ReToolStripMenuItem")
        '
        'CloseWindowToolStripMenuItem
        '
        Me.CloseWindowToolStripMenuItem.Name = "CloseWindowToolStripMenuItem"
        resources.ApplyResources(Me.CloseWindowToolStripMenuItem, "CloseWindowToolStripMenuItem")
        '
        'NewWindowToolStripMenuItem1
        '
        Me.NewWindowToolStripMenuItem1.Name = "NewWindowToolStripMenuItem1"
        resources.ApplyResources(Me.NewWindowToolStripMenuItem1, "NewWindowToolStripMenuItem1")
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        resources.ApplyResources(Me.ToolStripSeparator9, "ToolStripSeparator9")
        '
        'GoBackToolStripMenuItem
        '
        Me.GoBackToolStripMenuItem.Name = "GoBackToolStripMenuItem"
        resources.ApplyResources(Me.GoBackToolStripMenuItem, "GoBackToolStripMenuItem")
        '
        'GoForwdToolStripMenuItem
        '
        Me.GoForwdToolStripMenuItem.Name = "GoForwdToolStripMenuItem"
        resources.ApplyResources(Me.GoForwdToolStripMenuItem, "GoForwdToolStripMenuItem")
        '
        'GoHomeToolStripMenuItem
        '
        Me.GoHomeToolStripMenuItem.Name = "GoHomeToolStripMenuItem"
        resources.ApplyResources(Me.GoHomeToolStripMenuItem, "GoHomeToolStripMenuItem")
        '
        'StopLoadThisPageToolStripMenuItem1
        '
        Me.StopLoadThisPageToolStripMenuItem1.Name = "StopLoadThisPageToolStripMenuItem1"
        resources.ApplyResources(Me.StopLoadThisPageToolStripMenuItem1, "StopLoadThisPageToolStripMenuItem1")
        '
        'ReloadThisPageToolStripMenuItem
        '
        Me.ReloadThisPageToolStripMenuItem.Name = "ReloadThisPageToolStripMenuItem"
        resources.ApplyResources(Me.ReloadThisPageToolStripMenuItem, "ReloadThisPageToolStripMenuItem")
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        resources.ApplyResources(Me.ToolStripSeparator13, "ToolStripSeparator13")
        '
        'SavePageAsToolStripMenuItem1
        '
        Me.SavePageAsToolStripMenuItem1.Name = "SavePageAsToolStripMenuItem1"
        resources.ApplyResources(Me.SavePageAsToolStripMenuItem1, "SavePageAsToolStripMenuItem1")
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintPagePreviewToolStripMenuItem, Me.QuickPrintToolStripMenuItem1, Me.PrintToolStripMenuItem2})
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        resources.ApplyResources(Me.PrintToolStripMenuItem, "PrintToolStripMenuItem")
        '
        'PrintPagePreviewToolStripMenuItem
        '
        Me.PrintPagePreviewToolStripMenuItem.Name = "PrintPagePreviewToolStripMenuItem"
        resources.ApplyResources(Me.PrintPagePreviewToolStripMenuItem, "PrintPagePreviewToolStripMenuItem")
        '
        'QuickPrintToolStripMenuItem1
        '
        Me.QuickPrintToolStripMenuItem1.Name = "QuickPrintToolStripMenuItem1"
        resources.ApplyResources(Me.QuickPrintToolStripMenuItem1, "QuickPrintToolStripMenuItem1")
        '
        'PrintToolStripMenuItem2
        '
        Me.PrintToolStripMenuItem2.Name = "PrintToolStripMenuItem2"
        resources.ApplyResources(Me.PrintToolStripMenuItem2, "PrintToolStripMenuItem2")
        '
        'PagePropertiesToolStripMenuItem
        '
        Me.PagePropertiesToolStripMenuItem.Name = "PagePropertiesToolStripMenuItem"
        resources.ApplyResources(Me.PagePropertiesToolStripMenuItem, "PagePropertiesToolStripMenuItem")
        '
        'PageSetupToolStripMenuItem
        '
        Me.PageSetupToolStripMenuItem.Name = "PageSetupToolStripMenuItem"
        resources.ApplyResources(Me.PageSetupToolStripMenuItem, "PageSetupToolStripMenuItem")
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        resources.ApplyResources(Me.ToolStripSeparator14, "ToolStripSeparator14")
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        resources.ApplyResources(Me.ExitToolStripMenuItem1, "ExitToolStripMenuItem1")
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PageSourceToolStripMenuItem, Me.ToolStripSeparator1, Me.ShowBookmarksBarToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        resources.ApplyResources(Me.ViewToolStripMenuItem, "ViewToolStripMenuItem")
        '
        'PageSourceToolStripMenuItem
        '
        Me.PageSourceToolStripMenuItem.Name = "PageSourceToolStripMenuItem"
        resources.ApplyResources(Me.PageSourceToolStripMenuItem, "PageSourceToolStripMenuItem")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'ShowBookmarksBarToolStripMenuItem
        '
        Me.ShowBookmarksBarToolStripMenuItem.Checked = True
        Me.ShowBookmarksBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowBookmarksBarToolStripMenuItem.Name = "ShowBookmarksBarToolStripMenuItem"
        resources.ApplyResources(Me.ShowBookmarksBarToolStripMenuItem, "ShowBookmarksBarToolStripMenuItem")
        '
        'BookmarksToolStripMenuItem
        '
        Me.BookmarksToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BookmarkThisPageToolStripMenuItem, Me.AddCostumURLToolStripMenuItem, Me.ToolStripSeparator16, Me.EditBookmarksToolStripMenuItem})
        Me.BookmarksToolStripMenuItem.Name = "BookmarksToolStripMenuItem"
        resources.ApplyResources(Me.BookmarksToolStripMenuItem, "BookmarksToolStripMenuItem")
        '
        'BookmarkThisPageToolStripMenuItem
        '
        Me.BookmarkThisPageToolStripMenuItem.Name = "BookmarkThisPageToolStripMenuItem"
        resources.ApplyResources(Me.BookmarkThisPageToolStripMenuItem, "BookmarkThisPageToolStripMenuItem")
        '
        'AddCostumURLToolStripMenuItem
        '
        Me.AddCostumURLToolStripMenuItem.Name = "AddCostumURLToolStripMenuItem"
        resources.ApplyResources(Me.AddCostumURLToolStripMenuItem, "AddCostumURLToolStripMenuItem")
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        resources.ApplyResources(Me.ToolStripSeparator16, "ToolStripSeparator16")
        '
        'EditBookmarksToolStripMenuItem
        '
        Me.EditBookmarksToolStripMenuItem.Name = "EditBookmarksToolStripMenuItem"
        resources.ApplyResources(Me.EditBookmarksToolStripMenuItem, "EditBookmarksToolStripMenuItem")
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewRSSToolStripMenuItem, Me.ToolStripSeparator2, Me.CheckUpdatesToolStripMenuItem1, Me.ToolStripSeparator17, Me.BlackListToolStripMenuItem, Me.ToolStripSeparator4, Me.EditAllowPopUpSitesListToolStripMenuItem, Me.ToolStripSeparator3, Me.MediaPlayerToolStripMenuItem1, Me.QuickPadToolStripMenuItem, Me.DownloadManagerToolStripMenuItem1, Me.CalculatorToolStripMenuItem, Me.AutoShutdownRestartToolStripMenuItem, Me.ChangeNameToolStripMenuItem, Me.ChangeAeroSkinToolStripMenuItem, Me.ToolStripSeparator18, Me.StartIn2PrivateBrowsingToolStripMenuItem1, Me.EditHistoryToolStripMenuItem, Me.ClearRecentHistoryToolStripMenuItem, Me.ToolStripSeparator19, Me.OptionsToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        resources.ApplyResources(Me.ToolsToolStripMenuItem, "ToolsToolStripMenuItem")
        '
        'ViewRSSToolStripMenuItem
        '
        Me.ViewRSSToolStripMenuItem.Name = "ViewRSSToolStripMenuItem"
        resources.ApplyResources(Me.ViewRSSToolStripMenuItem, "ViewRSSToolStripMenuItem")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'CheckUpdatesToolStripMenuItem1
        '
        Me.CheckUpdatesToolStripMenuItem1.Name = "CheckUpdatesToolStripMenuItem1"
        resources.ApplyResources(Me.CheckUpdatesToolStripMenuItem1, "CheckUpdatesToolStripMenuItem1")
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        resources.ApplyResources(Me.ToolStripSeparator17, "ToolStripSeparator17")
        '
        'BlackListToolStripMenuItem
        '
        Me.BlackListToolStripMenuItem.Name = "BlackListToolStripMenuItem"
        resources.ApplyResources(Me.BlackListToolStripMenuItem, "BlackListToolStripMenuItem")
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'EditAllowPopUpSitesListToolStripMenuItem
        '
        Me.EditAllowPopUpSitesListToolStripMenuItem.Name = "EditAllowPopUpSitesListToolStripMenuItem"
        resources.ApplyResources(Me.EditAllowPopUpSitesListToolStripMenuItem, "EditAllowPopUpSitesListToolStripMenuItem")
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'MediaPlayerToolStripMenuItem1
        '
        Me.MediaPlayerToolStripMenuItem1.Name = "MediaPlayerToolStripMenuItem1"
        resources.ApplyResources(Me.MediaPlayerToolStripMenuItem1, "MediaPlayerToolStripMenuItem1")
        '
        'QuickPadToolStripMenuItem
        '
        Me.QuickPadToolStripMenuItem.Name = "QuickPadToolStripMenuItem"
        resources.ApplyResources(Me.QuickPadToolStripMenuItem, "QuickPadToolStripMenuItem")
        '
        'DownloadManagerToolStripMenuItem1
        '
        Me.DownloadManagerToolStripMenuItem1.Name = "DownloadManagerToolStripMenuItem1"
        resources.ApplyResources(Me.DownloadManagerToolStripMenuItem1, "DownloadManagerToolStripMenuItem1")
        '
        'CalculatorToolStripMenuItem
        '
        Me.CalculatorToolStripMenuItem.Name = "CalculatorToolStripMenuItem"
        resources.ApplyResources(Me.CalculatorToolStripMenuItem, "CalculatorToolStripMenuItem")
        '
        'AutoShutdownRestartToolStripMenuItem
        '
        Me.AutoShutdownRestartToolStripMenuItem.Name = "AutoShutdownRestartToolStripMenuItem"
        resources.ApplyResources(Me.AutoShutdownRestartToolStripMenuItem, "AutoShutdownRestartToolStripMenuItem")
        '
        'ChangeNameToolStripMenuItem
        '
        Me.ChangeNameToolStripMenuItem.Name = "ChangeNameToolStripMenuItem"
        resources.ApplyResources(Me.ChangeNameToolStripMenuItem, "ChangeNameToolStripMenuItem")
        '
        'ChangeAeroSkinToolStripMenuItem
        '
        Me.ChangeAeroSkinToolStripMenuItem.Name = "ChangeAeroSkinToolStripMenuItem"
        resources.ApplyResources(Me.ChangeAeroSkinToolStripMenuItem, "ChangeAeroSkinToolStripMenuItem")
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        resources.ApplyResources(Me.ToolStripSeparator18, "ToolStripSeparator18")
        '
        'StartIn2PrivateBrowsingToolStripMenuItem1
        '
        Me.StartIn2PrivateBrowsingToolStripMenuItem1.Name = "StartIn2PrivateBrowsingToolStripMenuItem1"
        resources.ApplyResources(Me.StartIn2PrivateBrowsingToolStripMenuItem1, "StartIn2PrivateBrowsingToolStripMenuItem1")
        '
        'EditHistoryToolStripMenuItem
        '
        Me.EditHistoryToolStripMenuItem.Name = "EditHistoryToolStripMenuItem"
        resources.ApplyResources(Me.EditHistoryToolStripMenuItem, "EditHistoryToolStripMenuItem")
        '
        'ClearRecentHistoryToolStripMenuItem
        '
        Me.ClearRecentHistoryToolStripMenuItem.Name = "ClearRecentHistoryToolStripMenuItem"
        resources.ApplyResources(Me.ClearRecentHistoryToolStripMenuItem, "ClearRecentHistoryToolStripMenuItem")
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        resources.ApplyResources(Me.ToolStripSeparator19, "ToolStripSeparator19")
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        resources.ApplyResources(Me.OptionsToolStripMenuItem, "OptionsToolStripMenuItem")
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutIn2NetToolStripMenuItem, Me.ToolStripSeparator20, Me.OnlineSupportToolStripMenuItem, Me.ReportBugToolStripMenuItem1})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        resources.ApplyResources(Me.ToolStripMenuItem3, "ToolStripMenuItem3")
        '
        'AboutIn2NetToolStripMenuItem
        '
        Me.AboutIn2NetToolStripMenuItem.Name = "AboutIn2NetToolStripMenuItem"
        resources.ApplyResources(Me.AboutIn2NetToolStripMenuItem, "AboutIn2NetToolStripMenuItem")
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        resources.ApplyResources(Me.ToolStripSeparator20, "ToolStripSeparator20")
        '
        'OnlineSupportToolStripMenuItem
        '
        Me.OnlineSupportToolStripMenuItem.Name = "OnlineSupportToolStripMenuItem"
        resources.ApplyResources(Me.OnlineSupportToolStripMenuItem, "OnlineSupportToolStripMenuItem")
        '
        'ReportBugToolStripMenuItem1
        '
        Me.ReportBugToolStripMenuItem1.Name = "ReportBugToolStripMenuItem1"
        resources.ApplyResources(Me.ReportBugToolStripMenuItem1, "ReportBugToolStripMenuItem1")
        '
        'KryptonDropButton1
        '
        Me.KryptonDropButton1.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorStack
        Me.KryptonDropButton1.ContextMenuStrip = Me.ContextMenuStrip1
        resources.ApplyResources(Me.KryptonDropButton1, "KryptonDropButton1")
        Me.KryptonDropButton1.Name = "KryptonDropButton1"
        Me.KryptonDropButton1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        Me.KryptonDropButton1.Values.Text = resources.GetString("KryptonDropButton1.Values.Text")
        '
        'ContextMenuStrip1
        '
        resources.ApplyResources(Me.ContextMenuStrip1, "ContextMenuStrip1")
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToBookmarksToolStripMenuItem, Me.AddToSmartBookmarksToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'AddToBookmarksToolStripMenuItem
        '
        Me.AddToBookmarksToolStripMenuItem.Name = "AddToBookmarksToolStripMenuItem"
        resources.ApplyResources(Me.AddToBookmarksToolStripMenuItem, "AddToBookmarksToolStripMenuItem")
        '
        'AddToSmartBookmarksToolStripMenuItem
        '
        Me.AddToSmartBookmarksToolStripMenuItem.Name = "AddToSmartBookmarksToolStripMenuItem"
        resources.ApplyResources(Me.AddToSmartBookmarksToolStripMenuItem, "AddToSmartBookmarksToolStripMenuItem")
        '
        'KryptonButton2
        '
        resources.ApplyResources(Me.KryptonButton2, "KryptonButton2")
        Me.KryptonButton2.Name = "KryptonButton2"
        Me.KryptonButton2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        Me.KryptonButton2.Values.Text = resources.GetString("KryptonButton2.Values.Text")
        '
        'Buttonx3
        '
        resources.ApplyResources(Me.Buttonx3, "Buttonx3")
        Me.Buttonx3.Name = "Buttonx3"
        Me.Buttonx3.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        Me.Buttonx3.Values.Text = resources.GetString("Buttonx3.Values.Text")
        '
        'ButtonX2
        '
        resources.ApplyResources(Me.ButtonX2, "ButtonX2")
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        Me.ButtonX2.Values.Text = resources.GetString("ButtonX2.Values.Text")
        '
        'ButtonX1
        '
        resources.ApplyResources(Me.ButtonX1, "ButtonX1")
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        Me.ButtonX1.Values.Text = resources.GetString("ButtonX1.Values.Text")
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Name = "Label4"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.ButtonX4)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.StatusStrip3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.PictureBox3)
        Me.Panel1.Controls.Add(Me.PictureBox10)
        Me.Panel1.Controls.Add(Me.PictureBox95)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.KryptonDropButton1)
        Me.Panel1.Controls.Add(Me.ButtonX1)
        Me.Panel1.Controls.Add(Me.KryptonButton2)
        Me.Panel1.Controls.Add(Me.StatusStrip2)
        Me.Panel1.Controls.Add(Me.Buttonx3)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.ButtonX2)
        Me.Panel1.Controls.Add(Me.StatusStrip1)
        Me.Panel1.Name = "Panel1"
        '
        'ButtonX4
        '
        Me.ButtonX4.AccessibleRole = System.Windows.Forms.AccessibleRole.List
        Me.ButtonX4.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        resources.ApplyResources(Me.ButtonX4, "ButtonX4")
        Me.ButtonX4.ForeColor = System.Drawing.Color.Red
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(2)
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Name = "Label2"
        '
        'PictureBox3
        '
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'PictureBox10
        '
        resources.ApplyResources(Me.PictureBox10, "PictureBox10")
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.TabStop = False
        '
        'PictureBox95
        '
        resources.ApplyResources(Me.PictureBox95, "PictureBox95")
        Me.PictureBox95.Name = "PictureBox95"
        Me.PictureBox95.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = My.Resources.Resources.backgound
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Controls.Add(Me.ts)
        Me.Panel2.Name = "Panel2"
        '
        'TabControl1
        '
        Me.TabControl1.AllowCloseButton = False
        Me.TabControl1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.TabControl1.ButtonsBackColor = System.Drawing.SystemColors.Control
        Me.TabControl1.ButtonsBorderColor = System.Drawing.SystemColors.ControlDark
        Me.TabControl1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.TabControl1.CornerWidth = AC.ExtendedRenderer.Navigator.FlatTabControl.CornWidth.Tight
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.PreserveTabColor = False
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.StandardBackColor = System.Drawing.Color.WhiteSmoke
        Me.TabControl1.TabColorDefaultDark = System.Drawing.Color.Gainsboro
        Me.TabControl1.TabColorDefaultLight = System.Drawing.SystemColors.ControlLight
        Me.TabControl1.TabColorHotDark = System.Drawing.Color.LightGray
        Me.TabControl1.TabColorHotLight = System.Drawing.Color.Gainsboro
        Me.TabControl1.TabColorSelectedDark = System.Drawing.Color.Gainsboro
        Me.TabControl1.TabColorSelectedLight = System.Drawing.Color.WhiteSmoke
        Me.TabControl1.TabForeColor = System.Drawing.Color.Black
        Me.TabControl1.TabHotForeColor = System.Drawing.Color.DarkRed
        Me.TabControl1.UseExtendedLayout = False
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Image = My.Resources.Resources.backgound
        Me.Label1.Name = "Label1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.LemonChiffon
        Me.MenuStrip1.ContextMenuStrip = Me.ContextMenuStrip3
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PopUpWasBlockedToolStripMenuItem, Me.ToolStripMenuItem2})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'ContextMenuStrip3
        '
        resources.ApplyResources(Me.ContextMenuStrip3, "ContextMenuStrip3")
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AlwaysAllowPopUpsToolStripMenuItem})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip2"
        '
        'AlwaysAllowPopUpsToolStripMenuItem
        '
        Me.AlwaysAllowPopUpsToolStripMenuItem.Name = "AlwaysAllowPopUpsToolStripMenuItem"
        resources.ApplyResources(Me.AlwaysAllowPopUpsToolStripMenuItem, "AlwaysAllowPopUpsToolStripMenuItem")
        '
        'PopUpWasBlockedToolStripMenuItem
        '
        Me.PopUpWasBlockedToolStripMenuItem.BackColor = System.Drawing.Color.Transparent
        Me.PopUpWasBlockedToolStripMenuItem.ForeColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.PopUpWasBlockedToolStripMenuItem, "PopUpWasBlockedToolStripMenuItem")
        Me.PopUpWasBlockedToolStripMenuItem.Name = "PopUpWasBlockedToolStripMenuItem"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripMenuItem2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripMenuItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        Me.ToolStripMenuItem2.ForeColor = System.Drawing.Color.Red
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        '
        'Form7
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.Name = "Form7"
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.StatusStrip3.ResumeLayout(False)
        Me.StatusStrip3.PerformLayout()
        Me.ts.ResumeLayout(False)
        Me.ts.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
