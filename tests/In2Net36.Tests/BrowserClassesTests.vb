' Checks the update downloader's events and size text, a tab's link, image and private-tab
' commands, favicon lookup, and two calls into Windows. Each test serves its content from a local
' WebServer, so every address is a real http URL on 127.0.0.1. The window tests run their bodies
' on the UI thread through UI.Run. The tab tests keep a UI.Dismiss handle alive until the window
' that owns the new tabs has been released and messages pumped, and only then dispose it. Two
' helpers build the bytes that are served: a PNG of any size and a square 32-bit icon.
Imports System.IO
Imports System.Net
Imports In2Net_3._6.My

''' <summary>
''' The update downloader, the tab and web image services of AppManager and AppPrivateManager as
''' the browser's commands use them, and the calls the program makes into Windows.
''' </summary>
Public Class BrowserClassesTests

    <Fact>
    Public Sub Downloader_ReportsSizeProgressAndEnd_OrTheFailure()
        ' Twenty thousand bytes (upper bound 19999) from a fixed seed, so the content and its
        ' length are the same on every run.
        Dim data(19999) As Byte
        Call New Random(1).NextBytes(data)
        Using web As New WebServer()
            Dim url = web.Add("/in2net.zip", data, "application/zip")
            Dim file = Path.GetTempFileName()
            Dim events As New List(Of String)
            Dim failure As Exception = Nothing
            Dim downloader As New WebFileDownloader()
            ' Every event but the failure lands in one list in arrival order, which the asserts
            ' read as the size first, progress amounts in between and completion last.
            AddHandler downloader.FileDownloadSizeObtained, Sub(size) events.Add("size " & size)
            AddHandler downloader.AmountDownloadedChanged, Sub(amount) events.Add(CStr(amount))
            AddHandler downloader.FileDownloadComplete, Sub() events.Add("complete")
            AddHandler downloader.FileDownloadFailed, Sub(ex) failure = ex

            downloader.DownloadFileWithProgress(url, file)
                Assert.Equal("size 20000", events.First())
            Assert.Equal("complete", events.Last())
            ' Skip(1) and Take(Count - 2) drop the size entry and the "complete" entry, leaving
            ' only the progress amounts, which CLng turns back into numbers.
            Dim amounts = events.Skip(1).Take(events.Count - 2).Select(Function(a) CLng(a)).ToList()
            Assert.True(amounts.Count >= 3, "progress in steps: " & String.Join(", ", events))
            ' Comparing the amounts with their sorted copy proves they never go down.
            Assert.Equal(amounts.OrderBy(Function(a) a), amounts)
            Assert.Equal(20000L, amounts.Last())
            Assert.Equal(data, IO.File.ReadAllBytes(file))

            ' Clearing the list lets the missing file's run prove that a failure raises no size,
            ' progress or completion event; only the failure handler fires.
            events.Clear()
            downloader.DownloadFileWithProgress(web.Url("/missing.zip"), file)
            ' A 404 reaches the failure handler as a WebException whose Response carries the
            ' status code.
            Assert.Equal(HttpStatusCode.NotFound, CType(Assert.IsType(Of WebException)(failure).Response, HttpWebResponse).StatusCode)
            Assert.Empty(events)
        End Using
    End Sub

    <Fact>
    Public Sub FormatFileSize_GivesBytesKbAndMb()
        ' 1023 stays in bytes, 1536 / 1024 = 1.5 gives KB and 5505024 / 1048576 = 5.25 gives MB;
        ' ToString("0.00") makes the expected text use the current culture's decimal separator.
        Assert.Equal("1023 bytes", WebFileDownloader.FormatFileSize(1023))
        Assert.Equal(1.5.ToString("0.00") & " KB", WebFileDownloader.FormatFileSize(1536))
        Assert.Equal(5.25.ToString("0.00") & " MB", WebFileDownloader.FormatFileSize(5505024))
    End Sub

    ''' <summary>
    ''' A tab's link and image commands on a page with relative addresses: the link and the image
    ''' open in a new active tab of the main window, and the image is copied to the clipboard.
    ''' </summary>
    <Fact>
    Public Sub LinkAndImageCommands_OpenNewTabs_AndCopyTheImage()
        Using web As New WebServer()
            Dim picture = web.Add("/art/pic.png", PngBytes(7, 5), "image/png")
            Dim target = web.Add("/target.html", "<html><head><title>Target</title></head><body>target</body></html>")
            ' The page sits one folder down and reaches its link and image with "../", so both
            ' commands must resolve relative addresses against the page's URL.
            Dim page = web.Add("/dir/page.html", "<html><body><a href=""../target.html"">link</a><img src=""../art/pic.png""></body></html>")
            UI.Run(Sub()
                       Dim dismiss = UI.Dismiss(Of warning)()
                       Dim main = ListEditorTests.ShowMain()
                       Dim tab As New frmBrowser()
                       tab.wb.Navigate(page)
                       Assert.True(UI.WaitFor(Function() tab.wb.Document IsNot Nothing AndAlso tab.wb.Url.AbsoluteUri = page))

                       ' The ribbon's control count before the command; each opened tab must add
                       ' exactly one control and become the active page.
                       Dim count = main.QRibbon1.Controls.Count
                       ' The commands act on oElement, which is set here by hand, first to the
                       ' page's link and then to its image.
                       tab.oElement = tab.wb.Document.GetElementsByTagName("A")(0)
                       tab.OpenInNewTabToolStripMenuItem.PerformClick()
                       Assert.Equal(count + 1, main.QRibbon1.Controls.Count)
                       Assert.Same(main.QRibbon1.Controls(count), main.QRibbon1.ActiveTabPage)
                       ' The new tab page holds its WebBrowser as its first control; its URL
                       ' equals the absolute target only if "../target.html" was resolved against
                       ' /dir/.
                       Dim linkTab = CType(main.QRibbon1.ActiveTabPage.Controls(0), WebBrowser)
                       Assert.True(UI.WaitFor(Function() linkTab.Url IsNot Nothing AndAlso linkTab.Url.AbsoluteUri = target))

                       tab.oElement = tab.wb.Document.GetElementsByTagName("IMG")(0)
                       tab.ViewImageToolStripMenuItem.PerformClick()
                       Assert.Equal(count + 2, main.QRibbon1.Controls.Count)
                       Dim imageTab = CType(main.QRibbon1.ActiveTabPage.Controls(0), WebBrowser)
                       Assert.True(UI.WaitFor(Function() imageTab.Url IsNot Nothing AndAlso imageTab.Url.AbsoluteUri = picture))

                       ' Clearing first means ContainsImage can only be true because the copy
                       ' command put the picture there.
                       Clipboard.Clear()
                       tab.CopyImageToolStripMenuItem.PerformClick()
                       Assert.True(Clipboard.ContainsImage())
                       ' Each tab asks its warning on every page: the tabs are closed with the window.
                       tab.Dispose()
                       ' Setting a My.Forms default instance to Nothing disposes that form.
                       MyProject.Forms.Form1 = Nothing
                       UI.Pump()
                       ' The dismisser is released last, so warnings raised while the window
                       ' closes are still answered.
                       dismiss.Dispose()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub PrivateLinkCommand_OpensATabInForm7()
        Using web As New WebServer()
            Dim target = web.Add("/target.html", "<html><body>target</body></html>")
            ' An address starting with "/" resolves against the host root, not the page's /dir/
            ' folder.
            Dim page = web.Add("/dir/page.html", "<html><body><a href=""/target.html"">link</a></body></html>")
            UI.Run(Sub()
                       Dim dismiss = UI.Dismiss(Of warning)()
                       Dim window = PrivateWindowTests.OpenWindow()
                       Dim owner As New frmPrivateBrowser()
                       owner.WebBrowser1.Navigate(page)
                       Assert.True(UI.WaitFor(Function() owner.WebBrowser1.Document IsNot Nothing AndAlso owner.WebBrowser1.Url.AbsoluteUri = page))
                       owner.oElement = owner.WebBrowser1.Document.GetElementsByTagName("A")(0)

                       ' With count pages before the command, the new page gets index count, and
                       ' tabCount must rise by one along with it.
                       Dim count = window.TabControl1.TabPages.Count
                       owner.OpenInNewTabToolStripMenuItem.PerformClick()
                       Assert.Equal(count + 1, window.TabControl1.TabPages.Count)
                       Assert.Equal(count, window.TabControl1.SelectedIndex)
                       Assert.Equal(count + 1, window.tabCount)
                       Dim newTab = CType(window.TabControl1.SelectedTab.Controls(0), WebBrowser)
                       Assert.True(UI.WaitFor(Function() newTab.Url IsNot Nothing AndAlso newTab.Url.AbsoluteUri = target))
                       ' The tab's frmBrowser asks its warning on every page: closed with the window.
                       MyProject.Forms.Form7 = Nothing
                       UI.Pump()
                       dismiss.Dispose()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub FavIcon_IsTheSitesIcon_OrTheDefault()
        Using web As New WebServer()
            ' GetFavIcon is given an address without a scheme: host and port only.
            Dim host = "127.0.0.1:" & web.Port
            web.Add("/favicon.ico", IcoBytes(32), "image/x-icon")
            Assert.Equal(New Size(32, 32), AppManager.GetFavIcon(host & "/favicon.ico").Size)
            ' The fallback is recognised by its size alone, the Size of the resource In2Net_3_8.
            Dim fallback = Resources.In2Net_3_8.Size
            Assert.Equal(fallback, AppManager.GetFavIcon(host & "/none.ico").Size)
            ' An HTML body served under an .ico name shows that content which is not an icon also
            ' gives the fallback, as a missing file does.
            web.Add("/page.ico", "<html></html>")
            Assert.Equal(fallback, AppManager.GetFavIcon(host & "/page.ico").Size)
        End Using
    End Sub

    ''' <summary>
    ''' Without the aero look the windows extend their glass frame through dwmapi, and the
    ''' calculator is started by name.
    ''' </summary>
    <Fact>
    Public Sub GlassFrameAndCalculator_RunWithoutError()
        ' The test passes once this log file under HOME holds a line that reads calc.exe.
        Dim log = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "windows-standins.log")
        UI.Run(Sub()
                   ' The Finally sets aero back to True even if a window throws, so later tests
                   ' see the value they expect.
                   MySettings.Default.aero = False
                   Try
                       Dim downloader As New frmDLMain()
                       downloader.Show()
                       UI.Pump()
                       downloader.Close()
                       Using tab As New frmBrowser()
                           tab.CalculatorToolStripMenuItem.PerformClick()
                       End Using
                   Finally
                       MySettings.Default.aero = True
                   End Try
               End Sub)
        ' WaitFor polls after UI.Run has returned, until the line appears or the wait runs out.
        Assert.True(UI.WaitFor(Function() IO.File.Exists(log) AndAlso IO.File.ReadAllLines(log).Contains("calc.exe")))
    End Sub

    ''' <summary>
    ''' The PNG encoding of a new, undrawn bitmap of the given size, served as an image file.
    ''' </summary>
    Private Shared Function PngBytes(width As Integer, height As Integer) As Byte()
        Using image As New Bitmap(width, height), stream As New MemoryStream()
            image.Save(stream, Imaging.ImageFormat.Png)
            Return stream.ToArray()
        End Using
    End Function

    ''' <summary>A square 32-bit .ico file of the given size.</summary>
    Private Shared Function IcoBytes(size As Integer) As Byte()
        ' The AND mask has one bit per pixel in rows padded to 4 bytes: for size 32, ((32 + 31) \
        ' 32) * 4 = 4 bytes a row, 128 bytes in all.
        Dim maskBytes = ((size + 31) \ 32) * 4 * size
        ' The image is a 40-byte BITMAPINFOHEADER, the 32-bit pixels and the mask: for size 32
        ' that is 40 + 4096 + 128 = 4264 bytes.
        Dim imageBytes = 40 + size * size * 4 + maskBytes
        Using stream As New MemoryStream(), w As New BinaryWriter(stream)
            ' Icon header: reserved 0, type 1 for an icon, one image.
            w.Write(0S) : w.Write(1S) : w.Write(1S)
            ' Directory entry: width, height, no palette and a reserved byte; CByte throws for
            ' sizes above 255.
            w.Write(CByte(size)) : w.Write(CByte(size)) : w.Write(CByte(0)) : w.Write(CByte(0))
            ' Then one plane, 32 bits per pixel, the image length and its offset 22, which is the
            ' 6-byte header plus this 16-byte entry.
            w.Write(1S) : w.Write(32S) : w.Write(imageBytes) : w.Write(22)
            ' The bitmap header gives the height as size * 2, because in an icon it counts the
            ' pixel rows and the mask rows together.
            w.Write(40) : w.Write(size) : w.Write(size * 2) : w.Write(1S) : w.Write(32S)
            ' No compression and the length of the pixel and mask data, with resolution and colour
            ' counts left at 0.
            w.Write(0) : w.Write(imageBytes - 40) : w.Write(0) : w.Write(0) : w.Write(0) : w.Write(0)
            ' Every pixel byte and mask byte gets the same value; the test only needs a file that
            ' decodes as a size-by-size icon.
            w.Write(Enumerable.Repeat(CByte(&H80), size * size * 4 + maskBytes).ToArray())
            w.Flush()
            Return stream.ToArray()
        End Using
    End Function
End Class
