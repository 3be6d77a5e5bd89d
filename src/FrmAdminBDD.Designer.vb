<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmAdminBDD
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()>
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
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents FraMenu0 As System.Windows.Forms.GroupBox
	Public WithEvents TxtBdd3 As System.Windows.Forms.TextBox
	Public WithEvents TxtBdd2 As System.Windows.Forms.TextBox
	Public WithEvents TxtBdd1 As System.Windows.Forms.TextBox
	Public WithEvents CmdBdd As System.Windows.Forms.Button
	Public WithEvents TxtBdd0 As System.Windows.Forms.TextBox
	Public WithEvents lblbdd3 As System.Windows.Forms.Label
	Public WithEvents lblbdd2 As System.Windows.Forms.Label
	Public WithEvents lblbdd1 As System.Windows.Forms.Label
	Public WithEvents lblbdd0 As System.Windows.Forms.Label
	Public WithEvents TlbDElem As System.Windows.Forms.ToolStrip
	Public WithEvents _TlbDElem_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbDElem_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbDElem_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents ComDialogOpen As System.Windows.Forms.OpenFileDialog
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Me.FraMenu0 = New System.Windows.Forms.GroupBox()
		Me.TxtBdd3 = New System.Windows.Forms.TextBox()
		Me.TxtBdd2 = New System.Windows.Forms.TextBox()
		Me.TxtBdd1 = New System.Windows.Forms.TextBox()
		Me.CmdBdd = New System.Windows.Forms.Button()
		Me.TxtBdd0 = New System.Windows.Forms.TextBox()
		Me.lblbdd3 = New System.Windows.Forms.Label()
		Me.lblbdd2 = New System.Windows.Forms.Label()
		Me.lblbdd1 = New System.Windows.Forms.Label()
		Me.lblbdd0 = New System.Windows.Forms.Label()
		Me.TlbDElem = New System.Windows.Forms.ToolStrip()
		Me._TlbDElem_Button1 = New System.Windows.Forms.ToolStripButton()
		Me._TlbDElem_Button2 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbDElem_Button3 = New System.Windows.Forms.ToolStripButton()
		Me.CmdVA1 = New System.Windows.Forms.Button()
		Me.CmdVA0 = New System.Windows.Forms.Button()
		Me.ComDialogOpen = New System.Windows.Forms.OpenFileDialog()
		Me.FraMenu0.SuspendLayout()
		Me.TlbDElem.SuspendLayout()
		Me.SuspendLayout()
		'
		'FraMenu0
		'
		Me.FraMenu0.BackColor = System.Drawing.SystemColors.Control
		Me.FraMenu0.Controls.Add(Me.TxtBdd3)
		Me.FraMenu0.Controls.Add(Me.TxtBdd2)
		Me.FraMenu0.Controls.Add(Me.TxtBdd1)
		Me.FraMenu0.Controls.Add(Me.CmdBdd)
		Me.FraMenu0.Controls.Add(Me.TxtBdd0)
		Me.FraMenu0.Controls.Add(Me.lblbdd3)
		Me.FraMenu0.Controls.Add(Me.lblbdd2)
		Me.FraMenu0.Controls.Add(Me.lblbdd1)
		Me.FraMenu0.Controls.Add(Me.lblbdd0)
		Me.FraMenu0.Enabled = False
		Me.FraMenu0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraMenu0.Location = New System.Drawing.Point(0, 39)
		Me.FraMenu0.Name = "FraMenu0"
		Me.FraMenu0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraMenu0.Size = New System.Drawing.Size(553, 154)
		Me.FraMenu0.TabIndex = 11
		Me.FraMenu0.TabStop = False
		'
		'TxtBdd3
		'
		Me.TxtBdd3.AcceptsReturn = True
		Me.TxtBdd3.BackColor = System.Drawing.SystemColors.Window
		Me.TxtBdd3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtBdd3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtBdd3.Location = New System.Drawing.Point(144, 120)
		Me.TxtBdd3.MaxLength = 0
		Me.TxtBdd3.Name = "TxtBdd3"
		Me.TxtBdd3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtBdd3.Size = New System.Drawing.Size(401, 20)
		Me.TxtBdd3.TabIndex = 4
		'
		'TxtBdd2
		'
		Me.TxtBdd2.AcceptsReturn = True
		Me.TxtBdd2.BackColor = System.Drawing.SystemColors.Window
		Me.TxtBdd2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtBdd2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtBdd2.Location = New System.Drawing.Point(144, 88)
		Me.TxtBdd2.MaxLength = 0
		Me.TxtBdd2.Name = "TxtBdd2"
		Me.TxtBdd2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtBdd2.Size = New System.Drawing.Size(401, 20)
		Me.TxtBdd2.TabIndex = 3
		'
		'TxtBdd1
		'
		Me.TxtBdd1.AcceptsReturn = True
		Me.TxtBdd1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtBdd1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtBdd1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtBdd1.Location = New System.Drawing.Point(144, 56)
		Me.TxtBdd1.MaxLength = 0
		Me.TxtBdd1.Name = "TxtBdd1"
		Me.TxtBdd1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtBdd1.Size = New System.Drawing.Size(401, 20)
		Me.TxtBdd1.TabIndex = 2
		'
		'CmdBdd
		'
		Me.CmdBdd.BackColor = System.Drawing.SystemColors.Control
		Me.CmdBdd.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdBdd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdBdd.Location = New System.Drawing.Point(520, 24)
		Me.CmdBdd.Name = "CmdBdd"
		Me.CmdBdd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdBdd.Size = New System.Drawing.Size(25, 21)
		Me.CmdBdd.TabIndex = 1
		Me.CmdBdd.Text = "..."
		Me.CmdBdd.UseVisualStyleBackColor = False
		'
		'TxtBdd0
		'
		Me.TxtBdd0.AcceptsReturn = True
		Me.TxtBdd0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtBdd0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtBdd0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtBdd0.Location = New System.Drawing.Point(144, 24)
		Me.TxtBdd0.MaxLength = 0
		Me.TxtBdd0.Name = "TxtBdd0"
		Me.TxtBdd0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtBdd0.Size = New System.Drawing.Size(369, 20)
		Me.TxtBdd0.TabIndex = 0
		'
		'lblbdd3
		'
		Me.lblbdd3.BackColor = System.Drawing.SystemColors.ScrollBar
		Me.lblbdd3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblbdd3.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblbdd3.ForeColor = System.Drawing.Color.Black
		Me.lblbdd3.Location = New System.Drawing.Point(8, 120)
		Me.lblbdd3.Name = "lblbdd3"
		Me.lblbdd3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblbdd3.Size = New System.Drawing.Size(129, 17)
		Me.lblbdd3.TabIndex = 20
		Me.lblbdd3.Text = "Serveur"
		Me.lblbdd3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblbdd2
		'
		Me.lblbdd2.BackColor = System.Drawing.SystemColors.ScrollBar
		Me.lblbdd2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblbdd2.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblbdd2.ForeColor = System.Drawing.Color.Black
		Me.lblbdd2.Location = New System.Drawing.Point(8, 88)
		Me.lblbdd2.Name = "lblbdd2"
		Me.lblbdd2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblbdd2.Size = New System.Drawing.Size(129, 17)
		Me.lblbdd2.TabIndex = 19
		Me.lblbdd2.Text = "Serveur"
		Me.lblbdd2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblbdd1
		'
		Me.lblbdd1.BackColor = System.Drawing.SystemColors.ScrollBar
		Me.lblbdd1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblbdd1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblbdd1.ForeColor = System.Drawing.Color.Black
		Me.lblbdd1.Location = New System.Drawing.Point(8, 56)
		Me.lblbdd1.Name = "lblbdd1"
		Me.lblbdd1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblbdd1.Size = New System.Drawing.Size(129, 17)
		Me.lblbdd1.TabIndex = 18
		Me.lblbdd1.Text = "Serveur"
		Me.lblbdd1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblbdd0
		'
		Me.lblbdd0.BackColor = System.Drawing.SystemColors.ScrollBar
		Me.lblbdd0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblbdd0.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblbdd0.ForeColor = System.Drawing.Color.Black
		Me.lblbdd0.Location = New System.Drawing.Point(8, 24)
		Me.lblbdd0.Name = "lblbdd0"
		Me.lblbdd0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblbdd0.Size = New System.Drawing.Size(129, 17)
		Me.lblbdd0.TabIndex = 17
		Me.lblbdd0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'TlbDElem
		'
		Me.TlbDElem.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbDElem.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbDElem_Button1, Me._TlbDElem_Button2, Me._TlbDElem_Button3})
		Me.TlbDElem.Location = New System.Drawing.Point(0, 0)
		Me.TlbDElem.Name = "TlbDElem"
		Me.TlbDElem.Size = New System.Drawing.Size(555, 25)
		Me.TlbDElem.TabIndex = 129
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
		'CmdVA1
		'
		Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA1.Location = New System.Drawing.Point(295, 209)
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
		Me.CmdVA0.Location = New System.Drawing.Point(206, 209)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA0.TabIndex = 130
		Me.CmdVA0.UseVisualStyleBackColor = False
		Me.CmdVA0.Visible = False
		'
		'FrmAdminBDD
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(555, 256)
		Me.ControlBox = False
		Me.Controls.Add(Me.CmdVA1)
		Me.Controls.Add(Me.CmdVA0)
		Me.Controls.Add(Me.TlbDElem)
		Me.Controls.Add(Me.FraMenu0)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmAdminBDD"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.FraMenu0.ResumeLayout(False)
		Me.FraMenu0.PerformLayout()
		Me.TlbDElem.ResumeLayout(False)
		Me.TlbDElem.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
