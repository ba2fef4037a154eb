Public Class PopUp
    Inherits System.Windows.Forms.Form
End Class
