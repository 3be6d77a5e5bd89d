<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmEmprunteurs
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
	Public WithEvents _TlbMenuElements_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbMenuElements_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbMenuElements_Button5 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbMenuElements_Button6 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbMenuElements_Button7 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbMenuElements_Button8 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbMenuElements_Button13 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbMenuElements_Button14 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbMenuElements_Button15 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbMenuElements As System.Windows.Forms.ToolStrip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.TlbMenuElements = New System.Windows.Forms.ToolStrip()
		Me._TlbMenuElements_Button1 = New System.Windows.Forms.ToolStripButton()
		Me._TlbMenuElements_Button2 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbMenuElements_Button5 = New System.Windows.Forms.ToolStripButton()
		Me._TlbMenuElements_Button6 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbMenuElements_Button7 = New System.Windows.Forms.ToolStripButton()
		Me._TlbMenuElements_Button8 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbMenuElements_Button13 = New System.Windows.Forms.ToolStripButton()
		Me._TlbMenuElements_Button14 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbMenuElements_Button15 = New System.Windows.Forms.ToolStripButton()
		Me._TlbMenuElements_Button16 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbMenuElements_Button17 = New System.Windows.Forms.ToolStripButton()
		Me.FraElements0 = New System.Windows.Forms.GroupBox()
		Me.LblPrets = New System.Windows.Forms.Label()
		Me.C1FGPrets = New C1.Win.C1FlexGrid.C1FlexGrid()
		Me.CmdFicEq0 = New System.Windows.Forms.Button()
		Me.TxtEmpr9 = New System.Windows.Forms.TextBox()
		Me.Lbl9 = New System.Windows.Forms.Label()
		Me.ChkIntExt = New System.Windows.Forms.CheckBox()
		Me.TxtEmpr8 = New System.Windows.Forms.TextBox()
		Me.TxtEmpr7 = New System.Windows.Forms.TextBox()
		Me.TxtEmpr6 = New System.Windows.Forms.TextBox()
		Me.Lbl8 = New System.Windows.Forms.Label()
		Me.Lbl7 = New System.Windows.Forms.Label()
		Me.Lbl6 = New System.Windows.Forms.Label()
		Me.TxtEmpr5 = New System.Windows.Forms.TextBox()
		Me.ChkUtilisable = New System.Windows.Forms.CheckBox()
		Me.TxtEmpr4 = New System.Windows.Forms.TextBox()
		Me.TxtEmpr0 = New System.Windows.Forms.TextBox()
		Me.TxtEmpr1 = New System.Windows.Forms.TextBox()
		Me.TxtEmpr3 = New System.Windows.Forms.TextBox()
		Me.Lbl4 = New System.Windows.Forms.Label()
		Me.Lbl5 = New System.Windows.Forms.Label()
		Me.LblO = New System.Windows.Forms.Label()
		Me.Lbl1 = New System.Windows.Forms.Label()
		Me.Lbl3 = New System.Windows.Forms.Label()
		Me.CmdVA1 = New System.Windows.Forms.Button()
		Me.CmdVA0 = New System.Windows.Forms.Button()
		Me.C1FGDesti = New C1.Win.C1FlexGrid.C1FlexGrid()
		Me.ComDFontionsOpen = New System.Windows.Forms.OpenFileDialog()
		Me.TlbMenuElements.SuspendLayout
		Me.FraElements0.SuspendLayout
		CType(Me.C1FGPrets,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.C1FGDesti,System.ComponentModel.ISupportInitialize).BeginInit
		Me.SuspendLayout
		'
		'TlbMenuElements
		'
		Me.TlbMenuElements.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbMenuElements.ImageScalingSize = New System.Drawing.Size(32, 32)
		Me.TlbMenuElements.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbMenuElements_Button1, Me._TlbMenuElements_Button2, Me._TlbMenuElements_Button5, Me._TlbMenuElements_Button6, Me._TlbMenuElements_Button7, Me._TlbMenuElements_Button8, Me._TlbMenuElements_Button13, Me._TlbMenuElements_Button14, Me._TlbMenuElements_Button15, Me._TlbMenuElements_Button16, Me._TlbMenuElements_Button17})
		Me.TlbMenuElements.Location = New System.Drawing.Point(0, 0)
		Me.TlbMenuElements.Name = "TlbMenuElements"
		Me.TlbMenuElements.Size = New System.Drawing.Size(1317, 25)
		Me.TlbMenuElements.TabIndex = 17
		'
		'_TlbMenuElements_Button1
		'
		Me._TlbMenuElements_Button1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me._TlbMenuElements_Button1.Name = "_TlbMenuElements_Button1"
		Me._TlbMenuElements_Button1.Size = New System.Drawing.Size(23, 22)
		Me._TlbMenuElements_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbMenuElements_Button2
		'
		Me._TlbMenuElements_Button2.Name = "_TlbMenuElements_Button2"
		Me._TlbMenuElements_Button2.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbMenuElements_Button5
		'
		Me._TlbMenuElements_Button5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me._TlbMenuElements_Button5.Name = "_TlbMenuElements_Button5"
		Me._TlbMenuElements_Button5.Size = New System.Drawing.Size(23, 22)
		Me._TlbMenuElements_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbMenuElements_Button6
		'
		Me._TlbMenuElements_Button6.Name = "_TlbMenuElements_Button6"
		Me._TlbMenuElements_Button6.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbMenuElements_Button7
		'
		Me._TlbMenuElements_Button7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me._TlbMenuElements_Button7.Name = "_TlbMenuElements_Button7"
		Me._TlbMenuElements_Button7.Size = New System.Drawing.Size(23, 22)
		Me._TlbMenuElements_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbMenuElements_Button8
		'
		Me._TlbMenuElements_Button8.Name = "_TlbMenuElements_Button8"
		Me._TlbMenuElements_Button8.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbMenuElements_Button13
		'
		Me._TlbMenuElements_Button13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me._TlbMenuElements_Button13.Name = "_TlbMenuElements_Button13"
		Me._TlbMenuElements_Button13.Size = New System.Drawing.Size(23, 22)
		Me._TlbMenuElements_Button13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbMenuElements_Button14
		'
		Me._TlbMenuElements_Button14.Name = "_TlbMenuElements_Button14"
		Me._TlbMenuElements_Button14.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbMenuElements_Button15
		'
		Me._TlbMenuElements_Button15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me._TlbMenuElements_Button15.Name = "_TlbMenuElements_Button15"
		Me._TlbMenuElements_Button15.Size = New System.Drawing.Size(23, 22)
		Me._TlbMenuElements_Button15.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbMenuElements_Button16
		'
		Me._TlbMenuElements_Button16.Name = "_TlbMenuElements_Button16"
		Me._TlbMenuElements_Button16.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbMenuElements_Button17
		'
		Me._TlbMenuElements_Button17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me._TlbMenuElements_Button17.Name = "_TlbMenuElements_Button17"
		Me._TlbMenuElements_Button17.Size = New System.Drawing.Size(23, 22)
		'
		'FraElements0
		'
		Me.FraElements0.BackColor = System.Drawing.SystemColors.Control
		Me.FraElements0.Controls.Add(Me.LblPrets)
		Me.FraElements0.Controls.Add(Me.C1FGPrets)
		Me.FraElements0.Controls.Add(Me.CmdFicEq0)
		Me.FraElements0.Controls.Add(Me.TxtEmpr9)
		Me.FraElements0.Controls.Add(Me.Lbl9)
		Me.FraElements0.Controls.Add(Me.ChkIntExt)
		Me.FraElements0.Controls.Add(Me.TxtEmpr8)
		Me.FraElements0.Controls.Add(Me.TxtEmpr7)
		Me.FraElements0.Controls.Add(Me.TxtEmpr6)
		Me.FraElements0.Controls.Add(Me.Lbl8)
		Me.FraElements0.Controls.Add(Me.Lbl7)
		Me.FraElements0.Controls.Add(Me.Lbl6)
		Me.FraElements0.Controls.Add(Me.TxtEmpr5)
		Me.FraElements0.Controls.Add(Me.ChkUtilisable)
		Me.FraElements0.Controls.Add(Me.TxtEmpr4)
		Me.FraElements0.Controls.Add(Me.TxtEmpr0)
		Me.FraElements0.Controls.Add(Me.TxtEmpr1)
		Me.FraElements0.Controls.Add(Me.TxtEmpr3)
		Me.FraElements0.Controls.Add(Me.Lbl4)
		Me.FraElements0.Controls.Add(Me.Lbl5)
		Me.FraElements0.Controls.Add(Me.LblO)
		Me.FraElements0.Controls.Add(Me.Lbl1)
		Me.FraElements0.Controls.Add(Me.Lbl3)
		Me.FraElements0.Enabled = false
		Me.FraElements0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraElements0.Location = New System.Drawing.Point(443, 35)
		Me.FraElements0.Name = "FraElements0"
		Me.FraElements0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraElements0.Size = New System.Drawing.Size(874, 363)
		Me.FraElements0.TabIndex = 29
		Me.FraElements0.TabStop = false
		'
		'LblPrets
		'
		Me.LblPrets.BackColor = System.Drawing.Color.Transparent
		Me.LblPrets.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblPrets.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblPrets.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblPrets.Location = New System.Drawing.Point(459, 18)
		Me.LblPrets.Name = "LblPrets"
		Me.LblPrets.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblPrets.Size = New System.Drawing.Size(409, 17)
		Me.LblPrets.TabIndex = 96
		Me.LblPrets.Text = "Label1"
		Me.LblPrets.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'C1FGPrets
		'
		Me.C1FGPrets.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
		Me.C1FGPrets.AllowEditing = false
		Me.C1FGPrets.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
		Me.C1FGPrets.AutoGenerateColumns = false
		Me.C1FGPrets.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
		Me.C1FGPrets.ColumnInfo = "3,0,0,0,0,95,Columns:0{Style:""DataType:System.String;TextAlign:LeftCenter;""" & _ 
    ";}" & Global.Microsoft.VisualBasic.ChrW(9) & "1{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" &
    "" & Global.Microsoft.VisualBasic.ChrW(9) & "2{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" &
    "" & Global.Microsoft.VisualBasic.ChrW(9) & ""
		Me.C1FGPrets.Location = New System.Drawing.Point(459, 40)
		Me.C1FGPrets.Name = "C1FGPrets"
		Me.C1FGPrets.Rows.Count = 1
		Me.C1FGPrets.Rows.DefaultSize = 19
		Me.C1FGPrets.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
		Me.C1FGPrets.Size = New System.Drawing.Size(409, 309)
		Me.C1FGPrets.TabIndex = 95
		'
		'CmdFicEq0
		'
		Me.CmdFicEq0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdFicEq0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdFicEq0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdFicEq0.Location = New System.Drawing.Point(423, 328)
		Me.CmdFicEq0.Name = "CmdFicEq0"
		Me.CmdFicEq0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdFicEq0.Size = New System.Drawing.Size(19, 21)
		Me.CmdFicEq0.TabIndex = 12
		Me.CmdFicEq0.Text = "..."
		Me.CmdFicEq0.UseVisualStyleBackColor = false
		'
		'TxtEmpr9
		'
		Me.TxtEmpr9.AcceptsReturn = true
		Me.TxtEmpr9.BackColor = System.Drawing.SystemColors.Window
		Me.TxtEmpr9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtEmpr9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtEmpr9.Location = New System.Drawing.Point(143, 329)
		Me.TxtEmpr9.MaxLength = 255
		Me.TxtEmpr9.Name = "TxtEmpr9"
		Me.TxtEmpr9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtEmpr9.Size = New System.Drawing.Size(274, 20)
		Me.TxtEmpr9.TabIndex = 11
		'
		'Lbl9
		'
		Me.Lbl9.BackColor = System.Drawing.Color.Transparent
		Me.Lbl9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Lbl9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Lbl9.Location = New System.Drawing.Point(9, 329)
		Me.Lbl9.Name = "Lbl9"
		Me.Lbl9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Lbl9.Size = New System.Drawing.Size(129, 17)
		Me.Lbl9.TabIndex = 94
		Me.Lbl9.Text = "Label1"
		Me.Lbl9.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'ChkIntExt
		'
		Me.ChkIntExt.BackColor = System.Drawing.SystemColors.Control
		Me.ChkIntExt.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkIntExt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkIntExt.Location = New System.Drawing.Point(8, 190)
		Me.ChkIntExt.Name = "ChkIntExt"
		Me.ChkIntExt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ChkIntExt.Size = New System.Drawing.Size(129, 17)
		Me.ChkIntExt.TabIndex = 5
		Me.ChkIntExt.Text = "Check1"
		Me.ChkIntExt.UseVisualStyleBackColor = false
		'
		'TxtEmpr8
		'
		Me.TxtEmpr8.AcceptsReturn = true
		Me.TxtEmpr8.BackColor = System.Drawing.SystemColors.Window
		Me.TxtEmpr8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtEmpr8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtEmpr8.Location = New System.Drawing.Point(143, 301)
		Me.TxtEmpr8.MaxLength = 80
		Me.TxtEmpr8.Name = "TxtEmpr8"
		Me.TxtEmpr8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtEmpr8.Size = New System.Drawing.Size(299, 20)
		Me.TxtEmpr8.TabIndex = 10
		'
		'TxtEmpr7
		'
		Me.TxtEmpr7.AcceptsReturn = true
		Me.TxtEmpr7.BackColor = System.Drawing.SystemColors.Window
		Me.TxtEmpr7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtEmpr7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtEmpr7.Location = New System.Drawing.Point(144, 274)
		Me.TxtEmpr7.MaxLength = 60
		Me.TxtEmpr7.Name = "TxtEmpr7"
		Me.TxtEmpr7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtEmpr7.Size = New System.Drawing.Size(298, 20)
		Me.TxtEmpr7.TabIndex = 9
		'
		'TxtEmpr6
		'
		Me.TxtEmpr6.AcceptsReturn = true
		Me.TxtEmpr6.BackColor = System.Drawing.SystemColors.Window
		Me.TxtEmpr6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtEmpr6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtEmpr6.Location = New System.Drawing.Point(144, 246)
		Me.TxtEmpr6.MaxLength = 20
		Me.TxtEmpr6.Name = "TxtEmpr6"
		Me.TxtEmpr6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtEmpr6.Size = New System.Drawing.Size(237, 20)
		Me.TxtEmpr6.TabIndex = 8
		'
		'Lbl8
		'
		Me.Lbl8.BackColor = System.Drawing.Color.Transparent
		Me.Lbl8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Lbl8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Lbl8.Location = New System.Drawing.Point(8, 301)
		Me.Lbl8.Name = "Lbl8"
		Me.Lbl8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Lbl8.Size = New System.Drawing.Size(129, 17)
		Me.Lbl8.TabIndex = 42
		Me.Lbl8.Text = "Label1"
		Me.Lbl8.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Lbl7
		'
		Me.Lbl7.BackColor = System.Drawing.Color.Transparent
		Me.Lbl7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Lbl7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Lbl7.Location = New System.Drawing.Point(8, 274)
		Me.Lbl7.Name = "Lbl7"
		Me.Lbl7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Lbl7.Size = New System.Drawing.Size(129, 17)
		Me.Lbl7.TabIndex = 41
		Me.Lbl7.Text = "Label1"
		Me.Lbl7.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Lbl6
		'
		Me.Lbl6.BackColor = System.Drawing.Color.Transparent
		Me.Lbl6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Lbl6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Lbl6.Location = New System.Drawing.Point(8, 246)
		Me.Lbl6.Name = "Lbl6"
		Me.Lbl6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Lbl6.Size = New System.Drawing.Size(129, 17)
		Me.Lbl6.TabIndex = 40
		Me.Lbl6.Text = "Label1"
		Me.Lbl6.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'TxtEmpr5
		'
		Me.TxtEmpr5.AcceptsReturn = true
		Me.TxtEmpr5.BackColor = System.Drawing.SystemColors.Window
		Me.TxtEmpr5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtEmpr5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtEmpr5.Location = New System.Drawing.Point(144, 216)
		Me.TxtEmpr5.MaxLength = 20
		Me.TxtEmpr5.Name = "TxtEmpr5"
		Me.TxtEmpr5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtEmpr5.Size = New System.Drawing.Size(237, 20)
		Me.TxtEmpr5.TabIndex = 7
		'
		'ChkUtilisable
		'
		Me.ChkUtilisable.BackColor = System.Drawing.SystemColors.Control
		Me.ChkUtilisable.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkUtilisable.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkUtilisable.Location = New System.Drawing.Point(226, 190)
		Me.ChkUtilisable.Name = "ChkUtilisable"
		Me.ChkUtilisable.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ChkUtilisable.Size = New System.Drawing.Size(129, 17)
		Me.ChkUtilisable.TabIndex = 6
		Me.ChkUtilisable.Text = "Check1"
		Me.ChkUtilisable.UseVisualStyleBackColor = false
		'
		'TxtEmpr4
		'
		Me.TxtEmpr4.AcceptsReturn = true
		Me.TxtEmpr4.BackColor = System.Drawing.SystemColors.Window
		Me.TxtEmpr4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtEmpr4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtEmpr4.Location = New System.Drawing.Point(144, 164)
		Me.TxtEmpr4.MaxLength = 50
		Me.TxtEmpr4.Name = "TxtEmpr4"
		Me.TxtEmpr4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtEmpr4.Size = New System.Drawing.Size(298, 20)
		Me.TxtEmpr4.TabIndex = 4
		'
		'TxtEmpr0
		'
		Me.TxtEmpr0.AcceptsReturn = true
		Me.TxtEmpr0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtEmpr0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtEmpr0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtEmpr0.Location = New System.Drawing.Point(144, 16)
		Me.TxtEmpr0.MaxLength = 50
		Me.TxtEmpr0.Name = "TxtEmpr0"
		Me.TxtEmpr0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtEmpr0.Size = New System.Drawing.Size(298, 20)
		Me.TxtEmpr0.TabIndex = 0
		'
		'TxtEmpr1
		'
		Me.TxtEmpr1.AcceptsReturn = true
		Me.TxtEmpr1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtEmpr1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtEmpr1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtEmpr1.Location = New System.Drawing.Point(144, 40)
		Me.TxtEmpr1.MaxLength = 150
		Me.TxtEmpr1.Name = "TxtEmpr1"
		Me.TxtEmpr1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtEmpr1.Size = New System.Drawing.Size(298, 20)
		Me.TxtEmpr1.TabIndex = 1
		'
		'TxtEmpr3
		'
		Me.TxtEmpr3.AcceptsReturn = true
		Me.TxtEmpr3.BackColor = System.Drawing.SystemColors.Window
		Me.TxtEmpr3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtEmpr3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtEmpr3.Location = New System.Drawing.Point(144, 66)
		Me.TxtEmpr3.MaxLength = 0
		Me.TxtEmpr3.Multiline = true
		Me.TxtEmpr3.Name = "TxtEmpr3"
		Me.TxtEmpr3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtEmpr3.Size = New System.Drawing.Size(298, 94)
		Me.TxtEmpr3.TabIndex = 3
		'
		'Lbl4
		'
		Me.Lbl4.BackColor = System.Drawing.Color.Transparent
		Me.Lbl4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Lbl4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Lbl4.Location = New System.Drawing.Point(8, 166)
		Me.Lbl4.Name = "Lbl4"
		Me.Lbl4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Lbl4.Size = New System.Drawing.Size(129, 17)
		Me.Lbl4.TabIndex = 39
		Me.Lbl4.Text = "Label1"
		Me.Lbl4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Lbl5
		'
		Me.Lbl5.BackColor = System.Drawing.Color.Transparent
		Me.Lbl5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Lbl5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Lbl5.Location = New System.Drawing.Point(8, 216)
		Me.Lbl5.Name = "Lbl5"
		Me.Lbl5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Lbl5.Size = New System.Drawing.Size(129, 17)
		Me.Lbl5.TabIndex = 35
		Me.Lbl5.Text = "Label1"
		Me.Lbl5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblO
		'
		Me.LblO.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
		Me.LblO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblO.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblO.ForeColor = System.Drawing.Color.Blue
		Me.LblO.Location = New System.Drawing.Point(8, 16)
		Me.LblO.Name = "LblO"
		Me.LblO.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblO.Size = New System.Drawing.Size(129, 17)
		Me.LblO.TabIndex = 33
		Me.LblO.Text = "Label1"
		Me.LblO.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Lbl1
		'
		Me.Lbl1.BackColor = System.Drawing.Color.Transparent
		Me.Lbl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Lbl1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Lbl1.Location = New System.Drawing.Point(8, 40)
		Me.Lbl1.Name = "Lbl1"
		Me.Lbl1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Lbl1.Size = New System.Drawing.Size(129, 17)
		Me.Lbl1.TabIndex = 32
		Me.Lbl1.Text = "Label1"
		Me.Lbl1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Lbl3
		'
		Me.Lbl3.BackColor = System.Drawing.Color.Transparent
		Me.Lbl3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lbl3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Lbl3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Lbl3.Location = New System.Drawing.Point(9, 66)
		Me.Lbl3.Name = "Lbl3"
		Me.Lbl3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Lbl3.Size = New System.Drawing.Size(129, 17)
		Me.Lbl3.TabIndex = 31
		Me.Lbl3.Text = "Label1"
		Me.Lbl3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'CmdVA1
		'
		Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA1.Location = New System.Drawing.Point(710, 419)
		Me.CmdVA1.Name = "CmdVA1"
		Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA1.TabIndex = 14
		Me.CmdVA1.UseVisualStyleBackColor = false
		Me.CmdVA1.Visible = false
		'
		'CmdVA0
		'
		Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA0.Location = New System.Drawing.Point(634, 419)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA0.TabIndex = 13
		Me.CmdVA0.UseVisualStyleBackColor = false
		Me.CmdVA0.Visible = false
		'
		'C1FGDesti
		'
		Me.C1FGDesti.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
		Me.C1FGDesti.AllowEditing = false
		Me.C1FGDesti.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
		Me.C1FGDesti.AutoGenerateColumns = false
		Me.C1FGDesti.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
		Me.C1FGDesti.ColumnInfo = "2,0,0,0,0,95,Columns:0{Style:""DataType:System.String;TextAlign:LeftCenter;""" & _ 
    ";}" & Global.Microsoft.VisualBasic.ChrW(9) & "1{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" &
    "" & Global.Microsoft.VisualBasic.ChrW(9) & ""
		Me.C1FGDesti.Location = New System.Drawing.Point(0, 40)
		Me.C1FGDesti.Name = "C1FGDesti"
		Me.C1FGDesti.Rows.DefaultSize = 19
		Me.C1FGDesti.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
		Me.C1FGDesti.Size = New System.Drawing.Size(437, 514)
		Me.C1FGDesti.TabIndex = 34
		'
		'FrmEmprunteurs
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(1317, 555)
		Me.Controls.Add(Me.FraElements0)
		Me.Controls.Add(Me.C1FGDesti)
		Me.Controls.Add(Me.CmdVA1)
		Me.Controls.Add(Me.CmdVA0)
		Me.Controls.Add(Me.TlbMenuElements)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "FrmEmprunteurs"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Form1"
		Me.TlbMenuElements.ResumeLayout(false)
		Me.TlbMenuElements.PerformLayout
		Me.FraElements0.ResumeLayout(false)
		Me.FraElements0.PerformLayout
		CType(Me.C1FGPrets,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.C1FGDesti,System.ComponentModel.ISupportInitialize).EndInit
		Me.ResumeLayout(false)
		Me.PerformLayout
		
