''' <summary>
''' Opens the project's bug-report page in its own browser and applies the user's saved font.
''' </summary>
Public Class Form4

    Private Sub Form4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Font = My.Settings.Font
    End Sub
End Class
