<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInformationPiece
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
	Public WithEvents TlbPieces As System.Windows.Forms.ToolStrip
	Public WithEvents _TlbPieces_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbPieces_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbPieces_Button3 As System.Windows.Forms.ToolStripButton
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInformationPiece))
        Me.TlbPieces = New System.Windows.Forms.ToolStrip()
        Me._TlbPieces_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbPieces_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbPieces_Button3 = New System.Windows.Forms.ToolStripButton()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Frapiece5 = New System.Windows.Forms.GroupBox()
        Me.C1FGPieces6 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.LblHisto = New System.Windows.Forms.Label()
        Me.LblVsF8 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Frapiece3 = New System.Windows.Forms.GroupBox()
        Me.C1FGPieces2 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.LblVsF3 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Frapiece0 = New System.Windows.Forms.GroupBox()
        Me.txtDetailProp = New System.Windows.Forms.TextBox()
        Me.txtDetailLieu = New System.Windows.Forms.TextBox()
        Me.ImgPiece = New System.Windows.Forms.PictureBox()
        Me.LblEtat = New System.Windows.Forms.Label()
        Me.TxtPieces8 = New System.Windows.Forms.TextBox()
        Me.LblPieces8 = New System.Windows.Forms.Label()
        Me.TxtPieces1 = New System.Windows.Forms.TextBox()
        Me.TxtPieces0 = New System.Windows.Forms.TextBox()
        Me.TxtPieces2 = New System.Windows.Forms.TextBox()
        Me.TxtPieces3 = New System.Windows.Forms.TextBox()
        Me.TxtPieces4 = New System.Windows.Forms.TextBox()
        Me.TxtPieces5 = New System.Windows.Forms.TextBox()
        Me.txtLieu = New System.Windows.Forms.TextBox()
        Me.TxtPieces7 = New System.Windows.Forms.TextBox()
        Me.TxtPieces9 = New System.Windows.Forms.TextBox()
        Me.txtProp = New System.Windows.Forms.TextBox()
        Me.LblPieces1 = New System.Windows.Forms.Label()
        Me.LblPieces0 = New System.Windows.Forms.Label()
        Me.LblPieces2 = New System.Windows.Forms.Label()
        Me.LblPieces3 = New System.Windows.Forms.Label()
        Me.LblPieces4 = New System.Windows.Forms.Label()
        Me.LblPieces5 = New System.Windows.Forms.Label()
        Me.LblPieces6 = New System.Windows.Forms.Label()
        Me.LblPieces7 = New System.Windows.Forms.Label()
        Me.LblPieces9 = New System.Windows.Forms.Label()
        Me.TabCPiece = New System.Windows.Forms.TabControl()
        Me.TlbPieces.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Frapiece5.SuspendLayout()
        CType(Me.C1FGPieces6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.Frapiece3.SuspendLayout()
        CType(Me.C1FGPieces2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.Frapiece0.SuspendLayout()
        CType(Me.ImgPiece, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCPiece.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlbPieces
        '
        Me.TlbPieces.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbPieces.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbPieces_Button1, Me._TlbPieces_Button2, Me._TlbPieces_Button3})
        Me.TlbPieces.Location = New System.Drawing.Point(0, 0)
        Me.TlbPieces.Name = "TlbPieces"
        Me.TlbPieces.Size = New System.Drawing.Size(769, 25)
        Me.TlbPieces.TabIndex = 77
        '
        '_TlbPieces_Button1
        '
        Me._TlbPieces_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbPieces_Button1.Name = "_TlbPieces_Button1"
        Me._TlbPieces_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbPieces_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbPieces_Button2
        '
        Me._TlbPieces_Button2.Name = "_TlbPieces_Button2"
        Me._TlbPieces_Button2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbPieces_Button3
        '
        Me._TlbPieces_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbPieces_Button3.Name = "_TlbPieces_Button3"
        Me._TlbPieces_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbPieces_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Frapiece5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(760, 443)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Frapiece5
        '
        Me.Frapiece5.BackColor = System.Drawing.SystemColors.Control
        Me.Frapiece5.Controls.Add(Me.C1FGPieces6)
        Me.Frapiece5.Controls.Add(Me.LblHisto)
        Me.Frapiece5.Controls.Add(Me.LblVsF8)
        Me.Frapiece5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frapiece5.Location = New System.Drawing.Point(0, 0)
        Me.Frapiece5.Name = "Frapiece5"
        Me.Frapiece5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frapiece5.Size = New System.Drawing.Size(755, 441)
        Me.Frapiece5.TabIndex = 64
        Me.Frapiece5.TabStop = False
        '
        'C1FGPieces6
        '
        Me.C1FGPieces6.AutoResize = True
        Me.C1FGPieces6.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGPieces6.ColumnInfo = resources.GetString("C1FGPieces6.ColumnInfo")
        Me.C1FGPieces6.ExtendLastCol = True
        Me.C1FGPieces6.Location = New System.Drawing.Point(-1, 36)
        Me.C1FGPieces6.Name = "C1FGPieces6"
        Me.C1FGPieces6.Rows.Count = 1
        Me.C1FGPieces6.Rows.DefaultSize = 19
        Me.C1FGPieces6.Size = New System.Drawing.Size(756, 352)
        Me.C1FGPieces6.TabIndex = 93
        '
        'LblHisto
        '
        Me.LblHisto.BackColor = System.Drawing.SystemColors.Control
        Me.LblHisto.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblHisto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblHisto.Location = New System.Drawing.Point(8, 400)
        Me.LblHisto.Name = "LblHisto"
        Me.LblHisto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblHisto.Size = New System.Drawing.Size(489, 17)
        Me.LblHisto.TabIndex = 67
        Me.LblHisto.Text = "Label1"
        '
        'LblVsF8
        '
        Me.LblVsF8.BackColor = System.Drawing.SystemColors.Control
        Me.LblVsF8.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVsF8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVsF8.Location = New System.Drawing.Point(8, 16)
        Me.LblVsF8.Name = "LblVsF8"
        Me.LblVsF8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVsF8.Size = New System.Drawing.Size(281, 17)
        Me.LblVsF8.TabIndex = 66
        Me.LblVsF8.Text = "Label1"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Frapiece3)
        Me.TabPage5.Location = New System.Drawing.Point(4, 4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(760, 443)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Frapiece3
        '
        Me.Frapiece3.BackColor = System.Drawing.SystemColors.Control
        Me.Frapiece3.Controls.Add(Me.C1FGPieces2)
        Me.Frapiece3.Controls.Add(Me.LblVsF3)
        Me.Frapiece3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frapiece3.Location = New System.Drawing.Point(0, 0)
        Me.Frapiece3.Name = "Frapiece3"
        Me.Frapiece3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frapiece3.Size = New System.Drawing.Size(757, 441)
        Me.Frapiece3.TabIndex = 47
        Me.Frapiece3.TabStop = False
        '
        'C1FGPieces2
        '
        Me.C1FGPieces2.AutoResize = True
        Me.C1FGPieces2.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGPieces2.ColumnInfo = resources.GetString("C1FGPieces2.ColumnInfo")
        Me.C1FGPieces2.ExtendLastCol = True
        Me.C1FGPieces2.Location = New System.Drawing.Point(0, 36)
        Me.C1FGPieces2.Name = "C1FGPieces2"
        Me.C1FGPieces2.Rows.Count = 1
        Me.C1FGPieces2.Rows.DefaultSize = 19
        Me.C1FGPieces2.Size = New System.Drawing.Size(756, 404)
        Me.C1FGPieces2.TabIndex = 92
        '
        'LblVsF3
        '
        Me.LblVsF3.BackColor = System.Drawing.SystemColors.Control
        Me.LblVsF3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblVsF3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblVsF3.Location = New System.Drawing.Point(6, 16)
        Me.LblVsF3.Name = "LblVsF3"
        Me.LblVsF3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblVsF3.Size = New System.Drawing.Size(281, 17)
        Me.LblVsF3.TabIndex = 54
        Me.LblVsF3.Text = "Label1"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Frapiece0)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(760, 443)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Frapiece0
        '
        Me.Frapiece0.BackColor = System.Drawing.SystemColors.Control
        Me.Frapiece0.Controls.Add(Me.txtDetailProp)
        Me.Frapiece0.Controls.Add(Me.txtDetailLieu)
        Me.Frapiece0.Controls.Add(Me.ImgPiece)
        Me.Frapiece0.Controls.Add(Me.LblEtat)
        Me.Frapiece0.Controls.Add(Me.TxtPieces8)
        Me.Frapiece0.Controls.Add(Me.LblPieces8)
        Me.Frapiece0.Controls.Add(Me.TxtPieces1)
        Me.Frapiece0.Controls.Add(Me.TxtPieces0)
        Me.Frapiece0.Controls.Add(Me.TxtPieces2)
        Me.Frapiece0.Controls.Add(Me.TxtPieces3)
        Me.Frapiece0.Controls.Add(Me.TxtPieces4)
        Me.Frapiece0.Controls.Add(Me.TxtPieces5)
        Me.Frapiece0.Controls.Add(Me.txtLieu)
        Me.Frapiece0.Controls.Add(Me.TxtPieces7)
        Me.Frapiece0.Controls.Add(Me.TxtPieces9)
        Me.Frapiece0.Controls.Add(Me.txtProp)
        Me.Frapiece0.Controls.Add(Me.LblPieces1)
        Me.Frapiece0.Controls.Add(Me.LblPieces0)
        Me.Frapiece0.Controls.Add(Me.LblPieces2)
        Me.Frapiece0.Controls.Add(Me.LblPieces3)
        Me.Frapiece0.Controls.Add(Me.LblPieces4)
        Me.Frapiece0.Controls.Add(Me.LblPieces5)
        Me.Frapiece0.Controls.Add(Me.LblPieces6)
        Me.Frapiece0.Controls.Add(Me.LblPieces7)
        Me.Frapiece0.Controls.Add(Me.LblPieces9)
        Me.Frapiece0.Enabled = False
        Me.Frapiece0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frapiece0.Location = New System.Drawing.Point(2, 0)
        Me.Frapiece0.Name = "Frapiece0"
        Me.Frapiece0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frapiece0.Size = New System.Drawing.Size(755, 441)
        Me.Frapiece0.TabIndex = 2
        Me.Frapiece0.TabStop = False
        '
        'txtDetailProp
        '
        Me.txtDetailProp.AcceptsReturn = True
        Me.txtDetailProp.BackColor = System.Drawing.SystemColors.Window
        Me.txtDetailProp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDetailProp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDetailProp.Location = New System.Drawing.Point(287, 209)
        Me.txtDetailProp.MaxLength = 40
        Me.txtDetailProp.Multiline = True
        Me.txtDetailProp.Name = "txtDetailProp"
        Me.txtDetailProp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDetailProp.Size = New System.Drawing.Size(242, 85)
        Me.txtDetailProp.TabIndex = 106
        '
        'txtDetailLieu
        '
        Me.txtDetailLieu.AcceptsReturn = True
        Me.txtDetailLieu.BackColor = System.Drawing.SystemColors.Window
        Me.txtDetailLieu.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDetailLieu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDetailLieu.Location = New System.Drawing.Point(8, 209)
        Me.txtDetailLieu.MaxLength = 40
        Me.txtDetailLieu.Multiline = True
        Me.txtDetailLieu.Name = "txtDetailLieu"
        Me.txtDetailLieu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDetailLieu.Size = New System.Drawing.Size(270, 155)
        Me.txtDetailLieu.TabIndex = 105
        '
        'ImgPiece
        '
        Me.ImgPiece.Location = New System.Drawing.Point(535, 255)
        Me.ImgPiece.Name = "ImgPiece"
        Me.ImgPiece.Size = New System.Drawing.Size(191, 166)
        Me.ImgPiece.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgPiece.TabIndex = 104
        Me.ImgPiece.TabStop = False
        '
        'LblEtat
        '
        Me.LblEtat.BackColor = System.Drawing.Color.Transparent
        Me.LblEtat.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEtat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEtat.Location = New System.Drawing.Point(405, 18)
        Me.LblEtat.Name = "LblEtat"
        Me.LblEtat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEtat.Size = New System.Drawing.Size(228, 17)
        Me.LblEtat.TabIndex = 85
        Me.LblEtat.Text = "Label1"
        '
        'TxtPieces8
        '
        Me.TxtPieces8.AcceptsReturn = True
        Me.TxtPieces8.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces8.Location = New System.Drawing.Point(112, 398)
        Me.TxtPieces8.MaxLength = 40
        Me.TxtPieces8.Name = "TxtPieces8"
        Me.TxtPieces8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces8.Size = New System.Drawing.Size(181, 20)
        Me.TxtPieces8.TabIndex = 84
        '
        'LblPieces8
        '
        Me.LblPieces8.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces8.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces8.Location = New System.Drawing.Point(353, 400)
        Me.LblPieces8.Name = "LblPieces8"
        Me.LblPieces8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces8.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces8.TabIndex = 83
        Me.LblPieces8.Text = "Label1"
        '
        'TxtPieces1
        '
        Me.TxtPieces1.AcceptsReturn = True
        Me.TxtPieces1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces1.Location = New System.Drawing.Point(112, 40)
        Me.TxtPieces1.MaxLength = 150
        Me.TxtPieces1.Name = "TxtPieces1"
        Me.TxtPieces1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces1.Size = New System.Drawing.Size(521, 20)
        Me.TxtPieces1.TabIndex = 16
        '
        'TxtPieces0
        '
        Me.TxtPieces0.AcceptsReturn = True
        Me.TxtPieces0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces0.Location = New System.Drawing.Point(112, 16)
        Me.TxtPieces0.MaxLength = 50
        Me.TxtPieces0.Name = "TxtPieces0"
        Me.TxtPieces0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces0.Size = New System.Drawing.Size(273, 20)
        Me.TxtPieces0.TabIndex = 15
        '
        'TxtPieces2
        '
        Me.TxtPieces2.AcceptsReturn = True
        Me.TxtPieces2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces2.Location = New System.Drawing.Point(112, 64)
        Me.TxtPieces2.MaxLength = 0
        Me.TxtPieces2.Multiline = True
        Me.TxtPieces2.Name = "TxtPieces2"
        Me.TxtPieces2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces2.Size = New System.Drawing.Size(521, 75)
        Me.TxtPieces2.TabIndex = 14
        '
        'TxtPieces3
        '
        Me.TxtPieces3.AcceptsReturn = True
        Me.TxtPieces3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces3.Location = New System.Drawing.Point(112, 150)
        Me.TxtPieces3.MaxLength = 25
        Me.TxtPieces3.Name = "TxtPieces3"
        Me.TxtPieces3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces3.Size = New System.Drawing.Size(166, 20)
        Me.TxtPieces3.TabIndex = 13
        '
        'TxtPieces4
        '
        Me.TxtPieces4.AcceptsReturn = True
        Me.TxtPieces4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces4.Location = New System.Drawing.Point(392, 150)
        Me.TxtPieces4.MaxLength = 25
        Me.TxtPieces4.Name = "TxtPieces4"
        Me.TxtPieces4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces4.Size = New System.Drawing.Size(137, 20)
        Me.TxtPieces4.TabIndex = 12
        '
        'TxtPieces5
        '
        Me.TxtPieces5.AcceptsReturn = True
        Me.TxtPieces5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces5.Location = New System.Drawing.Point(535, 150)
        Me.TxtPieces5.MaxLength = 80
        Me.TxtPieces5.Name = "TxtPieces5"
        Me.TxtPieces5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces5.Size = New System.Drawing.Size(137, 20)
        Me.TxtPieces5.TabIndex = 11
        '
        'txtLieu
        '
        Me.txtLieu.AcceptsReturn = True
        Me.txtLieu.BackColor = System.Drawing.SystemColors.Window
        Me.txtLieu.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLieu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLieu.Location = New System.Drawing.Point(112, 183)
        Me.txtLieu.MaxLength = 40
        Me.txtLieu.Name = "txtLieu"
        Me.txtLieu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLieu.Size = New System.Drawing.Size(166, 20)
        Me.txtLieu.TabIndex = 10
        '
        'TxtPieces7
        '
        Me.TxtPieces7.AcceptsReturn = True
        Me.TxtPieces7.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces7.Location = New System.Drawing.Point(112, 370)
        Me.TxtPieces7.MaxLength = 0
        Me.TxtPieces7.Name = "TxtPieces7"
        Me.TxtPieces7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces7.Size = New System.Drawing.Size(399, 20)
        Me.TxtPieces7.TabIndex = 9
        '
        'TxtPieces9
        '
        Me.TxtPieces9.AcceptsReturn = True
        Me.TxtPieces9.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPieces9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPieces9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPieces9.Location = New System.Drawing.Point(457, 398)
        Me.TxtPieces9.MaxLength = 40
        Me.TxtPieces9.Name = "TxtPieces9"
        Me.TxtPieces9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPieces9.Size = New System.Drawing.Size(54, 20)
        Me.TxtPieces9.TabIndex = 7
        '
        'txtProp
        '
        Me.txtProp.AcceptsReturn = True
        Me.txtProp.BackColor = System.Drawing.SystemColors.Window
        Me.txtProp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtProp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtProp.Location = New System.Drawing.Point(392, 180)
        Me.txtProp.MaxLength = 40
        Me.txtProp.Name = "txtProp"
        Me.txtProp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtProp.Size = New System.Drawing.Size(280, 20)
        Me.txtProp.TabIndex = 6
        '
        'LblPieces1
        '
        Me.LblPieces1.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces1.Location = New System.Drawing.Point(8, 40)
        Me.LblPieces1.Name = "LblPieces1"
        Me.LblPieces1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces1.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces1.TabIndex = 29
        Me.LblPieces1.Text = "Label1"
        '
        'LblPieces0
        '
        Me.LblPieces0.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces0.Location = New System.Drawing.Point(8, 16)
        Me.LblPieces0.Name = "LblPieces0"
        Me.LblPieces0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces0.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces0.TabIndex = 28
        Me.LblPieces0.Text = "Label1"
        '
        'LblPieces2
        '
        Me.LblPieces2.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces2.Location = New System.Drawing.Point(8, 64)
        Me.LblPieces2.Name = "LblPieces2"
        Me.LblPieces2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces2.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces2.TabIndex = 27
        Me.LblPieces2.Text = "Label1"
        '
        'LblPieces3
        '
        Me.LblPieces3.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces3.Location = New System.Drawing.Point(8, 150)
        Me.LblPieces3.Name = "LblPieces3"
        Me.LblPieces3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces3.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces3.TabIndex = 26
        Me.LblPieces3.Text = "Label1"
        '
        'LblPieces4
        '
        Me.LblPieces4.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces4.Location = New System.Drawing.Point(287, 150)
        Me.LblPieces4.Name = "LblPieces4"
        Me.LblPieces4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces4.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces4.TabIndex = 25
        Me.LblPieces4.Text = "Label1"
        '
        'LblPieces5
        '
        Me.LblPieces5.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces5.Location = New System.Drawing.Point(8, 185)
        Me.LblPieces5.Name = "LblPieces5"
        Me.LblPieces5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces5.Size = New System.Drawing.Size(99, 17)
        Me.LblPieces5.TabIndex = 24
        Me.LblPieces5.Text = "Label1"
        '
        'LblPieces6
        '
        Me.LblPieces6.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces6.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces6.Location = New System.Drawing.Point(8, 370)
        Me.LblPieces6.Name = "LblPieces6"
        Me.LblPieces6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces6.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces6.TabIndex = 23
        Me.LblPieces6.Text = "Label1"
        '
        'LblPieces7
        '
        Me.LblPieces7.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces7.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces7.Location = New System.Drawing.Point(8, 398)
        Me.LblPieces7.Name = "LblPieces7"
        Me.LblPieces7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces7.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces7.TabIndex = 22
        Me.LblPieces7.Text = "Label1"
        '
        'LblPieces9
        '
        Me.LblPieces9.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces9.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces9.Location = New System.Drawing.Point(288, 183)
        Me.LblPieces9.Name = "LblPieces9"
        Me.LblPieces9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces9.Size = New System.Drawing.Size(97, 17)
        Me.LblPieces9.TabIndex = 20
        Me.LblPieces9.Text = "Label1"
        '
        'TabCPiece
        '
        Me.TabCPiece.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabCPiece.Controls.Add(Me.TabPage1)
        Me.TabCPiece.Controls.Add(Me.TabPage5)
        Me.TabCPiece.Controls.Add(Me.TabPage2)
        Me.TabCPiece.Location = New System.Drawing.Point(0, 42)
        Me.TabCPiece.Name = "TabCPiece"
        Me.TabCPiece.SelectedIndex = 0
        Me.TabCPiece.Size = New System.Drawing.Size(768, 469)
        Me.TabCPiece.TabIndex = 79
        '
        'FrmInformationPiece
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(769, 523)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabCPiece)
        Me.Controls.Add(Me.TlbPieces)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(6, 50)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInformationPiece"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TlbPieces.ResumeLayout(False)
        Me.TlbPieces.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Frapiece5.ResumeLayout(False)
        CType(Me.C1FGPieces6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.Frapiece3.ResumeLayout(False)
        CType(Me.C1FGPieces2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.Frapiece0.ResumeLayout(False)
        Me.Frapiece0.PerformLayout()
        CType(Me.ImgPiece, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCPiece.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
	Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
	Public WithEvents Frapiece5 As System.Windows.Forms.GroupBox
	Friend WithEvents C1FGPieces6 As C1.Win.C1FlexGrid.C1FlexGrid
	Public WithEvents LblHisto As System.Windows.Forms.Label
	Public WithEvents LblVsF8 As System.Windows.Forms.Label
	Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
	Public WithEvents Frapiece3 As System.Windows.Forms.GroupBox
	Friend WithEvents C1FGPieces2 As C1.Win.C1FlexGrid.C1FlexGrid
	Public WithEvents LblVsF3 As System.Windows.Forms.Label
	Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
	Public WithEvents Frapiece0 As System.Windows.Forms.GroupBox
	Public WithEvents TxtPieces8 As System.Windows.Forms.TextBox
	Public WithEvents LblPieces8 As System.Windows.Forms.Label
	Public WithEvents TxtPieces1 As System.Windows.Forms.TextBox
	Public WithEvents TxtPieces0 As System.Windows.Forms.TextBox
	Public WithEvents TxtPieces2 As System.Windows.Forms.TextBox
	Public WithEvents TxtPieces3 As System.Windows.Forms.TextBox
	Public WithEvents TxtPieces4 As System.Windows.Forms.TextBox
	Public WithEvents TxtPieces5 As System.Windows.Forms.TextBox
	Public WithEvents txtLieu As System.Windows.Forms.TextBox
	Public WithEvents TxtPieces7 As System.Windows.Forms.TextBox
	Public WithEvents TxtPieces9 As System.Windows.Forms.TextBox
	Public WithEvents txtProp As System.Windows.Forms.TextBox
	Public WithEvents LblPieces1 As System.Windows.Forms.Label
	Public WithEvents LblPieces0 As System.Windows.Forms.Label
	Public WithEvents LblPieces2 As System.Windows.Forms.Label
	Public WithEvents LblPieces3 As System.Windows.Forms.Label
	Public WithEvents LblPieces4 As System.Windows.Forms.Label
	Public WithEvents LblPieces5 As System.Windows.Forms.Label
	Public WithEvents LblPieces6 As System.Windows.Forms.Label
	Public WithEvents LblPieces7 As System.Windows.Forms.Label
	Public WithEvents LblPieces9 As System.Windows.Forms.Label
	Friend WithEvents TabCPiece As System.Windows.Forms.TabControl
	Public WithEvents LblEtat As System.Windows.Forms.Label
	Friend WithEvents ImgPiece As System.Windows.Forms.PictureBox
	Public WithEvents txtDetailLieu As System.Windows.Forms.TextBox
	Public WithEvents txtDetailProp As System.Windows.Forms.TextBox
#End Region
End Class
