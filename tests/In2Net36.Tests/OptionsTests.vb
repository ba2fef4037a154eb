' Checks the Options window, Form11, on fixed settings: its boxes, check boxes and radio buttons
' are set, Apply, Ok, Close or the current-page button is clicked, and the settings are read back.
' Form12, the question shown before the window closes with pending changes, is answered ahead of
' time by Press; the shared unclosed field counts buttons that failed to close it, so tests using
' Press reset it first and expect zero at the end.
Imports In2Net_3._6.My

Public Class OptionsTests

    ''' <summary>Opens the Options dialog (the default Form11, as Form12 reads it) on known settings.</summary>
    Private Shared Function OpenOptions() As Form11
        ' The login fields are cleared and both save modes are off, so each saved value below can
        ' only come from the dialog.
        With MySettings.Default
            .load = "http://start.test/"
            .Options2text2 = "http://home.test/"
            .Check = CheckState.Unchecked
            .user1enable = False
            .username = ""
            .password = ""
            .tabsave = False
            .autosave = False
        End With
        Dim options = MyProject.Forms.Form11
        options.Show()
        Return options
    End Function

    ''' <summary>
    ''' Answers the next Form12 with one of its buttons, then runs after; a button that does not
    ''' close it is counted in unclosed, and the window is closed with Abort rather than left open.
    ''' </summary>
    Private Shared unclosed As Integer

    Private Shared Sub Press(button As Func(Of Form12, Button), Optional after As Action = Nothing)
        UI.OnDialog(Sub(f)
                        Dim closing = False
                        ' FormClosing is the proof of a close: a button that closes Form12 raises
                        ' it during PerformClick.
                        AddHandler f.FormClosing, Sub() closing = True
                        button(CType(f, Form12)).PerformClick()
                        If Not closing Then
                            unclosed += 1
                            ' Setting DialogResult on a modal form closes it, so a failed button
                            ' is counted and the form is still closed with Abort, letting the test
                            ' go on.
                            f.DialogResult = DialogResult.Abort
                        End If
                        ' after runs once the answer is given, as when the next message box needs
                        ' its own answer.
                        after?.Invoke()
                    End Sub)
    End Sub

    <Fact>
    Public Sub ApplyAndOk_SaveTheChoices_OkClosesUnlessThePasswordIsThePlaceholder()
        unclosed = 0
        UI.Run(Sub()
                   Dim options = OpenOptions()
                   ' Apply starts disabled and is disabled again once it saves, while Label8 shows
                   ' and the window stays open.
                   Assert.False(options.Button3.Enabled)
                   options.TextBox5.Text = "http://first.test/"
                   options.TextBox2.Text = "http://home2.test/"
                   options.CheckBox1.Checked = True
                   ' KryptonRadioButton3 selects autosave with tab save off, and RadioButton2
                   ' turns on the stored user; the password must be saved not as typed but in a
                   ' form IsPassword accepts.
                   options.KryptonRadioButton3.Checked = True
                   options.RadioButton2.Checked = True
                   options.User.Text = "anna"
                   options.Pass.Text = "pw1"
                   options.Button3.PerformClick()
                   With MySettings.Default
                       Assert.Equal("http://first.test/", .load)
                       Assert.Equal("http://home2.test/", .Options2text2)
                       Assert.Equal(CheckState.Checked, .Check)
                       Assert.True(.autosave)
                       Assert.False(.tabsave)
                       Assert.True(.user1enable)
                       Assert.Equal("anna", .username)
                       Assert.NotEqual("pw1", .password)
                   End With
                   Assert.True(LoginForm1.IsPassword("pw1"), "the password is kept hashed")
                   Assert.False(options.Button3.Enabled)
                   Assert.True(options.Label8.Visible)
                   Assert.True(options.Visible)
                   options.Close()
                   ' Reopened on the saved values; applying again with the password box untouched
                   ' must not hash the hash, so pw1 still matches.
                   options = MyProject.Forms.Form11
                   options.Show()
                   options.TextBox5.Text = "http://again.test/"
                   options.Button3.PerformClick()
                   Assert.True(LoginForm1.IsPassword("pw1"), "an unchanged password is not hashed again")

                   ' Ok with the placeholder password: saved, but the window stays with the
                   ' password marked (Form12 asks first, since a change is pending).
                   options.KryptonRadioButton1.Checked = True
                   options.Pass.Text = "Password"
                   Press(Function(q) q.No, Sub() UI.Answer(DialogResult.OK))
                   options.Button1.PerformClick()
                   Assert.True(MySettings.Default.tabsave)
                   Assert.False(MySettings.Default.autosave)
                   Assert.True(options.Visible)
                   Assert.Equal(Color.Red, options.Pass.BackColor)

                   options.Pass.Text = "pw2"
                   options.TextBox5.Text = "http://second.test/"
                   Press(Function(q) q.No)
                   options.Button1.PerformClick()
                   Assert.Equal("http://second.test/", MySettings.Default.load)
                   Assert.True(LoginForm1.IsPassword("pw2"))
                   Assert.False(options.Visible)
                   Assert.Equal(0, unclosed)
               End Sub)
    End Sub

    <Fact>
    Public Sub UseCurrentPage_FillsBothBoxesWithTheActiveTabsAddress()
        UI.Run(Sub()
                   Using web As New WebServer(), dismiss = UI.Dismiss(Of warning)()
                       Dim page = web.Add("/p", "<html><body>p</body></html>")
                       MainWindowTests.StartMainWindow(page)
                       Dim options = OpenOptions()
                       ' Button4 copies the running main window's active tab address into both the
                       ' start and home boxes.
                       options.Button4.PerformClick()
                       Assert.Equal({page, page}, {options.TextBox2.Text, options.TextBox5.Text})
                       ' The change is pending, so closing with Button2 asks Form12, answered No
                       ' to discard it.
                       Press(Function(q) q.No)
                       options.Button2.PerformClick()
                       MainWindowTests.CloseMainWindow()
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingWithChanges_Form12YesSaves_NoDiscards_CancelKeepsTheWindow()
        unclosed = 0
        UI.Run(Sub()
                   Dim options = OpenOptions()
                   options.TextBox5.Text = "http://kept.test/"
                   ' Cancel keeps the window and stores nothing; No then closes it and still
                   ' stores nothing; on a fresh window Yes saves the address and the tab save
                   ' choice before closing.
                   Press(Function(q) q.Cancel)
                   options.Button2.PerformClick()
                   Assert.True(options.Visible)
                   Assert.Equal("http://start.test/", MySettings.Default.load)

                   Press(Function(q) q.No)
                   options.Button2.PerformClick()
                   Assert.False(options.Visible)
                   Assert.Equal("http://start.test/", MySettings.Default.load)

                   options = OpenOptions()
                   options.TextBox5.Text = "http://yes.test/"
                   options.KryptonRadioButton1.Checked = True
                   Press(Function(q) q.Yes)
                   options.Button2.PerformClick()
                   Assert.False(options.Visible)
                   Assert.Equal("http://yes.test/", MySettings.Default.load)
                   Assert.True(MySettings.Default.tabsave)
                   Assert.Equal(0, unclosed)
               End Sub)
    End Sub
End Class
