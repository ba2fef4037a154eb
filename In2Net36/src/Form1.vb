Imports System.Runtime.InteropServices
Imports Qios.DevSuite.Components
Partial Public Class Form1

    ' Adds the integer variable i.
    Private browser As WebBrowser = New WebBrowser
    ''' <summary>
    ''' The fields i, m_Xwid, TAB_MARGIN, stopLogo, NumFeeds, oDoc and err are declared here, but
    ''' none of them is read or written by any method in this form.
    ''' </summary>
    Dim i As Integer = 0
    Dim m_Xwid As Integer = 8
    Const TAB_MARGIN As Integer = 3
    Dim inNewWindow As Boolean = False
    Private stopLogo As Boolean = True
    ''' <summary>
    ''' This is read once, when the form instance is built. Changing Bookmarks_AutoLoad later has no
    ''' effect on this instance until the next start.
    ''' </summary>
    Dim loadFavoritesOnLoad As Boolean = My.Settings.Bookmarks_AutoLoad
    ''' <summary>
    ''' This is incremented by the handlers that build a tab (Load, new, duplicate, private and
    ''' close-all). Close-all resets it to 0 before adding its single replacement tab, so it ends at
    ''' 1 there.
    ''' </summary>
    Public tabCount As Integer = 0
    Public NumFeeds As Integer = 0

    Public WithEvents oDoc As HtmlDocument
    Public err As Exception
    ''' <summary>
    ''' Disposing the active tab's browser comes first. If that throws, for example because no tab
    ''' is active, the Catch swallows it and the settings below are not saved. Size and location are
    ''' stored only in the Normal state, so reopening a maximized window restores the last
    ''' non-maximized bounds. A minimized window saves nothing but the Save call.
    ''' </summary>
    Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).Dispose()
            If WindowState = FormWindowState.Maximized Then
                My.Settings.state = WindowState
            End If
            If WindowState = FormWindowState.Normal Then
                My.Settings.state = WindowState
                My.Settings.size = Size
                My.Settings.location = Location
            End If
            My.Settings.Save()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' This is a one-shot veto. When it is True, the next close attempt is cancelled and the flag
    ''' is cleared, so the attempt after that proceeds.
    ''' </summary>
    Public newWindow As Boolean = False
    Public in2private As Boolean = False
    ''' <summary>
    ''' On Error Resume Next lets every step run even if an earlier one throws. The URL written to
    ''' My.Settings.load is what Form1_Load navigates to at the next start; it is persisted only by
    ''' the Save in FormClosed. Once any private tab has been opened, neither saving branch runs.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        On Error Resume Next

        If newWindow = True Then
            e.Cancel = True
            newWindow = False
        End If
        If in2private = False Then
            If My.Settings.autosave = False Then
                If My.Settings.tabsave = True Then
                    Form13.ShowDialog()
                End If
            Else
                My.Settings.load = CType(QRibbon1.ActiveTabPage.Controls(0), WebBrowser).Url.ToString
            End If
        End If
        ' This uses the default frmBrowser instance. While its RadioButton1 is checked, every
        ' close of this form is cancelled, whatever happened above.
        If frmBrowser.RadioButton1.Checked = True Then e.Cancel = True
    End Sub
#Region "DWM: Aero (Glass) and BorderLess Forms for Windows 7"
    ''' <summary>
    ''' This extends the window frame into the client area by the given margins. Load does not
    ''' read the returned HRESULT.
    ''' </summary>
    Declare Function DwmExtendFrameIntoClientArea Lib "dwmapi.dll" (ByVal hWnd As IntPtr, ByRef pMarinset As MARGINS) As Integer
    ''' <summary>
    ''' The fields are laid out in the native order: left, right, top, bottom. This Structure is
    ''' passed ByRef to dwmapi, so reordering the fields would change which edge each value lands
    ''' on.
    ''' </summary>
    Structure MARGINS
        Public cxLeftWidth As Integer
        Public cxRightWidth As Integer
        Public cyTopHeight As Integer
        Public cyBottomHeight As Integer
    End Structure
#End Region
    ' Form laden und entsprechenden Status setzen
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim t As New QTabPage()

        ' These dialogs are modal, so a login or first-run form must be closed before the window
        ' geometry and tabs are set up.
        If My.Settings.user1enable = True Then LoginForm1.ShowDialog()

        If My.Settings.form5 = True Then Form5.ShowDialog()
        ' The glass frame is extended only when the aero setting is False. Otherwise the ribbon is
        ' painted WhiteSmoke instead.
        If My.Settings.aero = False Then
            Dim margins As New MARGINS()

            ' Set Borders in which you will catch the resize
            margins.cxLeftWidth = 2
            margins.cxRightWidth = 2
            ' The 28-pixel top margin extends the glass down over the tab strip area, while the
            ' other edges get 2 pixels.
            margins.cyTopHeight = 28
            margins.cyBottomHeight = 2

            ' Set the Glass Pane
            DwmExtendFrameIntoClientArea(Me.Handle, margins)

        Else
            QRibbon1.BackColor = Color.WhiteSmoke
            QRibbon1.BackColor2 = Color.WhiteSmoke
        End If


        If My.Settings.bkbar = True Then
            frmBrowser.ShowBookmarksToolStripMenuItem.Checked = True
            Panel2.Visible = True
        Else
            frmBrowser.ShowBookmarksToolStripMenuItem.Checked = False
            Panel2.Visible = False
        End If

        If My.Settings.shwname = True Then Form9.ShowDialog()
        ' Location and size are applied before WindowState, so a window restored as maximized
        ' still keeps its saved normal bounds for when it is un-maximized.
        Me.Location = My.Settings.location
        Me.Size = My.Settings.size
        Me.WindowState = My.Settings.state

        Form25.Show()

        ' Each tab borrows controls from a fresh frmBrowser instance. Its wb is moved into the new
        ' QTabPage first, so it is Controls.Item(0). Every handler in this form relies on that
        ' position when it casts Item(0) to WebBrowser, so Panel1 must be added after it.
        Dim FormNewBrowser As frmBrowser = New frmBrowser()
        QRibbon1.Controls.Add(t)
        QRibbon1.ActivateTabPage(t)


        ' The built-in new-tab page is shown first; the Navigate below then replaces it with the
        ' saved start page in My.Settings.load.
        FormNewBrowser.wb.DocumentText = My.Resources.New_Tab
        FormNewBrowser.wb.Name = ("In2Net 4")

        FormNewBrowser.wb.Dock = DockStyle.Fill
        QRibbon1.ActiveTabPage.Controls.Add(FormNewBrowser.wb)
        tabCount += 1


        QRibbon1.ActiveTabPage.Controls.Add(FormNewBrowser.Panel1)

        CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).Navigate(My.Settings.load)
        CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).ScriptErrorsSuppressed = True
        For Each item As String In My.Settings.History
            FormNewBrowser.ComboBox1.Items.Add(item)
        Next

        ' Each saved URL becomes a text item on both the bookmarks drop-down and the bookmarks
        ' bar. A click on the bar navigates by that item's Text, so the text must be the URL
        ' itself.
        If loadFavoritesOnLoad = True Then
            For favs As Integer = 0 To My.Settings.Bookmarks_Menu.Count - 1
                tsBtnBookmarks.DropDownItems.Add(My.Settings.Bookmarks_Menu(favs))
                ts.Items.Add(My.Settings.Bookmarks_Menu(favs))

            Next
        End If
        ' frmBrowser here is the default form instance, not the FormNewBrowser created above, so
        ' the new tab's own ComboBox1 is not refreshed by these lines.
        Me.Font = My.Settings.Font
        frmBrowser.ComboBox1.Font = My.Settings.Font
        frmBrowser.StatusStrip2.Font = My.Settings.Font
        My.Settings.aero2first = False

    End Sub


