''' <summary>
''' Shows the page element that the caller put into obj before Show: its tag name, those of its
''' common attributes that it has, and its text.
''' </summary>
Public Class frmProperties
    Public obj As HtmlElement

    Private Sub frmProperties_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Font = My.Settings.Font
        If obj Is Nothing Then Exit Sub
        TagName.Text = obj.TagName
        For Each attribute As String In New String() {"id", "name", "src", "href", "alt", "title", "type"}
            Dim value As String = obj.GetAttribute(attribute)
            If value <> "" Then ListView1.Items.Add(attribute).SubItems.Add(value)
        Next
        ElementText.Text = obj.InnerText
    End Sub

    Private Sub OK_Click(sender As System.Object, e As System.EventArgs) Handles OK.Click
        Me.Close()
    End Sub
End Class
