''' <summary>
''' Tells that the page was not shown, in place of a page whose title contains
''' "Internet Explorer:"; OK closes it.
''' </summary>
Public Class Dialog1

    Private Sub Dialog1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Font = My.Settings.Font
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
