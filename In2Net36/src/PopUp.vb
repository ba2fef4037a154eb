''' <summary>
''' Lists My.Settings.PopUp, the domains whose pages may open pop-up windows: Form1 and Form7 add
''' the domain of the active tab's page, and the tabs (frmBrowser, frmPrivateBrowser) let a page
''' open a new window when its domain contains an entry. Add puts the text typed in the box on the
''' list and Remove takes the selected entry off.
''' </summary>
Public Class PopUp

    ''' <summary>
    ''' The setting this window lists; BlackList shows My.Settings.BlackList in the same window.
    ''' </summary>
    Protected Overridable ReadOnly Property Entries() As Specialized.StringCollection
        Get
            Return My.Settings.PopUp
        End Get
    End Property

    Private Sub PopUp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListBox1.Items.Clear()
        For Each entry As String In Entries
            ListBox1.Items.Add(entry)
        Next
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        ' Entries are matched as parts of an address, so an empty entry would match every page;
        ' blank text is not added, nor an entry that is listed already.
        Dim entry As String = TextBox1.Text.Trim()
        If entry = "" OrElse Entries.Contains(entry) Then Return
        Entries.Add(entry)
        ListBox1.Items.Add(entry)
        TextBox1.Clear()
    End Sub

    Private Sub btnRemove_Click(sender As Object, e As EventArgs) Handles btnRemove.Click
        ' The list holds the setting's entries in the same order.
        Dim index As Integer = ListBox1.SelectedIndex
        If index < 0 Then Return
        Entries.RemoveAt(index)
        ListBox1.Items.RemoveAt(index)
    End Sub
End Class
