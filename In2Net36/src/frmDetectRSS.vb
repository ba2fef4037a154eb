Imports System.Net
Imports System.Text.RegularExpressions

''' <summary>
''' Lists the RSS feeds of the page in the owner's tab. frmBrowser opens it with ShowDialog(Me), so
''' the owner is that frmBrowser and its wb holds the page. A feed is an element whose Type is
''' application/rss+xml, the same test frmBrowser.DetectFeeds counts by; it is listed with its
''' title and address, and the chosen one opens in the owner's tab.
''' </summary>
Public Class frmDetectRSS

    Private Sub frmDetectRSS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim browser As frmBrowser = TryCast(Owner, frmBrowser)
        ListView1.Items.Clear()
        ' The elements are read from the page's source, DocumentText, which stays readable while
        ' this dialog has the other windows disabled.
        Dim source As String = If(browser Is Nothing, "", browser.wb.DocumentText)
        For Each tag As Match In Regex.Matches(If(source, ""), "<[a-zA-Z][^\s/>]*(\s[^>]*)?>")
            ' The tag's attributes by name, in any letter case; the first of a repeated name counts.
            Dim attributes As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each a As Match In Regex.Matches(tag.Groups(1).Value, "([^\s=/>]+)(?:\s*=\s*(?:""([^""]*)""|'([^']*)'|([^\s>]+)))?")
                If Not attributes.ContainsKey(a.Groups(1).Value) Then
                    attributes.Add(a.Groups(1).Value, WebUtility.HtmlDecode(a.Groups(2).Value & a.Groups(3).Value & a.Groups(4).Value))
                End If
            Next
            Dim type As String = Nothing, address As String = Nothing, title As String = Nothing
            attributes.TryGetValue("type", type)
            If type <> "application/rss+xml" Then Continue For
            attributes.TryGetValue("href", address)
            attributes.TryGetValue("title", title)
            ' A relative href is read against the page's own address.
            Dim absolute As Uri = Nothing
            If browser.wb.Url IsNot Nothing AndAlso Uri.TryCreate(browser.wb.Url, If(address, ""), absolute) Then
                address = absolute.AbsoluteUri
            End If
            If String.IsNullOrEmpty(title) Then title = address
            ListView1.Items.Add(title).SubItems.Add(address)
        Next
        If ListView1.Items.Count = 0 Then
            Label1.Text = "This page has no RSS feeds."
        Else
            Label1.Text = "Choose a feed to open it in this tab."
            ListView1.Items(0).Selected = True
        End If
    End Sub

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click, ListView1.ItemActivate
        If ListView1.SelectedItems.Count = 0 Then Return
        CType(Owner, frmBrowser).wb.Navigate(ListView1.SelectedItems(0).SubItems(1).Text)
        Me.Close()
    End Sub
End Class
