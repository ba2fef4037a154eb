''' <summary>
''' A question with OK and Cancel, which return DialogResult OK and Cancel. Nothing opens it;
''' Form1's font dialog sets the fonts of Label1 and the buttons.
''' </summary>
Public Class Form8

    Private Sub Form8_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Font = My.Settings.Font
    End Sub
End Class
