Public Class LoginForm1
    Private Sub PasswordTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasswordTextBox.TextChanged
        PasswordTextBox.PasswordChar = "*"
    End Sub

    Private Sub LoginForm1_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        If UsernameTextBox.Text = My.Settings.username Then

            If PasswordTextBox.Text = My.Settings.password Then
            Else

                e.Cancel = True
            End If
        Else
            e.Cancel = True
        End If
    End Sub

    Private Sub OK_Click_1(sender As Object, e As EventArgs) Handles OK.Click
        If UsernameTextBox.Text = My.Settings.username Then
            If PasswordTextBox.Text = My.Settings.password Then
                Me.Close()
            Else
                Label1.Visible = True
                Label1.Text = "The password/username isn't correct"
            End If
        Else
            Label1.Visible = True
            Label1.Text = "The password/username isn't correct"
        End If
    End Sub

    Private Sub Label2_Click_1(sender As Object, e As EventArgs) Handles Label2.Click
        If UsernameTextBox.Text = My.Settings.username Then
            PasswordTextBox.Text = My.Settings.password
            PasswordTextBox.PasswordChar = Nothing
        Else
            Label1.Visible = True
            Label1.Text = "Enter username"
        End If
    End Sub

    Private Sub Label3_Click_1(sender As Object, e As EventArgs) Handles Label3.Click
        If PasswordTextBox.Text = My.Settings.password Then
            UsernameTextBox.Text = My.Settings.username
        Else
            Label1.Visible = True
            Label1.Text = "Enter password"
        End If
    End Sub

    Private Sub Label4_Click_1(sender As Object, e As EventArgs) Handles Label4.Click
        If UsernameTextBox.Text = My.Settings.name Then
            PasswordTextBox.Text = My.Settings.password
            PasswordTextBox.PasswordChar = Nothing
            UsernameTextBox.Text = My.Settings.username
        Else
            Label1.Visible = True
            Label1.Text = "Enter the name inserted at first start of In2Net in the username textbox."
        End If
    End Sub

End Class
