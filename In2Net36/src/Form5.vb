''' <summary>
''' Chooses the look: glass (RadioButton1, My.Settings.aero False) or plain (RadioButton2, aero
''' True). OK stores it, clears form5 so the first-start question is not asked again, and sets
''' aero2first, which lets Form13 restart the program to apply the look; Form1_Load clears
''' aero2first again, as the look chosen at start is applied right away.
''' </summary>
Public Class Form5

    Private Sub Form5_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Font = My.Settings.Font
        RadioButton1.Checked = Not My.Settings.aero
        RadioButton2.Checked = My.Settings.aero
    End Sub

    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click
        RadioButton1.Checked = True
    End Sub

    Private Sub PictureBox2_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox2.Click
        RadioButton2.Checked = True
    End Sub

    Private Sub OK_Click(sender As System.Object, e As System.EventArgs) Handles OK.Click
        My.Settings.aero = RadioButton2.Checked
        My.Settings.form5 = False
        My.Settings.aero2first = True
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
