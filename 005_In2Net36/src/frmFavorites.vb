Public Class frmFavorites
    Inherits System.Windows.Forms.Form
End Class
