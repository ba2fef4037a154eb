''' <summary>
''' Lists the saved bookmarks, My.Settings.Bookmarks_Menu, in their saved order. Remove takes the
''' selected bookmark out of the setting and out of Form1's bookmarks bar (ts) and bookmarks
''' drop-down (tsBtnBookmarks), where Form1 put it as a text item.
''' </summary>
Public Class frmFavorites

    Private Sub frmFavorites_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The list is read again at every opening, so it shows bookmarks added since the last one.
        ListBox1.Items.Clear()
        For Each bookmark As String In My.Settings.Bookmarks_Menu
            ListBox1.Items.Add(bookmark)
        Next
    End Sub

    Private Sub btnRemove_Click(sender As Object, e As EventArgs) Handles btnRemove.Click
        ' The list holds the setting's entries in the same order, so the selected index is the
        ' entry's index in the setting, even when the same address is saved twice.
        Dim index As Integer = ListBox1.SelectedIndex
        If index < 0 Then Return
        Dim bookmark As String = My.Settings.Bookmarks_Menu(index)
        My.Settings.Bookmarks_Menu.RemoveAt(index)
        ListBox1.Items.RemoveAt(index)
        RemoveFirst(Form1.ts.Items, bookmark)
        RemoveFirst(Form1.tsBtnBookmarks.DropDownItems, bookmark)
    End Sub

    ''' <summary>
    ''' Removes the first item whose text is the bookmark; the bar's own buttons and menu items
    ''' carry other texts and stay.
    ''' </summary>
    Private Shared Sub RemoveFirst(items As ToolStripItemCollection, bookmark As String)
        For Each item As ToolStripItem In items
            If item.Text = bookmark Then
                items.Remove(item)
                Return
            End If
        Next
    End Sub
End Class
