Module Functions
#Region "RGB To Other Color Model Functions"
    ''' <summary>
    ''' Converting RGB values into CMY fromat.
    ''' </summary>
    ''' <param name="Red">Red</param>
    ''' <param name="Green">Green</param>
    ''' <param name="Blue">Blue</param>
    ''' <returns>CMY</returns>
    ''' <remarks>Return</remarks>
    Public Function RGBtoCMY(ByVal Red As Integer, ByVal Green As Integer, ByVal Blue As Integer) As CMY
        ' This equals 255 minus the channel, rounded into an Integer field, so Red 51 gives C 204.
        RGBtoCMY.C = (1 - Red / 255) * 255
        RGBtoCMY.M = (1 - Green / 255) * 255
        RGBtoCMY.Y = (1 - Blue / 255) * 255
    End Function
    ''' <summary>
    ''' Converting RGB value into CMYK Format
    ''' </summary>
    ''' <param name="Red">Red</param>
    ''' <param name="Green">Green</param>
    ''' <param name="Blue">Blue</param>
    ''' <returns>CMYK</returns>
    ''' <remarks>Return</remarks>
    Public Function RGBtoCMYK(ByVal Red As Integer, ByVal Green As Integer, ByVal Blue As Integer) As Functions.CMYK
        Dim cCMY As Functions.CMY
        Dim cCMYK As Functions.CMYK
        Dim vC, bMin As Single

        cCMY = Functions.RGBtoCMY(Red, Green, Blue)

        vC = cCMY.C / 255
        Dim vM As Single = cCMY.M / 255
        Dim vY As Single = cCMY.Y / 255

        ' Starting at 1, the largest possible fraction, leaves bMin holding the smallest of the
        ' three after the tests.
        bMin = 1

        If vC < bMin Then bMin = vC
        If vM < bMin Then bMin = vM
        If vY < bMin Then bMin = vY

        ' Subtracting K leaves at least one ink at 0. All four results are percentages rounded
        ' into Integer fields. Example: RGB(51, 102, 153) gives C 40, M 20, Y 0, K 40.
        cCMYK.C = (vC - bMin) * 100
        cCMYK.M = (vM - bMin) * 100
        cCMYK.Y = (vY - bMin) * 100
        cCMYK.K = bMin * 100

        Return cCMYK

    End Function
    ''' <summary>
    ''' Converts RGB values into HSB format.
    ''' </summary>
    ''' <param name="Red">Red</param>
    ''' <param name="Green">Green</param>
    ''' <param name="Blue">Blue</param>
    ''' <returns>HSB</returns>
    ''' <remarks>Return</remarks>
    Public Function RGBToHSB(ByVal Red As Integer, ByVal Green As Integer, ByVal Blue As Integer) As HSB
        Dim bMax As Long
        Dim bMin As Long
        Dim bWork As Long
        ' IIf evaluates both branches and returns Object, hence the CLng.
        bMax = CLng(IIf(Red > Green, IIf(Red > Blue, Red, Blue), IIf(Green > Blue, Green, Blue)))
        bMin = CLng(IIf(Red < Green, IIf(Red < Blue, Red, Blue), IIf(Green < Blue, Green, Blue)))

        ' Brightness
        RGBToHSB.B = bMax * 100 / 255

        ' Saturation
        If bMax > 0 Then
            ' bWork is max minus min. Black (bMax = 0) and grays (bWork = 0) skip the hue step, so
            ' H stays at its default 0. Black also keeps S = 0.
            bWork = bMax - bMin
            RGBToHSB.S = bWork / bMax * 100

            If bWork > 0 Then
                Dim hWork As Single

                ' Ties go to the first matching test, so Red wins over Green and Green over Blue.
                ' Red's hWork lies in -1..1, Green's in 1..3, Blue's in 3..5, and times 60 gives
                ' degrees. Example: RGB(255, 0, 128) gives hWork -0.502 and H -30, which the wrap
                ' below turns into 330.
                If bMax = Red Then
                    hWork = (Green - Blue) / bWork
                ElseIf bMax = Green Then
                    hWork = 2 + (Blue - Red) / bWork
                Else
                    hWork = 4 + (Red - Green) / bWork
                End If

                RGBToHSB.H = hWork * 60

                If RGBToHSB.H < 0 Then RGBToHSB.H += 360
            End If
        End If

    End Function
    ''' <summary>
    ''' Converting RGB values into HSL format.
    ''' </summary>
    ''' <param name="Red">Red</param>
    ''' <param name="Green">Green</param>
    ''' <param name="Blue">Blue</param>
    ''' <returns>HSL</returns>
    ''' <remarks>Return</remarks>
    Public Function RGBtoHSL(ByVal Red As Integer, ByVal Green As Integer, ByVal Blue As Integer) As Functions.HSL
        Dim cHSL As Functions.HSL
        ' GetHue returns 0–360 degrees, and GetSaturation and GetBrightness return 0–1.
        ' GetBrightness is HSL lightness, (max+min)/2. All three are scaled to the 0–240 range
        ' HSLtoRGB divides by, so pure red gives H 0, S 240, L 120.
        cHSL.H = System.Drawing.Color.FromArgb(Red, Green, Blue).GetHue * 240 / 360
        cHSL.S = System.Drawing.Color.FromArgb(Red, Green, Blue).GetSaturation * 240
        cHSL.L = System.Drawing.Color.FromArgb(Red, Green, Blue).GetBrightness * 240
        Return cHSL
    End Function
    ''' <summary>
    ''' Converting RGB values into XYZ format
    ''' </summary>
    ''' <param name="Red">Red</param>
    ''' <param name="Green">Green</param>
    ''' <param name="Blue">Blue</param>
    ''' <returns>XYZ</returns>
    ''' <remarks>Return</remarks>
    Public Function RGBtoXYZ(ByVal Red As Integer, ByVal Green As Integer, ByVal Blue As Integer) As Functions.XYZ

        ' RGB coordinates range from 0 through 255.

        Dim cR As Double = Red / 255
        Dim cG As Double = Green / 255
        Dim cB As Double = Blue / 255

        ' This is sRGB decoding. Values at or below 0.04045 use the linear segment and values
        ' above use the 2.4 power curve. The two meet at that point, so the split must stay the
        ' same for all three channels.
        If cR > 0.04045 Then
            cR = ((cR + 0.055) / 1.055) ^ 2.4
        Else
            cR /= 12.92
        End If
        If cG > 0.04045 Then
            cG = ((cG + 0.055) / 1.055) ^ 2.4
        Else
            cG /= 12.92
        End If
        If cB > 0.04045 Then
            cB = ((cB + 0.055) / 1.055) ^ 2.4
        Else
            cB /= 12.92
        End If

        ' Scaling to 0–100 puts white on X≈95.05, Y=100, Z≈108.88, the sums of each matrix row
        ' below. RGBtoLab and RGBtoLuv rely on that scale.
        cR *= 100
        cG *= 100
        cB *= 100

        ' Observer. = 2°, Illuminant = D65

        Dim cXYZ As XYZ
        cXYZ.X = cR * 0.412453 + cG * 0.357580 + cB * 0.180423
        cXYZ.Y = cR * 0.212671 + cG * 0.715160 + cB * 0.072169
        cXYZ.Z = cR * 0.019334 + cG * 0.119193 + cB * 0.950227

        Return cXYZ

    End Function
    ''' <summary>
    ''' Converting RGB values into Yxy format
    ''' </summary>
    ''' <param name="Red">Red</param>
    ''' <param name="Green">Green</param>
    ''' <param name="Blue">Blue</param>
    ''' <returns>Yxy</returns>
    ''' <remarks>Return</remarks>
    Public Function RGBtoYxy(ByVal Red As Integer, ByVal Green As Integer, ByVal Blue As Integer) As Functions.Yxy
        Dim cXYZ As Functions.XYZ
        cXYZ = Functions.RGBtoXYZ(Red, Green, Blue)

        RGBtoYxy.YY = cXYZ.Y
        ' x and y are chromaticity coordinates, and white gives about 0.3127 and 0.3290. For black
        ' the sum is 0, so both come out NaN rather than raising an error.
        RGBtoYxy.x = cXYZ.X / (cXYZ.X + cXYZ.Y + cXYZ.Z)
        RGBtoYxy.y = cXYZ.Y / (cXYZ.X + cXYZ.Y + cXYZ.Z)
    End Function
    ''' <summary>
    ''' Converting RGB values into Lab format
    ''' </summary>
    ''' <param name="Red">Red</param>
    ''' <param name="Green">Green</param>
    ''' <param name="Blue">Blue</param>
    ''' <returns>Lab</returns>
    ''' <remarks>Return</remarks>
    Public Function RGBtoLab(ByVal Red As Integer, ByVal Green As Integer, ByVal Blue As Integer) As Functions.Lab
        Dim cLab As Functions.Lab
        Dim cXYZ As Functions.XYZ
        cXYZ = Functions.RGBtoXYZ(Red, Green, Blue)
        ' Dividing by the white point maps white to 1 on each axis, so white gives L 100 with A
        ' and B near 0.
        Dim X As Double = cXYZ.X / 95.047
        Dim Y As Double = cXYZ.Y / 100.0
        Dim Z As Double = cXYZ.Z / 108.883

        ' Below 0.008856 the cube root is replaced by the linear segment 7.787t + 16/116, so black
        ' maps to 16/116 and then to L 0.
        If X > 0.008856 Then
            X = X ^ (1 / 3)
        Else
            X = (7.787 * X) + (16 / 116)
        End If

        If Y > 0.008856 Then
            Y = Y ^ (1 / 3)
        Else
            Y = (7.787 * Y) + (16 / 116)
        End If

        If Z > 0.008856 Then
            Z = Z ^ (1 / 3)
        Else
            Z = (7.787 * Z) + (16 / 116)
        End If

        cLab.L = (116 * Y) - 16
        cLab.A = 500 * (X - Y)
        cLab.B = 200 * (Y - Z)
        Return cLab

    End Function
    ''' <summary>
    ''' Converting RGB values into LCH format
    ''' </summary>
    ''' <param name="Red">Red</param>
    ''' <param name="Green">Green</param>
    ''' <param name="Blue">Blue</param>
    ''' <returns>LCH</returns>
    ''' <remarks>Return</remarks>
    Public Function RGBtoLCH(ByVal Red As Integer, ByVal Green As Integer, ByVal Blue As Integer) As LCH
        Dim cLCH As Functions.LCH
        Dim cLab As Functions.Lab
        cLab = Functions.RGBtoLab(Red, Green, Blue)

        Dim V As Double

        cLCH.L = cLab.L
        ' Chroma is the distance from the neutral axis, so grays give C near 0.
        cLCH.C = ((cLab.A ^ 2) + (cLab.B ^ 2)) ^ 0.5

        ' A zero A would make B / A a division by zero, so hue is set to 0 in that case.
        If cLab.A = 0 Then
            cLCH.H = 0
        Else

            If cLab.A >= 0 And cLab.B >= 0 Then
                V = 0
            ElseIf cLab.A > 0 And cLab.B < 0 Then
                V = 0
            ElseIf cLab.A < 0 And cLab.B < 0 Then
                V = 2
            ElseIf cLab.A < 0 And cLab.B >= 0 Then
                V = 2
            End If

            cLCH.H = (Math.Atan(cLab.B / cLab.A) + V * Math.PI / 2) / (2 * Math.PI)

            If cLCH.H < 0 Then cLCH.H += 1
        End If

        cLCH.H *= 360
        Return cLCH
    End Function
    ''' <summary>
    ''' Converting RGB values Luv format
    ''' </summary>
    ''' <param name="Red">Red</param>
    ''' <param name="Green">Green</param>
    ''' <param name="Blue">Blue</param>
    ''' <returns>Luv</returns>
    ''' <remarks>Return</remarks>
    Public Function RGBtoLuv(ByVal Red As Integer, ByVal Green As Integer, ByVal Blue As Integer) As Functions.Luv
        Dim cXYZ As Functions.XYZ
        Dim uWhite, vWhite As Double
        Dim cLuv As Functions.Luv
        cXYZ = Functions.RGBtoXYZ(Red, Green, Blue)
        ' For black the denominator is 0, so u and v come out NaN.
        Dim ucap As Double = 4 * cXYZ.X / (cXYZ.X + 15 * cXYZ.Y + 3 * cXYZ.Z)
        Dim vcap As Double = 9 * cXYZ.Y / (cXYZ.X + 15 * cXYZ.Y + 3 * cXYZ.Z)
        Dim L As Double = cXYZ.Y / 100

        ' This uses the same threshold and linear segment as RGBtoLab, so L here matches the Lab
        ' L.
        If L > 0.008856 Then
            L = L ^ (1 / 3)
        Else
            L = 7.787 * L + 16 / 116
        End If

        ' ucap and vcap of the white point that RGBtoLab divides by, so white gives u and v of
        ' about 0.
        uWhite = 4 * 95.047 / (95.047 + 15 * 100 + 3 * 108.883)
        vWhite = 9 * 100 / (95.047 + 15 * 100 + 3 * 108.883)

        cLuv.L = 116.0 * L - 16
        cLuv.u = 13 * cLuv.L * (ucap - uWhite)
        cLuv.v = 13 * cLuv.L * (vcap - vWhite)
        Return cLuv
    End Function
    ''' <summary>
    ''' Converting RGB values into YUV format
    ''' </summary>
    ''' <param name="Red">Red</param>
    ''' <param name="Green">Green</param>
    ''' <param name="Blue">Blue</param>
    ''' <returns>YUV</returns>
    ''' <remarks>Return</remarks>
    Public Function RGBtoYUV(ByVal Red As Integer, ByVal Green As Integer, ByVal Blue As Integer) As Functions.YUV
        RGBtoYUV.Y = Red * 0.299 + Green * 0.587 + Blue * 0.114
        ' For any gray the U and V coefficients sum to about 0, so the +128 puts both near 128,
        ' the middle of the byte range.
        RGBtoYUV.U = Red * -0.169 + Green * -0.332 + Blue * 0.5 + 128
        RGBtoYUV.V = Red * 0.5 + Green * -0.419 + Blue * -0.0813 + 128
    End Function
    ''' <summary>
    ''' Converting RGB values into YIQ format.
    ''' </summary>
    ''' <param name="Red">Red</param>
    ''' <param name="Green">Green</param>
    ''' <param name="Blue">Blue</param>
    ''' <returns>YIQ</returns>
    ''' <remarks>Return</remarks>
    Public Function RGBtoYIQ(ByVal Red As Integer, ByVal Green As Integer, ByVal Blue As Integer) As Functions.YIQ
        RGBtoYIQ.Y = Red * 0.299 + Green * 0.587 + Blue * 0.114
        RGBtoYIQ.I = Red * 0.596 + Green * -0.275 + Blue * -0.321
        RGBtoYIQ.Q = Red * 0.212 + Green * -0.523 + Blue * 0.311
    End Function
    ''' <summary>
    ''' Converting RGB values into YCC(Kodak PhotoYCC) format
    ''' </summary>
    ''' <param name="Red">Red</param>
    ''' <param name="Green">Green</param>
    ''' <param name="Blue">Blue</param>
    ''' <returns>YCC</returns>
    ''' <remarks>Return</remarks>
    Public Function RGBtoYCC(ByVal Red As Integer, ByVal Green As Integer, ByVal Blue As Integer) As Functions.YCC
        RGBtoYCC.Y = 0.299 * Red + 0.587 * Green + 0.114 * Blue
        ' 0.886 is 1 - 0.114 and 0.701 is 1 - 0.299, so C1 = Blue - Y and C2 = Red - Y.
        RGBtoYCC.C1 = -0.299 * Red - 0.587 * Green + 0.886 * Blue
        RGBtoYCC.C2 = 0.701 * Red - 0.587 * Green - 0.114 * Blue
    End Function
    ''' <summary>
    ''' Converting RGB values into YES format
    ''' </summary>
    ''' <param name="Red">Red</param>
    ''' <param name="Green">Green</param>
    ''' <param name="Blue">Blue</param>
    ''' <returns>YES</returns>
    ''' <remarks>Return</remarks>
    Public Function RGBtoYES(ByVal Red As Integer, ByVal Green As Integer, ByVal Blue As Integer) As Functions.YES
        Dim cXYZ As Functions.XYZ
        cXYZ = Functions.RGBtoXYZ(Red, Green, Blue)
        RGBtoYES.Y = (0 * cXYZ.X) + (1 * cXYZ.Y) + (0 * cXYZ.Z)
        RGBtoYES.E = (-2.019 * cXYZ.X) + (1.743 * cXYZ.Y) + (-0.246 * cXYZ.Z)
        RGBtoYES.S = (0.423 * cXYZ.X) + (0.227 * cXYZ.Y) + (-0.831 * cXYZ.Z)
    End Function
    ''' <summary>
    ''' Converting RGB Values into YPbPr format
    ''' </summary>
    ''' <param name="Red">Red</param>
    ''' <param name="Green">Green</param>
    ''' <param name="Blue">Blue</param>
    ''' <returns>YPbPR</returns>
    ''' <remarks>Return</remarks>
    Public Function RGBtoYPbPr(ByVal Red As Integer, ByVal Green As Integer, ByVal Blue As Integer) As Functions.YPbPr
        ' The Y weights sum to 1 and each color row sums to 0, so white gives Y 255 and grays give
        ' Pb = Pr = 0. No offset is added, so Pb and Pr are signed.
        RGBtoYPbPr.Y = 0.2122 * Red + 0.7013 * Green + 0.0865 * Blue
        RGBtoYPbPr.Pb = -0.1162 * Red - 0.3838 * Green + 0.5 * Blue
        RGBtoYPbPr.Pr = 0.5 * Red - 0.4451 * Green + -0.0549 * Blue
    End Function
    ''' <summary>
    ''' Converting RGB values into YCbCr format
    ''' </summary>
    ''' <param name="Red">Red</param>
    ''' <param name="Green">Green</param>
    ''' <param name="Blue">Blue</param>
    ''' <returns>YCbCr</returns>
    ''' <remarks>Return</remarks>
    Public Function RGBtoYCbCr(ByVal Red As Integer, ByVal Green As Integer, ByVal Blue As Integer) As Functions.YCbCr
        RGBtoYCbCr.Y = 0.299 * Red + 0.587 * Green + 0.114 * Blue
        ' Dividing by 2 × (1 - the channel's Y weight) bounds Cb and Cr to ±127.5, so pure blue
        ' gives Cb 127.5. No offset is added, so both are signed.
        RGBtoYCbCr.Cb = (Blue - RGBtoYCbCr.Y) / (2 * (1 - 0.114))
        RGBtoYCbCr.Cr = (Red - RGBtoYCbCr.Y) / (2 * (1 - 0.299))
    End Function
    ''' <summary>
    ''' Converting RGB values into LMS format
    ''' </summary>
    ''' <param name="Red">Red</param>
    ''' <param name="Green">Green</param>
    ''' <param name="Blue">Blue</param>
    ''' <returns>LMS</returns>
    ''' <remarks>Return</remarks>
    Public Function RGBtoLMS(ByVal Red As Integer, ByVal Green As Integer, ByVal Blue As Integer) As Functions.LMS
        Dim r2 As Double = Red / 255 * 100
        Dim g2 As Double = Green / 255 * 100
        Dim b2 As Double = Blue / 255 * 100
        RGBtoLMS.L = (0.3811 * r2) + (0.5783 * g2) + (0.0402 * b2)
        RGBtoLMS.M = (0.1967 * r2) + (1.7244 * g2) + (0.0782 * b2)
        RGBtoLMS.S = (0.0241 * r2) + (0.1288 * g2) + (0.8444 * b2)
    End Function
