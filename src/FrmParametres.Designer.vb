<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmParametres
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
    Public WithEvents LstvParam As System.Windows.Forms.ListView
    Public WithEvents _TlbParam_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbParam As System.Windows.Forms.ToolStrip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Me.LstvParam = New System.Windows.Forms.ListView
        Me.ImlLstv = New System.Windows.Forms.ImageList(Me.components)
        Me.TlbParam = New System.Windows.Forms.ToolStrip
        Me._TlbParam_Button1 = New System.Windows.Forms.ToolStripButton
        Me.TlbParam.SuspendLayout()
        Me.SuspendLayout()
        '
        'LstvParam
        '
        Me.LstvParam.BackColor = System.Drawing.SystemColors.Window
        Me.LstvParam.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstvParam.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstvParam.HideSelection = False
        Me.LstvParam.Location = New System.Drawing.Point(0, 40)
        Me.LstvParam.MultiSelect = False
        Me.LstvParam.Name = "LstvParam"
        Me.LstvParam.Size = New System.Drawing.Size(177, 205)
        Me.LstvParam.SmallImageList = Me.ImlLstv
        Me.LstvParam.TabIndex = 1
        Me.LstvParam.UseCompatibleStateImageBehavior = False
        Me.LstvParam.View = System.Windows.Forms.View.SmallIcon
        '
        'ImlLstv
        '
        Me.ImlLstv.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImlLstv.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImlLstv.TransparentColor = System.Drawing.Color.Transparent
        '
        'TlbParam
        '
        Me.TlbParam.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbParam.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbParam_Button1})
        Me.TlbParam.Location = New System.Drawing.Point(0, 0)
        Me.TlbParam.Name = "TlbParam"
        Me.TlbParam.Size = New System.Drawing.Size(178, 25)
        Me.TlbParam.TabIndex = 0
        '
        '_TlbParam_Button1
        '
        Me._TlbParam_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbParam_Button1.Name = "_TlbParam_Button1"
        Me._TlbParam_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbParam_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'FrmParametres
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(178, 245)
        Me.ControlBox = False
        Me.Controls.Add(Me.LstvParam)
        Me.Controls.Add(Me.TlbParam)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmParametres"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TlbParam.ResumeLayout(False)
        Me.TlbParam.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents ImlLstv As System.Windows.Forms.ImageList
#End Region
End Class
