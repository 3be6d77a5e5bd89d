' Implements a modal dialog for editing one line that refers to a piece and its quantity. The form
' reports its outcome through the shared flag RetourValide. The validate button sets it to True
' only after the checks pass, and the cancel button sets it to False. The piece button opens a
' search dialog that reuses that same flag, together with the shared vgIdPiece, to pass back its
' own choice.
Option Strict Off
Option Explicit On
Imports VB=Microsoft.VisualBasic
Friend Class FrmEditionLigne
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Fills captions from string table indexes and sets up both buttons; it neither shows nor
	''' validates the form.
	''' </summary>
	Sub PreChargement()
		
		
		Me.Text = LireChaine(346)
		Me.Icon = Obj_Res_Dranotra.LireResIcone(1)
		
		lblTaches33.Text = LireChaine(28)
		lblTaches32.Text = LireChaine(121)
		lblTaches31.Text = LireChaine(29)
		lblTaches34.Text = LireChaine(350)
		lblTaches35.Text = LireChaine(36)
		lblTaches36.Text = LireChaine(91)
		lblTaches37.Text = LireChaine(35)
		lblTaches38.Text = LireChaine(388)
		' Only choice type 3 enables the piece fields; otherwise their Enabled state is left
		' untouched.
		If vgTypeChoixG = 3 Then
            TxtTaches26.Enabled = True
            TxtTaches27.Enabled = True
            TxtTaches28.Enabled = True
            TxtTaches30.Enabled = True
            TxtTaches31.Enabled = True
            TxtTaches32.Enabled = True
            TxtTaches33.Enabled = True
		End If
		
		FraEdition6.Visible = True
		
		Obj_Res_Dranotra.InitBouton(CmdVA0, 2, 0, 0)
		Obj_Res_Dranotra.InitBouton(CmdVA1, 3, 0, 0)
		
	End Sub
	
	Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
		
		' A missing piece id or a non-numeric quantity shows message 26, and the dialog stays
		' open.
		If TesterNumerique_TxtBox(TxtTaches29) = False Or TxtTaches26.Text = "" Then
            Obj_Res_Dranotra.Message(26, "")
			Exit Sub
		End If
		
		' CShort rewrites the quantity in canonical form, so "007" is stored as "7". A value
		' outside -32768 to 32767, or with a fractional part, is refused here.
		Dim Quantite As Double = CDbl(TxtTaches29.Text)
		' For example, "2.5" fails the Floor test and "40000" exceeds Short.MaxValue.
		If Quantite <> System.Math.Floor(Quantite) Or Quantite < Short.MinValue Or Quantite > Short.MaxValue Then
			Obj_Res_Dranotra.Message(26, "")
			Exit Sub
		End If
		TxtTaches29.Text = CStr(CShort(Quantite))
		
		RetourValide = True
		
		' Closed, not hidden (a hidden modal form leaves its caller disabled under Mono); a modal form
		' is not disposed by closing, so the caller can still read its fields.
		Me.Close()
	End Sub
	
	Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
		RetourValide = False
		Me.Close()
	End Sub
	
	Private Sub CmdPiece1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPiece1.Click
		Dim Rs As DataSet
		Dim FrmCherchePiece As FrmCherchePiece
		
		
		FrmCherchePiece = New FrmCherchePiece
		FrmCherchePiece.ShowDialog()
		
		' This flag holds the search dialog's result, and closing this form overwrites it again.
		If RetourValide = True Then
			' Item indexes 0 to 5 follow this column order, so reordering the select list reroutes
			' the text boxes.
			OuvrirDataSet("select cbarres,des_piece,idmag,idempl,codelieu,idprop from pieces where id_piece=" & FcStr(vgIdPiece), Rs)
			TxtTaches26.Text = vgIdPiece
			TxtTaches27.Text = AfficheStr(Rs.Tables(0).Rows(0).Item(0))
			TxtTaches28.Text = CStr(Rs.Tables(0).Rows(0).Item(1))
			' Each newly chosen piece resets the quantity to 1.
			TxtTaches29.Text = "1"
			TxtTaches30.Text = AfficheStr(Rs.Tables(0).Rows(0).Item(2))
			TxtTaches31.Text = AfficheStr(Rs.Tables(0).Rows(0).Item(3))
			TxtTaches32.Text = AfficheStr(Rs.Tables(0).Rows(0).Item(4))
			TxtTaches33.Text = AfficheStr(Rs.Tables(0).Rows(0).Item(5))
			Rs.Dispose()
		End If
		FrmCherchePiece.Dispose()
	End Sub
End Class
