''' <summary>
''' Lists My.Settings.BlackList, the addresses to be warned about: Form7 adds the address of the
''' active tab's page, and frmPrivateBrowser asks before staying on a page whose address contains
''' an entry. Add puts the text typed in the box on the list and Remove takes the selected entry
''' off.
''' </summary>
Public Class BlackList

    Private Sub BlackList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListBox1.Items.Clear()
        For Each entry As String In My.Settings.BlackList
            ListBox1.Items.Add(entry)
        Next
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        ' Entries are matched as parts of an address, so an empty entry would match every page;
        ' blank text is not added, nor an entry that is listed already.
        Dim entry As String = TextBox1.Text.Trim()
        If entry = "" OrElse My.Settings.BlackList.Contains(entry) Then Return
        My.Settings.BlackList.Add(entry)
        ListBox1.Items.Add(entry)
        TextBox1.Clear()
    End Sub

    Private Sub btnRemove_Click(sender As Object, e As EventArgs) Handles btnRemove.Click
        ' The list holds the setting's entries in the same order.
        Dim index As Integer = ListBox1.SelectedIndex
        If index < 0 Then Return
        My.Settings.BlackList.RemoveAt(index)
        ListBox1.Items.RemoveAt(index)
    End Sub
End Class
