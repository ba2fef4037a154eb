' Drives the download manager window, FrmDownload, as a user would: open it from a tab's menu,
' type an address, pick where to save, then press download or cancel. Downloading opens the
' window, runs a test's steps on it and, in Finally, stops the background worker and closes the
' window. Answers replies by caption to the modal boxes that open meanwhile and records their
' captions in order, so a test can assert which messages appeared; ChooseTarget uses it to fill in
' the save dialog. Files come from a local WebServer and are saved into a fresh temp folder made
' by NewFolder.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports In2Net_3._6.My

Public Class DownloadTests

    ''' <summary>
    ''' Opens the download manager from a tab's menu, as the program does, runs the job on it and
    ''' then ends whatever download is left without leaving a window open.
    ''' </summary>
    Private Shared Sub Downloading(job As Action(Of FrmDownload))
        Dim browser As New frmBrowser()
        ' The window is opened by the menu command and then read as its My.Forms default instance.
        browser.DownloadManagerToolStripMenuItem1.PerformClick()
        Dim downloads = MyProject.Forms.FrmDownload
        Try
            Assert.True(downloads.Visible)
            ' Cancel starts disabled, since no download is running yet.
            Assert.False(downloads.btn_cancel.Enabled)
            job(downloads)
        Finally
            ' With an empty dictionary every modal box that opens during teardown is cancelled.
            Using answers As New Answers(New Dictionary(Of String, Action(Of Form)))
                ' CancelAsync only asks the worker to stop; the wait gives it up to ten seconds to
                ' finish before the window is closed.
                downloads.BackgroundWorker1.CancelAsync()
                UI.WaitFor(Function() Not downloads.BackgroundWorker1.IsBusy, 10000)
                ' Some tests end with the window already disposed, and then Close is skipped.
                If Not downloads.IsDisposed Then downloads.Close()
                UI.Pump()
            End Using
            browser.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' While in use, answers each modal window that opens by its caption (one of another caption
    ''' with Cancel), on the window's own thread, and lists the captions in order.
    ''' </summary>
    Private Class Answers
        Implements IDisposable
        Public ReadOnly Seen As New List(Of String)
        Private ReadOnly done As New HashSet(Of Form)
        Private ReadOnly timer As New System.Windows.Forms.Timer With {.Interval = 50}

        Public Sub New(replies As Dictionary(Of String, Action(Of Form)))
            AddHandler timer.Tick, Sub()
                                       ' Forms already in done are skipped, so a box that stays
                                       ' open over several ticks is answered only once.
                                       For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible AndAlso Not done.Contains(x)).ToList()
                                           done.Add(f)
                                           Seen.Add(f.Text)
                                           Dim reply As Action(Of Form) = Nothing
                                           ' A caption with no reply gets Cancel.
                                           If Not replies.TryGetValue(f.Text, reply) Then reply = Sub(x) x.DialogResult = DialogResult.Cancel
                                           ' BeginInvoke queues the reply rather than running it
                                           ' inside the tick, so the tick handler finishes before
                                           ' the reply can close the form.
                                           f.BeginInvoke(Sub() reply(f))
                                       Next
                                   End Sub
            timer.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Once disposed, no box is answered any more; Seen keeps what it recorded.
            timer.Dispose()
        End Sub
    End Class

    Private Shared Function Reply(result As DialogResult) As Action(Of Form)
        ' Setting DialogResult closes the modal form and makes its ShowDialog return that result.
        Return Sub(f) f.DialogResult = result
    End Function

    ''' <summary>Picks the target with the "..." button: types path into the save dialog and saves.</summary>
    Private Shared Sub ChooseTarget(downloads As FrmDownload, target As String)
        Dim saveAs = Sub(f As Form)
                         ' The file-name box is found as the ComboBox showing the save dialog's
                         ' prefilled file name, and its text is replaced with target.
                         f.Controls.OfType(Of ComboBox)().First(Function(c) c.Text = downloads.SaveFileDialog1.FileName).Text = target
                         f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                     End Sub
        ' The save dialog is expected first, then a message box captioned "In2Net 4", answered OK.
        Using answers As New Answers(New Dictionary(Of String, Action(Of Form)) From {
                {"Where to save - In2Net 4", saveAs}, {"In2Net 4", Reply(DialogResult.OK)}})
            downloads.brws.PerformClick()
            ' Exactly these two boxes, in this order, and no other between them.
            Assert.Equal({"Where to save - In2Net 4", "In2Net 4"}, answers.Seen)
        End Using
        ' The chosen path must then be shown in loc.
        Assert.Equal(target, downloads.loc.Text)
    End Sub

    Private Shared Function NewFolder() As String
        ' Guid format "N" gives 32 hex digits without dashes, so each call makes a new folder.
        Dim folder = Path.Combine(Path.GetTempPath(), "dl-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    <Fact>
    Public Sub ServedFile_IsSavedWithProgressToTheChosenPath()
        UI.Run(Sub()
                   Using web As New WebServer()
                       ' 100000 bytes (upper bound 99999) from seed 5, so the content is the same
                       ' on every run.
                       Dim body(99999) As Byte
                       Call New Random(5).NextBytes(body)
                       Downloading(Sub(downloads)
                       downloads.txtfilename.Text = web.Add("/files/data.bin", body, "application/octet-stream")
                       Dim target = Path.Combine(NewFolder(), "saved.bin")
                       ChooseTarget(downloads, target)
                       ' The name shown comes from the address's last segment, data.bin, not from
                       ' the chosen file saved.bin.
                       Assert.Equal("Name : data.bin", downloads.lblname.Text)

                       downloads.btn_download.PerformClick()
                       ' While busy, the download button and the address box are disabled and
                       ' cancel is enabled.
                       Assert.False(downloads.btn_download.Enabled)
                       Assert.False(downloads.txtfilename.Enabled)
                       Assert.True(downloads.btn_cancel.Enabled)
                       ' The browse button coming back on with the worker idle marks the end of
                       ' the download.
                       Assert.True(UI.WaitFor(Function() downloads.brws.Enabled AndAlso Not downloads.BackgroundWorker1.IsBusy))
                       Assert.Equal(body, File.ReadAllBytes(target))
                       Assert.Equal("100%", downloads.ProgressBar1.Text)
                       ' 100000 / 1024 = 97.65625, shown with two decimals as 97.66 KB.
                       Assert.Equal("Size : 97.66 KB", downloads.lblsize.Text)
                       Assert.True(downloads.btn_download.Enabled)
                       Assert.False(downloads.btn_cancel.Enabled)

                       ' A server that gives no size: the file is saved all the same.
                       web.Unsized.Add("/files/unsized.bin")
                       downloads.txtfilename.Text = web.Add("/files/unsized.bin", body, "application/octet-stream")
                       target = Path.Combine(NewFolder(), "unsized.bin")
                       ChooseTarget(downloads, target)
                       downloads.btn_download.PerformClick()
                       Assert.True(UI.WaitFor(Function() downloads.brws.Enabled AndAlso Not downloads.BackgroundWorker1.IsBusy))
                       Assert.Equal(body, File.ReadAllBytes(target))
                                   End Sub)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub AddressWithoutHttp_IsRefused_UnreachableOne_ReportsAndReenables()
        UI.Run(Sub()
                   Downloading(Sub(downloads)
                   ' An address without a scheme.
                   downloads.txtfilename.Text = "127.0.0.1/file.zip"
                   Using answers As New Answers(New Dictionary(Of String, Action(Of Form)) From {{"Warning", Reply(DialogResult.OK)}})
                       downloads.btn_download.PerformClick()
                       ' Only the "Warning" box appears and the worker never starts, so the button
                       ' stays enabled.
                       Assert.Equal({"Warning"}, answers.Seen)
                   End Using
                   Assert.False(downloads.BackgroundWorker1.IsBusy)
                   Assert.True(downloads.btn_download.Enabled)

                   ' Port 0 makes the system pick a free port; stopping the listener right away
                   ' leaves nothing listening there, so the connection is refused.
                   Dim probe As New TcpListener(IPAddress.Loopback, 0)
                   probe.Start()
                   Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
                   probe.Stop()
                   downloads.txtfilename.Text = "http://127.0.0.1:" & port & "/file.zip"
                   ' The error, then the question whether to close the window while busy: No.
                   Using answers As New Answers(New Dictionary(Of String, Action(Of Form)) From {
                           {"Error", Reply(DialogResult.OK)}, {"In2Net 4", Reply(DialogResult.No)}})
                       downloads.btn_download.PerformClick()
                       Assert.True(UI.WaitFor(Function() Not downloads.BackgroundWorker1.IsBusy))
                       ' The error box is followed by the question, which is answered No, so the
                       ' window must stay open with its controls enabled again.
                       Assert.Equal({"Error", "In2Net 4"}, answers.Seen)
                   End Using
                   Assert.True(downloads.Visible)
                   Assert.True(downloads.txtfilename.Enabled)
                   Assert.True(downloads.btn_download.Enabled)
                   Assert.True(downloads.brws.Enabled)
                   Assert.False(downloads.btn_cancel.Enabled)

                   ' A failure after the answer (here no place to save chosen) is reported the same way.
                   Using web As New WebServer()
                       ' New Byte(99) {} holds 100 zero bytes.
                       downloads.txtfilename.Text = web.Add("/file.zip", New Byte(99) {}, "application/zip")
                       downloads.loc.Text = ""
                       Using answers As New Answers(New Dictionary(Of String, Action(Of Form)) From {{"In2Net 4", Reply(DialogResult.No)}})
                           downloads.btn_download.PerformClick()
                           Assert.True(UI.WaitFor(Function() Not downloads.BackgroundWorker1.IsBusy))
                           ' Both boxes are captioned "In2Net 4" and both are answered No.
                           Assert.Equal({"In2Net 4", "In2Net 4"}, answers.Seen)
                       End Using
                   End Using
                   Assert.True(downloads.Visible)
                   Assert.True(downloads.txtfilename.Enabled)
                   Assert.True(downloads.btn_download.Enabled)
                   Assert.True(downloads.brws.Enabled)
                               End Sub)
               End Sub)
    End Sub

    <Fact>
    Public Sub Cancel_StopsTheDownloadAndDeletesThePartialFile()
        UI.Run(Sub()
                   Using web As New WebServer()
                       Downloading(Sub(downloads)
                       ' New Byte(40000000) {} holds 40,000,001 bytes, a large file, so the
                       ' download is still running when cancel is pressed.
                       downloads.txtfilename.Text = web.Add("/files/big.bin", New Byte(40000000) {}, "application/octet-stream")
                       Dim target = Path.Combine(NewFolder(), "big.bin")
                       ChooseTarget(downloads, target)
                       downloads.btn_download.PerformClick()
                       ' A progress value above 0 shows data has arrived before cancel is pressed.
                       Assert.True(UI.WaitFor(Function() downloads.ProgressBar1.Value > 0))
                       ' The window closes without asking whether to stop the download.
                       Using answers As New Answers(New Dictionary(Of String, Action(Of Form)))
                           downloads.btn_cancel.PerformClick()
                           ' Cancel disposes the whole window, so Downloading later skips its
                           ' Close.
                           Assert.True(UI.WaitFor(Function() downloads.IsDisposed))
                           Assert.Empty(answers.Seen)
                       End Using
                       ' The partly written file must be gone.
                       Assert.False(File.Exists(target))
                                   End Sub)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub Yourapp_ClosableOnlyOnceOkIsTicked_MinimisesForm1MeanwhileAndRestoresIt()
        UI.Run(Sub()
                   ' A Form1 without a window: under Xvfb no window manager carries out a minimise, so
                   ' a shown window would always report Normal.
                   MyProject.Forms.Form1 = Nothing
                   ' Reading the default instance after setting it to Nothing creates a new Form1,
                   ' whose handle is not created because it is never shown.
                   Dim main = MyProject.Forms.Form1
                   Assert.False(main.IsHandleCreated)
                   Dim whileOpen As New List(Of Object)
                   ' Without a type argument the handler gets the next dialog as a Form and casts
                   ' it to yourapp.
                   UI.OnDialog(Sub(f)
                                   Dim notice = CType(f, yourapp)
                                   ' While the notice is open, the main window must be minimised,
                                   ' and ControlBox must follow the tick box: off at first, on
                                   ' when ticked, off when unticked.
                                   whileOpen.Add(main.WindowState)
                                   whileOpen.Add(notice.ControlBox)
                                   notice.KryptonCheckBox1.Checked = True
                                   whileOpen.Add(notice.ControlBox)
                                   notice.KryptonCheckBox1.Checked = False
                                   whileOpen.Add(notice.ControlBox)
                                   ' Ticked again before Close, so the notice may close.
                                   notice.KryptonCheckBox1.Checked = True
                                   notice.Close()
                               End Sub)
                   MyProject.Forms.yourapp.ShowDialog()
                   ' An Object array, so the boxed window state and the booleans are compared item
                   ' by item.
                   Assert.Equal(New Object() {FormWindowState.Minimized, False, True, False}, whileOpen)
                   ' After ShowDialog returns, the main window must be back to Normal.
                   Assert.Equal(FormWindowState.Normal, main.WindowState)
               End Sub)
    End Sub

    <Fact>
    Public Sub Warning_ClosesOnItsButton()
        UI.Run(Sub()
                   Dim closing = False, closedByButton = False
                   UI.OnDialog(Sub(f)
                                   ' Records whether pressing the button started closing the form.
                                   AddHandler f.FormClosing, Sub() closing = True
                                   CType(f, warning).Button1.PerformClick()
                                   closedByButton = closing
                                   ' If the button did not close it, Abort ends ShowDialog, so the
                                   ' test fails on the assert instead of hanging.
                                   If Not closing Then f.DialogResult = DialogResult.Abort
                               End Sub)
                   MyProject.Forms.warning.ShowDialog()
                   Assert.True(closedByButton)
               End Sub)
    End Sub
End Class
