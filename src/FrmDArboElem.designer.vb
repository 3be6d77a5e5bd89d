<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDArboElem
	Inherits System.Windows.Forms.Form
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
	Public WithEvents LblChoix0 As System.Windows.Forms.Label
	Public WithEvents FraChoix As System.Windows.Forms.GroupBox
	Public WithEvents ImlDArbo As System.Windows.Forms.ImageList
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents TxtDElem0 As System.Windows.Forms.TextBox
	Public WithEvents LblDElem0 As System.Windows.Forms.Label
	Public WithEvents FraDArbo As System.Windows.Forms.GroupBox
	Public WithEvents _TlbDElem_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbDElem_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbDElem_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbDElem_Button4 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbDElem_Button5 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbDElem_Button6 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbDElem_Button7 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbDElem_Button8 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbDElem_Button9 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbDElem As System.Windows.Forms.ToolStrip
	Public WithEvents TRVDArbo As System.Windows.Forms.TreeView
	Public WithEvents LblChoix1 As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.FraChoix = New System.Windows.Forms.GroupBox()
		Me.LblChoix0 = New System.Windows.Forms.Label()
		Me.ImlDArbo = New System.Windows.Forms.ImageList(Me.components)
		Me.CmdVA0 = New System.Windows.Forms.Button()
		Me.CmdVA1 = New System.Windows.Forms.Button()
		Me.FraDArbo = New System.Windows.Forms.GroupBox()
		Me.TxtDElem0 = New System.Windows.Forms.TextBox()
		Me.LblDElem0 = New System.Windows.Forms.Label()
		Me.TlbDElem = New System.Windows.Forms.ToolStrip()
		Me._TlbDElem_Button1 = New System.Windows.Forms.ToolStripButton()
		Me._TlbDElem_Button2 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbDElem_Button3 = New System.Windows.Forms.ToolStripButton()
		Me._TlbDElem_Button4 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbDElem_Button5 = New System.Windows.Forms.ToolStripButton()
		Me._TlbDElem_Button6 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbDElem_Button7 = New System.Windows.Forms.ToolStripButton()
		Me._TlbDElem_Button8 = New System.Windows.Forms.ToolStripSeparator()
		Me._TlbDElem_Button9 = New System.Windows.Forms.ToolStripButton()
		Me.TRVDArbo = New System.Windows.Forms.TreeView()
		Me.LblChoix1 = New System.Windows.Forms.Label()
		Me.FraChoix.SuspendLayout()
		Me.FraDArbo.SuspendLayout()
		Me.TlbDElem.SuspendLayout()
		Me.SuspendLayout()
		'
		'FraChoix
		'
		Me.FraChoix.BackColor = System.Drawing.SystemColors.Control
		Me.FraChoix.Controls.Add(Me.LblChoix1)
		Me.FraChoix.Controls.Add(Me.LblChoix0)
		Me.FraChoix.Enabled = False
		Me.FraChoix.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraChoix.Location = New System.Drawing.Point(287, 209)
		Me.FraChoix.Name = "FraChoix"
		Me.FraChoix.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraChoix.Size = New System.Drawing.Size(393, 75)
		Me.FraChoix.TabIndex = 9
		Me.FraChoix.TabStop = False
		Me.FraChoix.Visible = False
		'
		'LblChoix0
		'
		Me.LblChoix0.BackColor = System.Drawing.SystemColors.Control
		Me.LblChoix0.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblChoix0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblChoix0.Location = New System.Drawing.Point(8, 16)
		Me.LblChoix0.Name = "LblChoix0"
		Me.LblChoix0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblChoix0.Size = New System.Drawing.Size(361, 17)
		Me.LblChoix0.TabIndex = 10
		'
		'ImlDArbo
		'
		Me.ImlDArbo.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
		Me.ImlDArbo.ImageSize = New System.Drawing.Size(12, 12)
		Me.ImlDArbo.TransparentColor = System.Drawing.Color.FromArgb(192, 192, 192)
		'
		'CmdVA0
		'
		Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA0.Location = New System.Drawing.Point(416, 144)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA0.TabIndex = 4
		Me.CmdVA0.UseVisualStyleBackColor = False
		Me.CmdVA0.Visible = False
		'
		'CmdVA1
		'
		Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA1.Location = New System.Drawing.Point(504, 144)
		Me.CmdVA1.Name = "CmdVA1"
		Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA1.TabIndex = 3
		Me.CmdVA1.UseVisualStyleBackColor = False
		Me.CmdVA1.Visible = False
		'
		'FraDArbo
		'
		Me.FraDArbo.BackColor = System.Drawing.SystemColors.Control
		Me.FraDArbo.Controls.Add(Me.TxtDElem0)
		Me.FraDArbo.Controls.Add(Me.LblDElem0)
		Me.FraDArbo.Enabled = False
		Me.FraDArbo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraDArbo.Location = New System.Drawing.Point(288, 48)
		Me.FraDArbo.Name = "FraDArbo"
		Me.FraDArbo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraDArbo.Size = New System.Drawing.Size(393, 49)
		Me.FraDArbo.TabIndex = 2
		Me.FraDArbo.TabStop = False
		'
		'TxtDElem0
		'
		Me.TxtDElem0.AcceptsReturn = True
		Me.TxtDElem0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtDElem0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtDElem0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtDElem0.Location = New System.Drawing.Point(112, 16)
		Me.TxtDElem0.MaxLength = 0
		Me.TxtDElem0.Name = "TxtDElem0"
		Me.TxtDElem0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtDElem0.Size = New System.Drawing.Size(273, 20)
		Me.TxtDElem0.TabIndex = 7
		'
		'LblDElem0
		'
		Me.LblDElem0.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
		Me.LblDElem0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblDElem0.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblDElem0.ForeColor = System.Drawing.Color.Blue
		Me.LblDElem0.Location = New System.Drawing.Point(8, 16)
		Me.LblDElem0.Name = "LblDElem0"
		Me.LblDElem0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblDElem0.Size = New System.Drawing.Size(97, 17)
		Me.LblDElem0.TabIndex = 5
		Me.LblDElem0.Text = "Label1"
		Me.LblDElem0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'TlbDElem
		'
		Me.TlbDElem.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbDElem.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbDElem_Button1, Me._TlbDElem_Button2, Me._TlbDElem_Button3, Me._TlbDElem_Button4, Me._TlbDElem_Button5, Me._TlbDElem_Button6, Me._TlbDElem_Button7, Me._TlbDElem_Button8, Me._TlbDElem_Button9})
		Me.TlbDElem.Location = New System.Drawing.Point(0, 0)
		Me.TlbDElem.Name = "TlbDElem"
		Me.TlbDElem.Size = New System.Drawing.Size(687, 25)
		Me.TlbDElem.TabIndex = 0
		'
		'_TlbDElem_Button1
		'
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
		'_TlbDElem_Button7
		'
		Me._TlbDElem_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbDElem_Button7.Name = "_TlbDElem_Button7"
		Me._TlbDElem_Button7.Size = New System.Drawing.Size(23, 22)
		Me._TlbDElem_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'_TlbDElem_Button8
		'
		Me._TlbDElem_Button8.Name = "_TlbDElem_Button8"
		Me._TlbDElem_Button8.Size = New System.Drawing.Size(6, 25)
		'
		'_TlbDElem_Button9
		'
		Me._TlbDElem_Button9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbDElem_Button9.Name = "_TlbDElem_Button9"
		Me._TlbDElem_Button9.Size = New System.Drawing.Size(23, 22)
		Me._TlbDElem_Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'TRVDArbo
		'
		Me.TRVDArbo.HideSelection = False
		Me.TRVDArbo.Indent = 24
		Me.TRVDArbo.Location = New System.Drawing.Point(0, 48)
		Me.TRVDArbo.Name = "TRVDArbo"
		Me.TRVDArbo.ShowPlusMinus = False
		Me.TRVDArbo.ShowRootLines = False
		Me.TRVDArbo.Size = New System.Drawing.Size(281, 241)
		Me.TRVDArbo.TabIndex = 1
		'
		'LblChoix1
		'
		Me.LblChoix1.BackColor = System.Drawing.SystemColors.Control
		Me.LblChoix1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblChoix1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LblChoix1.Location = New System.Drawing.Point(8, 45)
		Me.LblChoix1.Name = "LblChoix1"
		Me.LblChoix1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblChoix1.Size = New System.Drawing.Size(361, 17)
		Me.LblChoix1.TabIndex = 11
		'
		'FrmDArboElem
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(687, 296)
		Me.ControlBox = False
		Me.Controls.Add(Me.FraChoix)
		Me.Controls.Add(Me.CmdVA0)
		Me.Controls.Add(Me.CmdVA1)
		Me.Controls.Add(Me.FraDArbo)
		Me.Controls.Add(Me.TlbDElem)
		Me.Controls.Add(Me.TRVDArbo)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(1, 1)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmDArboElem"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.FraChoix.ResumeLayout(False)
		Me.FraDArbo.ResumeLayout(False)
		Me.FraDArbo.PerformLayout()
		Me.TlbDElem.ResumeLayout(False)
		Me.TlbDElem.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region
End Class
