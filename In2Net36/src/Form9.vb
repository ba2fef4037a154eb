''' <summary>
''' Asks the user's name, which LoginForm1 later accepts in place of the username. OK stores it and
''' clears shwname, so the first-start question is not asked again; an empty name is refused.
''' </summary>
Public Class Form9

    Private Sub Form9_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Font = My.Settings.Font
        TextBox1.Text = My.Settings.name
    End Sub

    Private Sub OK_Click(sender As System.Object, e As System.EventArgs) Handles OK.Click
        If TextBox1.Text.Trim() = "" Then
            MsgBox("Please enter your name.", MsgBoxStyle.Exclamation, "In2Net 4")
            Exit Sub
        End If
        My.Settings.name = TextBox1.Text.Trim()
        My.Settings.shwname = False
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
