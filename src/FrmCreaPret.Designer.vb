<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCreaPret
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
	Public WithEvents CmdVa1 As System.Windows.Forms.Button
	Public WithEvents CmdVa0 As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.CmdVa1 = New System.Windows.Forms.Button()
        Me.CmdVa0 = New System.Windows.Forms.Button()
        Me.TextDropList_Empr = New TextDropList.TextDropList()
        Me.cmdCreer = New System.Windows.Forms.Button()
        Me.ImgEmpr = New System.Windows.Forms.PictureBox()
        Me.CmdEmpr = New System.Windows.Forms.Button()
        Me.txtDateRetDem = New System.Windows.Forms.TextBox()
        Me.lblmodop8 = New System.Windows.Forms.Label()
        Me.TxtMoDop5 = New System.Windows.Forms.TextBox()
        Me.txtDateCrea = New System.Windows.Forms.TextBox()
        Me.TxtMoDop0 = New System.Windows.Forms.TextBox()
        Me.TxtMoDop3 = New System.Windows.Forms.TextBox()
        Me.txtDateDepDem = New System.Windows.Forms.TextBox()
        Me.lblmodop3 = New System.Windows.Forms.Label()
        Me.lblmodop7 = New System.Windows.Forms.Label()
        Me.lblmodop5 = New System.Windows.Forms.Label()
        Me.lblmodop0 = New System.Windows.Forms.Label()
        Me.lblmodop2 = New System.Windows.Forms.Label()
        Me.lblDCrea = New System.Windows.Forms.Label()
        CType(Me.ImgEmpr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmdVa1
        '
        Me.CmdVa1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVa1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVa1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVa1.Location = New System.Drawing.Point(358, 357)
        Me.CmdVa1.Name = "CmdVa1"
        Me.CmdVa1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVa1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVa1.TabIndex = 9
        Me.CmdVa1.UseVisualStyleBackColor = False
        '
        'CmdVa0
        '
        Me.CmdVa0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVa0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVa0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVa0.Location = New System.Drawing.Point(225, 357)
        Me.CmdVa0.Name = "CmdVa0"
        Me.CmdVa0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVa0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVa0.TabIndex = 8
        Me.CmdVa0.UseVisualStyleBackColor = False
        '
        'TextDropList_Empr
        '
        Me.TextDropList_Empr.ArrowBackColor = System.Drawing.Color.AliceBlue
        Me.TextDropList_Empr.ArrowColor = System.Drawing.Color.Blue
        Me.TextDropList_Empr.AutoSizeCols = False
        Me.TextDropList_Empr.BackColor = System.Drawing.Color.White
        Me.TextDropList_Empr.BorderColor = System.Drawing.Color.Blue
        Me.TextDropList_Empr.ColToSelect = 0
        Me.TextDropList_Empr.HeadingBackColor = System.Drawing.Color.AliceBlue
        Me.TextDropList_Empr.HeadingForeColor = System.Drawing.Color.Black
        Me.TextDropList_Empr.LargeurListeView = -1
        Me.TextDropList_Empr.Location = New System.Drawing.Point(111, 74)
        Me.TextDropList_Empr.MaxDropDownLstVItems = 5
        Me.TextDropList_Empr.Name = "TextDropList_Empr"
        Me.TextDropList_Empr.Padding = New System.Windows.Forms.Padding(2)
        Me.TextDropList_Empr.RowHoverColor = System.Drawing.Color.Chocolate
        Me.TextDropList_Empr.SelectedIndex = -1
        Me.TextDropList_Empr.Size = New System.Drawing.Size(269, 20)
        Me.TextDropList_Empr.TabIndex = 1
        Me.TextDropList_Empr.vBoolHoverRect = True
        '
        'cmdCreer
        '
        Me.cmdCreer.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCreer.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCreer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCreer.Location = New System.Drawing.Point(423, 54)
        Me.cmdCreer.Name = "cmdCreer"
        Me.cmdCreer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCreer.Size = New System.Drawing.Size(44, 41)
        Me.cmdCreer.TabIndex = 3
        Me.cmdCreer.UseVisualStyleBackColor = False
        '
        'ImgEmpr
        '
        Me.ImgEmpr.Location = New System.Drawing.Point(495, 9)
        Me.ImgEmpr.Name = "ImgEmpr"
        Me.ImgEmpr.Size = New System.Drawing.Size(126, 101)
        Me.ImgEmpr.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImgEmpr.TabIndex = 188
        Me.ImgEmpr.TabStop = False
        '
        'CmdEmpr
        '
        Me.CmdEmpr.BackColor = System.Drawing.SystemColors.Control
        Me.CmdEmpr.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdEmpr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdEmpr.Location = New System.Drawing.Point(391, 74)
        Me.CmdEmpr.Name = "CmdEmpr"
        Me.CmdEmpr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdEmpr.Size = New System.Drawing.Size(26, 21)
        Me.CmdEmpr.TabIndex = 2
        Me.CmdEmpr.Text = "..."
        Me.CmdEmpr.UseVisualStyleBackColor = False
        '
        'txtDateRetDem
        '
        Me.txtDateRetDem.AcceptsReturn = True
        Me.txtDateRetDem.BackColor = System.Drawing.SystemColors.Window
        Me.txtDateRetDem.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDateRetDem.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDateRetDem.Location = New System.Drawing.Point(495, 309)
        Me.txtDateRetDem.MaxLength = 20
        Me.txtDateRetDem.Name = "txtDateRetDem"
        Me.txtDateRetDem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDateRetDem.Size = New System.Drawing.Size(115, 20)
        Me.txtDateRetDem.TabIndex = 7
        '
        'lblmodop8
        '
        Me.lblmodop8.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop8.ForeColor = System.Drawing.Color.Blue
        Me.lblmodop8.Location = New System.Drawing.Point(320, 311)
        Me.lblmodop8.Name = "lblmodop8"
        Me.lblmodop8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop8.Size = New System.Drawing.Size(169, 17)
        Me.lblmodop8.TabIndex = 186
        Me.lblmodop8.Text = "Label1"
        Me.lblmodop8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtMoDop5
        '
        Me.TxtMoDop5.AcceptsReturn = True
        Me.TxtMoDop5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop5.Location = New System.Drawing.Point(111, 176)
        Me.TxtMoDop5.MaxLength = 0
        Me.TxtMoDop5.Multiline = True
        Me.TxtMoDop5.Name = "TxtMoDop5"
        Me.TxtMoDop5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtMoDop5.Size = New System.Drawing.Size(511, 127)
        Me.TxtMoDop5.TabIndex = 5
        '
        'txtDateCrea
        '
        Me.txtDateCrea.AcceptsReturn = True
        Me.txtDateCrea.BackColor = System.Drawing.SystemColors.Window
        Me.txtDateCrea.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDateCrea.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDateCrea.Location = New System.Drawing.Point(111, 38)
        Me.txtDateCrea.MaxLength = 20
        Me.txtDateCrea.Name = "txtDateCrea"
        Me.txtDateCrea.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDateCrea.Size = New System.Drawing.Size(144, 20)
        Me.txtDateCrea.TabIndex = 0
        '
        'TxtMoDop0
        '
        Me.TxtMoDop0.AcceptsReturn = True
        Me.TxtMoDop0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop0.Enabled = False
        Me.TxtMoDop0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop0.Location = New System.Drawing.Point(111, 7)
        Me.TxtMoDop0.MaxLength = 50
        Me.TxtMoDop0.Name = "TxtMoDop0"
        Me.TxtMoDop0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop0.Size = New System.Drawing.Size(121, 20)
        Me.TxtMoDop0.TabIndex = 174
        '
        'TxtMoDop3
        '
        Me.TxtMoDop3.AcceptsReturn = True
        Me.TxtMoDop3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMoDop3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMoDop3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMoDop3.Location = New System.Drawing.Point(111, 123)
        Me.TxtMoDop3.MaxLength = 0
        Me.TxtMoDop3.Multiline = True
        Me.TxtMoDop3.Name = "TxtMoDop3"
        Me.TxtMoDop3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMoDop3.Size = New System.Drawing.Size(509, 47)
        Me.TxtMoDop3.TabIndex = 4
        '
        'txtDateDepDem
        '
        Me.txtDateDepDem.AcceptsReturn = True
        Me.txtDateDepDem.BackColor = System.Drawing.SystemColors.Window
        Me.txtDateDepDem.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDateDepDem.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDateDepDem.Location = New System.Drawing.Point(187, 309)
        Me.txtDateDepDem.MaxLength = 20
        Me.txtDateDepDem.Name = "txtDateDepDem"
        Me.txtDateDepDem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDateDepDem.Size = New System.Drawing.Size(115, 20)
        Me.txtDateDepDem.TabIndex = 6
        '
        'lblmodop3
        '
        Me.lblmodop3.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop3.Location = New System.Drawing.Point(9, 123)
        Me.lblmodop3.Name = "lblmodop3"
        Me.lblmodop3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop3.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop3.TabIndex = 185
        Me.lblmodop3.Text = "Label1"
        Me.lblmodop3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop7
        '
        Me.lblmodop7.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop7.ForeColor = System.Drawing.Color.Blue
        Me.lblmodop7.Location = New System.Drawing.Point(9, 310)
        Me.lblmodop7.Name = "lblmodop7"
        Me.lblmodop7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop7.Size = New System.Drawing.Size(172, 17)
        Me.lblmodop7.TabIndex = 184
        Me.lblmodop7.Text = "Label1"
        Me.lblmodop7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop5
        '
        Me.lblmodop5.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblmodop5.Location = New System.Drawing.Point(8, 176)
        Me.lblmodop5.Name = "lblmodop5"
        Me.lblmodop5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop5.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop5.TabIndex = 183
        Me.lblmodop5.Text = "Label1"
        Me.lblmodop5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop0
        '
        Me.lblmodop0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblmodop0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop0.ForeColor = System.Drawing.Color.Blue
        Me.lblmodop0.Location = New System.Drawing.Point(9, 9)
        Me.lblmodop0.Name = "lblmodop0"
        Me.lblmodop0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop0.Size = New System.Drawing.Size(97, 17)
        Me.lblmodop0.TabIndex = 182
        Me.lblmodop0.Text = "Label1"
        Me.lblmodop0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblmodop2
        '
        Me.lblmodop2.BackColor = System.Drawing.Color.Transparent
        Me.lblmodop2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblmodop2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblmodop2.ForeColor = System.Drawing.Color.Blue
        Me.lblmodop2.Location = New System.Drawing.Point(9, 74)
        Me.lblmodop2.Name = "lblmodop2"
        Me.lblmodop2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblmodop2.Size = New System.Drawing.Size(96, 17)
        Me.lblmodop2.TabIndex = 181
        Me.lblmodop2.Text = "Label1"
        Me.lblmodop2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDCrea
        '
        Me.lblDCrea.BackColor = System.Drawing.Color.Transparent
        Me.lblDCrea.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDCrea.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDCrea.ForeColor = System.Drawing.Color.Blue
        Me.lblDCrea.Location = New System.Drawing.Point(9, 38)
        Me.lblDCrea.Name = "lblDCrea"
        Me.lblDCrea.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDCrea.Size = New System.Drawing.Size(96, 17)
        Me.lblDCrea.TabIndex = 180
        Me.lblDCrea.Text = "Label1"
        Me.lblDCrea.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FrmCreaPret
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(633, 405)
        Me.ControlBox = False
        Me.Controls.Add(Me.TextDropList_Empr)
        Me.Controls.Add(Me.cmdCreer)
        Me.Controls.Add(Me.ImgEmpr)
        Me.Controls.Add(Me.CmdEmpr)
        Me.Controls.Add(Me.txtDateRetDem)
        Me.Controls.Add(Me.lblmodop8)
        Me.Controls.Add(Me.TxtMoDop5)
        Me.Controls.Add(Me.txtDateCrea)
        Me.Controls.Add(Me.TxtMoDop0)
        Me.Controls.Add(Me.TxtMoDop3)
        Me.Controls.Add(Me.txtDateDepDem)
        Me.Controls.Add(Me.lblmodop3)
        Me.Controls.Add(Me.lblmodop7)
        Me.Controls.Add(Me.lblmodop5)
        Me.Controls.Add(Me.lblmodop0)
        Me.Controls.Add(Me.lblmodop2)
        Me.Controls.Add(Me.lblDCrea)
        Me.Controls.Add(Me.CmdVa1)
        Me.Controls.Add(Me.CmdVa0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(1, 1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCreaPret"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.ImgEmpr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
	Friend WithEvents TextDropList_Empr As TextDropList.TextDropList
    Public WithEvents cmdCreer As System.Windows.Forms.Button
    Friend WithEvents ImgEmpr As System.Windows.Forms.PictureBox
    Public WithEvents CmdEmpr As System.Windows.Forms.Button
    Public WithEvents txtDateRetDem As System.Windows.Forms.TextBox
    Public WithEvents lblmodop8 As System.Windows.Forms.Label
    Public WithEvents TxtMoDop5 As System.Windows.Forms.TextBox
    Public WithEvents txtDateCrea As System.Windows.Forms.TextBox
    Public WithEvents TxtMoDop0 As System.Windows.Forms.TextBox
    Public WithEvents TxtMoDop3 As System.Windows.Forms.TextBox
    Public WithEvents txtDateDepDem As System.Windows.Forms.TextBox
    Public WithEvents lblmodop3 As System.Windows.Forms.Label
    Public WithEvents lblmodop7 As System.Windows.Forms.Label
    Public WithEvents lblmodop5 As System.Windows.Forms.Label
    Public WithEvents lblmodop0 As System.Windows.Forms.Label
    Public WithEvents lblmodop2 As System.Windows.Forms.Label
    Public WithEvents lblDCrea As System.Windows.Forms.Label
#End Region
End Class
