Imports System.IO
Imports System.Net
Imports Qios.DevSuite.Components

''' <summary>
''' Tab and web image services for frmBrowser: a new tab in Form1, an image from the web (also
''' Form7's site icons), a site's icon.
''' </summary>
Public Class AppManager

    ''' <summary>
    ''' Builds a tab as Form1's new-tab handler does (the browser first, so it is Controls.Item(0),
    ''' then its Panel1) on a new active page, and sends the browser to url.
    ''' </summary>
    Public Shared Sub AddTab(ByVal Browser As frmBrowser, ByVal url As String)
        Dim t As New QTabPage()
        Form1.QRibbon1.Controls.Add(t)
        Form1.QRibbon1.ActivateTabPage(t)

        Browser.wb.Name = ("In2Net 4")
        Browser.wb.Dock = DockStyle.Fill
        t.Controls.Add(Browser.wb)
        Form1.tabCount += 1
        t.Controls.Add(Browser.Panel1)

        Browser.wb.ScriptErrorsSuppressed = True
        Browser.wb.Navigate(url)
    End Sub

    ''' <summary>
    ''' Downloads the image at url into the box; the connection is closed once it is read.
    ''' </summary>
    Public Shared Sub LoadWebImageToPictureBox(ByVal Box As PictureBox, ByVal url As String)
        Using client As New WebClient()
            Box.Image = Image.FromStream(New MemoryStream(client.DownloadData(url)))
        End Using
    End Sub

    ''' <summary>
    ''' The icon of a site, from an address such as "example.com/favicon.ico"; the program's icon
    ''' when the site has none that can be read.
    ''' </summary>
    Public Shared Function GetFavIcon(ByVal address As String) As Icon
        Try
            Using client As New WebClient()
                Return New Icon(New MemoryStream(client.DownloadData("http://" & address)))
            End Using
        Catch ex As Exception
            Return My.Resources.In2Net_3_8
        End Try
    End Function
End Class
