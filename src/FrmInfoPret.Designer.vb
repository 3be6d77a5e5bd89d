<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInfoPret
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
	Public WithEvents TxtMoDop10 As System.Windows.Forms.TextBox
	Public WithEvents TxtMoDop9 As System.Windows.Forms.TextBox
	Public WithEvents TxtMoDop8 As System.Windows.Forms.TextBox
	Public WithEvents TxtMoDop7 As System.Windows.Forms.TextBox
	Public WithEvents TxtMoDop3 As System.Windows.Forms.TextBox
	Public WithEvents TxtMoDop0 As System.Windows.Forms.TextBox
	Public WithEvents TxtMoDop1 As System.Windows.Forms.TextBox
	Public WithEvents TxtMoDop5 As System.Windows.Forms.TextBox
    Public WithEvents _TlbBS_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbPret As System.Windows.Forms.ToolStrip
    Public WithEvents lblmodop10 As System.Windows.Forms.Label
	Public WithEvents lblmodop9 As System.Windows.Forms.Label
	Public WithEvents lblmodop0 As System.Windows.Forms.Label
	Public WithEvents lblmodop1 As System.Windows.Forms.Label
	Public WithEvents lblmodop5 As System.Windows.Forms.Label
	Public WithEvents lblmodop7 As System.Windows.Forms.Label
	Public WithEvents lblmodop3 As System.Windows.Forms.Label
	Public WithEvents lblmodop8 As System.Windows.Forms.Label
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Il peut être modifié à l'aide du Concepteur Windows Form.  Ne le modifiez pas
    'à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInfoPret))
        Me.TxtMoDop10 = New System.Windows.Forms.TextBox()
        Me.TxtMoDop9 = New System.Windows.Forms.TextBox()
        Me.TxtMoDop8 = New System.Windows.Forms.TextBox()
        Me.TxtMoDop7 = New System.Windows.Forms.TextBox()
        Me.TxtMoDop3 = New System.Windows.Forms.TextBox()
        Me.TxtMoDop0 = New System.Windows.Forms.TextBox()
        Me.TxtMoDop1 = New System.Windows.Forms.TextBox()
        Me.TxtMoDop5 = New System.Windows.Forms.TextBox()
        Me.TlbPret = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbBS_Button1 = New System.Windows.Forms.ToolStripButton()
        Me.lblmodop10 = New System.Windows.Forms.Label()
        Me.lblmodop9 = New System.Windows.Forms.Label()
        Me.lblmodop0 = New System.Windows.Forms.Label()
        Me.lblmodop1 = New System.Windows.Forms.Label()
        Me.lblmodop5 = New System.Windows.Forms.Label()
        Me.lblmodop7 = New System.Windows.Forms.Label()
        Me.lblmodop3 = New System.Windows.Forms.Label()
        Me.lblmodop8 = New System.Windows.Forms.Label()
        Me.C1FGHisto = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1FGLignes = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TlbPret.SuspendLayout()
        CType(Me.C1FGHisto, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FGLignes, ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtMoDop10
        '
        Me.TxtMoDop10.AcceptsReturn = True
        Me.TxtMoDop10.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop10.Location = New System.Drawing.Point(111, 72)
        Me.TxtMoDop10.MaxLength = 10
        Me.TxtMoDop10.Name = "TxtMoDop10"
        Me.TxtMoDop10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop10.Size = New System.Drawing.Size(93, 20)
        Me.TxtMoDop10.TabIndex = 24
        '
        'TxtMoDop9
        '
        Me.TxtMoDop9.AcceptsReturn = True
        Me.TxtMoDop9.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop9.Location = New System.Drawing.Point(432, 239)
        Me.TxtMoDop9.MaxLength = 10
        Me.TxtMoDop9.Name = "TxtMoDop9"
        Me.TxtMoDop9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop9.Size = New System.Drawing.Size(114, 20)
        Me.TxtMoDop9.TabIndex = 23
        '
        'TxtMoDop8
        '
        Me.TxtMoDop8.AcceptsReturn = True
        Me.TxtMoDop8.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop8.Location = New System.Drawing.Point(432, 215)
        Me.TxtMoDop8.MaxLength = 50
        Me.TxtMoDop8.Name = "TxtMoDop8"
        Me.TxtMoDop8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop8.Size = New System.Drawing.Size(114, 20)
        Me.TxtMoDop8.TabIndex = 18
        '
        'TxtMoDop7
        '
        Me.TxtMoDop7.AcceptsReturn = True
        Me.TxtMoDop7.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop7.Location = New System.Drawing.Point(111, 214)
        Me.TxtMoDop7.MaxLength = 10
        Me.TxtMoDop7.Name = "TxtMoDop7"
        Me.TxtMoDop7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop7.Size = New System.Drawing.Size(120, 20)
        Me.TxtMoDop7.TabIndex = 8
        '
        'TxtMoDop3
        '
        Me.TxtMoDop3.AcceptsReturn = True
        Me.TxtMoDop3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop3.Location = New System.Drawing.Point(111, 98)
        Me.TxtMoDop3.MaxLength = 0
        Me.TxtMoDop3.Multiline = True
        Me.TxtMoDop3.Name = "TxtMoDop3"
        Me.TxtMoDop3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop3.Size = New System.Drawing.Size(505, 43)
        Me.TxtMoDop3.TabIndex = 6
        '
        'TxtMoDop0
        '
        Me.TxtMoDop0.AcceptsReturn = True
        Me.TxtMoDop0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop0.Location = New System.Drawing.Point(111, 44)
        Me.TxtMoDop0.MaxLength = 50
        Me.TxtMoDop0.Name = "TxtMoDop0"
        Me.TxtMoDop0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop0.Size = New System.Drawing.Size(121, 20)
        Me.TxtMoDop0.TabIndex = 4
        '
        'TxtMoDop1
        '
        Me.TxtMoDop1.AcceptsReturn = True
        Me.TxtMoDop1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop1.Location = New System.Drawing.Point(344, 46)
        Me.TxtMoDop1.MaxLength = 255
        Me.TxtMoDop1.Name = "TxtMoDop1"
        Me.TxtMoDop1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop1.Size = New System.Drawing.Size(273, 20)
        Me.TxtMoDop1.TabIndex = 3
        '
        'TxtMoDop5
        '
        Me.TxtMoDop5.AcceptsReturn = True
        Me.TxtMoDop5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop5.Location = New System.Drawing.Point(111, 147)
        Me.TxtMoDop5.MaxLength = 0
        Me.TxtMoDop5.Multiline = True
        Me.TxtMoDop5.Name = "TxtMoDop5"
        Me.TxtMoDop5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtMoDop5.Size = New System.Drawing.Size(505, 61)
        Me.TxtMoDop5.TabIndex = 1
        '
        'TlbPret
        '
        Me.TlbPret.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbPret.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1})
        Me.TlbPret.Location = New System.Drawing.Point(0, 0)
        Me.TlbPret.Name = "TlbPret"
        Me.TlbPret.Size = New System.Drawing.Size(696, 25)
        Me.TlbPret.TabIndex = 0
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        '
        '_TlbBS_Button1
        '
        Me._TlbBS_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbBS_Button1.Name = "_TlbBS_Button1"
        Me._TlbBS_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbBS_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'lblmodop10
        '
        Me.lblmodop10.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop10.Location = New System.Drawing.Point(9, 74)
        Me.lblmodop10.Name = "lblmodop10"
        Me.lblmodop10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop10.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop10.TabIndex = 21
        Me.lblmodop10.Text = "Label1"
        Me.lblmodop10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop9
        '
        Me.lblmodop9.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop9.Location = New System.Drawing.Point(257, 239)
        Me.lblmodop9.Name = "lblmodop9"
        Me.lblmodop9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop9.Size = New System.Drawing.Size(169, 17)
        Me.lblmodop9.TabIndex = 20
        Me.lblmodop9.Text = "Label1"
        Me.lblmodop9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop0
        '
        Me.lblmodop0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblmodop0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop0.ForeColor = System.Drawing.Color.Blue
        Me.lblmodop0.Location = New System.Drawing.Point(9, 44)
        Me.lblmodop0.Name = "lblmodop0"
        Me.lblmodop0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop0.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop0.TabIndex = 14
        Me.lblmodop0.Text = "Label1"
        Me.lblmodop0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop1
        '
        Me.lblmodop1.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop1.Location = New System.Drawing.Point(240, 46)
        Me.lblmodop1.Name = "lblmodop1"
        Me.lblmodop1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop1.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop1.TabIndex = 13
        Me.lblmodop1.Text = "Label1"
        Me.lblmodop1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop5
        '
        Me.lblmodop5.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop5.Location = New System.Drawing.Point(7, 147)
        Me.lblmodop5.Name = "lblmodop5"
        Me.lblmodop5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop5.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop5.TabIndex = 12
        Me.lblmodop5.Text = "Label1"
        Me.lblmodop5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop7
        '
        Me.lblmodop7.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop7.Location = New System.Drawing.Point(16, 215)
        Me.lblmodop7.Name = "lblmodop7"
        Me.lblmodop7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop7.Size = New System.Drawing.Size(89, 17)
        Me.lblmodop7.TabIndex = 11
        Me.lblmodop7.Text = "Label1"
        Me.lblmodop7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop3
        '
        Me.lblmodop3.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop3.Location = New System.Drawing.Point(8, 98)
        Me.lblmodop3.Name = "lblmodop3"
        Me.lblmodop3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop3.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop3.TabIndex = 10
        Me.lblmodop3.Text = "Label1"
        Me.lblmodop3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop8
        '
        Me.lblmodop8.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop8.Location = New System.Drawing.Point(257, 215)
        Me.lblmodop8.Name = "lblmodop8"
        Me.lblmodop8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop8.Size = New System.Drawing.Size(169, 17)
        Me.lblmodop8.TabIndex = 9
        Me.lblmodop8.Text = "Label1"
        Me.lblmodop8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'C1FGHisto
        '
        Me.C1FGHisto.AutoResize = True
        Me.C1FGHisto.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGHisto.ColumnInfo = "3,0,0,0,0,95,Columns:0{Width:159;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.C1FGHisto.ExtendLastCol = True
        Me.C1FGHisto.Location = New System.Drawing.Point(8, 403)
        Me.C1FGHisto.Name = "C1FGHisto"
        Me.C1FGHisto.Rows.Count = 1
        Me.C1FGHisto.Rows.DefaultSize = 19
        Me.C1FGHisto.Size = New System.Drawing.Size(680, 162)
        Me.C1FGHisto.TabIndex = 92
        '
        'C1FGLignes
        '
        Me.C1FGLignes.AutoResize = True
        Me.C1FGLignes.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGLignes.ColumnInfo = resources.GetString("C1FGLignes.ColumnInfo")
        Me.C1FGLignes.ExtendLastCol = True
        Me.C1FGLignes.Location = New System.Drawing.Point(8, 269)
        Me.C1FGLignes.Name = "C1FGLignes"
        Me.C1FGLignes.Rows.Count = 1
        Me.C1FGLignes.Rows.DefaultSize = 19
        Me.C1FGLignes.Size = New System.Drawing.Size(680, 128)
        Me.C1FGLignes.TabIndex = 94
        '
        'FrmInfoPret
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(696, 577)
        Me.ControlBox = False
        Me.Controls.Add(Me.C1FGLignes)
        Me.Controls.Add(Me.C1FGHisto)
        Me.Controls.Add(Me.TxtMoDop10)
        Me.Controls.Add(Me.TxtMoDop9)
        Me.Controls.Add(Me.TxtMoDop8)
        Me.Controls.Add(Me.TxtMoDop7)
        Me.Controls.Add(Me.TxtMoDop3)
        Me.Controls.Add(Me.TxtMoDop0)
        Me.Controls.Add(Me.TxtMoDop1)
        Me.Controls.Add(Me.TxtMoDop5)
        Me.Controls.Add(Me.TlbPret)
        Me.Controls.Add(Me.lblmodop10)
        Me.Controls.Add(Me.lblmodop9)
        Me.Controls.Add(Me.lblmodop0)
        Me.Controls.Add(Me.lblmodop1)
        Me.Controls.Add(Me.lblmodop5)
        Me.Controls.Add(Me.lblmodop7)
        Me.Controls.Add(Me.lblmodop3)
        Me.Controls.Add(Me.lblmodop8)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(1, 1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInfoPret"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TlbPret.ResumeLayout(False)
        Me.TlbPret.PerformLayout()
        CType(Me.C1FGHisto, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FGLignes, ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
	Friend WithEvents C1FGHisto As C1.Win.C1FlexGrid.C1FlexGrid
	Friend WithEvents ToolStripButton1 As ToolStripButton
	Friend WithEvents C1FGLignes As C1.Win.C1FlexGrid.C1FlexGrid
#End Region
End Class
