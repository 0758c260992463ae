''' <summary>
''' The color rules that the formats and the sampling rest on.
''' </summary>
Public Class ConversionTests

    ''' <summary>
    ''' Red, green, cyan and magenta have Lab A and B in each of the four sign pairs.
    ''' </summary>
    <Theory>
    <InlineData(255, 0, 0)>
    <InlineData(0, 255, 0)>
    <InlineData(0, 255, 255)>
    <InlineData(255, 0, 255)>
    Public Sub LchHueIsTheAngleOfLabAAndB(ByVal r As Integer, ByVal g As Integer, ByVal b As Integer)
        Dim lab As Functions.Lab = Functions.RGBtoLab(r, g, b)
        Dim angle As Double = Math.Atan2(lab.B, lab.A) * 180 / Math.PI
        If angle < 0 Then angle += 360
        Assert.Equal(angle, Functions.RGBtoLCH(r, g, b).H, 6)
    End Sub

    <Fact>
    Public Sub IdRoundTripsAndReadsItsLowThreeBytes()
        Dim c As New Functions.RGB With {.R = 200, .G = 100, .B = 50}
        Assert.Equal(c, Functions.IDtoRGB(Functions.RGBtoID(c)))
        Assert.Equal(New Functions.RGB With {.R = &H99, .G = &H66, .B = &H33}, Functions.IDtoRGB(&HFF336699))
    End Sub

End Class
