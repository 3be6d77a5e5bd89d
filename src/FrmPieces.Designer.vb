<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPieces
#Region "Code généré par le Concepteur Windows Form "
	Inherits System.Windows.Forms.Form
	
	'La méthode substituée Dispose du formulaire pour nettoyer la liste des composants.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not Me.components Is Nothing Then
				Me.components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	
	'Requise par le Concepteur Windows Form
	Private components As System.ComponentModel.IContainer
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
    Public WithEvents CmdVA1 As System.Windows.Forms.Button
    Public WithEvents _TlbPieces_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents sep1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbPieces_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents sep2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbPieces_Button5 As System.Windows.Forms.ToolStripButton
    Public WithEvents sep3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbPieces_Button7 As System.Windows.Forms.ToolStripButton
    Public WithEvents sep4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbPieces_Button9 As System.Windows.Forms.ToolStripButton
    Public WithEvents sep5 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbPieces_Button11 As System.Windows.Forms.ToolStripButton
    Public WithEvents sep6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbPieces_Button13 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbPieces As System.Windows.Forms.ToolStrip
    Public ComDImageOpen As System.Windows.Forms.OpenFileDialog
    Public WithEvents LblPiece As System.Windows.Forms.Label
    Public WithEvents CmdPiece As System.Windows.Forms.Button
    Public WithEvents TxtPiece As System.Windows.Forms.TextBox
    Friend WithEvents C1FGPieces1 As C1.Win.C1FlexGrid.C1FlexGrid
    Public WithEvents CboFiltreFamille As System.Windows.Forms.ComboBox
    Public WithEvents LblFam As System.Windows.Forms.Label
    Public WithEvents CboFiltreProp As System.Windows.Forms.ComboBox
    Public WithEvents LblProp As System.Windows.Forms.Label
    Public WithEvents Frapieces0 As System.Windows.Forms.GroupBox
    Public WithEvents CboFamille As System.Windows.Forms.ComboBox
    Public WithEvents txtnbCles As System.Windows.Forms.TextBox
    Public WithEvents lblnbcles As System.Windows.Forms.Label
    Public WithEvents txtmag As System.Windows.Forms.TextBox
    Public WithEvents txtadr As System.Windows.Forms.TextBox
    Public WithEvents CmdMag As System.Windows.Forms.Button
    Public WithEvents LblEmpl As System.Windows.Forms.Label
    Public WithEvents lblPropr As System.Windows.Forms.Label
    Public WithEvents CmdImage As System.Windows.Forms.Button
    Public WithEvents txtimage As System.Windows.Forms.TextBox
    Public WithEvents lblImage As System.Windows.Forms.Label
    Public WithEvents txtCB As System.Windows.Forms.TextBox
    Public WithEvents txtComm As System.Windows.Forms.TextBox
    Public WithEvents txtid As System.Windows.Forms.TextBox
    Public WithEvents txtdesign As System.Windows.Forms.TextBox
    Public WithEvents lblCB As System.Windows.Forms.Label
    Public WithEvents LblFamille As System.Windows.Forms.Label
    Public WithEvents LblComm As System.Windows.Forms.Label
    Public WithEvents lblId As System.Windows.Forms.Label
    Public WithEvents LblDesign As System.Windows.Forms.Label
    Friend WithEvents chkFiltre As System.Windows.Forms.CheckBox
    Public WithEvents LblPrets As System.Windows.Forms.Label
    Friend WithEvents C1FGPrets As C1.Win.C1FlexGrid.C1FlexGrid
    Public WithEvents LblLieu As System.Windows.Forms.Label
    Public WithEvents CboFiltreLieu As System.Windows.Forms.ComboBox
    Public WithEvents CboLieu As System.Windows.Forms.ComboBox
    Public WithEvents LblLieuP As System.Windows.Forms.Label
    Public WithEvents txtProp As System.Windows.Forms.TextBox
    Friend WithEvents TlbPieces_Histo As System.Windows.Forms.ToolStripButton
    Friend WithEvents sep4b As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents chkUtilisable As System.Windows.Forms.CheckBox
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPieces))
        Me.CmdVA0 = New System.Windows.Forms.Button
        Me.CmdVA1 = New System.Windows.Forms.Button
        Me.TlbPieces = New System.Windows.Forms.ToolStrip
        Me._TlbPieces_Button1 = New System.Windows.Forms.ToolStripButton
        Me.sep1 = New System.Windows.Forms.ToolStripSeparator
        Me._TlbPieces_Button3 = New System.Windows.Forms.ToolStripButton
        Me.sep2 = New System.Windows.Forms.ToolStripSeparator
        Me._TlbPieces_Button5 = New System.Windows.Forms.ToolStripButton
        Me.sep3 = New System.Windows.Forms.ToolStripSeparator
        Me._TlbPieces_Button7 = New System.Windows.Forms.ToolStripButton
        Me.sep4 = New System.Windows.Forms.ToolStripSeparator
        Me.TlbPieces_Histo = New System.Windows.Forms.ToolStripButton
        Me.sep4b = New System.Windows.Forms.ToolStripSeparator
        Me._TlbPieces_Button9 = New System.Windows.Forms.ToolStripButton
        Me.sep5 = New System.Windows.Forms.ToolStripSeparator
        Me._TlbPieces_Button11 = New System.Windows.Forms.ToolStripButton
        Me.sep6 = New System.Windows.Forms.ToolStripSeparator
        Me._TlbPieces_Button13 = New System.Windows.Forms.ToolStripButton
        Me.ComDImageOpen = New System.Windows.Forms.OpenFileDialog
        Me.LblPiece = New System.Windows.Forms.Label
        Me.CmdPiece = New System.Windows.Forms.Button
        Me.TxtPiece = New System.Windows.Forms.TextBox
        Me.C1FGPieces1 = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.CboFiltreFamille = New System.Windows.Forms.ComboBox
        Me.LblFam = New System.Windows.Forms.Label
        Me.CboFiltreProp = New System.Windows.Forms.ComboBox
        Me.LblProp = New System.Windows.Forms.Label
        Me.Frapieces0 = New System.Windows.Forms.GroupBox
        Me.chkUtilisable = New System.Windows.Forms.CheckBox
        Me.txtProp = New System.Windows.Forms.TextBox
        Me.LblLieuP = New System.Windows.Forms.Label
        Me.CboLieu = New System.Windows.Forms.ComboBox
        Me.CboFamille = New System.Windows.Forms.ComboBox
        Me.txtnbCles = New System.Windows.Forms.TextBox
        Me.lblnbcles = New System.Windows.Forms.Label
        Me.txtmag = New System.Windows.Forms.TextBox
        Me.txtadr = New System.Windows.Forms.TextBox
        Me.CmdMag = New System.Windows.Forms.Button
        Me.LblEmpl = New System.Windows.Forms.Label
        Me.lblPropr = New System.Windows.Forms.Label
        Me.CmdImage = New System.Windows.Forms.Button
        Me.txtimage = New System.Windows.Forms.TextBox
        Me.lblImage = New System.Windows.Forms.Label
        Me.txtCB = New System.Windows.Forms.TextBox
        Me.txtComm = New System.Windows.Forms.TextBox
        Me.txtid = New System.Windows.Forms.TextBox
        Me.txtdesign = New System.Windows.Forms.TextBox
        Me.lblCB = New System.Windows.Forms.Label
        Me.LblFamille = New System.Windows.Forms.Label
        Me.LblComm = New System.Windows.Forms.Label
        Me.lblId = New System.Windows.Forms.Label
        Me.LblDesign = New System.Windows.Forms.Label
        Me.chkFiltre = New System.Windows.Forms.CheckBox
        Me.LblPrets = New System.Windows.Forms.Label
        Me.C1FGPrets = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.LblLieu = New System.Windows.Forms.Label
        Me.CboFiltreLieu = New System.Windows.Forms.ComboBox
        Me.TlbPieces.SuspendLayout()
        CType(Me.C1FGPieces1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frapieces0.SuspendLayout()
        CType(Me.C1FGPrets, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(705, 531)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 0
        Me.CmdVA0.UseVisualStyleBackColor = False
        Me.CmdVA0.Visible = False
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(862, 531)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 1
        Me.CmdVA1.UseVisualStyleBackColor = False
        Me.CmdVA1.Visible = False
        '
        'TlbPieces
        '
        Me.TlbPieces.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbPieces.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.TlbPieces.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbPieces_Button1, Me.sep1, Me._TlbPieces_Button3, Me.sep2, Me._TlbPieces_Button5, Me.sep3, Me._TlbPieces_Button7, Me.sep4, Me.TlbPieces_Histo, Me.sep4b, Me._TlbPieces_Button9, Me.sep5, Me._TlbPieces_Button11, Me.sep6, Me._TlbPieces_Button13})
        Me.TlbPieces.Location = New System.Drawing.Point(0, 0)
        Me.TlbPieces.Name = "TlbPieces"
        Me.TlbPieces.Size = New System.Drawing.Size(1495, 25)
        Me.TlbPieces.TabIndex = 27
        '
        '_TlbPieces_Button1
        '
        Me._TlbPieces_Button1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._TlbPieces_Button1.Name = "_TlbPieces_Button1"
        Me._TlbPieces_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbPieces_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep1
        '
        Me.sep1.Name = "sep1"
        Me.sep1.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbPieces_Button3
        '
        Me._TlbPieces_Button3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._TlbPieces_Button3.Name = "_TlbPieces_Button3"
        Me._TlbPieces_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbPieces_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep2
        '
        Me.sep2.Name = "sep2"
        Me.sep2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbPieces_Button5
        '
        Me._TlbPieces_Button5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._TlbPieces_Button5.Name = "_TlbPieces_Button5"
        Me._TlbPieces_Button5.Size = New System.Drawing.Size(23, 22)
        Me._TlbPieces_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep3
        '
        Me.sep3.Name = "sep3"
        Me.sep3.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbPieces_Button7
        '
        Me._TlbPieces_Button7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._TlbPieces_Button7.Name = "_TlbPieces_Button7"
        Me._TlbPieces_Button7.Size = New System.Drawing.Size(23, 22)
        Me._TlbPieces_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep4
        '
        Me.sep4.Name = "sep4"
        Me.sep4.Size = New System.Drawing.Size(6, 25)
        '
        'TlbPieces_Histo
        '
        Me.TlbPieces_Histo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlbPieces_Histo.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TlbPieces_Histo.Name = "TlbPieces_Histo"
        Me.TlbPieces_Histo.Size = New System.Drawing.Size(23, 22)
        '
        'sep4b
        '
        Me.sep4b.Name = "sep4b"
        Me.sep4b.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbPieces_Button9
        '
        Me._TlbPieces_Button9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._TlbPieces_Button9.Name = "_TlbPieces_Button9"
        Me._TlbPieces_Button9.Size = New System.Drawing.Size(23, 22)
        Me._TlbPieces_Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep5
        '
        Me.sep5.Name = "sep5"
        Me.sep5.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbPieces_Button11
        '
        Me._TlbPieces_Button11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._TlbPieces_Button11.Name = "_TlbPieces_Button11"
        Me._TlbPieces_Button11.Size = New System.Drawing.Size(23, 22)
        Me._TlbPieces_Button11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep6
        '
        Me.sep6.Name = "sep6"
        Me.sep6.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbPieces_Button13
        '
        Me._TlbPieces_Button13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._TlbPieces_Button13.Name = "_TlbPieces_Button13"
        Me._TlbPieces_Button13.Size = New System.Drawing.Size(23, 22)
        Me._TlbPieces_Button13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'LblPiece
        '
        Me.LblPiece.BackColor = System.Drawing.Color.Transparent
        Me.LblPiece.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPiece.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPiece.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPiece.Location = New System.Drawing.Point(503, 47)
        Me.LblPiece.Name = "LblPiece"
        Me.LblPiece.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPiece.Size = New System.Drawing.Size(194, 17)
        Me.LblPiece.TabIndex = 89
        Me.LblPiece.Text = "Label1"
        Me.LblPiece.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CmdPiece
        '
        Me.CmdPiece.BackColor = System.Drawing.SystemColors.Control
        Me.CmdPiece.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdPiece.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdPiece.Location = New System.Drawing.Point(701, 31)
        Me.CmdPiece.Name = "CmdPiece"
        Me.CmdPiece.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdPiece.Size = New System.Drawing.Size(33, 33)
        Me.CmdPiece.TabIndex = 88
        Me.CmdPiece.UseVisualStyleBackColor = False
        '
        'TxtPiece
        '
        Me.TxtPiece.AcceptsReturn = True
        Me.TxtPiece.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPiece.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPiece.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPiece.Location = New System.Drawing.Point(503, 67)
        Me.TxtPiece.MaxLength = 0
        Me.TxtPiece.Name = "TxtPiece"
        Me.TxtPiece.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPiece.Size = New System.Drawing.Size(234, 20)
        Me.TxtPiece.TabIndex = 87
        Me.TxtPiece.TabStop = False
        '
        'C1FGPieces1
        '
        Me.C1FGPieces1.AutoResize = True
        Me.C1FGPieces1.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGPieces1.ColumnInfo = resources.GetString("C1FGPieces1.ColumnInfo")
        Me.C1FGPieces1.ExtendLastCol = True
        Me.C1FGPieces1.Location = New System.Drawing.Point(4, 112)
        Me.C1FGPieces1.Name = "C1FGPieces1"
        Me.C1FGPieces1.Rows.Count = 2
        Me.C1FGPieces1.Rows.DefaultSize = 19
        Me.C1FGPieces1.Size = New System.Drawing.Size(516, 460)
        Me.C1FGPieces1.TabIndex = 90
        '
        'CboFiltreFamille
        '
        Me.CboFiltreFamille.BackColor = System.Drawing.SystemColors.Window
        Me.CboFiltreFamille.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboFiltreFamille.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFiltreFamille.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboFiltreFamille.Location = New System.Drawing.Point(5, 67)
        Me.CboFiltreFamille.Name = "CboFiltreFamille"
        Me.CboFiltreFamille.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboFiltreFamille.Size = New System.Drawing.Size(160, 21)
        Me.CboFiltreFamille.TabIndex = 100
        '
        'LblFam
        '
        Me.LblFam.BackColor = System.Drawing.Color.Transparent
        Me.LblFam.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFam.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblFam.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblFam.Location = New System.Drawing.Point(4, 47)
        Me.LblFam.Name = "LblFam"
        Me.LblFam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblFam.Size = New System.Drawing.Size(160, 17)
        Me.LblFam.TabIndex = 99
        Me.LblFam.Text = "Famille"
        Me.LblFam.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CboFiltreProp
        '
        Me.CboFiltreProp.BackColor = System.Drawing.SystemColors.Window
        Me.CboFiltreProp.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboFiltreProp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFiltreProp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboFiltreProp.Location = New System.Drawing.Point(171, 67)
        Me.CboFiltreProp.Name = "CboFiltreProp"
        Me.CboFiltreProp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboFiltreProp.Size = New System.Drawing.Size(160, 21)
        Me.CboFiltreProp.TabIndex = 102
        '
        'LblProp
        '
        Me.LblProp.BackColor = System.Drawing.Color.Transparent
        Me.LblProp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProp.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblProp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblProp.Location = New System.Drawing.Point(171, 47)
        Me.LblProp.Name = "LblProp"
        Me.LblProp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblProp.Size = New System.Drawing.Size(160, 17)
        Me.LblProp.TabIndex = 101
        Me.LblProp.Text = "Pr"
        Me.LblProp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frapieces0
        '
        Me.Frapieces0.BackColor = System.Drawing.SystemColors.Control
        Me.Frapieces0.Controls.Add(Me.chkUtilisable)
        Me.Frapieces0.Controls.Add(Me.txtProp)
        Me.Frapieces0.Controls.Add(Me.LblLieuP)
        Me.Frapieces0.Controls.Add(Me.CboLieu)
        Me.Frapieces0.Controls.Add(Me.CboFamille)
        Me.Frapieces0.Controls.Add(Me.txtnbCles)
        Me.Frapieces0.Controls.Add(Me.lblnbcles)
        Me.Frapieces0.Controls.Add(Me.txtmag)
        Me.Frapieces0.Controls.Add(Me.txtadr)
        Me.Frapieces0.Controls.Add(Me.CmdMag)
        Me.Frapieces0.Controls.Add(Me.LblEmpl)
        Me.Frapieces0.Controls.Add(Me.lblPropr)
        Me.Frapieces0.Controls.Add(Me.CmdImage)
        Me.Frapieces0.Controls.Add(Me.txtimage)
        Me.Frapieces0.Controls.Add(Me.lblImage)
        Me.Frapieces0.Controls.Add(Me.txtCB)
        Me.Frapieces0.Controls.Add(Me.txtComm)
        Me.Frapieces0.Controls.Add(Me.txtid)
        Me.Frapieces0.Controls.Add(Me.txtdesign)
        Me.Frapieces0.Controls.Add(Me.lblCB)
        Me.Frapieces0.Controls.Add(Me.LblFamille)
        Me.Frapieces0.Controls.Add(Me.LblComm)
        Me.Frapieces0.Controls.Add(Me.lblId)
        Me.Frapieces0.Controls.Add(Me.LblDesign)
        Me.Frapieces0.Enabled = False
        Me.Frapieces0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frapieces0.Location = New System.Drawing.Point(526, 106)
        Me.Frapieces0.Name = "Frapieces0"
        Me.Frapieces0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frapieces0.Size = New System.Drawing.Size(510, 390)
        Me.Frapieces0.TabIndex = 103
        Me.Frapieces0.TabStop = False
        '
        'chkUtilisable
        '
        Me.chkUtilisable.AutoSize = True
        Me.chkUtilisable.Location = New System.Drawing.Point(15, 214)
        Me.chkUtilisable.Name = "chkUtilisable"
        Me.chkUtilisable.Size = New System.Drawing.Size(81, 17)
        Me.chkUtilisable.TabIndex = 96
        Me.chkUtilisable.Text = "CheckBox1"
        Me.chkUtilisable.UseVisualStyleBackColor = True
        '
        'txtProp
        '
        Me.txtProp.AcceptsReturn = True
        Me.txtProp.BackColor = System.Drawing.SystemColors.Window
        Me.txtProp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtProp.Enabled = False
        Me.txtProp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtProp.Location = New System.Drawing.Point(112, 284)
        Me.txtProp.MaxLength = 30
        Me.txtProp.Name = "txtProp"
        Me.txtProp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtProp.Size = New System.Drawing.Size(306, 20)
        Me.txtProp.TabIndex = 95
        '
        'LblLieuP
        '
        Me.LblLieuP.BackColor = System.Drawing.Color.Transparent
        Me.LblLieuP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLieuP.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblLieuP.ForeColor = System.Drawing.Color.Blue
        Me.LblLieuP.Location = New System.Drawing.Point(8, 259)
        Me.LblLieuP.Name = "LblLieuP"
        Me.LblLieuP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblLieuP.Size = New System.Drawing.Size(98, 17)
        Me.LblLieuP.TabIndex = 94
        Me.LblLieuP.Text = "Lieu"
        Me.LblLieuP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CboLieu
        '
        Me.CboLieu.BackColor = System.Drawing.SystemColors.Window
        Me.CboLieu.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboLieu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboLieu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboLieu.Location = New System.Drawing.Point(112, 257)
        Me.CboLieu.Name = "CboLieu"
        Me.CboLieu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboLieu.Size = New System.Drawing.Size(192, 21)
        Me.CboLieu.TabIndex = 5
        '
        'CboFamille
        '
        Me.CboFamille.BackColor = System.Drawing.SystemColors.Window
        Me.CboFamille.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboFamille.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFamille.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboFamille.Location = New System.Drawing.Point(112, 170)
        Me.CboFamille.Name = "CboFamille"
        Me.CboFamille.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboFamille.Size = New System.Drawing.Size(193, 21)
        Me.CboFamille.TabIndex = 3
        '
        'txtnbCles
        '
        Me.txtnbCles.AcceptsReturn = True
        Me.txtnbCles.BackColor = System.Drawing.SystemColors.Window
        Me.txtnbCles.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtnbCles.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtnbCles.Location = New System.Drawing.Point(436, 350)
        Me.txtnbCles.MaxLength = 40
        Me.txtnbCles.Name = "txtnbCles"
        Me.txtnbCles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtnbCles.Size = New System.Drawing.Size(38, 20)
        Me.txtnbCles.TabIndex = 9
        Me.txtnbCles.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblnbcles
        '
        Me.lblnbcles.BackColor = System.Drawing.Color.Transparent
        Me.lblnbcles.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnbcles.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblnbcles.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblnbcles.Location = New System.Drawing.Point(335, 352)
        Me.lblnbcles.Name = "lblnbcles"
        Me.lblnbcles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblnbcles.Size = New System.Drawing.Size(95, 17)
        Me.lblnbcles.TabIndex = 89
        Me.lblnbcles.Text = "Nb"
        Me.lblnbcles.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtmag
        '
        Me.txtmag.AcceptsReturn = True
        Me.txtmag.BackColor = System.Drawing.SystemColors.Window
        Me.txtmag.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtmag.Enabled = False
        Me.txtmag.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtmag.Location = New System.Drawing.Point(319, 192)
        Me.txtmag.MaxLength = 20
        Me.txtmag.Name = "txtmag"
        Me.txtmag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtmag.Size = New System.Drawing.Size(155, 20)
        Me.txtmag.TabIndex = 72
        '
        'txtadr
        '
        Me.txtadr.AcceptsReturn = True
        Me.txtadr.BackColor = System.Drawing.SystemColors.Window
        Me.txtadr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtadr.Enabled = False
        Me.txtadr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtadr.Location = New System.Drawing.Point(319, 216)
        Me.txtadr.MaxLength = 30
        Me.txtadr.Name = "txtadr"
        Me.txtadr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtadr.Size = New System.Drawing.Size(155, 20)
        Me.txtadr.TabIndex = 73
        '
        'CmdMag
        '
        Me.CmdMag.BackColor = System.Drawing.SystemColors.Control
        Me.CmdMag.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdMag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdMag.Location = New System.Drawing.Point(480, 216)
        Me.CmdMag.Name = "CmdMag"
        Me.CmdMag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdMag.Size = New System.Drawing.Size(24, 21)
        Me.CmdMag.TabIndex = 4
        Me.CmdMag.Text = "..."
        Me.CmdMag.UseVisualStyleBackColor = False
        '
        'LblEmpl
        '
        Me.LblEmpl.BackColor = System.Drawing.Color.Transparent
        Me.LblEmpl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEmpl.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEmpl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEmpl.Location = New System.Drawing.Point(319, 172)
        Me.LblEmpl.Name = "LblEmpl"
        Me.LblEmpl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEmpl.Size = New System.Drawing.Size(181, 17)
        Me.LblEmpl.TabIndex = 75
        Me.LblEmpl.Text = "Emplacement"
        Me.LblEmpl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPropr
        '
        Me.lblPropr.BackColor = System.Drawing.Color.Transparent
        Me.lblPropr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPropr.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPropr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPropr.Location = New System.Drawing.Point(8, 284)
        Me.lblPropr.Name = "lblPropr"
        Me.lblPropr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPropr.Size = New System.Drawing.Size(98, 17)
        Me.lblPropr.TabIndex = 49
        Me.lblPropr.Text = "Prop"
        Me.lblPropr.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CmdImage
        '
        Me.CmdImage.BackColor = System.Drawing.SystemColors.Control
        Me.CmdImage.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdImage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdImage.Location = New System.Drawing.Point(480, 319)
        Me.CmdImage.Name = "CmdImage"
        Me.CmdImage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdImage.Size = New System.Drawing.Size(24, 21)
        Me.CmdImage.TabIndex = 7
        Me.CmdImage.Text = "..."
        Me.CmdImage.UseVisualStyleBackColor = False
        '
        'txtimage
        '
        Me.txtimage.AcceptsReturn = True
        Me.txtimage.BackColor = System.Drawing.SystemColors.Window
        Me.txtimage.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtimage.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtimage.Location = New System.Drawing.Point(112, 320)
        Me.txtimage.MaxLength = 255
        Me.txtimage.Name = "txtimage"
        Me.txtimage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtimage.Size = New System.Drawing.Size(362, 20)
        Me.txtimage.TabIndex = 11
        '
        'lblImage
        '
        Me.lblImage.BackColor = System.Drawing.Color.Transparent
        Me.lblImage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblImage.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblImage.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblImage.Location = New System.Drawing.Point(8, 320)
        Me.lblImage.Name = "lblImage"
        Me.lblImage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblImage.Size = New System.Drawing.Size(98, 17)
        Me.lblImage.TabIndex = 47
        Me.lblImage.Text = "Image"
        Me.lblImage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtCB
        '
        Me.txtCB.AcceptsReturn = True
        Me.txtCB.BackColor = System.Drawing.SystemColors.Window
        Me.txtCB.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCB.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCB.Location = New System.Drawing.Point(112, 352)
        Me.txtCB.MaxLength = 50
        Me.txtCB.Name = "txtCB"
        Me.txtCB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCB.Size = New System.Drawing.Size(144, 20)
        Me.txtCB.TabIndex = 8
        '
        'txtComm
        '
        Me.txtComm.AcceptsReturn = True
        Me.txtComm.BackColor = System.Drawing.SystemColors.Window
        Me.txtComm.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtComm.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtComm.Location = New System.Drawing.Point(112, 67)
        Me.txtComm.MaxLength = 0
        Me.txtComm.Multiline = True
        Me.txtComm.Name = "txtComm"
        Me.txtComm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtComm.Size = New System.Drawing.Size(388, 96)
        Me.txtComm.TabIndex = 2
        '
        'txtid
        '
        Me.txtid.AcceptsReturn = True
        Me.txtid.BackColor = System.Drawing.SystemColors.Window
        Me.txtid.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtid.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtid.Location = New System.Drawing.Point(112, 16)
        Me.txtid.MaxLength = 50
        Me.txtid.Name = "txtid"
        Me.txtid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtid.Size = New System.Drawing.Size(306, 20)
        Me.txtid.TabIndex = 0
        '
        'txtdesign
        '
        Me.txtdesign.AcceptsReturn = True
        Me.txtdesign.BackColor = System.Drawing.SystemColors.Window
        Me.txtdesign.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdesign.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtdesign.Location = New System.Drawing.Point(112, 40)
        Me.txtdesign.MaxLength = 150
        Me.txtdesign.Name = "txtdesign"
        Me.txtdesign.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtdesign.Size = New System.Drawing.Size(388, 20)
        Me.txtdesign.TabIndex = 1
        '
        'lblCB
        '
        Me.lblCB.BackColor = System.Drawing.Color.Transparent
        Me.lblCB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCB.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCB.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCB.Location = New System.Drawing.Point(8, 352)
        Me.lblCB.Name = "lblCB"
        Me.lblCB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCB.Size = New System.Drawing.Size(98, 17)
        Me.lblCB.TabIndex = 41
        Me.lblCB.Text = "Code barres"
        Me.lblCB.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblFamille
        '
        Me.LblFamille.BackColor = System.Drawing.Color.Transparent
        Me.LblFamille.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFamille.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblFamille.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblFamille.Location = New System.Drawing.Point(8, 172)
        Me.LblFamille.Name = "LblFamille"
        Me.LblFamille.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblFamille.Size = New System.Drawing.Size(98, 17)
        Me.LblFamille.TabIndex = 40
        Me.LblFamille.Text = "Famille"
        Me.LblFamille.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblComm
        '
        Me.LblComm.BackColor = System.Drawing.Color.Transparent
        Me.LblComm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblComm.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblComm.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblComm.Location = New System.Drawing.Point(8, 67)
        Me.LblComm.Name = "LblComm"
        Me.LblComm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblComm.Size = New System.Drawing.Size(98, 17)
        Me.LblComm.TabIndex = 38
        Me.LblComm.Text = "Remarque"
        Me.LblComm.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblId
        '
        Me.lblId.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblId.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblId.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblId.ForeColor = System.Drawing.Color.Blue
        Me.lblId.Location = New System.Drawing.Point(8, 16)
        Me.lblId.Name = "lblId"
        Me.lblId.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblId.Size = New System.Drawing.Size(98, 17)
        Me.lblId.TabIndex = 30
        Me.lblId.Text = "Identifiant"
        Me.lblId.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblDesign
        '
        Me.LblDesign.BackColor = System.Drawing.Color.Transparent
        Me.LblDesign.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDesign.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDesign.ForeColor = System.Drawing.Color.Blue
        Me.LblDesign.Location = New System.Drawing.Point(8, 40)
        Me.LblDesign.Name = "LblDesign"
        Me.LblDesign.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblDesign.Size = New System.Drawing.Size(98, 17)
        Me.LblDesign.TabIndex = 29
        Me.LblDesign.Text = "Désignation"
        Me.LblDesign.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chkFiltre
        '
        Me.chkFiltre.AutoSize = True
        Me.chkFiltre.Checked = True
        Me.chkFiltre.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFiltre.Location = New System.Drawing.Point(12, 94)
        Me.chkFiltre.Name = "chkFiltre"
        Me.chkFiltre.Size = New System.Drawing.Size(81, 17)
        Me.chkFiltre.TabIndex = 104
        Me.chkFiltre.Text = "CheckBox1"
        Me.chkFiltre.UseVisualStyleBackColor = True
        '
        'LblPrets
        '
        Me.LblPrets.BackColor = System.Drawing.Color.Transparent
        Me.LblPrets.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPrets.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPrets.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPrets.Location = New System.Drawing.Point(1042, 112)
        Me.LblPrets.Name = "LblPrets"
        Me.LblPrets.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPrets.Size = New System.Drawing.Size(447, 17)
        Me.LblPrets.TabIndex = 108
        Me.LblPrets.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'C1FGPrets
        '
        Me.C1FGPrets.AutoResize = True
        Me.C1FGPrets.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGPrets.ColumnInfo = resources.GetString("C1FGPrets.ColumnInfo")
        Me.C1FGPrets.ExtendLastCol = True
        Me.C1FGPrets.Location = New System.Drawing.Point(1042, 132)
        Me.C1FGPrets.Name = "C1FGPrets"
        Me.C1FGPrets.Rows.Count = 1
        Me.C1FGPrets.Rows.DefaultSize = 19
        Me.C1FGPrets.Size = New System.Drawing.Size(447, 362)
        Me.C1FGPrets.TabIndex = 107
        '
        'LblLieu
        '
        Me.LblLieu.BackColor = System.Drawing.Color.Transparent
        Me.LblLieu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLieu.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblLieu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblLieu.Location = New System.Drawing.Point(337, 47)
        Me.LblLieu.Name = "LblLieu"
        Me.LblLieu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblLieu.Size = New System.Drawing.Size(160, 17)
        Me.LblLieu.TabIndex = 109
        Me.LblLieu.Text = "Lie"
        Me.LblLieu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CboFiltreLieu
        '
        Me.CboFiltreLieu.BackColor = System.Drawing.SystemColors.Window
        Me.CboFiltreLieu.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboFiltreLieu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFiltreLieu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboFiltreLieu.Location = New System.Drawing.Point(337, 67)
        Me.CboFiltreLieu.Name = "CboFiltreLieu"
        Me.CboFiltreLieu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboFiltreLieu.Size = New System.Drawing.Size(160, 21)
        Me.CboFiltreLieu.TabIndex = 110
        '
        'FrmPieces
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1495, 578)
        Me.Controls.Add(Me.CboFiltreLieu)
        Me.Controls.Add(Me.LblLieu)
        Me.Controls.Add(Me.LblPrets)
        Me.Controls.Add(Me.C1FGPrets)
        Me.Controls.Add(Me.chkFiltre)
        Me.Controls.Add(Me.Frapieces0)
        Me.Controls.Add(Me.CboFiltreProp)
        Me.Controls.Add(Me.LblProp)
        Me.Controls.Add(Me.CboFiltreFamille)
        Me.Controls.Add(Me.LblFam)
        Me.Controls.Add(Me.C1FGPieces1)
        Me.Controls.Add(Me.LblPiece)
        Me.Controls.Add(Me.CmdPiece)
        Me.Controls.Add(Me.TxtPiece)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.TlbPieces)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(11, 30)
        Me.Name = "FrmPieces"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TlbPieces.ResumeLayout(False)
        Me.TlbPieces.PerformLayout()
        CType(Me.C1FGPieces1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frapieces0.ResumeLayout(False)
        Me.Frapieces0.PerformLayout()
        CType(Me.C1FGPrets, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
