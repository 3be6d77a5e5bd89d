<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSaisieDate
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.LblBarre = New System.Windows.Forms.Label()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.cmdVA = New System.Windows.Forms.Button()
        Me.CmdAN = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(8, 12)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(100, 20)
        Me.DateTimePicker1.TabIndex = 0
        '
        'LblBarre
        '
        Me.LblBarre.Location = New System.Drawing.Point(112, 15)
        Me.LblBarre.Name = "LblBarre"
        Me.LblBarre.Size = New System.Drawing.Size(12, 16)
        Me.LblBarre.Text = "-"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(128, 12)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(100, 20)
        Me.DateTimePicker2.TabIndex = 1
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker3.Location = New System.Drawing.Point(112, 12)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.ShowUpDown = True
        Me.DateTimePicker3.Size = New System.Drawing.Size(80, 20)
        Me.DateTimePicker3.TabIndex = 2
        Me.DateTimePicker3.Visible = False
        '
        'cmdVA
        '
        Me.cmdVA.Location = New System.Drawing.Point(120, 42)
        Me.cmdVA.Name = "cmdVA"
        Me.cmdVA.Size = New System.Drawing.Size(49, 41)
        Me.cmdVA.TabIndex = 3
        '
        'CmdAN
        '
        Me.CmdAN.Location = New System.Drawing.Point(180, 42)
        Me.CmdAN.Name = "CmdAN"
        Me.CmdAN.Size = New System.Drawing.Size(49, 41)
        Me.CmdAN.TabIndex = 4
        '
        'FrmSaisieDate
        '
        Me.AcceptButton = Me.cmdVA
        Me.CancelButton = Me.CmdAN
        Me.ClientSize = New System.Drawing.Size(240, 92)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.LblBarre)
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Controls.Add(Me.DateTimePicker3)
        Me.Controls.Add(Me.cmdVA)
        Me.Controls.Add(Me.CmdAN)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSaisieDate"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblBarre As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdVA As System.Windows.Forms.Button
    Friend WithEvents CmdAN As System.Windows.Forms.Button
End Class
