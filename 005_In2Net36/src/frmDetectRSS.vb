Public Class frmDetectRSS
    Inherits System.Windows.Forms.Form
End Class
