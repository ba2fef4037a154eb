''' <summary>
''' Shuts Windows down or restarts it after the chosen delay. Start begins a countdown shown in
''' Label2; Cancel, or closing the window, stops it. At zero Windows' shutdown.exe is started by
''' name, with -s to shut down or -r to restart.
''' </summary>
Public Class Form15
    Dim remaining As Integer

    Private Sub Form15_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Font = My.Settings.Font
    End Sub

    Private Sub Start_Click(sender As System.Object, e As System.EventArgs) Handles Start.Click
        remaining = CInt(NumericUpDown1.Value)
        RadioButton1.Enabled = False
        RadioButton2.Enabled = False
        NumericUpDown1.Enabled = False
        Start.Enabled = False
        ShowRemaining()
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        remaining -= 1
        ShowRemaining()
        If remaining > 0 Then Exit Sub
        Timer1.Stop()
        Try
            If RadioButton2.Checked = True Then
                Shell("shutdown.exe -r", AppWinStyle.Hide)
            Else
                Shell("shutdown.exe -s", AppWinStyle.Hide)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, , "In2Net 4")
        End Try
        Me.Close()
    End Sub

    Private Sub ShowRemaining()
        Dim action As String = "Shutting down"
        If RadioButton2.Checked = True Then action = "Restarting"
        Label2.Text = action & " in " & TimeSpan.FromSeconds(remaining).ToString()
    End Sub

    Private Sub Cancel_Click(sender As System.Object, e As System.EventArgs) Handles Cancel.Click
        Timer1.Stop()
        Me.Close()
    End Sub

    ''' <summary>
    ''' The window is kept after ShowDialog, so it is made ready for the next countdown here.
    ''' </summary>
    Private Sub Form15_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Stop()
        RadioButton1.Enabled = True
        RadioButton2.Enabled = True
        NumericUpDown1.Enabled = True
        Start.Enabled = True
        Label2.Text = ""
    End Sub
End Class
