<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCreerEmprunteur
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CmdFicEq0 = New System.Windows.Forms.Button()
        Me.TxtEmpr9 = New System.Windows.Forms.TextBox()
        Me.Lbl9 = New System.Windows.Forms.Label()
        Me.ChkIntExt = New System.Windows.Forms.CheckBox()
        Me.TxtEmpr8 = New System.Windows.Forms.TextBox()
        Me.TxtEmpr7 = New System.Windows.Forms.TextBox()
        Me.TxtEmpr6 = New System.Windows.Forms.TextBox()
        Me.CmdVA0 = New System.Windows.Forms.Button()
        Me.Lbl8 = New System.Windows.Forms.Label()
        Me.Lbl7 = New System.Windows.Forms.Label()
        Me.Lbl6 = New System.Windows.Forms.Label()
        Me.TxtEmpr5 = New System.Windows.Forms.TextBox()
        Me.ChkUtilisable = New System.Windows.Forms.CheckBox()
        Me.TxtEmpr4 = New System.Windows.Forms.TextBox()
        Me.TxtEmpr0 = New System.Windows.Forms.TextBox()
        Me.TxtEmpr1 = New System.Windows.Forms.TextBox()
        Me.TxtEmpr3 = New System.Windows.Forms.TextBox()
        Me.Lbl4 = New System.Windows.Forms.Label()
        Me.CmdVA1 = New System.Windows.Forms.Button()
        Me.Lbl5 = New System.Windows.Forms.Label()
        Me.LblO = New System.Windows.Forms.Label()
        Me.Lbl1 = New System.Windows.Forms.Label()
        Me.Lbl3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'CmdFicEq0
        '
        Me.CmdFicEq0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdFicEq0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdFicEq0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFicEq0.Location = New System.Drawing.Point(424, 319)
        Me.CmdFicEq0.Name = "CmdFicEq0"
        Me.CmdFicEq0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdFicEq0.Size = New System.Drawing.Size(19, 21)
        Me.CmdFicEq0.TabIndex = 107
        Me.CmdFicEq0.Text = "..."
        Me.CmdFicEq0.UseVisualStyleBackColor = False
        '
        'TxtEmpr9
        '
        Me.TxtEmpr9.AcceptsReturn = True
        Me.TxtEmpr9.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEmpr9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEmpr9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEmpr9.Location = New System.Drawing.Point(144, 320)
        Me.TxtEmpr9.MaxLength = 255
        Me.TxtEmpr9.Name = "TxtEmpr9"
        Me.TxtEmpr9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEmpr9.Size = New System.Drawing.Size(274, 20)
        Me.TxtEmpr9.TabIndex = 106
        '
        'Lbl9
        '
        Me.Lbl9.BackColor = System.Drawing.Color.Transparent
        Me.Lbl9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Lbl9.Location = New System.Drawing.Point(10, 320)
        Me.Lbl9.Name = "Lbl9"
        Me.Lbl9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl9.Size = New System.Drawing.Size(129, 17)
        Me.Lbl9.TabIndex = 119
        Me.Lbl9.Text = "Label1"
        Me.Lbl9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ChkIntExt
        '
        Me.ChkIntExt.BackColor = System.Drawing.SystemColors.Control
        Me.ChkIntExt.Checked = True
        Me.ChkIntExt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkIntExt.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkIntExt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkIntExt.Location = New System.Drawing.Point(9, 181)
        Me.ChkIntExt.Name = "ChkIntExt"
        Me.ChkIntExt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkIntExt.Size = New System.Drawing.Size(129, 17)
        Me.ChkIntExt.TabIndex = 100
        Me.ChkIntExt.Text = "Check1"
        Me.ChkIntExt.UseVisualStyleBackColor = False
        '
        'TxtEmpr8
        '
        Me.TxtEmpr8.AcceptsReturn = True
        Me.TxtEmpr8.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEmpr8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEmpr8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEmpr8.Location = New System.Drawing.Point(144, 292)
        Me.TxtEmpr8.MaxLength = 80
        Me.TxtEmpr8.Name = "TxtEmpr8"
        Me.TxtEmpr8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEmpr8.Size = New System.Drawing.Size(299, 20)
        Me.TxtEmpr8.TabIndex = 105
        '
        'TxtEmpr7
        '
        Me.TxtEmpr7.AcceptsReturn = True
        Me.TxtEmpr7.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEmpr7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEmpr7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEmpr7.Location = New System.Drawing.Point(145, 265)
        Me.TxtEmpr7.MaxLength = 60
        Me.TxtEmpr7.Name = "TxtEmpr7"
        Me.TxtEmpr7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEmpr7.Size = New System.Drawing.Size(298, 20)
        Me.TxtEmpr7.TabIndex = 104
        '
        'TxtEmpr6
        '
        Me.TxtEmpr6.AcceptsReturn = True
        Me.TxtEmpr6.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEmpr6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEmpr6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEmpr6.Location = New System.Drawing.Point(145, 237)
        Me.TxtEmpr6.MaxLength = 20
        Me.TxtEmpr6.Name = "TxtEmpr6"
        Me.TxtEmpr6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEmpr6.Size = New System.Drawing.Size(237, 20)
        Me.TxtEmpr6.TabIndex = 103
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(163, 355)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 108
        Me.CmdVA0.UseVisualStyleBackColor = False
        '
        'Lbl8
        '
        Me.Lbl8.BackColor = System.Drawing.Color.Transparent
        Me.Lbl8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Lbl8.Location = New System.Drawing.Point(9, 292)
        Me.Lbl8.Name = "Lbl8"
        Me.Lbl8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl8.Size = New System.Drawing.Size(129, 17)
        Me.Lbl8.TabIndex = 118
        Me.Lbl8.Text = "Label1"
        Me.Lbl8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl7
        '
        Me.Lbl7.BackColor = System.Drawing.Color.Transparent
        Me.Lbl7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Lbl7.Location = New System.Drawing.Point(9, 265)
        Me.Lbl7.Name = "Lbl7"
        Me.Lbl7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl7.Size = New System.Drawing.Size(129, 17)
        Me.Lbl7.TabIndex = 117
        Me.Lbl7.Text = "Label1"
        Me.Lbl7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl6
        '
        Me.Lbl6.BackColor = System.Drawing.Color.Transparent
        Me.Lbl6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Lbl6.Location = New System.Drawing.Point(9, 237)
        Me.Lbl6.Name = "Lbl6"
        Me.Lbl6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl6.Size = New System.Drawing.Size(129, 17)
        Me.Lbl6.TabIndex = 116
        Me.Lbl6.Text = "Label1"
        Me.Lbl6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtEmpr5
        '
        Me.TxtEmpr5.AcceptsReturn = True
        Me.TxtEmpr5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEmpr5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEmpr5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEmpr5.Location = New System.Drawing.Point(145, 207)
        Me.TxtEmpr5.MaxLength = 20
        Me.TxtEmpr5.Name = "TxtEmpr5"
        Me.TxtEmpr5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEmpr5.Size = New System.Drawing.Size(237, 20)
        Me.TxtEmpr5.TabIndex = 102
        '
        'ChkUtilisable
        '
        Me.ChkUtilisable.BackColor = System.Drawing.SystemColors.Control
        Me.ChkUtilisable.Checked = True
        Me.ChkUtilisable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkUtilisable.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkUtilisable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkUtilisable.Location = New System.Drawing.Point(227, 181)
        Me.ChkUtilisable.Name = "ChkUtilisable"
        Me.ChkUtilisable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkUtilisable.Size = New System.Drawing.Size(129, 17)
        Me.ChkUtilisable.TabIndex = 101
        Me.ChkUtilisable.Text = "Check1"
        Me.ChkUtilisable.UseVisualStyleBackColor = False
        '
        'TxtEmpr4
        '
        Me.TxtEmpr4.AcceptsReturn = True
        Me.TxtEmpr4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEmpr4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEmpr4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEmpr4.Location = New System.Drawing.Point(145, 155)
        Me.TxtEmpr4.MaxLength = 50
        Me.TxtEmpr4.Name = "TxtEmpr4"
        Me.TxtEmpr4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEmpr4.Size = New System.Drawing.Size(298, 20)
        Me.TxtEmpr4.TabIndex = 99
        '
        'TxtEmpr0
        '
        Me.TxtEmpr0.AcceptsReturn = True
        Me.TxtEmpr0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEmpr0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEmpr0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEmpr0.Location = New System.Drawing.Point(145, 6)
        Me.TxtEmpr0.MaxLength = 50
        Me.TxtEmpr0.Name = "TxtEmpr0"
        Me.TxtEmpr0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEmpr0.Size = New System.Drawing.Size(298, 20)
        Me.TxtEmpr0.TabIndex = 95
        '
        'TxtEmpr1
        '
        Me.TxtEmpr1.AcceptsReturn = True
        Me.TxtEmpr1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEmpr1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEmpr1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEmpr1.Location = New System.Drawing.Point(145, 30)
        Me.TxtEmpr1.MaxLength = 150
        Me.TxtEmpr1.Name = "TxtEmpr1"
        Me.TxtEmpr1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEmpr1.Size = New System.Drawing.Size(298, 20)
        Me.TxtEmpr1.TabIndex = 96
        '
        'TxtEmpr3
        '
        Me.TxtEmpr3.AcceptsReturn = True
        Me.TxtEmpr3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEmpr3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEmpr3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEmpr3.Location = New System.Drawing.Point(145, 54)
        Me.TxtEmpr3.MaxLength = 0
        Me.TxtEmpr3.Multiline = True
        Me.TxtEmpr3.Name = "TxtEmpr3"
        Me.TxtEmpr3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEmpr3.Size = New System.Drawing.Size(298, 94)
        Me.TxtEmpr3.TabIndex = 98
        '
        'Lbl4
        '
        Me.Lbl4.BackColor = System.Drawing.Color.Transparent
        Me.Lbl4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Lbl4.Location = New System.Drawing.Point(9, 157)
        Me.Lbl4.Name = "Lbl4"
        Me.Lbl4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl4.Size = New System.Drawing.Size(129, 17)
        Me.Lbl4.TabIndex = 115
        Me.Lbl4.Text = "Label1"
        Me.Lbl4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(239, 355)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 109
        Me.CmdVA1.UseVisualStyleBackColor = False
        '
        'Lbl5
        '
        Me.Lbl5.BackColor = System.Drawing.Color.Transparent
        Me.Lbl5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Lbl5.Location = New System.Drawing.Point(9, 207)
        Me.Lbl5.Name = "Lbl5"
        Me.Lbl5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl5.Size = New System.Drawing.Size(129, 17)
        Me.Lbl5.TabIndex = 114
        Me.Lbl5.Text = "Label1"
        Me.Lbl5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblO
        '
        Me.LblO.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblO.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblO.ForeColor = System.Drawing.Color.Blue
        Me.LblO.Location = New System.Drawing.Point(9, 6)
        Me.LblO.Name = "LblO"
        Me.LblO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblO.Size = New System.Drawing.Size(129, 17)
        Me.LblO.TabIndex = 113
        Me.LblO.Text = "Label1"
        Me.LblO.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl1
        '
        Me.Lbl1.BackColor = System.Drawing.Color.Transparent
        Me.Lbl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Lbl1.Location = New System.Drawing.Point(9, 30)
        Me.Lbl1.Name = "Lbl1"
        Me.Lbl1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl1.Size = New System.Drawing.Size(129, 17)
        Me.Lbl1.TabIndex = 112
        Me.Lbl1.Text = "Label1"
        Me.Lbl1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl3
        '
        Me.Lbl3.BackColor = System.Drawing.Color.Transparent
        Me.Lbl3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Lbl3.Location = New System.Drawing.Point(9, 56)
        Me.Lbl3.Name = "Lbl3"
        Me.Lbl3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl3.Size = New System.Drawing.Size(129, 17)
        Me.Lbl3.TabIndex = 111
        Me.Lbl3.Text = "Label1"
        Me.Lbl3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FrmCreerEmprunteur
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(451, 401)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdFicEq0)
        Me.Controls.Add(Me.TxtEmpr9)
        Me.Controls.Add(Me.Lbl9)
        Me.Controls.Add(Me.ChkIntExt)
        Me.Controls.Add(Me.TxtEmpr8)
        Me.Controls.Add(Me.TxtEmpr7)
        Me.Controls.Add(Me.TxtEmpr6)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.Lbl8)
        Me.Controls.Add(Me.Lbl7)
        Me.Controls.Add(Me.Lbl6)
        Me.Controls.Add(Me.TxtEmpr5)
        Me.Controls.Add(Me.ChkUtilisable)
        Me.Controls.Add(Me.TxtEmpr4)
        Me.Controls.Add(Me.TxtEmpr0)
        Me.Controls.Add(Me.TxtEmpr1)
        Me.Controls.Add(Me.TxtEmpr3)
        Me.Controls.Add(Me.Lbl4)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.Lbl5)
        Me.Controls.Add(Me.LblO)
        Me.Controls.Add(Me.Lbl1)
        Me.Controls.Add(Me.Lbl3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCreerEmprunteur"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents CmdFicEq0 As System.Windows.Forms.Button
    Public WithEvents TxtEmpr9 As System.Windows.Forms.TextBox
    Public WithEvents Lbl9 As System.Windows.Forms.Label
    Public WithEvents ChkIntExt As System.Windows.Forms.CheckBox
    Public WithEvents TxtEmpr8 As System.Windows.Forms.TextBox
    Public WithEvents TxtEmpr7 As System.Windows.Forms.TextBox
    Public WithEvents TxtEmpr6 As System.Windows.Forms.TextBox
    Public WithEvents CmdVA0 As System.Windows.Forms.Button
    Public WithEvents Lbl8 As System.Windows.Forms.Label
    Public WithEvents Lbl7 As System.Windows.Forms.Label
    Public WithEvents Lbl6 As System.Windows.Forms.Label
    Public WithEvents TxtEmpr5 As System.Windows.Forms.TextBox
    Public WithEvents ChkUtilisable As System.Windows.Forms.CheckBox
    Public WithEvents TxtEmpr4 As System.Windows.Forms.TextBox
    Public WithEvents TxtEmpr0 As System.Windows.Forms.TextBox
    Public WithEvents TxtEmpr1 As System.Windows.Forms.TextBox
    Public WithEvents TxtEmpr3 As System.Windows.Forms.TextBox
    Public WithEvents Lbl4 As System.Windows.Forms.Label
    Public WithEvents CmdVA1 As System.Windows.Forms.Button
    Public WithEvents Lbl5 As System.Windows.Forms.Label
    Public WithEvents LblO As System.Windows.Forms.Label
    Public WithEvents Lbl1 As System.Windows.Forms.Label
    Public WithEvents Lbl3 As System.Windows.Forms.Label
End Class
