<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCreaRelance
#Region "Code généré par le Concepteur Windows Form "
	Inherits System.Windows.Forms.Form

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'Cet appel est requis par le Concepteur Windows Form.
		InitializeComponent()
	End Sub

	'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

	'Requise par le Concepteur Windows Form
	Private components As System.ComponentModel.IContainer
	
	'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
	'Elle peut être modifiée à l'aide du Concepteur Windows Form.
	'Ne la modifiez pas à l'aide de l'éditeur de codes.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.FraRelance = New System.Windows.Forms.GroupBox()
        Me.TxtRel3 = New System.Windows.Forms.TextBox()
        Me.TxtRel0 = New System.Windows.Forms.TextBox()
        Me.CmdEquip = New System.Windows.Forms.Button()
        Me.TxtRel2 = New System.Windows.Forms.TextBox()
        Me.TxtRel1 = New System.Windows.Forms.TextBox()
        Me.lblRel2 = New System.Windows.Forms.Label()
        Me.lblRel1 = New System.Windows.Forms.Label()
        Me.lblRel3 = New System.Windows.Forms.Label()
        Me.lblRel0 = New System.Windows.Forms.Label()
        Me.CmdVa1 = New System.Windows.Forms.Button()
        Me.CmdVa0 = New System.Windows.Forms.Button()
        Me.FraReponse = New System.Windows.Forms.GroupBox()
        Me.lblRel5 = New System.Windows.Forms.Label()
        Me.TxtRel5 = New System.Windows.Forms.TextBox()
        Me.TxtRel4 = New System.Windows.Forms.TextBox()
        Me.lblRel4 = New System.Windows.Forms.Label()
        Me.FraRelance.SuspendLayout()
        Me.FraReponse.SuspendLayout()
        Me.SuspendLayout()
        '
        'FraRelance
        '
        Me.FraRelance.BackColor = System.Drawing.SystemColors.Control
        Me.FraRelance.Controls.Add(Me.TxtRel3)
        Me.FraRelance.Controls.Add(Me.TxtRel0)
        Me.FraRelance.Controls.Add(Me.CmdEquip)
        Me.FraRelance.Controls.Add(Me.TxtRel2)
        Me.FraRelance.Controls.Add(Me.TxtRel1)
        Me.FraRelance.Controls.Add(Me.lblRel2)
        Me.FraRelance.Controls.Add(Me.lblRel1)
        Me.FraRelance.Controls.Add(Me.lblRel3)
        Me.FraRelance.Controls.Add(Me.lblRel0)
        Me.FraRelance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraRelance.Location = New System.Drawing.Point(8, 0)
        Me.FraRelance.Name = "FraRelance"
        Me.FraRelance.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraRelance.Size = New System.Drawing.Size(690, 231)
        Me.FraRelance.TabIndex = 0
        Me.FraRelance.TabStop = False
        '
        'TxtRel3
        '
        Me.TxtRel3.AcceptsReturn = True
        Me.TxtRel3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtRel3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtRel3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtRel3.Location = New System.Drawing.Point(111, 146)
        Me.TxtRel3.MaxLength = 0
        Me.TxtRel3.Multiline = True
        Me.TxtRel3.Name = "TxtRel3"
        Me.TxtRel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtRel3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtRel3.Size = New System.Drawing.Size(563, 79)
        Me.TxtRel3.TabIndex = 5
        '
        'TxtRel0
        '
        Me.TxtRel0.AcceptsReturn = True
        Me.TxtRel0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtRel0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtRel0.Enabled = False
        Me.TxtRel0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtRel0.Location = New System.Drawing.Point(112, 19)
        Me.TxtRel0.MaxLength = 50
        Me.TxtRel0.Name = "TxtRel0"
        Me.TxtRel0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtRel0.Size = New System.Drawing.Size(273, 20)
        Me.TxtRel0.TabIndex = 0
        '
        'CmdEquip
        '
        Me.CmdEquip.BackColor = System.Drawing.SystemColors.Control
        Me.CmdEquip.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdEquip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdEquip.Location = New System.Drawing.Point(392, 19)
        Me.CmdEquip.Name = "CmdEquip"
        Me.CmdEquip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdEquip.Size = New System.Drawing.Size(19, 21)
        Me.CmdEquip.TabIndex = 1
        Me.CmdEquip.Text = "..."
        Me.CmdEquip.UseVisualStyleBackColor = False
        '
        'TxtRel2
        '
        Me.TxtRel2.AcceptsReturn = True
        Me.TxtRel2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtRel2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtRel2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtRel2.Location = New System.Drawing.Point(111, 91)
        Me.TxtRel2.MaxLength = 250
        Me.TxtRel2.Multiline = True
        Me.TxtRel2.Name = "TxtRel2"
        Me.TxtRel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtRel2.Size = New System.Drawing.Size(505, 47)
        Me.TxtRel2.TabIndex = 4
        '
        'TxtRel1
        '
        Me.TxtRel1.AcceptsReturn = True
        Me.TxtRel1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtRel1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtRel1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtRel1.Location = New System.Drawing.Point(112, 58)
        Me.TxtRel1.MaxLength = 200
        Me.TxtRel1.Name = "TxtRel1"
        Me.TxtRel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtRel1.Size = New System.Drawing.Size(562, 20)
        Me.TxtRel1.TabIndex = 3
        '
        'lblRel2
        '
        Me.lblRel2.BackColor = System.Drawing.Color.Transparent
        Me.lblRel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRel2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblRel2.Location = New System.Drawing.Point(8, 93)
        Me.lblRel2.Name = "lblRel2"
        Me.lblRel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRel2.Size = New System.Drawing.Size(97, 17)
        Me.lblRel2.TabIndex = 18
        Me.lblRel2.Text = "Label1"
        Me.lblRel2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRel1
        '
        Me.lblRel1.BackColor = System.Drawing.Color.Transparent
        Me.lblRel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRel1.ForeColor = System.Drawing.Color.Blue
        Me.lblRel1.Location = New System.Drawing.Point(8, 58)
        Me.lblRel1.Name = "lblRel1"
        Me.lblRel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRel1.Size = New System.Drawing.Size(98, 17)
        Me.lblRel1.TabIndex = 17
        Me.lblRel1.Text = "Label1"
        Me.lblRel1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRel3
        '
        Me.lblRel3.BackColor = System.Drawing.Color.Transparent
        Me.lblRel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRel3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblRel3.Location = New System.Drawing.Point(8, 146)
        Me.lblRel3.Name = "lblRel3"
        Me.lblRel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRel3.Size = New System.Drawing.Size(97, 17)
        Me.lblRel3.TabIndex = 16
        Me.lblRel3.Text = "Label1"
        Me.lblRel3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRel0
        '
        Me.lblRel0.BackColor = System.Drawing.Color.Transparent
        Me.lblRel0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRel0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRel0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblRel0.Location = New System.Drawing.Point(9, 19)
        Me.lblRel0.Name = "lblRel0"
        Me.lblRel0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRel0.Size = New System.Drawing.Size(97, 17)
        Me.lblRel0.TabIndex = 15
        Me.lblRel0.Text = "Label1"
        Me.lblRel0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CmdVa1
        '
        Me.CmdVa1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVa1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVa1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVa1.Location = New System.Drawing.Point(400, 387)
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
        Me.CmdVa0.Location = New System.Drawing.Point(264, 387)
        Me.CmdVa0.Name = "CmdVa0"
        Me.CmdVa0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVa0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVa0.TabIndex = 8
        Me.CmdVa0.UseVisualStyleBackColor = False
        '
        'FraReponse
        '
        Me.FraReponse.Controls.Add(Me.lblRel5)
        Me.FraReponse.Controls.Add(Me.TxtRel5)
        Me.FraReponse.Controls.Add(Me.TxtRel4)
        Me.FraReponse.Controls.Add(Me.lblRel4)
        Me.FraReponse.Location = New System.Drawing.Point(8, 237)
        Me.FraReponse.Name = "FraReponse"
        Me.FraReponse.Size = New System.Drawing.Size(690, 134)
        Me.FraReponse.TabIndex = 24
        Me.FraReponse.TabStop = False
        '
        'lblRel5
        '
        Me.lblRel5.BackColor = System.Drawing.Color.Transparent
        Me.lblRel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRel5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblRel5.Location = New System.Drawing.Point(8, 47)
        Me.lblRel5.Name = "lblRel5"
        Me.lblRel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRel5.Size = New System.Drawing.Size(97, 17)
        Me.lblRel5.TabIndex = 24
        Me.lblRel5.Text = "Label1"
        Me.lblRel5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtRel5
        '
        Me.TxtRel5.AcceptsReturn = True
        Me.TxtRel5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtRel5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtRel5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtRel5.Location = New System.Drawing.Point(111, 45)
        Me.TxtRel5.MaxLength = 0
        Me.TxtRel5.Multiline = True
        Me.TxtRel5.Name = "TxtRel5"
        Me.TxtRel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtRel5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtRel5.Size = New System.Drawing.Size(563, 79)
        Me.TxtRel5.TabIndex = 7
        '
        'TxtRel4
        '
        Me.TxtRel4.AcceptsReturn = True
        Me.TxtRel4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtRel4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtRel4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtRel4.Location = New System.Drawing.Point(111, 16)
        Me.TxtRel4.MaxLength = 10
        Me.TxtRel4.Name = "TxtRel4"
        Me.TxtRel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtRel4.Size = New System.Drawing.Size(118, 20)
        Me.TxtRel4.TabIndex = 6
        '
        'lblRel4
        '
        Me.lblRel4.BackColor = System.Drawing.Color.Transparent
        Me.lblRel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRel4.ForeColor = System.Drawing.Color.Black
        Me.lblRel4.Location = New System.Drawing.Point(8, 16)
        Me.lblRel4.Name = "lblRel4"
        Me.lblRel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRel4.Size = New System.Drawing.Size(97, 17)
        Me.lblRel4.TabIndex = 22
        Me.lblRel4.Text = "Label1"
        Me.lblRel4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FrmCreaRelance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(705, 440)
        Me.ControlBox = False
        Me.Controls.Add(Me.FraReponse)
        Me.Controls.Add(Me.FraRelance)
        Me.Controls.Add(Me.CmdVa1)
        Me.Controls.Add(Me.CmdVa0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(1, 1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCreaRelance"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.FraRelance.ResumeLayout(False)
        Me.FraRelance.PerformLayout()
        Me.FraReponse.ResumeLayout(False)
        Me.FraReponse.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
	Public WithEvents TxtRel3 As System.Windows.Forms.TextBox
	Public WithEvents TxtRel0 As System.Windows.Forms.TextBox
	Public WithEvents CmdEquip As System.Windows.Forms.Button
	Public WithEvents TxtRel2 As System.Windows.Forms.TextBox
	Public WithEvents TxtRel1 As System.Windows.Forms.TextBox
	Public WithEvents lblRel2 As System.Windows.Forms.Label
	Public WithEvents lblRel1 As System.Windows.Forms.Label
	Public WithEvents lblRel3 As System.Windows.Forms.Label
	Public WithEvents lblRel0 As System.Windows.Forms.Label
	Public WithEvents FraRelance As System.Windows.Forms.GroupBox
	Public WithEvents CmdVa1 As System.Windows.Forms.Button
	Public WithEvents CmdVa0 As System.Windows.Forms.Button
    Friend WithEvents FraReponse As System.Windows.Forms.GroupBox
    Public WithEvents lblRel5 As System.Windows.Forms.Label
    Public WithEvents TxtRel5 As System.Windows.Forms.TextBox
    Public WithEvents TxtRel4 As System.Windows.Forms.TextBox
    Public WithEvents lblRel4 As System.Windows.Forms.Label
#End Region 
End Class
