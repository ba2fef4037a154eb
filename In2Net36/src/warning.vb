Public Class warning
    ''' <summary>
    ''' Button1 is also the AcceptButton, so pressing Enter closes this dialog too.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
