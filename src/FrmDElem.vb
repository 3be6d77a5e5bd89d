' Maintains one lookup table of part identifiers and labels, used when NumDElem is 2. LectureDE
' loads the rows into a dataset and lists their keys; selecting a key finds its row index, which
' AfficheDonnee shows in two text boxes. The Add or Modify toolbar button locks the list and
' toolbar, records the action and the original key, and shows the validate and cancel buttons.
' Validate writes the change and reloads, reselecting the saved key, while cancel redisplays the
' current row.
Imports System.Data.OleDb
Friend Class FrmDElem
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Holds the last query result; both the list entries and AfficheDonnee read its first table,
	''' so LectureDE must reload it after every write.
	''' </summary>
	Dim oDataSetDElem As DataSet
	''' <summary>
	''' Index of the selected item's row in the dataset, set by the search in
	''' LstDElem_SelectedIndexChanged.
	''' </summary>
	Dim iLigneEnCours As Integer
	''' <summary>
	''' Toolbar index of the button that started the edit: 0 for add, 2 for modify.
	''' </summary>
	Dim NumActionEnCours As Short
	''' <summary>
	''' Key captured before editing, so the update's where clause still finds the old row when the
	''' identifier itself is changed.
	''' </summary>
	Dim ValCle As String

	Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
		' Reception du Resultat
		On Error GoTo Erreur_RV
		Select Case NumDElem
			Case 2 'Pieces
				TxtDElem3.Text = UCase(Trim(TxtDElem3.Text))
				If NumActionEnCours = 0 Then 'Ajout
					ExecuteSQL("insert into fpieces values(" & FcStr(TxtDElem3.Text) & "," & FcStr(TxtDElem4.Text) & ")")
				Else
					ExecuteSQL("update fpieces set id_fp=" & FcStr(TxtDElem3.Text) & ",lib_fp=" & FcStr(TxtDElem4.Text) & " where id_fp=" & FcStr(ValCle))
				End If
				' Replaced by the new key so the row can be reselected after the reload.
				ValCle = TxtDElem3.Text
		End Select
		LstDElem.Enabled = True
		LectureDE()
		LstDElem.SelectedItem = ValCle
		CmdVA0.Visible = False
		CmdVA1.Visible = False
		Select Case NumDElem
			Case 2
				FraDelem2.Enabled = False
		End Select
		TlbDElem.Enabled = True
		Exit Sub
Erreur_RV:
		' On failure the reset steps below are skipped, so the form stays in edit mode.
		Obj_Res_Dranotra.Message(26, "")
	End Sub


	Private Sub FrmDElem_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		Icon = Obj_Res_Dranotra.LireResIcone(1)
		Obj_Res_Dranotra.InitBouton(CmdVA0, 2, 0, 0)
		Obj_Res_Dranotra.InitBouton(CmdVA1, 3, 0, 0)

		'  Initialise les images et le nombre des BOUTONS(TOOLBAR) et les BULLES
		Obj_Res_Dranotra.InitToolStrip(TlbDElem, 4, New Short() {0, 2, 4, 6}, New Short() {30, 22, 23, 27}, New Short() {75, 17, 18, 22})

		Select Case NumDElem
			Case 2 'Pieces
				Text = LireChaine(315) 'Table Pieces Personnalisee
				FraDelem2.Visible = True
				LblDElem3.Text = LireChaine(28) 'N° de Piece
				LblDElem4.Text = LireChaine(29) ' Libelle de la Piece
		End Select
		LectureDE()

	End Sub

	Private Sub LectureDE()
		Dim NomTable As String
		Dim NbLignes As Integer
		Dim i As Integer
		'  Gestion des Données sur Base MDB
		Select Case NumDElem
			Case 2 'Pieces
				NomTable = "select * from fpieces order by id_fp"
		End Select
		If Not IsNothing(oDataSetDElem) Then
			oDataSetDElem.Dispose()
		End If
		LstDElem.Items.Clear()
		OuvrirDataSet(NomTable, oDataSetDElem)
		' Last row index; with zero rows it is -1 and the loop does not run.
		NbLignes = oDataSetDElem.Tables(0).Rows.Count - 1

		For i = 0 To NbLignes
			LstDElem.Items.Add(oDataSetDElem.Tables(0).Rows.Item(i).Item(0))
		Next i
		' Modify and delete (items 2 and 4) are enabled only while at least one row exists.
		If LstDElem.Items.Count > 0 Then
			LstDElem.SelectedIndex = 0
			TlbDElem.Items(2).Enabled = True
			TlbDElem.Items(4).Enabled = True
		Else
			EffaceEcran()
			LstDElem.Enabled = False
			TlbDElem.Items(2).Enabled = False
			TlbDElem.Items(4).Enabled = False
		End If
	End Sub
	Private Sub EffaceEcran()
		Select Case NumDElem
			Case 2 'Pieces
				TxtDElem3.Text = ""
				TxtDElem4.Text = ""
		End Select
	End Sub
	Private Sub AfficheDonnee()
		Select Case NumDElem
			Case 2 'Pieces
				TxtDElem3.Text = oDataSetDElem.Tables(0).Rows.Item(iLigneEnCours).Item(0)
				TxtDElem4.Text = AfficheStr(oDataSetDElem.Tables(0).Rows.Item(iLigneEnCours).Item(1))
		End Select
	End Sub

	Private Sub LstDElem_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LstDElem.SelectedIndexChanged
		Dim TrouvArticle As Boolean
		TrouvArticle = False
		Try
			iLigneEnCours = 0
			' Linear search for the first row whose key equals the selection; with keys A, B, C,
			' selecting B stops at index 1. If nothing matches, the index reaches Rows.Count,
			' AfficheDonnee throws, and message 375 is shown.
			Do While iLigneEnCours <> oDataSetDElem.Tables(0).Rows.Count And Not TrouvArticle
				If oDataSetDElem.Tables(0).Rows.Item(iLigneEnCours).Item(0) = LstDElem.SelectedItem Then
					TrouvArticle = True
				Else
					iLigneEnCours = iLigneEnCours + 1
				End If
			Loop
			AfficheDonnee()
		Catch ex As Exception
			Obj_Res_Dranotra.Message(375, ex.Message)
			Exit Sub
		End Try
	End Sub

	Private Sub TlbDElem_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbDElem_Button1.Click, _TlbDElem_Button3.Click, _TlbDElem_Button5.Click, _TlbDElem_Button9.Click
		Dim Button As System.Windows.Forms.ToolStripItem = eventSender
		Select Case Button.Owner.Items.IndexOf(Button)
			Case 0, 2
				TlbDElem.Enabled = False
				LstDElem.Enabled = False
				CmdVA0.Visible = True
				CmdVA1.Visible = True
				' Only Add clears the fields; Modify keeps the current values for editing.
				If Button.Owner.Items.IndexOf(Button) = 0 Then
					EffaceEcran()
				End If
				NumActionEnCours = Button.Owner.Items.IndexOf(Button)
				Select Case NumDElem
					Case 2
						FraDelem2.Enabled = True
						TxtDElem3.Focus()
						ValCle = TxtDElem3.Text
				End Select
			Case 4 ' SUPPRIMER
				If Obj_Res_Dranotra.Dialogue(23, 46, "", "", "", "") = True Then 'Voulez Vous Vraiment le Supprimer ***
					Try
						Select Case NumDElem
							Case 2 ' Pieces
								ExecuteSQL("delete from fpieces where id_fp=" & FcStr(TxtDElem3.Text))
						End Select
						' Reloading after a delete clears the fields and disables the list if the
						' table is now empty.
						LectureDE()
					Catch
						Obj_Res_Dranotra.Message(73, "")
					End Try
				End If
			Case 6 'Quitter
				oDataSetDElem.Dispose()
				Me.Close()
			Case Else
		End Select
	End Sub

	Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
		' Cancel redisplays the row at iLigneEnCours without requerying, discarding the edits in
		' the text boxes.
		If oDataSetDElem.Tables(0).Rows.Count <> 0 Then
			AfficheDonnee()
			LstDElem.Enabled = True
		Else
			EffaceEcran()
			LstDElem.Enabled = False
		End If
		CmdVA0.Visible = False
		CmdVA1.Visible = False
		Select Case NumDElem
			Case 2
				FraDelem2.Enabled = False
		End Select
		TlbDElem.Enabled = True
	End Sub
End Class