#End Region
#Region "Other Color Model To RGB Functions"
    ''' <summary>
    ''' Converting HSB values into RGB format.
    ''' </summary>
    ''' <param name="cHSB">HSB</param>
    ''' <returns>RGB</returns>
    ''' <remarks></remarks>
    Public Function HSBtoRGB(ByVal cHSB As HSB) As Functions.RGB
        Dim vR, vG, vB, h, s, b, f As Double

        ' HSB stores hue in degrees and S and B in percent, and each becomes a 0–1 fraction here.
        h = cHSB.H / 360
        b = cHSB.B / 100
        s = cHSB.S / 100

        ' vR, vG and vB are still 0 here, so any HSB with B 0 gives RGB(0, 0, 0) whatever H and S
        ' are.
        If b = 0 Then
            ' If the brightness equals 0 then everything's black
            HSBtoRGB.R = vR * 255
            HSBtoRGB.G = vG * 255
            HSBtoRGB.B = vB * 255
        Else

            If s = 0 Then
                ' If the saturation equals zero then everything is a shade of gray.
                HSBtoRGB.R = b * 255
                HSBtoRGB.G = b * 255
                HSBtoRGB.B = b * 255
            Else

                ' Hue is split into six 60-degree sectors. Case Is tests run in order, so each
                ' sector covers from the previous bound up to this one. H = 360 falls to Case Else
                ' with f = 1/6 and gives the same red as H = 0. Example: H 30, S 100, B 100 gives
                ' vR 1, vB 0, vG 0.5, so RGB(255, 128, 0).
                Select Case h

                    Case Is < 1 / 6
                        ' Red is the dominant color

                        f = h
                        vR = b
                        vB = b * (1 - s)
                        vG = vB + (b - vB) * f * 6

                    Case Is < 1 / 3
                        ' Green is the dominant color

                        f = h - 1 / 6
                        vG = b
                        vB = b * (1 - s)
                        vR = vG - (b - vB) * f * 6

                    Case Is < 1 / 2
                        ' Green is the dominant color

                        f = h - 1 / 3
                        vG = b
                        vR = b * (1 - s)
                        vB = vR + (b - vR) * f * 6

                    Case Is < 2 / 3
                        ' Blue is the dominant color

                        f = h - 1 / 2
                        vB = b
                        vR = b * (1 - s)
                        vG = vB - (b - vR) * f * 6

                    Case Is < 5 / 6
                        '  Blue is the dominant color

                        f = h - 2 / 3
                        vB = b
                        vG = b * (1 - s)
                        vR = vG + (b - vG) * f * 6

                    Case Else
                        ' Red is the dominant color

                        f = h - 5 / 6
                        vR = b
                        vG = b * (1 - s)
                        vB = vR - (b - vG) * f * 6
                End Select

                ' The fractions go back to 0–255 and are rounded into Integer fields.
                HSBtoRGB.R = vR * 255
                HSBtoRGB.G = vG * 255
                HSBtoRGB.B = vB * 255
            End If
        End If
    End Function
    ''' <summary>
    ''' Converting HSL values into RGB Format
    ''' </summary>
    ''' <param name="cHSL">HSL Values</param>
    ''' <returns>RGB</returns>
    ''' <remarks>Return</remarks>
    Public Function HSLtoRGB(ByVal cHSL As HSL) As Functions.RGB
        Dim vR, vG, vB, h, s, L, vMax, vMin, cR, cG, cB As Double

        ' HSL uses 0–240 for all three parts, matching RGBtoHSL.
        h = cHSL.H / 240
        L = cHSL.L / 240
        s = cHSL.S / 240

        If s = 0 Then
            ' If the saturation equals zero then everything is a shade of gray.
            HSLtoRGB.R = L * 255
            HSLtoRGB.G = L * 255
            HSLtoRGB.B = L * 255

        Else

            ' vMax and vMin are the highest and lowest channel values for this lightness, and vMin
            ' = 2L - vMax keeps their average at L. Example: H 0, S 240, L 120 gives vMax 1, vMin
            ' 0 and RGB(255, 0, 0).
            If L < 1 / 2 Then vMax = L * (1 + s)
            If L >= 1 / 2 Then vMax = L + s - L * s

            vMin = 2 * L - vMax
            ' Red reads the hue a third ahead and blue a third behind, each wrapped back into
            ' 0..1, so all three channels share the one ramp below.
            vR = h + 1 / 3

            If vR < 0 Then vR += 1
            If vR > 1 Then vR -= 1

            vB = h - 1 / 3

            If vB < 0 Then vB += 1
            If vB > 1 Then vB -= 1

            vG = h

            If vG < 0 Then vG += 1
            If vG > 1 Then vG -= 1

            ' The ramp rises over the first sixth, stays at vMax up to one half, falls until two
            ' thirds, then stays at vMin. The green and blue blocks repeat it and must change
            ' together.
            If 6 * vR < 1 Then
                cR = vMin + (vMax - vMin) * 6 * vR

            ElseIf 2 * vR < 1 Then
                cR = vMax

            ElseIf 3 * vR < 2 Then
                cR = vMin + (vMax - vMin) * (2 / 3 - vR) * 6

            Else
                cR = vMin
            End If

            If 6 * vG < 1 Then
                cG = vMin + (vMax - vMin) * 6 * vG

            ElseIf 2 * vG < 1 Then
                cG = vMax

            ElseIf 3 * vG < 2 Then
                cG = vMin + (vMax - vMin) * (2 / 3 - vG) * 6

            Else
                cG = vMin
            End If

            If 6 * vB < 1 Then
                cB = vMin + (vMax - vMin) * 6 * vB

            ElseIf 2 * vB < 1 Then
                cB = vMax

            ElseIf 3 * vB < 2 Then
                cB = vMin + (vMax - vMin) * (2 / 3 - vB) * 6

            Else
                cB = vMin
            End If

            HSLtoRGB.R = cR * 255
            HSLtoRGB.G = cG * 255
            HSLtoRGB.B = cB * 255
        End If

    End Function
    ''' <summary>
    ''' Converting values under the IDDevicecontext into RGB format
    ''' </summary>
    ''' <param name="cID">Device ID</param>
    ''' <returns>RGB</returns>
    ''' <remarks>Return</remarks>
    Public Function IDtoRGB(ByVal cID As Integer) As Functions.RGB
        IDtoRGB.R = cID And &HFF
        IDtoRGB.G = ((cID And &HFF00) / 256)
        IDtoRGB.B = ((cID And &HFF0000) / 65536)
    End Function
    ''' <summary>
    ''' Converting Values from system palette index to RGB component
    ''' </summary>
    ''' <param name="Ind">Index</param>
    ''' <returns>RGB</returns>
    ''' <remarks>Return</remarks>
    Public Function IndextoRGB(ByVal Ind As Integer) As Functions.RGB
        ' FromArgb(Integer) reads alpha, red, green and blue bytes from high to low, and the alpha
        ' is dropped.
        Dim Color As Color = Color.FromArgb(Ind)
        IndextoRGB.R = Color.R
        IndextoRGB.G = Color.G
        IndextoRGB.B = Color.B
    End Function
    ''' <summary>
    ''' Converting RGB values under RGB format into System Device ID
    ''' </summary>
    ''' <param name="cRGB">RGB</param>
    ''' <returns>device ID</returns>
    ''' <remarks>Return</remarks>
    Public Function RGBtoID(ByVal cRGB As Functions.RGB) As Integer
        ' ToWin32 gives R + G*256 + B*65536, the layout that GetPixel returns and IDtoRGB reads.
        RGBtoID = ColorTranslator.ToWin32(Color.FromArgb(cRGB.R, cRGB.G, cRGB.B))
    End Function
