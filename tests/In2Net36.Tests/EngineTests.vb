' Drives frmBrowser tabs through pages served over HTTP, through history navigation and through a
' load that fails, and checks what wb reports after each step. OpenBrowser gives each test a tab
' whose handler appends every completed address to a list the test owns. The tests wait on that
' list's length to know a load has finished, and read its entries by position. ClosedPort supplies
' a loopback port with nothing listening on it, for a load that must fail. Each test runs its body
' inside UI.Run, within a UI.Dismiss(Of warning) scope.
Imports System.Net
Imports System.Net.Sockets

Public Class EngineTests

    ''' <summary>
    ''' A tab form whose wb records the address of each completed load. The wb's handle exists
    ''' from construction, so the form need not be shown.
    ''' </summary>
    Private Shared Function OpenBrowser(completed As List(Of Uri)) As frmBrowser
        Dim browser As New frmBrowser()
        ' The handler is attached before any navigation, so the first completion cannot be missed.
        ' Entries arrive in load order, so completed(n) holds the (n+1)th load.
        AddHandler browser.wb.DocumentCompleted, Sub(s, e) completed.Add(e.Url)
        Assert.True(browser.wb.IsHandleCreated)
        Return browser
    End Function

    Private Shared Function ClosedPort() As Integer
        ' Port 0 lets the operating system pick a free loopback port. Once Stop returns, nothing
        ' listens there, so a connection to it is refused.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Return port
    End Function

    <Fact>
    Public Sub ServedPagesLoad_BackAndForwardGoOverThem()
        UI.Run(Sub()
                   Using web As New WebServer(), warnings = UI.Dismiss(Of warning)()
                       Dim a = web.Add("/a.html", "<html><head><title>Page A</title></head><body><p>first page</p></body></html>")
                       Dim b = web.Add("/b.html", "<html><head><title>Page B</title></head><body><p>second page</p></body></html>")
                       Dim completed As New List(Of Uri)
                       Dim browser = OpenBrowser(completed)
                       browser.wb.Navigate(a)
                       ' Each later wait targets the next count, so a check runs only after the
                       ' load it is about has completed.
                       Assert.True(UI.WaitFor(Function() completed.Count = 1))
                       Assert.Equal(a, completed(0).AbsoluteUri)
                       Assert.Equal("Page A", browser.wb.DocumentTitle)
                       Assert.Contains("first page", browser.wb.DocumentText)
                       Assert.False(browser.wb.CanGoBack)

                       browser.wb.Navigate(b)
                       Assert.True(UI.WaitFor(Function() completed.Count = 2))
                       Assert.Equal("Page B", browser.wb.DocumentTitle)
                       ' Going back is itself a load. It raises the third completion, and that
                       ' entry, completed(2), must be page A's address.
                       Assert.True(browser.wb.GoBack())
                       Assert.True(UI.WaitFor(Function() completed.Count = 3))
                       Assert.Equal(a, completed(2).AbsoluteUri)
                       Assert.Equal("Page A", browser.wb.DocumentTitle)
                       ' After going back a forward entry exists. Going forward is the fourth load
                       ' and leaves none.
                       Assert.True(browser.wb.CanGoForward)
                       Assert.True(browser.wb.GoForward())
                       Assert.True(UI.WaitFor(Function() completed.Count = 4))
                       Assert.Equal(b, browser.wb.Url.AbsoluteUri)
                       Assert.Contains("second page", browser.wb.DocumentText)
                       Assert.False(browser.wb.CanGoForward)
                       browser.Dispose()
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub UnreachableAddressAndTextBeforeNavigation_StillComplete()
        UI.Run(Sub()
                   Using warnings = UI.Dismiss(Of warning)()
                       Dim completed As New List(Of Uri)
                       Dim browser = OpenBrowser(completed)
                       browser.wb.DocumentText = "<html><head><title>Own</title></head><body><p>set as text</p></body></html>"
                       Assert.True(UI.WaitFor(Function() completed.Count = 1))
                       Assert.Equal("Own", browser.wb.DocumentTitle)
                       Assert.Equal("set as text", browser.wb.Document.Body.InnerText.Trim())

                       ' Nothing listens on this port, so this navigation cannot reach a server.
                       Dim missing = "http://127.0.0.1:" & ClosedPort() & "/gone.html"
                       browser.wb.Navigate(missing)
                       Assert.True(UI.WaitFor(Function() completed.Count = 2))
                       ' The failed load still raises a completion carrying the address that was
                       ' asked for, and the text set earlier is no longer in the document.
                       Assert.Equal(missing, completed(1).AbsoluteUri)
                       Assert.NotNull(browser.wb.Document)
                       Assert.DoesNotContain("set as text", browser.wb.DocumentText)
                       browser.Dispose()
                   End Using
               End Sub)
    End Sub
End Class
