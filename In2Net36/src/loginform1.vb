' Gates the application behind a login form: the username is compared with My.Settings.username,
' and IsPassword checks the password against My.Settings.password, which holds either a salted
' PBKDF2 string from HashPassword or an older clear-text value. OK closes the form on a match and
' stores a clear-text password in hashed form. FormClosing cancels every close attempt while
' either field fails to match, including OK's own Me.Close. The label handlers fill in the
' username once one other value is given.
Imports System.Security.Cryptography

Public Class LoginForm1
    Private Sub PasswordTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasswordTextBox.TextChanged
        PasswordTextBox.PasswordChar = "*"
    End Sub

    ''' <summary>
    ''' Because this check repeats OK's test, Me.Close in OK_Click_1 succeeds only when the same
    ''' comparison passes here again.
    ''' </summary>
    Private Sub LoginForm1_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        If UsernameTextBox.Text = My.Settings.username Then

            If IsPassword(PasswordTextBox.Text) Then
            Else

                e.Cancel = True
            End If
        Else
            e.Cancel = True
        End If
    End Sub

    Private Sub OK_Click_1(sender As Object, e As EventArgs) Handles OK.Click
        If UsernameTextBox.Text = My.Settings.username Then
            If IsPassword(PasswordTextBox.Text) Then
                ' A password that an earlier version kept in clear is stored hashed from now on.
                If Not My.Settings.password.StartsWith("pbkdf2:") Then My.Settings.password = HashPassword(PasswordTextBox.Text)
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
            Label1.Visible = True
            Label1.Text = "The password can't be shown: only a hash of it is kept"
        Else
            Label1.Visible = True
            Label1.Text = "Enter username"
        End If
    End Sub

    Private Sub Label3_Click_1(sender As Object, e As EventArgs) Handles Label3.Click
        ' A correct password is enough to fill in the stored username.
        If IsPassword(PasswordTextBox.Text) Then
            UsernameTextBox.Text = My.Settings.username
        Else
            Label1.Visible = True
            Label1.Text = "Enter password"
        End If
    End Sub

    Private Sub Label4_Click_1(sender As Object, e As EventArgs) Handles Label4.Click
        ' My.Settings.name is a separate setting; matching it also fills in the username, while
        ' the password stays unrecoverable.
        If UsernameTextBox.Text = My.Settings.name Then
            Label1.Visible = True
            Label1.Text = "The password can't be shown: only a hash of it is kept"
            UsernameTextBox.Text = My.Settings.username
        Else
            Label1.Visible = True
            Label1.Text = "Enter the name inserted at first start of In2Net in the username textbox."
        End If
    End Sub

    ''' <summary>
    ''' Whether text is the stored password, which is kept as "pbkdf2:salt:hash" (see HashPassword);
    ''' one that an earlier version stored in clear is compared as it is.
    ''' </summary>
    Friend Shared Function IsPassword(ByVal text As String) As Boolean
        Dim stored = My.Settings.password.Split(":"c)
        ' Only a value that splits into exactly three parts led by "pbkdf2" counts as hashed,
        ' since Base64 never contains a colon; anything else, such as "secret", is compared as
        ' clear text.
        If stored.Length <> 3 OrElse stored(0) <> "pbkdf2" Then Return text = My.Settings.password
        ' Hashing text again with the stored salt yields the same full string only when the
        ' password matches.
        Return HashPassword(text, Convert.FromBase64String(stored(1))) = My.Settings.password
    End Function

    ''' <summary>
    ''' The form in which My.Settings.password keeps a password: a PBKDF2 (SHA-256) hash with its
    ''' salt, a new random one unless salt is given.
    ''' </summary>
    Friend Shared Function HashPassword(ByVal text As String, Optional ByVal salt As Byte() = Nothing) As String
        If salt Is Nothing Then
            ' VB array bounds are inclusive, so this salt is 16 bytes.
            salt = New Byte(15) {}
            RandomNumberGenerator.Create().GetBytes(salt)
        End If
        ' The 10000 iterations, SHA-256 and 32-byte output must stay fixed, or IsPassword can no
        ' longer reproduce hashes that are already stored.
        Using kdf As New Rfc2898DeriveBytes(text, salt, 10000, HashAlgorithmName.SHA256)
            Return "pbkdf2:" & Convert.ToBase64String(salt) & ":" & Convert.ToBase64String(kdf.GetBytes(32))
        End Using
    End Function

End Class
