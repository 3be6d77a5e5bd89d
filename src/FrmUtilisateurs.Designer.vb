<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUtilisateurs
#Region "Code généré par le Concepteur Windows Form "
	Inherits System.Windows.Forms.Form
	Public Sub New()
		MyBase.New()
		'Cet appel est requis par le Concepteur Windows Form.
		InitializeComponent()
	End Sub
	'La méthode substituée Dispose du formulaire pour nettoyer la liste des composants.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Requise par le Concepteur Windows Form
	Private components As System.ComponentModel.IContainer
	Public WithEvents TlbUtil As System.Windows.Forms.ToolStrip
	Public WithEvents TlbUtil_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents sep1 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents TlbUtil_Button2 As System.Windows.Forms.ToolStripButton
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents ComDialogOpen As System.Windows.Forms.OpenFileDialog
	Public WithEvents FraMenu4 As System.Windows.Forms.GroupBox
	Friend WithEvents sep2 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents TlbUtil_Button3 As System.Windows.Forms.ToolStripButton
	Friend WithEvents sep3 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents TlbUtil_Button4 As System.Windows.Forms.ToolStripButton
	Public WithEvents LstvUtil As System.Windows.Forms.ListView
	Public WithEvents _LstvUtil_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
	Public WithEvents _LstvUtil_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
	Public WithEvents TxtUtil5 As System.Windows.Forms.TextBox
	Public WithEvents TxtUtil2 As System.Windows.Forms.TextBox
	Public WithEvents TxtUtil1 As System.Windows.Forms.TextBox
	Public WithEvents TxtUtil0 As System.Windows.Forms.TextBox
	Public WithEvents LblUtil3 As System.Windows.Forms.Label
	Public WithEvents LblUtil2 As System.Windows.Forms.Label
	Public WithEvents LblUtil1 As System.Windows.Forms.Label
	Public WithEvents LblUtil0 As System.Windows.Forms.Label
	Public WithEvents ChkDroit5 As System.Windows.Forms.CheckBox
	Public WithEvents ChkDroit4 As System.Windows.Forms.CheckBox
	Public WithEvents ChkDroit3 As System.Windows.Forms.CheckBox
	Public WithEvents ChkDroit2 As System.Windows.Forms.CheckBox
	Public WithEvents ChkDroit1 As System.Windows.Forms.CheckBox
	Public WithEvents ChkDroit0 As System.Windows.Forms.CheckBox
	Public WithEvents CboLg As System.Windows.Forms.ComboBox
	Public WithEvents txtLogin As System.Windows.Forms.TextBox
	Public WithEvents lblLogin As System.Windows.Forms.Label
	Public WithEvents txtDomaine As System.Windows.Forms.TextBox
	Public WithEvents lblDomaine As System.Windows.Forms.Label
	Public WithEvents chkUtilGere As System.Windows.Forms.CheckBox
	'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
	'Elle peut être modifiée à l'aide du Concepteur Windows Form.
	'Ne la modifiez pas à l'aide de l'éditeur de code.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmUtilisateurs))
		Me.TlbUtil = New System.Windows.Forms.ToolStrip
		Me.TlbUtil_Button1 = New System.Windows.Forms.ToolStripButton
		Me.sep1 = New System.Windows.Forms.ToolStripSeparator
		Me.TlbUtil_Button2 = New System.Windows.Forms.ToolStripButton
		Me.sep2 = New System.Windows.Forms.ToolStripSeparator
		Me.TlbUtil_Button3 = New System.Windows.Forms.ToolStripButton
		Me.sep3 = New System.Windows.Forms.ToolStripSeparator
		Me.TlbUtil_Button4 = New System.Windows.Forms.ToolStripButton
		Me.CmdVA1 = New System.Windows.Forms.Button
		Me.CmdVA0 = New System.Windows.Forms.Button
		Me.ComDialogOpen = New System.Windows.Forms.OpenFileDialog
		Me.FraMenu4 = New System.Windows.Forms.GroupBox
		Me.txtDomaine = New System.Windows.Forms.TextBox
		Me.lblDomaine = New System.Windows.Forms.Label
		Me.chkUtilGere = New System.Windows.Forms.CheckBox
		Me.txtLogin = New System.Windows.Forms.TextBox
		Me.lblLogin = New System.Windows.Forms.Label
		Me.CboLg = New System.Windows.Forms.ComboBox
		Me.TxtUtil5 = New System.Windows.Forms.TextBox
		Me.TxtUtil2 = New System.Windows.Forms.TextBox
		Me.TxtUtil1 = New System.Windows.Forms.TextBox
		Me.TxtUtil0 = New System.Windows.Forms.TextBox
		Me.LblUtil3 = New System.Windows.Forms.Label
		Me.LblUtil2 = New System.Windows.Forms.Label
		Me.LblUtil1 = New System.Windows.Forms.Label
		Me.LblUtil0 = New System.Windows.Forms.Label
		Me.ChkDroit5 = New System.Windows.Forms.CheckBox
		Me.ChkDroit4 = New System.Windows.Forms.CheckBox
		Me.ChkDroit3 = New System.Windows.Forms.CheckBox
		Me.ChkDroit2 = New System.Windows.Forms.CheckBox
		Me.ChkDroit1 = New System.Windows.Forms.CheckBox
		Me.ChkDroit0 = New System.Windows.Forms.CheckBox
		Me.LstvUtil = New System.Windows.Forms.ListView
		Me._LstvUtil_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
		Me._LstvUtil_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
		Me.TlbUtil.SuspendLayout()
		Me.FraMenu4.SuspendLayout()
		Me.SuspendLayout()
		'
		'TlbUtil
		'
		Me.TlbUtil.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbUtil.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlbUtil_Button1, Me.sep1, Me.TlbUtil_Button2, Me.sep2, Me.TlbUtil_Button3, Me.sep3, Me.TlbUtil_Button4})
		Me.TlbUtil.Location = New System.Drawing.Point(0, 0)
		Me.TlbUtil.Name = "TlbUtil"
		Me.TlbUtil.Size = New System.Drawing.Size(846, 25)
		Me.TlbUtil.TabIndex = 129
		'
		'TlbUtil_Button1
		'
		Me.TlbUtil_Button1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.TlbUtil_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.TlbUtil_Button1.Name = "TlbUtil_Button1"
		Me.TlbUtil_Button1.Size = New System.Drawing.Size(23, 22)
		Me.TlbUtil_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'sep1
		'
		Me.sep1.Name = "sep1"
		Me.sep1.Size = New System.Drawing.Size(6, 25)
		'
		'TlbUtil_Button2
		'
		Me.TlbUtil_Button2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.TlbUtil_Button2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.TlbUtil_Button2.Name = "TlbUtil_Button2"
		Me.TlbUtil_Button2.Size = New System.Drawing.Size(23, 22)
		Me.TlbUtil_Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'sep2
		'
		Me.sep2.Name = "sep2"
		Me.sep2.Size = New System.Drawing.Size(6, 25)
		'
		'TlbUtil_Button3
		'
		Me.TlbUtil_Button3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.TlbUtil_Button3.Image = CType(resources.GetObject("TlbUtil_Button3.Image"), System.Drawing.Image)
		Me.TlbUtil_Button3.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.TlbUtil_Button3.Name = "TlbUtil_Button3"
		Me.TlbUtil_Button3.Size = New System.Drawing.Size(23, 22)
		Me.TlbUtil_Button3.Text = "ToolStripButton1"
		'
		'sep3
		'
		Me.sep3.Name = "sep3"
		Me.sep3.Size = New System.Drawing.Size(6, 25)
		'
		'TlbUtil_Button4
		'
		Me.TlbUtil_Button4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.TlbUtil_Button4.Image = CType(resources.GetObject("TlbUtil_Button4.Image"), System.Drawing.Image)
		Me.TlbUtil_Button4.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.TlbUtil_Button4.Name = "TlbUtil_Button4"
		Me.TlbUtil_Button4.Size = New System.Drawing.Size(23, 22)
		Me.TlbUtil_Button4.Text = "ToolStripButton2"
		'
		'CmdVA1
		'
		Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA1.Location = New System.Drawing.Point(583, 342)
		Me.CmdVA1.Name = "CmdVA1"
		Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA1.TabIndex = 131
		Me.CmdVA1.UseVisualStyleBackColor = False
		Me.CmdVA1.Visible = False
		'
		'CmdVA0
		'
		Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA0.Location = New System.Drawing.Point(489, 342)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA0.TabIndex = 130
		Me.CmdVA0.UseVisualStyleBackColor = False
		Me.CmdVA0.Visible = False
		'
		'FraMenu4
		'
		Me.FraMenu4.BackColor = System.Drawing.SystemColors.Control
		Me.FraMenu4.Controls.Add(Me.txtDomaine)
		Me.FraMenu4.Controls.Add(Me.lblDomaine)
		Me.FraMenu4.Controls.Add(Me.chkUtilGere)
		Me.FraMenu4.Controls.Add(Me.txtLogin)
		Me.FraMenu4.Controls.Add(Me.lblLogin)
		Me.FraMenu4.Controls.Add(Me.CboLg)
		Me.FraMenu4.Controls.Add(Me.TxtUtil5)
		Me.FraMenu4.Controls.Add(Me.TxtUtil2)
		Me.FraMenu4.Controls.Add(Me.TxtUtil1)
		Me.FraMenu4.Controls.Add(Me.TxtUtil0)
		Me.FraMenu4.Controls.Add(Me.LblUtil3)
		Me.FraMenu4.Controls.Add(Me.LblUtil2)
		Me.FraMenu4.Controls.Add(Me.LblUtil1)
		Me.FraMenu4.Controls.Add(Me.LblUtil0)
		Me.FraMenu4.Controls.Add(Me.ChkDroit5)
		Me.FraMenu4.Controls.Add(Me.ChkDroit4)
		Me.FraMenu4.Controls.Add(Me.ChkDroit3)
		Me.FraMenu4.Controls.Add(Me.ChkDroit2)
		Me.FraMenu4.Controls.Add(Me.ChkDroit1)
		Me.FraMenu4.Controls.Add(Me.ChkDroit0)
		Me.FraMenu4.Enabled = False
		Me.FraMenu4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraMenu4.Location = New System.Drawing.Point(289, 28)
		Me.FraMenu4.Name = "FraMenu4"
		Me.FraMenu4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraMenu4.Size = New System.Drawing.Size(545, 308)
		Me.FraMenu4.TabIndex = 132
		Me.FraMenu4.TabStop = False
		'
		'txtDomaine
		'
		Me.txtDomaine.AcceptsReturn = True
		Me.txtDomaine.BackColor = System.Drawing.SystemColors.Window
		Me.txtDomaine.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDomaine.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDomaine.Location = New System.Drawing.Point(301, 68)
		Me.txtDomaine.MaxLength = 50
		Me.txtDomaine.Name = "txtDomaine"
		Me.txtDomaine.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDomaine.Size = New System.Drawing.Size(210, 20)
		Me.txtDomaine.TabIndex = 5
		Me.txtDomaine.Visible = False
		'
		'lblDomaine
		'
		Me.lblDomaine.BackColor = System.Drawing.SystemColors.Control
		Me.lblDomaine.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDomaine.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDomaine.Location = New System.Drawing.Point(210, 71)
		Me.lblDomaine.Name = "lblDomaine"
		Me.lblDomaine.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDomaine.Size = New System.Drawing.Size(87, 17)
		Me.lblDomaine.TabIndex = 79
		Me.lblDomaine.Text = "Label1"
		Me.lblDomaine.Visible = False
		'
		'chkUtilGere
		'
		Me.chkUtilGere.BackColor = System.Drawing.SystemColors.Control
		Me.chkUtilGere.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkUtilGere.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkUtilGere.Location = New System.Drawing.Point(10, 68)
		Me.chkUtilGere.Name = "chkUtilGere"
		Me.chkUtilGere.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkUtilGere.Size = New System.Drawing.Size(158, 17)
		Me.chkUtilGere.TabIndex = 4
		Me.chkUtilGere.Text = "Check1"
		Me.chkUtilGere.UseVisualStyleBackColor = False
		'
		'txtLogin
		'
		Me.txtLogin.AcceptsReturn = True
		Me.txtLogin.BackColor = System.Drawing.SystemColors.Window
		Me.txtLogin.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtLogin.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtLogin.Location = New System.Drawing.Point(110, 17)
		Me.txtLogin.MaxLength = 50
		Me.txtLogin.Name = "txtLogin"
		Me.txtLogin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtLogin.Size = New System.Drawing.Size(152, 20)
		Me.txtLogin.TabIndex = 0
		'
		'lblLogin
		'
		Me.lblLogin.BackColor = System.Drawing.SystemColors.Control
		Me.lblLogin.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblLogin.ForeColor = System.Drawing.Color.Blue
		Me.lblLogin.Location = New System.Drawing.Point(7, 16)
		Me.lblLogin.Name = "lblLogin"
		Me.lblLogin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblLogin.Size = New System.Drawing.Size(98, 17)
		Me.lblLogin.TabIndex = 67
		Me.lblLogin.Text = "Label1"
		'
		'CboLg
		'
		Me.CboLg.BackColor = System.Drawing.SystemColors.Window
		Me.CboLg.Cursor = System.Windows.Forms.Cursors.Default
		Me.CboLg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CboLg.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CboLg.Location = New System.Drawing.Point(110, 120)
		Me.CboLg.Name = "CboLg"
		Me.CboLg.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CboLg.Size = New System.Drawing.Size(190, 21)
		Me.CboLg.TabIndex = 7
		Me.CboLg.Visible = False
		'
		'TxtUtil5
		'
		Me.TxtUtil5.AcceptsReturn = True
		Me.TxtUtil5.BackColor = System.Drawing.SystemColors.Window
		Me.TxtUtil5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtUtil5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtUtil5.Location = New System.Drawing.Point(110, 94)
		Me.TxtUtil5.MaxLength = 60
		Me.TxtUtil5.Name = "TxtUtil5"
		Me.TxtUtil5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtUtil5.Size = New System.Drawing.Size(290, 20)
		Me.TxtUtil5.TabIndex = 6
		'
		'TxtUtil2
		'
		Me.TxtUtil2.AcceptsReturn = True
		Me.TxtUtil2.BackColor = System.Drawing.SystemColors.Window
		Me.TxtUtil2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtUtil2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtUtil2.Location = New System.Drawing.Point(378, 17)
		Me.TxtUtil2.MaxLength = 15
		Me.TxtUtil2.Name = "TxtUtil2"
		Me.TxtUtil2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.TxtUtil2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtUtil2.Size = New System.Drawing.Size(152, 20)
		Me.TxtUtil2.TabIndex = 1
		'
		'TxtUtil1
		'
		Me.TxtUtil1.AcceptsReturn = True
		Me.TxtUtil1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtUtil1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtUtil1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtUtil1.Location = New System.Drawing.Point(378, 43)
		Me.TxtUtil1.MaxLength = 20
		Me.TxtUtil1.Name = "TxtUtil1"
		Me.TxtUtil1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtUtil1.Size = New System.Drawing.Size(152, 20)
		Me.TxtUtil1.TabIndex = 3
		'
		'TxtUtil0
		'
		Me.TxtUtil0.AcceptsReturn = True
		Me.TxtUtil0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtUtil0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtUtil0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtUtil0.Location = New System.Drawing.Point(110, 43)
		Me.TxtUtil0.MaxLength = 30
		Me.TxtUtil0.Name = "TxtUtil0"
		Me.TxtUtil0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtUtil0.Size = New System.Drawing.Size(152, 20)
		Me.TxtUtil0.TabIndex = 2
		'
		'LblUtil3
		'
		Me.LblUtil3.BackColor = System.Drawing.SystemColors.Control
		Me.LblUtil3.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblUtil3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblUtil3.Location = New System.Drawing.Point(6, 94)
		Me.LblUtil3.Name = "LblUtil3"
		Me.LblUtil3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblUtil3.Size = New System.Drawing.Size(97, 17)
		Me.LblUtil3.TabIndex = 64
		Me.LblUtil3.Text = "Label1"
		'
		'LblUtil2
		'
		Me.LblUtil2.BackColor = System.Drawing.SystemColors.Control
		Me.LblUtil2.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblUtil2.ForeColor = System.Drawing.Color.Blue
		Me.LblUtil2.Location = New System.Drawing.Point(274, 17)
		Me.LblUtil2.Name = "LblUtil2"
		Me.LblUtil2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblUtil2.Size = New System.Drawing.Size(98, 17)
		Me.LblUtil2.TabIndex = 63
		Me.LblUtil2.Text = "Label1"
		'
		'LblUtil1
		'
		Me.LblUtil1.BackColor = System.Drawing.SystemColors.Control
		Me.LblUtil1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblUtil1.ForeColor = System.Drawing.Color.Blue
		Me.LblUtil1.Location = New System.Drawing.Point(274, 43)
		Me.LblUtil1.Name = "LblUtil1"
		Me.LblUtil1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblUtil1.Size = New System.Drawing.Size(98, 17)
		Me.LblUtil1.TabIndex = 62
		Me.LblUtil1.Text = "Label1"
		'
		'LblUtil0
		'
		Me.LblUtil0.BackColor = System.Drawing.SystemColors.Control
		Me.LblUtil0.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblUtil0.ForeColor = System.Drawing.Color.Blue
		Me.LblUtil0.Location = New System.Drawing.Point(7, 43)
		Me.LblUtil0.Name = "LblUtil0"
		Me.LblUtil0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblUtil0.Size = New System.Drawing.Size(97, 17)
		Me.LblUtil0.TabIndex = 61
		Me.LblUtil0.Text = "Label1"
		'
		'ChkDroit5
		'
		Me.ChkDroit5.BackColor = System.Drawing.SystemColors.Control
		Me.ChkDroit5.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkDroit5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkDroit5.Location = New System.Drawing.Point(32, 266)
		Me.ChkDroit5.Name = "ChkDroit5"
		Me.ChkDroit5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ChkDroit5.Size = New System.Drawing.Size(445, 17)
		Me.ChkDroit5.TabIndex = 13
		Me.ChkDroit5.Text = "Check1"
		Me.ChkDroit5.UseVisualStyleBackColor = False
		'
		'ChkDroit4
		'
		Me.ChkDroit4.BackColor = System.Drawing.SystemColors.Control
		Me.ChkDroit4.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkDroit4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkDroit4.Location = New System.Drawing.Point(32, 244)
		Me.ChkDroit4.Name = "ChkDroit4"
		Me.ChkDroit4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ChkDroit4.Size = New System.Drawing.Size(445, 17)
		Me.ChkDroit4.TabIndex = 12
		Me.ChkDroit4.Text = "Check1"
		Me.ChkDroit4.UseVisualStyleBackColor = False
		'
		'ChkDroit3
		'
		Me.ChkDroit3.BackColor = System.Drawing.SystemColors.Control
		Me.ChkDroit3.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkDroit3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkDroit3.Location = New System.Drawing.Point(32, 222)
		Me.ChkDroit3.Name = "ChkDroit3"
		Me.ChkDroit3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ChkDroit3.Size = New System.Drawing.Size(445, 17)
		Me.ChkDroit3.TabIndex = 11
		Me.ChkDroit3.Text = "Check1"
		Me.ChkDroit3.UseVisualStyleBackColor = False
		'
		'ChkDroit2
		'
		Me.ChkDroit2.BackColor = System.Drawing.SystemColors.Control
		Me.ChkDroit2.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkDroit2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkDroit2.Location = New System.Drawing.Point(32, 200)
		Me.ChkDroit2.Name = "ChkDroit2"
		Me.ChkDroit2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ChkDroit2.Size = New System.Drawing.Size(445, 17)
		Me.ChkDroit2.TabIndex = 10
		Me.ChkDroit2.Text = "Check1"
		Me.ChkDroit2.UseVisualStyleBackColor = False
		'
		'ChkDroit1
		'
		Me.ChkDroit1.BackColor = System.Drawing.SystemColors.Control
		Me.ChkDroit1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkDroit1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkDroit1.Location = New System.Drawing.Point(32, 178)
		Me.ChkDroit1.Name = "ChkDroit1"
		Me.ChkDroit1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ChkDroit1.Size = New System.Drawing.Size(445, 17)
		Me.ChkDroit1.TabIndex = 9
		Me.ChkDroit1.Text = "Check1"
		Me.ChkDroit1.UseVisualStyleBackColor = False
		'
		'ChkDroit0
		'
		Me.ChkDroit0.BackColor = System.Drawing.SystemColors.Control
		Me.ChkDroit0.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkDroit0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkDroit0.Location = New System.Drawing.Point(32, 156)
		Me.ChkDroit0.Name = "ChkDroit0"
		Me.ChkDroit0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ChkDroit0.Size = New System.Drawing.Size(445, 17)
		Me.ChkDroit0.TabIndex = 8
		Me.ChkDroit0.Text = "Check1"
		Me.ChkDroit0.UseVisualStyleBackColor = False
		'
		'LstvUtil
		'
		Me.LstvUtil.BackColor = System.Drawing.SystemColors.Window
		Me.LstvUtil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LstvUtil.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._LstvUtil_ColumnHeader_1, Me._LstvUtil_ColumnHeader_2})
		Me.LstvUtil.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LstvUtil.FullRowSelect = True
		Me.LstvUtil.HideSelection = False
		Me.LstvUtil.Location = New System.Drawing.Point(0, 45)
		Me.LstvUtil.Name = "LstvUtil"
		Me.LstvUtil.Size = New System.Drawing.Size(283, 338)
		Me.LstvUtil.TabIndex = 133
		Me.LstvUtil.UseCompatibleStateImageBehavior = False
		Me.LstvUtil.View = System.Windows.Forms.View.Details
		'
		'_LstvUtil_ColumnHeader_1
		'
		Me._LstvUtil_ColumnHeader_1.Width = 125
		'
		'_LstvUtil_ColumnHeader_2
		'
		Me._LstvUtil_ColumnHeader_2.Width = 170
		'
		'FrmUtilisateurs
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(846, 388)
		Me.ControlBox = False
		Me.Controls.Add(Me.LstvUtil)
		Me.Controls.Add(Me.CmdVA1)
		Me.Controls.Add(Me.CmdVA0)
		Me.Controls.Add(Me.FraMenu4)
		Me.Controls.Add(Me.TlbUtil)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmUtilisateurs"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.TlbUtil.ResumeLayout(False)
		Me.TlbUtil.PerformLayout()
		Me.FraMenu4.ResumeLayout(False)
		Me.FraMenu4.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
