<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCherchePiece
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
	Public WithEvents RdbSup2 As System.Windows.Forms.RadioButton
    Public WithEvents RdbSup1 As System.Windows.Forms.RadioButton
    Public WithEvents RdbSup0 As System.Windows.Forms.RadioButton
    Public WithEvents FraSup As System.Windows.Forms.GroupBox
	Public WithEvents RdbFiltre0 As System.Windows.Forms.RadioButton
    Public WithEvents RdbFiltre1 As System.Windows.Forms.RadioButton
    Public WithEvents TxtChamp As System.Windows.Forms.TextBox
    Public WithEvents RdbFiltre2 As System.Windows.Forms.RadioButton
    Public WithEvents CmdVA1 As System.Windows.Forms.Button
    Public WithEvents CmdVA0 As System.Windows.Forms.Button
    Public WithEvents LblFiltre4 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCherchePiece))
        Me.FraSup = New System.Windows.Forms.GroupBox
        Me.RdbSup2 = New System.Windows.Forms.RadioButton
        Me.RdbSup1 = New System.Windows.Forms.RadioButton
        Me.RdbSup0 = New System.Windows.Forms.RadioButton
        Me.RdbFiltre0 = New System.Windows.Forms.RadioButton
        Me.RdbFiltre1 = New System.Windows.Forms.RadioButton
        Me.TxtChamp = New System.Windows.Forms.TextBox
        Me.RdbFiltre2 = New System.Windows.Forms.RadioButton
        Me.CmdVA1 = New System.Windows.Forms.Button
        Me.CmdVA0 = New System.Windows.Forms.Button
        Me.LblFiltre4 = New System.Windows.Forms.Label
        Me.C1FGPieces = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.CboFamille = New System.Windows.Forms.ComboBox
        Me.LblPieces1 = New System.Windows.Forms.Label
        Me.CboLieu = New System.Windows.Forms.ComboBox
        Me.LblLieu = New System.Windows.Forms.Label
        Me.FraSup.SuspendLayout()
        CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FraSup
        '
        Me.FraSup.BackColor = System.Drawing.SystemColors.Control
        Me.FraSup.Controls.Add(Me.RdbSup2)
        Me.FraSup.Controls.Add(Me.RdbSup1)
        Me.FraSup.Controls.Add(Me.RdbSup0)
        Me.FraSup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraSup.Location = New System.Drawing.Point(8, 368)
        Me.FraSup.Name = "FraSup"
        Me.FraSup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraSup.Size = New System.Drawing.Size(169, 81)
        Me.FraSup.TabIndex = 23
        Me.FraSup.TabStop = False
        '
        'RdbSup2
        '
        Me.RdbSup2.BackColor = System.Drawing.SystemColors.Control
        Me.RdbSup2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbSup2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbSup2.Location = New System.Drawing.Point(9, 56)
        Me.RdbSup2.Name = "RdbSup2"
        Me.RdbSup2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbSup2.Size = New System.Drawing.Size(144, 17)
        Me.RdbSup2.TabIndex = 26
        Me.RdbSup2.TabStop = True
        Me.RdbSup2.UseVisualStyleBackColor = False
        '
        'RdbSup1
        '
        Me.RdbSup1.BackColor = System.Drawing.SystemColors.Control
        Me.RdbSup1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbSup1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbSup1.Location = New System.Drawing.Point(9, 32)
        Me.RdbSup1.Name = "RdbSup1"
        Me.RdbSup1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbSup1.Size = New System.Drawing.Size(152, 17)
        Me.RdbSup1.TabIndex = 25
        Me.RdbSup1.TabStop = True
        Me.RdbSup1.UseVisualStyleBackColor = False
        '
        'RdbSup0
        '
        Me.RdbSup0.BackColor = System.Drawing.SystemColors.Control
        Me.RdbSup0.Checked = True
        Me.RdbSup0.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbSup0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbSup0.Location = New System.Drawing.Point(8, 8)
        Me.RdbSup0.Name = "RdbSup0"
        Me.RdbSup0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbSup0.Size = New System.Drawing.Size(145, 17)
        Me.RdbSup0.TabIndex = 24
        Me.RdbSup0.TabStop = True
        Me.RdbSup0.UseVisualStyleBackColor = False
        '
        'RdbFiltre0
        '
        Me.RdbFiltre0.BackColor = System.Drawing.SystemColors.Control
        Me.RdbFiltre0.Checked = True
        Me.RdbFiltre0.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbFiltre0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbFiltre0.Location = New System.Drawing.Point(4, 192)
        Me.RdbFiltre0.Name = "RdbFiltre0"
        Me.RdbFiltre0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbFiltre0.Size = New System.Drawing.Size(164, 17)
        Me.RdbFiltre0.TabIndex = 6
        Me.RdbFiltre0.TabStop = True
        Me.RdbFiltre0.UseVisualStyleBackColor = False
        '
        'RdbFiltre1
        '
        Me.RdbFiltre1.BackColor = System.Drawing.SystemColors.Control
        Me.RdbFiltre1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbFiltre1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbFiltre1.Location = New System.Drawing.Point(4, 222)
        Me.RdbFiltre1.Name = "RdbFiltre1"
        Me.RdbFiltre1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbFiltre1.Size = New System.Drawing.Size(156, 17)
        Me.RdbFiltre1.TabIndex = 5
        Me.RdbFiltre1.TabStop = True
        Me.RdbFiltre1.UseVisualStyleBackColor = False
        '
        'TxtChamp
        '
        Me.TxtChamp.AcceptsReturn = True
        Me.TxtChamp.BackColor = System.Drawing.SystemColors.Window
        Me.TxtChamp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtChamp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtChamp.Location = New System.Drawing.Point(16, 456)
        Me.TxtChamp.MaxLength = 0
        Me.TxtChamp.Name = "TxtChamp"
        Me.TxtChamp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtChamp.Size = New System.Drawing.Size(152, 20)
        Me.TxtChamp.TabIndex = 4
        '
        'RdbFiltre2
        '
        Me.RdbFiltre2.BackColor = System.Drawing.SystemColors.Control
        Me.RdbFiltre2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbFiltre2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbFiltre2.Location = New System.Drawing.Point(4, 252)
        Me.RdbFiltre2.Name = "RdbFiltre2"
        Me.RdbFiltre2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbFiltre2.Size = New System.Drawing.Size(160, 17)
        Me.RdbFiltre2.TabIndex = 3
        Me.RdbFiltre2.TabStop = True
        Me.RdbFiltre2.UseVisualStyleBackColor = False
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(488, 496)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 1
        Me.CmdVA1.UseVisualStyleBackColor = False
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(312, 496)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 0
        Me.CmdVA0.UseVisualStyleBackColor = False
        '
        'LblFiltre4
        '
        Me.LblFiltre4.BackColor = System.Drawing.Color.Transparent
        Me.LblFiltre4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFiltre4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblFiltre4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblFiltre4.Location = New System.Drawing.Point(4, 160)
        Me.LblFiltre4.Name = "LblFiltre4"
        Me.LblFiltre4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblFiltre4.Size = New System.Drawing.Size(161, 17)
        Me.LblFiltre4.TabIndex = 22
        Me.LblFiltre4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'C1FGPieces
        '
        Me.C1FGPieces.AutoResize = True
        Me.C1FGPieces.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGPieces.ColumnInfo = resources.GetString("C1FGPieces.ColumnInfo")
        Me.C1FGPieces.ExtendLastCol = True
        Me.C1FGPieces.Location = New System.Drawing.Point(183, 0)
        Me.C1FGPieces.Name = "C1FGPieces"
        Me.C1FGPieces.Rows.Count = 2
        Me.C1FGPieces.Rows.DefaultSize = 19
        Me.C1FGPieces.Size = New System.Drawing.Size(673, 476)
        Me.C1FGPieces.TabIndex = 91
        '
        'CboFamille
        '
        Me.CboFamille.BackColor = System.Drawing.SystemColors.Window
        Me.CboFamille.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboFamille.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFamille.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboFamille.Location = New System.Drawing.Point(8, 29)
        Me.CboFamille.Name = "CboFamille"
        Me.CboFamille.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboFamille.Size = New System.Drawing.Size(160, 21)
        Me.CboFamille.TabIndex = 98
        '
        'LblPieces1
        '
        Me.LblPieces1.BackColor = System.Drawing.Color.Transparent
        Me.LblPieces1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPieces1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPieces1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblPieces1.Location = New System.Drawing.Point(8, 9)
        Me.LblPieces1.Name = "LblPieces1"
        Me.LblPieces1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPieces1.Size = New System.Drawing.Size(160, 17)
        Me.LblPieces1.TabIndex = 95
        Me.LblPieces1.Text = "Famille"
        Me.LblPieces1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CboLieu
        '
        Me.CboLieu.BackColor = System.Drawing.SystemColors.Window
        Me.CboLieu.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboLieu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboLieu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboLieu.Location = New System.Drawing.Point(8, 88)
        Me.CboLieu.Name = "CboLieu"
        Me.CboLieu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboLieu.Size = New System.Drawing.Size(160, 21)
        Me.CboLieu.TabIndex = 97
        '
        'LblLieu
        '
        Me.LblLieu.BackColor = System.Drawing.Color.Transparent
        Me.LblLieu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLieu.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblLieu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblLieu.Location = New System.Drawing.Point(8, 68)
        Me.LblLieu.Name = "LblLieu"
        Me.LblLieu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblLieu.Size = New System.Drawing.Size(160, 17)
        Me.LblLieu.TabIndex = 96
        Me.LblLieu.Text = "Lieu"
        Me.LblLieu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FrmCherchePiece
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(857, 541)
        Me.ControlBox = False
        Me.Controls.Add(Me.CboFamille)
        Me.Controls.Add(Me.CboLieu)
        Me.Controls.Add(Me.LblLieu)
        Me.Controls.Add(Me.LblPieces1)
        Me.Controls.Add(Me.C1FGPieces)
        Me.Controls.Add(Me.FraSup)
        Me.Controls.Add(Me.RdbFiltre0)
        Me.Controls.Add(Me.RdbFiltre1)
        Me.Controls.Add(Me.TxtChamp)
        Me.Controls.Add(Me.RdbFiltre2)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.LblFiltre4)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(152, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCherchePiece"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.FraSup.ResumeLayout(False)
        CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1FGPieces As C1.Win.C1FlexGrid.C1FlexGrid
    Public WithEvents CboFamille As System.Windows.Forms.ComboBox
    Public WithEvents LblPieces1 As System.Windows.Forms.Label
    Public WithEvents CboLieu As System.Windows.Forms.ComboBox
    Public WithEvents LblLieu As System.Windows.Forms.Label
#End Region
End Class
