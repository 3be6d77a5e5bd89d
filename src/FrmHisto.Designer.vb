<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmHisto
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
	Public WithEvents CmdPiece As System.Windows.Forms.Button
	Public WithEvents TxtPiece As System.Windows.Forms.TextBox
	Public WithEvents CmdFiltre As System.Windows.Forms.Button
	Public WithEvents TxtFiltreVisible As System.Windows.Forms.TextBox
	Public WithEvents TxtFiltreCache As System.Windows.Forms.TextBox
	Public WithEvents TxtDate0 As System.Windows.Forms.TextBox
	Public WithEvents TxtDate1 As System.Windows.Forms.TextBox
	Public WithEvents LblDate3 As System.Windows.Forms.Label
	Public WithEvents LblDate0 As System.Windows.Forms.Label
	Public WithEvents LblDate1 As System.Windows.Forms.Label
	Public WithEvents FraFiltre As System.Windows.Forms.GroupBox
	Public WithEvents _TlbDemande_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbDemande_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbDemande_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbDemande As System.Windows.Forms.ToolStrip
	
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.FraFiltre = New System.Windows.Forms.GroupBox()
		Me.CboFiltreFamille = New System.Windows.Forms.ComboBox()
		Me.LblFam = New System.Windows.Forms.Label()
		Me.LblDate4 = New System.Windows.Forms.Label()
		Me.CmdPiece = New System.Windows.Forms.Button()
		Me.TxtPiece = New System.Windows.Forms.TextBox()
		Me.CmdFiltre = New System.Windows.Forms.Button()
		Me.TxtFiltreVisible = New System.Windows.Forms.TextBox()
		Me.TxtFiltreCache = New System.Windows.Forms.TextBox()
		Me.TxtDate0 = New System.Windows.Forms.TextBox()
		Me.TxtDate1 = New System.Windows.Forms.TextBox()
		Me.LblDate3 = New System.Windows.Forms.Label()
		Me.LblDate0 = New System.Windows.Forms.Label()
		Me.LblDate1 = New System.Windows.Forms.Label()
		Me.TlbDemande = New System.Windows.Forms.ToolStrip()
		Me._TlbDemande_Button1 = New System.Windows.Forms.ToolStripButton()
		Me._TlbDemande_Button2 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbDemande_Button3 = New System.Windows.Forms.ToolStripButton()
		Me.C1FGMvts = New C1.Win.C1FlexGrid.C1FlexGrid()
		Me.FraFiltre.SuspendLayout()
		Me.TlbDemande.SuspendLayout()
		CType(Me.C1FGMvts, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'FraFiltre
		'
		Me.FraFiltre.BackColor = System.Drawing.SystemColors.Control
		Me.FraFiltre.Controls.Add(Me.CboFiltreFamille)
		Me.FraFiltre.Controls.Add(Me.LblFam)
		Me.FraFiltre.Controls.Add(Me.LblDate4)
		Me.FraFiltre.Controls.Add(Me.CmdPiece)
		Me.FraFiltre.Controls.Add(Me.TxtPiece)
		Me.FraFiltre.Controls.Add(Me.CmdFiltre)
		Me.FraFiltre.Controls.Add(Me.TxtFiltreVisible)
		Me.FraFiltre.Controls.Add(Me.TxtFiltreCache)
		Me.FraFiltre.Controls.Add(Me.TxtDate0)
		Me.FraFiltre.Controls.Add(Me.TxtDate1)
		Me.FraFiltre.Controls.Add(Me.LblDate3)
		Me.FraFiltre.Controls.Add(Me.LblDate0)
		Me.FraFiltre.Controls.Add(Me.LblDate1)
		Me.FraFiltre.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraFiltre.Location = New System.Drawing.Point(0, 48)
		Me.FraFiltre.Name = "FraFiltre"
		Me.FraFiltre.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraFiltre.Size = New System.Drawing.Size(729, 103)
		Me.FraFiltre.TabIndex = 7
		Me.FraFiltre.TabStop = False
		'
		'CboFiltreFamille
		'
		Me.CboFiltreFamille.BackColor = System.Drawing.SystemColors.Window
		Me.CboFiltreFamille.Cursor = System.Windows.Forms.Cursors.Default
		Me.CboFiltreFamille.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CboFiltreFamille.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CboFiltreFamille.Location = New System.Drawing.Point(128, 29)
		Me.CboFiltreFamille.Name = "CboFiltreFamille"
		Me.CboFiltreFamille.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CboFiltreFamille.Size = New System.Drawing.Size(160, 21)
		Me.CboFiltreFamille.TabIndex = 102
		'
		'LblFam
		'
		Me.LblFam.BackColor = System.Drawing.Color.Transparent
		Me.LblFam.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblFam.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblFam.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblFam.Location = New System.Drawing.Point(128, 9)
		Me.LblFam.Name = "LblFam"
		Me.LblFam.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblFam.Size = New System.Drawing.Size(160, 17)
		Me.LblFam.TabIndex = 101
		Me.LblFam.Text = "Famille"
		Me.LblFam.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDate4
		'
		Me.LblDate4.BackColor = System.Drawing.Color.Transparent
		Me.LblDate4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDate4.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDate4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDate4.Location = New System.Drawing.Point(316, 9)
		Me.LblDate4.Name = "LblDate4"
		Me.LblDate4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDate4.Size = New System.Drawing.Size(266, 17)
		Me.LblDate4.TabIndex = 18
		Me.LblDate4.Text = "Label1"
		Me.LblDate4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'CmdPiece
		'
		Me.CmdPiece.BackColor = System.Drawing.SystemColors.Control
		Me.CmdPiece.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdPiece.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdPiece.Location = New System.Drawing.Point(588, 16)
		Me.CmdPiece.Name = "CmdPiece"
		Me.CmdPiece.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdPiece.Size = New System.Drawing.Size(33, 33)
		Me.CmdPiece.TabIndex = 4
		Me.CmdPiece.UseVisualStyleBackColor = False
		'
		'TxtPiece
		'
		Me.TxtPiece.AcceptsReturn = True
		Me.TxtPiece.BackColor = System.Drawing.SystemColors.Window
		Me.TxtPiece.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtPiece.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtPiece.Location = New System.Drawing.Point(317, 29)
		Me.TxtPiece.MaxLength = 0
		Me.TxtPiece.Name = "TxtPiece"
		Me.TxtPiece.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtPiece.Size = New System.Drawing.Size(265, 20)
		Me.TxtPiece.TabIndex = 17
		'
		'CmdFiltre
		'
		Me.CmdFiltre.BackColor = System.Drawing.SystemColors.Control
		Me.CmdFiltre.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdFiltre.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdFiltre.Location = New System.Drawing.Point(591, 78)
		Me.CmdFiltre.Name = "CmdFiltre"
		Me.CmdFiltre.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdFiltre.Size = New System.Drawing.Size(22, 19)
		Me.CmdFiltre.TabIndex = 5
		Me.CmdFiltre.Text = "?"
		Me.CmdFiltre.UseVisualStyleBackColor = False
		'
		'TxtFiltreVisible
		'
		Me.TxtFiltreVisible.AcceptsReturn = True
		Me.TxtFiltreVisible.BackColor = System.Drawing.SystemColors.Window
		Me.TxtFiltreVisible.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtFiltreVisible.Enabled = False
		Me.TxtFiltreVisible.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtFiltreVisible.Location = New System.Drawing.Point(317, 76)
		Me.TxtFiltreVisible.MaxLength = 0
		Me.TxtFiltreVisible.Name = "TxtFiltreVisible"
		Me.TxtFiltreVisible.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtFiltreVisible.Size = New System.Drawing.Size(265, 20)
		Me.TxtFiltreVisible.TabIndex = 16
		Me.TxtFiltreVisible.Text = "*"
		'
		'TxtFiltreCache
		'
		Me.TxtFiltreCache.AcceptsReturn = True
		Me.TxtFiltreCache.BackColor = System.Drawing.SystemColors.Window
		Me.TxtFiltreCache.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtFiltreCache.Enabled = False
		Me.TxtFiltreCache.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtFiltreCache.Location = New System.Drawing.Point(317, 75)
		Me.TxtFiltreCache.MaxLength = 0
		Me.TxtFiltreCache.Name = "TxtFiltreCache"
		Me.TxtFiltreCache.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtFiltreCache.Size = New System.Drawing.Size(57, 20)
		Me.TxtFiltreCache.TabIndex = 15
		Me.TxtFiltreCache.Text = "*"
		Me.TxtFiltreCache.Visible = False
		'
		'TxtDate0
		'
		Me.TxtDate0.AcceptsReturn = True
		Me.TxtDate0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDate0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDate0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDate0.Location = New System.Drawing.Point(24, 29)
		Me.TxtDate0.MaxLength = 0
		Me.TxtDate0.Name = "TxtDate0"
		Me.TxtDate0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDate0.Size = New System.Drawing.Size(65, 20)
		Me.TxtDate0.TabIndex = 1
		Me.TxtDate0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'TxtDate1
		'
		Me.TxtDate1.AcceptsReturn = True
		Me.TxtDate1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDate1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDate1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDate1.Location = New System.Drawing.Point(24, 76)
		Me.TxtDate1.MaxLength = 0
		Me.TxtDate1.Name = "TxtDate1"
		Me.TxtDate1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDate1.Size = New System.Drawing.Size(65, 20)
		Me.TxtDate1.TabIndex = 2
		Me.TxtDate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'LblDate3
		'
		Me.LblDate3.BackColor = System.Drawing.Color.Transparent
		Me.LblDate3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDate3.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDate3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDate3.Location = New System.Drawing.Point(316, 56)
		Me.LblDate3.Name = "LblDate3"
		Me.LblDate3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDate3.Size = New System.Drawing.Size(297, 17)
		Me.LblDate3.TabIndex = 14
		Me.LblDate3.Text = "Label1"
		Me.LblDate3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDate0
		'
		Me.LblDate0.BackColor = System.Drawing.Color.Transparent
		Me.LblDate0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDate0.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDate0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDate0.Location = New System.Drawing.Point(8, 9)
		Me.LblDate0.Name = "LblDate0"
		Me.LblDate0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDate0.Size = New System.Drawing.Size(97, 17)
		Me.LblDate0.TabIndex = 9
		Me.LblDate0.Text = "Label1"
		Me.LblDate0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDate1
		'
		Me.LblDate1.BackColor = System.Drawing.Color.Transparent
		Me.LblDate1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDate1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDate1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDate1.Location = New System.Drawing.Point(8, 56)
		Me.LblDate1.Name = "LblDate1"
		Me.LblDate1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDate1.Size = New System.Drawing.Size(97, 17)
		Me.LblDate1.TabIndex = 8
		Me.LblDate1.Text = "Label1"
		Me.LblDate1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'TlbDemande
		'
		Me.TlbDemande.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbDemande.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbDemande_Button1, Me._TlbDemande_Button2, Me._TlbDemande_Button3})
		Me.TlbDemande.Location = New System.Drawing.Point(0, 0)
		Me.TlbDemande.Name = "TlbDemande"
		Me.TlbDemande.Size = New System.Drawing.Size(758, 25)
		Me.TlbDemande.TabIndex = 0
		'
		'_TlbDemande_Button1
		'
		Me._TlbDemande_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbDemande_Button1.Name = "_TlbDemande_Button1"
		Me._TlbDemande_Button1.Size = New System.Drawing.Size(23, 22)
		Me._TlbDemande_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbDemande_Button2
		'
		Me._TlbDemande_Button2.Name = "_TlbDemande_Button2"
		Me._TlbDemande_Button2.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbDemande_Button3
		'
		Me._TlbDemande_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbDemande_Button3.Name = "_TlbDemande_Button3"
		Me._TlbDemande_Button3.Size = New System.Drawing.Size(23, 22)
		Me._TlbDemande_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'C1FGMvts
		'
		Me.C1FGMvts.AutoResize = True
		Me.C1FGMvts.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
		Me.C1FGMvts.ColumnInfo = "6,0,0,0,0,95,Columns:0{Width:113;Style:""Format:""""g"""";DataType:System.DateTime;T" &
	"extAlign:LeftCenter;"";}"	&	vbTab
		Me.C1FGMvts.ExtendLastCol = True
		Me.C1FGMvts.Location = New System.Drawing.Point(0, 156)
		Me.C1FGMvts.Name = "C1FGMvts"
		Me.C1FGMvts.Rows.Count = 1
		Me.C1FGMvts.Rows.DefaultSize = 19
		Me.C1FGMvts.Size = New System.Drawing.Size(732, 344)
		Me.C1FGMvts.TabIndex = 91
		'
		'FrmHisto
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(758, 502)
		Me.Controls.Add(Me.C1FGMvts)
		Me.Controls.Add(Me.FraFiltre)
		Me.Controls.Add(Me.TlbDemande)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "FrmHisto"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		Me.FraFiltre.ResumeLayout(False)
		Me.FraFiltre.PerformLayout()
		Me.TlbDemande.ResumeLayout(False)
		Me.TlbDemande.PerformLayout()
		CType(Me.C1FGMvts, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Public WithEvents LblDate4 As System.Windows.Forms.Label
	Friend WithEvents C1FGMvts As C1.Win.C1FlexGrid.C1FlexGrid
	Public WithEvents CboFiltreFamille As System.Windows.Forms.ComboBox
	Public WithEvents LblFam As System.Windows.Forms.Label
#End Region 
End Class
