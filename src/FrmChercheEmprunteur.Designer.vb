<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmChercheEmprunteur
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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

    Public WithEvents RdbSup2 As System.Windows.Forms.RadioButton
    Public WithEvents RdbSup1 As System.Windows.Forms.RadioButton
    Public WithEvents RdbSup0 As System.Windows.Forms.RadioButton
    Public WithEvents FraSup As System.Windows.Forms.GroupBox
    Public WithEvents RdbFiltre0 As System.Windows.Forms.RadioButton
    Public WithEvents RdbFiltre1 As System.Windows.Forms.RadioButton
    Public WithEvents TxtChamp As System.Windows.Forms.TextBox
    Public WithEvents CmdVA1 As System.Windows.Forms.Button
    Public WithEvents CmdVA0 As System.Windows.Forms.Button
    Public WithEvents LblFiltre1 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmChercheEmprunteur))
        Me.FraSup = New System.Windows.Forms.GroupBox()
        Me.RdbSup2 = New System.Windows.Forms.RadioButton()
        Me.RdbSup1 = New System.Windows.Forms.RadioButton()
        Me.RdbSup0 = New System.Windows.Forms.RadioButton()
        Me.RdbFiltre0 = New System.Windows.Forms.RadioButton()
        Me.RdbFiltre1 = New System.Windows.Forms.RadioButton()
        Me.TxtChamp = New System.Windows.Forms.TextBox()
        Me.CmdVA1 = New System.Windows.Forms.Button()
        Me.CmdVA0 = New System.Windows.Forms.Button()
        Me.LblFiltre1 = New System.Windows.Forms.Label()
        Me.C1FGDesti = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.ImgEmpr = New System.Windows.Forms.PictureBox()
        Me.FraSup.SuspendLayout()
        CType(Me.C1FGDesti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgEmpr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FraSup
        '
        Me.FraSup.BackColor = System.Drawing.SystemColors.Control
        Me.FraSup.Controls.Add(Me.RdbSup2)
        Me.FraSup.Controls.Add(Me.RdbSup1)
        Me.FraSup.Controls.Add(Me.RdbSup0)
        Me.FraSup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraSup.Location = New System.Drawing.Point(4, 96)
        Me.FraSup.Name = "FraSup"
        Me.FraSup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraSup.Size = New System.Drawing.Size(161, 81)
        Me.FraSup.TabIndex = 12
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
        Me.RdbSup2.TabIndex = 15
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
        Me.RdbSup1.Size = New System.Drawing.Size(146, 17)
        Me.RdbSup1.TabIndex = 14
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
        Me.RdbSup0.TabIndex = 13
        Me.RdbSup0.TabStop = True
        Me.RdbSup0.UseVisualStyleBackColor = False
        '
        'RdbFiltre0
        '
        Me.RdbFiltre0.BackColor = System.Drawing.SystemColors.Control
        Me.RdbFiltre0.Checked = True
        Me.RdbFiltre0.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbFiltre0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbFiltre0.Location = New System.Drawing.Point(12, 50)
        Me.RdbFiltre0.Name = "RdbFiltre0"
        Me.RdbFiltre0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbFiltre0.Size = New System.Drawing.Size(153, 17)
        Me.RdbFiltre0.TabIndex = 4
        Me.RdbFiltre0.TabStop = True
        Me.RdbFiltre0.UseVisualStyleBackColor = False
        '
        'RdbFiltre1
        '
        Me.RdbFiltre1.BackColor = System.Drawing.SystemColors.Control
        Me.RdbFiltre1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbFiltre1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbFiltre1.Location = New System.Drawing.Point(12, 73)
        Me.RdbFiltre1.Name = "RdbFiltre1"
        Me.RdbFiltre1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbFiltre1.Size = New System.Drawing.Size(146, 17)
        Me.RdbFiltre1.TabIndex = 3
        Me.RdbFiltre1.TabStop = True
        Me.RdbFiltre1.UseVisualStyleBackColor = False
        '
        'TxtChamp
        '
        Me.TxtChamp.AcceptsReturn = True
        Me.TxtChamp.BackColor = System.Drawing.SystemColors.Window
        Me.TxtChamp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtChamp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtChamp.Location = New System.Drawing.Point(12, 183)
        Me.TxtChamp.MaxLength = 0
        Me.TxtChamp.Name = "TxtChamp"
        Me.TxtChamp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtChamp.Size = New System.Drawing.Size(113, 20)
        Me.TxtChamp.TabIndex = 2
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(525, 388)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(57, 49)
        Me.CmdVA1.TabIndex = 1
        Me.CmdVA1.UseVisualStyleBackColor = False
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(372, 388)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(57, 49)
        Me.CmdVA0.TabIndex = 0
        Me.CmdVA0.UseVisualStyleBackColor = False
        '
        'LblFiltre1
        '
        Me.LblFiltre1.BackColor = System.Drawing.Color.Transparent
        Me.LblFiltre1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFiltre1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblFiltre1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblFiltre1.Location = New System.Drawing.Point(4, 30)
        Me.LblFiltre1.Name = "LblFiltre1"
        Me.LblFiltre1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblFiltre1.Size = New System.Drawing.Size(161, 17)
        Me.LblFiltre1.TabIndex = 11
        Me.LblFiltre1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'C1FGDesti
        '
        Me.C1FGDesti.AutoResize = True
        Me.C1FGDesti.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGDesti.ColumnInfo = resources.GetString("C1FGDesti.ColumnInfo")
        Me.C1FGDesti.ExtendLastCol = True
        Me.C1FGDesti.Location = New System.Drawing.Point(176, 4)
        Me.C1FGDesti.Name = "C1FGDesti"
        Me.C1FGDesti.Rows.Count = 2
        Me.C1FGDesti.Rows.DefaultSize = 19
        Me.C1FGDesti.Size = New System.Drawing.Size(600, 369)
        Me.C1FGDesti.TabIndex = 91
        '
        'ImgEmpr
        '
        Me.ImgEmpr.Location = New System.Drawing.Point(12, 209)
        Me.ImgEmpr.Name = "ImgEmpr"
        Me.ImgEmpr.Size = New System.Drawing.Size(145, 125)
        Me.ImgEmpr.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImgEmpr.TabIndex = 101
        Me.ImgEmpr.TabStop = False
        '
        'FrmChercheEmprunteur
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(780, 444)
        Me.ControlBox = False
        Me.Controls.Add(Me.ImgEmpr)
        Me.Controls.Add(Me.C1FGDesti)
        Me.Controls.Add(Me.FraSup)
        Me.Controls.Add(Me.RdbFiltre0)
        Me.Controls.Add(Me.RdbFiltre1)
        Me.Controls.Add(Me.TxtChamp)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.LblFiltre1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(152, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmChercheEmprunteur"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.FraSup.ResumeLayout(False)
        CType(Me.C1FGDesti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgEmpr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1FGDesti As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents ImgEmpr As System.Windows.Forms.PictureBox
End Class
