Partial Public Class frmAbout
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
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lVersion As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lUsername As System.Windows.Forms.Label
    Friend WithEvents lProductID As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents bOK As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lEULA As System.Windows.Forms.LinkLabel
    Friend WithEvents bUpdate As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lNET As System.Windows.Forms.Label
    Friend WithEvents lOS As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAbout))
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.lVersion = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lProductID = New System.Windows.Forms.Label
        Me.lUsername = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.bUpdate = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.bOK = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.lEULA = New System.Windows.Forms.LinkLabel
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lNET = New System.Windows.Forms.Label
        Me.lOS = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(280, 144)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(72, 72)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'lVersion
        '
        Me.lVersion.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lVersion.Location = New System.Drawing.Point(8, 8)
        Me.lVersion.Name = "lVersion"
        Me.lVersion.Size = New System.Drawing.Size(360, 16)
        Me.lVersion.TabIndex = 2
        Me.lVersion.Text = "Name and Version"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(360, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Copyright © 2001-2004 Valmelor Company. All rights reserved."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lProductID)
        Me.GroupBox1.Controls.Add(Me.lUsername)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(8, 56)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(176, 72)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "This product is licensed to:"
        '
        'lProductID
        '
        Me.lProductID.Location = New System.Drawing.Point(8, 48)
        Me.lProductID.Name = "lProductID"
        Me.lProductID.Size = New System.Drawing.Size(136, 16)
        Me.lProductID.TabIndex = 2
        Me.lProductID.Text = "Product ID: 010"
        '
        'lUsername
        '
        Me.lUsername.Location = New System.Drawing.Point(8, 24)
        Me.lUsername.Name = "lUsername"
        Me.lUsername.Size = New System.Drawing.Size(136, 16)
        Me.lUsername.TabIndex = 0
        Me.lUsername.Text = "Unregistered User"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.bUpdate)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.bOK)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(-8, 232)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(512, 144)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        '
        'bUpdate
        '
        Me.bUpdate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bUpdate.Location = New System.Drawing.Point(280, 48)
        Me.bUpdate.Name = "bUpdate"
        Me.bUpdate.Size = New System.Drawing.Size(88, 24)
        Me.bUpdate.TabIndex = 15
        Me.bUpdate.Text = "&Register"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(8, 24)
        Me.Label5.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(370, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 24)
        Me.Label4.TabIndex = 12
        '
        'bOK
        '
        Me.bOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bOK.Location = New System.Drawing.Point(280, 16)
        Me.bOK.Name = "bOK"
        Me.bOK.Size = New System.Drawing.Size(88, 24)
        Me.bOK.TabIndex = 11
        Me.bOK.Text = "&OK"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(256, 96)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Warning: This computer program is protected by copyright law and international tr" & _
        "eaties. Unauthorized reproduction or distribution of this program, or any portio" & _
        "n of it, may result in severe civil and criminal penalties, and will be prosecute" & _
        "d to the maximum extent possible under the law."
        '
        'lEULA
        '
        Me.lEULA.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lEULA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lEULA.Location = New System.Drawing.Point(8, 136)
        Me.lEULA.Name = "lEULA"
        Me.lEULA.Size = New System.Drawing.Size(248, 16)
        Me.lEULA.TabIndex = 10
        Me.lEULA.TabStop = True
        Me.lEULA.Text = "View the End-User License Agreement"
        Me.lEULA.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.Blue
        Me.LinkLabel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel1.Location = New System.Drawing.Point(8, 160)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(248, 16)
        Me.LinkLabel1.TabIndex = 11
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Visit Product's Website"
        Me.LinkLabel1.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'LinkLabel2
        '
        Me.LinkLabel2.ActiveLinkColor = System.Drawing.Color.Blue
        Me.LinkLabel2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel2.Location = New System.Drawing.Point(8, 184)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(248, 16)
        Me.LinkLabel2.TabIndex = 12
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Submit a Bug Report"
        Me.LinkLabel2.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'LinkLabel3
        '
        Me.LinkLabel3.ActiveLinkColor = System.Drawing.Color.Blue
        Me.LinkLabel3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel3.Location = New System.Drawing.Point(8, 208)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(248, 16)
        Me.LinkLabel3.TabIndex = 13
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Request Support"
        Me.LinkLabel3.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lNET)
        Me.GroupBox3.Controls.Add(Me.lOS)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.Location = New System.Drawing.Point(192, 56)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(176, 72)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Versions:"
        '
        'lNET
        '
        Me.lNET.Location = New System.Drawing.Point(8, 48)
        Me.lNET.Name = "lNET"
        Me.lNET.Size = New System.Drawing.Size(152, 16)
        Me.lNET.TabIndex = 2
        Me.lNET.Text = "Product ID: 010"
        '
        'lOS
        '
        Me.lOS.Location = New System.Drawing.Point(8, 24)
        Me.lOS.Name = "lOS"
        Me.lOS.Size = New System.Drawing.Size(152, 16)
        Me.lOS.TabIndex = 0
        Me.lOS.Text = "Registered User"
        '
        'frmAbout
        '
        Me.AcceptButton = Me.bOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.bOK
        Me.ClientSize = New System.Drawing.Size(375, 334)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.LinkLabel3)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.lEULA)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lVersion)
        Me.Controls.Add(Me.PictureBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About Color Picker Pro"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
