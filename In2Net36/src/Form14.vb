''' <summary>
''' Plays a chosen sound file in the background with My.Computer.Audio (wave files, as that class
''' plays) and stops it; closing the player stops the sound too.
''' </summary>
Public Class Form14

    Private Sub Form14_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Font = My.Settings.Font
    End Sub

    Private Sub Browse_Click(sender As System.Object, e As System.EventArgs) Handles Browse.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            TextBox1.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Play_Click(sender As System.Object, e As System.EventArgs) Handles Play.Click
        ' Audio.Play reads the file on another thread, where a missing file can't be caught, so it
        ' is checked here first.
        If Not IO.File.Exists(TextBox1.Text) Then
            MsgBox("The sound file can't be found.", MsgBoxStyle.Exclamation, "In2Net 4")
            Exit Sub
        End If
        Try
            My.Computer.Audio.Play(TextBox1.Text, AudioPlayMode.Background)
            Label2.Text = "Playing " & IO.Path.GetFileName(TextBox1.Text)
        Catch ex As Exception
            MsgBox(ex.Message, , "In2Net 4")
        End Try
    End Sub

    Private Sub StopPlaying_Click(sender As System.Object, e As System.EventArgs) Handles StopPlaying.Click
        My.Computer.Audio.Stop()
        Label2.Text = "Stopped"
    End Sub

    Private Sub Form14_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        My.Computer.Audio.Stop()
        Label2.Text = "Stopped"
    End Sub
End Class
