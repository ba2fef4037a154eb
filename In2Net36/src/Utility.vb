Public Class Utility
End Class

#Region "Image Interfaces"
''' <summary>
''' Filters take an input image and return the resulting image.
''' </summary>
Public Interface IFilter
    Function ExecuteFilter(ByVal inputImage As Image) As Image
End Interface
#End Region
