Partial Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#Region " Components "

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cP As System.Windows.Forms.PictureBox
    Friend WithEvents aP As System.Windows.Forms.PictureBox
    Friend WithEvents zoom As System.Windows.Forms.TrackBar
    Friend WithEvents lzoom As System.Windows.Forms.Label
    Friend WithEvents cm1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents cRc As System.Windows.Forms.PictureBox
    Friend WithEvents cm1Num As System.Windows.Forms.MenuItem
    Friend WithEvents cBc As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents cm1RGB As System.Windows.Forms.MenuItem
    Friend WithEvents pReg As System.Windows.Forms.Panel
    Friend WithEvents MenuItem27 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem26 As System.Windows.Forms.MenuItem
    Friend WithEvents aRh As System.Windows.Forms.Label
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents aGh As System.Windows.Forms.Label
    Friend WithEvents aBh As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents cBh As System.Windows.Forms.Label
    Friend WithEvents cGh As System.Windows.Forms.Label
    Friend WithEvents cRh As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cm1Hex As System.Windows.Forms.MenuItem
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents bcp2 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents bcp1 As System.Windows.Forms.Button
    Friend WithEvents MenuItem25 As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem23 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem22 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cm1HTML As System.Windows.Forms.MenuItem
    Friend WithEvents cm1HSL As System.Windows.Forms.MenuItem
    Friend WithEvents pb As System.Windows.Forms.PictureBox
    Friend WithEvents cm1XYZ As System.Windows.Forms.MenuItem
    Friend WithEvents cm1CMY As System.Windows.Forms.MenuItem
    Friend WithEvents cm1CMYK As System.Windows.Forms.MenuItem
    Friend WithEvents cGc As System.Windows.Forms.PictureBox
    Friend WithEvents cm1HSB As System.Windows.Forms.MenuItem
    Friend WithEvents cm1Lab As System.Windows.Forms.MenuItem
    Friend WithEvents lCoordinates As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents cMode As System.Windows.Forms.MenuItem
    Friend WithEvents cModeFree As System.Windows.Forms.MenuItem
    Friend WithEvents cModeDrag As System.Windows.Forms.MenuItem
    Friend WithEvents lDrag As System.Windows.Forms.Panel
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents cbOnTop As System.Windows.Forms.CheckBox
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents aRc As System.Windows.Forms.PictureBox
    Friend WithEvents aGc As System.Windows.Forms.PictureBox
    Friend WithEvents aBc As System.Windows.Forms.PictureBox
    Friend WithEvents ac As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ccv As System.Windows.Forms.TextBox
    Friend WithEvents cbCapture As System.Windows.Forms.ComboBox
    Friend WithEvents acv As System.Windows.Forms.TextBox
    Friend WithEvents cbAC As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cR As System.Windows.Forms.Label
    Friend WithEvents aR As System.Windows.Forms.Label
    Friend WithEvents aG As System.Windows.Forms.Label
    Friend WithEvents cc As System.Windows.Forms.PictureBox
    Friend WithEvents aB As System.Windows.Forms.Label
    Friend WithEvents cB As System.Windows.Forms.Label
    Friend WithEvents cG As System.Windows.Forms.Label
    Friend WithEvents cmb1 As System.Windows.Forms.ComboBox
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
#End Region

#Region " Dispose "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing Then

            If Not components Is Nothing Then

                components.Dispose()

            End If

        End If

        MyBase.Dispose(disposing)

    End Sub

