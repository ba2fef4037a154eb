Public Class BlackList
    Inherits System.Windows.Forms.Form
End Class
