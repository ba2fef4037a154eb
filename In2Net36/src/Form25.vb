''' <summary>
''' Offers the update at every start and from "Check updates". Download opens the update
''' downloader, frmDLMain, in place of this window; Close only closes it.
''' </summary>
Public Class Form25

    Private Sub Form25_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Font = My.Settings.Font
    End Sub

    Private Sub Download_Click(sender As System.Object, e As System.EventArgs) Handles Download.Click
        frmDLMain.Show()
        Me.Close()
    End Sub

    Private Sub CloseButton_Click(sender As System.Object, e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub
End Class
