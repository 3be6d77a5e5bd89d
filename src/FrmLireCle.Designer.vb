<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmLireCle
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()>
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public WithEvents CmdAN As System.Windows.Forms.Button
	Public WithEvents lblCle As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Me.CmdAN = New System.Windows.Forms.Button()
		Me.lblCle = New System.Windows.Forms.Label()
		Me.LblCode = New System.Windows.Forms.Label()
		Me.txtCle = New System.Windows.Forms.TextBox()
		Me.txtReponse = New System.Windows.Forms.TextBox()
		Me.CmdEnregistrer = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		'
		'CmdAN
		'
		Me.CmdAN.BackColor = System.Drawing.SystemColors.Control
		Me.CmdAN.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.CmdAN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdAN.Location = New System.Drawing.Point(224, 250)
		Me.CmdAN.Name = "CmdAN"
		Me.CmdAN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdAN.Size = New System.Drawing.Size(49, 41)
		Me.CmdAN.TabIndex = 2
		Me.CmdAN.UseVisualStyleBackColor = False
		'
		'lblCle
		'
		Me.lblCle.BackColor = System.Drawing.Color.White
		Me.lblCle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.lblCle.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCle.ForeColor = System.Drawing.Color.Black
		Me.lblCle.Location = New System.Drawing.Point(12, 89)
		Me.lblCle.Name = "lblCle"
		Me.lblCle.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCle.Size = New System.Drawing.Size(275, 35)
		Me.lblCle.TabIndex = 0
		Me.lblCle.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LblCode
		'
		Me.LblCode.BackColor = System.Drawing.Color.White
		Me.LblCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblCode.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblCode.ForeColor = System.Drawing.Color.Black
		Me.LblCode.Location = New System.Drawing.Point(12, 18)
		Me.LblCode.Name = "LblCode"
		Me.LblCode.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblCode.Size = New System.Drawing.Size(275, 35)
		Me.LblCode.TabIndex = 3
		Me.LblCode.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'txtCle
		'
		Me.txtCle.Location = New System.Drawing.Point(12, 56)
		Me.txtCle.Name = "txtCle"
		Me.txtCle.Size = New System.Drawing.Size(275, 20)
		Me.txtCle.TabIndex = 4
		'
		'txtReponse
		'
		Me.txtReponse.Location = New System.Drawing.Point(12, 127)
		Me.txtReponse.Name = "txtReponse"
		Me.txtReponse.Size = New System.Drawing.Size(275, 20)
		Me.txtReponse.TabIndex = 5
		'
		'CmdEnregistrer
		'
		Me.CmdEnregistrer.BackColor = System.Drawing.SystemColors.Control
		Me.CmdEnregistrer.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdEnregistrer.Location = New System.Drawing.Point(12, 153)
		Me.CmdEnregistrer.Name = "CmdEnregistrer"
		Me.CmdEnregistrer.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdEnregistrer.Size = New System.Drawing.Size(174, 34)
		Me.CmdEnregistrer.TabIndex = 6
		Me.CmdEnregistrer.UseVisualStyleBackColor = False
		'
		'FrmLireCle
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.CmdAN
		Me.ClientSize = New System.Drawing.Size(299, 303)
		Me.ControlBox = False
		Me.Controls.Add(Me.CmdEnregistrer)
		Me.Controls.Add(Me.txtReponse)
		Me.Controls.Add(Me.txtCle)
		Me.Controls.Add(Me.LblCode)
		Me.Controls.Add(Me.CmdAN)
		Me.Controls.Add(Me.lblCle)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(168, 96)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmLireCle"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Public WithEvents LblCode As System.Windows.Forms.Label
	Friend WithEvents txtCle As System.Windows.Forms.TextBox
	Friend WithEvents txtReponse As System.Windows.Forms.TextBox
	Public WithEvents CmdEnregistrer As System.Windows.Forms.Button
#End Region
End Class
