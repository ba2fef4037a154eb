Public Class Form5
    Inherits System.Windows.Forms.Form
    Friend WithEvents Label4 As New Label
End Class
