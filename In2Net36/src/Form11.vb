' Holds the options dialog that copies values between My.Settings and its controls: Load fills the
' controls from settings, and the OK, Apply and Enter-key paths copy them back. Button3's Enabled
' state acts as an unsaved-changes flag. Almost every change handler sets it, and Apply clears it.
' FormClosing reads it to show Form12 and can cancel the close over the closform box or a
' placeholder password. The two default-browser buttons form a toggle pair, and that state is
' written straight to settings as it changes.
Partial Public Class Form11
    ''' <summary>
    ''' Win32 DWM call used by Load to extend the window frame into the client area by the margins
    ''' passed by reference.
    ''' </summary>
    Declare Function DwmExtendFrameIntoClientArea Lib "dwmapi.dll" (ByVal hWnd As IntPtr, ByRef pMarinset As MARGINS) As Integer
    ''' <summary>
    ''' Field order is left, right, top, bottom, the layout the DWM call reads.
    ''' </summary>
    Structure MARGINS
        Public cxLeftWidth As Integer
        Public cxRightWidth As Integer
        Public cyTopHeight As Integer
        Public cyBottomHeight As Integer
    End Structure
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Close raises FormClosing before returning, so the unsaved-changes prompt and the
        ' password checks run here first.
        Me.Close()
        Me.Label8.Visible = False
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Only one of the two user radio buttons can be checked, so user1enable ends up with
        ' exactly one value.
        If RadioButton1.Checked = True Then
            My.Settings.user1enable = False
        End If
        If RadioButton2.Checked = True Then
            My.Settings.user1enable = True
            ' Pass shows the stored hash until it is edited, and only an edited password is hashed.
            If Me.Pass.Text <> My.Settings.password Then My.Settings.password = LoginForm1.HashPassword(Me.Pass.Text)
            My.Settings.username = Me.User.Text
        End If
        ' Unlike the user fields, these values are saved whichever user mode is chosen.
        My.Settings.Options2text2 = Me.TextBox2.Text
        My.Settings.Check = Me.CheckBox1.CheckState
        My.Settings.check2 = Me.CheckBox2.CheckState
        My.Settings.check3 = Me.CheckBox3.CheckState
        My.Settings.load = Me.TextBox5.Text
        ' brws copies ButtonX1.Enabled and brws2 is its inverse; Load sets both buttons back from
        ' these two flags.
        If ButtonX1.Enabled = False Then
            My.Settings.brws = False
            My.Settings.brws2 = True
        End If
        If ButtonX1.Enabled = True Then
            My.Settings.brws = True
            My.Settings.brws2 = False
        End If
        ' Keeping the label colour lets Load restore the red or green status without working it
        ' out again.
        My.Settings.brws4 = Label6.ForeColor
        Me.Close()
        Me.Label8.Visible = False
        ' Tab and autosave settings are written after Close returns, so they are not yet stored
        ' while FormClosing runs. Option 1 gives tabsave=True, autosave=False; option 2 gives both
        ' False; option 3 gives autosave=True, tabsave=False.
        If KryptonRadioButton1.Checked = True Then
            My.Settings.autosave = False
            My.Settings.tabsave = True
        End If
        If KryptonRadioButton2.Checked = True Then
            My.Settings.autosave = False
            My.Settings.tabsave = False
        End If
        If KryptonRadioButton3.Checked = True Then
            My.Settings.tabsave = False
            My.Settings.autosave = True
        End If
    End Sub
    ''' <summary>
    ''' Apply: saves the same values as Button1 but keeps the form open.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If RadioButton1.Checked = True Then
            My.Settings.user1enable = False
        End If
        If RadioButton2.Checked = True Then
            My.Settings.user1enable = True
            ' Same rule as Button1: re-hash only when Pass no longer holds the stored hash.
            If Me.Pass.Text <> My.Settings.password Then My.Settings.password = LoginForm1.HashPassword(Me.Pass.Text)
            My.Settings.username = Me.User.Text
        End If
        My.Settings.Options2text2 = Me.TextBox2.Text
        My.Settings.Check = Me.CheckBox1.CheckState
        My.Settings.check2 = Me.CheckBox2.CheckState
        My.Settings.check3 = Me.CheckBox3.CheckState
        My.Settings.load = Me.TextBox5.Text
        ' Clearing the flag before the later writes keeps FormClosing from offering Form12 for
        ' changes already applied.
        Me.Button3.Enabled = False
        If ButtonX1.Enabled = False Then
            My.Settings.brws = False
            My.Settings.brws2 = True
        End If
        If ButtonX1.Enabled = True Then
            My.Settings.brws = True
            My.Settings.brws2 = False
        End If
        My.Settings.brws4 = Label6.ForeColor
        ' Label8 signals that the values were applied; Load and both close paths hide it again.
        Me.Label8.Visible = True
        If KryptonRadioButton1.Checked = True Then
            My.Settings.autosave = False
            My.Settings.tabsave = True
        End If
        If KryptonRadioButton2.Checked = True Then
            My.Settings.autosave = False
            My.Settings.tabsave = False
        End If
        If KryptonRadioButton3.Checked = True Then
            My.Settings.tabsave = False
            My.Settings.autosave = True
        End If
    End Sub
    Private Sub Form11_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Form12 is shown modally only while there are unapplied changes.
        If Button3.Enabled = True Then
            Form12.ShowDialog()
        End If
        ' When closform is checked, no close can go through, even after the prompt above.
        If closform.Checked = True Then
            e.Cancel = True
        End If
        ' The literals "Password" and "password" are rejected when a user is enabled; any other
        ' spelling, such as "PASSWORD", passes this check.
        If Pass.Text = "Password" Then
            If RadioButton2.Checked = True Then
                MsgBox("The Password is invalid.", MsgBoxStyle.Critical, "In2Net 4")
                e.Cancel = True
                Pass.BackColor = Color.Red
            End If
        End If
        If Pass.Text = "password" Then
            If RadioButton2.Checked = True Then
                MsgBox("The Password is invalid.", MsgBoxStyle.Critical, "In2Net 4")
                e.Cancel = True
                Pass.BackColor = Color.Red
            End If
        End If
    End Sub
    Private Sub Form11_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter saves only the text and check-box fields; the user, browser and tab-save settings
        ' wait for OK or Apply.
        If e.KeyCode = Keys.Enter Then
            My.Settings.Options2text2 = Me.TextBox2.Text
            My.Settings.Check = Me.CheckBox1.CheckState
            My.Settings.check2 = Me.CheckBox2.CheckState
            My.Settings.check3 = Me.CheckBox3.CheckState
            My.Settings.load = Me.TextBox5.Text
            Me.Button3.Enabled = False
        End If
    End Sub
    Private Sub Form11_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Pass receives the stored value, which is a hash once a password has been saved; Button1
        ' and Button3 compare against it to skip re-hashing.
        Me.Pass.Text = My.Settings.password
        Me.User.Text = My.Settings.username
        If My.Settings.user1enable = True Then
            Me.RadioButton2.Checked = True
        Else
            Me.RadioButton1.Checked = True
        End If
        ' tabsave picks option 1 or 2; autosave=True then overrides this by checking option 3,
        ' which clears the others in the group.
        If My.Settings.tabsave = True Then
            Me.KryptonRadioButton1.Checked = True
        Else
            Me.KryptonRadioButton2.Checked = True
        End If
        If My.Settings.autosave = True Then
            Me.KryptonRadioButton3.Checked = True
        End If
        Me.Font = My.Settings.Font
        Me.TextBox2.Text = My.Settings.Options2text2
        Me.CheckBox1.CheckState = My.Settings.Check
        Me.CheckBox2.CheckState = My.Settings.check2
        Me.CheckBox3.CheckState = My.Settings.check3
        Me.TextBox5.Text = My.Settings.load
        ' The assignments above raise the change handlers, which set the flag; clearing it after
        ' them makes the form open with no pending changes.
        Me.Button3.Enabled = False
        Me.ButtonX1.Enabled = My.Settings.brws
        Me.ButtonX2.Enabled = My.Settings.brws2
        Me.Label6.ForeColor = My.Settings.brws4
        Me.Label8.Visible = False
        Me.Label6.Text = My.Settings.brws3
        ' With aero off, the DWM frame grows 2 px on the left, right and bottom and 23 px on top;
        ' otherwise a background image is used.
        If My.Settings.aero = False Then
            Dim margins = New MARGINS
            margins.cxLeftWidth = 2
            margins.cxRightWidth = 2
            margins.cyTopHeight = 23
            margins.cyBottomHeight = 2
            DwmExtendFrameIntoClientArea(Me.Handle, margins)
        Else
            Me.BackgroundImage = My.Resources.backgound1
        End If
    End Sub
    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The first control of Form1's active ribbon tab must be a WebBrowser with a loaded Url;
        ' otherwise the cast or ToString throws. Both text fields get the same current address.
        Me.TextBox2.Text = CType(Form1.QRibbon1.ActiveTabPage.Controls(0), WebBrowser).Url.ToString
        Me.TextBox5.Text = CType(Form1.QRibbon1.ActiveTabPage.Controls(0), WebBrowser).Url.ToString
    End Sub
    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Restores fixed default addresses; the TextChanged handlers then set the unsaved-changes
        ' flag.
        Me.TextBox2.Text = "http://www.yahoo.com/"
        Me.TextBox5.Text = "http://www.google.com/"
    End Sub
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' The font is chosen in Form1's dialog, and the dialog result is ignored, so even Cancel
        ' sets the flag.
        Form1.FontDialog1.ShowDialog()
        Me.Button3.Enabled = True
    End Sub
    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        Me.Button3.Enabled = True
    End Sub
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Button3.Enabled = True
    End Sub
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        Me.Button3.Enabled = True
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Me.Button3.Enabled = True
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Me.Button3.Enabled = True
    End Sub
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Me.Button3.Enabled = True
    End Sub
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Toggle pair: ButtonX1 marks the program as default and enables ButtonX2, which reverses
        ' it. The settings are written at once, not on Apply.
        Me.ButtonX1.Enabled = False
        Me.Label6.Text = "In2net is your default browser."
        Label6.ForeColor = Color.Green
        My.Settings.brws = False
        My.Settings.brws2 = True
        Me.ButtonX2.Enabled = True
        My.Settings.brws4 = Label6.ForeColor
        Me.Button3.Enabled = True
        ' brws3 saves the status text that Load puts back into Label6.
        My.Settings.brws3 = "In2net is your default browser."
    End Sub
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.ButtonX1.Enabled = True
        Me.Label6.Text = "In2net isn't your default browser."
        Label6.ForeColor = Color.Red
        My.Settings.brws = True
        My.Settings.brws2 = False
        Me.ButtonX2.Enabled = False
        My.Settings.brws4 = Label6.ForeColor
        Me.Button3.Enabled = True
        My.Settings.brws3 = "In2net isn't your default browser."
    End Sub
    Private Sub TabPage1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TabPage1.Paint
        ' Each tab page's Paint handler sets the form height for its content. Because it runs on
        ' every repaint, the height is reset whenever that page redraws.
        Me.Height = 271
    End Sub
    Private Sub TabPage2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TabPage2.Paint
        Me.Height = 176
    End Sub
    Private Sub TabPage3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TabPage3.Paint
        Me.Height = 257
    End Sub
    Private Sub TabPage4_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TabPage4.Paint
        Me.Height = 175
    End Sub
    Private Sub TabPage5_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TabPage5.Paint
        Me.Height = 175
    End Sub
    Private Sub KryptonRadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonRadioButton3.CheckedChanged
        Me.Button3.Enabled = True
    End Sub
    Private Sub KryptonRadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonRadioButton2.CheckedChanged
        Me.Button3.Enabled = True
    End Sub
    Private Sub KryptonRadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonRadioButton1.CheckedChanged
        Me.Button3.Enabled = True
    End Sub
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' Disabling the user fields stops them from being edited while the user is off; Button1
        ' and Button3 then skip saving them.
        Me.User.Enabled = False
        Me.Pass.Enabled = False
        Me.Button3.Enabled = True
    End Sub
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        Me.User.Enabled = True
        Me.Pass.Enabled = True
        Me.Button3.Enabled = True
    End Sub
    Private Sub User_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles User.TextChanged
        Me.Button3.Enabled = True
    End Sub
    Private Sub Pass_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pass.TextChanged
        Me.Button3.Enabled = True
    End Sub
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Button3.Enabled = True
    End Sub
End Class
