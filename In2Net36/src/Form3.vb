''' <summary>
''' Shows the program's name and version as the assembly states them; OK closes it.
''' </summary>
Public Class Form3

    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Font = My.Settings.Font
        Dim program As New ApplicationServices.AssemblyInfo(GetType(Form3).Assembly)
        Label1.Text = program.ProductName
        Label2.Text = "Version " & program.Version.ToString()
    End Sub
End Class
