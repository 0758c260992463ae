<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on one long-lived UI thread, since Main's dialogs are made once and answer only
''' on the thread that made them, and starts frmMain as the program starts it.
''' </summary>
Friend Module Ui

    Private host As Control
    Private ReadOnly painted As New List(Of Form)

    Public Sub Run(ByVal body As Action)
        If host Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            Dim t As New Thread(Sub()
                                    host = New Control
                                    host.CreateControl()
                                    ready.Set()
                                    Application.Run()
                                End Sub)
            t.SetApartmentState(ApartmentState.STA)
            t.IsBackground = True
            t.Start()
            ready.WaitOne()
        End If
        Dim failure As Exception = Nothing
        host.Invoke(New MethodInvoker(Sub()
                                          Try
                                              body()
                                          Catch ex As Exception
                                              failure = ex
                                          End Try
                                      End Sub))
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Runs act once the modal dialog is up, as a user acting on it would.
    ''' </summary>
    Public Sub WhenShown(ByVal dialog As Form, ByVal act As Action)
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               If Not dialog.Visible Then Return
                               t.Stop()
                               act()
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Shows frmMain as the start does, and closes the register dialog with its OK button, after
    ''' whileRegisterShown. The options start at the Options dialog's values; with clean, the
    ''' registry is empty too.
    ''' </summary>
    Public Function StartMain(Optional ByVal clean As Boolean = True, Optional ByVal whileRegisterShown As Action(Of frmMain) = Nothing) As frmMain
        If clean Then Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("SOFTWARE\Valmelor", False)
        ' As a new run of the program has them.
        Main.voValSep = ";" : Main.voEqualSep = "=" : Main.voSpace = ""
        Main.voCompNames = False : Main.voDecimal = 0 : Main.voTimer = 75
        Main.dtHTML = New DataTable
        Main.dtExtHTML = New DataTable
        Dim f As New frmMain
        WhenShown(Main.vfrmRegister, Sub()
                                         If whileRegisterShown IsNot Nothing Then whileRegisterShown(f)
                                         Main.vfrmRegister.AcceptButton.PerformClick()
                                     End Sub)
        f.Show()
        Pump(100)
        Return f
    End Function

    ''' <summary>
    ''' Runs body on a started frmMain, then closes it and the windows that Paint opened.
    ''' </summary>
    Public Sub WithMain(ByVal body As Action(Of frmMain), Optional ByVal clean As Boolean = True)
        Run(Sub()
                Dim f As frmMain = StartMain(clean)
                Try
                    body(f)
                Finally
                    f.Close()
                    For Each spot As Form In painted
                        spot.Close()
                    Next
                    painted.Clear()
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' Runs body with openbox as the window manager, as on a desktop, and stops openbox after it.
    ''' </summary>
    Public Sub WithWindowManager(ByVal body As Action)
        Dim wm As Process = Process.Start("openbox", "--sm-disable")
        Try
            Pump(1000)
            body()
        Finally
            wm.Kill()
            wm.WaitForExit()
        End Try
    End Sub

    Public Sub Pump(ByVal ms As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(ms)
        While Date.Now < until
            Application.DoEvents()
            Thread.Sleep(5)
        End While
    End Sub

    ''' <summary>
    ''' A window of one color, with a strip of a second color on its left, away from frmMain.
    ''' </summary>
    Public Function Paint(ByVal bounds As Rectangle, ByVal back As Color, Optional ByVal leftWidth As Integer = 0, Optional ByVal left As Color = Nothing) As Form
        Dim f As New Form With {.FormBorderStyle = FormBorderStyle.None, .StartPosition = FormStartPosition.Manual,
                                .Bounds = bounds, .BackColor = back, .ShowInTaskbar = False, .TopMost = True}
        If leftWidth > 0 Then f.Controls.Add(New Panel With {.Dock = DockStyle.Left, .Width = leftWidth, .BackColor = left})
        f.Show()
        f.Bounds = bounds
        painted.Add(f)
        Pump(200)
        Return f
    End Function

    ''' <summary>
    ''' Puts the pointer on p and lets the timer sample it.
    ''' </summary>
    Public Sub PointAt(ByVal p As Point)
        Cursor.Position = p
        Pump(400)
    End Sub

    Public Function Shown(ByVal f As frmMain) As Color
        Return Color.FromArgb(CInt(f.cR.Text), CInt(f.cG.Text), CInt(f.cB.Text))
    End Function

End Module