#End Region

    ' Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lzoom = New System.Windows.Forms.Label
        Me.aP = New System.Windows.Forms.PictureBox
        Me.zoom = New System.Windows.Forms.TrackBar
        Me.cP = New System.Windows.Forms.PictureBox
        Me.cm1 = New System.Windows.Forms.ContextMenu
        Me.cm1Num = New System.Windows.Forms.MenuItem
        Me.cm1RGB = New System.Windows.Forms.MenuItem
        Me.cm1HSL = New System.Windows.Forms.MenuItem
        Me.cm1HSB = New System.Windows.Forms.MenuItem
        Me.cm1CMY = New System.Windows.Forms.MenuItem
        Me.cm1CMYK = New System.Windows.Forms.MenuItem
        Me.cm1Lab = New System.Windows.Forms.MenuItem
        Me.cm1XYZ = New System.Windows.Forms.MenuItem
        Me.cm1Hex = New System.Windows.Forms.MenuItem
        Me.cm1HTML = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.cbOnTop = New System.Windows.Forms.CheckBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lCoordinates = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.cMode = New System.Windows.Forms.MenuItem
        Me.cModeFree = New System.Windows.Forms.MenuItem
        Me.cModeDrag = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.MenuItem22 = New System.Windows.Forms.MenuItem
        Me.MenuItem23 = New System.Windows.Forms.MenuItem
        Me.MenuItem24 = New System.Windows.Forms.MenuItem
        Me.MenuItem25 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.cG = New System.Windows.Forms.Label
        Me.cB = New System.Windows.Forms.Label
        Me.aB = New System.Windows.Forms.Label
        Me.aG = New System.Windows.Forms.Label
        Me.aR = New System.Windows.Forms.Label
        Me.cR = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.acv = New System.Windows.Forms.TextBox
        Me.ccv = New System.Windows.Forms.TextBox
        Me.ac = New System.Windows.Forms.PictureBox
        Me.aBc = New System.Windows.Forms.PictureBox
        Me.aGc = New System.Windows.Forms.PictureBox
        Me.aRc = New System.Windows.Forms.PictureBox
        Me.cbAC = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cc = New System.Windows.Forms.PictureBox
        Me.cBc = New System.Windows.Forms.PictureBox
        Me.cGc = New System.Windows.Forms.PictureBox
        Me.cRc = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.aRh = New System.Windows.Forms.Label
        Me.aGh = New System.Windows.Forms.Label
        Me.aBh = New System.Windows.Forms.Label
        Me.cBh = New System.Windows.Forms.Label
        Me.cGh = New System.Windows.Forms.Label
        Me.cRh = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.bcp2 = New System.Windows.Forms.Button
        Me.bcp1 = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmb1 = New System.Windows.Forms.ComboBox
        Me.cbCapture = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.pb = New System.Windows.Forms.PictureBox
        Me.lDrag = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuItem26 = New System.Windows.Forms.MenuItem
        Me.MenuItem27 = New System.Windows.Forms.MenuItem
        Me.pReg = New System.Windows.Forms.Panel
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.GroupBox1.SuspendLayout()
        CType(Me.zoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.lDrag.SuspendLayout()
        Me.pReg.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.lzoom)
        Me.GroupBox1.Controls.Add(Me.aP)
        Me.GroupBox1.Controls.Add(Me.zoom)
        Me.GroupBox1.Controls.Add(Me.cP)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(8, 35)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(288, 157)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Preview:"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.Location = New System.Drawing.Point(166, 17)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(105, 17)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "Original:"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.Location = New System.Drawing.Point(6, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(105, 17)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Zoomed:"
        '
        'lzoom
        '
        Me.lzoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lzoom.Location = New System.Drawing.Point(129, 16)
        Me.lzoom.Name = "lzoom"
        Me.lzoom.Size = New System.Drawing.Size(25, 18)
        Me.lzoom.TabIndex = 3
        Me.lzoom.Text = "x1"
        Me.lzoom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'aP
        '
        Me.aP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.aP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aP.Location = New System.Drawing.Point(168, 34)
        Me.aP.Name = "aP"
        Me.aP.Size = New System.Drawing.Size(112, 112)
        Me.aP.TabIndex = 2
        Me.aP.TabStop = False
        '
        'zoom
        '
        Me.zoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.zoom.AutoSize = False
        Me.zoom.Location = New System.Drawing.Point(125, 35)
        Me.zoom.Minimum = 1
        Me.zoom.Name = "zoom"
        Me.zoom.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.zoom.Size = New System.Drawing.Size(40, 112)
        Me.zoom.TabIndex = 1
        Me.zoom.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.zoom.Value = 5
        '
        'cP
        '
        Me.cP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cP.Location = New System.Drawing.Point(8, 34)
        Me.cP.Name = "cP"
        Me.cP.Size = New System.Drawing.Size(112, 112)
        Me.cP.TabIndex = 0
        Me.cP.TabStop = False
        '
        'cm1
        '
        Me.cm1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cm1Num, Me.cm1RGB, Me.cm1HSL, Me.cm1HSB, Me.cm1CMY, Me.cm1CMYK, Me.cm1Lab, Me.cm1XYZ, Me.cm1Hex, Me.cm1HTML, Me.MenuItem4, Me.MenuItem5})
        '
        'cm1Num
        '
        Me.cm1Num.Index = 0
        Me.cm1Num.Text = "&Numerical"
        '
        'cm1RGB
        '
        Me.cm1RGB.Checked = True
        Me.cm1RGB.Index = 1
        Me.cm1RGB.Text = "&RGB"
        '
        'cm1HSL
        '
        Me.cm1HSL.Index = 2
        Me.cm1HSL.Text = "H&SL"
        '
        'cm1HSB
        '
        Me.cm1HSB.Index = 3
        Me.cm1HSB.Text = "HS&B"
        '
        'cm1CMY
        '
        Me.cm1CMY.Index = 4
        Me.cm1CMY.Text = "CM&Y"
        '
        'cm1CMYK
        '
        Me.cm1CMYK.Index = 5
        Me.cm1CMYK.Text = "CMY&K"
        '
        'cm1Lab
        '
        Me.cm1Lab.Index = 6
        Me.cm1Lab.Text = "&Lab"
        '
        'cm1XYZ
        '
        Me.cm1XYZ.Index = 7
        Me.cm1XYZ.Text = "XY&Z"
        '
        'cm1Hex
        '
        Me.cm1Hex.Index = 8
        Me.cm1Hex.Text = "He&xadecimal"
        '
        'cm1HTML
        '
        Me.cm1HTML.Index = 9
        Me.cm1HTML.Text = "&HTML"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 10
        Me.MenuItem4.Text = "-"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 11
        Me.MenuItem5.Text = "&Copy"
        '
        'cbOnTop
        '
        Me.cbOnTop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbOnTop.Checked = True
        Me.cbOnTop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbOnTop.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbOnTop.Location = New System.Drawing.Point(209, 424)
        Me.cbOnTop.Name = "cbOnTop"
        Me.cbOnTop.Size = New System.Drawing.Size(88, 16)
        Me.cbOnTop.TabIndex = 2
        Me.cbOnTop.Text = "Stay On Top"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 70
        '
        'lCoordinates
        '
        Me.lCoordinates.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lCoordinates.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lCoordinates.Location = New System.Drawing.Point(10, 424)
        Me.lCoordinates.Name = "lCoordinates"
        Me.lCoordinates.Size = New System.Drawing.Size(95, 16)
        Me.lCoordinates.TabIndex = 4
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem7})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cMode, Me.MenuItem2, Me.MenuItem3, Me.MenuItem6})
        Me.MenuItem1.Text = "&Capture"
        '
        'cMode
        '
        Me.cMode.Index = 0
        Me.cMode.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cModeFree, Me.cModeDrag})
        Me.cMode.Text = "&Mode"
        '
        'cModeFree
        '
        Me.cModeFree.Checked = True
        Me.cModeFree.Index = 0
        Me.cModeFree.Text = "&Mouse-Free"
        '
        'cModeDrag
        '
        Me.cModeDrag.Index = 1
        Me.cModeDrag.Text = "&Drag"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "&Options..."
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "-"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 3
        Me.MenuItem6.Text = "&Exit"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 1
        Me.MenuItem7.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem8, Me.MenuItem12, Me.MenuItem13, Me.MenuItem26, Me.MenuItem27, Me.MenuItem9, Me.MenuItem14, Me.MenuItem15, Me.MenuItem17, Me.MenuItem16, Me.MenuItem10, Me.MenuItem11})
        Me.MenuItem7.Text = "&Help"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 0
        Me.MenuItem8.Text = "&Contents..."
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 1
        Me.MenuItem12.Text = "&Index..."
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 2
        Me.MenuItem13.Text = "-"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 5
        Me.MenuItem9.Text = "&Ordering Information..."
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 6
        Me.MenuItem14.Text = "&Support Information..."
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 7
        Me.MenuItem15.Text = "&Request Support..."
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 8
        Me.MenuItem17.Text = "-"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 9
        Me.MenuItem16.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem18, Me.MenuItem19, Me.MenuItem20, Me.MenuItem21, Me.MenuItem22, Me.MenuItem23, Me.MenuItem24, Me.MenuItem25})
        Me.MenuItem16.Text = "Color Picker Pro On The &Web"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 0
        Me.MenuItem18.Text = "&Valmelor Home..."
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 1
        Me.MenuItem19.Text = "&Color Picker Pro Home..."
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 2
        Me.MenuItem20.Text = "-"
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 3
        Me.MenuItem21.Text = "Check For &Updates..."
        '
        'MenuItem22
        '
        Me.MenuItem22.Index = 4
        Me.MenuItem22.Text = "-"
        '
        'MenuItem23
        '
        Me.MenuItem23.Index = 5
        Me.MenuItem23.Text = "Submit &Bug Report..."
        '
        'MenuItem24
        '
        Me.MenuItem24.Index = 6
        Me.MenuItem24.Text = "Submit Co&mment..."
        '
        'MenuItem25
        '
        Me.MenuItem25.Index = 7
        Me.MenuItem25.Text = "Submit &Suggestion..."
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 10
        Me.MenuItem10.Text = "-"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 11
        Me.MenuItem11.Text = "&About..."
        '
        'cG
        '
        Me.cG.Location = New System.Drawing.Point(48, 88)
        Me.cG.Name = "cG"
        Me.cG.Size = New System.Drawing.Size(24, 16)
        Me.cG.TabIndex = 26
        '
        'cB
        '
        Me.cB.Location = New System.Drawing.Point(48, 120)
        Me.cB.Name = "cB"
        Me.cB.Size = New System.Drawing.Size(24, 16)
        Me.cB.TabIndex = 25
        '
        'aB
        '
        Me.aB.Location = New System.Drawing.Point(192, 120)
        Me.aB.Name = "aB"
        Me.aB.Size = New System.Drawing.Size(24, 16)
        Me.aB.TabIndex = 24
        '
        'aG
        '
        Me.aG.Location = New System.Drawing.Point(192, 88)
        Me.aG.Name = "aG"
        Me.aG.Size = New System.Drawing.Size(24, 16)
        Me.aG.TabIndex = 23
        '
        'aR
        '
        Me.aR.Location = New System.Drawing.Point(192, 56)
        Me.aR.Name = "aR"
        Me.aR.Size = New System.Drawing.Size(24, 16)
        Me.aR.TabIndex = 22
        '
        'cR
        '
        Me.cR.Location = New System.Drawing.Point(48, 56)
        Me.cR.Name = "cR"
        Me.cR.Size = New System.Drawing.Size(24, 16)
        Me.cR.TabIndex = 21
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 16)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "B:"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(152, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 16)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "B:"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 16)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "G:"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(152, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 16)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "G:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(152, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 16)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "R:"
        '
        'acv
        '
        Me.acv.Location = New System.Drawing.Point(146, 144)
        Me.acv.Name = "acv"
        Me.acv.Size = New System.Drawing.Size(113, 20)
        Me.acv.TabIndex = 12
        Me.acv.Text = "TextBox2"
        '
        'ccv
        '
        Me.ccv.Location = New System.Drawing.Point(8, 144)
        Me.ccv.Name = "ccv"
        Me.ccv.Size = New System.Drawing.Size(114, 20)
        Me.ccv.TabIndex = 11
        Me.ccv.Text = "TextBox1"
        '
        'ac
        '
        Me.ac.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ac.Location = New System.Drawing.Point(240, 48)
        Me.ac.Name = "ac"
        Me.ac.Size = New System.Drawing.Size(40, 88)
        Me.ac.TabIndex = 10
        Me.ac.TabStop = False
        '
        'aBc
        '
        Me.aBc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aBc.Location = New System.Drawing.Point(168, 112)
        Me.aBc.Name = "aBc"
        Me.aBc.Size = New System.Drawing.Size(24, 24)
        Me.aBc.TabIndex = 9
        Me.aBc.TabStop = False
        '
        'aGc
        '
        Me.aGc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aGc.Location = New System.Drawing.Point(168, 80)
        Me.aGc.Name = "aGc"
        Me.aGc.Size = New System.Drawing.Size(24, 24)
        Me.aGc.TabIndex = 8
        Me.aGc.TabStop = False
        '
        'aRc
        '
        Me.aRc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aRc.Location = New System.Drawing.Point(168, 48)
        Me.aRc.Name = "aRc"
        Me.aRc.Size = New System.Drawing.Size(24, 24)
        Me.aRc.TabIndex = 7
        Me.aRc.TabStop = False
        '
        'cbAC
        '
        Me.cbAC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAC.ItemHeight = 13
        Me.cbAC.Items.AddRange(New Object() {"Inversion", "Complement", "Contrast", "Desaturation Color", "Gray Color", "Inverted Gray Color", "Web Safe Color", "x1.5 Brighter", "x2 Brighter", "Brightest", "x1.5 Darker", "x2 Darker", "Darkest", "x1.5 More Saturated", "x2 More Saturated", "Most Saturated", "x1.5 Less Saturated", "x2 Less Saturated", "Least Saturated"})
        Me.cbAC.Location = New System.Drawing.Point(168, 16)
        Me.cbAC.Name = "cbAC"
        Me.cbAC.Size = New System.Drawing.Size(112, 21)
        Me.cbAC.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Current:"
        '
        'cc
        '
        Me.cc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cc.Location = New System.Drawing.Point(96, 48)
        Me.cc.Name = "cc"
        Me.cc.Size = New System.Drawing.Size(40, 88)
        Me.cc.TabIndex = 3
        Me.cc.TabStop = False
        '
        'cBc
        '
        Me.cBc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cBc.Location = New System.Drawing.Point(24, 112)
        Me.cBc.Name = "cBc"
        Me.cBc.Size = New System.Drawing.Size(24, 24)
        Me.cBc.TabIndex = 2
        Me.cBc.TabStop = False
        '
        'cGc
        '
        Me.cGc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cGc.Location = New System.Drawing.Point(24, 80)
        Me.cGc.Name = "cGc"
        Me.cGc.Size = New System.Drawing.Size(24, 24)
        Me.cGc.TabIndex = 1
        Me.cGc.TabStop = False
        '
        'cRc
        '
        Me.cRc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cRc.Location = New System.Drawing.Point(24, 48)
        Me.cRc.Name = "cRc"
        Me.cRc.Size = New System.Drawing.Size(24, 24)
        Me.cRc.TabIndex = 0
        Me.cRc.TabStop = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 16)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "R:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.pReg)
        Me.GroupBox2.Controls.Add(Me.ac)
        Me.GroupBox2.Controls.Add(Me.cc)
        Me.GroupBox2.Controls.Add(Me.aRh)
        Me.GroupBox2.Controls.Add(Me.aGh)
        Me.GroupBox2.Controls.Add(Me.aBh)
        Me.GroupBox2.Controls.Add(Me.cBh)
        Me.GroupBox2.Controls.Add(Me.cGh)
        Me.GroupBox2.Controls.Add(Me.cRh)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.bcp2)
        Me.GroupBox2.Controls.Add(Me.bcp1)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.cmb1)
        Me.GroupBox2.Controls.Add(Me.cG)
        Me.GroupBox2.Controls.Add(Me.cB)
        Me.GroupBox2.Controls.Add(Me.aB)
        Me.GroupBox2.Controls.Add(Me.aG)
        Me.GroupBox2.Controls.Add(Me.aR)
        Me.GroupBox2.Controls.Add(Me.cR)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.acv)
        Me.GroupBox2.Controls.Add(Me.ccv)
        Me.GroupBox2.Controls.Add(Me.aBc)
        Me.GroupBox2.Controls.Add(Me.aGc)
        Me.GroupBox2.Controls.Add(Me.aRc)
        Me.GroupBox2.Controls.Add(Me.cbAC)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.cBc)
        Me.GroupBox2.Controls.Add(Me.cGc)
        Me.GroupBox2.Controls.Add(Me.cRc)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(8, 196)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(288, 200)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Color:"
        '
        'aRh
        '
        Me.aRh.Location = New System.Drawing.Point(212, 56)
        Me.aRh.Name = "aRh"
        Me.aRh.Size = New System.Drawing.Size(32, 16)
        Me.aRh.TabIndex = 38
        '
        'aGh
        '
        Me.aGh.Location = New System.Drawing.Point(212, 88)
        Me.aGh.Name = "aGh"
        Me.aGh.Size = New System.Drawing.Size(32, 16)
        Me.aGh.TabIndex = 37
        '
        'aBh
        '
        Me.aBh.Location = New System.Drawing.Point(212, 120)
        Me.aBh.Name = "aBh"
        Me.aBh.Size = New System.Drawing.Size(32, 16)
        Me.aBh.TabIndex = 36
        '
        'cBh
        '
        Me.cBh.Location = New System.Drawing.Point(68, 120)
        Me.cBh.Name = "cBh"
        Me.cBh.Size = New System.Drawing.Size(32, 16)
        Me.cBh.TabIndex = 35
        '
        'cGh
        '
        Me.cGh.Location = New System.Drawing.Point(68, 88)
        Me.cGh.Name = "cGh"
        Me.cGh.Size = New System.Drawing.Size(32, 16)
        Me.cGh.TabIndex = 34
        '
        'cRh
        '
        Me.cRh.Location = New System.Drawing.Point(68, 56)
        Me.cRh.Name = "cRh"
        Me.cRh.Size = New System.Drawing.Size(32, 16)
        Me.cRh.TabIndex = 33
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 175)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 17)
        Me.Label13.TabIndex = 32
        Me.Label13.Text = "Format:"
        '
        'bcp2
        '
        Me.bcp2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bcp2.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.bcp2.Location = New System.Drawing.Point(259, 144)
        Me.bcp2.Name = "bcp2"
        Me.bcp2.Size = New System.Drawing.Size(21, 20)
        Me.bcp2.TabIndex = 31
        Me.bcp2.Text = "2"
        Me.ToolTip1.SetToolTip(Me.bcp2, "Copy to Clipboard")
        '
        'bcp1
        '
        Me.bcp1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bcp1.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.bcp1.Location = New System.Drawing.Point(122, 144)
        Me.bcp1.Name = "bcp1"
        Me.bcp1.Size = New System.Drawing.Size(21, 20)
        Me.bcp1.TabIndex = 30
        Me.bcp1.Text = "2"
        Me.ToolTip1.SetToolTip(Me.bcp1, "Copy to Clipboard")
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(109, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 17)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "Additional:"
        '
        'cmb1
        '
        Me.cmb1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb1.Items.AddRange(New Object() {"Numerical (OLE)", "Numerical (Win32)", "RGB (255, 255, 255)", "RGB (100%, 100%, 100%)", "HSL (240, 240, 240)", "HSB (360, 100, 100)", "CMY (255, 255, 255)", "CMYK (100%, 100%, 100%, 100%)", "CIE Lab (Observer: 2°, Illuminant: D65)", "CIE Luv (Observer: 2°, Illuminant: D65)", "LCH (100, 135, 360)", "CIE XYZ (Observer: 2°, Illuminant: D65)", "Yxy (100, 1, 1)", "YIQ (255, -152-152, -152-152)", "YUV", "YCbCr (Std. 601-1)", "YCC", "YPbPr", "YES", "Hexadecimal", "HTML", "HTML Color Names", "Extended HTML Color Names", "Visual Basic", "C++", "Delphi", "Photoshop"})
        Me.cmb1.Location = New System.Drawing.Point(56, 169)
        Me.cmb1.Name = "cmb1"
        Me.cmb1.Size = New System.Drawing.Size(226, 21)
        Me.cmb1.TabIndex = 28
        '
        'cbCapture
        '
        Me.cbCapture.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCapture.Items.AddRange(New Object() {"Single Pixel", "3x3 Average", "5x5 Average", "7x7 Average"})
        Me.cbCapture.Location = New System.Drawing.Point(104, 5)
        Me.cbCapture.Name = "cbCapture"
        Me.cbCapture.Size = New System.Drawing.Size(95, 21)
        Me.cbCapture.TabIndex = 7
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(11, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(92, 15)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "Pixels to capture:"
        '
        'pb
        '
        Me.pb.Cursor = System.Windows.Forms.Cursors.Cross
        Me.pb.Image = CType(resources.GetObject("pb.Image"), System.Drawing.Image)
        Me.pb.Location = New System.Drawing.Point(55, 1)
        Me.pb.Name = "pb"
        Me.pb.Size = New System.Drawing.Size(35, 28)
        Me.pb.TabIndex = 9
        Me.pb.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pb, "Drag me to pick a color")
        '
        'lDrag
        '
        Me.lDrag.Controls.Add(Me.Label12)
        Me.lDrag.Controls.Add(Me.pb)
        Me.lDrag.Location = New System.Drawing.Point(207, 1)
        Me.lDrag.Name = "lDrag"
        Me.lDrag.Size = New System.Drawing.Size(95, 32)
        Me.lDrag.TabIndex = 10
        Me.lDrag.Visible = False
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(3, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 15)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Drag Me:"
        '
        'MenuItem26
        '
        Me.MenuItem26.Index = 3
        Me.MenuItem26.Text = "Re&gister..."
        '
        'MenuItem27
        '
        Me.MenuItem27.Index = 4
        Me.MenuItem27.Text = "-"
        '
        'pReg
        '
        Me.pReg.Controls.Add(Me.LinkLabel3)
        Me.pReg.Location = New System.Drawing.Point(144, 44)
        Me.pReg.Name = "pReg"
        Me.pReg.Size = New System.Drawing.Size(140, 124)
        Me.pReg.TabIndex = 39
        Me.pReg.Visible = False
        '
        'LinkLabel3
        '
        Me.LinkLabel3.ActiveLinkColor = System.Drawing.Color.Blue
        Me.LinkLabel3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel3.Location = New System.Drawing.Point(16, 56)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(112, 16)
        Me.LinkLabel3.TabIndex = 14
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Please Register!"
        Me.LinkLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LinkLabel3.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.Blue
        Me.LinkLabel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel1.Location = New System.Drawing.Point(10, 401)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(304, 16)
        Me.LinkLabel1.TabIndex = 16
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Purchase Full Version On Secure Server - US $19.99 Only!"
        Me.ToolTip1.SetToolTip(Me.LinkLabel1, "Click here to buy Color Picker Pro now!")
        Me.LinkLabel1.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(302, 444)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.lDrag)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cbCapture)
        Me.Controls.Add(Me.lCoordinates)
        Me.Controls.Add(Me.cbOnTop)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "frmMain"
        Me.Text = "Color Picker Pro 1.0 Shareware"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.zoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.lDrag.ResumeLayout(False)
        Me.pReg.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
