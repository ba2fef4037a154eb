' Runs the three image filters through ExecuteFilter on tiny bitmaps with known pixels, so each
' expected color can be worked out by hand. Picture builds the input and AssertGray checks a gray
' result. The tests also check which inputs come back as the very same object: unsupported pixel
' formats, and resizes with a size unset or negative.
Imports System.Drawing.Imaging

Public Class FilterTests

    ''' <summary>
    ''' The bitmap is one row high with one pixel per color, so colors(i) sits at (i, 0).
    ''' </summary>
    Private Shared Function Picture(format As PixelFormat, ParamArray colors As Color()) As Bitmap
        Dim bmp As New Bitmap(colors.Length, 1, format)
        bmp.SetResolution(96, 96)
        For i = 0 To colors.Length - 1
            bmp.SetPixel(i, 0, colors(i))
        Next
        Return bmp
    End Function

    ''' <summary>
    ''' The tolerance widens only the check on R. G and B must equal R exactly, which is what makes
    ''' the pixel gray.
    ''' </summary>
    Private Shared Sub AssertGray(expected As Integer, actual As Color, Optional tolerance As Integer = 0)
        Assert.InRange(CInt(actual.R), expected - tolerance, expected + tolerance)
        Assert.Equal(actual.R, actual.G)
        Assert.Equal(actual.R, actual.B)
    End Sub

    <Fact>
    Public Sub GrayScale_LoopUsesTheWeights_MatrixUsesFixedOnes_BrightCapsAt255()
        Dim input = Picture(PixelFormat.Format24bppRgb, Color.FromArgb(200, 100, 50), Color.FromArgb(200, 200, 200), Color.FromArgb(100, 100, 100))
        Dim filter As New GrayScaleFilter()
        Dim gray = CType(filter.ExecuteFilter(input), Bitmap)
        ' 0.3*200 + 0.59*100 + 0.11*50 = 124.5, rounded to even; the input is not written to.
        AssertGray(124, gray.GetPixel(0, 0))
        AssertGray(200, gray.GetPixel(1, 0))
        Assert.Equal(Color.FromArgb(200, 100, 50).ToArgb(), input.GetPixel(0, 0).ToArgb())

        ' Custom weights count in the loop; out-of-range ones are dropped.
        filter.FactorRed = 0
        filter.FactorGreen = 0
        filter.FactorBlue = 100
        filter.FactorRed = 150
        ' Red stays at 0, so the weights are 0/0/100. Pixel (200, 100, 50) becomes 1.0 * 50 = 50,
        ' its blue alone.
        AssertGray(50, CType(filter.ExecuteFilter(input), Bitmap).GetPixel(0, 0))

        ' Bright sets 50/50/50: 0.5*600 is capped at 255, 0.5*300 = 150.
        filter.Brightness = Brightness.Bright
        gray = CType(filter.ExecuteFilter(input), Bitmap)
        AssertGray(255, gray.GetPixel(1, 0))
        AssertGray(150, gray.GetPixel(2, 0))

        ' The matrix path ignores the custom weights and picks its coefficients by Brightness.
        filter.UseColorMatrix = True
        ' The tolerance of 1 lets the matrix result differ by one level from the loop's 150.
        AssertGray(150, CType(filter.ExecuteFilter(input), Bitmap).GetPixel(2, 0), 1)
        filter.Brightness = Brightness.Normal
        filter.FactorBlue = 100
        filter.FactorRed = 0
        filter.FactorGreen = 0
        ' The loop would give 50 for the weights 0/0/100 set just above. The expected 124 instead
        ' matches the fixed Normal coefficients.
        AssertGray(124, CType(filter.ExecuteFilter(input), Bitmap).GetPixel(0, 0), 1)

        ' Formats other than 24/32-bit RGB come back as the same image.
        Dim indexed As New Bitmap(2, 2, PixelFormat.Format8bppIndexed)
        Assert.Same(indexed, filter.ExecuteFilter(indexed))
    End Sub

    <Fact>
    Public Sub ColorScale_MapsIntensityOntoTheRamp_KeepsAlpha()
        Dim input = Picture(PixelFormat.Format32bppArgb, Color.Black, Color.FromArgb(128, 128, 128), Color.White, Color.FromArgb(100, 255, 255, 255))
        Dim filter As New ColorScaleFilter()
        Dim tinted = CType(filter.ExecuteFilter(input), Bitmap)
        ' Default ramp from (102, 51, 51) to white.
        Assert.Equal(Color.FromArgb(102, 51, 51).ToArgb(), tinted.GetPixel(0, 0).ToArgb())
        ' Gray 128 lies 128/255 of the way along the ramp. Red is 102 + 153 * 128/255 = 178.8,
        ' rounded to 179. Green and blue are 51 + 204 * 128/255 = 153.4, rounded to 153.
        Assert.Equal(Color.FromArgb(179, 153, 153).ToArgb(), tinted.GetPixel(1, 0).ToArgb())
        Assert.Equal(Color.White.ToArgb(), tinted.GetPixel(2, 0).ToArgb())
        ' The fourth pixel is white at alpha 100, and only its alpha is checked to pass through
        ' unchanged.
        Assert.Equal(100, CInt(tinted.GetPixel(3, 0).A))
        Assert.Equal(Color.Black.ToArgb(), input.GetPixel(0, 0).ToArgb())

        ' Own ramp ends; Bright weights sum to 150, capped at the ramp's end.
        filter.StartColor = Color.Black
        filter.EndColor = Color.Red
        filter.Brightness = Brightness.Bright
        tinted = CType(filter.ExecuteFilter(input), Bitmap)
        ' With Bright weights, gray 128 becomes 1.5 * 128 = 192, so the black-to-red ramp gives
        ' red 192. White gives 1.5 * 255 = 382.5, which is capped at the ramp's end, pure red.
        Assert.Equal(Color.FromArgb(192, 0, 0).ToArgb(), tinted.GetPixel(1, 0).ToArgb())
        Assert.Equal(Color.FromArgb(255, 0, 0).ToArgb(), tinted.GetPixel(2, 0).ToArgb())

        Dim indexed As New Bitmap(2, 2, PixelFormat.Format8bppIndexed)
        Assert.Same(indexed, filter.ExecuteFilter(indexed))
    End Sub

    <Fact>
    Public Sub Resize_StretchesToTheSize_OrReturnsTheInputWhenASizeIsMissing()
        Dim input As New Bitmap(40, 20)
        Using g = Graphics.FromImage(input)
            g.FillRectangle(Brushes.Red, 0, 0, 20, 20)
            g.FillRectangle(Brushes.Blue, 20, 0, 20, 20)
        End Using
        Dim filter As New ResizeFilter()
        Assert.Same(input, filter.ExecuteFilter(input))
        filter.Width = 10
        Assert.Same(input, filter.ExecuteFilter(input))
        filter.Height = -5
        Assert.Same(input, filter.ExecuteFilter(input))

        filter.Height = 10
        Dim resized = CType(filter.ExecuteFilter(input), Bitmap)
        Assert.Equal(New Size(10, 10), resized.Size)
        ' The aspect ratio is not kept: each half is squeezed into 5 columns.
        Assert.Equal(Color.Red.ToArgb(), resized.GetPixel(1, 5).ToArgb())
        Assert.Equal(Color.Blue.ToArgb(), resized.GetPixel(8, 5).ToArgb())
    End Sub
End Class
