<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmCBarres
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Public WithEvents ctlCB As ctlCB_Dranotra
    Public WithEvents _TlbPieces_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbPieces_Button2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbPieces_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbPieces_Button4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbPieces_Button5 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbPieces As System.Windows.Forms.ToolStrip
    Public WithEvents _TlbFonctions_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbFonctions_Button2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbFonctions_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbFonctions_Button4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbFonctions_Button5 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbFonctions As System.Windows.Forms.ToolStrip
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TlbPieces = New System.Windows.Forms.ToolStrip()
        Me._TlbPieces_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbPieces_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbPieces_Button3 = New System.Windows.Forms.ToolStripButton()
        Me._TlbPieces_Button4 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbPieces_Button5 = New System.Windows.Forms.ToolStripButton()
        Me.TlbFonctions = New System.Windows.Forms.ToolStrip()
        Me._TlbFonctions_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbFonctions_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbFonctions_Button3 = New System.Windows.Forms.ToolStripButton()
        Me._TlbFonctions_Button4 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbFonctions_Button5 = New System.Windows.Forms.ToolStripButton()
        Me.ctlCB = New Dranotra.ctlCB_Dranotra()
        Me.C1FGPieces = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.FraPiece = New System.Windows.Forms.GroupBox()
        Me.LblLieu = New System.Windows.Forms.Label()
        Me.CboFiltreLieu = New System.Windows.Forms.ComboBox()
        Me.CboFiltreProp = New System.Windows.Forms.ComboBox()
        Me.CboFamille = New System.Windows.Forms.ComboBox()
        Me.LblProp = New System.Windows.Forms.Label()
        Me.LblFam = New System.Windows.Forms.Label()
        Me.CboModeles = New System.Windows.Forms.ComboBox()
        Me.LblFiltre4 = New System.Windows.Forms.Label()
        Me.TlbPieces.SuspendLayout()
        Me.TlbFonctions.SuspendLayout()
        CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FraPiece.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlbPieces
        '
        Me.TlbPieces.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbPieces.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbPieces_Button1, Me._TlbPieces_Button2, Me._TlbPieces_Button3, Me._TlbPieces_Button4, Me._TlbPieces_Button5})
        Me.TlbPieces.Location = New System.Drawing.Point(0, 0)
        Me.TlbPieces.Name = "TlbPieces"
        Me.TlbPieces.Size = New System.Drawing.Size(1079, 25)
        Me.TlbPieces.TabIndex = 12
        '
        '_TlbPieces_Button1
        '
        Me._TlbPieces_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbPieces_Button1.Name = "_TlbPieces_Button1"
        Me._TlbPieces_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbPieces_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbPieces_Button2
        '
        Me._TlbPieces_Button2.Name = "_TlbPieces_Button2"
        Me._TlbPieces_Button2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbPieces_Button3
        '
        Me._TlbPieces_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbPieces_Button3.Name = "_TlbPieces_Button3"
        Me._TlbPieces_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbPieces_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbPieces_Button4
        '
        Me._TlbPieces_Button4.Name = "_TlbPieces_Button4"
        Me._TlbPieces_Button4.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbPieces_Button5
        '
        Me._TlbPieces_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbPieces_Button5.Name = "_TlbPieces_Button5"
        Me._TlbPieces_Button5.Size = New System.Drawing.Size(23, 22)
        Me._TlbPieces_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TlbFonctions
        '
        Me.TlbFonctions.Dock = System.Windows.Forms.DockStyle.None
        Me.TlbFonctions.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbFonctions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbFonctions_Button1, Me._TlbFonctions_Button2, Me._TlbFonctions_Button3, Me._TlbFonctions_Button4, Me._TlbFonctions_Button5})
        Me.TlbFonctions.Location = New System.Drawing.Point(3, 460)
        Me.TlbFonctions.Name = "TlbFonctions"
        Me.TlbFonctions.Size = New System.Drawing.Size(84, 25)
        Me.TlbFonctions.TabIndex = 13
        '
        '_TlbFonctions_Button1
        '
        Me._TlbFonctions_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbFonctions_Button1.Name = "_TlbFonctions_Button1"
        Me._TlbFonctions_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbFonctions_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbFonctions_Button2
        '
        Me._TlbFonctions_Button2.Name = "_TlbFonctions_Button2"
        Me._TlbFonctions_Button2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbFonctions_Button3
        '
        Me._TlbFonctions_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbFonctions_Button3.Name = "_TlbFonctions_Button3"
        Me._TlbFonctions_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbFonctions_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbFonctions_Button4
        '
        Me._TlbFonctions_Button4.Name = "_TlbFonctions_Button4"
        Me._TlbFonctions_Button4.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbFonctions_Button5
        '
        Me._TlbFonctions_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbFonctions_Button5.Name = "_TlbFonctions_Button5"
        Me._TlbFonctions_Button5.Size = New System.Drawing.Size(23, 22)
        Me._TlbFonctions_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ctlCB
        '
        Me.ctlCB.AccessibleName = "ctlCB_Dranotra"
        Me.ctlCB.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.ctlCB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctlCB.Location = New System.Drawing.Point(512, 462)
        Me.ctlCB.Name = "ctlCB"
        Me.ctlCB.Size = New System.Drawing.Size(57, 41)
        Me.ctlCB.TabIndex = 20
        Me.ctlCB.Visible = False
        '
        'C1FGPieces
        '
        Me.C1FGPieces.AutoResize = True
        Me.C1FGPieces.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGPieces.ColumnInfo = "8,0,0,0,0,95,Columns:0{Width:159;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.C1FGPieces.ExtendLastCol = True
        Me.C1FGPieces.Location = New System.Drawing.Point(4, 123)
        Me.C1FGPieces.Name = "C1FGPieces"
        Me.C1FGPieces.Rows.Count = 1
        Me.C1FGPieces.Rows.DefaultSize = 19
        Me.C1FGPieces.Size = New System.Drawing.Size(824, 333)
        Me.C1FGPieces.TabIndex = 91
        '
        'FraPiece
        '
        Me.FraPiece.Controls.Add(Me.LblLieu)
        Me.FraPiece.Controls.Add(Me.CboFiltreLieu)
        Me.FraPiece.Controls.Add(Me.CboFiltreProp)
        Me.FraPiece.Controls.Add(Me.CboFamille)
        Me.FraPiece.Controls.Add(Me.LblProp)
        Me.FraPiece.Controls.Add(Me.LblFam)
        Me.FraPiece.Location = New System.Drawing.Point(3, 45)
        Me.FraPiece.Name = "FraPiece"
        Me.FraPiece.Size = New System.Drawing.Size(861, 39)
        Me.FraPiece.TabIndex = 92
        Me.FraPiece.TabStop = False
        '
        'LblLieu
        '
        Me.LblLieu.BackColor = System.Drawing.Color.Transparent
        Me.LblLieu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblLieu.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblLieu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblLieu.Location = New System.Drawing.Point(584, 14)
        Me.LblLieu.Name = "LblLieu"
        Me.LblLieu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblLieu.Size = New System.Drawing.Size(99, 17)
        Me.LblLieu.TabIndex = 111
        Me.LblLieu.Text = "Lie"
        Me.LblLieu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CboFiltreLieu
        '
        Me.CboFiltreLieu.BackColor = System.Drawing.SystemColors.Window
        Me.CboFiltreLieu.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboFiltreLieu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFiltreLieu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboFiltreLieu.Location = New System.Drawing.Point(689, 14)
        Me.CboFiltreLieu.Name = "CboFiltreLieu"
        Me.CboFiltreLieu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboFiltreLieu.Size = New System.Drawing.Size(160, 21)
        Me.CboFiltreLieu.TabIndex = 112
        '
        'CboFiltreProp
        '
        Me.CboFiltreProp.BackColor = System.Drawing.SystemColors.Window
        Me.CboFiltreProp.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboFiltreProp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFiltreProp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboFiltreProp.Location = New System.Drawing.Point(401, 14)
        Me.CboFiltreProp.Name = "CboFiltreProp"
        Me.CboFiltreProp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboFiltreProp.Size = New System.Drawing.Size(160, 21)
        Me.CboFiltreProp.TabIndex = 104
        '
        'CboFamille
        '
        Me.CboFamille.BackColor = System.Drawing.SystemColors.Window
        Me.CboFamille.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboFamille.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFamille.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboFamille.Location = New System.Drawing.Point(114, 14)
        Me.CboFamille.Name = "CboFamille"
        Me.CboFamille.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboFamille.Size = New System.Drawing.Size(160, 21)
        Me.CboFamille.TabIndex = 100
        '
        'LblProp
        '
        Me.LblProp.BackColor = System.Drawing.Color.Transparent
        Me.LblProp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProp.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblProp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblProp.Location = New System.Drawing.Point(296, 16)
        Me.LblProp.Name = "LblProp"
        Me.LblProp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblProp.Size = New System.Drawing.Size(99, 17)
        Me.LblProp.TabIndex = 103
        Me.LblProp.Text = "Pr"
        Me.LblProp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblFam
        '
        Me.LblFam.BackColor = System.Drawing.Color.Transparent
        Me.LblFam.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFam.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblFam.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblFam.Location = New System.Drawing.Point(9, 16)
        Me.LblFam.Name = "LblFam"
        Me.LblFam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblFam.Size = New System.Drawing.Size(99, 17)
        Me.LblFam.TabIndex = 99
        Me.LblFam.Text = "Famille"
        Me.LblFam.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CboModeles
        '
        Me.CboModeles.BackColor = System.Drawing.SystemColors.Window
        Me.CboModeles.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboModeles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboModeles.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboModeles.Location = New System.Drawing.Point(181, 96)
        Me.CboModeles.Name = "CboModeles"
        Me.CboModeles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboModeles.Size = New System.Drawing.Size(161, 21)
        Me.CboModeles.TabIndex = 94
        '
        'LblFiltre4
        '
        Me.LblFiltre4.BackColor = System.Drawing.Color.Transparent
        Me.LblFiltre4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFiltre4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblFiltre4.ForeColor = System.Drawing.Color.Blue
        Me.LblFiltre4.Location = New System.Drawing.Point(4, 96)
        Me.LblFiltre4.Name = "LblFiltre4"
        Me.LblFiltre4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblFiltre4.Size = New System.Drawing.Size(161, 17)
        Me.LblFiltre4.TabIndex = 93
        Me.LblFiltre4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FrmCBarres
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1079, 506)
        Me.Controls.Add(Me.FraPiece)
        Me.Controls.Add(Me.CboModeles)
        Me.Controls.Add(Me.LblFiltre4)
        Me.Controls.Add(Me.C1FGPieces)
        Me.Controls.Add(Me.ctlCB)
        Me.Controls.Add(Me.TlbPieces)
        Me.Controls.Add(Me.TlbFonctions)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(152, 22)
        Me.Name = "FrmCBarres"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TlbPieces.ResumeLayout(False)
        Me.TlbPieces.PerformLayout()
        Me.TlbFonctions.ResumeLayout(False)
        Me.TlbFonctions.PerformLayout()
        CType(Me.C1FGPieces, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FraPiece.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1FGPieces As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents FraPiece As System.Windows.Forms.GroupBox
    Public WithEvents CboModeles As System.Windows.Forms.ComboBox
    Public WithEvents LblFiltre4 As System.Windows.Forms.Label
    Public WithEvents CboFamille As System.Windows.Forms.ComboBox
    Public WithEvents LblFam As System.Windows.Forms.Label
    Public WithEvents CboFiltreProp As System.Windows.Forms.ComboBox
    Public WithEvents LblProp As System.Windows.Forms.Label
    Public WithEvents LblLieu As System.Windows.Forms.Label
    Public WithEvents CboFiltreLieu As System.Windows.Forms.ComboBox
End Class
