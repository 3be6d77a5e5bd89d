''' <summary>
''' Checks a typed key against strPhraseAck, which the caller must set before showing the form. The
''' result goes into the shared shValidCle: 0 if the user cancels, 2 if the key matches. The key
''' check takes twelve characters of the entry and lowers each character code by 2 plus its index.
''' It lowers the codes of strPhraseAck the same way, then compares the two strings.
''' </summary>
Friend Class FrmLireCle
	Inherits System.Windows.Forms.Form
	Public shTypeValidation As Short
	Public strPhraseAck As String
	Private Sub FrmLireCle_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.Text = "Copyright DRANOTRA"
		Me.Icon = Obj_Res_Dranotra.LireResIcone(1)
		CmdAN.Image = My.Resources.ico3.ToBitmap
		CmdAN.Cursor = System.Windows.Forms.Cursors.Hand
		CmdEnregistrer.Text = LireChaine(126)
		LblCode.Text = LireChaine(115)
		lblCle.Text = LireChaine(114)
	End Sub

	Private Sub CmdAN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAN.Click
		shValidCle = 0
		Me.Close()
	End Sub

	Private Sub CmdEnregistrer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEnregistrer.Click
		Dim strCleLue, strCleChifree As String
		Dim strChaineLue As String
		Dim strCarac As Char
		Dim shI As Short
		strChaineLue = ""
		If Trim(txtReponse.Text) <> "" Then
			strCleLue = txtReponse.Text
			Try
				' Takes indices 1–4 and 6–13 in a fixed order, skipping 0 and 5; an entry shorter
				' than 14 characters throws and reaches the Catch.
				strCleChifree = strCleLue.Chars(10) + strCleLue.Chars(11) + strCleLue.Chars(1) + strCleLue.Chars(2) + strCleLue.Chars(12) + strCleLue.Chars(13) + strCleLue.Chars(3) + strCleLue.Chars(4) + strCleLue.Chars(6) + strCleLue.Chars(7) + strCleLue.Chars(8) + strCleLue.Chars(9)
				For shI = 0 To strCleChifree.Length - 1
					' For example, the character at index 3 has its code lowered by 5 (2 + 3).
					strCarac = Chr(Asc(strCleChifree.Chars(shI)) - 2 - shI)
					strChaineLue = strChaineLue + strCarac
				Next shI
				strCleChifree = ""
				For shI = 0 To strPhraseAck.Length - 1
					strCarac = Chr(Asc(strPhraseAck.Chars(shI)) - 2 - shI)
					strCleChifree = strCleChifree + strCarac
				Next shI
				If strChaineLue = strCleChifree Then
					' On a match, strPhraseAck is replaced by the decoded text, so callers see it
					' changed after shValidCle becomes 2.
					strPhraseAck = strChaineLue
					shValidCle = 2
					Me.Close()
				Else
					Obj_Res_Dranotra.Message(396, "")
				End If
			Catch
				Obj_Res_Dranotra.Message(396, "")
			End Try
		Else
			' A blank or whitespace-only entry only beeps and keeps the form open.
			Beep()
		End If
	End Sub

End Class
