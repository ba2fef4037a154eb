Public Class frmRSS
    Inherits System.Windows.Forms.Form
End Class
