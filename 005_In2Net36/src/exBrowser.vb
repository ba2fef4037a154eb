''' <summary>
''' The browser control of a tab (frmBrowser.wb). Tabs move it into Form1's pages and cast it back
''' to WebBrowser, so it adds nothing to the WebBrowser it is.
''' </summary>
Public Class exBrowser
    Inherits WebBrowser
End Class
