<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGestionPrets
    Inherits System.Windows.Forms.Form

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

    Public WithEvents FraDetail As System.Windows.Forms.GroupBox
    Public WithEvents CmdLigne As System.Windows.Forms.Button
    Public WithEvents ChkEtat2 As System.Windows.Forms.CheckBox
    Public WithEvents ChkEtat1 As System.Windows.Forms.CheckBox
    Public WithEvents ChkEtat0 As System.Windows.Forms.CheckBox
    Public WithEvents TxtDate0 As System.Windows.Forms.TextBox
    Public WithEvents TxtDate1 As System.Windows.Forms.TextBox
    Public WithEvents LblDate0 As System.Windows.Forms.Label
    Public WithEvents LblDate1 As System.Windows.Forms.Label
    Public WithEvents FraFiltres As System.Windows.Forms.GroupBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGestionPrets))
        Me.FraDetail = New System.Windows.Forms.GroupBox()
        Me.TlbFonctions = New System.Windows.Forms.ToolStrip()
        Me._TlbFonctions_Button1 = New System.Windows.Forms.ToolStripButton()
        Me.C1FGLignes = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.CmdLigne = New System.Windows.Forms.Button()
        Me.FraFiltres = New System.Windows.Forms.GroupBox()
        Me.ChkEtat2 = New System.Windows.Forms.CheckBox()
        Me.ChkEtat1 = New System.Windows.Forms.CheckBox()
        Me.ChkEtat0 = New System.Windows.Forms.CheckBox()
        Me.TxtDate0 = New System.Windows.Forms.TextBox()
        Me.TxtDate1 = New System.Windows.Forms.TextBox()
        Me.LblDate0 = New System.Windows.Forms.Label()
        Me.LblDate1 = New System.Windows.Forms.Label()
        Me.C1FGPrets = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TlbPrets = New System.Windows.Forms.ToolStrip()
        Me.TlbPrets_Button1 = New System.Windows.Forms.ToolStripButton()
        Me.sep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlbPrets_Button3 = New System.Windows.Forms.ToolStripButton()
        Me.sep2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlbPrets_Button5 = New System.Windows.Forms.ToolStripButton()
        Me.sep3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlbPrets_Button7 = New System.Windows.Forms.ToolStripButton()
        Me.sep4 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlbPrets_Button9 = New System.Windows.Forms.ToolStripButton()
        Me.sep6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlbPrets_Button11 = New System.Windows.Forms.ToolStripButton()
        Me.sep7 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlbPrets_Button13 = New System.Windows.Forms.ToolStripButton()
        Me.sep8 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlbPrets_Button14 = New System.Windows.Forms.ToolStripButton()
        Me.sep9 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlbPrets_Button15 = New System.Windows.Forms.ToolStripButton()
        Me.sep10 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlbPrets_Button16 = New System.Windows.Forms.ToolStripButton()
        Me.FraDetail.SuspendLayout()
        Me.TlbFonctions.SuspendLayout()
        CType(Me.C1FGLignes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FraFiltres.SuspendLayout()
        CType(Me.C1FGPrets, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbPrets.SuspendLayout()
        Me.SuspendLayout()
        '
        'FraDetail
        '
        Me.FraDetail.BackColor = System.Drawing.SystemColors.Control
        Me.FraDetail.Controls.Add(Me.TlbFonctions)
        Me.FraDetail.Controls.Add(Me.C1FGLignes)
        Me.FraDetail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraDetail.Location = New System.Drawing.Point(24, 412)
        Me.FraDetail.Name = "FraDetail"
        Me.FraDetail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraDetail.Size = New System.Drawing.Size(753, 184)
        Me.FraDetail.TabIndex = 13
        Me.FraDetail.TabStop = False
        Me.FraDetail.Visible = False
        '
        'TlbFonctions
        '
        Me.TlbFonctions.Dock = System.Windows.Forms.DockStyle.None
        Me.TlbFonctions.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbFonctions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbFonctions_Button1})
        Me.TlbFonctions.Location = New System.Drawing.Point(3, 139)
        Me.TlbFonctions.Name = "TlbFonctions"
        Me.TlbFonctions.Size = New System.Drawing.Size(26, 25)
        Me.TlbFonctions.TabIndex = 93
        '
        '_TlbFonctions_Button1
        '
        Me._TlbFonctions_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbFonctions_Button1.Name = "_TlbFonctions_Button1"
        Me._TlbFonctions_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbFonctions_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'C1FGLignes
        '
        Me.C1FGLignes.AutoResize = True
        Me.C1FGLignes.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGLignes.ColumnInfo = resources.GetString("C1FGLignes.ColumnInfo")
        Me.C1FGLignes.ExtendLastCol = True
        Me.C1FGLignes.Location = New System.Drawing.Point(0, 8)
        Me.C1FGLignes.Name = "C1FGLignes"
        Me.C1FGLignes.Rows.Count = 1
        Me.C1FGLignes.Rows.DefaultSize = 19
        Me.C1FGLignes.Size = New System.Drawing.Size(752, 128)
        Me.C1FGLignes.TabIndex = 92
        '
        'CmdLigne
        '
        Me.CmdLigne.BackColor = System.Drawing.Color.Gold
        Me.CmdLigne.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdLigne.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdLigne.Location = New System.Drawing.Point(0, 130)
        Me.CmdLigne.Name = "CmdLigne"
        Me.CmdLigne.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdLigne.Size = New System.Drawing.Size(25, 25)
        Me.CmdLigne.TabIndex = 12
        Me.CmdLigne.Text = ">>"
        Me.CmdLigne.UseVisualStyleBackColor = False
        '
        'FraFiltres
        '
        Me.FraFiltres.BackColor = System.Drawing.SystemColors.Control
        Me.FraFiltres.Controls.Add(Me.ChkEtat2)
        Me.FraFiltres.Controls.Add(Me.ChkEtat1)
        Me.FraFiltres.Controls.Add(Me.ChkEtat0)
        Me.FraFiltres.Controls.Add(Me.TxtDate0)
        Me.FraFiltres.Controls.Add(Me.TxtDate1)
        Me.FraFiltres.Controls.Add(Me.LblDate0)
        Me.FraFiltres.Controls.Add(Me.LblDate1)
        Me.FraFiltres.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraFiltres.Location = New System.Drawing.Point(0, 48)
        Me.FraFiltres.Name = "FraFiltres"
        Me.FraFiltres.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraFiltres.Size = New System.Drawing.Size(499, 76)
        Me.FraFiltres.TabIndex = 0
        Me.FraFiltres.TabStop = False
        '
        'ChkEtat2
        '
        Me.ChkEtat2.BackColor = System.Drawing.SystemColors.Control
        Me.ChkEtat2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkEtat2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkEtat2.Location = New System.Drawing.Point(329, 52)
        Me.ChkEtat2.Name = "ChkEtat2"
        Me.ChkEtat2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkEtat2.Size = New System.Drawing.Size(153, 18)
        Me.ChkEtat2.TabIndex = 11
        Me.ChkEtat2.Text = "Check1"
        Me.ChkEtat2.UseVisualStyleBackColor = False
        '
        'ChkEtat1
        '
        Me.ChkEtat1.BackColor = System.Drawing.SystemColors.Control
        Me.ChkEtat1.Checked = True
        Me.ChkEtat1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkEtat1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkEtat1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkEtat1.Location = New System.Drawing.Point(177, 52)
        Me.ChkEtat1.Name = "ChkEtat1"
        Me.ChkEtat1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkEtat1.Size = New System.Drawing.Size(146, 18)
        Me.ChkEtat1.TabIndex = 10
        Me.ChkEtat1.Text = "Check1"
        Me.ChkEtat1.UseVisualStyleBackColor = False
        '
        'ChkEtat0
        '
        Me.ChkEtat0.BackColor = System.Drawing.SystemColors.Control
        Me.ChkEtat0.Checked = True
        Me.ChkEtat0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkEtat0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkEtat0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkEtat0.Location = New System.Drawing.Point(6, 52)
        Me.ChkEtat0.Name = "ChkEtat0"
        Me.ChkEtat0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkEtat0.Size = New System.Drawing.Size(153, 18)
        Me.ChkEtat0.TabIndex = 9
        Me.ChkEtat0.Text = "Check1"
        Me.ChkEtat0.UseVisualStyleBackColor = False
        '
        'TxtDate0
        '
        Me.TxtDate0.AcceptsReturn = True
        Me.TxtDate0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDate0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDate0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDate0.Location = New System.Drawing.Point(108, 13)
        Me.TxtDate0.MaxLength = 0
        Me.TxtDate0.Name = "TxtDate0"
        Me.TxtDate0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDate0.Size = New System.Drawing.Size(74, 20)
        Me.TxtDate0.TabIndex = 6
        Me.TxtDate0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtDate1
        '
        Me.TxtDate1.AcceptsReturn = True
        Me.TxtDate1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDate1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDate1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDate1.Location = New System.Drawing.Point(291, 13)
        Me.TxtDate1.MaxLength = 0
        Me.TxtDate1.Name = "TxtDate1"
        Me.TxtDate1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDate1.Size = New System.Drawing.Size(74, 20)
        Me.TxtDate1.TabIndex = 5
        Me.TxtDate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblDate0
        '
        Me.LblDate0.BackColor = System.Drawing.Color.Transparent
        Me.LblDate0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDate0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDate0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblDate0.Location = New System.Drawing.Point(5, 16)
        Me.LblDate0.Name = "LblDate0"
        Me.LblDate0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblDate0.Size = New System.Drawing.Size(97, 17)
        Me.LblDate0.TabIndex = 8
        Me.LblDate0.Text = "Label1"
        Me.LblDate0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblDate1
        '
        Me.LblDate1.BackColor = System.Drawing.Color.Transparent
        Me.LblDate1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDate1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDate1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblDate1.Location = New System.Drawing.Point(188, 16)
        Me.LblDate1.Name = "LblDate1"
        Me.LblDate1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblDate1.Size = New System.Drawing.Size(97, 17)
        Me.LblDate1.TabIndex = 7
        Me.LblDate1.Text = "Label1"
        Me.LblDate1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'C1FGPrets
        '
        Me.C1FGPrets.AutoResize = True
        Me.C1FGPrets.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGPrets.ColumnInfo = resources.GetString("C1FGPrets.ColumnInfo")
        Me.C1FGPrets.ExtendLastCol = True
        Me.C1FGPrets.Location = New System.Drawing.Point(24, 130)
        Me.C1FGPrets.Name = "C1FGPrets"
        Me.C1FGPrets.Rows.Count = 1
        Me.C1FGPrets.Rows.DefaultSize = 19
        Me.C1FGPrets.Size = New System.Drawing.Size(756, 274)
        Me.C1FGPrets.TabIndex = 96
        '
        'TlbPrets
        '
        Me.TlbPrets.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbPrets.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlbPrets_Button1, Me.sep1, Me.TlbPrets_Button3, Me.sep2, Me.TlbPrets_Button5, Me.sep3, Me.TlbPrets_Button7, Me.sep4, Me.TlbPrets_Button9, Me.sep6, Me.TlbPrets_Button11, Me.sep7, Me.TlbPrets_Button13, Me.sep8, Me.TlbPrets_Button14, Me.sep9, Me.TlbPrets_Button15, Me.sep10, Me.TlbPrets_Button16})
        Me.TlbPrets.Location = New System.Drawing.Point(0, 0)
        Me.TlbPrets.Name = "TlbPrets"
        Me.TlbPrets.Size = New System.Drawing.Size(1069, 25)
        Me.TlbPrets.TabIndex = 97
        '
        'TlbPrets_Button1
        '
        Me.TlbPrets_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TlbPrets_Button1.Name = "TlbPrets_Button1"
        Me.TlbPrets_Button1.Size = New System.Drawing.Size(23, 22)
        Me.TlbPrets_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep1
        '
        Me.sep1.Name = "sep1"
        Me.sep1.Size = New System.Drawing.Size(6, 25)
        '
        'TlbPrets_Button3
        '
        Me.TlbPrets_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TlbPrets_Button3.Name = "TlbPrets_Button3"
        Me.TlbPrets_Button3.Size = New System.Drawing.Size(23, 22)
        Me.TlbPrets_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep2
        '
        Me.sep2.Name = "sep2"
        Me.sep2.Size = New System.Drawing.Size(6, 25)
        '
        'TlbPrets_Button5
        '
        Me.TlbPrets_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TlbPrets_Button5.Name = "TlbPrets_Button5"
        Me.TlbPrets_Button5.Size = New System.Drawing.Size(23, 22)
        Me.TlbPrets_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep3
        '
        Me.sep3.Name = "sep3"
        Me.sep3.Size = New System.Drawing.Size(6, 25)
        '
        'TlbPrets_Button7
        '
        Me.TlbPrets_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TlbPrets_Button7.Name = "TlbPrets_Button7"
        Me.TlbPrets_Button7.Size = New System.Drawing.Size(23, 22)
        Me.TlbPrets_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep4
        '
        Me.sep4.Name = "sep4"
        Me.sep4.Size = New System.Drawing.Size(6, 25)
        '
        'TlbPrets_Button9
        '
        Me.TlbPrets_Button9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TlbPrets_Button9.Name = "TlbPrets_Button9"
        Me.TlbPrets_Button9.Size = New System.Drawing.Size(23, 22)
        Me.TlbPrets_Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep6
        '
        Me.sep6.Name = "sep6"
        Me.sep6.Size = New System.Drawing.Size(6, 25)
        '
        'TlbPrets_Button11
        '
        Me.TlbPrets_Button11.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TlbPrets_Button11.Name = "TlbPrets_Button11"
        Me.TlbPrets_Button11.Size = New System.Drawing.Size(23, 22)
        Me.TlbPrets_Button11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep7
        '
        Me.sep7.Name = "sep7"
        Me.sep7.Size = New System.Drawing.Size(6, 25)
        '
        'TlbPrets_Button13
        '
        Me.TlbPrets_Button13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlbPrets_Button13.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TlbPrets_Button13.Name = "TlbPrets_Button13"
        Me.TlbPrets_Button13.Size = New System.Drawing.Size(23, 22)
        '
        'sep8
        '
        Me.sep8.Name = "sep8"
        Me.sep8.Size = New System.Drawing.Size(6, 25)
        '
        'TlbPrets_Button14
        '
        Me.TlbPrets_Button14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlbPrets_Button14.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TlbPrets_Button14.Name = "TlbPrets_Button14"
        Me.TlbPrets_Button14.Size = New System.Drawing.Size(23, 22)
        '
        'sep9
        '
        Me.sep9.Name = "sep9"
        Me.sep9.Size = New System.Drawing.Size(6, 25)
        '
        'TlbPrets_Button15
        '
        Me.TlbPrets_Button15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlbPrets_Button15.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TlbPrets_Button15.Name = "TlbPrets_Button15"
        Me.TlbPrets_Button15.Size = New System.Drawing.Size(23, 22)
        '
        'sep10
        '
        Me.sep10.Name = "sep10"
        Me.sep10.Size = New System.Drawing.Size(6, 25)
        '
        'TlbPrets_Button16
        '
        Me.TlbPrets_Button16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlbPrets_Button16.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TlbPrets_Button16.Name = "TlbPrets_Button16"
        Me.TlbPrets_Button16.Size = New System.Drawing.Size(23, 22)
        '
        'FrmGestionPrets
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1069, 608)
        Me.Controls.Add(Me.TlbPrets)
        Me.Controls.Add(Me.C1FGPrets)
        Me.Controls.Add(Me.FraDetail)
        Me.Controls.Add(Me.CmdLigne)
        Me.Controls.Add(Me.FraFiltres)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "FrmGestionPrets"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.FraDetail.ResumeLayout(False)
        Me.FraDetail.PerformLayout()
        Me.TlbFonctions.ResumeLayout(False)
        Me.TlbFonctions.PerformLayout()
        CType(Me.C1FGLignes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FraFiltres.ResumeLayout(False)
        Me.FraFiltres.PerformLayout()
        CType(Me.C1FGPrets, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbPrets.ResumeLayout(False)
        Me.TlbPrets.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1FGLignes As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGPrets As C1.Win.C1FlexGrid.C1FlexGrid
    Public WithEvents TlbFonctions As System.Windows.Forms.ToolStrip
    Public WithEvents _TlbFonctions_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbPrets As System.Windows.Forms.ToolStrip
    Public WithEvents TlbPrets_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents sep1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents TlbPrets_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents sep2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents TlbPrets_Button5 As System.Windows.Forms.ToolStripButton
    Public WithEvents sep3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents TlbPrets_Button7 As System.Windows.Forms.ToolStripButton
    Public WithEvents sep4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents TlbPrets_Button9 As System.Windows.Forms.ToolStripButton
    Public WithEvents sep6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents TlbPrets_Button11 As System.Windows.Forms.ToolStripButton
    Public WithEvents sep7 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents TlbPrets_Button13 As System.Windows.Forms.ToolStripButton
    Public WithEvents sep8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TlbPrets_Button14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents sep9 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents TlbPrets_Button15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents sep10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TlbPrets_Button16 As System.Windows.Forms.ToolStripButton
End Class
