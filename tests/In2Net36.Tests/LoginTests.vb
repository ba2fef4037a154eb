Imports In2Net_3._6.My

Public Class LoginTests

    Private Shared Function OpenLogin() As LoginForm1
        MySettings.Default.username = "anna"
        MySettings.Default.password = "secret"
        MySettings.Default.name = "Anna B"
        Dim login As New LoginForm1()
        login.Show()
        Return login
    End Function

    <Fact>
    Public Sub RightUserAndPasswordClose_WrongOnesStayWithMessage()
        UI.Run(Sub()
                   Dim login = OpenLogin()
                   login.UsernameTextBox.Text = "anna"
                   login.PasswordTextBox.Text = "wrong"
                   login.OK.PerformClick()
                   Assert.True(login.Visible)
                   Assert.Equal("The password/username isn't correct", login.Label1.Text)
                   login.UsernameTextBox.Text = "bob"
                   login.PasswordTextBox.Text = "secret"
                   login.OK.PerformClick()
                   Assert.True(login.Visible)
                   login.UsernameTextBox.Text = "anna"
                   login.OK.PerformClick()
                   Assert.True(login.IsDisposed OrElse Not login.Visible)
               End Sub)
    End Sub
End Class
