''' <summary>
''' Moves settings between shared fields on Main and this form's controls. Each activation copies
''' the fields into the controls, and OK writes them back, saves them and hides the form.
''' </summary>
Public Class frmOptions

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Options_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    Private Sub Options_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        tSeparator.Text = Main.voValSep
        cmbNameSeparator.Text = Main.voEqualSep
        ' Any non-empty voSpace checks the box, but OK writes back only a single space or an empty
        ' string.
        If Main.voSpace.Length > 0 Then
            cbSpaces.Checked = True
        Else
            cbSpaces.Checked = False
        End If
        cbVarNames.Checked = Main.voCompNames
        tDecimal.Text = Main.voDecimal
        tRefresh.Text = Main.voTimer
    End Sub

    Private Sub bOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOK.Click
        Main.voValSep = tSeparator.Text
        Main.voEqualSep = cmbNameSeparator.Text
        If cbSpaces.Checked Then
            Main.voSpace = " "
        Else
            Main.voSpace = ""
        End If
        Main.voCompNames = cbVarNames.Checked
        Main.voDecimal = tDecimal.Text
        Main.voTimer = tRefresh.Text
        Main.SaveOptions()
        ' Hiding keeps the instance, and the next activation reloads the controls from Main.
        Me.Hide()
    End Sub
End Class
