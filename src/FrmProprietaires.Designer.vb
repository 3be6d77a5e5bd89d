<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmProprietaires
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Static fTerminateCalled As Boolean
		If Disposing Then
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
	Public WithEvents txtPrenom As System.Windows.Forms.TextBox
	Public WithEvents TxtId As System.Windows.Forms.TextBox
	Public WithEvents txtNom As System.Windows.Forms.TextBox
	Public WithEvents txtAdresse As System.Windows.Forms.TextBox
	Public WithEvents lblAdresse As System.Windows.Forms.Label
	Public WithEvents lblPrenom As System.Windows.Forms.Label
	Public WithEvents lblNom As System.Windows.Forms.Label
	Public WithEvents LblId As System.Windows.Forms.Label
	Public WithEvents FraInterv0 As System.Windows.Forms.GroupBox
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents _TlbProp_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents sep1 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbProp_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents sep2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbProp_Button5 As System.Windows.Forms.ToolStripButton
	Public WithEvents sep3 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbProp_Button7 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbProp As System.Windows.Forms.ToolStrip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	'DO NOT PUT CODE In InitializeComponent
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.FraInterv0 = New System.Windows.Forms.GroupBox()
        Me.txtRefClient = New System.Windows.Forms.TextBox()
        Me.txtPort = New System.Windows.Forms.TextBox()
        Me.txttel = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.lblrefcli = New System.Windows.Forms.Label()
        Me.lblport = New System.Windows.Forms.Label()
        Me.lbltel = New System.Windows.Forms.Label()
        Me.lblemail = New System.Windows.Forms.Label()
        Me.rdbType1 = New System.Windows.Forms.RadioButton()
        Me.rdbType0 = New System.Windows.Forms.RadioButton()
        Me.txtPays = New System.Windows.Forms.TextBox()
        Me.txtVille = New System.Windows.Forms.TextBox()
        Me.txtCP = New System.Windows.Forms.TextBox()
        Me.lblPays = New System.Windows.Forms.Label()
        Me.lblVille = New System.Windows.Forms.Label()
        Me.lblCP = New System.Windows.Forms.Label()
        Me.txtPrenom = New System.Windows.Forms.TextBox()
        Me.TxtId = New System.Windows.Forms.TextBox()
        Me.txtNom = New System.Windows.Forms.TextBox()
        Me.txtAdresse = New System.Windows.Forms.TextBox()
        Me.lblAdresse = New System.Windows.Forms.Label()
        Me.lblPrenom = New System.Windows.Forms.Label()
        Me.lblNom = New System.Windows.Forms.Label()
        Me.LblId = New System.Windows.Forms.Label()
        Me.CmdVA0 = New System.Windows.Forms.Button()
        Me.CmdVA1 = New System.Windows.Forms.Button()
        Me.TlbProp = New System.Windows.Forms.ToolStrip()
        Me._TlbProp_Button1 = New System.Windows.Forms.ToolStripButton()
        Me.sep1 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbProp_Button3 = New System.Windows.Forms.ToolStripButton()
        Me.sep2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbProp_Button5 = New System.Windows.Forms.ToolStripButton()
        Me.sep3 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbProp_Button7 = New System.Windows.Forms.ToolStripButton()
        Me.C1FGProp = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.FraInterv0.SuspendLayout()
        Me.TlbProp.SuspendLayout()
        CType(Me.C1FGProp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FraInterv0
        '
        Me.FraInterv0.BackColor = System.Drawing.SystemColors.Control
        Me.FraInterv0.Controls.Add(Me.txtRefClient)
        Me.FraInterv0.Controls.Add(Me.txtPort)
        Me.FraInterv0.Controls.Add(Me.txttel)
        Me.FraInterv0.Controls.Add(Me.txtEmail)
        Me.FraInterv0.Controls.Add(Me.lblrefcli)
        Me.FraInterv0.Controls.Add(Me.lblport)
        Me.FraInterv0.Controls.Add(Me.lbltel)
        Me.FraInterv0.Controls.Add(Me.lblemail)
        Me.FraInterv0.Controls.Add(Me.rdbType1)
        Me.FraInterv0.Controls.Add(Me.rdbType0)
        Me.FraInterv0.Controls.Add(Me.txtPays)
        Me.FraInterv0.Controls.Add(Me.txtVille)
        Me.FraInterv0.Controls.Add(Me.txtCP)
        Me.FraInterv0.Controls.Add(Me.lblPays)
        Me.FraInterv0.Controls.Add(Me.lblVille)
        Me.FraInterv0.Controls.Add(Me.lblCP)
        Me.FraInterv0.Controls.Add(Me.txtPrenom)
        Me.FraInterv0.Controls.Add(Me.TxtId)
        Me.FraInterv0.Controls.Add(Me.txtNom)
        Me.FraInterv0.Controls.Add(Me.txtAdresse)
        Me.FraInterv0.Controls.Add(Me.lblAdresse)
        Me.FraInterv0.Controls.Add(Me.lblPrenom)
        Me.FraInterv0.Controls.Add(Me.lblNom)
        Me.FraInterv0.Controls.Add(Me.LblId)
        Me.FraInterv0.Enabled = False
        Me.FraInterv0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraInterv0.Location = New System.Drawing.Point(528, 40)
        Me.FraInterv0.Name = "FraInterv0"
        Me.FraInterv0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraInterv0.Size = New System.Drawing.Size(487, 403)
        Me.FraInterv0.TabIndex = 8
        Me.FraInterv0.TabStop = False
        '
        'txtRefClient
        '
        Me.txtRefClient.AcceptsReturn = True
        Me.txtRefClient.BackColor = System.Drawing.SystemColors.Window
        Me.txtRefClient.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRefClient.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRefClient.Location = New System.Drawing.Point(112, 372)
        Me.txtRefClient.MaxLength = 50
        Me.txtRefClient.Name = "txtRefClient"
        Me.txtRefClient.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRefClient.Size = New System.Drawing.Size(242, 20)
        Me.txtRefClient.TabIndex = 15
        '
        'txtPort
        '
        Me.txtPort.AcceptsReturn = True
        Me.txtPort.BackColor = System.Drawing.SystemColors.Window
        Me.txtPort.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPort.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPort.Location = New System.Drawing.Point(112, 344)
        Me.txtPort.MaxLength = 20
        Me.txtPort.Name = "txtPort"
        Me.txtPort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPort.Size = New System.Drawing.Size(189, 20)
        Me.txtPort.TabIndex = 14
        '
        'txttel
        '
        Me.txttel.AcceptsReturn = True
        Me.txttel.BackColor = System.Drawing.SystemColors.Window
        Me.txttel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txttel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txttel.Location = New System.Drawing.Point(112, 316)
        Me.txttel.MaxLength = 20
        Me.txttel.Name = "txttel"
        Me.txttel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txttel.Size = New System.Drawing.Size(189, 20)
        Me.txttel.TabIndex = 13
        '
        'txtEmail
        '
        Me.txtEmail.AcceptsReturn = True
        Me.txtEmail.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEmail.Location = New System.Drawing.Point(112, 288)
        Me.txtEmail.MaxLength = 60
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEmail.Size = New System.Drawing.Size(361, 20)
        Me.txtEmail.TabIndex = 12
        '
        'lblrefcli
        '
        Me.lblrefcli.BackColor = System.Drawing.Color.Transparent
        Me.lblrefcli.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblrefcli.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblrefcli.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblrefcli.Location = New System.Drawing.Point(9, 372)
        Me.lblrefcli.Name = "lblrefcli"
        Me.lblrefcli.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblrefcli.Size = New System.Drawing.Size(97, 17)
        Me.lblrefcli.TabIndex = 25
        Me.lblrefcli.Text = "Label1"
        Me.lblrefcli.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblport
        '
        Me.lblport.BackColor = System.Drawing.Color.Transparent
        Me.lblport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblport.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblport.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblport.Location = New System.Drawing.Point(9, 344)
        Me.lblport.Name = "lblport"
        Me.lblport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblport.Size = New System.Drawing.Size(97, 17)
        Me.lblport.TabIndex = 24
        Me.lblport.Text = "Label1"
        Me.lblport.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbltel
        '
        Me.lbltel.BackColor = System.Drawing.Color.Transparent
        Me.lbltel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbltel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbltel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lbltel.Location = New System.Drawing.Point(9, 316)
        Me.lbltel.Name = "lbltel"
        Me.lbltel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbltel.Size = New System.Drawing.Size(97, 17)
        Me.lbltel.TabIndex = 23
        Me.lbltel.Text = "Label1"
        Me.lbltel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblemail
        '
        Me.lblemail.BackColor = System.Drawing.Color.Transparent
        Me.lblemail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblemail.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblemail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblemail.Location = New System.Drawing.Point(9, 288)
        Me.lblemail.Name = "lblemail"
        Me.lblemail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblemail.Size = New System.Drawing.Size(97, 17)
        Me.lblemail.TabIndex = 22
        Me.lblemail.Text = "Label1"
        Me.lblemail.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'rdbType1
        '
        Me.rdbType1.AutoSize = True
        Me.rdbType1.Location = New System.Drawing.Point(172, 90)
        Me.rdbType1.Name = "rdbType1"
        Me.rdbType1.Size = New System.Drawing.Size(90, 17)
        Me.rdbType1.TabIndex = 7
        Me.rdbType1.TabStop = True
        Me.rdbType1.Text = "RadioButton1"
        Me.rdbType1.UseVisualStyleBackColor = True
        '
        'rdbType0
        '
        Me.rdbType0.AutoSize = True
        Me.rdbType0.Location = New System.Drawing.Point(28, 90)
        Me.rdbType0.Name = "rdbType0"
        Me.rdbType0.Size = New System.Drawing.Size(90, 17)
        Me.rdbType0.TabIndex = 6
        Me.rdbType0.TabStop = True
        Me.rdbType0.Text = "RadioButton1"
        Me.rdbType0.UseVisualStyleBackColor = True
        '
        'txtPays
        '
        Me.txtPays.AcceptsReturn = True
        Me.txtPays.BackColor = System.Drawing.SystemColors.Window
        Me.txtPays.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPays.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPays.Location = New System.Drawing.Point(111, 258)
        Me.txtPays.MaxLength = 20
        Me.txtPays.Name = "txtPays"
        Me.txtPays.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPays.Size = New System.Drawing.Size(151, 20)
        Me.txtPays.TabIndex = 11
        '
        'txtVille
        '
        Me.txtVille.AcceptsReturn = True
        Me.txtVille.BackColor = System.Drawing.SystemColors.Window
        Me.txtVille.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVille.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVille.Location = New System.Drawing.Point(112, 230)
        Me.txtVille.MaxLength = 80
        Me.txtVille.Name = "txtVille"
        Me.txtVille.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVille.Size = New System.Drawing.Size(361, 20)
        Me.txtVille.TabIndex = 10
        '
        'txtCP
        '
        Me.txtCP.AcceptsReturn = True
        Me.txtCP.BackColor = System.Drawing.SystemColors.Window
        Me.txtCP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCP.Location = New System.Drawing.Point(112, 202)
        Me.txtCP.MaxLength = 10
        Me.txtCP.Name = "txtCP"
        Me.txtCP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCP.Size = New System.Drawing.Size(109, 20)
        Me.txtCP.TabIndex = 9
        '
        'lblPays
        '
        Me.lblPays.BackColor = System.Drawing.Color.Transparent
        Me.lblPays.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPays.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPays.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPays.Location = New System.Drawing.Point(9, 260)
        Me.lblPays.Name = "lblPays"
        Me.lblPays.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPays.Size = New System.Drawing.Size(97, 17)
        Me.lblPays.TabIndex = 16
        Me.lblPays.Text = "Label1"
        Me.lblPays.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVille
        '
        Me.lblVille.BackColor = System.Drawing.Color.Transparent
        Me.lblVille.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVille.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVille.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblVille.Location = New System.Drawing.Point(9, 232)
        Me.lblVille.Name = "lblVille"
        Me.lblVille.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVille.Size = New System.Drawing.Size(97, 17)
        Me.lblVille.TabIndex = 15
        Me.lblVille.Text = "Label1"
        Me.lblVille.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCP
        '
        Me.lblCP.BackColor = System.Drawing.Color.Transparent
        Me.lblCP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCP.Location = New System.Drawing.Point(9, 204)
        Me.lblCP.Name = "lblCP"
        Me.lblCP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCP.Size = New System.Drawing.Size(97, 17)
        Me.lblCP.TabIndex = 14
        Me.lblCP.Text = "Label1"
        Me.lblCP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtPrenom
        '
        Me.txtPrenom.AcceptsReturn = True
        Me.txtPrenom.BackColor = System.Drawing.SystemColors.Window
        Me.txtPrenom.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPrenom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrenom.Location = New System.Drawing.Point(112, 64)
        Me.txtPrenom.MaxLength = 20
        Me.txtPrenom.Name = "txtPrenom"
        Me.txtPrenom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPrenom.Size = New System.Drawing.Size(276, 20)
        Me.txtPrenom.TabIndex = 5
        '
        'TxtId
        '
        Me.TxtId.AcceptsReturn = True
        Me.TxtId.BackColor = System.Drawing.SystemColors.Window
        Me.TxtId.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtId.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtId.Location = New System.Drawing.Point(112, 16)
        Me.TxtId.MaxLength = 50
        Me.TxtId.Name = "TxtId"
        Me.TxtId.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtId.Size = New System.Drawing.Size(361, 20)
        Me.TxtId.TabIndex = 2
        '
        'txtNom
        '
        Me.txtNom.AcceptsReturn = True
        Me.txtNom.BackColor = System.Drawing.SystemColors.Window
        Me.txtNom.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNom.Location = New System.Drawing.Point(112, 40)
        Me.txtNom.MaxLength = 60
        Me.txtNom.Name = "txtNom"
        Me.txtNom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNom.Size = New System.Drawing.Size(361, 20)
        Me.txtNom.TabIndex = 4
        '
        'txtAdresse
        '
        Me.txtAdresse.AcceptsReturn = True
        Me.txtAdresse.BackColor = System.Drawing.SystemColors.Window
        Me.txtAdresse.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAdresse.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAdresse.Location = New System.Drawing.Point(112, 118)
        Me.txtAdresse.MaxLength = 250
        Me.txtAdresse.Multiline = True
        Me.txtAdresse.Name = "txtAdresse"
        Me.txtAdresse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAdresse.Size = New System.Drawing.Size(361, 75)
        Me.txtAdresse.TabIndex = 8
        '
        'lblAdresse
        '
        Me.lblAdresse.BackColor = System.Drawing.Color.Transparent
        Me.lblAdresse.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAdresse.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAdresse.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblAdresse.Location = New System.Drawing.Point(9, 118)
        Me.lblAdresse.Name = "lblAdresse"
        Me.lblAdresse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAdresse.Size = New System.Drawing.Size(97, 17)
        Me.lblAdresse.TabIndex = 13
        Me.lblAdresse.Text = "Label1"
        Me.lblAdresse.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPrenom
        '
        Me.lblPrenom.BackColor = System.Drawing.Color.Transparent
        Me.lblPrenom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPrenom.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPrenom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPrenom.Location = New System.Drawing.Point(8, 64)
        Me.lblPrenom.Name = "lblPrenom"
        Me.lblPrenom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPrenom.Size = New System.Drawing.Size(97, 17)
        Me.lblPrenom.TabIndex = 12
        Me.lblPrenom.Text = "Label1"
        Me.lblPrenom.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblNom
        '
        Me.lblNom.BackColor = System.Drawing.Color.Transparent
        Me.lblNom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNom.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNom.ForeColor = System.Drawing.Color.Black
        Me.lblNom.Location = New System.Drawing.Point(8, 40)
        Me.lblNom.Name = "lblNom"
        Me.lblNom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNom.Size = New System.Drawing.Size(97, 17)
        Me.lblNom.TabIndex = 11
        Me.lblNom.Text = "Label1"
        Me.lblNom.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblId
        '
        Me.LblId.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblId.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblId.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblId.ForeColor = System.Drawing.Color.Blue
        Me.LblId.Location = New System.Drawing.Point(8, 16)
        Me.LblId.Name = "LblId"
        Me.LblId.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblId.Size = New System.Drawing.Size(97, 17)
        Me.LblId.TabIndex = 9
        Me.LblId.Text = "Label1"
        Me.LblId.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(698, 468)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 16
        Me.CmdVA0.UseVisualStyleBackColor = False
        Me.CmdVA0.Visible = False
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(797, 468)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 17
        Me.CmdVA1.UseVisualStyleBackColor = False
        Me.CmdVA1.Visible = False
        '
        'TlbProp
        '
        Me.TlbProp.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbProp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbProp_Button1, Me.sep1, Me._TlbProp_Button3, Me.sep2, Me._TlbProp_Button5, Me.sep3, Me._TlbProp_Button7})
        Me.TlbProp.Location = New System.Drawing.Point(0, 0)
        Me.TlbProp.Name = "TlbProp"
        Me.TlbProp.Size = New System.Drawing.Size(1027, 25)
        Me.TlbProp.TabIndex = 7
        '
        '_TlbProp_Button1
        '
        Me._TlbProp_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbProp_Button1.Name = "_TlbProp_Button1"
        Me._TlbProp_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbProp_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep1
        '
        Me.sep1.Name = "sep1"
        Me.sep1.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbProp_Button3
        '
        Me._TlbProp_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbProp_Button3.Name = "_TlbProp_Button3"
        Me._TlbProp_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbProp_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep2
        '
        Me.sep2.Name = "sep2"
        Me.sep2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbProp_Button5
        '
        Me._TlbProp_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbProp_Button5.Name = "_TlbProp_Button5"
        Me._TlbProp_Button5.Size = New System.Drawing.Size(23, 22)
        Me._TlbProp_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep3
        '
        Me.sep3.Name = "sep3"
        Me.sep3.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbProp_Button7
        '
        Me._TlbProp_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbProp_Button7.Name = "_TlbProp_Button7"
        Me._TlbProp_Button7.Size = New System.Drawing.Size(23, 22)
        Me._TlbProp_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'C1FGProp
        '
        Me.C1FGProp.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGProp.AllowEditing = False
        Me.C1FGProp.AutoGenerateColumns = False
        Me.C1FGProp.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGProp.ColumnInfo = "3,0,0,0,0,95,Columns:0{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "1{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "2{Style:""DataType:S" &
    "ystem.String;TextAlign:LeftCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.C1FGProp.Location = New System.Drawing.Point(4, 40)
        Me.C1FGProp.Name = "C1FGProp"
        Me.C1FGProp.Rows.Count = 1
        Me.C1FGProp.Rows.DefaultSize = 19
        Me.C1FGProp.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGProp.Size = New System.Drawing.Size(518, 469)
        Me.C1FGProp.TabIndex = 39
        '
        'FrmProprietaires
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1027, 514)
        Me.ControlBox = False
        Me.Controls.Add(Me.FraInterv0)
        Me.Controls.Add(Me.C1FGProp)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.TlbProp)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmProprietaires"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.FraInterv0.ResumeLayout(False)
        Me.FraInterv0.PerformLayout()
        Me.TlbProp.ResumeLayout(False)
        Me.TlbProp.PerformLayout()
        CType(Me.C1FGProp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
    Public WithEvents txtPays As System.Windows.Forms.TextBox
    Public WithEvents txtVille As System.Windows.Forms.TextBox
    Public WithEvents txtCP As System.Windows.Forms.TextBox
    Public WithEvents lblPays As System.Windows.Forms.Label
    Public WithEvents lblVille As System.Windows.Forms.Label
    Public WithEvents lblCP As System.Windows.Forms.Label
    Friend WithEvents C1FGProp As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents rdbType0 As RadioButton
    Friend WithEvents rdbType1 As RadioButton
    Public WithEvents txtRefClient As TextBox
    Public WithEvents txtPort As TextBox
    Public WithEvents txttel As TextBox
    Public WithEvents txtEmail As TextBox
    Public WithEvents lblrefcli As Label
    Public WithEvents lblport As Label
    Public WithEvents lbltel As Label
    Public WithEvents lblemail As Label
End Class
