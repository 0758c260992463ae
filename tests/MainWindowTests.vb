''' <summary>
''' The jobs of the main window and its dialogs, behind the register dialog as the start shows it.
''' </summary>
Public Class MainWindowTests

    ''' <summary>
    ''' Written out here because Main keeps its options key private, so the tests can set and read
    ''' the same registry values the program does.
    ''' </summary>
    Private Const SettingsKey As String = "SOFTWARE\Valmelor\Color Picker Pro\1\Settings\"
    Private Const OptionsKey As String = "SOFTWARE\Valmelor\Color Picker Pro\1\Options\"

    ''' <summary>
    ''' Samples (200, 100, 50), then stops sampling in drag mode and moves the pointer off it.
    ''' </summary>
    Private Shared Sub HoldSample(ByVal f As frmMain)
        ' The pointer lands in the middle of this 100 by 100 window, so even a 3x3 average would
        ' see only (200, 100, 50).
        Ui.Paint(New Rectangle(700, 500, 100, 100), Color.FromArgb(200, 100, 50))
        Ui.PointAt(New Point(750, 550))
        ' Drag mode stops the timer sampling, so the values shown so far stay put.
        f.cModeDrag.PerformClick()
        ' Moving away proves that later assertions read the held color, not a fresh sample.
        Ui.PointAt(New Point(1000, 900))
    End Sub

    <Fact>
    Public Sub FormatChangeReformatsTheHeldColor()
        Ui.WithMain(Sub(f)
                        HoldSample(f)
                        ' Index 2 writes the three decimal components joined by voValSep, with no
                        ' names and no padding.
                        f.cmb1.SelectedIndex = 2
                        Assert.Equal("200;100;50", f.ccv.Text)
                        ' The second box shows the inversion, each component taken from 255:
                        ' 255-200=55, 255-100=155, 255-50=205.
                        Assert.Equal("55;155;205", f.acv.Text)

                        ' The options are read each time a format is applied, so these take effect
                        ' on the next index change without reopening anything.
                        Main.voCompNames = True
                        Main.voSpace = " "
                        Main.voDecimal = 2
                        f.cmb1.SelectedIndex = 3
                        ' Index 3 gives percentages of 255 with voDecimal places: 200/255 = 78.43,
                        ' 100/255 = 39.22, 50/255 = 19.61. Each is named with voEqualSep and has
                        ' voSpace after voValSep.
                        Assert.Equal("R=78.43%; G=39.22%; B=19.61%", f.ccv.Text)
                        f.cmb1.SelectedIndex = 2
                        ' Names and spacing still apply, but voDecimal does not, since the decimal
                        ' components are whole numbers.
                        Assert.Equal("R=200; G=100; B=50", f.ccv.Text)

                        f.cmb1.SelectedIndex = 4
                        ' Index 4 shows "Register!" in both boxes instead of a value.
                        Assert.Equal("Register!", f.ccv.Text)
                        Assert.Equal("Register!", f.acv.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub DerivedColorOtherThanInversionShowsRegisterPanel()
        Ui.WithMain(Sub(f)
                        HoldSample(f)
                        ' Any derived color but index 0, the inversion, brings up pReg.
                        f.cbAC.SelectedIndex = 1
                        Assert.True(f.pReg.Visible)
                        f.cbAC.SelectedIndex = 0
                        Assert.False(f.pReg.Visible)
                        Assert.Equal({"55", "155", "205"}, {f.aR.Text, f.aG.Text, f.aB.Text})
                        ' Hex is uppercase in parentheses: 55 = 37, 155 = 9B, 205 = CD.
                        Assert.Equal({"(37)", "(9B)", "(CD)"}, {f.aRh.Text, f.aGh.Text, f.aBh.Text})
                    End Sub)
    End Sub

    <Fact>
    Public Sub CopyButtonsPutTheValuesOnTheClipboard()
        Ui.WithMain(Sub(f)
                        HoldSample(f)
                        f.bcp1.PerformClick()
                        ' The default format packs red, green and blue as R + G*256 + B*65536: 200
                        ' + 25600 + 3276800 = 3302600.
                        Assert.Equal(CStr(200 + 100 * 256 + 50 * 65536), Clipboard.GetText())
                        f.bcp2.PerformClick()
                        ' The inversion packs the same way: 55 + 39680 + 13434880 = 13474615.
                        Assert.Equal(CStr(55 + 155 * 256 + 205 * 65536), Clipboard.GetText())
                    End Sub)
    End Sub

    <Fact>
    Public Sub StayOnTopSetsAndClearsTopMost()
        Ui.WithMain(Sub(f)
                        ' A clean start leaves the box checked, so clearing it first makes both
                        ' directions raise the change.
                        f.cbOnTop.Checked = False
                        Assert.False(f.TopMost)
                        f.cbOnTop.Checked = True
                        Assert.True(f.TopMost)
                    End Sub)
    End Sub

    <Fact>
    Public Sub DragModeSamplesOnlyWhileDraggingThePicker()
        Ui.WithMain(Sub(f)
                        ' OnMouseMove and OnMouseUp are protected on Control, so reflection raises
                        ' them on pb as a drag over the picker would.
                        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                        ' The left button is held, at (5, 5) inside pb.
                        Dim press As New MouseEventArgs(MouseButtons.Left, 0, 5, 5, 0)
                        Ui.Paint(New Rectangle(700, 500, 100, 100), Color.FromArgb(20, 40, 60))
                        f.cModeDrag.PerformClick()
                        Assert.True(f.lDrag.Visible)
                        Ui.PointAt(New Point(750, 550))
                        ' In drag mode, with no press on pb, the new pointer position is not
                        ' sampled.
                        Assert.NotEqual("X: 750; Y: 550", f.lCoordinates.Text)

                        ' A move with the left button down starts the drag, and sampling follows
                        ' the pointer again.
                        GetType(Control).GetMethod("OnMouseMove", flags).Invoke(f.pb, {press})
                        Ui.PointAt(New Point(750, 550))
                        Assert.Equal(Color.FromArgb(20, 40, 60), Ui.Shown(f))

                        ' Releasing ends the drag, so the coordinates stay at the last sample even
                        ' after the pointer moves.
                        GetType(Control).GetMethod("OnMouseUp", flags).Invoke(f.pb, {press})
                        Ui.PointAt(New Point(1000, 900))
                        Assert.Equal("X: 750; Y: 550", f.lCoordinates.Text)

                        ' Free mode hides lDrag and goes back to sampling on every timer tick.
                        f.cModeFree.PerformClick()
                        Assert.False(f.lDrag.Visible)
                        Ui.PointAt(New Point(1000, 900))
                        Assert.Equal("X: 1000; Y: 900", f.lCoordinates.Text)

                        ' In free mode a mouse-up on pb does not stop sampling.
                        GetType(Control).GetMethod("OnMouseUp", flags).Invoke(f.pb, {press})
                        Ui.PointAt(New Point(750, 550))
                        Assert.Equal("X: 750; Y: 550", f.lCoordinates.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub ZoomLabelFollowsTheTrackBar()
        Ui.WithMain(Sub(f)
                        ' A clean registry gives zoom 5.
                        Assert.Equal("x5", f.lzoom.Text)
                        f.zoom.Value = 8
                        Assert.Equal("x8", f.lzoom.Text)
                    End Sub)
    End Sub

    ''' <summary>
    ''' Goes through Capture > Options... as a user does, with real clicks and keys (xdotool) and
    ''' openbox as the window manager, from a second thread while the UI thread runs the dialogs:
    ''' the second showing must really be on the screen.
    ''' </summary>
    <Fact>
    Public Sub OptionsOkStoresAndCancelDrops()
        Ui.WithMain(Sub(f)
                        Dim o As frmOptions = Main.vfrmOptions
                        ' These start at values the asserts reject, so a step that never runs
                        ' makes the test fail.
                        Dim formatEnabled As Boolean = True
                        Dim shownAgain As Boolean = False
                        Dim refreshShownAgain As String = Nothing
                        ' Output is read to the end before waiting, so xdotool can't block on a
                        ' full pipe. The pause lets the UI catch up. For a search, exit code 0
                        ' means a window matched.
                        Dim xdotool As Func(Of String, Boolean) = Function(args)
                                                                      Dim p As Process = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
                                                                      p.StandardOutput.ReadToEnd()
                                                                      p.WaitForExit()
                                                                      Thread.Sleep(800)
                                                                      Return p.ExitCode = 0
                                                                  End Function
                        Dim openOptions As Func(Of Boolean) = Function()
                                                                  ' The first click goes to the main window's menu
                                                                  ' bar, and the second, lower down, to the Options...
                                                                  ' item.
                                                                  xdotool("search --onlyvisible --name """ & f.Text & """ mousemove --window %1 20 10 click 1")
                                                                  xdotool("search --onlyvisible --name """ & f.Text & """ mousemove --window %1 40 50 click 1")
                                                                  ' True only if a visible window titled exactly
                                                                  ' "Options" is up.
                                                                  Return xdotool("search --onlyvisible --name ^Options$")
                                                              End Function
                        Dim user As New Thread(Sub()
                                                   openOptions()
                                                   ' Controls belong to the UI thread, so their state
                                                   ' is read through Invoke. The test expects GroupBox2
                                                   ' to be disabled.
                                                   f.Invoke(New MethodInvoker(Sub() formatEnabled = o.GroupBox2.Enabled))
                                                   xdotool("type 120")
                                                   ' The OK button is found by its text, including the
                                                   ' mnemonic ampersand.
                                                   xdotool("search --onlyvisible --name ^&OK$ mousemove --window %1 10 10 click 1")
                                                   ' The same frmOptions instance is shown again, since
                                                   ' it was hidden, not closed.
                                                   shownAgain = openOptions()
                                                   ' Reading 120 here shows that the reopened dialog
                                                   ' loads the value OK stored.
                                                   f.Invoke(New MethodInvoker(Sub() refreshShownAgain = o.tRefresh.Text))
                                                   xdotool("type 300")
                                                   ' Escape cancels, so 300 must be dropped; the
                                                   ' asserts on voTimer check this.
                                                   xdotool("key Escape")
                                                   ' Without it on the screen, Escape can't reach it: close it as Cancel does.
                                                   If Not shownAgain Then f.Invoke(New MethodInvoker(Sub() o.DialogResult = DialogResult.Cancel))
                                               End Sub)
                        ' The UI thread keeps pumping messages until the user thread finishes, so
                        ' the modal dialogs get drawn and receive the input.
                        Ui.WithWindowManager(Sub()
                                                 user.Start()
                                                 While user.IsAlive
                                                     Ui.Pump(50)
                                                 End While
                                             End Sub)
                        Assert.False(formatEnabled)
                        Assert.True(shownAgain)
                        Assert.Equal("120", refreshShownAgain)
                        Assert.Equal(120, Main.voTimer)
                        Assert.Equal(";", Main.voValSep)
                        ' OK also writes the options to the registry, not just to Main's fields.
                        Assert.Equal("120", Main.GetKeyValue(OptionsKey, "Timer", False))
                        ' Once the dialog closes, the main window is enabled and sampling runs
                        ' again.
                        Assert.True(f.Enabled)
                        Assert.True(f.Timer1.Enabled)
                    End Sub)
    End Sub

    <Fact>
    Public Sub ClosingSavesAndNextStartRestores()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   f.zoom.Value = 8
                   f.cbCapture.SelectedIndex = 2
                   f.cbAC.SelectedIndex = 3
                   f.cmb1.SelectedIndex = 3
                   f.cbOnTop.Checked = False
                   f.Location = New Point(150, 120)
                   f.cModeDrag.PerformClick()
                   ' voTimer is saved on close together with the form's own settings.
                   Main.voTimer = 40
                   ' Closing writes the settings that the second start reads back.
                   f.Close()
               End Sub)
        ' clean:=False keeps the registry from the first run.
        Ui.WithMain(Sub(f)
                        Assert.Equal("x8", f.lzoom.Text)
                        Assert.Equal(2, f.cbCapture.SelectedIndex)
                        Assert.Equal(3, f.cbAC.SelectedIndex)
                        Assert.Equal(3, f.cmb1.SelectedIndex)
                        Assert.False(f.TopMost)
                        Assert.Equal(New Point(150, 120), f.Location)
                        Assert.True(f.lDrag.Visible)
                        ' Drag mode is restored, so the timer starts off, and its interval comes
                        ' from the saved voTimer.
                        Assert.False(f.Timer1.Enabled)
                        Assert.Equal(40, f.Timer1.Interval)
                    End Sub, clean:=False)
    End Sub

    <Fact>
    Public Sub MissingSettingsKeepTheDefaults()
        Ui.Run(Sub()
                   ' Only these three values exist afterwards; every other setting is missing.
                   Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("SOFTWARE\Valmelor", False)
                   Main.SetKeyValue(SettingsKey, "Zoom", "3")
                   Main.SetKeyValue(SettingsKey, "LeftPos", "0")
                   Main.SetKeyValue(SettingsKey, "TopPos", "0")
               End Sub)
        Ui.WithMain(Sub(f)
                        Assert.Equal("x3", f.lzoom.Text)
                        Assert.Equal(0, f.cbCapture.SelectedIndex)
                        Assert.Equal("Numerical (OLE)", f.cmb1.Text)
                        Assert.True(f.TopMost)
                        ' Both positions stored as 0 still do not place the window at (0, 0).
                        Assert.NotEqual(Point.Empty, f.Location)
                        Assert.True(f.Timer1.Enabled)
                        Assert.Equal(75, f.Timer1.Interval)
                    End Sub, clean:=False)
    End Sub

    <Fact>
    Public Sub AboutFillsInVersionOsAndNet()
        Ui.WithMain(Sub(f)
                        Dim a As frmAbout = Main.vfrmAbout
                        Dim lines As String() = Nothing
                        ' PerformClick on the menu item returns only after the modal dialog
                        ' closes, so the dialog is read and closed from a timer set up beforehand.
                        Ui.WhenShown(a, Sub()
                                            lines = {a.lVersion.Text, a.lOS.Text, a.lNET.Text}
                                            a.AcceptButton.PerformClick()
                                        End Sub)
                        f.MenuItem11.PerformClick()
                        Assert.Matches("^Valmelor Color Picker Pro Shareware \(\d+(\.\d+)+\)$", lines(0))
                        ' Version.ToString(4) gives all four parts of the version.
                        Assert.Equal("OS: " & Environment.OSVersion.Version.ToString(4), lines(1))
                        Assert.Equal(".NET: " & Environment.Version.ToString(4), lines(2))
                    End Sub)
    End Sub

    <Fact>
    Public Sub HelpRegisterShowsTheDialogAgainAndPausesSampling()
        Ui.WithMain(Sub(f)
                        Dim timerWhileShown As Boolean = True
                        Ui.WhenShown(Main.vfrmRegister, Sub()
                                                            timerWhileShown = f.Timer1.Enabled
                                                            Main.vfrmRegister.AcceptButton.PerformClick()
                                                        End Sub)
                        f.MenuItem26.PerformClick()
                        ' Sampling is paused while the register dialog is shown and resumes once
                        ' it closes.
                        Assert.False(timerWhileShown)
                        Assert.True(f.Timer1.Enabled)
                    End Sub)
    End Sub

    ''' <summary>
    ''' Minimizing and restoring need a window manager, and Mono raises Resize on a restore only
    ''' when the window manager restores the window, as it does for a user: so openbox runs for
    ''' this test, and xdotool asks it, as a user would.
    ''' </summary>
    <Fact>
    Public Sub MinimizingPausesAndRestoringResumesInFreeMode()
        Ui.WithMain(Sub(f)
                        Dim ask As Action(Of String) = Sub(verb)
                                                           ' Resize must come from the window manager, so the
                                                           ' pause lets those events be handled before the
                                                           ' asserts.
                                                           Process.Start("xdotool", "search --name """ & f.Text & """ " & verb).WaitForExit()
                                                           Ui.Pump(800)
                                                       End Sub
                        Ui.WithWindowManager(Sub()
                                                 ask("windowminimize")
                                                 ' Minimizing stops sampling.
                                                 Assert.False(f.Timer1.Enabled)
                                                 ask("windowactivate")
                                                 Assert.True(f.Timer1.Enabled)

                                                 f.cModeDrag.PerformClick()
                                                 ask("windowminimize")
                                                 ask("windowactivate")
                                                 ' Restoring resumes sampling only in free mode; in
                                                 ' drag mode the timer stays off.
                                                 Assert.False(f.Timer1.Enabled)
                                             End Sub)
                    End Sub)
    End Sub

End Class
