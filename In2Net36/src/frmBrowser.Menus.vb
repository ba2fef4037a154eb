Imports Qios.DevSuite.Components
Partial Public Class frmBrowser
    Inherits System.Windows.Forms.Form

Private Sub SaveAllImagesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAllImagesToolStripMenuItem.Click
        ' Opens a new frmScrapeImages modally, so this tab waits until it closes.
        Dim FRM As New frmScrapeImages
        FRM.ShowDialog()
    End Sub

    Private Sub SecurityInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecurityInfoToolStripMenuItem.Click
        frmSecInfo.EncryptLevel.Text = wb.EncryptionLevel.ToString()
        frmSecInfo.ShowDialog()
    End Sub

    Private Sub PageSetupToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageSetupToolStripMenuItem1.Click
        ' The page-setup, print, preview and properties handlers all hand the dialog to wb, and
        ' each has a twin elsewhere in the menus that makes the same call.
        wb.ShowPageSetupDialog()
    End Sub

    Private Sub QuickPrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuickPrintToolStripMenuItem.Click
        wb.Print()
    End Sub

    Private Sub PrintPagePreviewToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPagePreviewToolStripMenuItem1.Click
        wb.ShowPrintPreviewDialog()
    End Sub

    Private Sub PrintToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem3.Click
        wb.ShowPrintDialog()
    End Sub

    Private Sub PageProprietesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageProprietesToolStripMenuItem.Click
        wb.ShowPropertiesDialog()
    End Sub

    Private Sub RightToLeftToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RightToLeftToolStripMenuItem.Click
        ' The two direction items act as a radio pair, so one is cleared whenever the other is
        ' checked; the direction itself is set on the loaded document, so it needs wb.Document to
        ' exist.
        RightToLeftToolStripMenuItem.Checked = True
        LeftToRightToolStripMenuItem.Checked = False
        wb.Document.RightToLeft = True

    End Sub

    Private Sub LeftToRightToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeftToRightToolStripMenuItem.Click
        RightToLeftToolStripMenuItem.Checked = False
        LeftToRightToolStripMenuItem.Checked = True
        wb.Document.RightToLeft = False
    End Sub

    Private Sub SaveImageAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveImageAsToolStripMenuItem.Click

        ' The download flow uses the default FrmDownload instance throughout. It fills the
        ' address, starts the download and shows the form, then suggests a file name and records
        ' the chosen path.
        Form1.MenuStrip1.Visible = False
        FrmDownload.txtfilename.Text = oElement.GetAttribute("src")
        FrmDownload.btn_download.PerformClick()
        FrmDownload.Show()
        FrmDownload.SaveFileDialog1.FileName = FrmDownload.txtfilename.Text.Split("/"c)(FrmDownload.txtfilename.Text.Split("/"c).Length - 1)
        FrmDownload.lblname.Text = "Name : " & FrmDownload.txtfilename.Text.Split("/"c)(FrmDownload.txtfilename.Text.Split("/"c).Length - 1)
        ' Whatever path the save dialog holds afterwards, including the suggested one if the user
        ' cancels, is copied into FrmDownload.loc.
        FrmDownload.SaveFileDialog1.ShowDialog()
        FrmDownload.loc.Text = FrmDownload.SaveFileDialog1.FileName
        MsgBox("If you change the file name don't forget the extension", MsgBoxStyle.Information, "In2Net 4")

    End Sub

    Private Sub ViewImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewImageToolStripMenuItem.Click
        ' Opens the image on its own through AppManager.AddTab with a fresh frmBrowser, rather
        ' than building the tab page by hand as the new-tab handler does.
        Dim b As New frmBrowser
        AppManager.AddTab(b, oElement.GetAttribute("src"))
    End Sub

    Private Sub CopyImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyImageToolStripMenuItem.Click
        ' The temporary PictureBox only carries the fetched image to the clipboard and is disposed
        ' right after the copy.
        Dim pic As New PictureBox
        AppManager.LoadWebImageToPictureBox(pic, oElement.GetAttribute("src"))
        Clipboard.SetImage(pic.Image)
        pic.Dispose()
    End Sub

    Private Sub ImageProprietesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImageProprietesToolStripMenuItem.Click
        ' frmProperties receives the element currently held in oElement and opens modeless, so the
        ' user can keep browsing while it is open.
        Dim FRM As New frmProperties
        FRM.obj = oElement
        FRM.Show()
    End Sub

    Private Sub OpenInNewTabToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenInNewTabToolStripMenuItem.Click
        ' The link target is read from the element's HREF attribute, which only an anchor under
        ' the pointer supplies, as the context menu shows the link items only for tag "A".
        Dim OPENTAB As New frmBrowser
        AppManager.AddTab(OPENTAB, oElement.GetAttribute("HREF"))
    End Sub

    Private Sub CopyLinkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyLinkToolStripMenuItem.Click
        Clipboard.SetText(oElement.GetAttribute("HREF"))
    End Sub


    Private Sub LinkProprietesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkProprietesToolStripMenuItem.Click
        Dim FRM As New frmProperties
        FRM.obj = oElement
        FRM.Show()
    End Sub

    ''' <summary>
    ''' Shows the image group only for IMG elements and the link group only for A elements. When
    ''' oElement is Nothing both groups keep whatever visibility they had the last time the menu
    ''' opened. Back and forward are enabled from wb's history in every case.
    ''' </summary>
    Private Sub brwsContext_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles brwsContext.Opening

        If Not IsNothing(oElement) Then
            If oElement.TagName = "IMG" Then
                ImageToolStripMenuItem.Visible = True
                ImageSeparator.Visible = True
            Else
                ImageToolStripMenuItem.Visible = False
                ImageSeparator.Visible = False
            End If

            If oElement.TagName = "A" Then
                LinkToolStripMenuItem.Visible = True
                LinkSeparator.Visible = True
            Else
                LinkToolStripMenuItem.Visible = False
                LinkSeparator.Visible = False
            End If

        End If

        GoBackToolStripMenuItem1.Enabled = wb.CanGoBack
        GoForwadToolStripMenuItem.Enabled = wb.CanGoForward
    End Sub

    Private Sub GoBackToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoBackToolStripMenuItem1.Click
        wb.GoBack()
    End Sub

    Private Sub GoForwadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoForwadToolStripMenuItem.Click
        wb.GoForward()
    End Sub

    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click
        wb.Refresh()
    End Sub

    Private Sub ShowRulerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowRulerToolStripMenuItem.Click
        ' Copies the raw DocumentText into Form2 and minimises this window before showing Form2
        ' modally; the page-source handler does the same but modeless.
        Form2.TextBox1.Text = wb.DocumentText
        Me.WindowState = FormWindowState.Minimized
        Form2.ShowDialog()

    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click

        ' ExecCommand acts on the current selection in the loaded document, so these need
        ' wb.Document to be present.
        wb.Document.ExecCommand("Copy", False, DBNull.Value)
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        wb.Document.ExecCommand("Paste", False, DBNull.Value)
    End Sub

    Private Sub ElementProprToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ElementProprToolStripMenuItem.Click
        Dim FRM As New frmProperties
        FRM.obj = oElement
        FRM.Show()
    End Sub

    Private Sub ComboBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox1.KeyDown
        ' KeyData includes modifier keys, so only a bare Enter navigates; Shift+Enter or
        ' Ctrl+Enter do nothing here.
        If e.KeyData = Keys.Enter Then
            wb.Navigate(ComboBox1.Text)
        End If

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Choosing the "Clear All History" entry empties both the saved history and the drop-down
        ' list.
        If (ComboBox1.Text = "Clear All History") Then
            My.Settings.History.Clear()
        End If
        If (ComboBox1.Text = "Clear All History") Then
            ComboBox1.Items.Clear()
        End If
        ' Any other selection is recorded in the saved history and the list, except in private
        ' mode.
        If Not in2private AndAlso ComboBox1.Text <> "Clear All History" Then
            My.Settings.History.Add(ComboBox1.Text)
            ComboBox1.Items.Add(ComboBox1.Text)
        End If

    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.TextChanged
        ' Editing the address reveals the go button and StatusStrip2, which wb_DocumentCompleted
        ' hides again once a page loads.
        ButtonX6.Visible = True
        StatusStrip2.Visible = True
        ComboBox1.ForeColor = Color.Black

    End Sub

    Private Sub GoBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoBack.Click
        wb.GoBack()
    End Sub

    Private Sub Goforward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Goforward.Click
        wb.GoForward()
    End Sub

    Private Sub Stopbrws_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stopbrws.Click
        wb.Stop()
    End Sub
    Private Sub Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Refresh.Click
        wb.Refresh()
    End Sub

    Private Sub AddTabToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddTabToolStripMenuItem.Click
        ' Builds a tab by hand. The new frmBrowser is never shown; its wb and Panel1 controls are
        ' moved onto a new QTabPage instead.
        Dim tb As New frmBrowser
        Dim newtb As New QTabPage()


        Form1.QRibbon1.Controls.Add(newtb)

        ' Make the new tabPage active. 
        Form1.QRibbon1.ActivateTabPage(newtb)
        ' The new tab starts from the New_Tab resource HTML rather than from a navigation.
        tb.wb.DocumentText = My.Resources.New_Tab

        tb.wb.Name = "In2Net 4"
        tb.wb.Dock = DockStyle.Fill
        ' Both adds target ActiveTabPage, so they rely on the activation just above having made
        ' newtb the active page.
        Form1.QRibbon1.ActiveTabPage.Controls.Add(tb.wb)
        Form1.QRibbon1.ActiveTabPage.Controls.Add(tb.Panel1)

        tb.ComboBox1.Items.AddRange(My.Settings.History.Cast(Of Object)().ToArray())


        tb.wb.ScriptErrorsSuppressed = True
    End Sub

    Private Sub ReToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReToolStripMenuItem.Click
        If Form1.QRibbon1.Controls.Count <> 1 Or 0 Then
            ' Disposes this tab's browser, then removes the ribbon's active page by its control
            ' index. The else branch asks before exiting the whole application.
            wb.Dispose()
            Form1.QRibbon1.Controls.RemoveAt(Form1.QRibbon1.ActiveTabPage.ControlIndex)
        Else
            If MsgBox("If you close this tab In2Net will close. Continue?", MsgBoxStyle.YesNo, "In2Net 4") = MsgBoxResult.Yes Then
                Application.Exit()
            End If
        End If

    End Sub

    Private Sub CloseWindowToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseWindowToolStripMenuItem.Click
        ' The flag on Form1 is set before Application.Restart, which closes the running
        ' application and starts it again.
        Form1.newWindow = True

        Application.Restart()

    End Sub

    Private Sub NewWindowToolStripMenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewWindowToolStripMenuItem1.Click
        Application.Exit()
    End Sub

    Private Sub GoBackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoBackToolStripMenuItem.Click
        wb.GoBack()
    End Sub

    Private Sub GoForwdToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoForwdToolStripMenuItem.Click
        wb.GoForward()
    End Sub

    Private Sub GoHomeToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoHomeToolStripMenuItem.Click
        wb.Navigate(My.Settings.Options2text2)
    End Sub

    Private Sub StopLoadThisPageToolStripMenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopLoadThisPageToolStripMenuItem1.Click
        wb.Stop()
    End Sub

    Private Sub ReloadThisPageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReloadThisPageToolStripMenuItem.Click
        wb.Refresh()
    End Sub

    Private Sub SavePageAsToolStripMenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavePageAsToolStripMenuItem1.Click
        wb.ShowSaveAsDialog()
    End Sub

    Private Sub PrintPagePreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPagePreviewToolStripMenuItem.Click
        wb.ShowPrintPreviewDialog()
    End Sub

    Private Sub QuickPrintToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuickPrintToolStripMenuItem1.Click
        wb.Print()
    End Sub

    Private Sub PrintToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem2.Click
        wb.ShowPrintDialog()
    End Sub

    Private Sub PagePropertiesToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PagePropertiesToolStripMenuItem.Click
        wb.ShowPropertiesDialog()
    End Sub

    Private Sub PageSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageSetupToolStripMenuItem.Click
        wb.ShowPageSetupDialog()
    End Sub

    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        Application.Exit()
    End Sub


    Private Sub PageSourceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageSourceToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Minimized
        Form2.TextBox1.Text = wb.DocumentText
        Form2.Show()
    End Sub

    Private Sub BookmarkThisPageToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BookmarkThisPageToolStripMenuItem.Click


        ' Bookmarking saves the absolute URL to the persisted bookmark list and shows it on
        ' Form1's bookmark bar, ts.
        My.Settings.Bookmarks_Menu.Add(wb.Url.AbsoluteUri)
        Form1.ts.Items.Add(wb.Url.AbsoluteUri)
    End Sub

    Private Sub AddCostumURLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddCostumURLToolStripMenuItem.Click
        Dim input As String = InputBox("What is the URL of the Website to add?", "  Add URL", "http://www.")
        If input <> Nothing Then
            My.Settings.Bookmarks_Menu.Add(input)
            Form1.tsBtnBookmarks.DropDownItems.Add(input)

            Form1.ts.Items.Add(input)

        End If
    End Sub

    Private Sub EditBookmarksToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditBookmarksToolStripMenuItem.Click

        frmFavorites.ShowDialog()
    End Sub

    Private Sub CheckUpdatesToolStripMenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckUpdatesToolStripMenuItem1.Click
        Form25.Show()
    End Sub

    Private Sub MediaPlayerToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MediaPlayerToolStripMenuItem1.Click
        ' The empty Catch discards any exception raised while opening the dialog, so a failure
        ' leaves the browser as it was without any message; the other tool and help dialogs use
        ' the same pattern.
        Try
            Form14.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub QuickPadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuickPadToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Minimized
        Try
            Form16.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DownloadManagerToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadManagerToolStripMenuItem1.Click
        FrmDownload.Show()
    End Sub

    Private Sub GoogleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoogleToolStripMenuItem.Click
        ' Each search handler puts the address-box text, URL-encoded, into the engine's query
        ' string and loads the result in this tab.
        wb.Navigate("http://www.google.com/search?hl=en&q=" & Uri.EscapeDataString(ComboBox1.Text) & "&btnG=Google+Search&meta=in2net40")
    End Sub

    Private Sub YahooToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YahooToolStripMenuItem.Click
        wb.Navigate("http://search.yahoo.com/search?p=" & Uri.EscapeDataString(ComboBox1.Text) & "&ei=UTF-8&fr=in2net40")
    End Sub

    Private Sub BingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BingToolStripMenuItem.Click
        wb.Navigate("http://www.bing.com/search?q=" & Uri.EscapeDataString(ComboBox1.Text) & "&go=&form=QBLH&filt=all=in2net40")
    End Sub

    Private Sub YoutubeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YoutubeToolStripMenuItem.Click
        wb.Navigate("http://www.youtube.com/results?search_query=" & Uri.EscapeDataString(ComboBox1.Text) & "&search_type=&aq=f=in2net40")
    End Sub

    Private Sub ViewRSSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewRSSToolStripMenuItem.Click
        frmRSS.Show()
    End Sub

    Private Sub SiteSecurityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SiteSecurityToolStripMenuItem.Click
        frmSecInfo.EncryptLevel.Text = wb.EncryptionLevel.ToString()
        frmSecInfo.ShowDialog()
    End Sub

    Private Sub feedimg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles feedimg.Click
        ' Opens frmDetectRSS modally with this form as owner; mnuFeeds opens it the same way.
        Dim x As New frmDetectRSS : x.ShowDialog(Me)
    End Sub

    Private Sub PictureBox2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        frmSecInfo.EncryptLevel.Text = wb.EncryptionLevel.ToString()
        frmSecInfo.ShowDialog()
    End Sub

    Private Sub WikipediaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WikipediaToolStripMenuItem.Click
        wb.Navigate("http://en.wikipedia.org/w/index.php?title=Special:Search&redirs=0&search=" & Uri.EscapeDataString(ComboBox1.Text) & "&fulltext=Search&ns0=1=in2net40")
    End Sub

    Private Sub AskcomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AskcomToolStripMenuItem.Click
        wb.Navigate("http://www.ask.com/web?qsrc=2417&o=312&l=in2net40=dir&q=" & Uri.EscapeDataString(ComboBox1.Text))
    End Sub

    Private Sub EbayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EbayToolStripMenuItem.Click
        wb.Navigate("http://shop.ebay.com/i.html?_nkw=" & Uri.EscapeDataString(ComboBox1.Text) & "&_sacat=0&_trksid=p3286.m270.l1313&_odkw=" & Uri.EscapeDataString(ComboBox1.Text) & "&_osacat=0=in2net40")
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Starts the system calculator minimised with focus, separate from the browser.
        Shell("calc.exe", AppWinStyle.MinimizedFocus)
    End Sub


    Private Sub AutoShutdownRestartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoShutdownRestartToolStripMenuItem.Click
        Try
            Form15.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub StartIn2PrivateBrowsingToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartIn2PrivateBrowsingToolStripMenuItem1.Click
        ' Toggles private mode on this tab and on Form1 together, shows or hides the PictureBox3
        ' indicator, and relabels the menu item to the opposite action.
        If in2private = False Then
            in2private = True
            Form1.in2private = True
            PictureBox3.Visible = True

            StartIn2PrivateBrowsingToolStripMenuItem1.Text = "Stop In2Private Browsing"
        Else
            in2private = False
            Form1.in2private = False
            PictureBox3.Visible = False
            StartIn2PrivateBrowsingToolStripMenuItem1.Text = "Start In2Private Browsing"
        End If

    End Sub

    Private Sub ClearRecentHistoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearRecentHistoryToolStripMenuItem.Click
        ' Clears the persisted history and this tab's drop-down list.
        My.Settings.History.Clear()
        ComboBox1.Items.Clear()

    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        Try
            Form11.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub AboutIn2NetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutIn2NetToolStripMenuItem.Click
        Try
            Form3.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OnlineSupportToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineSupportToolStripMenuItem.Click
        Try
            Form10.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ReportBugToolStripMenuItem1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportBugToolStripMenuItem1.Click
        Try
            Form4.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub AddToBookmarksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToBookmarksToolStripMenuItem.Click
        ' Same as bookmarking the page: the URL goes to the saved list and onto the bar ts; the
        ' smart-bookmark variant puts it in the tsBtnBookmarks drop-down instead.
        My.Settings.Bookmarks_Menu.Add(wb.Url.AbsoluteUri)

        Form1.ts.Items.Add(wb.Url.AbsoluteUri)
    End Sub

    Private Sub AddToSmartBookmarksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToSmartBookmarksToolStripMenuItem.Click
        My.Settings.Bookmarks_Menu.Add(wb.Url.AbsoluteUri)

        Form1.tsBtnBookmarks.DropDownItems.Add(wb.Url.AbsoluteUri)
    End Sub

    Private Sub ChangeNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeNameToolStripMenuItem.Click
        Form9.ShowDialog()
    End Sub


    Private Sub KryptonDropButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonDropButton1.Click
        My.Settings.Bookmarks_Menu.Add(wb.Url.AbsoluteUri)

        Form1.ts.Items.Add(wb.Url.AbsoluteUri)
    End Sub

    Private Sub ButtonX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX6.Click
        wb.Navigate(ComboBox1.Text)
    End Sub

    Private Sub ChangeAeroSkinToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeAeroSkinToolStripMenuItem.Click
        Form5.Label4.Visible = True
        Form5.ShowDialog()
    End Sub

    Private Sub ShowBookmarksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowBookmarksToolStripMenuItem.Click


        ' Shows or hides Form1's Panel2 and stores the new state in My.Settings.bkbar, keeping the
        ' menu check mark in step.
        If Form1.Panel2.Visible = True Then
            Form1.Panel2.Visible = False
            ShowBookmarksToolStripMenuItem.Checked = False
            My.Settings.bkbar = False
        Else
            Form1.Panel2.Visible = True
            ShowBookmarksToolStripMenuItem.Checked = True
            My.Settings.bkbar = True
        End If

    End Sub

    Private Sub mnuFeeds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeeds.Click
        Dim x As New frmDetectRSS : x.ShowDialog(Me)
    End Sub

    Private Sub EditHistoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditHistoryToolStripMenuItem.Click
        History.ShowDialog()
    End Sub

    Private Sub EditAllowPopUpSitesListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditAllowPopUpSitesListToolStripMenuItem.Click
        PopUp.ShowDialog()
    End Sub

    Private Sub ContextMenuStrip3_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuStrip3.ItemClicked
        ' Each item in this menu is an address added by wb_DocumentCompleted, so clicking one
        ' reloads that page in this tab.
        wb.Navigate(e.ClickedItem.Text)

    End Sub

    Private Sub wb_CanGoBackChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wb.CanGoBackChanged
        ' The button's Checked state is the opposite of CanGoBack, so it shows as checked while
        ' there is no history to go back to.
        If wb.CanGoBack = True Then
            GoBack.Checked = False
        Else
            GoBack.Checked = True
        End If
    End Sub

    Private Sub wb_CanGoForwardChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wb.CanGoForwardChanged
        ' Same inverse mapping for the forward button: checked when CanGoForward is False.
        If wb.CanGoForward = True Then
            Goforward.Checked = False
        Else
            Goforward.Checked = True
        End If

    End Sub

    Private Sub wb_DocumentCompleted(ByVal sender As Object, ByVal e As WebBrowserDocumentCompletedEventArgs) Handles wb.DocumentCompleted
        ' On Error Resume Next makes every failing step below be skipped while the rest still
        ' runs, e.g. a page with no domain still gets its history entry and address-box styling.
        On Error Resume Next
        oDoc = wb.Document
        ' Refreshes oElement from the stored point, which the image, link and properties handlers
        ' later read.
        oElement = oDoc.GetElementFromPoint(Mpoint)
        Call DetectFeeds()

        If Not wb.Url.AbsoluteUri.Contains("browserhome.example") Then
            CType(wb.Parent, QTabPage).Icon = AppManager.GetFavIcon(wb.Document.Domain & "/favicon.ico")
        Else
            CType(wb.Parent, QTabPage).Icon = My.Resources.In2Net_3_8
        End If
        If Not in2private Then
            My.Settings.History.Add(wb.Url.AbsoluteUri)
            ComboBox1.Items.Add(wb.Url.AbsoluteUri)
        End If

        ' This drop-down list is filled in private mode as well, because only the history lines
        ' above check in2private.
        ContextMenuStrip3.Items.Add(wb.Url.AbsoluteUri)
        If (wb.DocumentTitle.Contains("Internet Explorer:")) Then
            ' Assigning DocumentText loads the txt resource in place of the page, and the new
            ' document raises this handler again.
            wb.DocumentText = My.Resources.txt
        End If

        ' Setting the text raises ComboBox1_TextChanged whenever the address differs, which shows
        ' the go button and StatusStrip2, so they are hidden after it.
        ComboBox1.Text = wb.Url.ToString
        StatusStrip2.Visible = False
        ButtonX6.Visible = False
        If ComboBox1.Text.StartsWith("http://") Then
            ComboBox1.ForeColor = Color.Black
            ComboBox1.BackColor = Color.White


        End If
        ' Only https addresses keep the green text and lock image. Every other address, http
        ' included, ends with SteelBlue text, the warning image and a modal warning dialog, and
        ' every page ends on an Ivory background because that assignment runs last.
        If ComboBox1.Text.StartsWith("https://") Then
            ComboBox1.ForeColor = Color.Green

            PictureBox2.Image = My.Resources.ssl_lock_icon

        Else

            ComboBox1.ForeColor = Color.SteelBlue
            PictureBox2.Image = My.Resources.warning
            warning.ShowDialog()
        End If

        ComboBox1.BackColor = Color.Ivory

    End Sub

    Private Sub wb_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wb.DocumentTitleChanged

        ' Titles the ribbon tab page that holds this browser with its document title.
        wb.Parent.Text = wb.DocumentTitle

    End Sub

    Private Sub wb_EncryptionLevelChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wb.EncryptionLevelChanged
        ' Any encryption-level change shows the open-lock image whatever the new level is;
        ' wb_DocumentCompleted also sets this image, by the address scheme.
        PictureBox2.Image = My.Resources.LockOpen.ToBitmap()

    End Sub

    Private Sub wb_NewWindow(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles wb.NewWindow
        ' A pop-up opens only when this page's domain contains an entry of the allowed list;
        ' otherwise it is cancelled and Form1 shows its pop-up notice.
        e.Cancel = True
        For Each Lst In My.Settings.PopUp
            If wb.Document.Domain.Contains(Lst) Then e.Cancel = False
        Next
        Form1.MenuStrip1.Visible = e.Cancel
    End Sub

End Class