End Sub
	Public WithEvents FraElements0 As System.Windows.Forms.GroupBox
	Public WithEvents TxtEmpr5 As System.Windows.Forms.TextBox
	Public WithEvents ChkUtilisable As System.Windows.Forms.CheckBox
	Public WithEvents TxtEmpr4 As System.Windows.Forms.TextBox
	Public WithEvents TxtEmpr0 As System.Windows.Forms.TextBox
	Public WithEvents TxtEmpr1 As System.Windows.Forms.TextBox
	Public WithEvents TxtEmpr3 As System.Windows.Forms.TextBox
	Public WithEvents Lbl4 As System.Windows.Forms.Label
	Public WithEvents Lbl5 As System.Windows.Forms.Label
	Public WithEvents LblO As System.Windows.Forms.Label
	Public WithEvents Lbl1 As System.Windows.Forms.Label
	Public WithEvents Lbl3 As System.Windows.Forms.Label
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents ChkIntExt As System.Windows.Forms.CheckBox
	Public WithEvents TxtEmpr8 As System.Windows.Forms.TextBox
	Public WithEvents TxtEmpr7 As System.Windows.Forms.TextBox
	Public WithEvents TxtEmpr6 As System.Windows.Forms.TextBox
	Public WithEvents Lbl8 As System.Windows.Forms.Label
	Public WithEvents Lbl7 As System.Windows.Forms.Label
	Public WithEvents Lbl6 As System.Windows.Forms.Label
    Friend WithEvents C1FGDesti As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents _TlbMenuElements_Button16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _TlbMenuElements_Button17 As System.Windows.Forms.ToolStripButton
    Public WithEvents TxtEmpr9 As System.Windows.Forms.TextBox
    Public WithEvents Lbl9 As System.Windows.Forms.Label
    Public WithEvents CmdFicEq0 As System.Windows.Forms.Button
    Public WithEvents ComDFontionsOpen As System.Windows.Forms.OpenFileDialog
    Public WithEvents LblPrets As System.Windows.Forms.Label
    Friend WithEvents C1FGPrets As C1.Win.C1FlexGrid.C1FlexGrid
#End Region
End Class
