''' <summary>
''' Checks the start: frmMain's timer stays off while the register dialog is shown, and once OK
''' closes it the main window is visible, in free mode, with sampling running.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartShowsRegisterDialogFirstThenSamplesInFreeMode()
        Ui.Run(Sub()
                   Dim timerWhileShown As Boolean = True
                   Dim f As frmMain = Ui.StartMain(whileRegisterShown:=Sub(starting) timerWhileShown = starting.Timer1.Enabled)
                   Try
                       Assert.False(timerWhileShown)
                       Assert.False(Main.vfrmRegister.Visible)
                       Assert.True(f.Visible)
                       Assert.True(f.cModeFree.Checked)
                       Assert.True(f.Timer1.Enabled)
                   Finally
                       f.Close()
                   End Try
               End Sub)
    End Sub

End Class
