Partial Class frmOptions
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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ep As System.Windows.Forms.ErrorProvider
    Friend WithEvents hp As System.Windows.Forms.HelpProvider
    Friend WithEvents bOK As System.Windows.Forms.Button
    Friend WithEvents bCancel As System.Windows.Forms.Button
    Friend WithEvents tRefresh As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tDecimal As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tSeparator As System.Windows.Forms.TextBox
    Friend WithEvents cbVarNames As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbNameSeparator As System.Windows.Forms.ComboBox
    Friend WithEvents cbSpaces As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.tRefresh = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ep = New System.Windows.Forms.ErrorProvider
        Me.hp = New System.Windows.Forms.HelpProvider
        Me.tDecimal = New System.Windows.Forms.TextBox
        Me.tSeparator = New System.Windows.Forms.TextBox
        Me.cbVarNames = New System.Windows.Forms.CheckBox
        Me.cmbNameSeparator = New System.Windows.Forms.ComboBox
        Me.cbSpaces = New System.Windows.Forms.CheckBox
        Me.bOK = New System.Windows.Forms.Button
        Me.bCancel = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tRefresh)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(256, 56)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "General Options"
        '
        'tRefresh
        '
        Me.hp.SetHelpString(Me.tRefresh, "This determines how often the color values are recalculated. Small values may slo" & _
                "w down performance.")
        Me.tRefresh.Location = New System.Drawing.Point(136, 24)
        Me.tRefresh.Name = "tRefresh"
        Me.hp.SetShowHelp(Me.tRefresh, True)
        Me.tRefresh.Size = New System.Drawing.Size(48, 20)
        Me.tRefresh.TabIndex = 1
        Me.tRefresh.Text = "75"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Timer refresh rate (ms):"
        '
        'ep
        '
        Me.ep.ContainerControl = Me
        '
        'hp
        '
        '
        'tDecimal
        '
        Me.hp.SetHelpString(Me.tDecimal, "Indicate precision of values for various color spaces.")
        Me.tDecimal.Location = New System.Drawing.Point(136, 16)
        Me.tDecimal.Name = "tDecimal"
        Me.hp.SetShowHelp(Me.tDecimal, True)
        Me.tDecimal.Size = New System.Drawing.Size(48, 20)
        Me.tDecimal.TabIndex = 1
        Me.tDecimal.Text = "0"
        '
        'tSeparator
        '
        Me.hp.SetHelpString(Me.tSeparator, "The character(s) that will separate color components, i.e. if you enter "";"", an" & _
                " RGB color may look like this ""132;32;111""")
        Me.tSeparator.Location = New System.Drawing.Point(136, 48)
        Me.tSeparator.Name = "tSeparator"
        Me.hp.SetShowHelp(Me.tSeparator, True)
        Me.tSeparator.Size = New System.Drawing.Size(48, 20)
        Me.tSeparator.TabIndex = 3
        Me.tSeparator.Text = ";"
        '
        'cbVarNames
        '
        Me.cbVarNames.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.hp.SetHelpString(Me.cbVarNames, "Check to see short versions of color component names before color component value" & _
                "s, i.e. you will see ""R = 234; G..."" instead of ""234; ...""")
        Me.cbVarNames.Location = New System.Drawing.Point(8, 96)
        Me.cbVarNames.Name = "cbVarNames"
        Me.hp.SetShowHelp(Me.cbVarNames, True)
        Me.cbVarNames.Size = New System.Drawing.Size(240, 16)
        Me.cbVarNames.TabIndex = 4
        Me.cbVarNames.Text = "Include component names before values"
        '
        'cmbNameSeparator
        '
        Me.hp.SetHelpString(Me.cmbNameSeparator, "This is used as a separator between color component name and it's value, i.e. if y" & _
                "ou enter "":"", you will see ""R: 234; G...""")
        Me.cmbNameSeparator.Items.AddRange(New Object() {"=", ":", "-"})
        Me.cmbNameSeparator.Location = New System.Drawing.Point(192, 112)
        Me.cmbNameSeparator.Name = "cmbNameSeparator"
        Me.hp.SetShowHelp(Me.cmbNameSeparator, True)
        Me.cmbNameSeparator.Size = New System.Drawing.Size(56, 21)
        Me.cmbNameSeparator.TabIndex = 6
        Me.cmbNameSeparator.Text = "="
        '
        'cbSpaces
        '
        Me.cbSpaces.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.hp.SetHelpString(Me.cbSpaces, "Check to insert spaces after color component separators and in front and after co" & _
                "mponent name/value separators, so that you will see ""R = 234; G..."" instead of """ & _
                "R=234;G...""")
        Me.cbSpaces.Location = New System.Drawing.Point(8, 72)
        Me.cbSpaces.Name = "cbSpaces"
        Me.hp.SetShowHelp(Me.cbSpaces, True)
        Me.cbSpaces.Size = New System.Drawing.Size(240, 16)
        Me.cbSpaces.TabIndex = 7
        Me.cbSpaces.Text = "Insert spaces to improve readability"
        '
        'bOK
        '
        Me.bOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.bOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bOK.Location = New System.Drawing.Point(112, 224)
        Me.bOK.Name = "bOK"
        Me.bOK.Size = New System.Drawing.Size(72, 24)
        Me.bOK.TabIndex = 1
        Me.bOK.Text = "&OK"
        '
        'bCancel
        '
        Me.bCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bCancel.Location = New System.Drawing.Point(192, 224)
        Me.bCancel.Name = "bCancel"
        Me.bCancel.Size = New System.Drawing.Size(72, 24)
        Me.bCancel.TabIndex = 2
        Me.bCancel.Text = "&Cancel"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbSpaces)
        Me.GroupBox2.Controls.Add(Me.cmbNameSeparator)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.cbVarNames)
        Me.GroupBox2.Controls.Add(Me.tSeparator)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.tDecimal)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(8, 72)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(256, 144)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Format (Please register to enable these options!)"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(192, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Component name / value separator:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Values separator:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Decimal places (0-4):"
        '
        'frmOptions
        '
        Me.AcceptButton = Me.bOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.bCancel
        Me.ClientSize = New System.Drawing.Size(274, 256)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.bCancel)
        Me.Controls.Add(Me.bOK)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
