<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInformationEmprunteur
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			Static fTerminateCalled As Boolean
			If Not fTerminateCalled Then
				fTerminateCalled = True
			End If
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    Public WithEvents TxtChEquip7 As System.Windows.Forms.TextBox
    Public WithEvents TxtChEquip5 As System.Windows.Forms.TextBox
    Public WithEvents TxtChEquip6 As System.Windows.Forms.TextBox
    Public WithEvents TxtChEquip0 As System.Windows.Forms.TextBox
    Public WithEvents TxtChEquip1 As System.Windows.Forms.TextBox
    Public WithEvents TxtChEquip3 As System.Windows.Forms.TextBox
    Public WithEvents TxtChEquip4 As System.Windows.Forms.TextBox
    Public WithEvents LblChEquip7 As System.Windows.Forms.Label
    Public WithEvents LblChEquip5 As System.Windows.Forms.Label
    Public WithEvents LblChEquip6 As System.Windows.Forms.Label
    Public WithEvents LblChEquip0 As System.Windows.Forms.Label
    Public WithEvents LblChEquip1 As System.Windows.Forms.Label
    Public WithEvents LblChEquip3 As System.Windows.Forms.Label
    Public WithEvents LblChEquip4 As System.Windows.Forms.Label
    Public WithEvents FraEquip0 As System.Windows.Forms.GroupBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.FraEquip0 = New System.Windows.Forms.GroupBox()
        Me.ImgEmpr = New System.Windows.Forms.PictureBox()
        Me.TxtChEquip9 = New System.Windows.Forms.TextBox()
        Me.LblChEquip9 = New System.Windows.Forms.Label()
        Me.ChkIntExt = New System.Windows.Forms.CheckBox()
        Me.ChkUtilisable = New System.Windows.Forms.CheckBox()
        Me.TxtChEquip7 = New System.Windows.Forms.TextBox()
        Me.TxtChEquip5 = New System.Windows.Forms.TextBox()
        Me.TxtChEquip6 = New System.Windows.Forms.TextBox()
        Me.TxtChEquip0 = New System.Windows.Forms.TextBox()
        Me.TxtChEquip1 = New System.Windows.Forms.TextBox()
        Me.TxtChEquip3 = New System.Windows.Forms.TextBox()
        Me.TxtChEquip4 = New System.Windows.Forms.TextBox()
        Me.LblChEquip7 = New System.Windows.Forms.Label()
        Me.LblChEquip5 = New System.Windows.Forms.Label()
        Me.LblChEquip6 = New System.Windows.Forms.Label()
        Me.LblChEquip0 = New System.Windows.Forms.Label()
        Me.LblChEquip1 = New System.Windows.Forms.Label()
        Me.LblChEquip3 = New System.Windows.Forms.Label()
        Me.LblChEquip4 = New System.Windows.Forms.Label()
        Me.TlbEquip = New System.Windows.Forms.ToolStrip()
        Me._TlbEquip_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbEquip_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbEquip_Button3 = New System.Windows.Forms.ToolStripButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.C1FGPrets = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TxtEmpr8 = New System.Windows.Forms.TextBox()
        Me.Lbl8 = New System.Windows.Forms.Label()
        Me.FraEquip0.SuspendLayout()
        CType(Me.ImgEmpr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbEquip.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.C1FGPrets, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FraEquip0
        '
        Me.FraEquip0.BackColor = System.Drawing.SystemColors.Control
        Me.FraEquip0.Controls.Add(Me.TxtEmpr8)
        Me.FraEquip0.Controls.Add(Me.Lbl8)
        Me.FraEquip0.Controls.Add(Me.ImgEmpr)
        Me.FraEquip0.Controls.Add(Me.TxtChEquip9)
        Me.FraEquip0.Controls.Add(Me.LblChEquip9)
        Me.FraEquip0.Controls.Add(Me.ChkIntExt)
        Me.FraEquip0.Controls.Add(Me.ChkUtilisable)
        Me.FraEquip0.Controls.Add(Me.TxtChEquip7)
        Me.FraEquip0.Controls.Add(Me.TxtChEquip5)
        Me.FraEquip0.Controls.Add(Me.TxtChEquip6)
        Me.FraEquip0.Controls.Add(Me.TxtChEquip0)
        Me.FraEquip0.Controls.Add(Me.TxtChEquip1)
        Me.FraEquip0.Controls.Add(Me.TxtChEquip3)
        Me.FraEquip0.Controls.Add(Me.TxtChEquip4)
        Me.FraEquip0.Controls.Add(Me.LblChEquip7)
        Me.FraEquip0.Controls.Add(Me.LblChEquip5)
        Me.FraEquip0.Controls.Add(Me.LblChEquip6)
        Me.FraEquip0.Controls.Add(Me.LblChEquip0)
        Me.FraEquip0.Controls.Add(Me.LblChEquip1)
        Me.FraEquip0.Controls.Add(Me.LblChEquip3)
        Me.FraEquip0.Controls.Add(Me.LblChEquip4)
        Me.FraEquip0.Enabled = False
        Me.FraEquip0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraEquip0.Location = New System.Drawing.Point(0, 0)
        Me.FraEquip0.Name = "FraEquip0"
        Me.FraEquip0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraEquip0.Size = New System.Drawing.Size(577, 346)
        Me.FraEquip0.TabIndex = 2
        Me.FraEquip0.TabStop = False
        '
        'ImgEmpr
        '
        Me.ImgEmpr.Location = New System.Drawing.Point(415, 154)
        Me.ImgEmpr.Name = "ImgEmpr"
        Me.ImgEmpr.Size = New System.Drawing.Size(154, 144)
        Me.ImgEmpr.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImgEmpr.TabIndex = 54
        Me.ImgEmpr.TabStop = False
        '
        'TxtChEquip9
        '
        Me.TxtChEquip9.AcceptsReturn = True
        Me.TxtChEquip9.BackColor = System.Drawing.SystemColors.Window
        Me.TxtChEquip9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtChEquip9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtChEquip9.Location = New System.Drawing.Point(144, 312)
        Me.TxtChEquip9.MaxLength = 0
        Me.TxtChEquip9.Name = "TxtChEquip9"
        Me.TxtChEquip9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtChEquip9.Size = New System.Drawing.Size(425, 20)
        Me.TxtChEquip9.TabIndex = 50
        '
        'LblChEquip9
        '
        Me.LblChEquip9.BackColor = System.Drawing.Color.Transparent
        Me.LblChEquip9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblChEquip9.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblChEquip9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblChEquip9.Location = New System.Drawing.Point(8, 314)
        Me.LblChEquip9.Name = "LblChEquip9"
        Me.LblChEquip9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblChEquip9.Size = New System.Drawing.Size(129, 17)
        Me.LblChEquip9.TabIndex = 49
        Me.LblChEquip9.Text = "Label1"
        Me.LblChEquip9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ChkIntExt
        '
        Me.ChkIntExt.BackColor = System.Drawing.SystemColors.Control
        Me.ChkIntExt.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkIntExt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkIntExt.Location = New System.Drawing.Point(8, 281)
        Me.ChkIntExt.Name = "ChkIntExt"
        Me.ChkIntExt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkIntExt.Size = New System.Drawing.Size(129, 17)
        Me.ChkIntExt.TabIndex = 48
        Me.ChkIntExt.Text = "Check1"
        Me.ChkIntExt.UseVisualStyleBackColor = False
        '
        'ChkUtilisable
        '
        Me.ChkUtilisable.BackColor = System.Drawing.SystemColors.Control
        Me.ChkUtilisable.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkUtilisable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkUtilisable.Location = New System.Drawing.Point(226, 281)
        Me.ChkUtilisable.Name = "ChkUtilisable"
        Me.ChkUtilisable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkUtilisable.Size = New System.Drawing.Size(129, 17)
        Me.ChkUtilisable.TabIndex = 47
        Me.ChkUtilisable.Text = "Check1"
        Me.ChkUtilisable.UseVisualStyleBackColor = False
        '
        'TxtChEquip7
        '
        Me.TxtChEquip7.AcceptsReturn = True
        Me.TxtChEquip7.BackColor = System.Drawing.SystemColors.Window
        Me.TxtChEquip7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtChEquip7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtChEquip7.Location = New System.Drawing.Point(144, 220)
        Me.TxtChEquip7.MaxLength = 0
        Me.TxtChEquip7.Name = "TxtChEquip7"
        Me.TxtChEquip7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtChEquip7.Size = New System.Drawing.Size(265, 20)
        Me.TxtChEquip7.TabIndex = 18
        '
        'TxtChEquip5
        '
        Me.TxtChEquip5.AcceptsReturn = True
        Me.TxtChEquip5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtChEquip5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtChEquip5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtChEquip5.Location = New System.Drawing.Point(144, 170)
        Me.TxtChEquip5.MaxLength = 0
        Me.TxtChEquip5.Name = "TxtChEquip5"
        Me.TxtChEquip5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtChEquip5.Size = New System.Drawing.Size(185, 20)
        Me.TxtChEquip5.TabIndex = 13
        '
        'TxtChEquip6
        '
        Me.TxtChEquip6.AcceptsReturn = True
        Me.TxtChEquip6.BackColor = System.Drawing.SystemColors.Window
        Me.TxtChEquip6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtChEquip6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtChEquip6.Location = New System.Drawing.Point(144, 194)
        Me.TxtChEquip6.MaxLength = 0
        Me.TxtChEquip6.Name = "TxtChEquip6"
        Me.TxtChEquip6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtChEquip6.Size = New System.Drawing.Size(185, 20)
        Me.TxtChEquip6.TabIndex = 12
        '
        'TxtChEquip0
        '
        Me.TxtChEquip0.AcceptsReturn = True
        Me.TxtChEquip0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtChEquip0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtChEquip0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtChEquip0.Location = New System.Drawing.Point(144, 16)
        Me.TxtChEquip0.MaxLength = 0
        Me.TxtChEquip0.Name = "TxtChEquip0"
        Me.TxtChEquip0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtChEquip0.Size = New System.Drawing.Size(281, 20)
        Me.TxtChEquip0.TabIndex = 7
        '
        'TxtChEquip1
        '
        Me.TxtChEquip1.AcceptsReturn = True
        Me.TxtChEquip1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtChEquip1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtChEquip1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtChEquip1.Location = New System.Drawing.Point(144, 40)
        Me.TxtChEquip1.MaxLength = 0
        Me.TxtChEquip1.Name = "TxtChEquip1"
        Me.TxtChEquip1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtChEquip1.Size = New System.Drawing.Size(425, 20)
        Me.TxtChEquip1.TabIndex = 6
        '
        'TxtChEquip3
        '
        Me.TxtChEquip3.AcceptsReturn = True
        Me.TxtChEquip3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtChEquip3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtChEquip3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtChEquip3.Location = New System.Drawing.Point(144, 66)
        Me.TxtChEquip3.MaxLength = 0
        Me.TxtChEquip3.Multiline = True
        Me.TxtChEquip3.Name = "TxtChEquip3"
        Me.TxtChEquip3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtChEquip3.Size = New System.Drawing.Size(425, 75)
        Me.TxtChEquip3.TabIndex = 5
        '
        'TxtChEquip4
        '
        Me.TxtChEquip4.AcceptsReturn = True
        Me.TxtChEquip4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtChEquip4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtChEquip4.Enabled = False
        Me.TxtChEquip4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtChEquip4.Location = New System.Drawing.Point(144, 146)
        Me.TxtChEquip4.MaxLength = 0
        Me.TxtChEquip4.Name = "TxtChEquip4"
        Me.TxtChEquip4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtChEquip4.Size = New System.Drawing.Size(265, 20)
        Me.TxtChEquip4.TabIndex = 4
        '
        'LblChEquip7
        '
        Me.LblChEquip7.BackColor = System.Drawing.Color.Transparent
        Me.LblChEquip7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblChEquip7.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblChEquip7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblChEquip7.Location = New System.Drawing.Point(8, 220)
        Me.LblChEquip7.Name = "LblChEquip7"
        Me.LblChEquip7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblChEquip7.Size = New System.Drawing.Size(129, 17)
        Me.LblChEquip7.TabIndex = 20
        Me.LblChEquip7.Text = "Label1"
        Me.LblChEquip7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblChEquip5
        '
        Me.LblChEquip5.BackColor = System.Drawing.Color.Transparent
        Me.LblChEquip5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblChEquip5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblChEquip5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblChEquip5.Location = New System.Drawing.Point(8, 170)
        Me.LblChEquip5.Name = "LblChEquip5"
        Me.LblChEquip5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblChEquip5.Size = New System.Drawing.Size(129, 17)
        Me.LblChEquip5.TabIndex = 16
        Me.LblChEquip5.Text = "Label1"
        Me.LblChEquip5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblChEquip6
        '
        Me.LblChEquip6.BackColor = System.Drawing.Color.Transparent
        Me.LblChEquip6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblChEquip6.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblChEquip6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblChEquip6.Location = New System.Drawing.Point(8, 194)
        Me.LblChEquip6.Name = "LblChEquip6"
        Me.LblChEquip6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblChEquip6.Size = New System.Drawing.Size(129, 17)
        Me.LblChEquip6.TabIndex = 15
        Me.LblChEquip6.Text = "Label1"
        Me.LblChEquip6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblChEquip0
        '
        Me.LblChEquip0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblChEquip0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblChEquip0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblChEquip0.ForeColor = System.Drawing.Color.Blue
        Me.LblChEquip0.Location = New System.Drawing.Point(8, 16)
        Me.LblChEquip0.Name = "LblChEquip0"
        Me.LblChEquip0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblChEquip0.Size = New System.Drawing.Size(129, 17)
        Me.LblChEquip0.TabIndex = 11
        Me.LblChEquip0.Text = "Label1"
        Me.LblChEquip0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblChEquip1
        '
        Me.LblChEquip1.BackColor = System.Drawing.Color.Transparent
        Me.LblChEquip1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblChEquip1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblChEquip1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblChEquip1.Location = New System.Drawing.Point(8, 40)
        Me.LblChEquip1.Name = "LblChEquip1"
        Me.LblChEquip1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblChEquip1.Size = New System.Drawing.Size(129, 17)
        Me.LblChEquip1.TabIndex = 10
        Me.LblChEquip1.Text = "Label1"
        Me.LblChEquip1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblChEquip3
        '
        Me.LblChEquip3.BackColor = System.Drawing.Color.Transparent
        Me.LblChEquip3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblChEquip3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblChEquip3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblChEquip3.Location = New System.Drawing.Point(8, 66)
        Me.LblChEquip3.Name = "LblChEquip3"
        Me.LblChEquip3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblChEquip3.Size = New System.Drawing.Size(129, 17)
        Me.LblChEquip3.TabIndex = 9
        Me.LblChEquip3.Text = "Label1"
        Me.LblChEquip3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblChEquip4
        '
        Me.LblChEquip4.BackColor = System.Drawing.Color.Transparent
        Me.LblChEquip4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblChEquip4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblChEquip4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblChEquip4.Location = New System.Drawing.Point(8, 146)
        Me.LblChEquip4.Name = "LblChEquip4"
        Me.LblChEquip4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblChEquip4.Size = New System.Drawing.Size(129, 17)
        Me.LblChEquip4.TabIndex = 8
        Me.LblChEquip4.Text = "Label1"
        Me.LblChEquip4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TlbEquip
        '
        Me.TlbEquip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbEquip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbEquip_Button1, Me._TlbEquip_Button2, Me._TlbEquip_Button3})
        Me.TlbEquip.Location = New System.Drawing.Point(0, 0)
        Me.TlbEquip.Name = "TlbEquip"
        Me.TlbEquip.Size = New System.Drawing.Size(584, 25)
        Me.TlbEquip.TabIndex = 33
        '
        '_TlbEquip_Button1
        '
        Me._TlbEquip_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbEquip_Button1.Name = "_TlbEquip_Button1"
        Me._TlbEquip_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbEquip_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbEquip_Button2
        '
        Me._TlbEquip_Button2.Name = "_TlbEquip_Button2"
        Me._TlbEquip_Button2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbEquip_Button3
        '
        Me._TlbEquip_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbEquip_Button3.Name = "_TlbEquip_Button3"
        Me._TlbEquip_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbEquip_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(0, 45)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(581, 372)
        Me.TabControl1.TabIndex = 34
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.FraEquip0)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(573, 346)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.C1FGPrets)
        Me.TabPage5.Location = New System.Drawing.Point(4, 4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(573, 346)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'C1FGPrets
        '
        Me.C1FGPrets.AutoResize = True
        Me.C1FGPrets.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGPrets.ColumnInfo = "7,0,0,0,0,95,Columns:0{Width:159;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.C1FGPrets.ExtendLastCol = True
        Me.C1FGPrets.Location = New System.Drawing.Point(0, 0)
        Me.C1FGPrets.Name = "C1FGPrets"
        Me.C1FGPrets.Rows.Count = 1
        Me.C1FGPrets.Rows.DefaultSize = 19
        Me.C1FGPrets.Size = New System.Drawing.Size(573, 343)
        Me.C1FGPrets.TabIndex = 91
        '
        'TxtEmpr8
        '
        Me.TxtEmpr8.AcceptsReturn = True
        Me.TxtEmpr8.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEmpr8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEmpr8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEmpr8.Location = New System.Drawing.Point(143, 248)
        Me.TxtEmpr8.MaxLength = 80
        Me.TxtEmpr8.Name = "TxtEmpr8"
        Me.TxtEmpr8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEmpr8.Size = New System.Drawing.Size(266, 20)
        Me.TxtEmpr8.TabIndex = 55
        '
        'Lbl8
        '
        Me.Lbl8.BackColor = System.Drawing.Color.Transparent
        Me.Lbl8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Lbl8.Location = New System.Drawing.Point(8, 248)
        Me.Lbl8.Name = "Lbl8"
        Me.Lbl8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl8.Size = New System.Drawing.Size(129, 17)
        Me.Lbl8.TabIndex = 56
        Me.Lbl8.Text = "Label1"
        Me.Lbl8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FrmInformationEmprunteur
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(584, 430)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TlbEquip)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(6, 50)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInformationEmprunteur"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.FraEquip0.ResumeLayout(False)
        Me.FraEquip0.PerformLayout()
        CType(Me.ImgEmpr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbEquip.ResumeLayout(False)
        Me.TlbEquip.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        CType(Me.C1FGPrets, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents TlbEquip As System.Windows.Forms.ToolStrip
    Public WithEvents _TlbEquip_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbEquip_Button2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbEquip_Button3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Public WithEvents ChkIntExt As System.Windows.Forms.CheckBox
    Public WithEvents ChkUtilisable As System.Windows.Forms.CheckBox
    Friend WithEvents C1FGPrets As C1.Win.C1FlexGrid.C1FlexGrid
    Public WithEvents TxtChEquip9 As System.Windows.Forms.TextBox
    Public WithEvents LblChEquip9 As System.Windows.Forms.Label
    Friend WithEvents ImgEmpr As System.Windows.Forms.PictureBox
    Public WithEvents TxtEmpr8 As System.Windows.Forms.TextBox
    Public WithEvents Lbl8 As System.Windows.Forms.Label
#End Region
End Class
