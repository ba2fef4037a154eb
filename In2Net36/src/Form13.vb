''' <summary>
''' Asks whether to keep the current tab as the start page. Yes stores the active tab's URL, and
''' both Yes and No then save settings and either restart (when aero2first is set) or close.
''' frmBrowser.RadioButton1 is checked only by Cancel.
''' </summary>
Public Class Form13

    Private Sub KryptonButton1_Click_1(sender As System.Object, e As System.EventArgs) Handles KryptonButton1.Click
        ' Controls(0) of the active tab must be an exBrowser, or this line throws.
        My.Settings.load = CType(Form1.QRibbon1.ActiveTabPage.Controls(0), exBrowser).Url.ToString
        My.Settings.Save()
        If My.Settings.aero2first = True Then
            ' End stops this process right after Restart, so nothing that follows runs in that
            ' branch.
            Application.Restart()
            End
        Else
            Me.Close()
        End If
        frmBrowser.RadioButton1.Checked = False
    End Sub

    Private Sub KryptonButton2_Click_1(sender As System.Object, e As System.EventArgs) Handles KryptonButton2.Click
        frmBrowser.RadioButton1.Checked = False
        My.Settings.Save()
        If My.Settings.aero2first = True Then
            Application.Restart()
            End
        Else
            Me.Close()
        End If
    End Sub

    Private Sub KryptonButton3_Click_1(sender As System.Object, e As System.EventArgs) Handles KryptonButton3.Click
        ' ShowDialog blocks until Form11 closes, and only then is the flag cleared.
        Form11.ShowDialog()
        frmBrowser.RadioButton1.Checked = False
    End Sub

    Private Sub KryptonButton4_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButton4.Click
        frmBrowser.RadioButton1.Checked = True
    End Sub
End Class