#End Region
#Region "Other Color Model Structures"
    Public Structure YCbCr
        Dim Y As Double
        Dim Cb As Double
        Dim Cr As Double
    End Structure
    Public Structure LCH
        Dim L As Double
        Dim C As Double
        Dim H As Double
    End Structure
    Public Structure RGB
        Dim R As Integer
        Dim G As Integer
        Dim B As Integer
    End Structure
    ''' <summary>
    ''' H is in degrees 0–360 and S and B are in percent 0–100, all as whole numbers.
    ''' </summary>
    Public Structure HSB
        Dim H As Integer
        Dim S As Integer
        Dim B As Integer
    End Structure
    ''' <summary>
    ''' Each part is on a 0–240 scale.
    ''' </summary>
    Public Structure HSL
        Dim H As Integer
        Dim S As Integer
        Dim L As Integer
    End Structure
    Public Structure CMYK
        Dim C As Integer
        Dim M As Integer
        Dim Y As Integer
        Dim K As Integer
    End Structure
    Public Structure Yxy
        Dim YY As Double
        Dim x As Double
        Dim y As Double
    End Structure
    Public Structure YCC
        Dim Y As Double
        Dim C1 As Double
        Dim C2 As Double
    End Structure
#Region "Coordinate System Structures"
    Public Structure CMY
        Dim C As Integer
        Dim M As Integer
        Dim Y As Integer
    End Structure
    Public Structure LMS
        Dim L As Double
        Dim M As Double
        Dim S As Double
    End Structure
    Public Structure XYZ
        Dim X As Double
        Dim Y As Double
        Dim Z As Double
    End Structure
    Public Structure Lab
        Dim L As Double
        Dim A As Double
        Dim B As Double
    End Structure
    Public Structure Luv
        Dim L As Double
        Dim u As Double
        Dim v As Double
    End Structure
    Public Structure YUV
        Dim Y As Double
        Dim U As Double
        Dim V As Double
    End Structure
    Public Structure YIQ
        Dim Y As Double
        Dim I As Double
        Dim Q As Double
    End Structure
    Public Structure YES
        Dim Y As Double
        Dim E As Double
        Dim S As Double
    End Structure
    Public Structure YPbPr
        Dim Y As Double
        Dim Pb As Double
        Dim Pr As Double
    End Structure
#End Region
#End Region
End Module
