Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging

Public Class GrayScaleFilter
    Inherits BasicFilter

    ''' <summary>
    ''' Besides presetting the weights, this value picks the coefficient set in ExecuteRgb8Matrix.
    ''' </summary>
    Private _brightness As Brightness = Brightness.Normal
    ''' <summary>
    ''' Chooses between the per-byte loop, which honours FactorRed, FactorGreen and FactorBlue, and
    ''' ColorMatrix drawing, which uses fixed coefficients and ignores those properties.
    ''' </summary>
    Private _useColorMatrix As Boolean = False

	'color factor, all this factors mus be equal to 100
    Private _factorRed As Integer = 30
    ''' <summary>
    ''' With the Bright preset the weights total 150, which brightens the output and is why the loop
    ''' caps the result at 255.
    ''' </summary>
    Private _factorGreen As Integer = 59
    Private _factorBlue As Integer = 11

    Public Property Brightness() As Brightness
        Get
            Return _brightness
        End Get

        Set(ByVal Value As Brightness)
            _brightness = Value

            ' Setting Brightness overwrites any custom weights. Values other than Normal and
            ' Bright leave the weights as they are.
            Select Case _brightness
                Case Brightness.Normal
                    _factorRed = 30
                    _factorGreen = 59
                    _factorBlue = 11
                Case Brightness.Bright
                    _factorRed = 50
                    _factorGreen = 50
                    _factorBlue = 50
            End Select
        End Set
    End Property


    Public Property FactorRed() As Integer
        Get
            Return _factorRed
        End Get
        Set(ByVal Value As Integer)
            ' Values outside 0 to 100 are dropped silently.
            If Value >= 0 And Value <= 100 Then
                _factorRed = Value
            End If
        End Set
    End Property

    Public Property FactorGreen() As Integer
        Get
            Return _factorGreen
        End Get
        Set(ByVal Value As Integer)
            If Value >= 0 And Value <= 100 Then
                _factorGreen = Value
            End If
        End Set
    End Property

    Public Property FactorBlue() As Integer
        Get
            Return _factorBlue
        End Get
        Set(ByVal Value As Integer)
            If Value >= 0 And Value <= 100 Then
                _factorBlue = Value
            End If
        End Set
    End Property

    Public Property UseColorMatrix() As Boolean
        Get
            Return _useColorMatrix
        End Get
        Set(ByVal Value As Boolean)
            _useColorMatrix = Value
        End Set
    End Property

    ''' <summary>
    ''' Only 24- and 32-bit RGB images are converted. Every other format is returned as the same
    ''' instance.
    ''' </summary>
    Public Overrides Function ExecuteFilter(ByVal img As Image) As Image
        Select Case img.PixelFormat
            Case PixelFormat.Format16bppGrayScale
                Return img
            Case PixelFormat.Format24bppRgb, PixelFormat.Format32bppArgb, PixelFormat.Format32bppRgb
                If _useColorMatrix Then
                    Return ExecuteRgb8Matrix(img)
                Else
                    Return ExecuteRgb8(img)
                End If
            Case PixelFormat.Format48bppRgb
                Return img
        End Select

        Return img
    End Function

    Public Function ExecuteRgb8(ByVal img As Image) As Image
        ' The copy is what gets grayed and returned; the input image is not written to.
        Dim image_rgb_8 As Bitmap = New Bitmap(img)
        Dim image_data_rgb_8 As BitmapData
        With image_rgb_8
            image_data_rgb_8 = .LockBits(New Rectangle(0, 0, image_rgb_8.Width, image_rgb_8.Height), ImageLockMode.ReadWrite, img.PixelFormat)
        End With


        Dim byteAddress, newGray As Integer
        Dim factorRed, factorGreen, factorBlue As Double
        Dim pixelFormatSize As Integer
        Dim scan0 As IntPtr

        pixelFormatSize = Image.GetPixelFormatSize(img.PixelFormat) \ 8
        scan0 = image_data_rgb_8.Scan0

        Dim nByteCount As Integer
        nByteCount = image_data_rgb_8.Stride * image_rgb_8.Height

        ' Sized from Stride, which can exceed Width times pixelFormatSize because of row padding.
        Dim color_values(nByteCount - 1) As Byte


        ' The percentages become fractions once, outside the pixel loop.
        factorRed = _factorRed / 100                  'preterm feci calculum ut cito procedat programma nostrum
        factorGreen = _factorGreen / 100
        factorBlue = _factorBlue / 100
        Marshal.Copy(scan0, color_values, 0, nByteCount)

        For row As Integer = 0 To image_rgb_8.Height - 1
            For col As Integer = 0 To image_rgb_8.Width - 1
                ' Byte order is blue, green, red, then alpha in 32-bit formats, hence offsets +2,
                ' +1 and +0.
                byteAddress = row * image_data_rgb_8.Stride + col * pixelFormatSize

                newGray = CInt(Math.Round(factorRed * color_values(byteAddress + 2) + factorGreen * color_values(byteAddress + 1) + factorBlue * color_values(byteAddress + 0)))

                ' With the Bright weights, a pixel R=G=B=200 gives 0.5*600 = 300, which is capped
                ' here to 255.
                If newGray > 255 Then newGray = 255

                ' The same gray goes to all three channels; the alpha byte of 32-bit formats keeps
                ' its value.
                color_values(byteAddress + 2) = CByte(newGray)
                color_values(byteAddress + 1) = CByte(newGray)
                color_values(byteAddress + 0) = CByte(newGray)

            Next
        Next
        ' The buffer must be copied back before UnlockBits so the bitmap receives the changes.
        Marshal.Copy(color_values, 0, scan0, nByteCount)
        image_rgb_8.UnlockBits(image_data_rgb_8)

        Return image_rgb_8
    End Function

    Public Function ExecuteRgb8Matrix(ByVal img As Image) As Image
        Dim matrix As ColorMatrix
        Dim graphics_rgb_8 As Graphics
        Dim image_rgb_8 As Bitmap = New Bitmap(img)
        image_rgb_8.SetResolution(img.HorizontalResolution, img.VerticalResolution)
        graphics_rgb_8 = Graphics.FromImage(image_rgb_8)

        ' An enum used as a Boolean is True when nonzero; that case picks the equal 0.5 weights,
        ' and otherwise the 0.3/0.59/0.11 weights apply. Rows are input channels and columns are
        ' outputs, so every output channel gets the same weighted sum, which gives gray.
        If _brightness Then
            matrix = New ColorMatrix(New Single()() {New Single() {0.5F, 0.5F, 0.5F, 0, 0}, New Single() {0.5F, 0.5F, 0.5F, 0, 0}, New Single() {0.5F, 0.5F, 0.5F, 0, 0}, New Single() {0, 0, 0, 1, 0}, New Single() {0, 0, 0, 0, 1}})
        Else
            matrix = New ColorMatrix(New Single()() {New Single() {0.3F, 0.3F, 0.3F, 0, 0}, New Single() {0.59F, 0.59F, 0.59F, 0, 0}, New Single() {0.11F, 0.11F, 0.11F, 0, 0}, New Single() {0, 0, 0, 1, 0}, New Single() {0, 0, 0, 0, 1}})
        End If

        Dim attributes As New ImageAttributes
        attributes.SetColorMatrix(matrix)
        ' The copy is both source and target, so the matrix result replaces the copy's own pixels.
        graphics_rgb_8.DrawImage(image_rgb_8, New Rectangle(0, 0, img.Width, img.Height), 0, 0, img.Width, img.Height, GraphicsUnit.Pixel, attributes)
        graphics_rgb_8.Dispose()
        attributes.Dispose()

        Return image_rgb_8
    End Function
End Class
