Imports System.Drawing.Drawing2D

''' <summary>
''' Base of the image filters: each filter implements ExecuteFilter, and the interpolation mode is
''' shared by those that redraw the image.
''' </summary>
Public MustInherit Class BasicFilter
    Implements IFilter

    Private _interpolation As InterpolationMode = InterpolationMode.HighQualityBicubic

    Public Property Interpolation() As InterpolationMode
        Get
            Return _interpolation
        End Get
        Set(ByVal Value As InterpolationMode)
            _interpolation = Value
        End Set
    End Property

    Public MustOverride Function ExecuteFilter(ByVal inputImage As Image) As Image Implements IFilter.ExecuteFilter
End Class
