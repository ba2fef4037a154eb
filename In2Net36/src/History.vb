''' <summary>
''' Lists the visited addresses kept in My.Settings.History, oldest first. Remove deletes the
''' selected entries (several can be selected) and Clear empties the list.
''' </summary>
Public Class History

    Private Sub History_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListBox1.Items.Clear()
        For Each address As String In My.Settings.History
            ListBox1.Items.Add(address)
        Next
    End Sub

    Private Sub btnRemove_Click(sender As Object, e As EventArgs) Handles btnRemove.Click
        ' The list holds the setting's entries in the same order. Removing from the highest index
        ' down keeps the lower indexes still to be removed in place.
        Dim selected As List(Of Integer) = ListBox1.SelectedIndices.Cast(Of Integer)().OrderByDescending(Function(i) i).ToList()
        For Each index As Integer In selected
            My.Settings.History.RemoveAt(index)
            ListBox1.Items.RemoveAt(index)
        Next
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        My.Settings.History.Clear()
        ListBox1.Items.Clear()
    End Sub
End Class
