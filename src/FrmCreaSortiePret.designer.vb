<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmCreaSortiePret
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()>
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overloads Overrides Sub Dispose(Disposing As Boolean)
		If Disposing Then
			Static fTerminateCalled As Boolean
			If Not fTerminateCalled Then
				fTerminateCalled = True
			End If
			If Not IsNothing(components) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents CmdVa0 As System.Windows.Forms.Button
	Public WithEvents CmdVa1 As System.Windows.Forms.Button
	Public WithEvents TxtAdrBS3 As System.Windows.Forms.TextBox
	Public WithEvents TxtAdrBS4 As System.Windows.Forms.TextBox
	Public WithEvents TxtAdrBS0 As System.Windows.Forms.TextBox
	Public WithEvents TxtAdrBS1 As System.Windows.Forms.TextBox
	Public WithEvents TxtAdrBS2 As System.Windows.Forms.TextBox
	Public WithEvents _TlbFonctions_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbFonctions_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbFonctions_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbFonctions As System.Windows.Forms.ToolStrip
	Public WithEvents lblAdrBS2 As System.Windows.Forms.Label
	Public WithEvents lblAdrBS0 As System.Windows.Forms.Label
	Public WithEvents lblAdrBS1 As System.Windows.Forms.Label
	Public WithEvents FraPret As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Me.CmdVa0 = New System.Windows.Forms.Button()
		Me.CmdVa1 = New System.Windows.Forms.Button()
		Me.FraPret = New System.Windows.Forms.GroupBox()
		Me.lblAdrBS3 = New System.Windows.Forms.Label()
		Me.LblSortie = New System.Windows.Forms.Label()
		Me.TxtDateRetDem = New System.Windows.Forms.TextBox()
		Me.LblRetDem = New System.Windows.Forms.Label()
		Me.TxtDateDepDem = New System.Windows.Forms.TextBox()
		Me.LblSortDem = New System.Windows.Forms.Label()
		Me.TxtAdrBS7 = New System.Windows.Forms.TextBox()
		Me.lblAdrBS5 = New System.Windows.Forms.Label()
		Me.TxtAdrBS3 = New System.Windows.Forms.TextBox()
		Me.TxtAdrBS4 = New System.Windows.Forms.TextBox()
		Me.TxtAdrBS0 = New System.Windows.Forms.TextBox()
		Me.TxtAdrBS1 = New System.Windows.Forms.TextBox()
		Me.TxtAdrBS2 = New System.Windows.Forms.TextBox()
		Me.TlbFonctions = New System.Windows.Forms.ToolStrip()
		Me._TlbFonctions_Button1 = New System.Windows.Forms.ToolStripButton()
		Me._TlbFonctions_Button2 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbFonctions_Button3 = New System.Windows.Forms.ToolStripButton()
		Me.lblAdrBS2 = New System.Windows.Forms.Label()
		Me.lblAdrBS0 = New System.Windows.Forms.Label()
		Me.lblAdrBS1 = New System.Windows.Forms.Label()
		Me.FraPret.SuspendLayout()
		Me.TlbFonctions.SuspendLayout()
		Me.SuspendLayout()
		'
		'CmdVa0
		'
		Me.CmdVa0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVa0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVa0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVa0.Location = New System.Drawing.Point(296, 347)
		Me.CmdVa0.Name = "CmdVa0"
		Me.CmdVa0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVa0.Size = New System.Drawing.Size(49, 41)
		Me.CmdVa0.TabIndex = 31
		Me.CmdVa0.UseVisualStyleBackColor = False
		'
		'CmdVa1
		'
		Me.CmdVa1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVa1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVa1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVa1.Location = New System.Drawing.Point(432, 347)
		Me.CmdVa1.Name = "CmdVa1"
		Me.CmdVa1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVa1.Size = New System.Drawing.Size(49, 41)
		Me.CmdVa1.TabIndex = 32
		Me.CmdVa1.UseVisualStyleBackColor = False
		'
		'FraPret
		'
		Me.FraPret.BackColor = System.Drawing.SystemColors.Control
		Me.FraPret.Controls.Add(Me.lblAdrBS3)
		Me.FraPret.Controls.Add(Me.LblSortie)
		Me.FraPret.Controls.Add(Me.TxtDateRetDem)
		Me.FraPret.Controls.Add(Me.LblRetDem)
		Me.FraPret.Controls.Add(Me.TxtDateDepDem)
		Me.FraPret.Controls.Add(Me.LblSortDem)
		Me.FraPret.Controls.Add(Me.TxtAdrBS7)
		Me.FraPret.Controls.Add(Me.lblAdrBS5)
		Me.FraPret.Controls.Add(Me.TxtAdrBS3)
		Me.FraPret.Controls.Add(Me.TxtAdrBS4)
		Me.FraPret.Controls.Add(Me.TxtAdrBS0)
		Me.FraPret.Controls.Add(Me.TxtAdrBS1)
		Me.FraPret.Controls.Add(Me.TxtAdrBS2)
		Me.FraPret.Controls.Add(Me.TlbFonctions)
		Me.FraPret.Controls.Add(Me.lblAdrBS2)
		Me.FraPret.Controls.Add(Me.lblAdrBS0)
		Me.FraPret.Controls.Add(Me.lblAdrBS1)
		Me.FraPret.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraPret.Location = New System.Drawing.Point(8, 8)
		Me.FraPret.Name = "FraPret"
		Me.FraPret.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraPret.Size = New System.Drawing.Size(768, 333)
		Me.FraPret.TabIndex = 3
		Me.FraPret.TabStop = False
		'
		'lblAdrBS3
		'
		Me.lblAdrBS3.BackColor = System.Drawing.Color.Transparent
		Me.lblAdrBS3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblAdrBS3.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAdrBS3.ForeColor = System.Drawing.Color.Black
		Me.lblAdrBS3.Location = New System.Drawing.Point(240, 15)
		Me.lblAdrBS3.Name = "lblAdrBS3"
		Me.lblAdrBS3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAdrBS3.Size = New System.Drawing.Size(97, 17)
		Me.lblAdrBS3.TabIndex = 100
		Me.lblAdrBS3.Text = "Label1"
		Me.lblAdrBS3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblSortie
		'
		Me.LblSortie.BackColor = System.Drawing.Color.Transparent
		Me.LblSortie.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblSortie.ForeColor = System.Drawing.Color.Black
		Me.LblSortie.Location = New System.Drawing.Point(143, 258)
		Me.LblSortie.Name = "LblSortie"
		Me.LblSortie.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblSortie.Size = New System.Drawing.Size(617, 17)
		Me.LblSortie.TabIndex = 99
		Me.LblSortie.Text = "Label1"
		Me.LblSortie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'TxtDateRetDem
		'
		Me.TxtDateRetDem.AcceptsReturn = True
		Me.TxtDateRetDem.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDateRetDem.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDateRetDem.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDateRetDem.Location = New System.Drawing.Point(486, 114)
		Me.TxtDateRetDem.MaxLength = 20
		Me.TxtDateRetDem.Name = "TxtDateRetDem"
		Me.TxtDateRetDem.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDateRetDem.Size = New System.Drawing.Size(101, 20)
		Me.TxtDateRetDem.TabIndex = 14
		'
		'LblRetDem
		'
		Me.LblRetDem.BackColor = System.Drawing.Color.Transparent
		Me.LblRetDem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblRetDem.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblRetDem.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblRetDem.Location = New System.Drawing.Point(335, 114)
		Me.LblRetDem.Name = "LblRetDem"
		Me.LblRetDem.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblRetDem.Size = New System.Drawing.Size(145, 17)
		Me.LblRetDem.TabIndex = 98
		Me.LblRetDem.Text = "Label1"
		Me.LblRetDem.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'TxtDateDepDem
		'
		Me.TxtDateDepDem.AcceptsReturn = True
		Me.TxtDateDepDem.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDateDepDem.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDateDepDem.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDateDepDem.Location = New System.Drawing.Point(159, 114)
		Me.TxtDateDepDem.MaxLength = 20
		Me.TxtDateDepDem.Name = "TxtDateDepDem"
		Me.TxtDateDepDem.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDateDepDem.Size = New System.Drawing.Size(101, 20)
		Me.TxtDateDepDem.TabIndex = 13
		'
		'LblSortDem
		'
		Me.LblSortDem.BackColor = System.Drawing.Color.Transparent
		Me.LblSortDem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblSortDem.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblSortDem.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblSortDem.Location = New System.Drawing.Point(8, 113)
		Me.LblSortDem.Name = "LblSortDem"
		Me.LblSortDem.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblSortDem.Size = New System.Drawing.Size(145, 17)
		Me.LblSortDem.TabIndex = 97
		Me.LblSortDem.Text = "Label1"
		Me.LblSortDem.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'TxtAdrBS7
		'
		Me.TxtAdrBS7.AcceptsReturn = True
		Me.TxtAdrBS7.BackColor = System.Drawing.SystemColors.Window
		Me.TxtAdrBS7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtAdrBS7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtAdrBS7.Location = New System.Drawing.Point(142, 144)
		Me.TxtAdrBS7.MaxLength = 255
		Me.TxtAdrBS7.Multiline = True
		Me.TxtAdrBS7.Name = "TxtAdrBS7"
		Me.TxtAdrBS7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtAdrBS7.Size = New System.Drawing.Size(618, 74)
		Me.TxtAdrBS7.TabIndex = 16
		'
		'lblAdrBS5
		'
		Me.lblAdrBS5.BackColor = System.Drawing.Color.Transparent
		Me.lblAdrBS5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblAdrBS5.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAdrBS5.ForeColor = System.Drawing.Color.Black
		Me.lblAdrBS5.Location = New System.Drawing.Point(8, 146)
		Me.lblAdrBS5.Name = "lblAdrBS5"
		Me.lblAdrBS5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAdrBS5.Size = New System.Drawing.Size(129, 17)
		Me.lblAdrBS5.TabIndex = 17
		Me.lblAdrBS5.Text = "Label1"
		Me.lblAdrBS5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'TxtAdrBS3
		'
		Me.TxtAdrBS3.AcceptsReturn = True
		Me.TxtAdrBS3.BackColor = System.Drawing.SystemColors.Window
		Me.TxtAdrBS3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtAdrBS3.Enabled = False
		Me.TxtAdrBS3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtAdrBS3.Location = New System.Drawing.Point(112, 61)
		Me.TxtAdrBS3.MaxLength = 255
		Me.TxtAdrBS3.Name = "TxtAdrBS3"
		Me.TxtAdrBS3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtAdrBS3.Size = New System.Drawing.Size(648, 20)
		Me.TxtAdrBS3.TabIndex = 14
		'
		'TxtAdrBS4
		'
		Me.TxtAdrBS4.AcceptsReturn = True
		Me.TxtAdrBS4.BackColor = System.Drawing.SystemColors.Window
		Me.TxtAdrBS4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtAdrBS4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtAdrBS4.Location = New System.Drawing.Point(112, 87)
		Me.TxtAdrBS4.MaxLength = 255
		Me.TxtAdrBS4.Name = "TxtAdrBS4"
		Me.TxtAdrBS4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtAdrBS4.Size = New System.Drawing.Size(41, 20)
		Me.TxtAdrBS4.TabIndex = 10
		'
		'TxtAdrBS0
		'
		Me.TxtAdrBS0.AcceptsReturn = True
		Me.TxtAdrBS0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtAdrBS0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtAdrBS0.Enabled = False
		Me.TxtAdrBS0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtAdrBS0.Location = New System.Drawing.Point(112, 16)
		Me.TxtAdrBS0.MaxLength = 50
		Me.TxtAdrBS0.Name = "TxtAdrBS0"
		Me.TxtAdrBS0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtAdrBS0.Size = New System.Drawing.Size(111, 20)
		Me.TxtAdrBS0.TabIndex = 0
		Me.TxtAdrBS0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'TxtAdrBS1
		'
		Me.TxtAdrBS1.AcceptsReturn = True
		Me.TxtAdrBS1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtAdrBS1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtAdrBS1.Enabled = False
		Me.TxtAdrBS1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtAdrBS1.Location = New System.Drawing.Point(343, 16)
		Me.TxtAdrBS1.MaxLength = 255
		Me.TxtAdrBS1.Name = "TxtAdrBS1"
		Me.TxtAdrBS1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtAdrBS1.Size = New System.Drawing.Size(417, 20)
		Me.TxtAdrBS1.TabIndex = 1
		'
		'TxtAdrBS2
		'
		Me.TxtAdrBS2.AcceptsReturn = True
		Me.TxtAdrBS2.BackColor = System.Drawing.SystemColors.Window
		Me.TxtAdrBS2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtAdrBS2.Enabled = False
		Me.TxtAdrBS2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtAdrBS2.Location = New System.Drawing.Point(112, 40)
		Me.TxtAdrBS2.MaxLength = 0
		Me.TxtAdrBS2.Multiline = True
		Me.TxtAdrBS2.Name = "TxtAdrBS2"
		Me.TxtAdrBS2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtAdrBS2.Size = New System.Drawing.Size(185, 19)
		Me.TxtAdrBS2.TabIndex = 2
		'
		'TlbFonctions
		'
		Me.TlbFonctions.Dock = System.Windows.Forms.DockStyle.None
		Me.TlbFonctions.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbFonctions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbFonctions_Button1, Me._TlbFonctions_Button2, Me._TlbFonctions_Button3})
		Me.TlbFonctions.Location = New System.Drawing.Point(143, 286)
		Me.TlbFonctions.Name = "TlbFonctions"
		Me.TlbFonctions.Size = New System.Drawing.Size(55, 25)
		Me.TlbFonctions.TabIndex = 18
		'
		'_TlbFonctions_Button1
		'
		Me._TlbFonctions_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbFonctions_Button1.Name = "_TlbFonctions_Button1"
		Me._TlbFonctions_Button1.Size = New System.Drawing.Size(23, 22)
		Me._TlbFonctions_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbFonctions_Button2
		'
		Me._TlbFonctions_Button2.Name = "_TlbFonctions_Button2"
		Me._TlbFonctions_Button2.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbFonctions_Button3
		'
		Me._TlbFonctions_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbFonctions_Button3.Name = "_TlbFonctions_Button3"
		Me._TlbFonctions_Button3.Size = New System.Drawing.Size(23, 22)
		Me._TlbFonctions_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'lblAdrBS2
		'
		Me.lblAdrBS2.BackColor = System.Drawing.Color.Transparent
		Me.lblAdrBS2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblAdrBS2.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAdrBS2.ForeColor = System.Drawing.Color.Black
		Me.lblAdrBS2.Location = New System.Drawing.Point(8, 87)
		Me.lblAdrBS2.Name = "lblAdrBS2"
		Me.lblAdrBS2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAdrBS2.Size = New System.Drawing.Size(97, 17)
		Me.lblAdrBS2.TabIndex = 8
		Me.lblAdrBS2.Text = "Label1"
		Me.lblAdrBS2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblAdrBS0
		'
		Me.lblAdrBS0.BackColor = System.Drawing.Color.Transparent
		Me.lblAdrBS0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblAdrBS0.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAdrBS0.ForeColor = System.Drawing.Color.Black
		Me.lblAdrBS0.Location = New System.Drawing.Point(8, 16)
		Me.lblAdrBS0.Name = "lblAdrBS0"
		Me.lblAdrBS0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAdrBS0.Size = New System.Drawing.Size(97, 17)
		Me.lblAdrBS0.TabIndex = 5
		Me.lblAdrBS0.Text = "Label1"
		Me.lblAdrBS0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblAdrBS1
		'
		Me.lblAdrBS1.BackColor = System.Drawing.Color.Transparent
		Me.lblAdrBS1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblAdrBS1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAdrBS1.ForeColor = System.Drawing.Color.Black
		Me.lblAdrBS1.Location = New System.Drawing.Point(8, 40)
		Me.lblAdrBS1.Name = "lblAdrBS1"
		Me.lblAdrBS1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAdrBS1.Size = New System.Drawing.Size(97, 17)
		Me.lblAdrBS1.TabIndex = 4
		Me.lblAdrBS1.Text = "Label1"
		Me.lblAdrBS1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'FrmCreaSortiePret
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(783, 398)
		Me.ControlBox = False
		Me.Controls.Add(Me.CmdVa0)
		Me.Controls.Add(Me.CmdVa1)
		Me.Controls.Add(Me.FraPret)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(1, 1)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmCreaSortiePret"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.FraPret.ResumeLayout(False)
		Me.FraPret.PerformLayout()
		Me.TlbFonctions.ResumeLayout(False)
		Me.TlbFonctions.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Public WithEvents TxtAdrBS7 As System.Windows.Forms.TextBox
	Public WithEvents lblAdrBS5 As System.Windows.Forms.Label
	Public WithEvents LblSortDem As System.Windows.Forms.Label
	Public WithEvents TxtDateDepDem As System.Windows.Forms.TextBox
	Public WithEvents TxtDateRetDem As System.Windows.Forms.TextBox
	Public WithEvents LblRetDem As System.Windows.Forms.Label
	Public WithEvents LblSortie As System.Windows.Forms.Label
	Public WithEvents lblAdrBS3 As System.Windows.Forms.Label
#End Region
End Class
