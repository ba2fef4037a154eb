''' <summary>
''' Shows the encryption level that the caller put into EncryptLevel and the address of the page
''' in Form1's active tab. The window is kept between showings, so the address is read each time it
''' becomes visible.
''' </summary>
Public Class frmSecInfo

    Private Sub frmSecInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Font = My.Settings.Font
    End Sub

    Private Sub frmSecInfo_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        Address.Text = ""
        Try
            Address.Text = CType(Form1.QRibbon1.ActiveTabPage.Controls(0), WebBrowser).Url.ToString
        Catch ex As Exception

        End Try
    End Sub
End Class
