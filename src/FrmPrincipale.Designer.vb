<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrincipale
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
    Public WithEvents TxtMdP0 As System.Windows.Forms.TextBox
    Public WithEvents TxtMdP1 As System.Windows.Forms.TextBox
    Public WithEvents LblMdP0 As System.Windows.Forms.Label
    Public WithEvents LblMdP1 As System.Windows.Forms.Label
    Public WithEvents FraMdp As System.Windows.Forms.GroupBox
    Public WithEvents LblUtil As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.FraMdp = New System.Windows.Forms.GroupBox
        Me.CmdVA0 = New System.Windows.Forms.Button
        Me.CmdVA1 = New System.Windows.Forms.Button
        Me.TxtMdP0 = New System.Windows.Forms.TextBox
        Me.TxtMdP1 = New System.Windows.Forms.TextBox
        Me.LblMdP0 = New System.Windows.Forms.Label
        Me.LblMdP1 = New System.Windows.Forms.Label
        Me.LblUtil = New System.Windows.Forms.Label
        Me.MnuBS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuBSF1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuBSF3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnusep3 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBSF4 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuBSF6 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuBSF5 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuPrGrid = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuPGF1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuPGF3 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuPGF2 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuPieces = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuPiecesF1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuPiecesF2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnusep1 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuPiecesF3 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuPiecesF5 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuPiecesF4 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuElements = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuElementsF1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuElementsF2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnusep2 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuElementsF3 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuElementsF5 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuElementsF4 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuPret = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuPretsF1 = New System.Windows.Forms.ToolStripMenuItem
        Me.TlbDranotra = New System.Windows.Forms.ToolStrip
        Me.TSBAdm = New System.Windows.Forms.ToolStripButton
        Me.sep1 = New System.Windows.Forms.ToolStripSeparator
        Me.TSBParam = New System.Windows.Forms.ToolStripButton
        Me.sep2 = New System.Windows.Forms.ToolStripSeparator
        Me.TSBEmpr = New System.Windows.Forms.ToolStripButton
        Me.sep3 = New System.Windows.Forms.ToolStripSeparator
        Me.TSBArticles = New System.Windows.Forms.ToolStripButton
        Me.sep4 = New System.Windows.Forms.ToolStripSeparator
        Me.TSBPrets = New System.Windows.Forms.ToolStripButton
        Me.sep5 = New System.Windows.Forms.ToolStripSeparator
        Me.TSBFin = New System.Windows.Forms.ToolStripButton
        Me.FraRapide = New System.Windows.Forms.GroupBox
        Me.cmdRech = New System.Windows.Forms.Button
        Me.cmdRetours = New System.Windows.Forms.Button
        Me.cmdSorties = New System.Windows.Forms.Button
        Me.LblEtats0 = New System.Windows.Forms.Label
        Me.FraMdp.SuspendLayout()
        Me.MnuBS.SuspendLayout()
        Me.MnuPrGrid.SuspendLayout()
        Me.MnuPieces.SuspendLayout()
        Me.MnuElements.SuspendLayout()
        Me.MnuPret.SuspendLayout()
        Me.TlbDranotra.SuspendLayout()
        Me.FraRapide.SuspendLayout()
        Me.SuspendLayout()
        '
        'FraMdp
        '
        Me.FraMdp.BackColor = System.Drawing.SystemColors.ControlLight
        Me.FraMdp.Controls.Add(Me.CmdVA0)
        Me.FraMdp.Controls.Add(Me.CmdVA1)
        Me.FraMdp.Controls.Add(Me.TxtMdP0)
        Me.FraMdp.Controls.Add(Me.TxtMdP1)
        Me.FraMdp.Controls.Add(Me.LblMdP0)
        Me.FraMdp.Controls.Add(Me.LblMdP1)
        Me.FraMdp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraMdp.Location = New System.Drawing.Point(143, 28)
        Me.FraMdp.Name = "FraMdp"
        Me.FraMdp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraMdp.Size = New System.Drawing.Size(289, 153)
        Me.FraMdp.TabIndex = 36
        Me.FraMdp.TabStop = False
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(56, 89)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(57, 49)
        Me.CmdVA0.TabIndex = 2
        Me.CmdVA0.UseVisualStyleBackColor = False
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(176, 88)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(57, 49)
        Me.CmdVA1.TabIndex = 3
        Me.CmdVA1.UseVisualStyleBackColor = False
        '
        'TxtMdP0
        '
        Me.TxtMdP0.AcceptsReturn = True
        Me.TxtMdP0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMdP0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMdP0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMdP0.Location = New System.Drawing.Point(152, 24)
        Me.TxtMdP0.MaxLength = 0
        Me.TxtMdP0.Name = "TxtMdP0"
        Me.TxtMdP0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMdP0.Size = New System.Drawing.Size(121, 20)
        Me.TxtMdP0.TabIndex = 0
        '
        'TxtMdP1
        '
        Me.TxtMdP1.AcceptsReturn = True
        Me.TxtMdP1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtMdP1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMdP1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMdP1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TxtMdP1.Location = New System.Drawing.Point(152, 48)
        Me.TxtMdP1.MaxLength = 0
        Me.TxtMdP1.Name = "TxtMdP1"
        Me.TxtMdP1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtMdP1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMdP1.Size = New System.Drawing.Size(121, 20)
        Me.TxtMdP1.TabIndex = 1
        '
        'LblMdP0
        '
        Me.LblMdP0.BackColor = System.Drawing.Color.White
        Me.LblMdP0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMdP0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblMdP0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblMdP0.Location = New System.Drawing.Point(16, 24)
        Me.LblMdP0.Name = "LblMdP0"
        Me.LblMdP0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblMdP0.Size = New System.Drawing.Size(121, 17)
        Me.LblMdP0.TabIndex = 40
        Me.LblMdP0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblMdP1
        '
        Me.LblMdP1.BackColor = System.Drawing.Color.White
        Me.LblMdP1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMdP1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblMdP1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblMdP1.Location = New System.Drawing.Point(16, 48)
        Me.LblMdP1.Name = "LblMdP1"
        Me.LblMdP1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblMdP1.Size = New System.Drawing.Size(121, 17)
        Me.LblMdP1.TabIndex = 39
        Me.LblMdP1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblUtil
        '
        Me.LblUtil.BackColor = System.Drawing.SystemColors.Control
        Me.LblUtil.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblUtil.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblUtil.Location = New System.Drawing.Point(12, 197)
        Me.LblUtil.Name = "LblUtil"
        Me.LblUtil.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblUtil.Size = New System.Drawing.Size(170, 17)
        Me.LblUtil.TabIndex = 25
        Me.LblUtil.Text = "c"
        Me.LblUtil.Visible = False
        '
        'MnuBS
        '
        Me.MnuBS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBSF1, Me.MnuBSF3, Me.mnusep3, Me.MnuBSF4, Me.MnuBSF6, Me.MnuBSF5})
        Me.MnuBS.Name = "MnuBS"
        Me.MnuBS.Size = New System.Drawing.Size(184, 120)
        '
        'MnuBSF1
        '
        Me.MnuBSF1.Name = "MnuBSF1"
        Me.MnuBSF1.Size = New System.Drawing.Size(183, 22)
        Me.MnuBSF1.Text = "ToolStripMenuItem1"
        '
        'MnuBSF3
        '
        Me.MnuBSF3.Name = "MnuBSF3"
        Me.MnuBSF3.Size = New System.Drawing.Size(183, 22)
        Me.MnuBSF3.Text = "ToolStripMenuItem3"
        '
        'mnusep3
        '
        Me.mnusep3.Name = "mnusep3"
        Me.mnusep3.Size = New System.Drawing.Size(180, 6)
        '
        'MnuBSF4
        '
        Me.MnuBSF4.Name = "MnuBSF4"
        Me.MnuBSF4.Size = New System.Drawing.Size(183, 22)
        Me.MnuBSF4.Text = "ToolStripMenuItem4"
        '
        'MnuBSF6
        '
        Me.MnuBSF6.Name = "MnuBSF6"
        Me.MnuBSF6.Size = New System.Drawing.Size(183, 22)
        Me.MnuBSF6.Text = "ToolStripMenuItem1"
        '
        'MnuBSF5
        '
        Me.MnuBSF5.Name = "MnuBSF5"
        Me.MnuBSF5.Size = New System.Drawing.Size(183, 22)
        Me.MnuBSF5.Text = "ToolStripMenuItem1"
        '
        'MnuPrGrid
        '
        Me.MnuPrGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuPGF1, Me.MnuPGF3, Me.MnuPGF2})
        Me.MnuPrGrid.Name = "ContextMenuStrip1"
        Me.MnuPrGrid.Size = New System.Drawing.Size(184, 70)
        '
        'MnuPGF1
        '
        Me.MnuPGF1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MnuPGF1.Name = "MnuPGF1"
        Me.MnuPGF1.Size = New System.Drawing.Size(183, 22)
        Me.MnuPGF1.Text = "ToolStripMenuItem1"
        '
        'MnuPGF3
        '
        Me.MnuPGF3.Name = "MnuPGF3"
        Me.MnuPGF3.Size = New System.Drawing.Size(183, 22)
        Me.MnuPGF3.Text = "ToolStripMenuItem1"
        '
        'MnuPGF2
        '
        Me.MnuPGF2.Name = "MnuPGF2"
        Me.MnuPGF2.Size = New System.Drawing.Size(183, 22)
        Me.MnuPGF2.Text = "ToolStripMenuItem1"
        '
        'MnuPieces
        '
        Me.MnuPieces.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuPiecesF1, Me.MnuPiecesF2, Me.mnusep1, Me.MnuPiecesF3, Me.MnuPiecesF5, Me.MnuPiecesF4})
        Me.MnuPieces.Name = "MnuPieces"
        Me.MnuPieces.Size = New System.Drawing.Size(184, 120)
        '
        'MnuPiecesF1
        '
        Me.MnuPiecesF1.Name = "MnuPiecesF1"
        Me.MnuPiecesF1.Size = New System.Drawing.Size(183, 22)
        Me.MnuPiecesF1.Text = "ToolStripMenuItem1"
        '
        'MnuPiecesF2
        '
        Me.MnuPiecesF2.Name = "MnuPiecesF2"
        Me.MnuPiecesF2.Size = New System.Drawing.Size(183, 22)
        Me.MnuPiecesF2.Text = "ToolStripMenuItem2"
        '
        'mnusep1
        '
        Me.mnusep1.Name = "mnusep1"
        Me.mnusep1.Size = New System.Drawing.Size(180, 6)
        '
        'MnuPiecesF3
        '
        Me.MnuPiecesF3.Name = "MnuPiecesF3"
        Me.MnuPiecesF3.Size = New System.Drawing.Size(183, 22)
        Me.MnuPiecesF3.Text = "ToolStripMenuItem3"
        '
        'MnuPiecesF5
        '
        Me.MnuPiecesF5.Name = "MnuPiecesF5"
        Me.MnuPiecesF5.Size = New System.Drawing.Size(183, 22)
        Me.MnuPiecesF5.Text = "ToolStripMenuItem1"
        '
        'MnuPiecesF4
        '
        Me.MnuPiecesF4.Name = "MnuPiecesF4"
        Me.MnuPiecesF4.Size = New System.Drawing.Size(183, 22)
        Me.MnuPiecesF4.Text = "ToolStripMenuItem1"
        '
        'MnuElements
        '
        Me.MnuElements.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuElementsF1, Me.MnuElementsF2, Me.mnusep2, Me.MnuElementsF3, Me.MnuElementsF5, Me.MnuElementsF4})
        Me.MnuElements.Name = "MnuElements"
        Me.MnuElements.Size = New System.Drawing.Size(184, 120)
        '
        'MnuElementsF1
        '
        Me.MnuElementsF1.Name = "MnuElementsF1"
        Me.MnuElementsF1.Size = New System.Drawing.Size(183, 22)
        Me.MnuElementsF1.Text = "ToolStripMenuItem1"
        '
        'MnuElementsF2
        '
        Me.MnuElementsF2.Name = "MnuElementsF2"
        Me.MnuElementsF2.Size = New System.Drawing.Size(183, 22)
        Me.MnuElementsF2.Text = "ToolStripMenuItem1"
        '
        'mnusep2
        '
        Me.mnusep2.Name = "mnusep2"
        Me.mnusep2.Size = New System.Drawing.Size(180, 6)
        '
        'MnuElementsF3
        '
        Me.MnuElementsF3.Name = "MnuElementsF3"
        Me.MnuElementsF3.Size = New System.Drawing.Size(183, 22)
        Me.MnuElementsF3.Text = "ToolStripMenuItem3"
        '
        'MnuElementsF5
        '
        Me.MnuElementsF5.Name = "MnuElementsF5"
        Me.MnuElementsF5.Size = New System.Drawing.Size(183, 22)
        Me.MnuElementsF5.Text = "ToolStripMenuItem1"
        '
        'MnuElementsF4
        '
        Me.MnuElementsF4.Name = "MnuElementsF4"
        Me.MnuElementsF4.Size = New System.Drawing.Size(183, 22)
        Me.MnuElementsF4.Text = "ToolStripMenuItem1"
        '
        'MnuPret
        '
        Me.MnuPret.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuPretsF1})
        Me.MnuPret.Name = "ContextMenuStrip1"
        Me.MnuPret.Size = New System.Drawing.Size(138, 26)
        '
        'MnuPretsF1
        '
        Me.MnuPretsF1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MnuPretsF1.Name = "MnuPretsF1"
        Me.MnuPretsF1.Size = New System.Drawing.Size(137, 22)
        Me.MnuPretsF1.Text = "MnuPretsF1"
        '
        'TlbDranotra
        '
        Me.TlbDranotra.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TlbDranotra.CanOverflow = False
        Me.TlbDranotra.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbDranotra.ImageScalingSize = New System.Drawing.Size(48, 48)
        Me.TlbDranotra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBAdm, Me.sep1, Me.TSBParam, Me.sep2, Me.TSBEmpr, Me.sep3, Me.TSBArticles, Me.sep4, Me.TSBPrets, Me.sep5, Me.TSBFin})
        Me.TlbDranotra.Location = New System.Drawing.Point(0, 0)
        Me.TlbDranotra.Name = "TlbDranotra"
        Me.TlbDranotra.Size = New System.Drawing.Size(552, 25)
        Me.TlbDranotra.TabIndex = 57
        '
        'TSBAdm
        '
        Me.TSBAdm.Name = "TSBAdm"
        Me.TSBAdm.Size = New System.Drawing.Size(23, 22)
        Me.TSBAdm.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep1
        '
        Me.sep1.Name = "sep1"
        Me.sep1.Size = New System.Drawing.Size(6, 25)
        '
        'TSBParam
        '
        Me.TSBParam.Name = "TSBParam"
        Me.TSBParam.Size = New System.Drawing.Size(23, 22)
        Me.TSBParam.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep2
        '
        Me.sep2.Name = "sep2"
        Me.sep2.Size = New System.Drawing.Size(6, 25)
        '
        'TSBEmpr
        '
        Me.TSBEmpr.Name = "TSBEmpr"
        Me.TSBEmpr.Size = New System.Drawing.Size(23, 22)
        Me.TSBEmpr.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep3
        '
        Me.sep3.Name = "sep3"
        Me.sep3.Size = New System.Drawing.Size(6, 25)
        '
        'TSBArticles
        '
        Me.TSBArticles.Name = "TSBArticles"
        Me.TSBArticles.Size = New System.Drawing.Size(23, 22)
        Me.TSBArticles.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep4
        '
        Me.sep4.Name = "sep4"
        Me.sep4.Size = New System.Drawing.Size(6, 25)
        '
        'TSBPrets
        '
        Me.TSBPrets.Name = "TSBPrets"
        Me.TSBPrets.Size = New System.Drawing.Size(23, 22)
        Me.TSBPrets.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep5
        '
        Me.sep5.Name = "sep5"
        Me.sep5.Size = New System.Drawing.Size(6, 25)
        '
        'TSBFin
        '
        Me.TSBFin.Name = "TSBFin"
        Me.TSBFin.Size = New System.Drawing.Size(23, 22)
        Me.TSBFin.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'FraRapide
        '
        Me.FraRapide.Controls.Add(Me.cmdRech)
        Me.FraRapide.Controls.Add(Me.cmdRetours)
        Me.FraRapide.Controls.Add(Me.cmdSorties)
        Me.FraRapide.Location = New System.Drawing.Point(12, 62)
        Me.FraRapide.Name = "FraRapide"
        Me.FraRapide.Size = New System.Drawing.Size(348, 104)
        Me.FraRapide.TabIndex = 58
        Me.FraRapide.TabStop = False
        Me.FraRapide.Visible = False
        '
        'cmdRech
        '
        Me.cmdRech.CausesValidation = False
        Me.cmdRech.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdRech.Location = New System.Drawing.Point(243, 19)
        Me.cmdRech.Name = "cmdRech"
        Me.cmdRech.Size = New System.Drawing.Size(89, 71)
        Me.cmdRech.TabIndex = 2
        Me.cmdRech.Text = "Cherche"
        Me.cmdRech.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdRech.UseVisualStyleBackColor = True
        '
        'cmdRetours
        '
        Me.cmdRetours.CausesValidation = False
        Me.cmdRetours.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdRetours.Location = New System.Drawing.Point(130, 19)
        Me.cmdRetours.Name = "cmdRetours"
        Me.cmdRetours.Size = New System.Drawing.Size(89, 71)
        Me.cmdRetours.TabIndex = 1
        Me.cmdRetours.Text = "Retours"
        Me.cmdRetours.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdRetours.UseVisualStyleBackColor = True
        '
        'cmdSorties
        '
        Me.cmdSorties.CausesValidation = False
        Me.cmdSorties.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdSorties.Location = New System.Drawing.Point(17, 19)
        Me.cmdSorties.Name = "cmdSorties"
        Me.cmdSorties.Size = New System.Drawing.Size(89, 71)
        Me.cmdSorties.TabIndex = 0
        Me.cmdSorties.Text = "Sorties"
        Me.cmdSorties.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSorties.UseVisualStyleBackColor = True
        '
        'LblEtats0
        '
        Me.LblEtats0.AutoSize = True
        Me.LblEtats0.BackColor = System.Drawing.Color.Transparent
        Me.LblEtats0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEtats0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEtats0.ForeColor = System.Drawing.Color.Red
        Me.LblEtats0.Location = New System.Drawing.Point(12, 175)
        Me.LblEtats0.Name = "LblEtats0"
        Me.LblEtats0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEtats0.Size = New System.Drawing.Size(41, 15)
        Me.LblEtats0.TabIndex = 59
        Me.LblEtats0.Text = "Label1"
        Me.LblEtats0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblEtats0.Visible = False
        '
        'FrmPrincipale
        '
        Me.AcceptButton = Me.CmdVA0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(552, 221)
        Me.Controls.Add(Me.LblEtats0)
        Me.Controls.Add(Me.FraRapide)
        Me.Controls.Add(Me.TlbDranotra)
        Me.Controls.Add(Me.LblUtil)
        Me.Controls.Add(Me.FraMdp)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximizeBox = False
        Me.Name = "FrmPrincipale"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dranotra - MELNOTRA"
        Me.FraMdp.ResumeLayout(False)
        Me.FraMdp.PerformLayout()
        Me.MnuBS.ResumeLayout(False)
        Me.MnuPrGrid.ResumeLayout(False)
        Me.MnuPieces.ResumeLayout(False)
        Me.MnuElements.ResumeLayout(False)
        Me.MnuPret.ResumeLayout(False)
        Me.TlbDranotra.ResumeLayout(False)
        Me.TlbDranotra.PerformLayout()
        Me.FraRapide.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MnuBS As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MnuBSF1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBSF3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnusep3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuBSF4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuPrGrid As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MnuPGF1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuPieces As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MnuPiecesF1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuPiecesF2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnusep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuPiecesF3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuElements As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MnuElementsF1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnusep2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuElementsF3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuPGF2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBSF5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuPiecesF4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuElementsF4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuBSF6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuPGF3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuPiecesF5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuElementsF5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuPret As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MnuPretsF1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuElementsF2 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents TlbDranotra As System.Windows.Forms.ToolStrip
    Public WithEvents TSBParam As System.Windows.Forms.ToolStripButton
    Public WithEvents sep2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents TSBEmpr As System.Windows.Forms.ToolStripButton
    Public WithEvents sep3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents TSBArticles As System.Windows.Forms.ToolStripButton
    Public WithEvents sep4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents TSBPrets As System.Windows.Forms.ToolStripButton
    Public WithEvents sep5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBFin As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSBAdm As System.Windows.Forms.ToolStripButton
    Friend WithEvents sep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FraRapide As System.Windows.Forms.GroupBox
    Friend WithEvents cmdRech As System.Windows.Forms.Button
    Friend WithEvents cmdRetours As System.Windows.Forms.Button
    Friend WithEvents cmdSorties As System.Windows.Forms.Button
    Public WithEvents LblEtats0 As System.Windows.Forms.Label
#End Region
End Class
