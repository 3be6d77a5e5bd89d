<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEditionLigne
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
    Public WithEvents CmdVA0 As System.Windows.Forms.Button
    Public WithEvents CmdVA1 As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.CmdVA0 = New System.Windows.Forms.Button()
        Me.CmdVA1 = New System.Windows.Forms.Button()
        Me.FraEdition6 = New System.Windows.Forms.GroupBox()
        Me.TxtTaches33 = New System.Windows.Forms.TextBox()
        Me.TxtTaches32 = New System.Windows.Forms.TextBox()
        Me.TxtTaches31 = New System.Windows.Forms.TextBox()
        Me.TxtTaches30 = New System.Windows.Forms.TextBox()
        Me.TxtTaches29 = New System.Windows.Forms.TextBox()
        Me.CmdPiece1 = New System.Windows.Forms.Button()
        Me.TxtTaches26 = New System.Windows.Forms.TextBox()
        Me.TxtTaches27 = New System.Windows.Forms.TextBox()
        Me.TxtTaches28 = New System.Windows.Forms.TextBox()
        Me.lblTaches38 = New System.Windows.Forms.Label()
        Me.lblTaches37 = New System.Windows.Forms.Label()
        Me.lblTaches36 = New System.Windows.Forms.Label()
        Me.lblTaches35 = New System.Windows.Forms.Label()
        Me.lblTaches34 = New System.Windows.Forms.Label()
        Me.lblTaches33 = New System.Windows.Forms.Label()
        Me.lblTaches32 = New System.Windows.Forms.Label()
        Me.lblTaches31 = New System.Windows.Forms.Label()
        Me.FraEdition6.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(193, 213)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 14
        Me.CmdVA0.UseVisualStyleBackColor = False
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(281, 213)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 15
        Me.CmdVA1.UseVisualStyleBackColor = False
        '
        'FraEdition6
        '
        Me.FraEdition6.BackColor = System.Drawing.SystemColors.Control
        Me.FraEdition6.Controls.Add(Me.TxtTaches33)
        Me.FraEdition6.Controls.Add(Me.TxtTaches32)
        Me.FraEdition6.Controls.Add(Me.TxtTaches31)
        Me.FraEdition6.Controls.Add(Me.TxtTaches30)
        Me.FraEdition6.Controls.Add(Me.TxtTaches29)
        Me.FraEdition6.Controls.Add(Me.CmdPiece1)
        Me.FraEdition6.Controls.Add(Me.TxtTaches26)
        Me.FraEdition6.Controls.Add(Me.TxtTaches27)
        Me.FraEdition6.Controls.Add(Me.TxtTaches28)
        Me.FraEdition6.Controls.Add(Me.lblTaches38)
        Me.FraEdition6.Controls.Add(Me.lblTaches37)
        Me.FraEdition6.Controls.Add(Me.lblTaches36)
        Me.FraEdition6.Controls.Add(Me.lblTaches35)
        Me.FraEdition6.Controls.Add(Me.lblTaches34)
        Me.FraEdition6.Controls.Add(Me.lblTaches33)
        Me.FraEdition6.Controls.Add(Me.lblTaches32)
        Me.FraEdition6.Controls.Add(Me.lblTaches31)
        Me.FraEdition6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraEdition6.Location = New System.Drawing.Point(8, 8)
        Me.FraEdition6.Name = "FraEdition6"
        Me.FraEdition6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraEdition6.Size = New System.Drawing.Size(505, 199)
        Me.FraEdition6.TabIndex = 51
        Me.FraEdition6.TabStop = False
        Me.FraEdition6.Visible = False
        '
        'TxtTaches33
        '
        Me.TxtTaches33.AcceptsReturn = True
        Me.TxtTaches33.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches33.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches33.Enabled = False
        Me.TxtTaches33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches33.Location = New System.Drawing.Point(120, 166)
        Me.TxtTaches33.MaxLength = 80
        Me.TxtTaches33.Multiline = True
        Me.TxtTaches33.Name = "TxtTaches33"
        Me.TxtTaches33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches33.Size = New System.Drawing.Size(159, 19)
        Me.TxtTaches33.TabIndex = 68
        '
        'TxtTaches32
        '
        Me.TxtTaches32.AcceptsReturn = True
        Me.TxtTaches32.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches32.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches32.Enabled = False
        Me.TxtTaches32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches32.Location = New System.Drawing.Point(120, 141)
        Me.TxtTaches32.MaxLength = 255
        Me.TxtTaches32.Name = "TxtTaches32"
        Me.TxtTaches32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches32.Size = New System.Drawing.Size(347, 20)
        Me.TxtTaches32.TabIndex = 67
        '
        'TxtTaches31
        '
        Me.TxtTaches31.AcceptsReturn = True
        Me.TxtTaches31.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches31.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches31.Enabled = False
        Me.TxtTaches31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches31.Location = New System.Drawing.Point(367, 116)
        Me.TxtTaches31.MaxLength = 255
        Me.TxtTaches31.Name = "TxtTaches31"
        Me.TxtTaches31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches31.Size = New System.Drawing.Size(129, 20)
        Me.TxtTaches31.TabIndex = 66
        '
        'TxtTaches30
        '
        Me.TxtTaches30.AcceptsReturn = True
        Me.TxtTaches30.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches30.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches30.Enabled = False
        Me.TxtTaches30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches30.Location = New System.Drawing.Point(121, 116)
        Me.TxtTaches30.MaxLength = 255
        Me.TxtTaches30.Name = "TxtTaches30"
        Me.TxtTaches30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches30.Size = New System.Drawing.Size(129, 20)
        Me.TxtTaches30.TabIndex = 65
        '
        'TxtTaches29
        '
        Me.TxtTaches29.AcceptsReturn = True
        Me.TxtTaches29.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches29.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches29.Location = New System.Drawing.Point(121, 91)
        Me.TxtTaches29.MaxLength = 255
        Me.TxtTaches29.Name = "TxtTaches29"
        Me.TxtTaches29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches29.Size = New System.Drawing.Size(41, 20)
        Me.TxtTaches29.TabIndex = 64
        Me.TxtTaches29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CmdPiece1
        '
        Me.CmdPiece1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdPiece1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdPiece1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdPiece1.Location = New System.Drawing.Point(472, 16)
        Me.CmdPiece1.Name = "CmdPiece1"
        Me.CmdPiece1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdPiece1.Size = New System.Drawing.Size(22, 19)
        Me.CmdPiece1.TabIndex = 58
        Me.CmdPiece1.Text = "?"
        Me.CmdPiece1.UseVisualStyleBackColor = False
        Me.CmdPiece1.Visible = False
        '
        'TxtTaches26
        '
        Me.TxtTaches26.AcceptsReturn = True
        Me.TxtTaches26.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches26.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches26.Enabled = False
        Me.TxtTaches26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches26.Location = New System.Drawing.Point(121, 16)
        Me.TxtTaches26.MaxLength = 255
        Me.TxtTaches26.Name = "TxtTaches26"
        Me.TxtTaches26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches26.Size = New System.Drawing.Size(344, 20)
        Me.TxtTaches26.TabIndex = 54
        '
        'TxtTaches27
        '
        Me.TxtTaches27.AcceptsReturn = True
        Me.TxtTaches27.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches27.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches27.Location = New System.Drawing.Point(121, 41)
        Me.TxtTaches27.MaxLength = 255
        Me.TxtTaches27.Name = "TxtTaches27"
        Me.TxtTaches27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches27.Size = New System.Drawing.Size(353, 20)
        Me.TxtTaches27.TabIndex = 53
        '
        'TxtTaches28
        '
        Me.TxtTaches28.AcceptsReturn = True
        Me.TxtTaches28.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTaches28.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTaches28.Enabled = False
        Me.TxtTaches28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTaches28.Location = New System.Drawing.Point(121, 66)
        Me.TxtTaches28.MaxLength = 255
        Me.TxtTaches28.Name = "TxtTaches28"
        Me.TxtTaches28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTaches28.Size = New System.Drawing.Size(376, 20)
        Me.TxtTaches28.TabIndex = 52
        '
        'lblTaches38
        '
        Me.lblTaches38.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches38.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches38.Location = New System.Drawing.Point(6, 168)
        Me.lblTaches38.Name = "lblTaches38"
        Me.lblTaches38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches38.Size = New System.Drawing.Size(106, 17)
        Me.lblTaches38.TabIndex = 63
        Me.lblTaches38.Text = "Label1"
        Me.lblTaches38.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches37
        '
        Me.lblTaches37.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches37.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches37.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches37.Location = New System.Drawing.Point(6, 143)
        Me.lblTaches37.Name = "lblTaches37"
        Me.lblTaches37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches37.Size = New System.Drawing.Size(106, 17)
        Me.lblTaches37.TabIndex = 62
        Me.lblTaches37.Text = "Label1"
        Me.lblTaches37.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches36
        '
        Me.lblTaches36.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches36.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches36.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches36.Location = New System.Drawing.Point(264, 119)
        Me.lblTaches36.Name = "lblTaches36"
        Me.lblTaches36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches36.Size = New System.Drawing.Size(97, 17)
        Me.lblTaches36.TabIndex = 61
        Me.lblTaches36.Text = "Label1"
        Me.lblTaches36.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches35
        '
        Me.lblTaches35.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches35.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches35.Location = New System.Drawing.Point(6, 116)
        Me.lblTaches35.Name = "lblTaches35"
        Me.lblTaches35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches35.Size = New System.Drawing.Size(106, 17)
        Me.lblTaches35.TabIndex = 60
        Me.lblTaches35.Text = "Label1"
        Me.lblTaches35.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches34
        '
        Me.lblTaches34.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches34.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches34.Location = New System.Drawing.Point(6, 93)
        Me.lblTaches34.Name = "lblTaches34"
        Me.lblTaches34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches34.Size = New System.Drawing.Size(106, 17)
        Me.lblTaches34.TabIndex = 59
        Me.lblTaches34.Text = "Label1"
        Me.lblTaches34.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches33
        '
        Me.lblTaches33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTaches33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches33.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches33.ForeColor = System.Drawing.Color.Blue
        Me.lblTaches33.Location = New System.Drawing.Point(6, 16)
        Me.lblTaches33.Name = "lblTaches33"
        Me.lblTaches33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches33.Size = New System.Drawing.Size(106, 17)
        Me.lblTaches33.TabIndex = 57
        Me.lblTaches33.Text = "Label1"
        Me.lblTaches33.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches32
        '
        Me.lblTaches32.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches32.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches32.Location = New System.Drawing.Point(6, 44)
        Me.lblTaches32.Name = "lblTaches32"
        Me.lblTaches32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches32.Size = New System.Drawing.Size(106, 17)
        Me.lblTaches32.TabIndex = 56
        Me.lblTaches32.Text = "Label1"
        Me.lblTaches32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTaches31
        '
        Me.lblTaches31.BackColor = System.Drawing.Color.Transparent
        Me.lblTaches31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaches31.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaches31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTaches31.Location = New System.Drawing.Point(6, 68)
        Me.lblTaches31.Name = "lblTaches31"
        Me.lblTaches31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaches31.Size = New System.Drawing.Size(106, 17)
        Me.lblTaches31.TabIndex = 55
        Me.lblTaches31.Text = "Label1"
        Me.lblTaches31.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FrmEditionLigne
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(522, 259)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.FraEdition6)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(8, 8)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEditionLigne"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.FraEdition6.ResumeLayout(False)
        Me.FraEdition6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents FraEdition6 As System.Windows.Forms.GroupBox
    Public WithEvents TxtTaches32 As System.Windows.Forms.TextBox
    Public WithEvents TxtTaches31 As System.Windows.Forms.TextBox
    Public WithEvents TxtTaches30 As System.Windows.Forms.TextBox
    Public WithEvents CmdPiece1 As System.Windows.Forms.Button
    Public WithEvents TxtTaches26 As System.Windows.Forms.TextBox
    Public WithEvents TxtTaches27 As System.Windows.Forms.TextBox
    Public WithEvents TxtTaches28 As System.Windows.Forms.TextBox
    Public WithEvents lblTaches37 As System.Windows.Forms.Label
    Public WithEvents lblTaches36 As System.Windows.Forms.Label
    Public WithEvents lblTaches35 As System.Windows.Forms.Label
    Public WithEvents lblTaches33 As System.Windows.Forms.Label
    Public WithEvents lblTaches32 As System.Windows.Forms.Label
    Public WithEvents lblTaches31 As System.Windows.Forms.Label
    Public WithEvents TxtTaches29 As System.Windows.Forms.TextBox
    Public WithEvents lblTaches34 As System.Windows.Forms.Label
    Public WithEvents TxtTaches33 As System.Windows.Forms.TextBox
    Public WithEvents lblTaches38 As System.Windows.Forms.Label
#End Region
End Class
