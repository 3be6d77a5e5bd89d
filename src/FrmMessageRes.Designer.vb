<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMessageRes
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
        Me.PnlTexte = New System.Windows.Forms.Panel()
        Me.lblTexte = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.PnlTexte.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlTexte
        '
        Me.PnlTexte.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlTexte.AutoScroll = True
        Me.PnlTexte.Controls.Add(Me.lblTexte)
        Me.PnlTexte.Location = New System.Drawing.Point(12, 12)
        Me.PnlTexte.Name = "PnlTexte"
        Me.PnlTexte.Size = New System.Drawing.Size(400, 40)
        Me.PnlTexte.TabIndex = 1
        '
        'lblTexte
        '
        Me.lblTexte.AutoSize = True
        Me.lblTexte.Location = New System.Drawing.Point(0, 0)
        Me.lblTexte.MaximumSize = New System.Drawing.Size(380, 0)
        Me.lblTexte.MinimumSize = New System.Drawing.Size(380, 30)
        Me.lblTexte.Name = "lblTexte"
        Me.lblTexte.Size = New System.Drawing.Size(380, 30)
        Me.lblTexte.TabIndex = 0
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Location = New System.Drawing.Point(187, 58)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(49, 41)
        Me.cmdOK.TabIndex = 0
        '
        'FrmMessageRes
        '
        Me.AcceptButton = Me.cmdOK
        Me.CancelButton = Me.cmdOK
        Me.ClientSize = New System.Drawing.Size(424, 108)
        Me.Controls.Add(Me.PnlTexte)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMessageRes"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PnlTexte.ResumeLayout(False)
        Me.PnlTexte.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlTexte As System.Windows.Forms.Panel
    Friend WithEvents lblTexte As System.Windows.Forms.Label
    Friend WithEvents cmdOK As System.Windows.Forms.Button
End Class
