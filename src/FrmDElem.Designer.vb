<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class FrmDElem
#Region "Code généré par le Concepteur Windows Form "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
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
	Private components As System.ComponentModel.IContainer
	Public WithEvents TxtDElem4 As System.Windows.Forms.TextBox
	Public WithEvents TxtDElem3 As System.Windows.Forms.TextBox
	Public WithEvents LblDElem4 As System.Windows.Forms.Label
	Public WithEvents LblDElem3 As System.Windows.Forms.Label
	Public WithEvents FraDelem2 As System.Windows.Forms.GroupBox
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents LstDElem As System.Windows.Forms.ListBox
	'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
	'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
	'Ne la modifiez pas à l'aide de l'éditeur de code.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.FraDelem2 = New System.Windows.Forms.GroupBox()
		Me.TxtDElem4 = New System.Windows.Forms.TextBox()
		Me.TxtDElem3 = New System.Windows.Forms.TextBox()
		Me.LblDElem4 = New System.Windows.Forms.Label()
		Me.LblDElem3 = New System.Windows.Forms.Label()
		Me.CmdVA1 = New System.Windows.Forms.Button()
		Me.CmdVA0 = New System.Windows.Forms.Button()
		Me.LstDElem = New System.Windows.Forms.ListBox()
		Me.TlbDElem = New System.Windows.Forms.ToolStrip()
		Me._TlbDElem_Button1 = New System.Windows.Forms.ToolStripButton()
		Me._TlbDElem_Button2 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbDElem_Button3 = New System.Windows.Forms.ToolStripButton()
		Me._TlbDElem_Button4 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbDElem_Button5 = New System.Windows.Forms.ToolStripButton()
		Me._TlbDElem_Button6 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbDElem_Button9 = New System.Windows.Forms.ToolStripButton()
		Me.FraDelem2.SuspendLayout()
		Me.TlbDElem.SuspendLayout()
		Me.SuspendLayout()
		'
		'FraDelem2
		'
		Me.FraDelem2.BackColor = System.Drawing.SystemColors.Control
		Me.FraDelem2.Controls.Add(Me.TxtDElem4)
		Me.FraDelem2.Controls.Add(Me.TxtDElem3)
		Me.FraDelem2.Controls.Add(Me.LblDElem4)
		Me.FraDelem2.Controls.Add(Me.LblDElem3)
		Me.FraDelem2.Enabled = False
		Me.FraDelem2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraDelem2.Location = New System.Drawing.Point(251, 47)
		Me.FraDelem2.Name = "FraDelem2"
		Me.FraDelem2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraDelem2.Size = New System.Drawing.Size(401, 81)
		Me.FraDelem2.TabIndex = 11
		Me.FraDelem2.TabStop = False
		Me.FraDelem2.Visible = False
		'
		'TxtDElem4
		'
		Me.TxtDElem4.AcceptsReturn = True
		Me.TxtDElem4.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem4.Location = New System.Drawing.Point(112, 48)
		Me.TxtDElem4.MaxLength = 50
		Me.TxtDElem4.Name = "TxtDElem4"
		Me.TxtDElem4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem4.Size = New System.Drawing.Size(273, 20)
		Me.TxtDElem4.TabIndex = 13
		'
		'TxtDElem3
		'
		Me.TxtDElem3.AcceptsReturn = True
		Me.TxtDElem3.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem3.Location = New System.Drawing.Point(112, 16)
		Me.TxtDElem3.MaxLength = 25
		Me.TxtDElem3.Name = "TxtDElem3"
		Me.TxtDElem3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem3.Size = New System.Drawing.Size(273, 20)
		Me.TxtDElem3.TabIndex = 12
		'
		'LblDElem4
		'
		Me.LblDElem4.BackColor = System.Drawing.Color.Transparent
		Me.LblDElem4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem4.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblDElem4.Location = New System.Drawing.Point(8, 48)
		Me.LblDElem4.Name = "LblDElem4"
		Me.LblDElem4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem4.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem4.TabIndex = 15
		Me.LblDElem4.Text = "Label1"
		Me.LblDElem4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblDElem3
		'
		Me.LblDElem3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.LblDElem3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem3.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem3.ForeColor = System.Drawing.Color.Blue
		Me.LblDElem3.Location = New System.Drawing.Point(8, 16)
		Me.LblDElem3.Name = "LblDElem3"
		Me.LblDElem3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem3.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem3.TabIndex = 14
		Me.LblDElem3.Text = "Label1"
		Me.LblDElem3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'CmdVA1
		'
		Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA1.Location = New System.Drawing.Point(467, 301)
		Me.CmdVA1.Name = "CmdVA1"
		Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA1.TabIndex = 5
		Me.CmdVA1.UseVisualStyleBackColor = False
		Me.CmdVA1.Visible = False
		'
		'CmdVA0
		'
		Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA0.Location = New System.Drawing.Point(387, 301)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA0.TabIndex = 4
		Me.CmdVA0.UseVisualStyleBackColor = False
		Me.CmdVA0.Visible = False
		'
		'LstDElem
		'
		Me.LstDElem.BackColor = System.Drawing.SystemColors.Window
		Me.LstDElem.Cursor = System.Windows.Forms.Cursors.Default
		Me.LstDElem.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LstDElem.Location = New System.Drawing.Point(0, 48)
		Me.LstDElem.Name = "LstDElem"
		Me.LstDElem.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LstDElem.Size = New System.Drawing.Size(245, 342)
		Me.LstDElem.TabIndex = 3
		'
		'TlbDElem
		'
		Me.TlbDElem.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbDElem.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbDElem_Button1, Me._TlbDElem_Button2, Me._TlbDElem_Button3, Me._TlbDElem_Button4, Me._TlbDElem_Button5, Me._TlbDElem_Button6, Me._TlbDElem_Button9})
		Me.TlbDElem.Location = New System.Drawing.Point(0, 0)
		Me.TlbDElem.Name = "TlbDElem"
		Me.TlbDElem.Size = New System.Drawing.Size(660, 25)
		Me.TlbDElem.TabIndex = 128
		'
		'_TlbDElem_Button1
		'
		Me._TlbDElem_Button1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me._TlbDElem_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbDElem_Button1.Name = "_TlbDElem_Button1"
		Me._TlbDElem_Button1.Size = New System.Drawing.Size(23, 22)
		Me._TlbDElem_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbDElem_Button2
		'
		Me._TlbDElem_Button2.Name = "_TlbDElem_Button2"
		Me._TlbDElem_Button2.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbDElem_Button3
		'
		Me._TlbDElem_Button3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me._TlbDElem_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbDElem_Button3.Name = "_TlbDElem_Button3"
		Me._TlbDElem_Button3.Size = New System.Drawing.Size(23, 22)
		Me._TlbDElem_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbDElem_Button4
		'
		Me._TlbDElem_Button4.Name = "_TlbDElem_Button4"
		Me._TlbDElem_Button4.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbDElem_Button5
		'
		Me._TlbDElem_Button5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me._TlbDElem_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbDElem_Button5.Name = "_TlbDElem_Button5"
		Me._TlbDElem_Button5.Size = New System.Drawing.Size(23, 22)
		Me._TlbDElem_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbDElem_Button6
		'
		Me._TlbDElem_Button6.Name = "_TlbDElem_Button6"
		Me._TlbDElem_Button6.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbDElem_Button9
		'
		Me._TlbDElem_Button9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me._TlbDElem_Button9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbDElem_Button9.Name = "_TlbDElem_Button9"
		Me._TlbDElem_Button9.Size = New System.Drawing.Size(23, 22)
		'
		'FrmDElem
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(660, 395)
		Me.ControlBox = False
		Me.Controls.Add(Me.TlbDElem)
		Me.Controls.Add(Me.CmdVA1)
		Me.Controls.Add(Me.CmdVA0)
		Me.Controls.Add(Me.LstDElem)
		Me.Controls.Add(Me.FraDelem2)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(1, 1)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmDElem"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.FraDelem2.ResumeLayout(False)
		Me.FraDelem2.PerformLayout()
		Me.TlbDElem.ResumeLayout(False)
		Me.TlbDElem.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Public WithEvents TlbDElem As System.Windows.Forms.ToolStrip
	Public WithEvents _TlbDElem_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbDElem_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbDElem_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbDElem_Button4 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbDElem_Button5 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbDElem_Button6 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents _TlbDElem_Button9 As System.Windows.Forms.ToolStripButton
#End Region
End Class
