''' <summary>
''' The browser control of a tab (frmBrowser.wb). Tabs move it into Form1's pages and cast it back
''' to WebBrowser, so it adds nothing to the WebBrowser it is but the guard below.
''' </summary>
Public Class exBrowser
    Inherits WebBrowser

    Private inEnabledChanged As Boolean

    ''' <summary>
    ''' Mono's Control calls Refresh() from OnEnabledChanged, which a modal window raises on its
    ''' disabled owner; on a WebBrowser that clears the page and reloads it, which .NET never does
    ''' there. That Refresh is ignored; the program's own Refresh calls still reload.
    ''' </summary>
    Protected Overrides Sub OnEnabledChanged(e As EventArgs)
        inEnabledChanged = True
        MyBase.OnEnabledChanged(e)
        inEnabledChanged = False
    End Sub

    Public Overrides Sub Refresh()
        If Not inEnabledChanged Then MyBase.Refresh()
    End Sub
End Class
