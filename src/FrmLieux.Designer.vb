<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLieux
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.FraInterv0 = New System.Windows.Forms.GroupBox
		Me.TextDropList_Prop = New TextDropList.TextDropList
		Me.LblProp = New System.Windows.Forms.Label
		Me.txttel = New System.Windows.Forms.TextBox
		Me.lbltel = New System.Windows.Forms.Label
		Me.txtPays = New System.Windows.Forms.TextBox
		Me.txtVille = New System.Windows.Forms.TextBox
		Me.txtCP = New System.Windows.Forms.TextBox
		Me.lblPays = New System.Windows.Forms.Label
		Me.lblVille = New System.Windows.Forms.Label
		Me.lblCP = New System.Windows.Forms.Label
		Me.TxtId = New System.Windows.Forms.TextBox
		Me.txtAdresse = New System.Windows.Forms.TextBox
		Me.lblAdresse = New System.Windows.Forms.Label
		Me.LblId = New System.Windows.Forms.Label
		Me.C1FGLieux = New C1.Win.C1FlexGrid.C1FlexGrid
		Me.CmdVA0 = New System.Windows.Forms.Button
		Me.CmdVA1 = New System.Windows.Forms.Button
		Me.TlbLieux = New System.Windows.Forms.ToolStrip
		Me._TlbLieux_Button1 = New System.Windows.Forms.ToolStripButton
		Me.sep1 = New System.Windows.Forms.ToolStripSeparator
		Me._TlbLieux_Button3 = New System.Windows.Forms.ToolStripButton
		Me.sep2 = New System.Windows.Forms.ToolStripSeparator
		Me._TlbLieux_Button5 = New System.Windows.Forms.ToolStripButton
		Me.sep3 = New System.Windows.Forms.ToolStripSeparator
		Me._TlbLieux_Button7 = New System.Windows.Forms.ToolStripButton
        Me.FraInterv0.SuspendLayout()
        CType(Me.C1FGLieux, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbLieux.SuspendLayout()
        Me.SuspendLayout()
        '
        'FraInterv0
        '
        Me.FraInterv0.BackColor = System.Drawing.SystemColors.Control
        Me.FraInterv0.Controls.Add(Me.TextDropList_Prop)
        Me.FraInterv0.Controls.Add(Me.LblProp)
        Me.FraInterv0.Controls.Add(Me.txttel)
        Me.FraInterv0.Controls.Add(Me.lbltel)
        Me.FraInterv0.Controls.Add(Me.txtPays)
        Me.FraInterv0.Controls.Add(Me.txtVille)
        Me.FraInterv0.Controls.Add(Me.txtCP)
        Me.FraInterv0.Controls.Add(Me.lblPays)
        Me.FraInterv0.Controls.Add(Me.lblVille)
        Me.FraInterv0.Controls.Add(Me.lblCP)
        Me.FraInterv0.Controls.Add(Me.TxtId)
        Me.FraInterv0.Controls.Add(Me.txtAdresse)
        Me.FraInterv0.Controls.Add(Me.lblAdresse)
        Me.FraInterv0.Controls.Add(Me.LblId)
        Me.FraInterv0.Enabled = False
        Me.FraInterv0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraInterv0.Location = New System.Drawing.Point(526, 40)
        Me.FraInterv0.Name = "FraInterv0"
        Me.FraInterv0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraInterv0.Size = New System.Drawing.Size(485, 271)
        Me.FraInterv0.TabIndex = 41
        Me.FraInterv0.TabStop = False
        '
        'TextDropList_Prop
        '
        Me.TextDropList_Prop.ArrowBackColor = System.Drawing.Color.AliceBlue
        Me.TextDropList_Prop.ArrowColor = System.Drawing.Color.Blue
        Me.TextDropList_Prop.AutoSizeCols = False
        Me.TextDropList_Prop.BackColor = System.Drawing.Color.White
        Me.TextDropList_Prop.BorderColor = System.Drawing.Color.Blue
        Me.TextDropList_Prop.ColToSelect = 0
        Me.TextDropList_Prop.HeadingBackColor = System.Drawing.Color.AliceBlue
        Me.TextDropList_Prop.HeadingForeColor = System.Drawing.Color.Black
        Me.TextDropList_Prop.LargeurListeView = -1
        Me.TextDropList_Prop.Location = New System.Drawing.Point(112, 235)
        Me.TextDropList_Prop.MaxDropDownLstVItems = 5
        Me.TextDropList_Prop.Name = "TextDropList_Prop"
        Me.TextDropList_Prop.Padding = New System.Windows.Forms.Padding(2)
        Me.TextDropList_Prop.RowHoverColor = System.Drawing.Color.Chocolate
        Me.TextDropList_Prop.SelectedIndex = -1
        Me.TextDropList_Prop.Size = New System.Drawing.Size(287, 20)
        Me.TextDropList_Prop.TabIndex = 64
        Me.TextDropList_Prop.vBoolHoverRect = True
        '
        'LblProp
        '
        Me.LblProp.BackColor = System.Drawing.Color.Transparent
        Me.LblProp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProp.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblProp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblProp.Location = New System.Drawing.Point(6, 238)
        Me.LblProp.Name = "LblProp"
        Me.LblProp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblProp.Size = New System.Drawing.Size(97, 17)
        Me.LblProp.TabIndex = 63
        Me.LblProp.Text = "Label1"
        Me.LblProp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txttel
        '
        Me.txttel.AcceptsReturn = True
        Me.txttel.BackColor = System.Drawing.SystemColors.Window
        Me.txttel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txttel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txttel.Location = New System.Drawing.Point(110, 208)
        Me.txttel.MaxLength = 20
        Me.txttel.Name = "txttel"
        Me.txttel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txttel.Size = New System.Drawing.Size(189, 20)
        Me.txttel.TabIndex = 13
        '
        'lbltel
        '
        Me.lbltel.BackColor = System.Drawing.Color.Transparent
        Me.lbltel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbltel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbltel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lbltel.Location = New System.Drawing.Point(7, 208)
        Me.lbltel.Name = "lbltel"
        Me.lbltel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbltel.Size = New System.Drawing.Size(97, 17)
        Me.lbltel.TabIndex = 23
        Me.lbltel.Text = "Label1"
        Me.lbltel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtPays
        '
        Me.txtPays.AcceptsReturn = True
        Me.txtPays.BackColor = System.Drawing.SystemColors.Window
        Me.txtPays.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPays.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPays.Location = New System.Drawing.Point(110, 182)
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
        Me.txtVille.Location = New System.Drawing.Point(111, 154)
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
        Me.txtCP.Location = New System.Drawing.Point(111, 126)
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
        Me.lblPays.Location = New System.Drawing.Point(8, 184)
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
        Me.lblVille.Location = New System.Drawing.Point(8, 156)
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
        Me.lblCP.Location = New System.Drawing.Point(8, 128)
        Me.lblCP.Name = "lblCP"
        Me.lblCP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCP.Size = New System.Drawing.Size(97, 17)
        Me.lblCP.TabIndex = 14
        Me.lblCP.Text = "Label1"
        Me.lblCP.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        'txtAdresse
        '
        Me.txtAdresse.AcceptsReturn = True
        Me.txtAdresse.BackColor = System.Drawing.SystemColors.Window
        Me.txtAdresse.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAdresse.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAdresse.Location = New System.Drawing.Point(111, 42)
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
        Me.lblAdresse.Location = New System.Drawing.Point(8, 42)
        Me.lblAdresse.Name = "lblAdresse"
        Me.lblAdresse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAdresse.Size = New System.Drawing.Size(97, 17)
        Me.lblAdresse.TabIndex = 13
        Me.lblAdresse.Text = "Label1"
        Me.lblAdresse.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        'C1FGLieux
        '
        Me.C1FGLieux.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGLieux.AllowEditing = False
        Me.C1FGLieux.AutoGenerateColumns = False
        Me.C1FGLieux.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGLieux.ColumnInfo = "3,0,0,0,0,95,Columns:0{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "1{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "2{Sty" & _
            "le:""DataType:System.String;TextAlign:LeftCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.C1FGLieux.Location = New System.Drawing.Point(2, 40)
        Me.C1FGLieux.Name = "C1FGLieux"
        Me.C1FGLieux.Rows.Count = 1
        Me.C1FGLieux.Rows.DefaultSize = 19
        Me.C1FGLieux.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGLieux.Size = New System.Drawing.Size(518, 469)
        Me.C1FGLieux.TabIndex = 44
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(686, 326)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 42
        Me.CmdVA0.UseVisualStyleBackColor = False
        Me.CmdVA0.Visible = False
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(814, 326)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 43
        Me.CmdVA1.UseVisualStyleBackColor = False
        Me.CmdVA1.Visible = False
        '
        'TlbLieux
        '
        Me.TlbLieux.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbLieux.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbLieux_Button1, Me.sep1, Me._TlbLieux_Button3, Me.sep2, Me._TlbLieux_Button5, Me.sep3, Me._TlbLieux_Button7})
        Me.TlbLieux.Location = New System.Drawing.Point(0, 0)
        Me.TlbLieux.Name = "TlbLieux"
        Me.TlbLieux.Size = New System.Drawing.Size(1019, 25)
        Me.TlbLieux.TabIndex = 40
        '
        '_TlbLieux_Button1
        '
        Me._TlbLieux_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbLieux_Button1.Name = "_TlbLieux_Button1"
        Me._TlbLieux_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbLieux_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep1
        '
        Me.sep1.Name = "sep1"
        Me.sep1.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbLieux_Button3
        '
        Me._TlbLieux_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbLieux_Button3.Name = "_TlbLieux_Button3"
        Me._TlbLieux_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbLieux_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep2
        '
        Me.sep2.Name = "sep2"
        Me.sep2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbLieux_Button5
        '
        Me._TlbLieux_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbLieux_Button5.Name = "_TlbLieux_Button5"
        Me._TlbLieux_Button5.Size = New System.Drawing.Size(23, 22)
        Me._TlbLieux_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep3
        '
        Me.sep3.Name = "sep3"
        Me.sep3.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbLieux_Button7
        '
        Me._TlbLieux_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbLieux_Button7.Name = "_TlbLieux_Button7"
        Me._TlbLieux_Button7.Size = New System.Drawing.Size(23, 22)
        Me._TlbLieux_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'FrmLieux
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1019, 516)
        Me.ControlBox = False
        Me.Controls.Add(Me.FraInterv0)
        Me.Controls.Add(Me.C1FGLieux)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.TlbLieux)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmLieux"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.FraInterv0.ResumeLayout(False)
        Me.FraInterv0.PerformLayout()
        CType(Me.C1FGLieux, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbLieux.ResumeLayout(False)
        Me.TlbLieux.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents FraInterv0 As System.Windows.Forms.GroupBox
	Public WithEvents txttel As System.Windows.Forms.TextBox
	Public WithEvents lbltel As System.Windows.Forms.Label
	Public WithEvents txtPays As System.Windows.Forms.TextBox
	Public WithEvents txtVille As System.Windows.Forms.TextBox
	Public WithEvents txtCP As System.Windows.Forms.TextBox
	Public WithEvents lblPays As System.Windows.Forms.Label
	Public WithEvents lblVille As System.Windows.Forms.Label
	Public WithEvents lblCP As System.Windows.Forms.Label
	Public WithEvents TxtId As System.Windows.Forms.TextBox
	Public WithEvents txtAdresse As System.Windows.Forms.TextBox
	Public WithEvents lblAdresse As System.Windows.Forms.Label
	Public WithEvents LblId As System.Windows.Forms.Label
	Friend WithEvents C1FGLieux As C1.Win.C1FlexGrid.C1FlexGrid
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents TlbLieux As System.Windows.Forms.ToolStrip
	Public WithEvents _TlbLieux_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents sep1 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbLieux_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents sep2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbLieux_Button5 As System.Windows.Forms.ToolStripButton
	Public WithEvents sep3 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbLieux_Button7 As System.Windows.Forms.ToolStripButton
    Public WithEvents LblProp As System.Windows.Forms.Label
    Friend WithEvents TextDropList_Prop As TextDropList.TextDropList
#End Region
End Class
