''' <summary>
''' Derives new colors from an RGB value: inversion, opposite hue, contrast, gray, web-safe
''' snapping, and brightness or saturation scaling. Hue and saturation changes round-trip through
''' RGBToHSB and HSBtoRGB, while channel math uses LoopThrough to wrap or reflect and Ceiling to
''' cap. Doubles stored in Integer fields are rounded, not truncated.
''' </summary>
Module Operations
    ''' <summary>
    ''' Snaps a channel to a multiple of 51, giving six levels from 0 to 255; 100 / 51 is 1.96, CLng
    ''' rounds it to 2, giving 102.
    ''' </summary>
    Private Function WebizeValue(ByVal TheValue As Byte) As Byte
        Return CLng(TheValue / 51) * 51
    End Function
    Public Function Invert(ByVal cRGB As RGB) As RGB

        ' The sum never exceeds 255, so LoopThrough returns Abs(R - 255); 200 becomes 55.
        Invert.R = LoopThrough(cRGB.R, -255, 0, 255)
        Invert.G = LoopThrough(cRGB.G, -255, 0, 255)
        Invert.B = LoopThrough(cRGB.B, -255, 0, 255)
    End Function
    Public Function Complement(ByVal cRGB As RGB) As RGB
        Dim cHSB As HSB
        cHSB = RGBToHSB(cRGB.R, cRGB.G, cRGB.B)
        ' Turns hue half a circle: 270 plus 180 is 450, above 360, so it wraps to 90.
        cHSB.H = LoopThrough(cHSB.H, 180, 0, 360)
        Complement = HSBtoRGB(cHSB)
    End Function

    Public Function Contrast(ByVal cRGB As RGB) As RGB
        Dim cHSB As HSB
        cHSB = RGBToHSB(cRGB.R, cRGB.G, cRGB.B)
        cHSB.H = LoopThrough(cHSB.H, 180, 0, 360)
        ' Brightness reflects to 100 - B, so 30 becomes 70.
        cHSB.B = LoopThrough(cHSB.B, -100, 0, 100)
        Contrast = HSBtoRGB(cHSB)
    End Function
    Private Function Ceiling(ByVal valA As Double, ByVal valB As Double, ByVal valCeiling As Double) As Double
        If valA * valB > valCeiling Then Return valCeiling
        Return valA * valB
    End Function
    ''' <summary>
    ''' Changes a color in its gray variant
    ''' </summary>
    ''' <param name="cRGB">The Color</param>
    ''' <returns>The gray color</returns>
    ''' <remarks>Average</remarks>
    Public Function Gray(ByVal cRGB As RGB) As RGB
        Dim gVal As Integer

        gVal = (cRGB.R + cRGB.G + cRGB.B) / 3

        Gray.R = gVal
        Gray.G = gVal
        Gray.B = gVal
    End Function

    Public Function Desaturation(ByVal cRGB As RGB) As RGB
        Dim MinCol As Integer
        Dim MaxCol As Integer
        Dim gVal As Integer

        MaxCol = System.Math.Max(System.Math.Max(cRGB.R, cRGB.G), cRGB.B)
        MinCol = System.Math.Min(System.Math.Min(cRGB.R, cRGB.G), cRGB.B)

        ' Midpoint of the highest and lowest channels; (255, 0, 0) gives 127.5, which rounds to
        ' 128.
        gVal = (MaxCol + MinCol) / 2

        Desaturation.R = gVal
        Desaturation.G = gVal
        Desaturation.B = gVal
    End Function

    Public Function WebColor(ByVal cRGB As RGB) As RGB
        ' CByte throws an OverflowException for any channel outside 0 to 255.
        WebColor.R = WebizeValue(CByte(cRGB.R))
        WebColor.G = WebizeValue(CByte(cRGB.G))
        WebColor.B = WebizeValue(CByte(cRGB.B))
    End Function
    Public Function Brightness(ByVal cRGB As RGB, ByVal val As Double) As RGB
        ' Factors of 1 or more are capped at 255 by Ceiling; smaller factors only darken.
        If val >= 1 Then
            Brightness.R = Ceiling(cRGB.R, val, 255)
            Brightness.G = Ceiling(cRGB.G, val, 255)
            Brightness.B = Ceiling(cRGB.B, val, 255)
        Else
            Brightness.R = cRGB.R * val
            Brightness.G = cRGB.G * val
            Brightness.B = cRGB.B * val
        End If

    End Function

    Public Function Saturation(ByVal cRGB As RGB, ByVal val As Double) As RGB
        Dim cHSB As HSB
        cHSB = RGBToHSB(cRGB.R, cRGB.G, cRGB.B)

        If val >= 1 Then
            cHSB.S = Ceiling(cHSB.S, val, 100)
        Else
            cHSB.S *= val
        End If
        Saturation = HSBtoRGB(cHSB)

    End Function

    ''' <summary>
    ''' Sums above vMax wrap back by the range width; other sums come back as absolute values, so a
    ''' negative offset reflects.
    ''' </summary>
    Private Function LoopThrough(ByVal valA As Double, ByVal valB As Double, ByVal vMin As Double, ByVal vMax As Double) As Double
        If valA + valB > vMax Then Return valA + valB - vMax + vMin
        Return Math.Abs(valA + valB)
    End Function
End Module
