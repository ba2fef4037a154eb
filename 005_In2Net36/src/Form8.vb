Public Class Form8
    Inherits System.Windows.Forms.Form
    Friend WithEvents Label1 As New Label
    Friend WithEvents Ok As New Button
    Friend WithEvents Cancel As New Button
End Class
