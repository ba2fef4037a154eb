' Opens each list editor and page tool, mostly through the menu item or button the program uses,
' plays the user's part in its modal window, and then checks what the window showed and what ended
' up in the settings or on disk. ShowMain and OpenTab bring up the main window and a loaded tab.
' InDialog answers the modal window from a timer, because the code that opens it does not return
' until it closes. Values seen inside a window are copied into locals during the answer and
' asserted only after InDialog returns. The list tests clear their settings collection first, so
' they start from known entries.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Runtime.ExceptionServices
Imports In2Net_3._6.My

''' <summary>
''' The list editors (bookmarks, history, pop-up sites, black list) and the page tools (feeds of
''' a page, RSS reader, save all images), each opened as the program opens it, with pages and
''' feeds served on 127.0.0.1. Every test keeps closing the warning that a non-https page opens.
''' </summary>
Public Class ListEditorTests

    ''' <summary>Shows the main window as the program starts it, on a start page needing no network.</summary>
    Friend Shared Function ShowMain() As Form1
        ' MyProject.Forms.Form1 is the default instance, so every test shares one main window. The
        ' settings below are written only while that window is not yet visible; later calls leave
        ' them as they are.
        Dim main = MyProject.Forms.Form1
        If Not main.Visible Then
            MySettings.Default.form5 = False
            MySettings.Default.shwname = False
            MySettings.Default.user1enable = False
            MySettings.Default.load = "about:blank"
            main.Show()
            ' The first tab has handled its start page once its address box turns Ivory.
            Dim box = main.QRibbon1.ActiveTabPage.Controls(1).Controls("ComboBox1")
            Assert.True(UI.WaitFor(Function() box.BackColor = Color.Ivory), "the start page did not load")
        End If
        Return main
    End Function

    ''' <summary>Opens url in a new tab of the main window and waits until the tab has handled the page.</summary>
    Friend Shared Function OpenTab(url As String) As frmBrowser
        ShowMain()
        Dim tab As New frmBrowser()
        Dim loaded = 0
        ' Attached before AddTab, so the tab's first completion is counted.
        AddHandler tab.wb.DocumentCompleted, Sub() loaded += 1
        AppManager.AddTab(tab, url)
        ' A completion is required as well as the address, so a tab that already shows url but has
        ' not completed a load does not pass. url must be in the form AbsoluteUri produces, or the
        ' wait cannot succeed.
        Assert.True(UI.WaitFor(Function() loaded > 0 AndAlso tab.wb.Url.AbsoluteUri = url), "page not loaded: " & url)
        Return tab
    End Function

    ''' <summary>
    ''' Runs open, which shows a modal window of type T, answers that window with answer as a user
    ''' would, then closes it if still open; a failure inside answer fails the test. Should no T
    ''' open within 10 seconds, every modal window is cancelled so that open returns, and the test
    ''' fails.
    ''' </summary>
    Private Shared Sub InDialog(Of T As Form)(open As Action, answer As Action(Of T))
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim answered = False
        Dim watch = Stopwatch.StartNew()
        ' A Windows Forms timer ticks on this thread's message loop, which ShowDialog keeps
        ' running. That lets the handler run while open is still blocked.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   ' Only a form of type T that is both modal and visible counts,
                                   ' so a non-modal instance of the same type is passed over.
                                   Dim dialog = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                   If dialog IsNot Nothing Then
                                       ' The timer stops before answer runs, so a later tick
                                       ' cannot answer the same window again.
                                       timer.Stop()
                                       answered = True
                                       Try
                                           answer(dialog)
                                       Catch ex As Exception
                                           ' The exception is stored rather than let go here,
                                           ' where it would be raised inside the timer's event
                                           ' instead of the test. Capture keeps its original stack
                                           ' trace for the rethrow.
                                           failure = ExceptionDispatchInfo.Capture(ex)
                                       Finally
                                           ' Setting DialogResult on a modal form closes it and
                                           ' lets ShowDialog, and with it open, return. This is
                                           ' skipped if answer already closed the window.
                                           If dialog.Visible Then dialog.DialogResult = DialogResult.Cancel
                                       End Try
                                   ElseIf watch.ElapsedMilliseconds > 10000 Then
                                       timer.Stop()
                                       ' ToList copies the modal forms first, because closing them
                                       ' can change Application.OpenForms.
                                       For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                           f.DialogResult = DialogResult.Cancel
                                       Next
                                   End If
                               End Sub
        timer.Start()
        Try
            open()
        Finally
            ' Disposed even when open throws, so no tick fires into a later test.
            timer.Dispose()
        End Try
        ' A timeout ends open normally, so this assertion is what turns it into a failure.
        Assert.True(answered, "no " & GetType(T).Name & " opened")
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' Gives the captions of tool-strip items in their order, for comparison with the bookmark
    ''' addresses.
    ''' </summary>
    Private Shared Function Texts(items As ToolStripItemCollection) As List(Of String)
        Return items.Cast(Of ToolStripItem)().Select(Function(i) i.Text).ToList()
    End Function

    ''' <summary>
    ''' The entries are copied into a List, so a snapshot keeps its values after later edits and
    ''' compares by sequence with Assert.Equal.
    ''' </summary>
    Private Shared Function Entries(list As Specialized.StringCollection) As List(Of String)
        Return list.Cast(Of String)().ToList()
    End Function

    Private Shared Function Entries(list As ListBox) As List(Of String)
        Return list.Items.Cast(Of String)().ToList()
    End Function

    <Fact>
    Public Sub RemovingABookmark_TakesItOffTheSettingTheBarAndTheDropDown()
        UI.Run(Sub()
                   Using dismiss = UI.Dismiss(Of warning)()
                       Dim main = MyProject.Forms.Form1
                       Dim marks = {"http://127.0.0.1/mark-a", "http://127.0.0.1/mark-b", "http://127.0.0.1/mark-c"}
                       ' Only the setting is cleared. The bar and drop-down of the shared main
                       ' window may still hold older items, which is why the checks below use
                       ' Contains and DoesNotContain rather than Equal.
                       MySettings.Default.Bookmarks_Menu.Clear()
                       For Each mark In marks
                           ' As Form1's "Add URL" puts a bookmark in its three places.
                           MySettings.Default.Bookmarks_Menu.Add(mark)
                           main.tsBtnBookmarks.DropDownItems.Add(mark)
                           main.ts.Items.Add(mark)
                       Next
                       Dim listed As List(Of String) = Nothing
                       ' listed records the rows before index 1, the middle mark, is removed.
                       InDialog(Of frmFavorites)(Sub() main.tsMnuRemove.PerformClick(),
                                                 Sub(favorites)
                                                     listed = Entries(favorites.ListBox1)
                                                     favorites.ListBox1.SelectedIndex = 1
                                                     favorites.btnRemove.PerformClick()
                                                 End Sub)
                       ' The editor listed the setting's entries in their stored order.
                       Assert.Equal(marks, listed)
                       Assert.Equal({marks(0), marks(2)}, Entries(MySettings.Default.Bookmarks_Menu))
                       ' Both tool strips are checked the same way: only the removed mark is gone
                       ' from each.
                       For Each place In {Texts(main.ts.Items), Texts(main.tsBtnBookmarks.DropDownItems)}
                           Assert.DoesNotContain(marks(1), place)
                           Assert.Contains(marks(0), place)
                           Assert.Contains(marks(2), place)
                       Next
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub History_RemovesTheSelectedEntries_ClearEmptiesIt()
        UI.Run(Sub()
                   Using dismiss = UI.Dismiss(Of warning)()
                       Dim history = MySettings.Default.History
                       history.Clear()
                       ' Four entries let the test remove two rows that are not next to each
                       ' other, indexes 1 and 3. That checks that each selected row goes, not just
                       ' the first.
                       history.AddRange({"http://h/1", "http://h/2", "http://h/3", "http://h/4"})
                       Dim afterRemove As List(Of String) = Nothing, listedAfterRemove As List(Of String) = Nothing
                       Dim listedAfterClear = -1
                       ' A new frmBrowser is made only to click its menu item. It is never shown.
                       InDialog(Of History)(Sub() Call New frmBrowser().EditHistoryToolStripMenuItem.PerformClick(),
                                            Sub(editor)
                                                editor.ListBox1.SetSelected(1, True)
                                                editor.ListBox1.SetSelected(3, True)
                                                editor.btnRemove.PerformClick()
                                                ' history was taken from the setting before the
                                                ' dialog opened. It sees the removal only if the
                                                ' editor changes that collection itself and does not
                                                ' assign a new one.
                                                afterRemove = Entries(history)
                                                listedAfterRemove = Entries(editor.ListBox1)
                                                editor.btnClear.PerformClick()
                                                listedAfterClear = editor.ListBox1.Items.Count
                                            End Sub)
                       Assert.Equal({"http://h/1", "http://h/3"}, afterRemove)
                       Assert.Equal(afterRemove, listedAfterRemove)
                       ' Clear empties the setting's collection as well as the list box.
                       Assert.Empty(history)
                       Assert.Equal(0, listedAfterClear)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub PopUp_AddsTheTypedDomain_RemovesTheSelectedOne()
        UI.Run(Sub()
                   Using dismiss = UI.Dismiss(Of warning)()
                       Dim popUps = MySettings.Default.PopUp
                       popUps.Clear()
                       popUps.Add("kept.example")
                       Dim afterAdd As List(Of String) = Nothing, listedAfterRemove As List(Of String) = Nothing
                       InDialog(Of PopUp)(Sub() Call New frmBrowser().EditAllowPopUpSitesListToolStripMenuItem.PerformClick(),
                                          Sub(editor)
                                              ' The typed domain goes after the entry kept from
                                              ' setup, as afterAdd shows. Index 0, that kept
                                              ' entry, is then removed.
                                              editor.TextBox1.Text = "news.example"
                                              editor.btnAdd.PerformClick()
                                              afterAdd = Entries(popUps)
                                              editor.ListBox1.SelectedIndex = 0
                                              editor.btnRemove.PerformClick()
                                              listedAfterRemove = Entries(editor.ListBox1)
                                          End Sub)
                       Assert.Equal({"kept.example", "news.example"}, afterAdd)
                       Assert.Equal({"news.example"}, Entries(popUps))
                       Assert.Equal({"news.example"}, listedAfterRemove)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub BlackList_AddsTheTypedEntry_NotABlankOne_RemovesTheSelectedOne()
        UI.Run(Sub()
                   Using dismiss = UI.Dismiss(Of warning)()
                       Dim blackList = MySettings.Default.BlackList
                       blackList.Clear()
                       Dim afterAdd As List(Of String) = Nothing, listedAfterAdd As List(Of String) = Nothing
                       ' As Form7's "Black list" item opens it (Form7 itself can't be built without
                       ' its resources).
                       InDialog(Of BlackList)(Sub() MyProject.Forms.BlackList.ShowDialog(),
                                              Sub(editor)
                                                  editor.TextBox1.Text = "bad.example"
                                                  editor.btnAdd.PerformClick()
                                                  ' A blank entry would be part of every address: it is not added.
                                                  editor.TextBox1.Text = "   "
                                                  editor.btnAdd.PerformClick()
                                                  ' An entry with a path is stored exactly as typed.
                                                  editor.TextBox1.Text = "worse.example/page"
                                                  editor.btnAdd.PerformClick()
                                                  afterAdd = Entries(blackList)
                                                  listedAfterAdd = Entries(editor.ListBox1)
                                                  ' Index 1 is the path entry, since the blank one was
                                                  ' not added.
                                                  editor.ListBox1.SelectedIndex = 1
                                                  editor.btnRemove.PerformClick()
                                              End Sub)
                       Assert.Equal({"bad.example", "worse.example/page"}, afterAdd)
                       Assert.Equal(afterAdd, listedAfterAdd)
                       Assert.Equal({"bad.example"}, Entries(blackList))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub DetectRSS_ListsThePageFeeds_OpensTheChosenInTheTab_NoneForAPageWithout()
        UI.Run(Sub()
                   Using web As New WebServer(), dismiss = UI.Dismiss(Of warning)()
                       ' Served under /feeds/, so the page's relative href news.xml resolves to
                       ' this address.
                       Dim news = web.Add("/feeds/news.xml", "<rss version=""2.0""><channel><title>News</title></channel></rss>", "application/rss+xml")
                       ' Only an address. The Sport feed is listed but never fetched, so it need
                       ' not be served.
                       Dim sport = web.Url("/sport.xml")
                       ' There are four link elements: an RSS alternate with a relative href, an
                       ' RSS alternate with single-quoted attributes in another order and an
                       ' absolute href, an Atom alternate, and a stylesheet.
                       Dim page = web.Add("/feeds/page.html", "<html><head><title>Feeds</title>" &
                                          "<link rel=""alternate"" type=""application/rss+xml"" title=""News"" href=""news.xml"">" &
                                          "<link rel=""alternate"" title='Sport' href='" & sport & "' type='application/rss+xml'>" &
                                          "<link rel=""alternate"" type=""application/atom+xml"" title=""Atom"" href=""/atom.xml"">" &
                                          "<link rel=""stylesheet"" href=""/style.css""></head><body>Hello</body></html>")
                       Dim plain = web.Add("/plain.html", "<html><head><title>Plain</title></head><body>No feeds</body></html>")
                       Dim tab = OpenTab(page)
                       Dim feeds As New List(Of String)
                       InDialog(Of frmDetectRSS)(Sub() tab.feedimg.PerformClick(),
                                                 Sub(detect)
                                                     For Each item As ListViewItem In detect.ListView1.Items
                                                         ' Each row is recorded as its title plus its second
                                                         ' column, the feed address, so the check below
                                                         ' covers both.
                                                         feeds.Add(item.Text & " " & item.SubItems(1).Text)
                                                     Next
                                                     detect.ListView1.Items(0).Selected = True
                                                     detect.btnOpen.PerformClick()
                                                 End Sub)
                       ' Checked after the window has closed. Choosing row 0, News, must bring the
                       ' tab to that feed's address in a complete ready state.
                       Assert.True(UI.WaitFor(Function() tab.wb.Url.AbsoluteUri = news AndAlso tab.wb.ReadyState = WebBrowserReadyState.Complete), "the chosen feed did not open in the tab")
                       ' The relative news.xml appears resolved to its full address, and the Atom
                       ' and stylesheet links are left out.
                       Assert.Equal({"News " & news, "Sport " & sport}, feeds)

                       tab.wb.Navigate(plain)
                       Assert.True(UI.WaitFor(Function() tab.wb.Url.AbsoluteUri = plain AndAlso tab.wb.ReadyState = WebBrowserReadyState.Complete))
                       Dim count = -1
                       ' Shown directly with the tab as owner. The plain page has no link
                       ' elements, so the list must be empty.
                       InDialog(Of frmDetectRSS)(Sub() Call New frmDetectRSS().ShowDialog(tab), Sub(detect) count = detect.ListView1.Items.Count)
                       Assert.Equal(0, count)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub RSS_ListsTheFeedItems_OpensTheChosenInANewTab_ReportsABadAddress()
        UI.Run(Sub()
                   Using web As New WebServer(), dismiss = UI.Dismiss(Of warning)()
                       Dim second = web.Add("/second.html", "<html><head><title>Second</title></head><body>2</body></html>")
                       ' The feed has two items. The first links to /first.html, which is never
                       ' served because only the second item is opened.
                       Dim feed = web.Add("/feed.xml", "<?xml version=""1.0"" encoding=""utf-8""?><rss version=""2.0""><channel><title>Site</title>" &
                                          "<item><title>First story</title><link>" & web.Url("/first.html") & "</link></item>" &
                                          "<item><title>Second story</title><link>" & second & "</link></item>" &
                                          "</channel></rss>", "application/rss+xml")
                       Dim main = ShowMain()
                       ' The menu item shows the default frmRSS without blocking, since the next
                       ' line already finds it visible.
                       Call New frmBrowser().ViewRSSToolStripMenuItem.PerformClick()
                       Dim reader = MyProject.Forms.frmRSS
                       Try
                           Assert.True(reader.Visible)
                           ' Typed without the scheme, as users do.
                           reader.TextBox1.Text = feed.Replace("http://", "")
                           reader.btnLoad.PerformClick()
                           ' The feed loaded even though the address had no scheme, and its items
                           ' are listed by title in feed order.
                           Assert.Equal({"First story", "Second story"}, Entries(reader.ListBox1))

                           ' Counted just before opening, so the check below requires exactly one
                           ' new tab.
                           Dim tabs = main.QRibbon1.Controls.Count
                           reader.ListBox1.SelectedIndex = 1
                           reader.btnOpen.PerformClick()
                           Assert.Equal(tabs + 1, main.QRibbon1.Controls.Count)
                           ' The cast relies on the new tab being active, with a WebBrowser as its
                           ' first control.
                           Dim opened = CType(main.QRibbon1.ActiveTabPage.Controls(0), WebBrowser)
                           ' Url is tested for Nothing before AbsoluteUri is read, since the new
                           ' tab may not have an address yet.
                           Assert.True(UI.WaitFor(Function() opened.Url IsNot Nothing AndAlso opened.Url.AbsoluteUri = second AndAlso opened.ReadyState = WebBrowserReadyState.Complete), "the item's link did not open")

                           ' No page was added under /missing.xml, so this load fails.
                           reader.TextBox1.Text = web.Url("/missing.xml")
                           reader.btnLoad.PerformClick()
                           ' The failed load leaves the list empty instead of keeping the two
                           ' stories.
                           Assert.Empty(reader.ListBox1.Items)
                           Assert.StartsWith("Could not read " & web.Url("/missing.xml"), reader.Label1.Text)
                       Finally
                           ' Closed in Finally because the default instance is not modal and would
                           ' otherwise still be open in the next test.
                           reader.Close()
                       End Try
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ScrapeImages_SavesThePageImages_ReportsAnUnreachablePage()
        UI.Run(Sub()
                   Using web As New WebServer(), dismiss = UI.Dismiss(Of warning)()
                       ' The bytes are not real images. They are compared byte for byte below, so
                       ' the tool must save what it receives unchanged.
                       Dim images As New Dictionary(Of String, Byte()) From {
                           {"/img/one.png", {1, 2, 3}}, {"/gallery/two.gif", {4, 5}}, {"/other/three.jpg", {6}}}
                       For Each image In images
                           ' Every image is served as image/png, whatever its extension.
                           web.Add(image.Key, image.Value, "image/png")
                       Next
                       ' The three references differ in form. One is a root-relative path. One is
                       ' an upper-case tag with single quotes and a name relative to /gallery/.
                       ' One is an unquoted absolute address placed after another attribute.
                       Dim page = web.Add("/gallery/index.html", "<html><body><img src=""/img/one.png"" alt=""1"">" &
                                          "<IMG SRC='two.gif'><p><img width=""5"" src=" & web.Url("/other/three.jpg") & "></body></html>")
                       ' A fresh folder name for each run, so files from earlier runs cannot make
                       ' the byte check pass.
                       Dim folder = Path.Combine(Path.GetTempPath(), "scrape-" & Guid.NewGuid().ToString("N"))
                       ' Same approach as ClosedPort in EngineTests: after Stop nothing listens on
                       ' the port, so a read from it fails.
                       Dim probe As New TcpListener(IPAddress.Loopback, 0)
                       probe.Start()
                       Dim closed = "http://127.0.0.1:" & CType(probe.LocalEndpoint, IPEndPoint).Port & "/"
                       probe.Stop()

                       Dim tab = OpenTab(page)
                       Dim address As String = Nothing, savedReport As String = Nothing, failedReport As String = Nothing
                       InDialog(Of frmScrapeImages)(Sub() tab.SaveAllImagesToolStripMenuItem.PerformClick(),
                                                    Sub(scrape)
                                                        ' Read before anything is typed. The tool starts
                                                        ' with the tab's address filled in, as the check on
                                                        ' address shows.
                                                        address = scrape.TextBox1.Text
                                                        scrape.TextBox2.Text = folder
                                                        scrape.btnSave.PerformClick()
                                                        savedReport = scrape.Label3.Text
                                                        ' The second save reuses the same window with the
                                                        ' unreachable address, and its report replaces the
                                                        ' first in Label3.
                                                        scrape.TextBox1.Text = closed
                                                        scrape.btnSave.PerformClick()
                                                        failedReport = scrape.Label3.Text
                                                    End Sub)
                       Try
                           Assert.Equal(page, address)
                           Assert.StartsWith("3 of 3 images saved", savedReport)
                           For Each image In images
                               ' Each image is saved under the file name from its path, directly
                               ' in folder.
                               Assert.Equal(image.Value, File.ReadAllBytes(Path.Combine(folder, Path.GetFileName(image.Key))))
                           Next
                           Assert.StartsWith("Could not read " & closed, failedReport)
                       Finally
                           ' Removes the folder and its files whatever the assertions found.
                           If Directory.Exists(folder) Then Directory.Delete(folder, True)
                       End Try
                   End Using
               End Sub)
    End Sub
End Class
