''' <summary>
''' Applies the user's saved font to this window when it loads.
''' </summary>
Public Class Form10

    Private Sub Form10_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Controls without their own font inherit this one.
        Me.Font = My.Settings.Font
    End Sub
End Class