#Region "BOOKMARKS"
    ''' <summary>
    ''' The active tab's absolute URL is persisted and shown in both places. A URL that is already
    ''' bookmarked is added again.
    ''' </summary>
    Private Sub tsMnuAddBookmarks_Click(sender As Object, e As EventArgs) Handles tsMnuAddBookmarks.Click
        My.Settings.Bookmarks_Menu.Add(CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).Url.AbsoluteUri)
        tsBtnBookmarks.DropDownItems.Add(CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).Url.AbsoluteUri)
        ts.Items.Add(CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).Url.AbsoluteUri)
    End Sub
#End Region
    ' APPLY  ALL FONT SETTINTS TO EVERYTHING

    Private Sub FontDialog1_Apply(sender As Object, e As EventArgs) Handles FontDialog1.Apply
        Me.Font = FontDialog1.Font
        frmBrowser.Font = FontDialog1.Font
        frmBrowser.StatusStrip2.Font = FontDialog1.Font
        Form2.MenuStrip1.Font = FontDialog1.Font
        Form2.TextBox1.Font = FontDialog1.Font
        Form8.Label1.Font = FontDialog1.Font
        Form8.Ok.Font = FontDialog1.Font
        Form8.Cancel.Font = FontDialog1.Font

        Form2.Font = FontDialog1.Font
        Form4.Font = FontDialog1.Font
        Form8.Font = FontDialog1.Font
        Form10.Font = FontDialog1.Font
        Form11.Font = FontDialog1.Font

        My.Settings.Font = FontDialog1.Font
    End Sub

    Private Sub tsMnuRemove_Click_1(sender As Object, e As EventArgs) Handles tsMnuRemove.Click
        Try
            frmFavorites.ShowDialog()

        Catch ex As Exception


        End Try

    End Sub

    Private Sub tsMnuManualAdd_Click_1(sender As Object, e As EventArgs) Handles tsMnuManualAdd.Click
        ' Retrieve the user inputed string using the InputBox function

        Dim userPageName As String = InputBox("What is the URL of the Website to add?", "  Add URL", "http://www.")

        ' Validate the user specified string
        If userPageName <> Nothing Then
            ' Add the user specified string as a menu item to both the submenu an toolstrip
            My.Settings.Bookmarks_Menu.Add(userPageName)
            tsBtnBookmarks.DropDownItems.Add(userPageName)

            ts.Items.Add(userPageName)


        End If
    End Sub

    Private Sub ToolStripDropDownButton1_Click(sender As Object, e As EventArgs) Handles ToolStripDropDownButton1.Click
        CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).Navigate("http://www.browser-support.example/support")
    End Sub

    ''' <summary>
    ''' Navigation uses the clicked item's Text as the URL. inNewWindow is False, so the page opens
    ''' in the active tab. Clicks on the fixed quick-link buttons on this strip also raise this
    ''' event, in addition to their own Click handlers.
    ''' </summary>
    Private Sub ts_ItemClicked_1(sender As Object, e As ToolStripItemClickedEventArgs) Handles ts.ItemClicked
        CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).Navigate(e.ClickedItem.Text, inNewWindow)
    End Sub

    ''' <summary>
    ''' The quick-link buttons from here on each send the active tab's browser (Item(0)) to one
    ''' fixed address.
    ''' </summary>
    Private Sub ToolStripDropDownButton3_Click(sender As Object, e As EventArgs) Handles ToolStripDropDownButton3.Click
        CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).Navigate("http://www.google.com")
    End Sub

    Private Sub ToolStripDropDownButton6_Click_1(sender As Object, e As EventArgs) Handles ToolStripDropDownButton6.Click
        CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).Navigate("http://www.youtube.com")
    End Sub


    Private Sub ToolStripDropDownButton7_Click(sender As Object, e As EventArgs) Handles ToolStripDropDownButton7.Click
        CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).Navigate("http://www.yahoo.com")
    End Sub

    Private Sub ToolStripDropDownButton8_Click(sender As Object, e As EventArgs) Handles ToolStripDropDownButton8.Click
        CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).Navigate("http://www.msn.com")
    End Sub

    Private Sub ToolStripDropDownButton9_Click(sender As Object, e As EventArgs) Handles ToolStripDropDownButton9.Click
        CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).Navigate("http://en.wikipedia.com")
    End Sub

    Private Sub ToolStripDropDownButton10_Click(sender As Object, e As EventArgs) Handles ToolStripDropDownButton10.Click
        CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).Navigate("http://maps.google.com")
    End Sub

    ''' <summary>
    ''' This saves the URL and puts it only on the bookmarks bar. The handler below saves it and
    ''' puts it only in the drop-down menu.
    ''' </summary>
    Private Sub AddToBookmarksToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddToBookmarksToolStripMenuItem.Click
        My.Settings.Bookmarks_Menu.Add(CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).Url.AbsoluteUri)

        ts.Items.Add(CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).Url.AbsoluteUri)
    End Sub

    Private Sub AddToSmartBookmarksToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddToSmartBookmarksToolStripMenuItem.Click
        My.Settings.Bookmarks_Menu.Add(CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).Url.AbsoluteUri)

        tsBtnBookmarks.DropDownItems.Add(CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).Url.AbsoluteUri)
    End Sub

    Private Sub ToolStripDropDownButton12_Click(sender As Object, e As EventArgs) Handles ToolStripDropDownButton12.Click
        CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).Navigate("http://www.facebook.com/")
    End Sub

    Private Sub ReloadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReloadToolStripMenuItem.Click
        CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).Refresh()
    End Sub

    Private Sub NewTabToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewTabToolStripMenuItem.Click

        Dim FormNewBrowser As frmBrowser = New frmBrowser()

        Dim t As New QTabPage()
        QRibbon1.Controls.Add(t)
        QRibbon1.ActivateTabPage(t)

        FormNewBrowser.wb.DocumentText = My.Resources.New_Tab
        FormNewBrowser.wb.Name = ("In2Net 4")

        FormNewBrowser.wb.Dock = DockStyle.Fill

        QRibbon1.ActiveTabPage.Controls.Add(FormNewBrowser.wb)
        tabCount += 1


        QRibbon1.ActiveTabPage.Controls.Add(FormNewBrowser.Panel1)

        FormNewBrowser.ComboBox1.Items.AddRange(My.Settings.History.Cast(Of Object)().ToArray())

        CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).ScriptErrorsSuppressed = True
    End Sub

    ''' <summary>
    ''' The URL is captured before the new page is activated, because afterwards ActiveTabPage
    ''' refers to the new, empty tab.
    ''' </summary>
    Private Sub DuplicateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DuplicateToolStripMenuItem.Click
        Dim url = CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).Url.AbsoluteUri

        Dim FormNewBrowser As frmBrowser = New frmBrowser()

        Dim t As New QTabPage()
        QRibbon1.Controls.Add(t)
        QRibbon1.ActivateTabPage(t)

        FormNewBrowser.wb.DocumentText = My.Resources.New_Tab
        FormNewBrowser.wb.Name = ("In2Net 4")

        FormNewBrowser.wb.Dock = DockStyle.Fill

        QRibbon1.ActiveTabPage.Controls.Add(FormNewBrowser.wb)
        tabCount += 1


        QRibbon1.ActiveTabPage.Controls.Add(FormNewBrowser.Panel1)

        FormNewBrowser.ComboBox1.Items.AddRange(My.Settings.History.Cast(Of Object)().ToArray())
        CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).Navigate(url)

        CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).ScriptErrorsSuppressed = True
    End Sub

    Private Sub CloseTabToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseTabToolStripMenuItem.Click
        ' Or 0 does not change the Boolean result, so this branch runs whenever the tab count is
        ' not exactly 1. Example: with 3 tabs, the active tab's browser is disposed and its page
        ' is removed, leaving 2.
        If Not QRibbon1.Controls.Count = 1 Or 0 Then
            CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).Dispose()
            QRibbon1.Controls.RemoveAt(QRibbon1.ActiveTabPage.ControlIndex)
        Else
            If MsgBox("If you close this tab In2Net will close. Continue?", MsgBoxStyle.YesNo, "In2Net 4") = MsgBoxResult.Yes Then
                Me.Close()
            End If
        End If

    End Sub

    Private Sub CloseAllTabToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseAllTabToolStripMenuItem.Click
        If Not QRibbon1.Controls.Count = 1 Or 0 Then
            If MsgBox("You are sure you want to close all tabs?", MsgBoxStyle.YesNo, "In2Net 4") = MsgBoxResult.Yes Then
                ' The local variable named ts below hides the bookmarks-bar field ts within this
                ' block. It only holds the single replacement tab page, which opens the Google
                ' home page. The closed pages are disposed with their browsers.
                For Each page As Control In QRibbon1.Controls.Cast(Of Control)().ToList()
                    page.Dispose()
                Next
                QRibbon1.Controls.Clear()
                tabCount = 0
                Dim FormNewBrowser As frmBrowser = New frmBrowser()

                Dim ts As New QTabPage()
                QRibbon1.Controls.Add(ts)
                QRibbon1.ActivateTabPage(ts)


                FormNewBrowser.wb.DocumentText = My.Resources.New_Tab
                FormNewBrowser.wb.Name = ("In2Net 4")

                FormNewBrowser.wb.Dock = DockStyle.Fill
                QRibbon1.ActiveTabPage.Controls.Add(FormNewBrowser.wb)
                tabCount += 1


                QRibbon1.ActiveTabPage.Controls.Add(FormNewBrowser.Panel1)

                FormNewBrowser.ComboBox1.Items.AddRange(My.Settings.History.Cast(Of Object)().ToArray())
                CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).Navigate("http://www.google.com/")

                CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).ScriptErrorsSuppressed = True

            End If
        Else
            If MsgBox("If you close this tab In2Net will close. Continue?", MsgBoxStyle.YesNo, "In2Net 4") = MsgBoxResult.Yes Then
                Me.Close()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Setting the form-level flag makes FormClosing skip both the tab-save dialog and the
    ''' start-page save. This form never sets it back to False, so the effect lasts until the window
    ''' closes.
    ''' </summary>
    Private Sub NewIn2PrivateTabToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewIn2PrivateTabToolStripMenuItem.Click
        in2private = True
        Dim FormNewBrowser As frmBrowser = New frmBrowser()

        Dim t As New QTabPage()
        QRibbon1.Controls.Add(t)
        QRibbon1.ActivateTabPage(t)

        FormNewBrowser.wb.DocumentText = My.Resources.New_Tab
        FormNewBrowser.wb.Name = ("In2Net 4")

        FormNewBrowser.wb.Dock = DockStyle.Fill
        ' The new frmBrowser gets its own private flag, and its icon and menu text are switched to
        ' the private-browsing state.
        FormNewBrowser.in2private = True
        QRibbon1.ActiveTabPage.Controls.Add(FormNewBrowser.wb)
        tabCount += 1


        QRibbon1.ActiveTabPage.Controls.Add(FormNewBrowser.Panel1)

        FormNewBrowser.ComboBox1.Items.AddRange(My.Settings.History.Cast(Of Object)().ToArray())
        CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).Navigate("http://www.google.com/")

        CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).ScriptErrorsSuppressed = True
        in2private = True
        FormNewBrowser.PictureBox3.Visible = True
        FormNewBrowser.StartIn2PrivateBrowsingToolStripMenuItem1.Text = "Stop In2Private Browsing"


    End Sub

    ''' <summary>
    ''' This builds the same new-tab layout as the context-menu command, showing the built-in
    ''' new-tab page without navigating.
    ''' </summary>
    Private Sub ToolStripDropDownButton4_Click(sender As Object, e As EventArgs) Handles ToolStripDropDownButton4.Click
        Dim FormNewBrowser As frmBrowser = New frmBrowser()

        Dim t As New QTabPage()
        QRibbon1.Controls.Add(t)
        QRibbon1.ActivateTabPage(t)

        FormNewBrowser.wb.DocumentText = My.Resources.New_Tab
        FormNewBrowser.wb.Name = ("In2Net 4")

        FormNewBrowser.wb.Dock = DockStyle.Fill
        QRibbon1.ActiveTabPage.Controls.Add(FormNewBrowser.wb)


        QRibbon1.ActiveTabPage.Controls.Add(FormNewBrowser.Panel1)

        FormNewBrowser.ComboBox1.Items.AddRange(My.Settings.History.Cast(Of Object)().ToArray())
        FormNewBrowser.wb.ScriptErrorsSuppressed = True
    End Sub

    Private Sub ToolStripDropDownButton5_Click(sender As Object, e As EventArgs) Handles ToolStripDropDownButton5.Click
        ' With errors resumed, a failure in Dispose or RemoveAt is skipped silently. On the last
        ' tab, confirming ends the whole application rather than only this form.
        On Error Resume Next

        If Not QRibbon1.Controls.Count = 1 Or 0 Then
            CType(QRibbon1.ActiveTabPage.Controls.Item(0), WebBrowser).Dispose()
            QRibbon1.Controls.RemoveAt(QRibbon1.ActiveTabPage.ControlIndex)

        Else
            If MsgBox("If you close this tab In2Net will close. Continue?", MsgBoxStyle.YesNo, "In2Net 4") = MsgBoxResult.Yes Then
                Application.Exit()
            End If
        End If
    End Sub

    Private Sub AlwaisAllowPuPupsForThisSiteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AlwaisAllowPuPupsForThisSiteToolStripMenuItem.Click
        ' Taken together, these two lines always leave the item checked. If it was checked, the
        ' first line clears it and the second sets it again; if it was unchecked, only the second
        ' line runs.
        If AlwaisAllowPuPupsForThisSiteToolStripMenuItem.Checked = True Then AlwaisAllowPuPupsForThisSiteToolStripMenuItem.Checked = False
        If AlwaisAllowPuPupsForThisSiteToolStripMenuItem.Checked = False Then AlwaisAllowPuPupsForThisSiteToolStripMenuItem.Checked = True

        ' The active tab's control is cast to exBrowser to read its document's domain, which is
        ' appended to the persisted pop-up list. A domain that is already listed is added again.
        My.Settings.PopUp.Add(CType(QRibbon1.ActiveTabPage.Controls.Item(0), exBrowser).Document.Domain)
        MenuStrip1.Visible = False
    End Sub

    ''' <summary>
    ''' This hides the pop-up notice strip and sets the bookmarks panel's visibility back to the
    ''' saved bkbar setting.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click

        MenuStrip1.Visible = False
        Panel2.Visible = My.Settings.bkbar

    End Sub
End Class
