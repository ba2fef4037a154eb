Public Class frmSecInfo
    Inherits System.Windows.Forms.Form
    Friend WithEvents EncryptLevel As New Label
End Class
