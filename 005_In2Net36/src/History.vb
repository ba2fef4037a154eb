Public Class History
    Inherits System.Windows.Forms.Form
End Class
