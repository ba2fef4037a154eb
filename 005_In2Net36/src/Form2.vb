Public Class Form2
    Inherits System.Windows.Forms.Form
    Friend WithEvents TextBox1 As New TextBox
    Friend WithEvents MenuStrip1 As New MenuStrip
End Class
