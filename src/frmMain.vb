' Samples screen colours under the mouse cursor and shows them as numbers, swatches and formatted
' text, together with a colour derived from the sample. Each Timer1 tick first calls GetDcColor,
' which reads one pixel or an averaged block, fills the current-colour controls, stores vcCol and
' then calls CalcDerivedColor to refresh vaCol. It then calls GetDcPic, which copies the screen
' around the cursor into two preview panels, and DrawGraphics marks the sampled area on them. The
' stored vcCol and vaCol let the format and derived-colour handlers redraw text without a new
' sample, once vLoaded allows it. Free mode samples continuously, while drag mode samples only
' while the left button is held on pb. Modal dialogs pause the timer around their display, and
' settings go to the registry through GetKeyValue and SetKeyValue.
#Region " Compilation Options "

Option Explicit On
Option Strict On

#End Region

#Region " Imports "

Imports System.Resources
Imports Microsoft.Win32

#End Region

#Region " Color Picker Pro "

#Region " frmMain "

Public Class frmMain

#Region " Variables - Constants "

    ''' <summary>
    ''' Drawing surface for the magnified preview panel cP. It is created once in frmMain_Load, and
    ''' DrawGraphics draws the sampling marker through it after each blit.
    ''' </summary>
    Private cpg As Graphics
    ''' <summary>
    ''' Drawing surface for the unmagnified panel aP, created and used in the same way as cpg.
    ''' </summary>
    Private apg As Graphics
    ''' <summary>
    ''' Last sampled colour, written on each tick by GetDcColor. The format and derived-colour
    ''' handlers reuse it, so they can rebuild their text without reading the screen again.
    ''' </summary>
    Private vcCol As Functions.RGB
    ''' <summary>
    ''' Last derived colour, written by CalcDerivedColor.
    ''' </summary>
    Private vaCol As Functions.RGB
    ''' <summary>
    ''' Stays False until frmMain_Load completes. The combo box handlers check it.
    ''' </summary>
    Private vLoaded As Boolean = False

#End Region

#Region " New "

    Public Sub New()

        MyBase.New()

        InitializeComponent()

    End Sub

#End Region

    Private Sub cbOnTop_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbOnTop.CheckedChanged

        Me.TopMost = Me.cbOnTop.Checked

    End Sub

    ''' <summary>
    ''' Sampling runs first and the previews are painted second. GetDcColor and GetDcPic each read
    ''' the cursor position on their own, so the two can differ slightly if the mouse moves between
    ''' the calls.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Me.GetDcColor()
        Me.GetDcPic()

    End Sub

    ''' <summary>
    ''' Copies the screen around the cursor into both preview panels. It takes device contexts for
    ''' the whole screen (GetDC(0)) and for each panel on every call, and releases them at the end.
    ''' The returned value is StretchBlt's result for the magnified copy only.
    ''' </summary>
    Public Function GetDcPic() As Double
        Dim iDC As Integer = GetDC(0)
        Dim R As Double
        Dim mPos As POINTAPI
        Dim iDCc As Integer
        Dim iDCa As Integer

        GetCursorPos(mPos)

        iDCc = GetDC(CInt(cP.Handle.ToInt64))
        iDCa = GetDC(CInt(aP.Handle.ToInt64))

        ' The destination is zoom times the panel size, and the source is offset by half the panel
        ' divided by zoom, so the cursor's pixel lands at the panel centre. With cP 120 wide and
        ' zoom 4, the source starts 15 pixels left of the cursor, and the visible 120 pixels show
        ' 30 screen pixels, each 4 wide.
        R = StretchBlt(iDCc, 0, 0, cP.Width * zoom.Value, cP.Height * zoom.Value, iDC, CInt(mPos.X - cP.Width / 2 / zoom.Value), CInt(mPos.Y - cP.Height / 2 / zoom.Value), cP.Width, cP.Height, SRCCOPY)
        ' Same copy at a 1:1 scale, centred on the cursor.
        StretchBlt(iDCa, 0, 0, aP.Width, aP.Height, iDC, CInt(mPos.X - aP.Width / 2), CInt(mPos.Y - aP.Height / 2), aP.Width, aP.Height, SRCCOPY)

        ' The marker is drawn after both blits so it sits on top of the fresh image. If it were
        ' drawn before them, the copies would paint over it.
        DrawGraphics()

        ReleaseDC(CInt(cP.Handle.ToInt64), iDCc)
        ReleaseDC(CInt(aP.Handle.ToInt64), iDCa)
        ReleaseDC(0, iDC)

        Return R

    End Function

    ''' <summary>
    ''' Overlays a marker showing what is being sampled. With capture index 0 it draws a crosshair
    ''' over the middle third of each panel. For a panel 120 wide, the horizontal stroke runs from
    ''' 40 to 80.
    ''' </summary>
    Public Sub DrawGraphics()

        Dim p As New Pen(Color.Black)

        If cbCapture.SelectedIndex = 0 Then
            cpg.DrawLine(p, CInt(2 * (cP.Width / 6)), CInt(cP.Height / 2), CInt(4 * (cP.Width / 6)), CInt(cP.Height / 2))
            cpg.DrawLine(p, CInt(cP.Width / 2), CInt(2 * (cP.Height / 6)), CInt(cP.Width / 2), CInt(4 * (cP.Height / 6)))
        Else
            ' Half the square's side is zoom × (index + 0.5), which matches the (2·index + 1)
            ' pixel block that GetAverageColor reads. With index 1 and zoom 4 the half-side is 6,
            ' so the box is 12 pixels wide: three screen pixels at four panel pixels each.
            cpg.DrawLine(p, CInt(((cP.Width / 2) - (zoom.Value * (cbCapture.SelectedIndex + 0.5)))), CInt(((cP.Height / 2) - (zoom.Value * (cbCapture.SelectedIndex + 0.5)))), CInt(((cP.Width / 2) + (zoom.Value * (cbCapture.SelectedIndex + 0.5)))), CInt(((cP.Height / 2) - (zoom.Value * (cbCapture.SelectedIndex + 0.5)))))
            cpg.DrawLine(p, CInt(((cP.Width / 2) - (zoom.Value * (cbCapture.SelectedIndex + 0.5)))), CInt(((cP.Height / 2) + (zoom.Value * (cbCapture.SelectedIndex + 0.5)))), CInt(((cP.Width / 2) + (zoom.Value * (cbCapture.SelectedIndex + 0.5)))), CInt(((cP.Height / 2) + (zoom.Value * (cbCapture.SelectedIndex + 0.5)))))
            cpg.DrawLine(p, CInt(((cP.Width / 2) - (zoom.Value * (cbCapture.SelectedIndex + 0.5)))), CInt(((cP.Height / 2) - (zoom.Value * (cbCapture.SelectedIndex + 0.5)))), CInt(((cP.Width / 2) - (zoom.Value * (cbCapture.SelectedIndex + 0.5)))), CInt(((cP.Height / 2) + (zoom.Value * (cbCapture.SelectedIndex + 0.5)))))
            cpg.DrawLine(p, CInt(((cP.Width / 2) + (zoom.Value * (cbCapture.SelectedIndex + 0.5)))), CInt(((cP.Height / 2) - (zoom.Value * (cbCapture.SelectedIndex + 0.5)))), CInt(((cP.Width / 2) + (zoom.Value * (cbCapture.SelectedIndex + 0.5)))), CInt(((cP.Height / 2) + (zoom.Value * (cbCapture.SelectedIndex + 0.5)))))
        End If

        If cbCapture.SelectedIndex = 0 Then
            apg.DrawLine(p, CInt(2 * (aP.Width / 6)), CInt(aP.Height / 2), CInt(4 * (aP.Width / 6)), CInt(aP.Height / 2))
            apg.DrawLine(p, CInt(aP.Width / 2), CInt(2 * (aP.Height / 6)), CInt(aP.Width / 2), CInt(4 * (aP.Height / 6)))
        Else
            ' On aP the scale is 1, so the half-side is just index + 0.5. With index 2 the box
            ' spans about 5 pixels, the same 5×5 block that is averaged.
            apg.DrawLine(p, CInt(((aP.Width / 2) - (1 * (cbCapture.SelectedIndex + 0.5)))), CInt(((aP.Height / 2) - (1 * (cbCapture.SelectedIndex + 0.5)))), CInt(((aP.Width / 2) + (1 * (cbCapture.SelectedIndex + 0.5)))), CInt(((aP.Height / 2) - (1 * (cbCapture.SelectedIndex + 0.5)))))
            apg.DrawLine(p, CInt(((aP.Width / 2) - (1 * (cbCapture.SelectedIndex + 0.5)))), CInt(((aP.Height / 2) + (1 * (cbCapture.SelectedIndex + 0.5)))), CInt(((aP.Width / 2) + (1 * (cbCapture.SelectedIndex + 0.5)))), CInt(((aP.Height / 2) + (1 * (cbCapture.SelectedIndex + 0.5)))))
            apg.DrawLine(p, CInt(((aP.Width / 2) - (1 * (cbCapture.SelectedIndex + 0.5)))), CInt(((aP.Height / 2) - (1 * (cbCapture.SelectedIndex + 0.5)))), CInt(((aP.Width / 2) - (1 * (cbCapture.SelectedIndex + 0.5)))), CInt(((aP.Height / 2) + (1 * (cbCapture.SelectedIndex + 0.5)))))
            apg.DrawLine(p, CInt(((aP.Width / 2) + (1 * (cbCapture.SelectedIndex + 0.5)))), CInt(((aP.Height / 2) - (1 * (cbCapture.SelectedIndex + 0.5)))), CInt(((aP.Width / 2) + (1 * (cbCapture.SelectedIndex + 0.5)))), CInt(((aP.Height / 2) + (1 * (cbCapture.SelectedIndex + 0.5)))))
        End If

        ' A new pen is made on every tick, so it is disposed here each time.
        p.Dispose()

    End Sub

    ''' <summary>
    ''' Averages a square of (2·Q + 1)² screen pixels centred on (X, Y), where Q is the capture
    ''' index. For Q = 1 that is 9 pixels from X−1..X+1 and Y−1..Y+1, and for Q = 2 it is 25 pixels.
    ''' </summary>
    Private Function GetAverageColor(ByVal HDC As Integer, ByVal X As Integer, ByVal Y As Integer) As Functions.RGB

        Dim R As Functions.RGB
        Dim tR As Integer, tG As Integer, tB As Integer
        ' Starts at −1 because it is incremented before each store. The first pixel then lands at
        ' index 0 and the last at UBound(ar).
        Dim cnt As Integer = -1
        Dim avgcol As Functions.RGB
        Dim X2 As Integer
        Dim Y2 As Integer
        Dim Q As Integer = cbCapture.SelectedIndex
        Dim tID As Integer
        ' Sized for (2Q+1)² entries, so the upper bound is that count minus one.
        Dim ar(CInt(((Q * 2 + 1) ^ 2) - 1)) As Integer

        For X2 = 1 To (Q * 2) + 1
            For Y2 = 1 To (Q * 2) + 1

                cnt += 1

                ' X2 − (1 + Q) runs from −Q to +Q, which gives offsets on both sides of the
                ' cursor.
                tID = GetPixel(HDC, (X2 - (1 + Q) + X), (Y2 - (1 + Q) + Y))

                ' GetPixel reports an unreadable point with its invalid-colour value, which is
                ' negative as an Integer. Such pixels count as black and still add to the divisor.
                If tID >= 0 Then
                    ar(cnt) = tID
                Else
                    ar(cnt) = 0
                End If

            Next Y2
        Next X2

        For I As Integer = 0 To UBound(ar)

            R = Functions.IDtoRGB(ar(I))

            tR = tR + R.R
            tG = tG + R.G
            tB = tB + R.B

        Next I

        ' Divides by the full pixel count. CInt rounds to the nearest integer, with halves going
        ' to even. For example, tR = 1150 over 9 pixels gives 127.8, which is stored as 128.
        avgcol.R = CInt((tR / (UBound(ar) + 1)))
        avgcol.G = CInt((tG / (UBound(ar) + 1)))
        avgcol.B = CInt((tB / (UBound(ar) + 1)))

        Return avgcol

    End Function

    ''' <summary>
    ''' Samples the colour under the cursor and fills every current-colour control, then updates the
    ''' derived colour and both formatted strings.
    ''' </summary>
    Public Sub GetDcColor()
        Dim tColor As Integer
        Dim R As Integer
        Dim G As Integer
        Dim B As Integer
        Dim mPos As POINTAPI
        Dim tcRGB As Functions.RGB
        Dim iDC As Integer

        iDC = GetDC(0)

        GetCursorPos(mPos)

        lCoordinates.Text = "X: " & CStr(mPos.X) & "; Y: " & CStr(mPos.Y)

        ' Index 0 reads a single pixel, and any other index averages a block through
        ' GetAverageColor.
        If cbCapture.SelectedIndex = 0 Then
            tColor = GetPixel(iDC, mPos.X, mPos.Y)
            tcRGB = Functions.IDtoRGB(tColor)
        Else
            tcRGB = GetAverageColor(iDC, mPos.X, mPos.Y)
        End If

        R = tcRGB.R
        G = tcRGB.G
        B = tcRGB.B
        ' Each swatch shows one channel alone, so a red value of 200 gives a pure-red swatch at
        ' 200.
        cRc.BackColor = Color.FromArgb(R, 0, 0)
        cGc.BackColor = Color.FromArgb(0, G, 0)
        cBc.BackColor = Color.FromArgb(0, 0, B)
        cR.Text = CStr(R)
        cG.Text = CStr(G)
        cB.Text = CStr(B)

        ' Base 16 without padding, so 10 shows as (A) and 255 as (FF).
        cRh.Text = "(" & Convert.ToString(R, 16).ToUpper & ")"
        cGh.Text = "(" & Convert.ToString(G, 16).ToUpper & ")"
        cBh.Text = "(" & Convert.ToString(B, 16).ToUpper & ")"

        vcCol = tcRGB

        cc.BackColor = Color.FromArgb(R, G, B)
        Me.ccv.Text = Me.CalcVal(tcRGB)

        ' CalcDerivedColor must run before acv is formatted, because it updates vaCol. Calling it
        ' later would format the previous tick's derived colour.
        Me.CalcDerivedColor(tcRGB)

        Me.acv.Text = Me.CalcVal(vaCol)

        ' The screen device context is held for the whole method and released last.
        ReleaseDC(0, iDC)

    End Sub

    ''' <summary>
    ''' Computes the derived colour for the mode chosen in cbAC, shows it in the a-prefixed controls
    ''' and stores it in vaCol. The mode is matched by item text, so renaming the "Inversion" item
    ''' changes which branch runs.
    ''' </summary>
    Private Sub CalcDerivedColor(ByVal cRGB As Functions.RGB)

        Dim vacRGB As Functions.RGB
        Dim aRGBC As String = cbAC.SelectedItem.ToString

        ' Only "Inversion" computes a colour in this method. Any other item just shows the pReg
        ' panel.
        If aRGBC = "Inversion" Then
            pReg.Visible = False
            vacRGB = Operations.Invert(cRGB)
        Else
            pReg.Visible = True
        End If

        aRc.BackColor = Color.FromArgb(vacRGB.R, 0, 0)
        aGc.BackColor = Color.FromArgb(0, vacRGB.G, 0)
        aBc.BackColor = Color.FromArgb(0, 0, vacRGB.B)
        aR.Text = CStr(vacRGB.R)
        aG.Text = CStr(vacRGB.G)
        aB.Text = CStr(vacRGB.B)

        aRh.Text = "(" & Convert.ToString(vacRGB.R, 16).ToUpper & ")"
        aGh.Text = "(" & Convert.ToString(vacRGB.G, 16).ToUpper & ")"
        aBh.Text = "(" & Convert.ToString(vacRGB.B, 16).ToUpper & ")"

        ac.BackColor = Color.FromArgb(vacRGB.R, vacRGB.G, vacRGB.B)

        vaCol = vacRGB

    End Sub

    ''' <summary>
    ''' Turns an RGB value into text for the notation selected in cmb1, matched by item text.
    ''' Notations that set sCompName directly return that string. The two RGB notations instead fill
    ''' numeric slots, labels and unit suffixes, and the string is assembled from them below using
    ''' the separator and decimal options.
    ''' </summary>
    Private Function CalcVal(ByVal cRGB As Functions.RGB) As String

        Dim sCompName As String = ""
        Dim s1vals As Double
        Dim s2vals As Double
        Dim s3vals As Double
        Dim s4vals As Double
        Dim iID As Integer
        Dim s11 As String
        Dim s22 As String
        Dim s33 As String
        Dim s44 As String
        Dim us1 As String
        Dim us2 As String
        Dim us3 As String
        Dim us4 As String
        Dim s1str As String
        Dim s2str As String
        Dim s3str As String
        Dim s4str As String
        Dim R As Integer
        Dim G As Integer
        Dim B As Integer

        R = cRGB.R
        G = cRGB.G
        B = cRGB.B

        iID = Functions.RGBtoID(cRGB)

        Select Case cmb1.SelectedItem.ToString
            Case "Numerical (OLE)"
                ' ToOle packs the colour as R + G·256 + B·65536. Pure red (255, 0, 0) gives 255,
                ' and pure blue gives 16711680.
                sCompName = CStr(ColorTranslator.ToOle(Color.FromArgb(R, G, B)))
            Case "Numerical (Win32)"
                ' ToWin32 uses the same packing for a plain ARGB colour like this one.
                sCompName = CStr(ColorTranslator.ToWin32(Color.FromArgb(R, G, B)))
            Case "RGB (255, 255, 255)"
                s1vals = R
                s2vals = G
                s3vals = B
                s11 = "R"
                s22 = "G"
                s33 = "B"
            Case "RGB (100%, 100%, 100%)"
                ' Scales 0–255 to 0–100. For example, 128 becomes 12800 / 255 ≈ 50.196, which is
                ' rounded below to voDecimal places.
                s1vals = (R * 100) / 255
                s2vals = (G * 100) / 255
                s3vals = (B * 100) / 255
                s11 = "R"
                s22 = "G"
                s33 = "B"
                us1 = "%"
                us2 = "%"
                us3 = "%"
            ' This notation and every one below it returns the fixed text "Register!" rather than
            ' a conversion.
            Case "HSL (240, 240, 240)"

                sCompName = "Register!"

            Case "HSB (360, 100, 100)"

                sCompName = "Register!"

            Case "CMY (255, 255, 255)"

                sCompName = "Register!"

            Case "CMYK (100%, 100%, 100%, 100%)"

                sCompName = "Register!"

            Case "CIE Lab (Observer: 2°, Illuminant: D65)"

                sCompName = "Register!"

            Case "CIE Luv (Observer: 2°, Illuminant: D65)"

                sCompName = "Register!"

            Case "LCH (100, 135, 360)"

                sCompName = "Register!"

            Case "CIE XYZ (Observer: 2°, Illuminant: D65)"

                sCompName = "Register!"

            Case "Yxy (100, 1, 1)"

                sCompName = "Register!"

            Case "YIQ (255, -152-152, -152-152)"

                sCompName = "Register!"

            Case "YUV"

                sCompName = "Register!"

            Case "YCbCr (Std. 601-1)"

                sCompName = "Register!"

            Case "YCC"

                sCompName = "Register!"

            Case "YPbPr"

                sCompName = "Register!"

            Case "YES"

                sCompName = "Register!"

            Case "Hexadecimal"

                sCompName = "Register!"

            Case "HTML"

                sCompName = "Register!"

            Case "Visual Basic"

                sCompName = "Register!"

            Case "C++"

                sCompName = "Register!"

            Case "Delphi"

                sCompName = "Register!"

            Case "Photoshop"

                sCompName = "Register!"

            Case "HTML Color Names"

                sCompName = "Register!"

            Case "Extended HTML Color Names"

                sCompName = "Register!"

        End Select

        ' Only an item whose text is exactly "Yxy" takes this path. With fewer than three
        ' decimals, it formats the second and third values with "F", which gives two decimal
        ' places, and it does not build s4str.
        If cmb1.SelectedItem.ToString = "Yxy" Then
            If voDecimal < 3 Then
                s1str = CStr(Math.Round(s1vals, voDecimal))
                s2str = Format(s2vals, "F")
                s3str = Format(s3vals, "F")
            Else
                s1str = CStr(Math.Round(s1vals, voDecimal))
                s2str = CStr(Math.Round(s2vals, voDecimal))
                s3str = CStr(Math.Round(s3vals, voDecimal))
            End If
        Else
            ' Math.Round uses round-half-to-even by default, so 2.5 at zero decimals gives 2.
            s1str = CStr(Math.Round(s1vals, voDecimal))
            s2str = CStr(Math.Round(s2vals, voDecimal))
            s3str = CStr(Math.Round(s3vals, voDecimal))
            s4str = CStr(Math.Round(s4vals, voDecimal))
        End If

        ' Reached with an empty string only when no case filled sCompName. Among the listed items,
        ' that means the two RGB notations.
        If sCompName = "" Then
            ' voCompNames adds labels. With "=" as voEqualSep, "," as voValSep and a space as
            ' voSpace, (255, 128, 0) in the 255 notation becomes "R=255, G=128, B=0"; without
            ' labels it is "255, 128, 0". A fourth part is added only when s4vals is non-zero.
            If voCompNames = True Then
                If s4vals <> 0 Then
                    sCompName = s11 & voEqualSep & s1str & us1 & voValSep & voSpace & s22 & voEqualSep & s2str & us2 & voValSep & voSpace & s33 & voEqualSep & s3str & us3 & voValSep & voSpace & s44 & voEqualSep & s4str & us4
                Else
                    sCompName = s11 & voEqualSep & s1str & us1 & voValSep & voSpace & s22 & voEqualSep & s2str & us2 & voValSep & voSpace & s33 & voEqualSep & s3str & us3
                End If
            Else
                If s4vals <> 0 Then
                    sCompName = s1str & us1 & voValSep & voSpace & s2str & us2 & voValSep & voSpace & s3str & us3 & voValSep & voSpace & s4str & us4
                Else
                    sCompName = s1str & us1 & voValSep & voSpace & s2str & us2 & voValSep & voSpace & s3str & us3
                End If
            End If
        End If

        Return sCompName

    End Function

    ''' <summary>
    ''' Handles both ValueChanged and Scroll, so the label also follows changes made in code, such
    ''' as LoadSettings setting zoom.Value.
    ''' </summary>
    Private Sub zoom_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles zoom.ValueChanged, zoom.Scroll
        lzoom.Text = "x" & CStr(zoom.Value)
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Both Graphics objects are made once from the panels and used by DrawGraphics for the
        ' life of the form.
        cpg = cP.CreateGraphics
        apg = aP.CreateGraphics

        ' Setting these indexes raises the combo handlers, which do nothing yet because vLoaded is
        ' still False.
        cbAC.SelectedIndex = 0
        cmb1.SelectedIndex = 0
        cbCapture.SelectedIndex = 0

        ' Saved choices come after the defaults, so they win.
        LoadSettings()
        LoadFiles()
        LoadOptions()

        ' LoadSettings may have enabled the timer for free mode. It is switched off here so
        ' nothing is sampled while the modal dialog below is open, and it is turned on again
        ' afterwards only in free mode.
        Timer1.Interval = voTimer
        Timer1.Enabled = False

        vfrmRegister.ShowDialog()

        If cModeDrag.Checked = False Then
            Timer1.Enabled = True
        End If

        vLoaded = True

    End Sub

    ''' <summary>
    ''' Adds Name and Value string columns to the two colour-name tables. Adding a column whose name
    ''' already exists throws, so this must run only once per table.
    ''' </summary>
    Private Sub LoadFiles()

        dtHTML.Columns.Add("Name", GetType(System.String))
        dtHTML.Columns.Add("Value", GetType(System.String))

        dtExtHTML.Columns.Add("Name", GetType(System.String))
        dtExtHTML.Columns.Add("Value", GetType(System.String))

    End Sub

    Private Sub trbOpacity_Scroll(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Makes the cm1 menu items act as a single choice: every item is unchecked, then only the
    ''' clicked one is checked.
    ''' </summary>
    Private Sub cm1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cm1Num.Click, cm1RGB.Click, cm1HSL.Click, cm1HSB.Click, cm1CMY.Click, cm1CMYK.Click, cm1Lab.Click, cm1XYZ.Click, cm1Hex.Click, cm1HTML.Click

        Dim mi As MenuItem
        For Each mi In Me.cm1.MenuItems
            mi.Checked = False
        Next mi
        mi = DirectCast(sender, MenuItem)
        mi.Checked = True

    End Sub

    ''' <summary>
    ''' In drag mode the timer stays off until the left button is held on pb, and lDrag stays
    ''' visible while this mode is active.
    ''' </summary>
    Private Sub cModeDrag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cModeDrag.Click

        lDrag.Visible = True
        cModeFree.Checked = False
        cModeDrag.Checked = True
        Timer1.Enabled = False

    End Sub

    ''' <summary>
    ''' In free mode the timer samples continuously until another mode or a dialog pauses it.
    ''' </summary>
    Private Sub cModeFree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cModeFree.Click

        lDrag.Visible = False
        cModeDrag.Checked = False
        cModeFree.Checked = True
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' TopMost is dropped so the modal dialog is not hidden behind this window, and the timer is
    ''' paused so nothing is sampled meanwhile. Afterwards TopMost follows cbOnTop again, and the
    ''' timer restarts only in free mode.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click

        Me.TopMost = False
        Timer1.Enabled = False

        vfrmOptions.ShowDialog()
        Me.TopMost = Me.cbOnTop.Checked

        If cModeDrag.Checked = False Then
            Timer1.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Reformats both stored colours in the newly chosen notation without sampling again.
    ''' </summary>
    Private Sub cmb1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb1.SelectedIndexChanged

        If vLoaded = True Then
            ccv.Text = CalcVal(vcCol)
            acv.Text = CalcVal(vaCol)
        End If

    End Sub

    ''' <summary>
    ''' Saves on a normal close. The exit menu item saves on its own because End skips this event.
    ''' </summary>
    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        SaveOptions()
        SaveSettings()

    End Sub

    ''' <summary>
    ''' Reads the Settings key that SaveSettings writes. An empty result is treated as a missing
    ''' value and keeps the control's current default. A stored value that is not numeric makes CInt
    ''' throw.
    ''' </summary>
    Private Sub LoadSettings()

        Dim iResult As String
        Dim pos As New Point

        iResult = GetKeyValue("SOFTWARE\Valmelor\Color Picker Pro\1\Settings\", "Zoom", False)
        If iResult <> "" Then zoom.Value = CInt(iResult)

        iResult = GetKeyValue("SOFTWARE\Valmelor\Color Picker Pro\1\Settings\", "Capture", False)
        If iResult <> "" Then cbCapture.SelectedIndex = CInt(iResult)

        iResult = GetKeyValue("SOFTWARE\Valmelor\Color Picker Pro\1\Settings\", "AC", False)
        If iResult <> "" Then cbAC.SelectedIndex = CInt(iResult)

        iResult = GetKeyValue("SOFTWARE\Valmelor\Color Picker Pro\1\Settings\", "Format", False)
        If iResult <> "" Then cmb1.SelectedIndex = CInt(iResult)

        iResult = GetKeyValue("SOFTWARE\Valmelor\Color Picker Pro\1\Settings\", "OnTop", False)
        ' The colon puts both statements under the single-line If, so TopMost changes only when a
        ' value was saved.
        If iResult <> "" Then cbOnTop.Checked = CBool(iResult) : Me.TopMost = cbOnTop.Checked

        iResult = GetKeyValue("SOFTWARE\Valmelor\Color Picker Pro\1\Settings\", "LeftPos", False)
        If iResult <> "" Then pos.X = CInt(iResult)
        iResult = GetKeyValue("SOFTWARE\Valmelor\Color Picker Pro\1\Settings\", "TopPos", False)
        If iResult <> "" Then pos.Y = CInt(iResult)
        ' A position of (0, 0) is read as not saved, so a window saved at the very top-left corner
        ' opens at its default location instead.
        If pos.X = 0 And pos.Y = 0 Then
        Else
            Me.Location = pos
        End If

        iResult = GetKeyValue("SOFTWARE\Valmelor\Color Picker Pro\1\Settings\", "Mode", False)
        If iResult <> "" Then
            ' A value of 0 means free mode and anything else means drag mode, matching what
            ' SaveSettings writes.
            If CInt(iResult) = 0 Then
                cModeFree.Checked = True
                cModeDrag.Checked = False
                lDrag.Visible = False
                Timer1.Enabled = True
            Else
                cModeFree.Checked = False
                cModeDrag.Checked = True
                lDrag.Visible = True
                Timer1.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Writes every value that LoadSettings reads back, all as strings. OnTop is stored as "True"
    ''' or "False", which CBool parses on load.
    ''' </summary>
    Private Sub SaveSettings()

        SetKeyValue("SOFTWARE\Valmelor\Color Picker Pro\1\Settings\", "Zoom", CStr(zoom.Value))
        SetKeyValue("SOFTWARE\Valmelor\Color Picker Pro\1\Settings\", "Capture", CStr(cbCapture.SelectedIndex))
        SetKeyValue("SOFTWARE\Valmelor\Color Picker Pro\1\Settings\", "AC", CStr(cbAC.SelectedIndex))
        SetKeyValue("SOFTWARE\Valmelor\Color Picker Pro\1\Settings\", "Format", CStr(cmb1.SelectedIndex))
        SetKeyValue("SOFTWARE\Valmelor\Color Picker Pro\1\Settings\", "OnTop", CStr(cbOnTop.Checked))
        SetKeyValue("SOFTWARE\Valmelor\Color Picker Pro\1\Settings\", "LeftPos", CStr(Me.Location.X))
        SetKeyValue("SOFTWARE\Valmelor\Color Picker Pro\1\Settings\", "TopPos", CStr(Me.Location.Y))
        Dim val As Integer
        If cModeFree.Checked = True Then
            val = 0
        Else
            val = 1
        End If
        SetKeyValue("SOFTWARE\Valmelor\Color Picker Pro\1\Settings\", "Mode", CStr(val))

    End Sub

    ''' <summary>
    ''' In drag mode this is what starts sampling: moving with the left button down over pb enables
    ''' the timer and shows a cross cursor. WinForms captures the mouse while the button is held, so
    ''' moves outside pb still arrive here.
    ''' </summary>
    Private Sub pb_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb.MouseMove

        If e.Button = Windows.Forms.MouseButtons.Left Then
            pb.Cursor = Cursors.Cross
            Timer1.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' In drag mode sampling stops here. The last colour stays on screen and in vcCol, so format
    ''' changes can still reformat it. Free mode keeps sampling.
    ''' </summary>
    Private Sub pb_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb.MouseUp

        If cModeDrag.Checked = True Then
            Timer1.Enabled = False
        End If
        pb.Cursor = Cursors.Default

    End Sub


    ''' <summary>
    ''' End stops the process at once without raising the form's Closing event, so options and
    ''' settings are saved first.
    ''' </summary>
    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click

        SaveOptions()
        SaveSettings()
        End

    End Sub

    ''' <summary>
    ''' Shows the About dialog with the same pause-and-restore steps as the options item.
    ''' </summary>
    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click

        Me.TopMost = False
        Timer1.Enabled = False

        vfrmAbout.ShowDialog()
        Me.TopMost = Me.cbOnTop.Checked

        If cModeDrag.Checked = False Then
            Timer1.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Opens a web page in the default browser through the shell.
    ''' </summary>
    Private Sub MenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem18.Click

        Process.Start("http://www.valmelor.com?ref=st010")

    End Sub

    Private Sub MenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem19.Click

        Process.Start("http://www.valmelor.com/Products/ColorPicker/default.asp?ref=st010")

    End Sub

    Private Sub MenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem21.Click

        Process.Start("http://www.valmelor.com/Products/ColorPicker/Downloads/updates.asp?ref=st010")

    End Sub

    Private Sub MenuItem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem23.Click

        Process.Start("http://www.valmelor.com/Feedback/bugreport.asp?ID=10&ref=st010")

    End Sub

    Private Sub MenuItem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem24.Click

        Process.Start("http://www.valmelor.com/Feedback/productcomment.asp?ID=10&ref=st010")

    End Sub

    Private Sub MenuItem25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem25.Click

        Process.Start("http://www.valmelor.com/Feedback/suggest.asp?ID=10&ref=st010")

    End Sub

    ''' <summary>
    ''' Starts the default mail client with a subject and a body. The body holds the OS version and
    ''' the runtime version, each as four dot-separated numbers.
    ''' </summary>
    Private Sub MenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem15.Click

        Process.Start("mailto:support@valmelor.com?Subject=Support Request&Body=OS Version: " & _
                      CStr(Environment.OSVersion.Version.Major) & "." & _
                      CStr(Environment.OSVersion.Version.Minor) & "." & _
                      CStr(Environment.OSVersion.Version.Build) & "." & _
                      CStr(Environment.OSVersion.Version.Revision) & "; .NET Framework Version: " & _
                      CStr(Environment.Version.Major) & "." & _
                      CStr(Environment.Version.Minor) & "." & _
                      CStr(Environment.Version.Build) & "." & _
                      CStr(Environment.Version.Revision))

    End Sub

    ''' <summary>
    ''' The help file is looked up next to the executable. This item opens one topic, while
    ''' MenuItem8 opens the whole file and MenuItem12 opens its index.
    ''' </summary>
    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click

        Help.ShowHelp(Me, Application.StartupPath() & "\colorpicker.chm", HelpNavigator.Topic, "ContactSupport.htm")

    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click

        Help.ShowHelp(Me, Application.StartupPath() & "\colorpicker.chm", HelpNavigator.Topic, "OrderInfo.htm")

    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click

        Help.ShowHelp(Me, Application.StartupPath() & "\colorpicker.chm")

    End Sub

    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click

        Help.ShowHelpIndex(Me, Application.StartupPath() & "\colorpicker.chm")

    End Sub

    ''' <summary>
    ''' Recomputes the derived colour from vcCol before formatting it. CalcDerivedColor is what
    ''' refreshes vaCol.
    ''' </summary>
    Private Sub cbAC_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAC.SelectedIndexChanged

        If vLoaded = True Then
            CalcDerivedColor(vcCol)
            acv.Text = CalcVal(vaCol)
        End If

    End Sub

    ''' <summary>
    ''' Copies the text exactly as shown, so it is in whatever notation was last selected.
    ''' </summary>
    Private Sub bcp1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bcp1.Click

        Clipboard.SetDataObject(Me.ccv.Text)

    End Sub

    Private Sub bcp2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bcp2.Click

        Clipboard.SetDataObject(Me.acv.Text)

    End Sub

    ''' <summary>
    ''' Public, so the registration dialog can also be shown from outside the form, with the same
    ''' pause and restore of TopMost and the timer.
    ''' </summary>
    Public Sub Register()
        Me.TopMost = False
        Timer1.Enabled = False

        vfrmRegister.ShowDialog()
        Me.TopMost = Me.cbOnTop.Checked

        If cModeDrag.Checked = False Then
            Timer1.Enabled = True
        End If
    End Sub

    Private Sub MenuItem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem26.Click

        Register()

    End Sub

    ''' <summary>
    ''' Both link labels open the same order page.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked

        Process.Start("http://www.valmelor.com/Store/sworder.asp?id=10&ref=st010")

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        Process.Start("http://www.valmelor.com/Store/sworder.asp?id=10&ref=st010")

    End Sub

    ''' <summary>
    ''' Sampling is paused while the window is minimised. On restore it resumes only in free mode;
    ''' in drag mode it waits for the next drag on pb.
    ''' </summary>
    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        If Me.WindowState = FormWindowState.Minimized Then
            Timer1.Enabled = False
        Else
            If cModeDrag.Checked = False Then
                Timer1.Enabled = True
            End If
        End If

    End Sub
End Class

#End Region
#End Region
