<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPurge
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
	Public WithEvents FraMenu0 As System.Windows.Forms.GroupBox
	Public WithEvents TxtBdd0 As System.Windows.Forms.TextBox
	Public WithEvents lblbdd0 As System.Windows.Forms.Label
	Public WithEvents TlbDElem As System.Windows.Forms.ToolStrip
	Public WithEvents _TlbDElem_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents ComDialogOpen As System.Windows.Forms.OpenFileDialog
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.FraMenu0 = New System.Windows.Forms.GroupBox()
        Me.TxtBdd0 = New System.Windows.Forms.TextBox()
        Me.lblbdd0 = New System.Windows.Forms.Label()
        Me.TlbDElem = New System.Windows.Forms.ToolStrip()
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
        Me.FraMenu0.Controls.Add(Me.TxtBdd0)
        Me.FraMenu0.Controls.Add(Me.lblbdd0)
        Me.FraMenu0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraMenu0.Location = New System.Drawing.Point(0, 39)
        Me.FraMenu0.Name = "FraMenu0"
        Me.FraMenu0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraMenu0.Size = New System.Drawing.Size(515, 63)
        Me.FraMenu0.TabIndex = 11
        Me.FraMenu0.TabStop = False
        '
        'TxtBdd0
        '
        Me.TxtBdd0.AcceptsReturn = True
        Me.TxtBdd0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtBdd0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtBdd0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtBdd0.Location = New System.Drawing.Point(423, 24)
        Me.TxtBdd0.MaxLength = 0
        Me.TxtBdd0.Name = "TxtBdd0"
        Me.TxtBdd0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtBdd0.Size = New System.Drawing.Size(84, 20)
        Me.TxtBdd0.TabIndex = 0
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
        Me.lblbdd0.Size = New System.Drawing.Size(409, 17)
        Me.lblbdd0.TabIndex = 17
        Me.lblbdd0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TlbDElem
        '
        Me.TlbDElem.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbDElem.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbDElem_Button3})
        Me.TlbDElem.Location = New System.Drawing.Point(0, 0)
        Me.TlbDElem.Name = "TlbDElem"
        Me.TlbDElem.Size = New System.Drawing.Size(519, 25)
        Me.TlbDElem.TabIndex = 129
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
        Me.CmdVA1.Location = New System.Drawing.Point(280, 123)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 131
        Me.CmdVA1.UseVisualStyleBackColor = False
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(187, 123)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 130
        Me.CmdVA0.UseVisualStyleBackColor = False
        '
        'FrmPurge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(519, 172)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.TlbDElem)
        Me.Controls.Add(Me.FraMenu0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPurge"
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
