''' <summary>
''' Sampling, averaging and the zoomed preview, read off a known color on the X screen.
''' </summary>
Public Class ScreenTests

    <Fact>
    Public Sub SinglePixelShowsValuesHexFormattedAndInverted()
        Ui.WithMain(Sub(f)
                        ' The pointer is placed in the middle of the window, so only this color is
                        ' sampled.
                        Ui.Paint(New Rectangle(700, 500, 100, 100), Color.FromArgb(200, 10, 50))
                        Ui.PointAt(New Point(750, 550))
                        Assert.Equal("X: 750; Y: 550", f.lCoordinates.Text)
                        Assert.Equal({"200", "10", "50"}, {f.cR.Text, f.cG.Text, f.cB.Text})
                        ' Hex has no zero padding: 10 shows as "A".
                        Assert.Equal({"(C8)", "(A)", "(32)"}, {f.cRh.Text, f.cGh.Text, f.cBh.Text})
                        Assert.Equal(Color.FromArgb(200, 10, 50).ToArgb, f.cc.BackColor.ToArgb)
                        ' 200 + 10*256 + 50*65536 = 3279560, in the default OLE format.
                        Assert.Equal(CStr(200 + 10 * 256 + 50 * 65536), f.ccv.Text)
                        ' Inversion: 255-200=55, 255-10=245, 255-50=205.
                        Assert.Equal({"55", "245", "205"}, {f.aR.Text, f.aG.Text, f.aB.Text})
                        Assert.Equal(CStr(55 + 245 * 256 + 205 * 65536), f.acv.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub AverageOf3x3OverTwoColors()
        Ui.WithMain(Sub(f)
                        ' Columns 600 to 649 are black, the rest (90, 180, 240): the 3x3 around
                        ' x = 650 holds 3 black pixels and 6 colored ones.
                        Ui.Paint(New Rectangle(600, 400, 100, 100), Color.FromArgb(90, 180, 240), 50, Color.Black)
                        ' Index 1 averages the 3x3 square around the pointer.
                        f.cbCapture.SelectedIndex = 1
                        Ui.PointAt(New Point(650, 450))
                        ' Six colored pixels and three black ones over nine: 6*90/9 = 60, 6*180/9
                        ' = 120, 6*240/9 = 160.
                        Assert.Equal(Color.FromArgb(60, 120, 160), Ui.Shown(f))
                    End Sub)
    End Sub

    <Fact>
    Public Sub AverageAtTheScreenCornerCountsOffScreenPixelsAsBlack()
        Ui.WithMain(Sub(f)
                        ' Right and Bottom lie one past the last pixel, so the painted square
                        ' fills the screen's bottom-right corner.
                        Dim corner As Rectangle = Screen.PrimaryScreen.Bounds
                        Ui.Paint(New Rectangle(corner.Right - 50, corner.Bottom - 50, 50, 50), Color.FromArgb(225, 90, 180))
                        f.cbCapture.SelectedIndex = 1
                        Ui.PointAt(New Point(corner.Right - 1, corner.Bottom - 1))
                        ' 4 of the 9 pixels are on the screen: 225 * 4 / 9 = 100, 90 * 4 / 9 = 40.
                        Assert.Equal(Color.FromArgb(100, 40, 80), Ui.Shown(f))
                    End Sub)
    End Sub

    <Fact>
    Public Sub ZoomedPreviewShowsTheColorUnderThePointer()
        Ui.WithMain(Sub(f)
                        Ui.Paint(New Rectangle(700, 500, 100, 100), Color.FromArgb(30, 160, 90))
                        Ui.PointAt(New Point(750, 550))
                        ' Away from the marker, which crosses the middle third.
                        Dim at As Point = f.cP.PointToScreen(New Point(f.cP.ClientSize.Width \ 4, f.cP.ClientSize.Height \ 4))
                        Using shot As New Bitmap(1, 1)
                            Using g As Graphics = Graphics.FromImage(shot)
                                g.CopyFromScreen(at, Point.Empty, New Size(1, 1))
                            End Using
                            ' The preview shows the sampled color, enlarged.
                            Assert.Equal(Color.FromArgb(30, 160, 90).ToArgb, shot.GetPixel(0, 0).ToArgb)
                        End Using
                    End Sub)
    End Sub

End Class
