Imports System.Net
Imports System.Xml

''' <summary>
''' A small RSS reader: Load reads the RSS 2.0 feed at the typed address over HTTP and lists the
''' titles of its items; the chosen item's link opens in a new Form1 tab through AppManager.AddTab.
''' Label1 reports the number of items, or why the address could not be read.
''' </summary>
Public Class frmRSS

    ''' <summary>
    ''' The link of each listed item, at the item's index in ListBox1.
    ''' </summary>
    Private links As New List(Of String)

    Private Sub btnLoad_Click(sender As Object, e As EventArgs) Handles btnLoad.Click
        ListBox1.Items.Clear()
        links.Clear()
        ' An address typed without a scheme, such as www.example.com/feed.xml, is read over http.
        Dim address As String = TextBox1.Text.Trim()
        If Not address.Contains("://") Then address = "http://" & address
        Dim feed As New XmlDocument()
        Try
            Using client As New WebClient()
                Using stream As IO.Stream = client.OpenRead(address)
                    feed.Load(stream)
                End Using
            End Using
        Catch ex As Exception
            Label1.Text = "Could not read " & address & ": " & ex.Message
            Return
        End Try
        If feed.DocumentElement.Name <> "rss" Then
            Label1.Text = address & " is not an RSS feed."
            Return
        End If
        For Each item As XmlNode In feed.SelectNodes("/rss/channel/item")
            Dim title As XmlNode = item.SelectSingleNode("title")
            Dim link As XmlNode = item.SelectSingleNode("link")
            ListBox1.Items.Add(If(title Is Nothing, "(no title)", title.InnerText.Trim()))
            links.Add(If(link Is Nothing, "", link.InnerText.Trim()))
        Next
        Label1.Text = ListBox1.Items.Count & " items"
    End Sub

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click, ListBox1.DoubleClick
        If ListBox1.SelectedIndex < 0 OrElse links(ListBox1.SelectedIndex) = "" Then Return
        AppManager.AddTab(New frmBrowser, links(ListBox1.SelectedIndex))
    End Sub
End Class
