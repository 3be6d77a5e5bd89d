<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAdministration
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
	Public WithEvents LstvAdmin As System.Windows.Forms.ListView
	Public WithEvents But_Admin0 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbAdmin As System.Windows.Forms.ToolStrip

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.LstvAdmin = New System.Windows.Forms.ListView
		Me.ImlLstv = New System.Windows.Forms.ImageList(Me.components)
		Me.TlbAdmin = New System.Windows.Forms.ToolStrip
		Me.But_Admin0 = New System.Windows.Forms.ToolStripButton
		Me.TlbAdmin.SuspendLayout()
		Me.SuspendLayout()
		'
		'LstvAdmin
		'
		Me.LstvAdmin.BackColor = System.Drawing.SystemColors.Window
		Me.LstvAdmin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LstvAdmin.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LstvAdmin.HideSelection = False
		Me.LstvAdmin.Location = New System.Drawing.Point(0, 40)
		Me.LstvAdmin.MultiSelect = False
		Me.LstvAdmin.Name = "LstvAdmin"
		Me.LstvAdmin.Size = New System.Drawing.Size(228, 275)
		Me.LstvAdmin.SmallImageList = Me.ImlLstv
		Me.LstvAdmin.TabIndex = 1
		Me.LstvAdmin.UseCompatibleStateImageBehavior = False
		Me.LstvAdmin.View = System.Windows.Forms.View.SmallIcon
		'
		'ImlLstv
		'
		Me.ImlLstv.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
		Me.ImlLstv.ImageSize = New System.Drawing.Size(32, 32)
		Me.ImlLstv.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		'
		'TlbAdmin
		'
		Me.TlbAdmin.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbAdmin.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.But_Admin0})
		Me.TlbAdmin.Location = New System.Drawing.Point(0, 0)
		Me.TlbAdmin.Name = "TlbAdmin"
		Me.TlbAdmin.Size = New System.Drawing.Size(228, 25)
		Me.TlbAdmin.TabIndex = 0
		'
		'But_Admin0
		'
		Me.But_Admin0.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.But_Admin0.Name = "But_Admin0"
		Me.But_Admin0.Size = New System.Drawing.Size(23, 22)
		Me.But_Admin0.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'FrmAdministration
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(228, 315)
		Me.ControlBox = False
		Me.Controls.Add(Me.LstvAdmin)
		Me.Controls.Add(Me.TlbAdmin)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(3, 3)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmAdministration"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.TlbAdmin.ResumeLayout(False)
		Me.TlbAdmin.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Public WithEvents ImlLstv As System.Windows.Forms.ImageList
#End Region 
End Class
