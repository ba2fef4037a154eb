' Downloads an HTTP URL on a BackgroundWorker and streams it to a chosen local file. The download
' button captures the save path and starts the worker. DoWork reads the response in 4 KB blocks,
' writes each one to disk, and sends progress to the UI through ChangeTexts via Invoke. Success,
' cancellation and errors inside DoWork all end by invoking DownloadComplete on the UI thread,
' which re-enables the controls and then either closes the form or plays a sound and optionally
' opens the file. Cancel only sets a flag that the read loop checks before each block.
Imports System.Net
Imports System.IO

Public Class FrmDownload
    ''' <summary>
    ''' Copied from loc when the download starts, so later edits to loc do not move a running
    ''' download; DoWork creates this file and deletes it on cancel or error.
    ''' </summary>
    Dim whereToSave As String

    ''' <summary>
    ''' These delegates let the worker thread run DownloadComplete and ChangeTexts on the UI thread
    ''' through Me.Invoke, since controls may only be touched there.
    ''' </summary>
    Public Delegate Sub DownloadCompleteSafe(ByVal cancelled As Boolean)
    Public Delegate Sub ChangeTextsSafe(ByVal length As Long, ByVal position As Long, ByVal percent As Integer, ByVal speed As Double)

    ''' <summary>
    ''' The cancelled flag is True for both a user cancel and a failure, so both paths switch the
    ''' bar to error colours and close the form.
    ''' </summary>
    Public Sub DownloadComplete(ByVal cancelled As Boolean)
        Try
            txtfilename.Enabled = True
            btn_download.Enabled = True
            If cancelled Then
                btn_cancel.Enabled = False
                brws.Enabled = True
                Me.ProgressBar1.ColorTable = DevComponents.DotNetBar.eProgressBarItemColor.Error
                Me.Close()
            Else
                btn_cancel.Enabled = False
                My.Computer.Audio.Play(My.Resources.Windows_Pop_up_Blocked, AudioPlayMode.Background)
                brws.Enabled = True
                ProgressBar1.Value = 0
                If CheckBox1.Checked = True Then
                    Process.Start(loc.Text)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, , "In2Net 4")
        End Try
    End Sub

    ''' <summary>
    ''' A speed of -1 is the placeholder DoWork sends until five blocks have been timed; for
    ''' example, a length of 2097152 shows "Size : 2048 KB".
    ''' </summary>
    Public Sub ChangeTexts(ByVal length As Long, ByVal position As Long, ByVal percent As Integer, ByVal speed As Double)
        lblsize.Text = "Size : " & Math.Round(length / 1024, 2) & " KB"
        ProgressBar1.Text = percent & "%"

        If speed = -1 Then
            lblspd.Text = "Speed : calculating..."
        Else
            lblspd.Text = "Speed : " & Math.Round(speed / 1024, 2) & " KB/s"
        End If

        ProgressBar1.Value = percent

    End Sub

    Private Sub FrmDownload_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The prompt appears only while the worker runs and no cancel is pending; answering No
        ' keeps the form open.
        If BackgroundWorker1.IsBusy AndAlso Not BackgroundWorker1.CancellationPending Then
            If MsgBox("If you close this window the download doesn't continue. Close the window itself?", MsgBoxStyle.YesNo, "In2Net 4") = MsgBoxResult.No Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub FrmDownload_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btn_cancel.Enabled = False
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Dim response As HttpWebResponse = Nothing
        Dim fileStream As FileStream = Nothing
        Try
            Me.Invoke(New MethodInvoker(Sub() btn_download.Enabled = False))

            'create the web request
            Dim request As HttpWebRequest
            Try
                ' A failed request reports cancelled = True and leaves before any file is created.
                request = DirectCast(HttpWebRequest.Create(txtfilename.Text), HttpWebRequest)
                response = DirectCast(request.GetResponse(), HttpWebResponse)
            Catch ex As Exception
                MessageBox.Show("An error occurred while downloading file. Possibe causes:" & vbCrLf & "1) File doesn't exist" & vbCrLf & "2) Remote server error", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Dim ds As New DownloadCompleteSafe(AddressOf DownloadComplete)
                Me.Invoke(ds, True)
                Exit Sub
            End Try

            ' ContentLength can be -1 when the server omits it; the len > 0 guard below then keeps
            ' percent at 0.
            Dim len As Long = response.ContentLength
            Dim cst As New ChangeTextsSafe(AddressOf ChangeTexts)
            Me.Invoke(cst, len, 0, 0, 0)

            'create the file
            fileStream = New FileStream(whereToSave, FileMode.Create)

            'save the file to disk
            Dim st As New Stopwatch()
            Dim speed As Double = -1
            Dim blocks As Integer = 0
            Dim total As Long = 0
            Dim percent As Short
            Dim count As Integer
            Dim buffer() As Byte
            Do
                If BackgroundWorker1.CancellationPending Then
                    Exit Do
                End If
                st.Start()
                buffer = New Byte(4095) {}
                count = response.GetResponseStream().Read(buffer, 0, 4096)
                total += count
                ' For example, 1048576 of 4194304 bytes gives 25; the Double result is rounded
                ' when stored in a Short.
                If len > 0 Then percent = (total / len) * 100

                ' Progress is sent before the end check, so the final total and percentage reach
                ' the UI.
                Me.Invoke(cst, len, total, percent, speed)

                ' Read returns 0 only at the end of the stream.
                If count = 0 Then Exit Do

                fileStream.Write(buffer, 0, count)

                st.Stop()
                blocks += 1
                If blocks >= 5 Then
                    ' The stopwatch runs across read, invoke and write for five blocks and assumes
                    ' each block was a full 4096 bytes; five blocks in 250 ms gives 20480 / 0.25 =
                    ' 81920 B/s, shown as 80 KB/s.
                    speed = (5 * 4096) / (st.ElapsedMilliseconds / 1000)
                    st.Reset()
                    blocks = 0
                End If
            Loop

            response.GetResponseStream().Close()
            fileStream.Close()

            'if the download was cancelled, delete the file
            If BackgroundWorker1.CancellationPending Then
                File.Delete(whereToSave)
                Dim ds As New DownloadCompleteSafe(AddressOf DownloadComplete)
                Me.Invoke(ds, True)
            Else
                Dim ds As New DownloadCompleteSafe(AddressOf DownloadComplete)
                Me.Invoke(ds, False)
            End If
        Catch ex As Exception
            ' After any later error, close whatever was opened and remove the partial file.
            If response IsNot Nothing Then response.Close()
            If fileStream IsNot Nothing Then
                fileStream.Close()
                File.Delete(whereToSave)
            End If
            MessageBox.Show("An error occurred while downloading file.", "In2Net 4")
            Me.Invoke(New DownloadCompleteSafe(AddressOf DownloadComplete), True)
        End Try

    End Sub

    Private Sub brws_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles brws.Click
        SaveFileDialog1.FileName = txtfilename.Text.Split("/")(txtfilename.Text.Split("/").Length - 1)
        lblname.Text = "Name : " & txtfilename.Text.Split("/")(txtfilename.Text.Split("/").Length - 1)
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then loc.Text = SaveFileDialog1.FileName
        MsgBox("If you change the file name don't forget the extension", MsgBoxStyle.Information, "In2Net 4")
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        ' This only sets a request flag; the loop sees it before its next block, and DoWork then
        ' deletes the file.
        BackgroundWorker1.CancelAsync()
        brws.Enabled = True
    End Sub

    Private Sub btn_download_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_download.Click
        If txtfilename.Text <> "" AndAlso txtfilename.Text.StartsWith("http://") Then
            whereToSave = loc.Text
            SaveFileDialog1.FileName = ""
            txtfilename.Enabled = False
            btn_download.Enabled = False
            btn_cancel.Enabled = True
            brws.Enabled = False
            BackgroundWorker1.RunWorkerAsync()
            Me.ProgressBar1.ColorTable = DevComponents.DotNetBar.eProgressBarItemColor.Normal
        Else
            MessageBox.Show("This url is not valid", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

End Class
