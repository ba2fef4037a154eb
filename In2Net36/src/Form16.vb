''' <summary>
''' A small notepad: Open loads a text file into TextBox1 and Save writes TextBox1 to a text file.
''' </summary>
Public Class Form16

    Private Sub Form16_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Font = My.Settings.Font
    End Sub

    Private Sub OpenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Try
            TextBox1.Text = IO.File.ReadAllText(OpenFileDialog1.FileName)
        Catch ex As Exception
            MsgBox(ex.Message, , "In2Net 4")
        End Try
    End Sub

    Private Sub SaveToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Try
            IO.File.WriteAllText(SaveFileDialog1.FileName, TextBox1.Text)
        Catch ex As Exception
            MsgBox(ex.Message, , "In2Net 4")
        End Try
    End Sub
End Class
