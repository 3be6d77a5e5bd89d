<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmModCB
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmModCB))
        Me.TlbCB = New System.Windows.Forms.ToolStrip()
        Me.TlbCB_Button1 = New System.Windows.Forms.ToolStripButton()
        Me.sep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlbCB_Button2 = New System.Windows.Forms.ToolStripButton()
        Me.sep2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlbCB_Button3 = New System.Windows.Forms.ToolStripButton()
        Me.sep3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlbCB_Button4 = New System.Windows.Forms.ToolStripButton()
        Me.sep4 = New System.Windows.Forms.ToolStripSeparator()
        Me.TlbCB_Button5 = New System.Windows.Forms.ToolStripButton()
        Me.CmdVA1 = New System.Windows.Forms.Button()
        Me.CmdVA0 = New System.Windows.Forms.Button()
        Me.ComDialogOpen = New System.Windows.Forms.OpenFileDialog()
        Me.ImlModImp = New System.Windows.Forms.ImageList(Me.components)
        Me.FraMenu6 = New System.Windows.Forms.GroupBox()
        Me.TbsCB = New System.Windows.Forms.TabControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.FraCB0 = New System.Windows.Forms.GroupBox()
        Me.TxtCB9 = New System.Windows.Forms.TextBox()
        Me.TxtCB8 = New System.Windows.Forms.TextBox()
        Me.TxtCB7 = New System.Windows.Forms.TextBox()
        Me.TxtCB6 = New System.Windows.Forms.TextBox()
        Me.TxtCB5 = New System.Windows.Forms.TextBox()
        Me.TxtCB4 = New System.Windows.Forms.TextBox()
        Me.TxtCB3 = New System.Windows.Forms.TextBox()
        Me.TxtCB2 = New System.Windows.Forms.TextBox()
        Me.TxtCB1 = New System.Windows.Forms.TextBox()
        Me.TxtCB0 = New System.Windows.Forms.TextBox()
        Me.CboPapier = New System.Windows.Forms.ComboBox()
        Me.RdbOrient0 = New System.Windows.Forms.RadioButton()
        Me.RdbOrient1 = New System.Windows.Forms.RadioButton()
        Me.LblCB10 = New System.Windows.Forms.Label()
        Me.LblCB9 = New System.Windows.Forms.Label()
        Me.LblCB8 = New System.Windows.Forms.Label()
        Me.LblCB7 = New System.Windows.Forms.Label()
        Me.LblCB6 = New System.Windows.Forms.Label()
        Me.LblCB5 = New System.Windows.Forms.Label()
        Me.LblCB4 = New System.Windows.Forms.Label()
        Me.LblCB3 = New System.Windows.Forms.Label()
        Me.LblCB2 = New System.Windows.Forms.Label()
        Me.LblCB1 = New System.Windows.Forms.Label()
        Me.LblCB0 = New System.Windows.Forms.Label()
        Me.ImgOrient0 = New System.Windows.Forms.PictureBox()
        Me.ImgOrient1 = New System.Windows.Forms.PictureBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.FraCB1 = New System.Windows.Forms.GroupBox()
        Me.RdbCodif1 = New System.Windows.Forms.RadioButton()
        Me.RdbCodif0 = New System.Windows.Forms.RadioButton()
        Me.TxtPosition5 = New System.Windows.Forms.TextBox()
        Me.TxtPosition4 = New System.Windows.Forms.TextBox()
        Me.TxtPosition3 = New System.Windows.Forms.TextBox()
        Me.TxtPosition2 = New System.Windows.Forms.TextBox()
        Me.TxtPosition1 = New System.Windows.Forms.TextBox()
        Me.TxtPosition0 = New System.Windows.Forms.TextBox()
        Me.ChkVoir5 = New System.Windows.Forms.CheckBox()
        Me.ChkVoir4 = New System.Windows.Forms.CheckBox()
        Me.ChkVoir3 = New System.Windows.Forms.CheckBox()
        Me.ChkVoir2 = New System.Windows.Forms.CheckBox()
        Me.ChkVoir1 = New System.Windows.Forms.CheckBox()
        Me.ChkVoir0 = New System.Windows.Forms.CheckBox()
        Me.TxtCB10 = New System.Windows.Forms.TextBox()
        Me.LblPosition5 = New System.Windows.Forms.Label()
        Me.LblPosition4 = New System.Windows.Forms.Label()
        Me.LblPosition3 = New System.Windows.Forms.Label()
        Me.LblPosition2 = New System.Windows.Forms.Label()
        Me.LblPosition1 = New System.Windows.Forms.Label()
        Me.LblPosition0 = New System.Windows.Forms.Label()
        Me.LblCB11 = New System.Windows.Forms.Label()
        Me.LstvCB = New System.Windows.Forms.ListView()
        Me._LstvCB_ColumnHeader_1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TlbCB.SuspendLayout()
        Me.FraMenu6.SuspendLayout()
        Me.TbsCB.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.FraCB0.SuspendLayout()
        CType(Me.ImgOrient0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgOrient1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me.FraCB1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlbCB
        '
        Me.TlbCB.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbCB.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlbCB_Button1, Me.sep1, Me.TlbCB_Button2, Me.sep2, Me.TlbCB_Button3, Me.sep3, Me.TlbCB_Button4, Me.sep4, Me.TlbCB_Button5})
        Me.TlbCB.Location = New System.Drawing.Point(0, 0)
        Me.TlbCB.Name = "TlbCB"
        Me.TlbCB.Size = New System.Drawing.Size(778, 25)
        Me.TlbCB.TabIndex = 129
        '
        'TlbCB_Button1
        '
        Me.TlbCB_Button1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlbCB_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TlbCB_Button1.Name = "TlbCB_Button1"
        Me.TlbCB_Button1.Size = New System.Drawing.Size(23, 22)
        Me.TlbCB_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep1
        '
        Me.sep1.Name = "sep1"
        Me.sep1.Size = New System.Drawing.Size(6, 25)
        '
        'TlbCB_Button2
        '
        Me.TlbCB_Button2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlbCB_Button2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TlbCB_Button2.Name = "TlbCB_Button2"
        Me.TlbCB_Button2.Size = New System.Drawing.Size(23, 22)
        Me.TlbCB_Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep2
        '
        Me.sep2.Name = "sep2"
        Me.sep2.Size = New System.Drawing.Size(6, 25)
        '
        'TlbCB_Button3
        '
        Me.TlbCB_Button3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlbCB_Button3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlbCB_Button3.Name = "TlbCB_Button3"
        Me.TlbCB_Button3.Size = New System.Drawing.Size(23, 22)
        '
        'sep3
        '
        Me.sep3.Name = "sep3"
        Me.sep3.Size = New System.Drawing.Size(6, 25)
        '
        'TlbCB_Button4
        '
        Me.TlbCB_Button4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlbCB_Button4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlbCB_Button4.Name = "TlbCB_Button4"
        Me.TlbCB_Button4.Size = New System.Drawing.Size(23, 22)
        '
        'sep4
        '
        Me.sep4.Name = "sep4"
        Me.sep4.Size = New System.Drawing.Size(6, 25)
        '
        'TlbCB_Button5
        '
        Me.TlbCB_Button5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TlbCB_Button5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TlbCB_Button5.Name = "TlbCB_Button5"
        Me.TlbCB_Button5.Size = New System.Drawing.Size(23, 22)
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(489, 317)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 131
        Me.CmdVA1.UseVisualStyleBackColor = False
        Me.CmdVA1.Visible = False
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(380, 317)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 130
        Me.CmdVA0.UseVisualStyleBackColor = False
        Me.CmdVA0.Visible = False
        '
        'ImlModImp
        '
        Me.ImlModImp.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImlModImp.ImageSize = New System.Drawing.Size(20, 20)
        Me.ImlModImp.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'FraMenu6
        '
        Me.FraMenu6.BackColor = System.Drawing.SystemColors.Control
        Me.FraMenu6.Controls.Add(Me.TbsCB)
        Me.FraMenu6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraMenu6.Location = New System.Drawing.Point(144, 46)
        Me.FraMenu6.Name = "FraMenu6"
        Me.FraMenu6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraMenu6.Size = New System.Drawing.Size(630, 265)
        Me.FraMenu6.TabIndex = 132
        Me.FraMenu6.TabStop = False
        '
        'TbsCB
        '
        Me.TbsCB.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TbsCB.Controls.Add(Me.TabPage5)
        Me.TbsCB.Controls.Add(Me.TabPage6)
        Me.TbsCB.Location = New System.Drawing.Point(6, 10)
        Me.TbsCB.Name = "TbsCB"
        Me.TbsCB.SelectedIndex = 0
        Me.TbsCB.Size = New System.Drawing.Size(621, 242)
        Me.TbsCB.TabIndex = 115
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.FraCB0)
        Me.TabPage5.Location = New System.Drawing.Point(4, 4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(613, 216)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'FraCB0
        '
        Me.FraCB0.BackColor = System.Drawing.SystemColors.Control
        Me.FraCB0.Controls.Add(Me.TxtCB9)
        Me.FraCB0.Controls.Add(Me.TxtCB8)
        Me.FraCB0.Controls.Add(Me.TxtCB7)
        Me.FraCB0.Controls.Add(Me.TxtCB6)
        Me.FraCB0.Controls.Add(Me.TxtCB5)
        Me.FraCB0.Controls.Add(Me.TxtCB4)
        Me.FraCB0.Controls.Add(Me.TxtCB3)
        Me.FraCB0.Controls.Add(Me.TxtCB2)
        Me.FraCB0.Controls.Add(Me.TxtCB1)
        Me.FraCB0.Controls.Add(Me.TxtCB0)
        Me.FraCB0.Controls.Add(Me.CboPapier)
        Me.FraCB0.Controls.Add(Me.RdbOrient0)
        Me.FraCB0.Controls.Add(Me.RdbOrient1)
        Me.FraCB0.Controls.Add(Me.LblCB10)
        Me.FraCB0.Controls.Add(Me.LblCB9)
        Me.FraCB0.Controls.Add(Me.LblCB8)
        Me.FraCB0.Controls.Add(Me.LblCB7)
        Me.FraCB0.Controls.Add(Me.LblCB6)
        Me.FraCB0.Controls.Add(Me.LblCB5)
        Me.FraCB0.Controls.Add(Me.LblCB4)
        Me.FraCB0.Controls.Add(Me.LblCB3)
        Me.FraCB0.Controls.Add(Me.LblCB2)
        Me.FraCB0.Controls.Add(Me.LblCB1)
        Me.FraCB0.Controls.Add(Me.LblCB0)
        Me.FraCB0.Controls.Add(Me.ImgOrient0)
        Me.FraCB0.Controls.Add(Me.ImgOrient1)
        Me.FraCB0.Enabled = False
        Me.FraCB0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraCB0.Location = New System.Drawing.Point(0, 0)
        Me.FraCB0.Name = "FraCB0"
        Me.FraCB0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraCB0.Size = New System.Drawing.Size(609, 214)
        Me.FraCB0.TabIndex = 97
        Me.FraCB0.TabStop = False
        '
        'TxtCB9
        '
        Me.TxtCB9.AcceptsReturn = True
        Me.TxtCB9.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCB9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCB9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCB9.Location = New System.Drawing.Point(560, 184)
        Me.TxtCB9.MaxLength = 0
        Me.TxtCB9.Name = "TxtCB9"
        Me.TxtCB9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCB9.Size = New System.Drawing.Size(25, 20)
        Me.TxtCB9.TabIndex = 112
        '
        'TxtCB8
        '
        Me.TxtCB8.AcceptsReturn = True
        Me.TxtCB8.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCB8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCB8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCB8.Location = New System.Drawing.Point(255, 184)
        Me.TxtCB8.MaxLength = 0
        Me.TxtCB8.Name = "TxtCB8"
        Me.TxtCB8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCB8.Size = New System.Drawing.Size(26, 20)
        Me.TxtCB8.TabIndex = 111
        '
        'TxtCB7
        '
        Me.TxtCB7.AcceptsReturn = True
        Me.TxtCB7.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCB7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCB7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCB7.Location = New System.Drawing.Point(560, 152)
        Me.TxtCB7.MaxLength = 0
        Me.TxtCB7.Name = "TxtCB7"
        Me.TxtCB7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCB7.Size = New System.Drawing.Size(25, 20)
        Me.TxtCB7.TabIndex = 110
        '
        'TxtCB6
        '
        Me.TxtCB6.AcceptsReturn = True
        Me.TxtCB6.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCB6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCB6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCB6.Location = New System.Drawing.Point(255, 152)
        Me.TxtCB6.MaxLength = 0
        Me.TxtCB6.Name = "TxtCB6"
        Me.TxtCB6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCB6.Size = New System.Drawing.Size(26, 20)
        Me.TxtCB6.TabIndex = 109
        '
        'TxtCB5
        '
        Me.TxtCB5.AcceptsReturn = True
        Me.TxtCB5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCB5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCB5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCB5.Location = New System.Drawing.Point(560, 120)
        Me.TxtCB5.MaxLength = 0
        Me.TxtCB5.Name = "TxtCB5"
        Me.TxtCB5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCB5.Size = New System.Drawing.Size(25, 20)
        Me.TxtCB5.TabIndex = 108
        '
        'TxtCB4
        '
        Me.TxtCB4.AcceptsReturn = True
        Me.TxtCB4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCB4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCB4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCB4.Location = New System.Drawing.Point(255, 120)
        Me.TxtCB4.MaxLength = 0
        Me.TxtCB4.Name = "TxtCB4"
        Me.TxtCB4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCB4.Size = New System.Drawing.Size(26, 20)
        Me.TxtCB4.TabIndex = 107
        '
        'TxtCB3
        '
        Me.TxtCB3.AcceptsReturn = True
        Me.TxtCB3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCB3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCB3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCB3.Location = New System.Drawing.Point(455, 80)
        Me.TxtCB3.MaxLength = 0
        Me.TxtCB3.Name = "TxtCB3"
        Me.TxtCB3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCB3.Size = New System.Drawing.Size(33, 20)
        Me.TxtCB3.TabIndex = 106
        '
        'TxtCB2
        '
        Me.TxtCB2.AcceptsReturn = True
        Me.TxtCB2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCB2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCB2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCB2.Location = New System.Drawing.Point(192, 80)
        Me.TxtCB2.MaxLength = 0
        Me.TxtCB2.Name = "TxtCB2"
        Me.TxtCB2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCB2.Size = New System.Drawing.Size(33, 20)
        Me.TxtCB2.TabIndex = 105
        '
        'TxtCB1
        '
        Me.TxtCB1.AcceptsReturn = True
        Me.TxtCB1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCB1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCB1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCB1.Location = New System.Drawing.Point(424, 16)
        Me.TxtCB1.MaxLength = 0
        Me.TxtCB1.Name = "TxtCB1"
        Me.TxtCB1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCB1.Size = New System.Drawing.Size(33, 20)
        Me.TxtCB1.TabIndex = 101
        '
        'TxtCB0
        '
        Me.TxtCB0.AcceptsReturn = True
        Me.TxtCB0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCB0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCB0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCB0.Location = New System.Drawing.Point(136, 16)
        Me.TxtCB0.MaxLength = 0
        Me.TxtCB0.Name = "TxtCB0"
        Me.TxtCB0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCB0.Size = New System.Drawing.Size(153, 20)
        Me.TxtCB0.TabIndex = 100
        '
        'CboPapier
        '
        Me.CboPapier.BackColor = System.Drawing.SystemColors.Window
        Me.CboPapier.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboPapier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboPapier.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboPapier.Location = New System.Drawing.Point(136, 48)
        Me.CboPapier.Name = "CboPapier"
        Me.CboPapier.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboPapier.Size = New System.Drawing.Size(153, 21)
        Me.CboPapier.TabIndex = 102
        '
        'RdbOrient0
        '
        Me.RdbOrient0.BackColor = System.Drawing.SystemColors.Control
        Me.RdbOrient0.Checked = True
        Me.RdbOrient0.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbOrient0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbOrient0.Location = New System.Drawing.Point(328, 48)
        Me.RdbOrient0.Name = "RdbOrient0"
        Me.RdbOrient0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbOrient0.Size = New System.Drawing.Size(89, 17)
        Me.RdbOrient0.TabIndex = 103
        Me.RdbOrient0.TabStop = True
        Me.RdbOrient0.UseVisualStyleBackColor = False
        '
        'RdbOrient1
        '
        Me.RdbOrient1.BackColor = System.Drawing.SystemColors.Control
        Me.RdbOrient1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbOrient1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbOrient1.Location = New System.Drawing.Point(472, 48)
        Me.RdbOrient1.Name = "RdbOrient1"
        Me.RdbOrient1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbOrient1.Size = New System.Drawing.Size(97, 17)
        Me.RdbOrient1.TabIndex = 104
        Me.RdbOrient1.TabStop = True
        Me.RdbOrient1.UseVisualStyleBackColor = False
        '
        'LblCB10
        '
        Me.LblCB10.BackColor = System.Drawing.Color.Transparent
        Me.LblCB10.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCB10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCB10.Location = New System.Drawing.Point(288, 184)
        Me.LblCB10.Name = "LblCB10"
        Me.LblCB10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCB10.Size = New System.Drawing.Size(266, 17)
        Me.LblCB10.TabIndex = 122
        Me.LblCB10.Text = "CB"
        Me.LblCB10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCB9
        '
        Me.LblCB9.BackColor = System.Drawing.Color.Transparent
        Me.LblCB9.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCB9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCB9.Location = New System.Drawing.Point(8, 184)
        Me.LblCB9.Name = "LblCB9"
        Me.LblCB9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCB9.Size = New System.Drawing.Size(241, 17)
        Me.LblCB9.TabIndex = 121
        Me.LblCB9.Text = "CB"
        Me.LblCB9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCB8
        '
        Me.LblCB8.BackColor = System.Drawing.Color.Transparent
        Me.LblCB8.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCB8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCB8.Location = New System.Drawing.Point(288, 152)
        Me.LblCB8.Name = "LblCB8"
        Me.LblCB8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCB8.Size = New System.Drawing.Size(266, 17)
        Me.LblCB8.TabIndex = 120
        Me.LblCB8.Text = "CB"
        Me.LblCB8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCB7
        '
        Me.LblCB7.BackColor = System.Drawing.Color.Transparent
        Me.LblCB7.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCB7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCB7.Location = New System.Drawing.Point(8, 152)
        Me.LblCB7.Name = "LblCB7"
        Me.LblCB7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCB7.Size = New System.Drawing.Size(241, 17)
        Me.LblCB7.TabIndex = 119
        Me.LblCB7.Text = "CB"
        Me.LblCB7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCB6
        '
        Me.LblCB6.BackColor = System.Drawing.Color.Transparent
        Me.LblCB6.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCB6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCB6.Location = New System.Drawing.Point(288, 120)
        Me.LblCB6.Name = "LblCB6"
        Me.LblCB6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCB6.Size = New System.Drawing.Size(266, 17)
        Me.LblCB6.TabIndex = 118
        Me.LblCB6.Text = "CB"
        Me.LblCB6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCB5
        '
        Me.LblCB5.BackColor = System.Drawing.Color.Transparent
        Me.LblCB5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCB5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCB5.Location = New System.Drawing.Point(8, 120)
        Me.LblCB5.Name = "LblCB5"
        Me.LblCB5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCB5.Size = New System.Drawing.Size(241, 17)
        Me.LblCB5.TabIndex = 117
        Me.LblCB5.Text = "CB"
        Me.LblCB5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCB4
        '
        Me.LblCB4.BackColor = System.Drawing.Color.Transparent
        Me.LblCB4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCB4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCB4.Location = New System.Drawing.Point(239, 80)
        Me.LblCB4.Name = "LblCB4"
        Me.LblCB4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCB4.Size = New System.Drawing.Size(210, 17)
        Me.LblCB4.TabIndex = 116
        Me.LblCB4.Text = "CB"
        Me.LblCB4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCB3
        '
        Me.LblCB3.BackColor = System.Drawing.Color.Transparent
        Me.LblCB3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCB3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCB3.Location = New System.Drawing.Point(8, 80)
        Me.LblCB3.Name = "LblCB3"
        Me.LblCB3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCB3.Size = New System.Drawing.Size(177, 17)
        Me.LblCB3.TabIndex = 115
        Me.LblCB3.Text = "CB"
        Me.LblCB3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCB2
        '
        Me.LblCB2.BackColor = System.Drawing.Color.Transparent
        Me.LblCB2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCB2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCB2.Location = New System.Drawing.Point(8, 48)
        Me.LblCB2.Name = "LblCB2"
        Me.LblCB2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCB2.Size = New System.Drawing.Size(113, 17)
        Me.LblCB2.TabIndex = 113
        Me.LblCB2.Text = "CB"
        Me.LblCB2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCB1
        '
        Me.LblCB1.BackColor = System.Drawing.Color.Transparent
        Me.LblCB1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCB1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCB1.Location = New System.Drawing.Point(304, 16)
        Me.LblCB1.Name = "LblCB1"
        Me.LblCB1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCB1.Size = New System.Drawing.Size(113, 17)
        Me.LblCB1.TabIndex = 99
        Me.LblCB1.Text = "CB"
        Me.LblCB1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblCB0
        '
        Me.LblCB0.BackColor = System.Drawing.Color.Transparent
        Me.LblCB0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCB0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCB0.Location = New System.Drawing.Point(8, 16)
        Me.LblCB0.Name = "LblCB0"
        Me.LblCB0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCB0.Size = New System.Drawing.Size(113, 17)
        Me.LblCB0.TabIndex = 98
        Me.LblCB0.Text = "CB"
        Me.LblCB0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ImgOrient0
        '
        Me.ImgOrient0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ImgOrient0.Image = CType(resources.GetObject("ImgOrient0.Image"), System.Drawing.Image)
        Me.ImgOrient0.Location = New System.Drawing.Point(296, 40)
        Me.ImgOrient0.Name = "ImgOrient0"
        Me.ImgOrient0.Size = New System.Drawing.Size(32, 32)
        Me.ImgOrient0.TabIndex = 123
        Me.ImgOrient0.TabStop = False
        '
        'ImgOrient1
        '
        Me.ImgOrient1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ImgOrient1.Image = CType(resources.GetObject("ImgOrient1.Image"), System.Drawing.Image)
        Me.ImgOrient1.Location = New System.Drawing.Point(432, 40)
        Me.ImgOrient1.Name = "ImgOrient1"
        Me.ImgOrient1.Size = New System.Drawing.Size(32, 32)
        Me.ImgOrient1.TabIndex = 124
        Me.ImgOrient1.TabStop = False
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.FraCB1)
        Me.TabPage6.Location = New System.Drawing.Point(4, 4)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(613, 216)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'FraCB1
        '
        Me.FraCB1.BackColor = System.Drawing.SystemColors.Control
        Me.FraCB1.Controls.Add(Me.RdbCodif1)
        Me.FraCB1.Controls.Add(Me.RdbCodif0)
        Me.FraCB1.Controls.Add(Me.TxtPosition5)
        Me.FraCB1.Controls.Add(Me.TxtPosition4)
        Me.FraCB1.Controls.Add(Me.TxtPosition3)
        Me.FraCB1.Controls.Add(Me.TxtPosition2)
        Me.FraCB1.Controls.Add(Me.TxtPosition1)
        Me.FraCB1.Controls.Add(Me.TxtPosition0)
        Me.FraCB1.Controls.Add(Me.ChkVoir5)
        Me.FraCB1.Controls.Add(Me.ChkVoir4)
        Me.FraCB1.Controls.Add(Me.ChkVoir3)
        Me.FraCB1.Controls.Add(Me.ChkVoir2)
        Me.FraCB1.Controls.Add(Me.ChkVoir1)
        Me.FraCB1.Controls.Add(Me.ChkVoir0)
        Me.FraCB1.Controls.Add(Me.TxtCB10)
        Me.FraCB1.Controls.Add(Me.LblPosition5)
        Me.FraCB1.Controls.Add(Me.LblPosition4)
        Me.FraCB1.Controls.Add(Me.LblPosition3)
        Me.FraCB1.Controls.Add(Me.LblPosition2)
        Me.FraCB1.Controls.Add(Me.LblPosition1)
        Me.FraCB1.Controls.Add(Me.LblPosition0)
        Me.FraCB1.Controls.Add(Me.LblCB11)
        Me.FraCB1.Enabled = False
        Me.FraCB1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraCB1.Location = New System.Drawing.Point(0, 1)
        Me.FraCB1.Name = "FraCB1"
        Me.FraCB1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraCB1.Size = New System.Drawing.Size(611, 212)
        Me.FraCB1.TabIndex = 94
        Me.FraCB1.TabStop = False
        '
        'RdbCodif1
        '
        Me.RdbCodif1.BackColor = System.Drawing.SystemColors.Control
        Me.RdbCodif1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbCodif1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbCodif1.Location = New System.Drawing.Point(400, 11)
        Me.RdbCodif1.Name = "RdbCodif1"
        Me.RdbCodif1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbCodif1.Size = New System.Drawing.Size(121, 21)
        Me.RdbCodif1.TabIndex = 152
        Me.RdbCodif1.TabStop = True
        Me.RdbCodif1.Text = "Option1"
        Me.RdbCodif1.UseVisualStyleBackColor = False
        '
        'RdbCodif0
        '
        Me.RdbCodif0.BackColor = System.Drawing.SystemColors.Control
        Me.RdbCodif0.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdbCodif0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdbCodif0.Location = New System.Drawing.Point(240, 11)
        Me.RdbCodif0.Name = "RdbCodif0"
        Me.RdbCodif0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdbCodif0.Size = New System.Drawing.Size(121, 21)
        Me.RdbCodif0.TabIndex = 151
        Me.RdbCodif0.TabStop = True
        Me.RdbCodif0.Text = "Option1"
        Me.RdbCodif0.UseVisualStyleBackColor = False
        '
        'TxtPosition5
        '
        Me.TxtPosition5.AcceptsReturn = True
        Me.TxtPosition5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPosition5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPosition5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPosition5.Location = New System.Drawing.Point(436, 165)
        Me.TxtPosition5.MaxLength = 0
        Me.TxtPosition5.Name = "TxtPosition5"
        Me.TxtPosition5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPosition5.Size = New System.Drawing.Size(33, 20)
        Me.TxtPosition5.TabIndex = 144
        '
        'TxtPosition4
        '
        Me.TxtPosition4.AcceptsReturn = True
        Me.TxtPosition4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPosition4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPosition4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPosition4.Location = New System.Drawing.Point(436, 141)
        Me.TxtPosition4.MaxLength = 0
        Me.TxtPosition4.Name = "TxtPosition4"
        Me.TxtPosition4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPosition4.Size = New System.Drawing.Size(33, 20)
        Me.TxtPosition4.TabIndex = 143
        '
        'TxtPosition3
        '
        Me.TxtPosition3.AcceptsReturn = True
        Me.TxtPosition3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPosition3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPosition3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPosition3.Location = New System.Drawing.Point(436, 117)
        Me.TxtPosition3.MaxLength = 0
        Me.TxtPosition3.Name = "TxtPosition3"
        Me.TxtPosition3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPosition3.Size = New System.Drawing.Size(33, 20)
        Me.TxtPosition3.TabIndex = 142
        '
        'TxtPosition2
        '
        Me.TxtPosition2.AcceptsReturn = True
        Me.TxtPosition2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPosition2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPosition2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPosition2.Location = New System.Drawing.Point(436, 93)
        Me.TxtPosition2.MaxLength = 0
        Me.TxtPosition2.Name = "TxtPosition2"
        Me.TxtPosition2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPosition2.Size = New System.Drawing.Size(33, 20)
        Me.TxtPosition2.TabIndex = 141
        '
        'TxtPosition1
        '
        Me.TxtPosition1.AcceptsReturn = True
        Me.TxtPosition1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPosition1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPosition1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPosition1.Location = New System.Drawing.Point(436, 69)
        Me.TxtPosition1.MaxLength = 0
        Me.TxtPosition1.Name = "TxtPosition1"
        Me.TxtPosition1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPosition1.Size = New System.Drawing.Size(33, 20)
        Me.TxtPosition1.TabIndex = 140
        '
        'TxtPosition0
        '
        Me.TxtPosition0.AcceptsReturn = True
        Me.TxtPosition0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPosition0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPosition0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPosition0.Location = New System.Drawing.Point(436, 45)
        Me.TxtPosition0.MaxLength = 0
        Me.TxtPosition0.Name = "TxtPosition0"
        Me.TxtPosition0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPosition0.Size = New System.Drawing.Size(33, 20)
        Me.TxtPosition0.TabIndex = 139
        '
        'ChkVoir5
        '
        Me.ChkVoir5.BackColor = System.Drawing.SystemColors.Control
        Me.ChkVoir5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkVoir5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkVoir5.Location = New System.Drawing.Point(12, 165)
        Me.ChkVoir5.Name = "ChkVoir5"
        Me.ChkVoir5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkVoir5.Size = New System.Drawing.Size(305, 17)
        Me.ChkVoir5.TabIndex = 130
        Me.ChkVoir5.Text = "Check1"
        Me.ChkVoir5.UseVisualStyleBackColor = False
        '
        'ChkVoir4
        '
        Me.ChkVoir4.BackColor = System.Drawing.SystemColors.Control
        Me.ChkVoir4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkVoir4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkVoir4.Location = New System.Drawing.Point(12, 141)
        Me.ChkVoir4.Name = "ChkVoir4"
        Me.ChkVoir4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkVoir4.Size = New System.Drawing.Size(305, 17)
        Me.ChkVoir4.TabIndex = 129
        Me.ChkVoir4.Text = "Check1"
        Me.ChkVoir4.UseVisualStyleBackColor = False
        '
        'ChkVoir3
        '
        Me.ChkVoir3.BackColor = System.Drawing.SystemColors.Control
        Me.ChkVoir3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkVoir3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkVoir3.Location = New System.Drawing.Point(12, 117)
        Me.ChkVoir3.Name = "ChkVoir3"
        Me.ChkVoir3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkVoir3.Size = New System.Drawing.Size(305, 17)
        Me.ChkVoir3.TabIndex = 128
        Me.ChkVoir3.Text = "Check1"
        Me.ChkVoir3.UseVisualStyleBackColor = False
        '
        'ChkVoir2
        '
        Me.ChkVoir2.BackColor = System.Drawing.SystemColors.Control
        Me.ChkVoir2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkVoir2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkVoir2.Location = New System.Drawing.Point(12, 93)
        Me.ChkVoir2.Name = "ChkVoir2"
        Me.ChkVoir2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkVoir2.Size = New System.Drawing.Size(305, 17)
        Me.ChkVoir2.TabIndex = 127
        Me.ChkVoir2.Text = "Check1"
        Me.ChkVoir2.UseVisualStyleBackColor = False
        '
        'ChkVoir1
        '
        Me.ChkVoir1.BackColor = System.Drawing.SystemColors.Control
        Me.ChkVoir1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkVoir1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkVoir1.Location = New System.Drawing.Point(12, 69)
        Me.ChkVoir1.Name = "ChkVoir1"
        Me.ChkVoir1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkVoir1.Size = New System.Drawing.Size(305, 17)
        Me.ChkVoir1.TabIndex = 126
        Me.ChkVoir1.Text = "Check1"
        Me.ChkVoir1.UseVisualStyleBackColor = False
        '
        'ChkVoir0
        '
        Me.ChkVoir0.BackColor = System.Drawing.SystemColors.Control
        Me.ChkVoir0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkVoir0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkVoir0.Location = New System.Drawing.Point(12, 45)
        Me.ChkVoir0.Name = "ChkVoir0"
        Me.ChkVoir0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkVoir0.Size = New System.Drawing.Size(305, 17)
        Me.ChkVoir0.TabIndex = 125
        Me.ChkVoir0.Text = "Check1"
        Me.ChkVoir0.UseVisualStyleBackColor = False
        '
        'TxtCB10
        '
        Me.TxtCB10.AcceptsReturn = True
        Me.TxtCB10.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCB10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCB10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCB10.Location = New System.Drawing.Point(176, 11)
        Me.TxtCB10.MaxLength = 0
        Me.TxtCB10.Name = "TxtCB10"
        Me.TxtCB10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCB10.Size = New System.Drawing.Size(33, 20)
        Me.TxtCB10.TabIndex = 123
        '
        'LblPosition5
        '
        Me.LblPosition5.BackColor = System.Drawing.SystemColors.Control
        Me.LblPosition5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPosition5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPosition5.Location = New System.Drawing.Point(332, 165)
        Me.LblPosition5.Name = "LblPosition5"
        Me.LblPosition5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPosition5.Size = New System.Drawing.Size(89, 17)
        Me.LblPosition5.TabIndex = 137
        Me.LblPosition5.Text = "P"
        '
        'LblPosition4
        '
        Me.LblPosition4.BackColor = System.Drawing.SystemColors.Control
        Me.LblPosition4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPosition4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPosition4.Location = New System.Drawing.Point(332, 141)
        Me.LblPosition4.Name = "LblPosition4"
        Me.LblPosition4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPosition4.Size = New System.Drawing.Size(89, 17)
        Me.LblPosition4.TabIndex = 136
        Me.LblPosition4.Text = "P"
        '
        'LblPosition3
        '
        Me.LblPosition3.BackColor = System.Drawing.SystemColors.Control
        Me.LblPosition3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPosition3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPosition3.Location = New System.Drawing.Point(332, 117)
        Me.LblPosition3.Name = "LblPosition3"
        Me.LblPosition3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPosition3.Size = New System.Drawing.Size(89, 17)
        Me.LblPosition3.TabIndex = 135
        Me.LblPosition3.Text = "P"
        '
        'LblPosition2
        '
        Me.LblPosition2.BackColor = System.Drawing.SystemColors.Control
        Me.LblPosition2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPosition2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPosition2.Location = New System.Drawing.Point(332, 93)
        Me.LblPosition2.Name = "LblPosition2"
        Me.LblPosition2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPosition2.Size = New System.Drawing.Size(89, 17)
        Me.LblPosition2.TabIndex = 134
        Me.LblPosition2.Text = "P"
        '
        'LblPosition1
        '
        Me.LblPosition1.BackColor = System.Drawing.SystemColors.Control
        Me.LblPosition1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPosition1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPosition1.Location = New System.Drawing.Point(332, 69)
        Me.LblPosition1.Name = "LblPosition1"
        Me.LblPosition1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPosition1.Size = New System.Drawing.Size(89, 17)
        Me.LblPosition1.TabIndex = 133
        Me.LblPosition1.Text = "P"
        '
        'LblPosition0
        '
        Me.LblPosition0.BackColor = System.Drawing.SystemColors.Control
        Me.LblPosition0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPosition0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPosition0.Location = New System.Drawing.Point(332, 45)
        Me.LblPosition0.Name = "LblPosition0"
        Me.LblPosition0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPosition0.Size = New System.Drawing.Size(89, 17)
        Me.LblPosition0.TabIndex = 132
        Me.LblPosition0.Text = "P"
        '
        'LblCB11
        '
        Me.LblCB11.BackColor = System.Drawing.Color.Transparent
        Me.LblCB11.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCB11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCB11.Location = New System.Drawing.Point(17, 11)
        Me.LblCB11.Name = "LblCB11"
        Me.LblCB11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCB11.Size = New System.Drawing.Size(153, 17)
        Me.LblCB11.TabIndex = 124
        Me.LblCB11.Text = "CB"
        Me.LblCB11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LstvCB
        '
        Me.LstvCB.BackColor = System.Drawing.SystemColors.Window
        Me.LstvCB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstvCB.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._LstvCB_ColumnHeader_1})
        Me.LstvCB.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstvCB.FullRowSelect = True
        Me.LstvCB.HideSelection = False
        Me.LstvCB.Location = New System.Drawing.Point(0, 46)
        Me.LstvCB.Name = "LstvCB"
        Me.LstvCB.Size = New System.Drawing.Size(138, 312)
        Me.LstvCB.TabIndex = 133
        Me.LstvCB.UseCompatibleStateImageBehavior = False
        Me.LstvCB.View = System.Windows.Forms.View.Details
        '
        '_LstvCB_ColumnHeader_1
        '
        Me._LstvCB_ColumnHeader_1.Width = 236
        '
        'FrmModCB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(778, 360)
        Me.ControlBox = False
        Me.Controls.Add(Me.LstvCB)
        Me.Controls.Add(Me.FraMenu6)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.TlbCB)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmModCB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TlbCB.ResumeLayout(False)
        Me.TlbCB.PerformLayout()
        Me.FraMenu6.ResumeLayout(False)
        Me.TbsCB.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.FraCB0.ResumeLayout(False)
        Me.FraCB0.PerformLayout()
        CType(Me.ImgOrient0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgOrient1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.FraCB1.ResumeLayout(False)
        Me.FraCB1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents TlbCB As System.Windows.Forms.ToolStrip
    Public WithEvents TlbCB_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents sep1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents TlbCB_Button2 As System.Windows.Forms.ToolStripButton
    Public WithEvents CmdVA1 As System.Windows.Forms.Button
    Public WithEvents CmdVA0 As System.Windows.Forms.Button
    Public WithEvents ComDialogOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents sep2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TlbCB_Button3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents sep3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TlbCB_Button4 As System.Windows.Forms.ToolStripButton
    Public WithEvents ImlModImp As System.Windows.Forms.ImageList
    Public WithEvents FraMenu6 As System.Windows.Forms.GroupBox
    Friend WithEvents TbsCB As System.Windows.Forms.TabControl
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Public WithEvents FraCB0 As System.Windows.Forms.GroupBox
    Public WithEvents TxtCB9 As System.Windows.Forms.TextBox
    Public WithEvents TxtCB8 As System.Windows.Forms.TextBox
    Public WithEvents TxtCB7 As System.Windows.Forms.TextBox
    Public WithEvents TxtCB6 As System.Windows.Forms.TextBox
    Public WithEvents TxtCB5 As System.Windows.Forms.TextBox
    Public WithEvents TxtCB4 As System.Windows.Forms.TextBox
    Public WithEvents TxtCB3 As System.Windows.Forms.TextBox
    Public WithEvents TxtCB2 As System.Windows.Forms.TextBox
    Public WithEvents TxtCB1 As System.Windows.Forms.TextBox
    Public WithEvents TxtCB0 As System.Windows.Forms.TextBox
    Public WithEvents CboPapier As System.Windows.Forms.ComboBox
    Public WithEvents RdbOrient0 As System.Windows.Forms.RadioButton
    Public WithEvents RdbOrient1 As System.Windows.Forms.RadioButton
    Public WithEvents LblCB10 As System.Windows.Forms.Label
    Public WithEvents LblCB9 As System.Windows.Forms.Label
    Public WithEvents LblCB8 As System.Windows.Forms.Label
    Public WithEvents LblCB7 As System.Windows.Forms.Label
    Public WithEvents LblCB6 As System.Windows.Forms.Label
    Public WithEvents LblCB5 As System.Windows.Forms.Label
    Public WithEvents LblCB4 As System.Windows.Forms.Label
    Public WithEvents LblCB3 As System.Windows.Forms.Label
    Public WithEvents LblCB2 As System.Windows.Forms.Label
    Public WithEvents LblCB1 As System.Windows.Forms.Label
    Public WithEvents LblCB0 As System.Windows.Forms.Label
    Public WithEvents ImgOrient0 As System.Windows.Forms.PictureBox
    Public WithEvents ImgOrient1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Public WithEvents FraCB1 As System.Windows.Forms.GroupBox
    Public WithEvents RdbCodif1 As System.Windows.Forms.RadioButton
    Public WithEvents RdbCodif0 As System.Windows.Forms.RadioButton
    Public WithEvents TxtPosition5 As System.Windows.Forms.TextBox
    Public WithEvents TxtPosition4 As System.Windows.Forms.TextBox
    Public WithEvents TxtPosition3 As System.Windows.Forms.TextBox
    Public WithEvents TxtPosition2 As System.Windows.Forms.TextBox
    Public WithEvents TxtPosition1 As System.Windows.Forms.TextBox
    Public WithEvents TxtPosition0 As System.Windows.Forms.TextBox
    Public WithEvents ChkVoir5 As System.Windows.Forms.CheckBox
    Public WithEvents ChkVoir4 As System.Windows.Forms.CheckBox
    Public WithEvents ChkVoir3 As System.Windows.Forms.CheckBox
    Public WithEvents ChkVoir2 As System.Windows.Forms.CheckBox
    Public WithEvents ChkVoir1 As System.Windows.Forms.CheckBox
    Public WithEvents ChkVoir0 As System.Windows.Forms.CheckBox
    Public WithEvents TxtCB10 As System.Windows.Forms.TextBox
    Public WithEvents LblPosition5 As System.Windows.Forms.Label
    Public WithEvents LblPosition4 As System.Windows.Forms.Label
    Public WithEvents LblPosition3 As System.Windows.Forms.Label
    Public WithEvents LblPosition2 As System.Windows.Forms.Label
    Public WithEvents LblPosition1 As System.Windows.Forms.Label
    Public WithEvents LblPosition0 As System.Windows.Forms.Label
    Public WithEvents LblCB11 As System.Windows.Forms.Label
    Public WithEvents LstvCB As System.Windows.Forms.ListView
    Public WithEvents _LstvCB_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents sep4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TlbCB_Button5 As System.Windows.Forms.ToolStripButton
End Class
