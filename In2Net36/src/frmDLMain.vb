' Downloads a single zip file with a progress bar while Form1 stays minimized, restoring Form1
' when this window closes. The address box is hidden and filled with URL_MESSAGE on load, so that
' constant is the address passed to WebFileDownloader. Choosing a folder enables the Download
' button, and Download creates a new downloader. Its events then drive the bar in order: the size
' sets Maximum, each progress report sets Value, and completion or failure finishes the run. On
' completion the saved file is opened and the yourapp dialog is shown.
Imports System.Runtime.InteropServices

Public Class frmDLMain

#Region "Directx"

    Private Declare Function AnimateWindow Lib "user32" (ByVal hwnd As Integer, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean

    Private Const AW_BLEND As Integer = &H80000

    ''' <summary>
    ''' This is the AnimateWindow hide flag; Button1_Click combines it with winBlend so the window
    ''' fades out over 1000 ms before Close.
    ''' </summary>
    Private winHide As Integer = 65536 '  &H10000
    Private winBlend As Integer = AW_BLEND

#End Region

#Region "Download"

    ''' <summary>
    ''' This is both the download address and the placeholder text: GotFocus clears the box only
    ''' while it still holds this text, and LostFocus puts it back when the box is left empty.
    ''' </summary>
    Private Const URL_MESSAGE As String = "https://updates.example/in2net.zip"
    Private Const DIR_MESSAGE As String = "\"
    Private WithEvents _Downloader As WebFileDownloader

#End Region

#Region "Init"
    <StructLayout(LayoutKind.Sequential)> _
    Public Structure MARGINS
        Public cxLeftWidth As Int32
        Public cxRightWidth As Int32
        Public cyTopHeight As Int32
        Public cyBottomHeight As Int32
    End Structure

    <DllImport("dwmapi.dll")> _
    Public Shared Function DwmExtendFrameIntoClientArea(ByVal hWnd As IntPtr, ByRef pMarinset As MARGINS) As Integer

    End Function

    ''' <summary>
    ''' Application.Run blocks until frmDLMain closes, and only then does Application.Exit run.
    ''' </summary>
    Public Shared Sub Main()
        Application.EnableVisualStyles()
        Application.DoEvents()
        Application.Run(New frmDLMain())
        Application.Exit()
    End Sub

    Private Sub txtURL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtURL.GotFocus
        If txtURL.Text = URL_MESSAGE Then
            txtURL.Text = String.Empty
        End If
    End Sub

    Private Sub txtURL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtURL.LostFocus
        If txtURL.Text = String.Empty Then
            txtURL.Text = URL_MESSAGE
        End If
    End Sub

    Private Sub txtDownloadTo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDownloadTo.GotFocus
        If txtDownloadTo.Text = DIR_MESSAGE Then
            txtDownloadTo.Text = DIR_MESSAGE
        End If
    End Sub

    Private Sub txtDownloadTo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDownloadTo.LostFocus
        If txtDownloadTo.Text = DIR_MESSAGE Then
            txtDownloadTo.Text = DIR_MESSAGE
        End If
    End Sub

    ''' <summary>
    ''' "a/b/c.zip" gives "\c.zip", and text with no slash gives an empty string.
    ''' </summary>
    Private Function GetFileNameFromURL(ByVal URL As String) As String
        If URL.IndexOf("/"c) = -1 Then
            Return String.Empty
        Else
            Return DIR_MESSAGE & URL.Substring(URL.LastIndexOf("/"c) + 1)
        End If
    End Function

    Private Sub cmdGetFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGetFolder.Click
        dlgFolderBrowse.ShowDialog()
        txtDownloadTo.Text = dlgFolderBrowse.SelectedPath
        cmdDownload.Enabled = True
        cmdGetFolder.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Maximum is set before any progress arrives, because a Value above Maximum throws; sizes
    ''' above Int32.MaxValue make Convert.ToInt32 throw OverflowException.
    ''' </summary>
    Private Sub _Downloader_FileDownloadSizeObtained(ByVal iFileSize As Long) Handles _Downloader.FileDownloadSizeObtained
        ProgBar.Value = 0
        ProgBar.Maximum = Convert.ToInt32(iFileSize)
    End Sub

    Private Sub _Downloader_FileDownloadComplete() Handles _Downloader.FileDownloadComplete
        ProgBar.Value = ProgBar.Maximum
        My.Settings.Save()
        Process.Start("in2net.zip")
        Me.cmdClose.Text = "Close"
        Me.cmdClose.Enabled = True
        ' ShowDialog blocks, so the bar and label are reset only after that dialog closes.
        yourapp.ShowDialog()
        ProgBar.Value = ProgBar.Minimum
        Lblprogress.Text = String.Empty
    End Sub

    Private Sub _Downloader_FileDownloadFailed(ByVal ex As System.Exception) Handles _Downloader.FileDownloadFailed
        MessageBox.Show("Error: " & ex.Message)
        Timer2.Stop()
        cmdClose.Enabled = True
        cmdDownload.Enabled = True
    End Sub

    Private Sub _Downloader_AmountDownloadedChanged(ByVal iNewProgress As Long) Handles _Downloader.AmountDownloadedChanged
        ProgBar.Value = Convert.ToInt32(iNewProgress)
        Lblprogress.Text = (WebFileDownloader.FormatFileSize(iNewProgress) & " of " & WebFileDownloader.FormatFileSize(ProgBar.Maximum) & " Downloaded.")
        ' Pumps pending messages so the bar and label repaint between progress reports.
        Application.DoEvents()
    End Sub

    Private Sub frmDLMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Form1.WindowState = FormWindowState.Minimized Then
            Form1.WindowState = FormWindowState.Normal
        End If
    End Sub

    Private Sub frmDLMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Form1.WindowState = FormWindowState.Minimized
        ' With aero off, margins of 1000 on each side extend the glass frame across the client
        ' area; otherwise a background image is used instead.
        If My.Settings.aero = False Then
            Dim pMargin As New MARGINS()
            pMargin.cxLeftWidth = 1000
            pMargin.cxRightWidth = 1000
            pMargin.cyTopHeight = 1000
            pMargin.cyBottomHeight = 1000

            DwmExtendFrameIntoClientArea(Me.Handle, pMargin)
        Else
            Me.BackgroundImage = My.Resources.backgound1
        End If
        Lblprogress.Text = String.Empty
        txtURL.Text = URL_MESSAGE
        txtDownloadTo.Text = DIR_MESSAGE
        cmdGetFolder.Focus()

        txtURL.Hide()
        Me.Show()

    End Sub

#End Region



    ''' <summary>
    ''' If AnimateWindow throws, the handler returns without closing the window.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            AnimateWindow(Me.Handle.ToInt32(), 1000, winHide Or winBlend)
        Catch ex As Exception
            Return
        End Try

        Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Me.Show()
    End Sub

    ''' <summary>
    ''' While Timer2 runs, each tick disables Download again; it stops only on failure, at 196 or
    ''' 280.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        cmdDownload.Enabled = False
    End Sub


    Private Sub dlgFolderBrowse_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dlgFolderBrowse.Disposed
        txtDownloadTo.Text = dlgFolderBrowse.SelectedPath
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDownload.Click
        Timer2.Start()
        cmdDownload.Enabled = False
        cmdClose.Enabled = True

        Try
            ' A new instance per click; WithEvents moves the four handlers above to it.
            _Downloader = New WebFileDownloader
            _Downloader.DownloadFileWithProgress(txtURL.Text, "in2net.zip")
        Catch ex As System.Exception
            MessageBox.Show("ERROR: " & ex.Message)
            Timer2.Stop()
            cmdClose.Enabled = True
            cmdDownload.Enabled = True
            Return
        End Try
    End Sub


End Class
