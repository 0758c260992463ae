' An about dialog that, on load, fills three labels with the product version, the operating system
' version and the .NET runtime version. Its other handlers hand links, a bundled license file and
' a prefilled e-mail to the shell. The OK button hides the form rather than closing it.
Partial Public Class frmAbout

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Each version label joins the four parts of a Version with dots, so OS Major 10, Minor 0,
    ''' Build 19045 and Revision 0 shows as "OS: 10.0.19045.0".
    ''' </summary>
    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set name and version
        lVersion.Text = "Valmelor Color Picker Pro Shareware (" + Application.ProductVersion + ")"

        ' Set OS
        lOS.Text = "OS: " & Environment.OSVersion.Version.Major & "." & Environment.OSVersion.Version.Minor & "." & Environment.OSVersion.Version.Build & "." & Environment.OSVersion.Version.Revision

        ' Set .NET version
        lNET.Text = ".NET: " & Environment.Version.Major & "." & Environment.Version.Minor & "." & Environment.Version.Build & "." & Environment.Version.Revision
    End Sub

    Private Sub bOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOK.Click
        ' Hiding leaves the instance undisposed, so the same form can be shown again.
        Me.Hide()
    End Sub
    Private Sub lEULA_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lEULA.LinkClicked
        ' The license path is the startup folder plus a backslash and the file name, opened by
        ' whatever program the shell associates with .txt files.
        System.Diagnostics.Process.Start(Windows.Forms.Application.StartupPath + "\license.txt")
    End Sub
    Private Sub bUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bUpdate.Click
        ' Process.Start passes the URL to the shell, which opens it in the default browser.
        System.Diagnostics.Process.Start("http://www.valmelor.com/Store/sworder.asp?id=10&ref=st010")
    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.valmelor.com/Products/ColorPicker/default.asp?ref=st010")
    End Sub
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start("http://www.valmelor.com/Feedback/bugreport.asp?ref=st010")
    End Sub
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        ' The mailto body reuses the same dotted OS and runtime version strings as the Load
        ' handler.
        System.Diagnostics.Process.Start("mailto:support@valmelor.com?Subject=Support Request&Body=OS Version: " & Environment.OSVersion.Version.Major & "." & Environment.OSVersion.Version.Minor & "." & Environment.OSVersion.Version.Build & "." & Environment.OSVersion.Version.Revision & "; .NET Framework Version: " & Environment.Version.Major & "." & Environment.Version.Minor & "." & Environment.Version.Build & "." & Environment.Version.Revision)
    End Sub
End Class
