''' <summary>
''' Copies the choices made on the default Form11 instance into My.Settings when Yes is pressed,
''' assigning them without calling Save, so Form11's controls must still hold their values at that
''' moment. Form11.closform carries the outcome back: it is unchecked after Yes or No and checked
''' after Cancel.
''' </summary>
Public Class Form12

    Private Sub Yes_Click(sender As System.Object, e As System.EventArgs) Handles Yes.Click
        ' RadioButton1 only clears user1enable, so any stored username and password keep their
        ' earlier values.
        If Form11.RadioButton1.Checked = True Then
            My.Settings.user1enable = False
        End If
        If Form11.RadioButton2.Checked = True Then
            My.Settings.user1enable = True
            If Form11.Pass.Text <> My.Settings.password Then My.Settings.password = LoginForm1.HashPassword(Form11.Pass.Text)
            My.Settings.username = Form11.User.Text
        End If
        My.Settings.Options2text2 = Form11.TextBox2.Text
        ' The CheckState values are stored rather than Checked, so all three states pass through.
        My.Settings.Check = Form11.CheckBox1.CheckState
        My.Settings.check2 = Form11.CheckBox2.CheckState
        My.Settings.check3 = Form11.CheckBox3.CheckState
        My.Settings.load = Form11.TextBox5.Text
        ' brws and brws2 are always set to opposite values, chosen by whether ButtonX1 is enabled.
        If Form11.ButtonX1.Enabled = False Then
            My.Settings.brws = False
            My.Settings.brws2 = True
        End If
        If Form11.ButtonX1.Enabled = True Then
            My.Settings.brws = True
            My.Settings.brws2 = False
        End If
        My.Settings.brws4 = Form11.Label6.ForeColor
        ' With 1 only tabsave is set, with 2 neither is set, and with 3 only autosave is set; if
        ' none is checked, both keep their earlier values.
        If Form11.KryptonRadioButton1.Checked = True Then
            My.Settings.autosave = False
            My.Settings.tabsave = True
        End If
        If Form11.KryptonRadioButton2.Checked = True Then
            My.Settings.autosave = False
            My.Settings.tabsave = False
        End If
        If Form11.KryptonRadioButton3.Checked = True Then
            My.Settings.tabsave = False
            My.Settings.autosave = True
        End If
        Form11.closform.Checked = False
        Me.Close()
    End Sub

    Private Sub No_Click(sender As System.Object, e As System.EventArgs) Handles No.Click
        Form11.closform.Checked = False
        Me.Close()
    End Sub

    Private Sub Cancel_Click(sender As System.Object, e As System.EventArgs) Handles Cancel.Click
        ' Cancel leaves every setting untouched and checks closform.
        Form11.closform.Checked = True
        Me.Close()
    End Sub

End Class
