' Drives the In2Private window on the shared UI thread: every test body goes through UI.Run, opens
' a fresh window with OpenWindow, clicks its buttons and menu items, and polls with UI.WaitFor
' until the tab's WebBrowser or address box reaches the expected state. Pages come from a
' WebServer on 127.0.0.1. Dispose clears the default Form7 after every test, so no window carries
' over. Tests that add to MySettings.Default collections (Bookmarks_Menu, BlackList, PopUp) empty
' them in a Finally, because all tests share that one settings object.
Imports In2Net_3._6.My

''' <summary>
''' Form7, the In2Private window of the earlier version, with its frmPrivateBrowser tabs. No menu
''' opens it: each test opens a new one as AppPrivateManager.MainForm.
''' </summary>
Public Class PrivateWindowTests
    Implements IDisposable

    ''' <summary>Each test's window is closed after it, so its tabs load nothing more.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Assigning Nothing to a My.Forms default instance disposes the form. It runs through
        ' UI.Run because the form belongs to the UI thread.
        UI.Run(Sub() MyProject.Forms.Form7 = Nothing)
    End Sub

    <Fact>
    Public Sub Opens_WithItsFirstTab_AndTheSavedBookmarks()
        UI.Run(Sub()
                   ' Set before OpenWindow, because the bookmarks must already be in place when
                   ' the window is shown.
                   MySettings.Default.Bookmarks_AutoLoad = True
                   MySettings.Default.Bookmarks_Menu.Add("http://saved.example/")
                   MySettings.Default.aero = False
                   Try
                       Dim window = OpenWindow()
                       Assert.Equal(1, window.TabControl1.TabPages.Count)
                       Assert.Equal(1, window.tabCount)
                       Dim first = CType(window.TabControl1.SelectedTab.Controls(0), WebBrowser)
                       ' Url stays Nothing until the tab has begun its first navigation, so it is
                       ' tested before AbsoluteUri is read.
                       Assert.True(UI.WaitFor(Function() first.Url IsNot Nothing AndAlso first.Url.AbsoluteUri = "http://www.google.com/"))
                       ' The saved address must show up by Text both in ts and in the bookmarks
                       ' drop-down.
                       Assert.Contains("http://saved.example/", window.ts.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
                       Assert.Contains("http://saved.example/", window.tsBtnBookmarks.DropDownItems.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
                   Finally
                       ' Puts aero back to True and empties Bookmarks_Menu, so the added address
                       ' does not reach other tests that share MySettings.Default.
                       MySettings.Default.aero = True
                       MySettings.Default.Bookmarks_Menu.Clear()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub NewAndCloseTab_KeepTheCountAndIntInStep()
        UI.Run(Sub()
                   Dim window = OpenWindow()
                   Dim tabs = window.TabControl1
                   ' Two ways of adding a tab, used one after the other: the window goes from one
                   ' page to three, and tabCount follows.
                   window.ToolStripDropDownButton4.PerformClick()
                   window.AddTabToolStripMenuItem.PerformClick()
                   Assert.Equal(3, tabs.TabPages.Count)
                   Assert.Equal(3, window.tabCount)
                   Assert.Equal(2, tabs.SelectedIndex)
                   Assert.IsAssignableFrom(Of WebBrowser)(tabs.SelectedTab.Controls(0))

                   tabs.SelectTab(0)
                   ' With the first tab selected, a close leaves two pages with index 1 selected,
                   ' and tabCount drops with the page count.
                   window.ToolStripDropDownButton5.PerformClick()
                   Assert.Equal(2, tabs.TabPages.Count)
                   Assert.Equal(2, window.tabCount)
                   Assert.Equal(1, tabs.SelectedIndex)
                   ' Two clicks starting from two pages end at one page: the second click leaves
                   ' the last page in place and tabCount at 1.
                   window.ReToolStripMenuItem.PerformClick()
                   window.ReToolStripMenuItem.PerformClick()
                   Assert.Equal(1, tabs.TabPages.Count)
                   Assert.Equal(1, window.tabCount)

                   ' A tab added after the closes is selected at index 1, the second of two pages.
                   window.ToolStripDropDownButton4.PerformClick()
                   Assert.Equal(1, tabs.SelectedIndex)
               End Sub)
    End Sub

    <Fact>
    Public Sub AddressEnter_Navigates_AndTheBoxShowsThePaddedAddressInColour()
        Using web As New WebServer()
            Dim page = web.Add("/page.html", "<html><body>page</body></html>")
            UI.Run(Sub()
                       Dim window = OpenWindow()
                       Dim tab = CType(window.TabControl1.SelectedTab.Controls(0), WebBrowser)
                       ' Only the scheme changes; the host, port and path stay those of the served
                       ' page.
                       Dim secure = page.Replace("http:", "https:")
                       tab.Navigate(secure)
                       ' The box holds six spaces and then the address, for the https form here as
                       ' for the http one below.
                       Assert.True(UI.WaitFor(Function() window.ComboBox1.Text = "      " & secure))
                       Assert.True(window.PictureBox95.Visible, "an https page shows its marker")
                       window.ComboBox1.Text = page
                       ' Here Enter in the address box starts the navigation; the tab is not told
                       ' to navigate directly.
                       MainWindowTests.PressEnter(window)
                       Assert.True(UI.WaitFor(Function() window.ComboBox1.Text = "      " & page))
                       Assert.Equal(page, tab.Url.AbsoluteUri)
                       ' An http address is shown dark red on white.
                       Assert.Equal(Color.DarkRed, window.ComboBox1.ForeColor)
                       Assert.Equal(Color.White, window.ComboBox1.BackColor)
                       Assert.False(window.PictureBox95.Visible, "an http page hides the https marker")
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Search_LooksForTheAddressBoxText()
        UI.Run(Sub()
                   Dim window = OpenWindow()
                   Dim tab = CType(window.TabControl1.SelectedTab.Controls(0), WebBrowser)
                   ' The text holds a space, an ampersand and a plus, all three of which must be
                   ' escaped in the query.
                   window.ComboBox1.Text = "cats & dogs+"
                   window.GoogleToolStripMenuItem.PerformClick()
                   ' Each is percent-encoded in q: space as %20, & as %26 and + as %2B, which
                   ' gives cats%20%26%20dogs%2B.
                   Assert.True(UI.WaitFor(Function() tab.Url IsNot Nothing AndAlso tab.Url.AbsoluteUri.StartsWith("http://www.google.com/search?hl=en&q=cats%20%26%20dogs%2B&")))
               End Sub)
    End Sub

    ''' <summary>
    ''' Every question is answered No: under Mono a modal window disables the others, and a
    ''' disabled or re-enabled WebBrowser reloads its page, which asks again.
    ''' </summary>
    <Fact>
    Public Sub BlackListedPage_Asks_AndNoGoesBack()
        Using web As New WebServer()
            Dim page = web.Add("/page.html", "<html><body>page</body></html>")
            Dim blocked = web.Add("/blocked/page.html", "<html><body>blocked</body></html>")
            UI.Run(Sub()
                       ' The blocked address's path holds this entry; the first page's path does
                       ' not.
                       MySettings.Default.BlackList.Add("/blocked/")
                       Dim asked = 0
                       ' Polls every 50 ms, closes each visible modal form with No, and counts the
                       ' answers.
                       Dim answer As New Timer With {.Interval = 50}
                       AddHandler answer.Tick, Sub()
                                                   ' ToList copies the list first, because answering a
                                                   ' dialog can change Application.OpenForms.
                                                   For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible).ToList()
                                                       asked += 1
                                                       box.DialogResult = DialogResult.No
                                                   Next
                                               End Sub
                       Try
                           Dim window = OpenWindow()
                           Dim tab = CType(window.TabControl1.SelectedTab.Controls(0), WebBrowser)
                           tab.Navigate(page)
                           Assert.True(UI.WaitFor(Function() window.ComboBox1.Text.EndsWith(page)))
                           Assert.Equal(0, asked)
                           ' Started only now, so asked counts only the questions raised by the
                           ' blocked address.
                           answer.Start()
                           tab.Navigate(blocked)
                           Assert.True(UI.WaitFor(Function() asked > 0))
                           ' After No, the tab is back on the first page and no longer loading.
                           Assert.True(UI.WaitFor(Function() tab.Url IsNot Nothing AndAlso tab.Url.AbsoluteUri = page AndAlso Not tab.IsBusy))
                       Finally
                           ' Disposing the timer stops it from answering modal windows in later
                           ' tests.
                           answer.Dispose()
                           MySettings.Default.BlackList.Clear()
                       End Try
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub AllowPopUps_AddsTheSitesDomain_AndHidesTheNotice()
        Using web As New WebServer()
            Dim page = web.Add("/page.html", "<html><body>page</body></html>")
            UI.Run(Sub()
                       Try
                           Dim window = OpenWindow()
                           Dim tab = CType(window.TabControl1.SelectedTab.Controls(0), WebBrowser)
                           tab.Navigate(page)
                           Assert.True(UI.WaitFor(Function() tab.Document IsNot Nothing AndAlso tab.Url.AbsoluteUri = page))
                           ' Made visible first, so the assertion below proves that the click
                           ' hides it.
                           window.MenuStrip1.Visible = True
                           window.AlwaysAllowPopUpsToolStripMenuItem.PerformClick()
                           Assert.Contains("127.0.0.1", MySettings.Default.PopUp.Cast(Of String)())
                           Assert.False(window.MenuStrip1.Visible)
                       Finally
                           MySettings.Default.PopUp.Clear()
                       End Try
                   End Sub)
        End Using
    End Sub

    ''' <summary>A new Form7 shown as AppPrivateManager.MainForm (closing it shows Form1).</summary>
    Friend Shared Function OpenWindow() As Form7
        ' Set before the window is made, so every window opened here starts with these three
        ' settings off.
        MySettings.Default.form5 = False
        MySettings.Default.shwname = False
        MySettings.Default.user1enable = False
        ' Disposes any Form7 still open, so MainForm below hands back a new window.
        MyProject.Forms.Form7 = Nothing
        Dim window = AppPrivateManager.MainForm
        ' Show, not ShowDialog, so the call returns and the test goes on running on the UI thread.
        window.Show()
        Return window
    End Function
End Class
