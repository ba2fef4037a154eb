Public Class frmScrapeImages
    Inherits System.Windows.Forms.Form
End Class
