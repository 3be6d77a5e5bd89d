<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConfigMail
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TlbDElem = New System.Windows.Forms.ToolStrip()
        Me._TlbDElem_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbDElem_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbDElem_Button3 = New System.Windows.Forms.ToolStripButton()
        Me.CmdVA1 = New System.Windows.Forms.Button()
        Me.CmdVA0 = New System.Windows.Forms.Button()
        Me.ComDialogOpen = New System.Windows.Forms.OpenFileDialog()
        Me.FraMenu0 = New System.Windows.Forms.GroupBox()
        Me.RdbMethMess3 = New System.Windows.Forms.RadioButton()
        Me.FraMethMess1 = New System.Windows.Forms.GroupBox()
        Me.TxtEmail11 = New System.Windows.Forms.TextBox()
        Me.LblEmail11 = New System.Windows.Forms.Label()
        Me.TxtEmail10 = New System.Windows.Forms.TextBox()
        Me.TxtEmail9 = New System.Windows.Forms.TextBox()
        Me.TxtEmail8 = New System.Windows.Forms.TextBox()
        Me.TxtEmail7 = New System.Windows.Forms.TextBox()
        Me.TxtEmail6 = New System.Windows.Forms.TextBox()
        Me.TxtEmail5 = New System.Windows.Forms.TextBox()
        Me.LblEmail10 = New System.Windows.Forms.Label()
        Me.LblEmail9 = New System.Windows.Forms.Label()
        Me.LblEmail8 = New System.Windows.Forms.Label()
        Me.LblEmail7 = New System.Windows.Forms.Label()
        Me.LblEmail6 = New System.Windows.Forms.Label()
        Me.LblEmail5 = New System.Windows.Forms.Label()
        Me.TxtEmail4 = New System.Windows.Forms.TextBox()
        Me.LblEmail4 = New System.Windows.Forms.Label()
        Me.FraMethMess0 = New System.Windows.Forms.GroupBox()
        Me.TxtEmail3 = New System.Windows.Forms.TextBox()
        Me.LblEmail3 = New System.Windows.Forms.Label()
        Me.ChkAuth = New System.Windows.Forms.CheckBox()
        Me.TxtEmail2 = New System.Windows.Forms.TextBox()
        Me.LblEmail2 = New System.Windows.Forms.Label()
        Me.TxtEmail1 = New System.Windows.Forms.TextBox()
        Me.TxtEmail0 = New System.Windows.Forms.TextBox()
        Me.LblEmail1 = New System.Windows.Forms.Label()
        Me.LblEmail0 = New System.Windows.Forms.Label()
        Me.RdbMethMess2 = New System.Windows.Forms.RadioButton()
        Me.RdbMethMess1 = New System.Windows.Forms.RadioButton()
        Me.RdbMethMess0 = New System.Windows.Forms.RadioButton()
        Me.TlbDElem.SuspendLayout()
        Me.FraMenu0.SuspendLayout()
        Me.FraMethMess1.SuspendLayout()
        Me.FraMethMess0.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlbDElem
        '
        Me.TlbDElem.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbDElem.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbDElem_Button1, Me._TlbDElem_Button2, Me._TlbDElem_Button3})
        Me.TlbDElem.Location = New System.Drawing.Point(0, 0)
        Me.TlbDElem.Name = "TlbDElem"
        Me.TlbDElem.Size = New System.Drawing.Size(764, 25)
        Me.TlbDElem.TabIndex = 129
        '
        '_TlbDElem_Button1
        '
        Me._TlbDElem_Button1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._TlbDElem_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbDElem_Button1.Name = "_TlbDElem_Button1"
        Me._TlbDElem_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbDElem_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbDElem_Button2
        '
        Me._TlbDElem_Button2.Name = "_TlbDElem_Button2"
        Me._TlbDElem_Button2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbDElem_Button3
        '
        Me._TlbDElem_Button3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._TlbDElem_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbDElem_Button3.Name = "_TlbDElem_Button3"
        Me._TlbDElem_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbDElem_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(401, 369)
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
        Me.CmdVA0.Location = New System.Drawing.Point(312, 369)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 130
        Me.CmdVA0.UseVisualStyleBackColor = False
        Me.CmdVA0.Visible = False
        '
        'FraMenu0
        '
        Me.FraMenu0.BackColor = System.Drawing.SystemColors.Control
        Me.FraMenu0.Controls.Add(Me.RdbMethMess3)
        Me.FraMenu0.Controls.Add(Me.FraMethMess1)
        Me.FraMenu0.Controls.Add(Me.FraMethMess0)
        Me.FraMenu0.Controls.Add(Me.RdbMethMess2)
        Me.FraMenu0.Controls.Add(Me.RdbMethMess1)
        Me.FraMenu0.Controls.Add(Me.RdbMethMess0)
        Me.FraMenu0.Enabled = False
        Me.FraMenu0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraMenu0.Location = New System.Drawing.Point(12, 51)
        Me.FraMenu0.Name = "FraMenu0"
        Me.FraMenu0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraMenu0.Size = New System.Drawing.Size(747, 312)
        Me.FraMenu0.TabIndex = 132
        Me.FraMenu0.TabStop = False
        '
        'RdbMethMess3
        '
        Me.RdbMethMess3.AutoSize = True
        Me.RdbMethMess3.Location = New System.Drawing.Point(524, 19)
        Me.RdbMethMess3.Name = "RdbMethMess3"
        Me.RdbMethMess3.Size = New System.Drawing.Size(90, 17)
        Me.RdbMethMess3.TabIndex = 184
        Me.RdbMethMess3.Text = "RadioButton1"
        Me.RdbMethMess3.UseVisualStyleBackColor = True
        '
        'FraMethMess1
        '
        Me.FraMethMess1.Controls.Add(Me.TxtEmail11)
        Me.FraMethMess1.Controls.Add(Me.LblEmail11)
        Me.FraMethMess1.Controls.Add(Me.TxtEmail10)
        Me.FraMethMess1.Controls.Add(Me.TxtEmail9)
        Me.FraMethMess1.Controls.Add(Me.TxtEmail8)
        Me.FraMethMess1.Controls.Add(Me.TxtEmail7)
        Me.FraMethMess1.Controls.Add(Me.TxtEmail6)
        Me.FraMethMess1.Controls.Add(Me.TxtEmail5)
        Me.FraMethMess1.Controls.Add(Me.LblEmail10)
        Me.FraMethMess1.Controls.Add(Me.LblEmail9)
        Me.FraMethMess1.Controls.Add(Me.LblEmail8)
        Me.FraMethMess1.Controls.Add(Me.LblEmail7)
        Me.FraMethMess1.Controls.Add(Me.LblEmail6)
        Me.FraMethMess1.Controls.Add(Me.LblEmail5)
        Me.FraMethMess1.Controls.Add(Me.TxtEmail4)
        Me.FraMethMess1.Controls.Add(Me.LblEmail4)
        Me.FraMethMess1.Location = New System.Drawing.Point(8, 43)
        Me.FraMethMess1.Name = "FraMethMess1"
        Me.FraMethMess1.Size = New System.Drawing.Size(731, 259)
        Me.FraMethMess1.TabIndex = 183
        Me.FraMethMess1.TabStop = False
        Me.FraMethMess1.Visible = False
        '
        'TxtEmail11
        '
        Me.TxtEmail11.AcceptsReturn = True
        Me.TxtEmail11.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEmail11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEmail11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEmail11.Location = New System.Drawing.Point(178, 222)
        Me.TxtEmail11.MaxLength = 3
        Me.TxtEmail11.Name = "TxtEmail11"
        Me.TxtEmail11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEmail11.Size = New System.Drawing.Size(35, 20)
        Me.TxtEmail11.TabIndex = 195
        '
        'LblEmail11
        '
        Me.LblEmail11.BackColor = System.Drawing.SystemColors.Menu
        Me.LblEmail11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEmail11.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEmail11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEmail11.Location = New System.Drawing.Point(10, 223)
        Me.LblEmail11.Name = "LblEmail11"
        Me.LblEmail11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEmail11.Size = New System.Drawing.Size(161, 17)
        Me.LblEmail11.TabIndex = 195
        Me.LblEmail11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtEmail10
        '
        Me.TxtEmail10.AcceptsReturn = True
        Me.TxtEmail10.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEmail10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEmail10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEmail10.Location = New System.Drawing.Point(178, 194)
        Me.TxtEmail10.MaxLength = 20
        Me.TxtEmail10.Name = "TxtEmail10"
        Me.TxtEmail10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEmail10.Size = New System.Drawing.Size(315, 20)
        Me.TxtEmail10.TabIndex = 194
        '
        'TxtEmail9
        '
        Me.TxtEmail9.AcceptsReturn = True
        Me.TxtEmail9.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEmail9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEmail9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEmail9.Location = New System.Drawing.Point(178, 165)
        Me.TxtEmail9.MaxLength = 50
        Me.TxtEmail9.Name = "TxtEmail9"
        Me.TxtEmail9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEmail9.Size = New System.Drawing.Size(445, 20)
        Me.TxtEmail9.TabIndex = 193
        '
        'TxtEmail8
        '
        Me.TxtEmail8.AcceptsReturn = True
        Me.TxtEmail8.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEmail8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEmail8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEmail8.Location = New System.Drawing.Point(178, 136)
        Me.TxtEmail8.MaxLength = 50
        Me.TxtEmail8.Name = "TxtEmail8"
        Me.TxtEmail8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEmail8.Size = New System.Drawing.Size(445, 20)
        Me.TxtEmail8.TabIndex = 192
        '
        'TxtEmail7
        '
        Me.TxtEmail7.AcceptsReturn = True
        Me.TxtEmail7.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEmail7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEmail7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEmail7.Location = New System.Drawing.Point(178, 106)
        Me.TxtEmail7.MaxLength = 50
        Me.TxtEmail7.Name = "TxtEmail7"
        Me.TxtEmail7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEmail7.Size = New System.Drawing.Size(445, 20)
        Me.TxtEmail7.TabIndex = 191
        '
        'TxtEmail6
        '
        Me.TxtEmail6.AcceptsReturn = True
        Me.TxtEmail6.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEmail6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEmail6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEmail6.Location = New System.Drawing.Point(178, 78)
        Me.TxtEmail6.MaxLength = 50
        Me.TxtEmail6.Name = "TxtEmail6"
        Me.TxtEmail6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEmail6.Size = New System.Drawing.Size(445, 20)
        Me.TxtEmail6.TabIndex = 190
        '
        'TxtEmail5
        '
        Me.TxtEmail5.AcceptsReturn = True
        Me.TxtEmail5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEmail5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEmail5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEmail5.Location = New System.Drawing.Point(178, 48)
        Me.TxtEmail5.MaxLength = 50
        Me.TxtEmail5.Name = "TxtEmail5"
        Me.TxtEmail5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEmail5.Size = New System.Drawing.Size(445, 20)
        Me.TxtEmail5.TabIndex = 189
        '
        'LblEmail10
        '
        Me.LblEmail10.BackColor = System.Drawing.SystemColors.Menu
        Me.LblEmail10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEmail10.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEmail10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEmail10.Location = New System.Drawing.Point(10, 194)
        Me.LblEmail10.Name = "LblEmail10"
        Me.LblEmail10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEmail10.Size = New System.Drawing.Size(161, 17)
        Me.LblEmail10.TabIndex = 188
        Me.LblEmail10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblEmail9
        '
        Me.LblEmail9.BackColor = System.Drawing.SystemColors.Menu
        Me.LblEmail9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEmail9.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEmail9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEmail9.Location = New System.Drawing.Point(10, 165)
        Me.LblEmail9.Name = "LblEmail9"
        Me.LblEmail9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEmail9.Size = New System.Drawing.Size(161, 17)
        Me.LblEmail9.TabIndex = 187
        Me.LblEmail9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblEmail8
        '
        Me.LblEmail8.BackColor = System.Drawing.SystemColors.Menu
        Me.LblEmail8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEmail8.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEmail8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEmail8.Location = New System.Drawing.Point(10, 136)
        Me.LblEmail8.Name = "LblEmail8"
        Me.LblEmail8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEmail8.Size = New System.Drawing.Size(161, 17)
        Me.LblEmail8.TabIndex = 186
        Me.LblEmail8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblEmail7
        '
        Me.LblEmail7.BackColor = System.Drawing.SystemColors.Menu
        Me.LblEmail7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEmail7.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEmail7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEmail7.Location = New System.Drawing.Point(10, 107)
        Me.LblEmail7.Name = "LblEmail7"
        Me.LblEmail7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEmail7.Size = New System.Drawing.Size(161, 17)
        Me.LblEmail7.TabIndex = 185
        Me.LblEmail7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblEmail6
        '
        Me.LblEmail6.BackColor = System.Drawing.SystemColors.Menu
        Me.LblEmail6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEmail6.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEmail6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEmail6.Location = New System.Drawing.Point(10, 78)
        Me.LblEmail6.Name = "LblEmail6"
        Me.LblEmail6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEmail6.Size = New System.Drawing.Size(161, 17)
        Me.LblEmail6.TabIndex = 184
        Me.LblEmail6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblEmail5
        '
        Me.LblEmail5.BackColor = System.Drawing.SystemColors.Menu
        Me.LblEmail5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEmail5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEmail5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEmail5.Location = New System.Drawing.Point(10, 49)
        Me.LblEmail5.Name = "LblEmail5"
        Me.LblEmail5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEmail5.Size = New System.Drawing.Size(161, 17)
        Me.LblEmail5.TabIndex = 183
        Me.LblEmail5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtEmail4
        '
        Me.TxtEmail4.AcceptsReturn = True
        Me.TxtEmail4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEmail4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEmail4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEmail4.Location = New System.Drawing.Point(178, 20)
        Me.TxtEmail4.MaxLength = 255
        Me.TxtEmail4.Name = "TxtEmail4"
        Me.TxtEmail4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEmail4.Size = New System.Drawing.Size(539, 20)
        Me.TxtEmail4.TabIndex = 181
        '
        'LblEmail4
        '
        Me.LblEmail4.BackColor = System.Drawing.SystemColors.Menu
        Me.LblEmail4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEmail4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEmail4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEmail4.Location = New System.Drawing.Point(10, 20)
        Me.LblEmail4.Name = "LblEmail4"
        Me.LblEmail4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEmail4.Size = New System.Drawing.Size(161, 17)
        Me.LblEmail4.TabIndex = 182
        Me.LblEmail4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FraMethMess0
        '
        Me.FraMethMess0.Controls.Add(Me.TxtEmail3)
        Me.FraMethMess0.Controls.Add(Me.LblEmail3)
        Me.FraMethMess0.Controls.Add(Me.ChkAuth)
        Me.FraMethMess0.Controls.Add(Me.TxtEmail2)
        Me.FraMethMess0.Controls.Add(Me.LblEmail2)
        Me.FraMethMess0.Controls.Add(Me.TxtEmail1)
        Me.FraMethMess0.Controls.Add(Me.TxtEmail0)
        Me.FraMethMess0.Controls.Add(Me.LblEmail1)
        Me.FraMethMess0.Controls.Add(Me.LblEmail0)
        Me.FraMethMess0.Location = New System.Drawing.Point(10, 47)
        Me.FraMethMess0.Name = "FraMethMess0"
        Me.FraMethMess0.Size = New System.Drawing.Size(514, 158)
        Me.FraMethMess0.TabIndex = 182
        Me.FraMethMess0.TabStop = False
        '
        'TxtEmail3
        '
        Me.TxtEmail3.AcceptsReturn = True
        Me.TxtEmail3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEmail3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEmail3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEmail3.Location = New System.Drawing.Point(181, 123)
        Me.TxtEmail3.MaxLength = 120
        Me.TxtEmail3.Name = "TxtEmail3"
        Me.TxtEmail3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEmail3.Size = New System.Drawing.Size(58, 20)
        Me.TxtEmail3.TabIndex = 186
        '
        'LblEmail3
        '
        Me.LblEmail3.BackColor = System.Drawing.SystemColors.Menu
        Me.LblEmail3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEmail3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEmail3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEmail3.Location = New System.Drawing.Point(14, 123)
        Me.LblEmail3.Name = "LblEmail3"
        Me.LblEmail3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEmail3.Size = New System.Drawing.Size(161, 17)
        Me.LblEmail3.TabIndex = 187
        Me.LblEmail3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ChkAuth
        '
        Me.ChkAuth.AutoSize = True
        Me.ChkAuth.Location = New System.Drawing.Point(13, 43)
        Me.ChkAuth.Name = "ChkAuth"
        Me.ChkAuth.Size = New System.Drawing.Size(81, 17)
        Me.ChkAuth.TabIndex = 185
        Me.ChkAuth.Text = "CheckBox1"
        Me.ChkAuth.UseVisualStyleBackColor = True
        '
        'TxtEmail2
        '
        Me.TxtEmail2.AcceptsReturn = True
        Me.TxtEmail2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEmail2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEmail2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEmail2.Location = New System.Drawing.Point(179, 89)
        Me.TxtEmail2.MaxLength = 120
        Me.TxtEmail2.Name = "TxtEmail2"
        Me.TxtEmail2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEmail2.Size = New System.Drawing.Size(210, 20)
        Me.TxtEmail2.TabIndex = 184
        '
        'LblEmail2
        '
        Me.LblEmail2.BackColor = System.Drawing.SystemColors.Menu
        Me.LblEmail2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEmail2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEmail2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEmail2.Location = New System.Drawing.Point(37, 89)
        Me.LblEmail2.Name = "LblEmail2"
        Me.LblEmail2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEmail2.Size = New System.Drawing.Size(136, 17)
        Me.LblEmail2.TabIndex = 183
        Me.LblEmail2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtEmail1
        '
        Me.TxtEmail1.AcceptsReturn = True
        Me.TxtEmail1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEmail1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEmail1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEmail1.Location = New System.Drawing.Point(179, 67)
        Me.TxtEmail1.MaxLength = 120
        Me.TxtEmail1.Name = "TxtEmail1"
        Me.TxtEmail1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEmail1.Size = New System.Drawing.Size(210, 20)
        Me.TxtEmail1.TabIndex = 182
        '
        'TxtEmail0
        '
        Me.TxtEmail0.AcceptsReturn = True
        Me.TxtEmail0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEmail0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEmail0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEmail0.Location = New System.Drawing.Point(180, 18)
        Me.TxtEmail0.MaxLength = 50
        Me.TxtEmail0.Name = "TxtEmail0"
        Me.TxtEmail0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEmail0.Size = New System.Drawing.Size(315, 20)
        Me.TxtEmail0.TabIndex = 179
        '
        'LblEmail1
        '
        Me.LblEmail1.BackColor = System.Drawing.SystemColors.Menu
        Me.LblEmail1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEmail1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEmail1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEmail1.Location = New System.Drawing.Point(37, 67)
        Me.LblEmail1.Name = "LblEmail1"
        Me.LblEmail1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEmail1.Size = New System.Drawing.Size(136, 17)
        Me.LblEmail1.TabIndex = 181
        Me.LblEmail1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblEmail0
        '
        Me.LblEmail0.BackColor = System.Drawing.SystemColors.Menu
        Me.LblEmail0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblEmail0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblEmail0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblEmail0.Location = New System.Drawing.Point(12, 18)
        Me.LblEmail0.Name = "LblEmail0"
        Me.LblEmail0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblEmail0.Size = New System.Drawing.Size(161, 17)
        Me.LblEmail0.TabIndex = 180
        Me.LblEmail0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'RdbMethMess2
        '
        Me.RdbMethMess2.AutoSize = True
        Me.RdbMethMess2.Location = New System.Drawing.Point(331, 20)
        Me.RdbMethMess2.Name = "RdbMethMess2"
        Me.RdbMethMess2.Size = New System.Drawing.Size(90, 17)
        Me.RdbMethMess2.TabIndex = 181
        Me.RdbMethMess2.Text = "RadioButton1"
        Me.RdbMethMess2.UseVisualStyleBackColor = True
        '
        'RdbMethMess1
        '
        Me.RdbMethMess1.AutoSize = True
        Me.RdbMethMess1.Location = New System.Drawing.Point(176, 20)
        Me.RdbMethMess1.Name = "RdbMethMess1"
        Me.RdbMethMess1.Size = New System.Drawing.Size(90, 17)
        Me.RdbMethMess1.TabIndex = 180
        Me.RdbMethMess1.Text = "RadioButton1"
        Me.RdbMethMess1.UseVisualStyleBackColor = True
        '
        'RdbMethMess0
        '
        Me.RdbMethMess0.AutoSize = True
        Me.RdbMethMess0.Checked = True
        Me.RdbMethMess0.Location = New System.Drawing.Point(16, 20)
        Me.RdbMethMess0.Name = "RdbMethMess0"
        Me.RdbMethMess0.Size = New System.Drawing.Size(90, 17)
        Me.RdbMethMess0.TabIndex = 179
        Me.RdbMethMess0.TabStop = True
        Me.RdbMethMess0.Text = "RadioButton1"
        Me.RdbMethMess0.UseVisualStyleBackColor = True
        '
        'FrmConfigMail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(764, 415)
        Me.ControlBox = False
        Me.Controls.Add(Me.FraMenu0)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.TlbDElem)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmConfigMail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TlbDElem.ResumeLayout(False)
        Me.TlbDElem.PerformLayout()
        Me.FraMenu0.ResumeLayout(False)
        Me.FraMenu0.PerformLayout()
        Me.FraMethMess1.ResumeLayout(False)
        Me.FraMethMess1.PerformLayout()
        Me.FraMethMess0.ResumeLayout(False)
        Me.FraMethMess0.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents TlbDElem As ToolStrip
    Public WithEvents _TlbDElem_Button1 As ToolStripButton
    Public WithEvents _TlbDElem_Button2 As ToolStripSeparator
    Public WithEvents _TlbDElem_Button3 As ToolStripButton
    Public WithEvents CmdVA1 As Button
    Public WithEvents CmdVA0 As Button
    Public WithEvents ComDialogOpen As OpenFileDialog
    Public WithEvents FraMenu0 As GroupBox
    Friend WithEvents RdbMethMess3 As RadioButton
    Friend WithEvents FraMethMess1 As GroupBox
    Public WithEvents TxtEmail11 As TextBox
    Public WithEvents LblEmail11 As Label
    Public WithEvents TxtEmail10 As TextBox
    Public WithEvents TxtEmail9 As TextBox
    Public WithEvents TxtEmail8 As TextBox
    Public WithEvents TxtEmail7 As TextBox
    Public WithEvents TxtEmail6 As TextBox
    Public WithEvents TxtEmail5 As TextBox
    Public WithEvents LblEmail10 As Label
    Public WithEvents LblEmail9 As Label
    Public WithEvents LblEmail8 As Label
    Public WithEvents LblEmail7 As Label
    Public WithEvents LblEmail6 As Label
    Public WithEvents LblEmail5 As Label
    Public WithEvents TxtEmail4 As TextBox
    Public WithEvents LblEmail4 As Label
    Friend WithEvents FraMethMess0 As GroupBox
    Public WithEvents TxtEmail3 As TextBox
    Public WithEvents LblEmail3 As Label
    Friend WithEvents ChkAuth As CheckBox
    Public WithEvents TxtEmail2 As TextBox
    Public WithEvents LblEmail2 As Label
    Public WithEvents TxtEmail1 As TextBox
    Public WithEvents TxtEmail0 As TextBox
    Public WithEvents LblEmail1 As Label
    Public WithEvents LblEmail0 As Label
    Friend WithEvents RdbMethMess2 As RadioButton
    Friend WithEvents RdbMethMess1 As RadioButton
    Friend WithEvents RdbMethMess0 As RadioButton
End Class
