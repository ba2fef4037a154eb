Public Class frmProperties
    Inherits System.Windows.Forms.Form
    Public obj As HtmlElement
End Class
