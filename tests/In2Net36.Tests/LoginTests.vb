' Drives the login window against known settings: a stored user name, a hashed password and a
' display name are written before the form is built, then the tests type into its boxes, click OK
' or the recovery labels, and check whether the form closed, what the message label says and how
' the password is stored.
Imports System.Reflection
Imports In2Net_3._6.My

Public Class LoginTests

    Private Shared Function OpenLogin() As LoginForm1
        ' Set before the form is created, so every check compares the boxes with these known
        ' values.
        MySettings.Default.username = "anna"
        MySettings.Default.password = LoginForm1.HashPassword("secret")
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
                   ' The right password under a wrong user name is refused too; only the matching
                   ' pair closes the form, which may then be disposed or only hidden.
                   login.UsernameTextBox.Text = "bob"
                   login.PasswordTextBox.Text = "secret"
                   login.OK.PerformClick()
                   Assert.True(login.Visible)
                   login.UsernameTextBox.Text = "anna"
                   login.OK.PerformClick()
                   Assert.True(login.IsDisposed OrElse Not login.Visible)

                   ' A password an earlier version kept in clear still opens, and is then kept hashed.
                   login = OpenLogin()
                   ' The clear value is written after the form exists, so the check reads the
                   ' setting when OK is clicked; after the login the setting no longer holds the
                   ' clear text yet still matches through IsPassword.
                   MySettings.Default.password = "secret"
                   login.UsernameTextBox.Text = "anna"
                   login.PasswordTextBox.Text = "secret"
                   login.OK.PerformClick()
                   Assert.True(login.IsDisposed OrElse Not login.Visible)
                   Assert.NotEqual("secret", MySettings.Default.password)
                   Assert.True(LoginForm1.IsPassword("secret"))
               End Sub)
    End Sub

    ''' <summary>Clicks a link label as the mouse does, through the label's own Click event.</summary>
    Private Shared Sub ClickLabel(label As Label)
        ' Label has no PerformClick, so the protected Control.OnClick is looked up with the
        ' Instance and NonPublic flags and invoked, which raises Click for the label's handlers.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(label, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub ShowPasswordAndRecoverUserLinks_FillOnlyFromTheRightClue()
        UI.Run(Sub()
                   Dim login = OpenLogin()
                   ' Forgot password: needs the right user name, and shows no password.
                   login.UsernameTextBox.Text = "bob"
                   ClickLabel(login.Label2)
                   Assert.Equal("Enter username", login.Label1.Text)
                   Assert.Equal("", login.PasswordTextBox.Text)
                   login.UsernameTextBox.Text = "anna"
                   ClickLabel(login.Label2)
                   Assert.Equal("", login.PasswordTextBox.Text)
                   Assert.StartsWith("The password can't be shown", login.Label1.Text)

                   ' Forgot user name: needs the right password.
                   login.UsernameTextBox.Text = ""
                   login.PasswordTextBox.Text = "wrong"
                   ' Forgot user name: a wrong password only prompts, and the stored password
                   ' fills in the stored user name.
                   ClickLabel(login.Label3)
                   Assert.Equal("Enter password", login.Label1.Text)
                   Assert.Equal("", login.UsernameTextBox.Text)
                   login.PasswordTextBox.Text = "secret"
                   ClickLabel(login.Label3)
                   Assert.Equal("anna", login.UsernameTextBox.Text)

                   ' Forgot both: the name given at first start gives back the user name only.
                   login.UsernameTextBox.Text = "anna"
                   login.PasswordTextBox.Text = ""
                   ClickLabel(login.Label4)
                   Assert.StartsWith("Enter the name", login.Label1.Text)
                   Assert.Equal("", login.PasswordTextBox.Text)
                   ' This label compares the user name box with the display name, not the user
                   ' name, so only the display name brings the user name back, and the recovered
                   ' name with the password then logs in.
                   login.UsernameTextBox.Text = "Anna B"
                   ClickLabel(login.Label4)
                   Assert.Equal("anna", login.UsernameTextBox.Text)
                   Assert.Equal("", login.PasswordTextBox.Text)
                   login.PasswordTextBox.Text = "secret"
                   login.OK.PerformClick()
                   Assert.True(login.IsDisposed OrElse Not login.Visible)
               End Sub)
    End Sub
End Class
