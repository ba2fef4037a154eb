' Exercises one tab of the main window. Each test starts a WebServer with pages built by Page,
' then opens Form1 on the first address through the imported MainWindowTests helpers. It drives
' the active tab page's controls and menu items by name and closes the window at the end.
' UI.Dismiss keeps closing the warning window raised by each http page, so no load stops at it,
' and its Count shows how many appeared. Shared settings such as History and Bookmarks_Menu are
' cleared first wherever a test's assertions depend on their contents.
Imports In2Net_3._6.My
Imports In2Net36.Tests.MainWindowTests

''' <summary>
''' The jobs of a tab (frmBrowser) as Form1 shows it: its address box, buttons and menus in the
''' active tab page, with pages served on 127.0.0.1.
''' </summary>
Public Class TabTests

    ''' <summary>
    ''' Wraps body in a whole document with a fixed title, t.
    ''' </summary>
    Private Shared Function Page(body As String) As String
        Return "<html><head><title>t</title></head><body>" & body & "</body></html>"
    End Function

    ''' <summary>An address on the test server over https: no warning dialog follows its load.</summary>
    Private Shared Function Secure(web As WebServer, path As String) As String
        Return web.Url(path).Replace("http:", "https:")
    End Function

    <Fact>
    Public Sub AddressBox_EnterAndGoNavigate_LoadShowsAddressColourAndHistory()
        UI.Run(Sub()
                   ' Both are disposed when the test ends: the server stops listening and the
                   ' dismisser stops closing warnings.
                   Using web As New WebServer(), dismiss = UI.Dismiss(Of warning)()
                       Dim a = web.Add("/a", Page("a")), b = web.Add("/b", Page("b")), c = web.Add("/c", Page("c"))
                       ' Emptied first, so finding a in History below can only come from this
                       ' test's load.
                       MySettings.Default.History.Clear()
                       Dim main = StartMainWindow(a)
                       Dim box = Combo(main)
                       ' In this window, an http page turns the address text steel blue.
                       Assert.Equal(Color.SteelBlue, box.ForeColor)
                       Assert.True(dismiss.Count > 0, "an http page shows the warning")
                       Assert.Contains(a, MySettings.Default.History.Cast(Of String)())
                       ' The load also adds the address to the box's drop-down items.
                       Assert.True(box.Items.Contains(a))
                       Go(main, b)
                       box.Text = c
                       ' ButtonX6 is the tab's Go button, which opens whatever was typed without
                       ' pressing Enter.
                       Click(TabControl(main, "ButtonX6"))
                       Assert.True(UI.WaitFor(Function() Address(main) = c), "the Go button opens the address")

                       ' The warning count before the https load; it must not grow while that page
                       ' loads.
                       Dim warnings = dismiss.Count
                       Go(main, Secure(web, "/s"))
                       ' Green marks an https address.
                       Assert.Equal(Color.Green, box.ForeColor)
                       Assert.Equal(warnings, dismiss.Count)
                       CloseMainWindow()
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub SearchEngines_SearchForTheAddressBoxText()
        UI.Run(Sub()
                   Using web As New WebServer(), dismiss = UI.Dismiss(Of warning)()
                       Dim main = StartMainWindow(web.Add("/a", Page("a")))
                       ' Each entry is a menu item name, one space, and the address prefix that
                       ' its search must produce.
                       For Each engine In {"GoogleToolStripMenuItem http://www.google.com/search?hl=en&q=cats%20%26%20dogs%2B&",
                                           "YahooToolStripMenuItem http://search.yahoo.com/search?p=cats%20%26%20dogs%2B&",
                                           "BingToolStripMenuItem http://www.bing.com/search?q=cats%20%26%20dogs%2B&",
                                           "YoutubeToolStripMenuItem http://www.youtube.com/results?search_query=cats%20%26%20dogs%2B&",
                                           "WikipediaToolStripMenuItem http://en.wikipedia.org/w/index.php?title=Special:Search&redirs=0&search=cats%20%26%20dogs%2B&",
                                           "AskcomToolStripMenuItem http://www.ask.com/web?qsrc=2417&o=312&l=in2net40=dir&q=cats%20%26%20dogs%2B",
                                           "EbayToolStripMenuItem http://shop.ebay.com/i.html?_nkw=cats%20%26%20dogs%2B&"}
                           ' Splitting on a space works because neither part contains one; the
                           ' query's spaces are already %20.
                           Dim item = engine.Split(" "c)(0), query = engine.Split(" "c)(1)
                           ' Set again on every pass, so each engine searches the same text
                           ' whatever the box holds after the previous search.
                           Combo(main).Text = "cats & dogs+"
                           TabItem(main, item).PerformClick()
                           ' Only the start of the address is compared; the failure message names
                           ' the item and the address it reached.
                           Assert.True(UI.WaitFor(Function() Address(main).StartsWith(query)), item & " opened " & Address(main))
                       Next
                       CloseMainWindow()
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ClearAllHistoryEntryAndClearRecentHistory_EmptyListAndSetting()
        UI.Run(Sub()
                   Using web As New WebServer(), dismiss = UI.Dismiss(Of warning)()
                       Dim a = web.Add("/a", Page("a"))
                       Dim history = MySettings.Default.History
                       history.Clear()
                       ' Stored as a history entry so that it shows as an item in the address box,
                       ' which the test then selects.
                       history.Add("Clear All History")
                       Dim main = StartMainWindow(a)
                       Dim box = Combo(main)
                       Assert.Contains(a, history.Cast(Of String)())
                       ' Choosing this item is what clears the history; no button is pressed.
                       box.SelectedItem = "Clear All History"
                       Assert.DoesNotContain(a, history.Cast(Of String)())
                       Assert.False(box.Items.Contains(a))

                       ' A new load puts an entry back, so the menu item below has something to
                       ' remove.
                       Go(main, web.Add("/b", Page("b")))
                       Assert.NotEmpty(history)
                       TabItem(main, "ClearRecentHistoryToolStripMenuItem").PerformClick()
                       ' Clear Recent History empties both the setting and the box, leaving no
                       ' entries at all.
                       Assert.Empty(history)
                       Assert.Empty(box.Items)
                       CloseMainWindow()
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub AfterTheWarning_TheTabKeepsItsPage_RightToLeftAndBackWork()
        UI.Run(Sub()
                   Using web As New WebServer(), dismiss = UI.Dismiss(Of warning)()
                       Dim a = web.Add("/a", Page("a"))
                       Dim main = StartMainWindow(a)
                       Go(main, web.Add("/b", Page("b")))
                       ' One warning for each http page loaded, a and then b.
                       Assert.Equal(2, dismiss.Count)
                       ' The tab's WebBrowser is the first control of the active ribbon tab page.
                       Dim wb = CType(main.QRibbon1.ActiveTabPage.Controls(0), WebBrowser)
                       TabItem(main, "RightToLeftToolStripMenuItem").PerformClick()
                       ' Right To Left sets dir="rtl" on the page's html element, and the test
                       ' reads it back from the live document.
                       Assert.Equal("rtl", wb.Document.GetElementsByTagName("html")(0).GetAttribute("dir"))
                       ' Back still works after the page has been changed in place.
                       CType(TabControl(main, "GoBack"), Button).PerformClick()
                       Assert.True(UI.WaitFor(Function() Address(main) = a), "back")
                       CloseMainWindow()
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub BackForwardRefreshStopHome()
        UI.Run(Sub()
                   Using web As New WebServer(), dismiss = UI.Dismiss(Of warning)()
                       Dim a = web.Add("/a", Page("a")), b = web.Add("/b", Page("b")), c = web.Add("/c", Page("c"))
                       Dim main = StartMainWindow(a)
                       Go(main, b)
                       CType(TabControl(main, "GoBack"), Button).PerformClick()
                       Assert.True(UI.WaitFor(Function() Address(main) = a), "back")
                       CType(TabControl(main, "Goforward"), Button).PerformClick()
                       Assert.True(UI.WaitFor(Function() Address(main) = b), "forward")
                       ' Counts the history entries equal to b. Every load of b adds one, so a
                       ' refresh shows up as one more.
                       Dim loads = Function() MySettings.Default.History.Cast(Of String)().Count(Function(h) h = b)
                       Dim before = loads()
                       CType(TabControl(main, "Refresh"), Button).PerformClick()
                       Assert.True(UI.WaitFor(Function() loads() = before + 1), "refresh loads the page again")

                       Combo(main).Text = c
                       ' Enter starts loading c, and Stop follows at once.
                       PressEnter(Combo(main))
                       CType(TabControl(main, "Stopbrws"), Button).PerformClick()
                       ' A second of message handling gives an unstopped load time to finish, yet
                       ' the address must still be b.
                       UI.Pump(1000)
                       Assert.Equal(b, Address(main))

                       ' The home page comes from this setting, which is read when Go Home is
                       ' clicked.
                       MySettings.Default.Options2text2 = c
                       TabItem(main, "GoHomeToolStripMenuItem").PerformClick()
                       Assert.True(UI.WaitFor(Function() Address(main) = c), "Go Home opens the home page of Options")
                       CloseMainWindow()
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Bookmarks_ThisPageAndCustomAddress_BarShownAndHidden()
        UI.Run(Sub()
                   Using web As New WebServer(), dismiss = UI.Dismiss(Of warning)()
                       Dim a = web.Add("/a", Page("a"))
                       Dim s = MySettings.Default
                       ' Emptied so that the setting ends with exactly the two addresses added
                       ' here, in order.
                       s.Bookmarks_Menu.Clear()
                       Dim main = StartMainWindow(a)
                       ' Counted beforehand, so the new buttons are found at known positions after
                       ' whatever items the bar and menu already hold.
                       Dim bar = main.ts.Items.Count, menu = main.tsBtnBookmarks.DropDownItems.Count
                       TabItem(main, "BookmarkThisPageToolStripMenuItem").PerformClick()
                       Assert.Equal(a, main.ts.Items(bar).Text)
                       ' Arranged before the click, because the input box is modal and
                       ' PerformClick does not return until it is answered.
                       AnswerInputBox("http://custom.example/")
                       TabItem(main, "AddCostumURLToolStripMenuItem").PerformClick()
                       Assert.Equal("http://custom.example/", main.ts.Items(bar + 1).Text)
                       Assert.Equal("http://custom.example/", main.tsBtnBookmarks.DropDownItems(menu).Text)
                       ' The setting keeps the bookmarks in the order they were added.
                       Assert.Equal({a, "http://custom.example/"}, s.Bookmarks_Menu.Cast(Of String)())

                       Dim show = CType(TabItem(main, "ShowBookmarksToolStripMenuItem"), ToolStripMenuItem)
                       ' One click hides the bar, unticks the item and saves bkbar as False; the
                       ' second click turns all three back on.
                       show.PerformClick()
                       Assert.Equal({False, False, False}, {main.Panel2.Visible, show.Checked, s.bkbar})
                       show.PerformClick()
                       Assert.Equal({True, True, True}, {main.Panel2.Visible, show.Checked, s.bkbar})
                       CloseMainWindow()
                   End Using
               End Sub)
    End Sub

    ''' <summary>
    ''' A press on the page, with the built-in menu setting on and no element kept from before (as
    ''' when the last lookup found none), turns the built-in menu off and keeps the element pressed.
    ''' </summary>
    <Fact>
    Public Sub PressOnThePage_TurnsTheBuiltInMenuOff_AndKeepsTheElementPressed()
        UI.Run(Sub()
                   Using web As New WebServer(), dismiss = UI.Dismiss(Of warning)()
                       ' ListEditorTests.OpenTab returns the tab itself, so wb and oElement can be
                       ' set and read directly.
                       Dim tab = ListEditorTests.OpenTab(web.Add("/a", Page("a")))
                       MySettings.Default.UseInternalMenu = True
                       tab.wb.IsWebBrowserContextMenuEnabled = True
                       tab.oElement = Nothing
                       ' The press alone, as MainWindowTests.Click's move first would look the element up.
                       Dim surface = tab.wb.Controls(0)
                       ' &H201 is the Windows left-button-down message, with 1 in wParam for the
                       ' left button held and 0 in lParam for the point (0, 0). OnMessage hands it
                       ' to the control at once, bypassing the message queue.
                       surface.WindowTarget.OnMessage(Message.Create(surface.Handle, &H201, New IntPtr(1), IntPtr.Zero))
                       Assert.False(tab.wb.IsWebBrowserContextMenuEnabled)
                       ' At the top-left point of a page that holds only the text a, the element
                       ' found is BODY.
                       Assert.Equal("BODY", tab.oElement.TagName)
                       CloseMainWindow()
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub PageSource_CopiesTheDocumentIntoForm2()
        UI.Run(Sub()
                   Using web As New WebServer(), dismiss = UI.Dismiss(Of warning)()
                       Dim main = StartMainWindow(web.Add("/a", Page("a")))
                       ' Read before the click, so the copy can be compared with the exact text
                       ' the tab had.
                       Dim text = CType(main.QRibbon1.ActiveTabPage.Controls(0), WebBrowser).DocumentText
                       Assert.Contains("<body", text)
                       TabItem(main, "PageSourceToolStripMenuItem").PerformClick()
                       Assert.True(MyProject.Forms.Form2.Visible)
                       ' The whole document text must be copied, not just the body.
                       Assert.Equal(text, MyProject.Forms.Form2.TextBox1.Text)
                       ' Form2 is a default instance of its own, so it is closed separately.
                       MyProject.Forms.Form2.Close()
                       CloseMainWindow()
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Feeds_PageWithRssLinkEnablesMenuAndIcon_PageWithoutDisables()
        UI.Run(Sub()
                   Using web As New WebServer(), dismiss = UI.Dismiss(Of warning)()
                       ' The alternate link with type application/rss+xml in the head is what
                       ' marks this page as having a feed.
                       Dim feed = web.Add("/feed", "<html><head><link rel=""alternate"" type=""application/rss+xml"" href=""/rss""></head><body>f</body></html>")
                       Dim main = StartMainWindow(feed)
                       Dim menu = TabItem(main, "mnuFeeds")
                       Assert.True(menu.Enabled)
                       Assert.True(TabControl(main, "feedimg").Visible)
                       ' Moving to a page without such a link turns both off again.
                       Go(main, web.Add("/plain", Page("plain")))
                       Assert.False(menu.Enabled)
                       Assert.False(TabControl(main, "feedimg").Visible)
                       CloseMainWindow()
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub SecurityInfo_ShowsTheEncryptLevelOfThePage()
        UI.Run(Sub()
                   Using web As New WebServer(), dismiss = UI.Dismiss(Of warning)()
                       Dim main = StartMainWindow(web.Add("/a", Page("a")))
                       Dim shown As String = Nothing
                       ' Arranged before the click: frmSecInfo opens modally, so the handler reads
                       ' its text and then closes it with Cancel.
                       UI.OnDialog(Sub(dialog)
                                       shown = CType(dialog, frmSecInfo).EncryptLevel.Text
                                       dialog.DialogResult = DialogResult.Cancel
                                   End Sub)
                       TabItem(main, "SecurityInfoToolStripMenuItem").PerformClick()
                       ' The page came over http, so its encryption level reads Insecure.
                       Assert.Equal("Insecure", shown)
                       CloseMainWindow()
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub In2Private_TogglesFlagsAndMenuText_KeepsAddressesOutOfHistory()
        UI.Run(Sub()
                   Using web As New WebServer(), dismiss = UI.Dismiss(Of warning)()
                       Dim a = web.Add("/a", Page("a")), b = web.Add("/b", Page("b")), c = web.Add("/c", Page("c"))
                       Dim history = MySettings.Default.History
                       Dim main = StartMainWindow(a)
                       Dim item = TabItem(main, "StartIn2PrivateBrowsingToolStripMenuItem1")
                       ' The first click starts private browsing: the flag, the item text and
                       ' PictureBox3 change together.
                       item.PerformClick()
                       Assert.True(main.in2private)
                       Assert.Equal("Stop In2Private Browsing", item.Text)
                       Assert.True(TabControl(main, "PictureBox3").Visible)
                       Go(main, b)
                       ' While private browsing is on, a load adds nothing to History or to the
                       ' box's items.
                       Assert.DoesNotContain(b, history.Cast(Of String)())
                       Assert.False(Combo(main).Items.Contains(b))

                       ' A second click stops it, and loads are recorded in History again.
                       item.PerformClick()
                       Assert.False(main.in2private)
                       Assert.Equal("Start In2Private Browsing", item.Text)
                       Go(main, c)
                       Assert.Contains(c, history.Cast(Of String)())
                       CloseMainWindow()
                   End Using
               End Sub)
    End Sub
End Class
