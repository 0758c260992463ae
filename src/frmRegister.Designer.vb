Partial Public Class frmRegister
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents lMessage As System.Windows.Forms.Label
    Friend WithEvents bRegister As System.Windows.Forms.Button
    Friend WithEvents bOK As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lMessage = New System.Windows.Forms.Label
        Me.bRegister = New System.Windows.Forms.Button
        Me.bOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lMessage
        '
        Me.lMessage.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lMessage.Location = New System.Drawing.Point(8, 8)
        Me.lMessage.Name = "lMessage"
        Me.lMessage.Size = New System.Drawing.Size(264, 64)
        Me.lMessage.TabIndex = 2
        Me.lMessage.Text = "This copy of Color Picker Pro is unregistered. Registering unlocks the locked colo" & _
        "r formats, the derived colors other than Inversion and the format options."
        '
        'bRegister
        '
        Me.bRegister.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bRegister.Location = New System.Drawing.Point(88, 80)
        Me.bRegister.Name = "bRegister"
        Me.bRegister.Size = New System.Drawing.Size(88, 24)
        Me.bRegister.TabIndex = 1
        Me.bRegister.Text = "&Register"
        '
        'bOK
        '
        Me.bOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bOK.Location = New System.Drawing.Point(184, 80)
        Me.bOK.Name = "bOK"
        Me.bOK.Size = New System.Drawing.Size(88, 24)
        Me.bOK.TabIndex = 0
        Me.bOK.Text = "&OK"
        '
        'frmRegister
        '
        Me.AcceptButton = Me.bOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.bOK
        Me.ClientSize = New System.Drawing.Size(280, 112)
        Me.Controls.Add(Me.bOK)
        Me.Controls.Add(Me.bRegister)
        Me.Controls.Add(Me.lMessage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegister"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Register Color Picker Pro"
        Me.ResumeLayout(False)

    End Sub

End Class
