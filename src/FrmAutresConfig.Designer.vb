<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmAutresConfig
#Region "Windows Form Designer generated code "
	Public Sub New()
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
	Public WithEvents FraMenu0 As System.Windows.Forms.GroupBox
	Public WithEvents TlbDElem As System.Windows.Forms.ToolStrip
	Public WithEvents _TlbDElem_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbDElem_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbDElem_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents ComDialogOpen As System.Windows.Forms.OpenFileDialog
	Friend WithEvents ChkCodesBarres As System.Windows.Forms.CheckBox
    Public WithEvents TxtParam1 As System.Windows.Forms.TextBox
    Public WithEvents LblParam1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.FraMenu0 = New System.Windows.Forms.GroupBox()
        Me.ChkCodesBarres = New System.Windows.Forms.CheckBox()
        Me.TxtParam1 = New System.Windows.Forms.TextBox()
        Me.LblParam1 = New System.Windows.Forms.Label()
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
        Me.FraMenu0.Controls.Add(Me.ChkCodesBarres)
        Me.FraMenu0.Controls.Add(Me.TxtParam1)
        Me.FraMenu0.Controls.Add(Me.LblParam1)
        Me.FraMenu0.Enabled = False
        Me.FraMenu0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraMenu0.Location = New System.Drawing.Point(0, 39)
        Me.FraMenu0.Name = "FraMenu0"
        Me.FraMenu0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraMenu0.Size = New System.Drawing.Size(737, 185)
        Me.FraMenu0.TabIndex = 11
        Me.FraMenu0.TabStop = False
        '
        'ChkCodesBarres
        '
        Me.ChkCodesBarres.AutoSize = True
        Me.ChkCodesBarres.Location = New System.Drawing.Point(13, 116)
        Me.ChkCodesBarres.Name = "ChkCodesBarres"
        Me.ChkCodesBarres.Size = New System.Drawing.Size(81, 17)
        Me.ChkCodesBarres.TabIndex = 231
        Me.ChkCodesBarres.Text = "CheckBox1"
        Me.ChkCodesBarres.UseVisualStyleBackColor = True
        '
        'TxtParam1
        '
        Me.TxtParam1.AcceptsReturn = True
        Me.TxtParam1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtParam1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtParam1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtParam1.Location = New System.Drawing.Point(175, 19)
        Me.TxtParam1.MaxLength = 0
        Me.TxtParam1.Multiline = True
        Me.TxtParam1.Name = "TxtParam1"
        Me.TxtParam1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtParam1.Size = New System.Drawing.Size(554, 90)
        Me.TxtParam1.TabIndex = 230
        Me.TxtParam1.Text = "Text1"
        '
        'LblParam1
        '
        Me.LblParam1.BackColor = System.Drawing.Color.Transparent
        Me.LblParam1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblParam1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblParam1.Location = New System.Drawing.Point(5, 22)
        Me.LblParam1.Name = "LblParam1"
        Me.LblParam1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblParam1.Size = New System.Drawing.Size(161, 17)
        Me.LblParam1.TabIndex = 229
        Me.LblParam1.Text = "Label1"
        '
        'TlbDElem
        '
        Me.TlbDElem.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbDElem.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbDElem_Button1, Me._TlbDElem_Button2, Me._TlbDElem_Button3})
        Me.TlbDElem.Location = New System.Drawing.Point(0, 0)
        Me.TlbDElem.Name = "TlbDElem"
        Me.TlbDElem.Size = New System.Drawing.Size(738, 25)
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
        Me.CmdVA1.Location = New System.Drawing.Point(400, 243)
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
        Me.CmdVA0.Location = New System.Drawing.Point(296, 243)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 130
        Me.CmdVA0.UseVisualStyleBackColor = False
        Me.CmdVA0.Visible = False
        '
        'FrmAutresConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(738, 287)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.TlbDElem)
        Me.Controls.Add(Me.FraMenu0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAutresConfig"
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
