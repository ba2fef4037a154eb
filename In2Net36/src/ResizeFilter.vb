Imports System.Drawing
Imports System.Drawing.Drawing2D

Public Class ResizeFilter
    Inherits BasicFilter

    Private _width As Integer = 0
    Private _height As Integer = 0

    Public Property Width() As Integer
        Get
            Return _width
        End Get
        Set(ByVal Value As Integer)
            _width = Value
        End Set
    End Property

    Public Property Height() As Integer
        Get
            Return _height
        End Get
        Set(ByVal Value As Integer)
            _height = Value
        End Set
    End Property

    Public Overrides Function ExecuteFilter(ByVal img As Image) As Image
        ' The input is returned unchanged when either target size is zero or negative, including
        ' the default 0 by 0, so Width and Height must both be set first.
        If img.Width <= 0 Or img.Height <= 0 Or _width <= 0 Or _height <= 0 Then Return img
        ' The output has exactly Width by Height pixels and the aspect ratio is not kept; for
        ' example, 400x200 resized to 100x100 is squeezed horizontally.
        Dim stretch As New Bitmap(_width, _height)
        Dim graphic As Graphics = Graphics.FromImage(stretch)
        graphic.InterpolationMode = Interpolation

        graphic.DrawImage(img, 0, 0, _width, _height)
        graphic.Dispose()

        Return stretch
    End Function
End Class
