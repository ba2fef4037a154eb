Imports System
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices


Public Class ColorScaleFilter
    Inherits BasicFilter

    ''' <summary>
    ''' Brightness preset. Setting Brightness overwrites the three weights below, so set it before
    ''' any custom FactorRed, FactorGreen or FactorBlue values, or those values are lost.
    ''' </summary>
    Private _brightness As Brightness = Brightness.Normal
    ''' <summary>
    ''' Percent weights, from 0 to 100, of red, green and blue in the pixel intensity that picks a
    ''' ramp entry. The defaults sum to 100, so a white pixel maps to ramp index 255.
    ''' </summary>
    Private _red As Integer = 30
    Private _green As Integer = 59
    Private _blue As Integer = 11
    ''' <summary>
    ''' Ramp endpoints: intensity 0 maps to StartColor, intensity 255 maps to EndColor, and values
    ''' in between step linearly.
    ''' </summary>
    Private _startColor As Color = Color.FromArgb(102, 51, 51)
    Private _endColor As Color = Color.White

    Public Property Brightness() As Brightness
        Get
            Return _brightness
        End Get

        Set(ByVal Value As Brightness)
            _brightness = Value

            ' Only Normal and Bright are handled here; any other value keeps the current weights.
            Select Case _brightness
                Case Brightness.Normal
                    _red = 30
                    _green = 59
                    _blue = 11
                Case Brightness.Bright
                    _red = 50
                    _green = 50
                    _blue = 50
            End Select
        End Set
    End Property


    Public Property FactorRed() As Integer
        Get
            Return _red
        End Get
        Set(ByVal Value As Integer)
            ' Values outside 0 to 100 are ignored without error, so the previous weight stays.
            If Value >= 0 And Value <= 100 Then
                _red = Value
            End If
        End Set
    End Property

    Public Property FactorGreen() As Integer
        Get
            Return _green
        End Get
        Set(ByVal Value As Integer)
            If Value >= 0 And Value <= 100 Then
                _green = Value
            End If
        End Set
    End Property

    Public Property FactorBlue() As Integer
        Get
            Return _blue
        End Get
        Set(ByVal Value As Integer)
            If Value >= 0 And Value <= 100 Then
                _blue = Value
            End If
        End Set
    End Property

    Public Property StartColor() As Color
        Get
            Return _startColor
        End Get
        Set(ByVal Value As Color)
            _startColor = Value
        End Set
    End Property

    Public Property EndColor() As Color
        Get
            Return _endColor
        End Get
        Set(ByVal Value As Color)
            _endColor = Value
        End Set
    End Property

    ''' <summary>
    ''' Only 24- and 32-bit RGB images are tinted. Every other format, 16-bit gray and 48-bit
    ''' included, comes back as the same instance, not as a copy.
    ''' </summary>
    Public Overrides Function ExecuteFilter(ByVal img As Image) As Image
        Select Case img.PixelFormat
            Case PixelFormat.Format16bppGrayScale
                Return img

            Case PixelFormat.Format24bppRgb, PixelFormat.Format32bppArgb, PixelFormat.Format32bppRgb
                Return ExecuteRgb8(img)

            Case PixelFormat.Format48bppRgb
                Return img

        End Select

        Return img
    End Function

    Public Function ExecuteRgb8(ByVal img As Image) As Image
        ' The filter works on a copy, which is what it returns; the caller's image is not written
        ' to.
        Dim image_rgb_8 As Bitmap = New Bitmap(img)
        Dim image_data_rgb_8 As BitmapData
        With image_rgb_8
            ' Locking with the source's format gives 3 or 4 bytes per pixel, which matches
            ' pixelFormatSize below.
            image_data_rgb_8 = .LockBits(New Rectangle(0, 0, image_rgb_8.Width, image_rgb_8.Height), ImageLockMode.ReadWrite, img.PixelFormat)
        End With

        Dim color_value As Integer
        Dim byteAddress As Integer
        Dim pixelFactor As Integer
        Dim whiteRed, whiteGreen, whiteBlue As Double
        Dim color_byte() As Byte
        Dim white_red(), white_green(), white_blue() As Byte

        Dim row, col As Integer

        Dim nByteCount, n As Integer
        Dim pixelFormatSize As Integer
        Dim scan0 As IntPtr
        pixelFormatSize = Image.GetPixelFormatSize(img.PixelFormat) \ 8
        scan0 = image_data_rgb_8.Scan0
        ' Stride can include row padding, so the buffer covers Stride times Height bytes.
        ' Addresses are therefore built from Stride, not from Width.
        nByteCount = image_data_rgb_8.Stride * image_rgb_8.Height
        ReDim color_byte(nByteCount - 1)

        whiteRed = _red / 100
        whiteGreen = _green / 100
        whiteBlue = _blue / 100

        ReDim white_red(255), white_green(255), white_blue(255)


        
        ' Builds one 256-entry table per channel, mapping intensity to ramp colour. With the
        ' default colours at n = 128, red is (255-102)*128/255+102 = 178.8, rounded to 179, and
        ' green is (255-51)*128/255+51 = 153.4, rounded to 153.
        For n = 0 To 255
            color_value = CInt(Math.Round(((CDbl(_endColor.R) - CDbl(_startColor.R)) * n) / 255 + _startColor.R, 0))

            If color_value < 0 Then color_value = 0
            If color_value > 255 Then color_value = 255

            white_red(n) = CByte(color_value)

            color_value = CInt(Math.Round(((CDbl(_endColor.G) - CDbl(_startColor.G)) * n) / 255 + _startColor.G, 0))

            If color_value < 0 Then color_value = 0
            If color_value > 255 Then color_value = 255

            white_green(n) = CByte(color_value)

            color_value = CInt(Math.Round(((CDbl(_endColor.B) - CDbl(_startColor.B)) * n) / 255 + _startColor.B, 0))

            If color_value < 0 Then color_value = 0
            If color_value > 255 Then color_value = 255

            white_blue(n) = CByte(color_value)


        Next

        Marshal.Copy(scan0, color_byte, 0, nByteCount)

        For row = 0 To image_rgb_8.Height - 1
            For col = 0 To image_rgb_8.Width - 1
                ' Pixels are stored as blue, green, red, with alpha last in 32-bit formats, hence
                ' offsets +2, +1 and +0. The alpha byte is never touched.
                byteAddress = row * image_data_rgb_8.Stride + col * pixelFormatSize

                ' With the Normal weights, a pixel R=200, G=100, B=50 gives 60+59+5.5 = 124.5.
                ' Math.Round rounds that to even, 124, and 124 indexes all three tables.
                pixelFactor = CInt(Math.Round(whiteRed * color_byte(byteAddress + 2) + whiteGreen * color_byte(byteAddress + 1) + whiteBlue * color_byte(byteAddress + 0)))

                ' The Bright weights sum to 150, so the weighted sum can reach 382. Capping it
                ' keeps the table index within 0 to 255.
                If pixelFactor > 255 Then pixelFactor = 255

                color_byte(byteAddress + 2) = white_red(pixelFactor)
                color_byte(byteAddress + 1) = white_green(pixelFactor)
                color_byte(byteAddress + 0) = white_blue(pixelFactor)

            Next

        Next
        ' The buffer must be copied back before UnlockBits, or the edits never reach the bitmap.
        Marshal.Copy(color_byte, 0, scan0, nByteCount)
        image_rgb_8.UnlockBits(image_data_rgb_8)

        Return image_rgb_8

    End Function

End Class
