<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCBImprime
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
        Me.LblVNum = New System.Windows.Forms.Label()
        Me.TxtVNum = New System.Windows.Forms.TextBox()
        Me.cmdVA = New System.Windows.Forms.Button()
        Me.CmdAN = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblVNum
        '
        Me.LblVNum.Location = New System.Drawing.Point(12, 15)
        Me.LblVNum.Name = "LblVNum"
        Me.LblVNum.Size = New System.Drawing.Size(180, 20)
        Me.LblVNum.Text = "Emplacements vides au début :"
        '
        'TxtVNum
        '
        Me.TxtVNum.Location = New System.Drawing.Point(196, 12)
        Me.TxtVNum.Name = "TxtVNum"
        Me.TxtVNum.Size = New System.Drawing.Size(50, 20)
        Me.TxtVNum.TabIndex = 0
        Me.TxtVNum.Text = "0"
        '
        'cmdVA
        '
        Me.cmdVA.Location = New System.Drawing.Point(80, 44)
        Me.cmdVA.Name = "cmdVA"
        Me.cmdVA.Size = New System.Drawing.Size(49, 41)
        Me.cmdVA.TabIndex = 1
        '
        'CmdAN
        '
        Me.CmdAN.Location = New System.Drawing.Point(140, 44)
        Me.CmdAN.Name = "CmdAN"
        Me.CmdAN.Size = New System.Drawing.Size(49, 41)
        Me.CmdAN.TabIndex = 2
        '
        'FrmCBImprime
        '
        Me.AcceptButton = Me.cmdVA
        Me.CancelButton = Me.CmdAN
        Me.ClientSize = New System.Drawing.Size(260, 94)
        Me.Controls.Add(Me.LblVNum)
        Me.Controls.Add(Me.TxtVNum)
        Me.Controls.Add(Me.cmdVA)
        Me.Controls.Add(Me.CmdAN)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCBImprime"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblVNum As System.Windows.Forms.Label
    Friend WithEvents TxtVNum As System.Windows.Forms.TextBox
    Friend WithEvents cmdVA As System.Windows.Forms.Button
    Friend WithEvents CmdAN As System.Windows.Forms.Button
End Class
