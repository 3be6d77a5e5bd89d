<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDialogueRes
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
        Me.lblTexte = New System.Windows.Forms.Label()
        Me.cmdOui = New System.Windows.Forms.Button()
        Me.cmdNon = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblTexte
        '
        Me.lblTexte.Location = New System.Drawing.Point(12, 12)
        Me.lblTexte.Name = "lblTexte"
        Me.lblTexte.Size = New System.Drawing.Size(360, 70)
        Me.lblTexte.TabIndex = 2
        '
        'cmdOui
        '
        Me.cmdOui.Location = New System.Drawing.Point(132, 90)
        Me.cmdOui.Name = "cmdOui"
        Me.cmdOui.Size = New System.Drawing.Size(49, 41)
        Me.cmdOui.TabIndex = 0
        '
        'cmdNon
        '
        Me.cmdNon.Location = New System.Drawing.Point(202, 90)
        Me.cmdNon.Name = "cmdNon"
        Me.cmdNon.Size = New System.Drawing.Size(49, 41)
        Me.cmdNon.TabIndex = 1
        '
        'FrmDialogueRes
        '
        Me.AcceptButton = Me.cmdOui
        Me.CancelButton = Me.cmdNon
        Me.ClientSize = New System.Drawing.Size(384, 140)
        Me.Controls.Add(Me.lblTexte)
        Me.Controls.Add(Me.cmdOui)
        Me.Controls.Add(Me.cmdNon)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmDialogueRes"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTexte As System.Windows.Forms.Label
    Friend WithEvents cmdOui As System.Windows.Forms.Button
    Friend WithEvents cmdNon As System.Windows.Forms.Button
End Class
