<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.EventLog1 = New System.Diagnostics.EventLog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.bgLogo = New System.ComponentModel.BackgroundWorker()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ts = New System.Windows.Forms.ToolStrip()
        Me.tsBtnBookmarks = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsMnuAddBookmarks = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsMnuRemove = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsMnuManualAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsMnuManualLoad = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsMnuAutoLoadBookmarks = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsMnuOpenNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripDropDownButton6 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripDropDownButton7 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripDropDownButton8 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripDropDownButton9 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripDropDownButton10 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripDropDownButton12 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip()
        Me.AddToBookmarksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToSmartBookmarksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Timer1 = New System.Windows.Forms.Timer()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip()
        Me.AlwaisAllowPuPupsForThisSiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.HttpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PopUpWasBlockedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip3 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripDropDownButton4 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripDropDownButton5 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip()
        Me.ReloadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.DuplicateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewIn2PrivateTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseAllTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QRibbon1 = New Qios.DevSuite.Components.QTabControl()
        Me.QShape1 = New Qios.DevSuite.Components.QShape()
        Me.ts.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.StatusStrip3.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'EventLog1
        '
        Me.EventLog1.SynchronizingObject = Me
        '
        'ColorDialog1
        '
        Me.ColorDialog1.AnyColor = True
        Me.ColorDialog1.FullOpen = True
        Me.ColorDialog1.ShowHelp = True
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
        'ts
        '
        resources.ApplyResources(Me.ts, "ts")
        Me.ts.BackColor = System.Drawing.Color.Transparent
        Me.ts.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsBtnBookmarks, Me.ToolStripButton1, Me.ToolStripLabel1, Me.ToolStripDropDownButton1, Me.ToolStripLabel3, Me.ToolStripDropDownButton3, Me.ToolStripLabel4, Me.ToolStripDropDownButton6, Me.ToolStripLabel2, Me.ToolStripDropDownButton7, Me.ToolStripLabel5, Me.ToolStripDropDownButton8, Me.ToolStripLabel6, Me.ToolStripDropDownButton9, Me.ToolStripLabel7, Me.ToolStripDropDownButton10, Me.ToolStripLabel9, Me.ToolStripDropDownButton12, Me.ToolStripLabel8})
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
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        resources.ApplyResources(Me.ToolStripLabel9, "ToolStripLabel9")
        '
        'ToolStripDropDownButton12
        '
        Me.ToolStripDropDownButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.ToolStripDropDownButton12, "ToolStripDropDownButton12")
        Me.ToolStripDropDownButton12.Name = "ToolStripDropDownButton12"
        Me.ToolStripDropDownButton12.ShowDropDownArrow = False
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        resources.ApplyResources(Me.ToolStripLabel8, "ToolStripLabel8")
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
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1
        '
        'Panel2
        '
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Controls.Add(Me.MenuStrip1)
        Me.Panel2.Controls.Add(Me.StatusStrip3)
        Me.Panel2.Controls.Add(Me.ts)
        Me.Panel2.Name = "Panel2"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Info
        Me.MenuStrip1.ContextMenuStrip = Me.ContextMenuStrip3
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PopUpWasBlockedToolStripMenuItem, Me.ToolStripMenuItem2})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        '
        'ContextMenuStrip3
        '
        resources.ApplyResources(Me.ContextMenuStrip3, "ContextMenuStrip3")
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AlwaisAllowPuPupsForThisSiteToolStripMenuItem, Me.ToolStripSeparator2, Me.HttpToolStripMenuItem})
        Me.ContextMenuStrip3.MaximumSize = New System.Drawing.Size(347, 0)
        Me.ContextMenuStrip3.Name = "ContextMenuStrip2"
        '
        'AlwaisAllowPuPupsForThisSiteToolStripMenuItem
        '
        Me.AlwaisAllowPuPupsForThisSiteToolStripMenuItem.Name = "AlwaisAllowPuPupsForThisSiteToolStripMenuItem"
        resources.ApplyResources(Me.AlwaisAllowPuPupsForThisSiteToolStripMenuItem, "AlwaisAllowPuPupsForThisSiteToolStripMenuItem")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'HttpToolStripMenuItem
        '
        resources.ApplyResources(Me.HttpToolStripMenuItem, "HttpToolStripMenuItem")
        Me.HttpToolStripMenuItem.Name = "HttpToolStripMenuItem"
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
        'ContextMenuStrip2
        '
        resources.ApplyResources(Me.ContextMenuStrip2, "ContextMenuStrip2")
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReloadToolStripMenuItem, Me.ToolStripSeparator6, Me.DuplicateToolStripMenuItem, Me.NewTabToolStripMenuItem, Me.NewIn2PrivateTabToolStripMenuItem, Me.ToolStripSeparator1, Me.CloseTabToolStripMenuItem, Me.CloseAllTabToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        '
        'ReloadToolStripMenuItem
        '
        Me.ReloadToolStripMenuItem.Name = "ReloadToolStripMenuItem"
        resources.ApplyResources(Me.ReloadToolStripMenuItem, "ReloadToolStripMenuItem")
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
        '
        'DuplicateToolStripMenuItem
        '
        Me.DuplicateToolStripMenuItem.Name = "DuplicateToolStripMenuItem"
        resources.ApplyResources(Me.DuplicateToolStripMenuItem, "DuplicateToolStripMenuItem")
        '
        'NewTabToolStripMenuItem
        '
        Me.NewTabToolStripMenuItem.Name = "NewTabToolStripMenuItem"
        resources.ApplyResources(Me.NewTabToolStripMenuItem, "NewTabToolStripMenuItem")
        '
        'NewIn2PrivateTabToolStripMenuItem
        '
        Me.NewIn2PrivateTabToolStripMenuItem.Name = "NewIn2PrivateTabToolStripMenuItem"
        resources.ApplyResources(Me.NewIn2PrivateTabToolStripMenuItem, "NewIn2PrivateTabToolStripMenuItem")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'CloseTabToolStripMenuItem
        '
        Me.CloseTabToolStripMenuItem.Name = "CloseTabToolStripMenuItem"
        resources.ApplyResources(Me.CloseTabToolStripMenuItem, "CloseTabToolStripMenuItem")
        '
        'CloseAllTabToolStripMenuItem
        '
        Me.CloseAllTabToolStripMenuItem.Name = "CloseAllTabToolStripMenuItem"
        resources.ApplyResources(Me.CloseAllTabToolStripMenuItem, "CloseAllTabToolStripMenuItem")
        '
        'QRibbon1
        '
        Me.QRibbon1.AllowDrag = True
        Me.QRibbon1.AllowDrop = True
        Me.QRibbon1.AllowExternalDrag = True
        Me.QRibbon1.AllowExternalDrop = True
        Me.QRibbon1.Appearance.BackgroundStyle = Qios.DevSuite.Components.QColorStyle.Solid
        Me.QRibbon1.Appearance.ShowBorderBottom = False
        Me.QRibbon1.Appearance.ShowBorderLeft = False
        Me.QRibbon1.Appearance.ShowBorderRight = False
        Me.QRibbon1.Appearance.ShowBorders = False
        Me.QRibbon1.Appearance.ShowBorderTop = False
        Me.QRibbon1.ColorScheme.TabButtonActiveBackground1.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.QRibbon1.ColorScheme.TabButtonActiveBackground2.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.QRibbon1.ColorScheme.TabButtonActiveText.SetColor("VistaBlack", System.Drawing.SystemColors.Desktop, False)
        Me.QRibbon1.ColorScheme.TabButtonHotBackground1.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.QRibbon1.ColorScheme.TabButtonHotBackground2.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.QRibbon1.ColorScheme.TabButtonHotBorder.SetColor("VistaBlack", System.Drawing.Color.Transparent, False)
        Me.QRibbon1.ColorScheme.TabButtonHotText.SetColor("VistaBlack", System.Drawing.SystemColors.Desktop, False)
        Me.QRibbon1.ColorScheme.TabButtonText.SetColor("VistaBlack", System.Drawing.SystemColors.Desktop, False)
        Me.QRibbon1.ColorScheme.TabButtonTextDisabled.SetColor("VistaBlack", System.Drawing.SystemColors.Desktop, False)
        Me.QRibbon1.ColorScheme.TabControlBackground1.SetColor("VistaBlack", System.Drawing.Color.Transparent, False)
        Me.QRibbon1.ColorScheme.TabControlBackground2.SetColor("VistaBlack", System.Drawing.Color.Transparent, False)
        Me.QRibbon1.ColorScheme.TabControlBorder.SetColor("VistaBlack", System.Drawing.Color.Transparent, False)
        Me.QRibbon1.ColorScheme.TabControlContentBorder.SetColor("VistaBlack", System.Drawing.Color.Transparent, False)
        Me.QRibbon1.ColorScheme.TabControlDropIndicatorBorder.SetColor("VistaBlack", System.Drawing.Color.Blue, False)
        Me.QRibbon1.ColorScheme.TabStripBackground1.SetColor("VistaBlack", System.Drawing.Color.Transparent, False)
        Me.QRibbon1.ColorScheme.TabStripBackground2.SetColor("VistaBlack", System.Drawing.Color.Transparent, False)
        Me.QRibbon1.ColorScheme.TabStripNavigationAreaBackground1.SetColor("VistaBlack", System.Drawing.Color.Transparent, False)
        Me.QRibbon1.ColorScheme.TabStripNavigationAreaBackground2.SetColor("VistaBlack", System.Drawing.Color.Transparent, False)
        Me.QRibbon1.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.SystemColors.Desktop, False)
        Me.QRibbon1.Configuration.ContentAppearance.ShadeClipToShapeBounds = True
        Me.QRibbon1.Configuration.ContentAppearance.ShadeVisible = True
        Me.QRibbon1.Configuration.ContentAppearance.Shape = New Qios.DevSuite.Components.QShape(Qios.DevSuite.Components.QBaseShapeType.Rectangle)
        Me.QRibbon1.ContextMenuStrip = Me.ContextMenuStrip2
        resources.ApplyResources(Me.QRibbon1, "QRibbon1")
        Me.QRibbon1.Name = "QRibbon1"
        Me.QRibbon1.PersistGuid = New System.Guid("687ea212-40cf-474f-b5c7-d3609432eb15")
        Me.QRibbon1.TabStripLeftConfiguration.Appearance.Shape = New Qios.DevSuite.Components.QShape(Qios.DevSuite.Components.QBaseShapeType.None)
        Me.QRibbon1.TabStripLeftConfiguration.FontStyleActive = New Qios.DevSuite.Components.QFontStyle(False, False, False, False)
        Me.QRibbon1.TabStripLeftConfiguration.FontStyleHot = New Qios.DevSuite.Components.QFontStyle(False, False, False, False)
        Me.QRibbon1.TabStripTopConfiguration.Appearance.BackgroundStyle = Qios.DevSuite.Components.QColorStyle.Solid
        Me.QRibbon1.TabStripTopConfiguration.Appearance.GradientAngle = 60
        Me.QRibbon1.TabStripTopConfiguration.Appearance.Shape = New Qios.DevSuite.Components.QShape(Qios.DevSuite.Components.QBaseShapeType.None)
        Me.QRibbon1.TabStripTopConfiguration.ButtonAreaClip = True
        Me.QRibbon1.TabStripTopConfiguration.ButtonAreaMargin = New Qios.DevSuite.Components.QMargin(0, 0, 0, 0)
        Me.QRibbon1.TabStripTopConfiguration.ButtonConfiguration.Appearance.BackgroundStyle = Qios.DevSuite.Components.QColorStyle.Solid
        Me.QRibbon1.TabStripTopConfiguration.ButtonConfiguration.Appearance.MetallicDirection = Qios.DevSuite.Components.QMetallicAppearanceDirection.Down
        Me.QRibbon1.TabStripTopConfiguration.ButtonConfiguration.Appearance.MetallicFarIntensity = 100
        Me.QRibbon1.TabStripTopConfiguration.ButtonConfiguration.Appearance.MetallicInnerGlowWidth = 100
        Me.QRibbon1.TabStripTopConfiguration.ButtonConfiguration.Appearance.MetallicNearIntensity = 100
        Me.QRibbon1.TabStripTopConfiguration.ButtonConfiguration.Appearance.MetallicOffset = 100
        Me.QRibbon1.TabStripTopConfiguration.ButtonConfiguration.Appearance.MetallicShineIntensity = 100
        Me.QRibbon1.TabStripTopConfiguration.ButtonConfiguration.Appearance.ShadeClipMargin = New Qios.DevSuite.Components.QMargin(5, 0, 0, 5)
        Me.QRibbon1.TabStripTopConfiguration.ButtonConfiguration.Appearance.ShadeVisible = True
        Me.QRibbon1.TabStripTopConfiguration.ButtonConfiguration.Appearance.Shape = Me.QShape1
        Me.QRibbon1.TabStripTopConfiguration.ButtonConfiguration.AppearanceHot.BorderWidth = 2
        Me.QRibbon1.TabStripTopConfiguration.ButtonConfiguration.AppearanceHot.GradientAngle = 60
        Me.QRibbon1.TabStripTopConfiguration.ButtonConfiguration.IconSize = New System.Drawing.Size(14, 14)
        Me.QRibbon1.TabStripTopConfiguration.ButtonConfiguration.Padding = New Qios.DevSuite.Components.QPadding(20, 4, 1, 20)
        Me.QRibbon1.TabStripTopConfiguration.ButtonConfiguration.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.QRibbon1.TabStripTopConfiguration.ButtonSpacing = -23
        Me.QRibbon1.TabStripTopConfiguration.CloseButtonVisible = True
        Me.QRibbon1.TabStripTopConfiguration.CloseMask = CType(resources.GetObject("QRibbon1.TabStripTopConfiguration.CloseMask"), System.Drawing.Image)
        Me.QRibbon1.TabStripTopConfiguration.FontStyleActive = New Qios.DevSuite.Components.QFontStyle(False, False, False, False)
        Me.QRibbon1.TabStripTopConfiguration.FontStyleHot = New Qios.DevSuite.Components.QFontStyle(False, False, False, False)
        Me.QRibbon1.TabStripTopConfiguration.NavigationAreaAppearance.BackgroundStyle = Qios.DevSuite.Components.QColorStyle.Solid
        Me.QRibbon1.TabStripTopConfiguration.NavigationAreaAppearance.Shape = New Qios.DevSuite.Components.QShape(Qios.DevSuite.Components.QBaseShapeType.Line)
        Me.QRibbon1.TabStripTopConfiguration.NavigationButtonHotAppearance.BackgroundStyle = Qios.DevSuite.Components.QColorStyle.Solid
        Me.QRibbon1.TabStripTopConfiguration.NavigationButtonHotAppearance.GradientAngle = 60
        Me.QRibbon1.TabStripTopConfiguration.NavigationButtonHotAppearance.ShowBorderBottom = False
        Me.QRibbon1.TabStripTopConfiguration.NavigationButtonHotAppearance.ShowBorderLeft = False
        Me.QRibbon1.TabStripTopConfiguration.NavigationButtonHotAppearance.ShowBorderRight = False
        Me.QRibbon1.TabStripTopConfiguration.NavigationButtonHotAppearance.ShowBorders = False
        Me.QRibbon1.TabStripTopConfiguration.NavigationButtonHotAppearance.ShowBorderTop = False
        Me.QRibbon1.TabStripTopConfiguration.ScrollBehavior = Qios.DevSuite.Components.QTabStripScrollBehaviors.ScrollButtons
        Me.QRibbon1.TabStripTopConfiguration.ScrollLeftMask = CType(resources.GetObject("QRibbon1.TabStripTopConfiguration.ScrollLeftMask"), System.Drawing.Image)
        Me.QRibbon1.TabStripTopConfiguration.ScrollRightMask = CType(resources.GetObject("QRibbon1.TabStripTopConfiguration.ScrollRightMask"), System.Drawing.Image)
        Me.QRibbon1.TabStripTopConfiguration.SizeBehavior = Qios.DevSuite.Components.QTabStripSizeBehaviors.Distibuted
        Me.QRibbon1.TabStripTopConfiguration.StripVisibleWithoutButtons = True
        Me.QRibbon1.WrapTabAround = True
        '
        'QShape1
        '
        Me.QShape1.BaseShapeType = Qios.DevSuite.Components.QBaseShapeType.None
        Me.QShape1.Items.Add(New Qios.DevSuite.Components.QShapeItem(0!, 20.0!, 15.0!, 17.0!, 5.0!, 9.0!, System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left, True))
        Me.QShape1.Items.Add(New Qios.DevSuite.Components.QShapeItem(15.0!, 2.0!, System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left, True))
        Me.QShape1.Items.Add(New Qios.DevSuite.Components.QShapeItem(85.0!, 2.0!, 95.0!, 9.0!, 85.0!, 17.0!, System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right, True))
        Me.QShape1.Items.Add(New Qios.DevSuite.Components.QShapeItem(100.0!, 20.0!, System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, True))
        '
        'Form1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.QRibbon1)
        Me.Controls.Add(Me.Panel2)
        Me.DoubleBuffered = True
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.Name = "Form1"
        Me.ts.ResumeLayout(False)
        Me.ts.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.StatusStrip3.ResumeLayout(False)
        Me.StatusStrip3.PerformLayout()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EventLog1 As System.Diagnostics.EventLog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents bgLogo As System.ComponentModel.BackgroundWorker
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ts As System.Windows.Forms.ToolStrip
    Friend WithEvents tsBtnBookmarks As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsMnuAddBookmarks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsMnuRemove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsMnuManualAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsMnuManualLoad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsMnuAutoLoadBookmarks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsMnuOpenNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripDropDownButton3 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripDropDownButton6 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripDropDownButton7 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripDropDownButton8 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripDropDownButton9 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripDropDownButton10 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddToBookmarksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddToSmartBookmarksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripDropDownButton12 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripLabel8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ReloadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NewTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DuplicateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseAllTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewIn2PrivateTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents QRibbon1 As Qios.DevSuite.Components.QTabControl
    Friend WithEvents QShape1 As Qios.DevSuite.Components.QShape
    Friend WithEvents StatusStrip3 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripDropDownButton4 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripDropDownButton5 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents PopUpWasBlockedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AlwaisAllowPuPupsForThisSiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HttpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel9 As System.Windows.Forms.ToolStripLabel

End Class
