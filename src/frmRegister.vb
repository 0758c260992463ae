Partial Public Class frmRegister

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub bOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOK.Click
        ' Hide rather than Close keeps this instance alive so Help > Register... can show it again.
        ' Enter and Esc also land here, since bOK is both AcceptButton and CancelButton.
        Me.Hide()
    End Sub
    Private Sub bRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bRegister.Click
        System.Diagnostics.Process.Start("http://www.valmelor.com/Store/sworder.asp?id=10&ref=st010")
    End Sub
End Class
