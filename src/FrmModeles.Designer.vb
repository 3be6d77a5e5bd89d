<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmModeles
#Region "Code généré par le Concepteur Windows Form "
	Inherits System.Windows.Forms.Form
	
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub
	
	Public WithEvents TlbModImp As System.Windows.Forms.ToolStrip
	Public WithEvents TlbUtil_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents sep1 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents TlbUtil_Button2 As System.Windows.Forms.ToolStripButton
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents ComDialogOpen As System.Windows.Forms.OpenFileDialog
	Friend WithEvents sep2 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents TlbUtil_Button3 As System.Windows.Forms.ToolStripButton
	Friend WithEvents sep3 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents TlbUtil_Button4 As System.Windows.Forms.ToolStripButton
	Public WithEvents FraModImp As System.Windows.Forms.GroupBox
	Public WithEvents CmdModImp As System.Windows.Forms.Button
	Public WithEvents TxtModImp1 As System.Windows.Forms.TextBox
	Public WithEvents TxtModImp0 As System.Windows.Forms.TextBox
	Public WithEvents RdbModImp1 As System.Windows.Forms.RadioButton
	Public WithEvents RdbModImp0 As System.Windows.Forms.RadioButton
	Public WithEvents LblModImp1 As System.Windows.Forms.Label
	Public WithEvents LblModImp0 As System.Windows.Forms.Label
	Public WithEvents TrvModImp As System.Windows.Forms.TreeView
	Public WithEvents ImlModImp As System.Windows.Forms.ImageList
	'NOTE : le composant suivant est requis par le Concepteur Windows Form
	'Il peut être modifié à l'aide du Concepteur Windows Form.
	'Ne le modifiez pas à l'aide de l'éditeur de code.
	Private components As System.ComponentModel.IContainer
	
	'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
	'Elle peut être modifiée à l'aide du Concepteur Windows Form.
	'Ne la modifiez pas à l'aide de l'éditeur de code.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.TlbModImp = New System.Windows.Forms.ToolStrip()
		Me.TlbUtil_Button1 = New System.Windows.Forms.ToolStripButton()
		Me.sep1 = New System.Windows.Forms.ToolStripSeparator()
		Me.TlbUtil_Button2 = New System.Windows.Forms.ToolStripButton()
		Me.sep2 = New System.Windows.Forms.ToolStripSeparator()
		Me.TlbUtil_Button3 = New System.Windows.Forms.ToolStripButton()
		Me.sep3 = New System.Windows.Forms.ToolStripSeparator()
		Me.TlbUtil_Button4 = New System.Windows.Forms.ToolStripButton()
		Me.CmdVA1 = New System.Windows.Forms.Button()
		Me.CmdVA0 = New System.Windows.Forms.Button()
		Me.ComDialogOpen = New System.Windows.Forms.OpenFileDialog()
		Me.FraModImp = New System.Windows.Forms.GroupBox()
		Me.CmdModImp = New System.Windows.Forms.Button()
		Me.TxtModImp1 = New System.Windows.Forms.TextBox()
		Me.TxtModImp0 = New System.Windows.Forms.TextBox()
		Me.RdbModImp1 = New System.Windows.Forms.RadioButton()
		Me.RdbModImp0 = New System.Windows.Forms.RadioButton()
		Me.LblModImp1 = New System.Windows.Forms.Label()
		Me.LblModImp0 = New System.Windows.Forms.Label()
		Me.TrvModImp = New System.Windows.Forms.TreeView()
		Me.ImlModImp = New System.Windows.Forms.ImageList(Me.components)
		Me.TlbModImp.SuspendLayout()
		Me.FraModImp.SuspendLayout()
		Me.SuspendLayout()
		'
		'TlbModImp
		'
		Me.TlbModImp.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbModImp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlbUtil_Button1, Me.sep1, Me.TlbUtil_Button2, Me.sep2, Me.TlbUtil_Button3, Me.sep3, Me.TlbUtil_Button4})
		Me.TlbModImp.Location = New System.Drawing.Point(0, 0)
		Me.TlbModImp.Name = "TlbModImp"
		Me.TlbModImp.Size = New System.Drawing.Size(766, 25)
		Me.TlbModImp.TabIndex = 129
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
		Me.TlbUtil_Button3.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.TlbUtil_Button3.Name = "TlbUtil_Button3"
		Me.TlbUtil_Button3.Size = New System.Drawing.Size(23, 22)
		'
		'sep3
		'
		Me.sep3.Name = "sep3"
		Me.sep3.Size = New System.Drawing.Size(6, 25)
		'
		'TlbUtil_Button4
		'
		Me.TlbUtil_Button4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.TlbUtil_Button4.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.TlbUtil_Button4.Name = "TlbUtil_Button4"
		Me.TlbUtil_Button4.Size = New System.Drawing.Size(23, 22)
		'
		'CmdVA1
		'
		Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA1.Location = New System.Drawing.Point(561, 237)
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
		Me.CmdVA0.Location = New System.Drawing.Point(467, 237)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA0.TabIndex = 130
		Me.CmdVA0.UseVisualStyleBackColor = False
		Me.CmdVA0.Visible = False
		'
		'FraModImp
		'
		Me.FraModImp.BackColor = System.Drawing.SystemColors.Control
		Me.FraModImp.Controls.Add(Me.CmdModImp)
		Me.FraModImp.Controls.Add(Me.TxtModImp1)
		Me.FraModImp.Controls.Add(Me.TxtModImp0)
		Me.FraModImp.Controls.Add(Me.RdbModImp1)
		Me.FraModImp.Controls.Add(Me.RdbModImp0)
		Me.FraModImp.Controls.Add(Me.LblModImp1)
		Me.FraModImp.Controls.Add(Me.LblModImp0)
		Me.FraModImp.Enabled = False
		Me.FraModImp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraModImp.Location = New System.Drawing.Point(360, 38)
		Me.FraModImp.Name = "FraModImp"
		Me.FraModImp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraModImp.Size = New System.Drawing.Size(401, 177)
		Me.FraModImp.TabIndex = 133
		Me.FraModImp.TabStop = False
		'
		'CmdModImp
		'
		Me.CmdModImp.BackColor = System.Drawing.SystemColors.Control
		Me.CmdModImp.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdModImp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdModImp.Location = New System.Drawing.Point(104, 80)
		Me.CmdModImp.Name = "CmdModImp"
		Me.CmdModImp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdModImp.Size = New System.Drawing.Size(25, 17)
		Me.CmdModImp.TabIndex = 75
		Me.CmdModImp.Text = "..."
		Me.CmdModImp.UseVisualStyleBackColor = False
		'
		'TxtModImp1
		'
		Me.TxtModImp1.AcceptsReturn = True
		Me.TxtModImp1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtModImp1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtModImp1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtModImp1.Location = New System.Drawing.Point(104, 56)
		Me.TxtModImp1.MaxLength = 0
		Me.TxtModImp1.Name = "TxtModImp1"
		Me.TxtModImp1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtModImp1.Size = New System.Drawing.Size(289, 20)
		Me.TxtModImp1.TabIndex = 74
		'
		'TxtModImp0
		'
		Me.TxtModImp0.AcceptsReturn = True
		Me.TxtModImp0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtModImp0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtModImp0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtModImp0.Location = New System.Drawing.Point(104, 24)
		Me.TxtModImp0.MaxLength = 0
		Me.TxtModImp0.Name = "TxtModImp0"
		Me.TxtModImp0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtModImp0.Size = New System.Drawing.Size(289, 20)
		Me.TxtModImp0.TabIndex = 73
		'
		'RdbModImp1
		'
		Me.RdbModImp1.BackColor = System.Drawing.SystemColors.Control
		Me.RdbModImp1.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbModImp1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbModImp1.Location = New System.Drawing.Point(8, 136)
		Me.RdbModImp1.Name = "RdbModImp1"
		Me.RdbModImp1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbModImp1.Size = New System.Drawing.Size(369, 33)
		Me.RdbModImp1.TabIndex = 77
		Me.RdbModImp1.TabStop = True
		Me.RdbModImp1.Text = "Option1"
		Me.RdbModImp1.UseVisualStyleBackColor = False
		'
		'RdbModImp0
		'
		Me.RdbModImp0.BackColor = System.Drawing.SystemColors.Control
		Me.RdbModImp0.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbModImp0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbModImp0.Location = New System.Drawing.Point(8, 104)
		Me.RdbModImp0.Name = "RdbModImp0"
		Me.RdbModImp0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbModImp0.Size = New System.Drawing.Size(369, 33)
		Me.RdbModImp0.TabIndex = 76
		Me.RdbModImp0.TabStop = True
		Me.RdbModImp0.Text = "Option1"
		Me.RdbModImp0.UseVisualStyleBackColor = False
		'
		'LblModImp1
		'
		Me.LblModImp1.BackColor = System.Drawing.SystemColors.Control
		Me.LblModImp1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblModImp1.ForeColor = System.Drawing.Color.Blue
		Me.LblModImp1.Location = New System.Drawing.Point(8, 56)
		Me.LblModImp1.Name = "LblModImp1"
		Me.LblModImp1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblModImp1.Size = New System.Drawing.Size(89, 17)
		Me.LblModImp1.TabIndex = 72
		Me.LblModImp1.Text = "Label1"
		'
		'LblModImp0
		'
		Me.LblModImp0.BackColor = System.Drawing.SystemColors.Control
		Me.LblModImp0.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblModImp0.ForeColor = System.Drawing.Color.Blue
		Me.LblModImp0.Location = New System.Drawing.Point(8, 24)
		Me.LblModImp0.Name = "LblModImp0"
		Me.LblModImp0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblModImp0.Size = New System.Drawing.Size(89, 17)
		Me.LblModImp0.TabIndex = 71
		Me.LblModImp0.Text = "Label1"
		'
		'TrvModImp
		'
		Me.TrvModImp.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.TrvModImp.Location = New System.Drawing.Point(0, 38)
		Me.TrvModImp.Name = "TrvModImp"
		Me.TrvModImp.ShowRootLines = False
		Me.TrvModImp.Size = New System.Drawing.Size(353, 313)
		Me.TrvModImp.TabIndex = 132
		'
		'ImlModImp
		'
		Me.ImlModImp.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
		Me.ImlModImp.ImageSize = New System.Drawing.Size(20, 20)
		Me.ImlModImp.TransparentColor = System.Drawing.Color.FromArgb(192, 192, 192)
		'
		'FrmModeles
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(766, 357)
		Me.ControlBox = False
		Me.Controls.Add(Me.FraModImp)
		Me.Controls.Add(Me.TrvModImp)
		Me.Controls.Add(Me.CmdVA1)
		Me.Controls.Add(Me.CmdVA0)
		Me.Controls.Add(Me.TlbModImp)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmModeles"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.TlbModImp.ResumeLayout(False)
		Me.TlbModImp.PerformLayout()
		Me.FraModImp.ResumeLayout(False)
		Me.FraModImp.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()
		
	End Sub
#End Region 
End Class
