Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions

''' <summary>
''' Saves every image of a page into a folder: Save downloads the page at the address, finds the
''' sources of its IMG tags (a relative one is read against the page's address) and saves each
''' image under its own file name. Label3 reports how many were saved, or why the page could not
''' be read. Opened from a tab, the address box starts with the address of that tab's page.
''' </summary>
Public Class frmScrapeImages

    Private Sub frmScrapeImages_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' frmPrivateBrowser opens the default instance from Form7; frmBrowser opens a new one
        ' from a Form1 tab. Both call ShowDialog without an owner: the window that opened it is
        ' Owner where the platform sets it to the active window, else still the active window. A
        ' window without a page leaves the box as it is.
        Try
            If TypeOf If(Owner, ActiveForm) Is Form7 Then
                TextBox1.Text = CType(Form7.TabControl1.SelectedTab.Controls(0), WebBrowser).Url.AbsoluteUri
            Else
                TextBox1.Text = CType(Form1.QRibbon1.ActiveTabPage.Controls(0), WebBrowser).Url.AbsoluteUri
            End If
        Catch ex As Exception
        End Try
        Label3.Text = ""
    End Sub

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        FolderBrowserDialog1.SelectedPath = TextBox2.Text
        If FolderBrowserDialog1.ShowDialog(Me) = DialogResult.OK Then TextBox2.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim folder As String = TextBox2.Text.Trim()
        If folder = "" Then
            Label3.Text = "Choose the folder to save the images in."
            Return
        End If
        ' An address typed without a scheme, such as www.example.com, is read over http.
        Dim address As String = TextBox1.Text.Trim()
        If Not address.Contains("://") Then address = "http://" & address
        Dim page As Uri
        Dim html As String
        Try
            page = New Uri(address)
            Using client As New WebClient()
                html = client.DownloadString(page)
            End Using
        Catch ex As Exception
            Label3.Text = "Could not read " & address & ": " & ex.Message
            Return
        End Try

        ' The src attribute of every IMG tag, quoted with " or ' or not at all.
        Dim sources As New List(Of Uri)
        For Each m As Match In Regex.Matches(html, "<img\b[^>]*?\ssrc\s*=\s*(?:""([^""]*)""|'([^']*)'|([^\s>]+))", RegexOptions.IgnoreCase)
            Dim src As String = WebUtility.HtmlDecode(m.Groups(1).Value & m.Groups(2).Value & m.Groups(3).Value).Trim()
            Dim image As Uri = Nothing
            If src <> "" AndAlso Uri.TryCreate(page, src, image) AndAlso Not sources.Contains(image) Then sources.Add(image)
        Next

        Me.Cursor = Cursors.WaitCursor
        Dim saved As Integer = 0
        Try
            Directory.CreateDirectory(folder)
            Using client As New WebClient()
                For Each image As Uri In sources
                    ' The file is named after the last part of the image's path; an image whose path
                    ' has none, or that cannot be fetched, is skipped.
                    Dim name As String = Path.GetFileName(image.LocalPath)
                    If name = "" OrElse name.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 Then Continue For
                    Try
                        client.DownloadFile(image, Path.Combine(folder, name))
                        saved += 1
                    Catch ex As Exception
                    End Try
                Next
            End Using
            Label3.Text = saved & " of " & sources.Count & " images saved in " & folder
        Catch ex As Exception
            Label3.Text = "Could not save in " & folder & ": " & ex.Message
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
