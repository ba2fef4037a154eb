Imports System.IO
Imports System.Net
Partial Public Class Form7
    Inherits System.Windows.Forms.Form

    Private Sub CloseWindowToolStripMenuItem_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseWindowToolStripMenuItem.Click
        ' Wscript resolves the script name against the process's current working directory, not
        ' the folder of this executable.
        Try
            Shell("Wscript.exe window.vbs", AppWinStyle.MinimizedFocus)
        Catch f As System.IO.FileNotFoundException
            MessageBox.Show("The In2Net 3.8 new window is not found in this drive.", Text, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub NewWindowToolStripMenuItem1_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewWindowToolStripMenuItem1.Click
        ' Closes only this form. Application.Exit further down is what ends the whole program.
        Me.Close()

    End Sub

    Private Sub GoBackToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GoBackToolStripMenuItem.Click
        ' Like the other page commands here, this treats the first control of the selected tab
        ' page as its WebBrowser, which is the layout opened() builds.
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).GoBack()

    End Sub

    Private Sub GoForwdToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GoForwdToolStripMenuItem.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).GoForward()

    End Sub

    Private Sub GoHomeToolStripMenuItem_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles GoHomeToolStripMenuItem.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).GoHome()

    End Sub

    Private Sub StopLoadThisPageToolStripMenuItem1_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles StopLoadThisPageToolStripMenuItem1.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Stop()

    End Sub

    Private Sub ReloadThisPageToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReloadThisPageToolStripMenuItem.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Refresh()
    End Sub

    Private Sub SavePageAsToolStripMenuItem1_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles SavePageAsToolStripMenuItem1.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ShowSaveAsDialog()

    End Sub

    Private Sub PrintPagePreviewToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintPagePreviewToolStripMenuItem.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ShowPrintPreviewDialog()

    End Sub

    Private Sub QuickPrintToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles QuickPrintToolStripMenuItem1.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Print()

    End Sub

    Private Sub PrintToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem2.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ShowPrintDialog()

    End Sub

    Private Sub PagePropertiesToolStripMenuItem_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PagePropertiesToolStripMenuItem.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ShowPropertiesDialog()

    End Sub

    Private Sub PageSetupToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageSetupToolStripMenuItem.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ShowPageSetupDialog()

    End Sub

    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        ' Closes every open form and stops the message loop, including windows hidden rather than
        ' closed.
        Application.Exit()

    End Sub

    Private Sub PageSourceToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageSourceToolStripMenuItem.Click
        ' The source is copied once into Form2 before it is shown. Form2 is modeless, so later
        ' navigation in the tab does not refresh that text.
        Form2.TextBox1.Text = CType(TabControl1.SelectedTab.Controls(0), WebBrowser).DocumentText
        Form2.Show()
    End Sub

    Private Sub BookmarkThisPageToolStripMenuItem_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles BookmarkThisPageToolStripMenuItem.Click
        ' The URL is stored in the persisted settings collection and also added as a bookmarks-bar
        ' button. Add does not check for duplicates, so bookmarking the same page twice gives two
        ' entries. This needs a loaded page, because Url is read without a check.
        My.Settings.Bookmarks_Menu.Add(CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Url.AbsoluteUri)
        ts.Items.Add(CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Url.AbsoluteUri)

    End Sub

    Private Sub AddCostumURLToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddCostumURLToolStripMenuItem.Click
        ' The default text is offered pre-filled. If the user clicks OK without editing it, that
        ' partial address is saved as typed.
        Dim url As String = InputBox("What is the URL of the Website to add?", "  Add URL", "http://www.")

        ' InputBox returns an empty string on Cancel. In VB an empty string equals Nothing, so
        ' both Cancel and an empty entry skip the add.
        If url <> Nothing Then
            ' Unlike the page-bookmark commands, a typed URL goes to the settings list, the
            ' drop-down and the bar.
            My.Settings.Bookmarks_Menu.Add(url)
            tsBtnBookmarks.DropDownItems.Add(url)
            ts.Items.Add(url)
        End If

    End Sub

    Private Sub EditBookmarksToolStripMenuItem_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditBookmarksToolStripMenuItem.Click
        frmFavorites.ShowDialog()
    End Sub

    Private Sub CheckUpdatesToolStripMenuItem1_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckUpdatesToolStripMenuItem1.Click
        Form25.ShowDialog()
    End Sub

    Private Sub MediaPlayerToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MediaPlayerToolStripMenuItem1.Click
        Try
            ' The helper dialogs open modally on their default form instances. Any exception from
            ' them is discarded here, so a failing tool simply does not appear.
            Form14.ShowDialog()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub QuickPadToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles QuickPadToolStripMenuItem.Click
        Try
            Form16.ShowDialog()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub DownloadManagerToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DownloadManagerToolStripMenuItem1.Click
        Try
            FrmDownload.ShowDialog()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Runs the system calculator through the shell search path, started minimized with focus.
        Shell("calc.exe", AppWinStyle.MinimizedFocus)

    End Sub

    Private Sub AutoShutdownRestartToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AutoShutdownRestartToolStripMenuItem.Click
        Try
            Form15.ShowDialog()
        Catch ex As Exception

        End Try

    End Sub


    Private Sub StartIn2PrivateBrowsingToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartIn2PrivateBrowsingToolStripMenuItem1.Click
        ' This window is only hidden, so its tabs and browsers stay alive while the other form is
        ' shown.
        Me.Hide()
        Form1.Show()
    End Sub
    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        Try
            Form11.ShowDialog()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub AboutIn2NetToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutIn2NetToolStripMenuItem.Click
        Try
            Form3.ShowDialog()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub OnlineSupportToolStripMenuItem_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles OnlineSupportToolStripMenuItem.Click
        Try
            Form10.ShowDialog()
        Catch ex As Exception

        End Try


    End Sub

    Private Sub ReportBugToolStripMenuItem1_Click_2(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportBugToolStripMenuItem1.Click
        Try
            Form4.ShowDialog()
        Catch ex As Exception

        End Try


    End Sub



    Private Sub AddToBookmarksToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddToBookmarksToolStripMenuItem.Click
        ' Same storage as the page-bookmark command above: settings plus the bookmarks bar, but
        ' not the drop-down.
        My.Settings.Bookmarks_Menu.Add(CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Url.AbsoluteUri)
        ts.Items.Add(CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Url.AbsoluteUri)

    End Sub

    Private Sub AddToSmartBookmarksToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddToSmartBookmarksToolStripMenuItem.Click
        ' Adds to the drop-down list instead of the bar. The settings collection is shared with
        ' the bar, so on the next load with favorites enabled the URL appears in both places.
        My.Settings.Bookmarks_Menu.Add(CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Url.AbsoluteUri)
        tsBtnBookmarks.DropDownItems.Add(CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Url.AbsoluteUri)

    End Sub



    Private Sub ChangeSkinToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ChangeNameToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChangeNameToolStripMenuItem.Click
        Form9.ShowDialog()
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).GoBack()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).GoForward()
    End Sub

    Private Sub Buttonx3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Buttonx3.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Stop()
    End Sub

    Private Sub KryptonButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonButton2.Click
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Refresh()
    End Sub

    Private Sub KryptonDropButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonDropButton1.Click
        My.Settings.Bookmarks_Menu.Add(CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Url.AbsoluteUri)
        ts.Items.Add(CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Url.AbsoluteUri)

    End Sub

    Private Sub PictureBox10_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox10.Click
        ' Navigates to whatever the address box holds. After a tab switch that text begins with
        ' the padding spaces added in TabControl1_SelectedIndexChanged.
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate(ComboBox1.Text)
    End Sub

    Private Sub ChangeAeroSkinToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChangeAeroSkinToolStripMenuItem.Click
        ' Label4 is made visible on Form5 before the modal dialog opens, so the label shows while
        ' this form is the caller.
        Form5.Label4.Visible = True
        Form5.ShowDialog()
    End Sub

    Private Sub ShowBookmarksBarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowBookmarksBarToolStripMenuItem.Click
        ' Toggles the bar and stores the state in the bkbar setting, which opened() reads to
        ' restore the bar's visibility and check mark.
        If Panel2.Visible = True Then
            Panel2.Visible = False
            ShowBookmarksBarToolStripMenuItem.Checked = False
            My.Settings.bkbar = False
        Else
            Panel2.Visible = True
            ShowBookmarksBarToolStripMenuItem.Checked = True
            My.Settings.bkbar = True

        End If
    End Sub


    Private Sub BlackListToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BlackListToolStripMenuItem.Click
        BlackList.ShowDialog()

    End Sub

    Private Sub EditHistoryToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditHistoryToolStripMenuItem.Click
        History.ShowDialog()

    End Sub
    ''' <summary>
    ''' Sets up the window, not the constructor. Each call also adds another tab and advances
    ''' tabCount.
    ''' </summary>
    Public Sub opened()


        ' With the aero setting False, the DWM frame is extended into the client area. The top
        ' edge is 47 pixels, against 2 on each other side, so the glass covers the area under the
        ' title bar. Otherwise the panel and label are repainted in flat light colors.
        If My.Settings.aero = False Then
            Dim margins As MARGINS
            margins.cxLeftWidth = 2
            margins.cxRightWidth = 2
            margins.cyTopHeight = 47
            margins.cyBottomHeight = 2
            ' The returned status is kept in a local that nothing reads, so a DWM failure leaves
            ' the normal frame silently.
            DwmExtendFrameIntoClientArea(Me.Handle, margins)
        Else
            Panel1.BackColor = Color.WhiteSmoke
            Label2.ForeColor = Color.Black
        End If

        If My.Settings.bkbar = True Then
            ShowBookmarksBarToolStripMenuItem.Checked = True
            Panel2.Visible = True
        Else
            ShowBookmarksBarToolStripMenuItem.Checked = False
            Panel2.Visible = False

        End If


        ' A frmPrivateBrowser is created only to borrow its WebBrowser1. Moving that control into
        ' the new tab page makes it Controls(0), which every command in this form relies on.
        Dim tb As New frmPrivateBrowser()
        Me.TabControl1.TabPages.Add("New Page")
        ' For example, on the first call tabCount is 0. The page is added at index 0, selected, then
        ' tabCount becomes 1, ready for the next page.
        Me.TabControl1.SelectTab(tabCount)
        tb.Name = "In2Net 3.8"
        tb.Dock = DockStyle.Fill
        Me.TabControl1.SelectedTab.Controls.Add(tb.WebBrowser1)
        tabCount = tabCount + 1
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Navigate("http://www.google.com/")
        ' Script-error suppression is set right after Navigate starts, so it applies to this tab's
        ' browser for its later page loads.
        CType(TabControl1.SelectedTab.Controls(0), WebBrowser).ScriptErrorsSuppressed = True

        If loadFavoritesOnLoad = True Then
            ' The count is read once before the loop. Each item is added both as a drop-down entry
            ' and as a bar button, so the two lists start identical.
            For i As Integer = 0 To My.Settings.Bookmarks_Menu.Count - 1
                Me.tsBtnBookmarks.DropDownItems.Add(My.Settings.Bookmarks_Menu.Item(i))
                Me.ts.Items.Add(My.Settings.Bookmarks_Menu.Item(i))
            Next

        End If
        ' The saved font is applied to the form and then to the address box and both status strips
        ' separately, so they follow the user setting too.
        Me.Font = My.Settings.Font
        Me.ComboBox1.Font = My.Settings.Font
        Me.StatusStrip2.Font = My.Settings.Font
        Me.StatusStrip3.Font = My.Settings.Font

    End Sub

    Private Sub ViewRSSToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ViewRSSToolStripMenuItem.Click
        frmRSS.ShowDialog()

    End Sub

    Private Sub Label2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.Click
        Form3.ShowDialog()
    End Sub

    Private Sub ButtonX4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        ' The current address is appended to the persisted BlackList collection without a
        ' duplicate check. The blacklist form opened from the menu is where that list is viewed.
        My.Settings.BlackList.Add(CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Url.AbsoluteUri)

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.MenuStrip1.Visible = False

    End Sub

    Private Sub EditAllowPopUpSitesListToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditAllowPopUpSitesListToolStripMenuItem.Click
        PopUp.ShowDialog()

    End Sub

    ''' <summary>
    ''' Runs on every tab switch. It copies the title and address of the newly selected browser to
    ''' the window and address box, then fetches that site's icon.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Try

            Me.Text = CType(TabControl1.SelectedTab.Controls(0), WebBrowser).DocumentTitle
            ' Six spaces pad the address in the box. The same padded text is then parsed as a Uri.
            ComboBox1.Text = "      " + CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Url.AbsoluteUri

            Dim u As New Uri(ComboBox1.Text)
            Try

                ' Addresses containing that hostname skip the download and get the bundled image
                ' directly.
                If ComboBox1.Text.Contains("jimdo.com") = False Then
                    ' Only DNS host names get a fetch. IP or other host types fall through and
                    ' leave the previous icon in place.
                    If u.HostNameType = UriHostNameType.Dns Then

                        ' The download is synchronous on the UI thread, so a slow site stalls the
                        ' tab switch until it responds. A response that is not a decodable image
                        ' throws, and the inner Catch substitutes the bundled image.
                        AppManager.LoadWebImageToPictureBox(PictureBox1, "http://" & u.Host & "/favicon.ico")

                    End If

                Else
                    PictureBox1.Image = My.Resources.Resources._21

                End If

            Catch ex As Exception
                ' Any failure in the request, response or decoding, such as a 404 or a timeout,
                ' falls back to the bundled image.
                PictureBox1.Image = My.Resources.Resources._21
            End Try

        Catch ex As Exception

        End Try


        ' Runs even when the outer Try swallowed an error, so the previous icon stays visible for
        ' a tab with no page loaded.
        PictureBox1.Visible = True
    End Sub


    Private Sub AlwaysAllowPopUpsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AlwaysAllowPopUpsToolStripMenuItem.Click
        If AlwaysAllowPopUpsToolStripMenuItem.Checked = True Then
            AlwaysAllowPopUpsToolStripMenuItem.Checked = False
        ElseIf AlwaysAllowPopUpsToolStripMenuItem.Checked = False Then
            AlwaysAllowPopUpsToolStripMenuItem.Checked = True

        End If

        ' Stores the loaded document's domain, not the full URL, in the persisted PopUp list, so
        ' the entry covers the whole site. A page must be loaded, since Document is read directly.
        My.Settings.PopUp.Add(CType(TabControl1.SelectedTab.Controls(0), WebBrowser).Document.Domain)
        Me.MenuStrip1.Visible = False

    End Sub

    ''' <summary>
    ''' Passed to DwmExtendFrameIntoClientArea, so the fields must stay in this order as four 32-bit
    ''' values: left, right, top, bottom. Reordering them would apply the widths to the wrong edges.
    ''' </summary>
    Structure MARGINS
        Public cxLeftWidth As Integer
        Public cxRightWidth As Integer
        Public cyTopHeight As Integer
        Public cyBottomHeight As Integer
    End Structure
End Class
