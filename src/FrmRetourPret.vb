' Shows the lines of the current loan (vgNumPret) in a grid and records their return or
' destruction, then closes the loan when the form is left. RemplirLignesPret rebuilds the grid
' from lignes_prets joined to pieces, and every action handler calls it again afterwards. A return
' applies three statements in one transaction: the piece's etatsys goes to 0, a movement row of
' type 2 is inserted, and the line moves to state 2. The handlers share state through globals
' (vgNumPret, vgNLPret, vgIdPiece, vgIdElem) and rely on the grid's fixed column layout: 1 line
' number, 2 state text, 3 piece id, 7 real return date, 8 comment.
Option Strict Off
Option Explicit On

Imports C1.Win.C1FlexGrid

Friend Class FrmRetourPret
    Inherits System.Windows.Forms.Form

	Private Sub FrmRetourPret_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		'Init de la toolbar
		Call Obj_Res_Dranotra.InitToolStrip(TlbRetours, 1, New Short(0){}, New Short(0){27}, New Short(0){22})
		Call Obj_Res_Dranotra.InitToolStrip(TlbFonctions, 3, New Short(){0, 2, 4}, New Short(){83, 85, 39}, New Short(){333, 310, 213})
		
		Text = LireChaine(39)
		Icon = Obj_Res_Dranotra.LireResIcone(1)
		
		'Init Colonnes GRILLES
		C1FGLignes.Cols(1).Caption = LireChaine(30)
		C1FGLignes.Cols(2).Caption = LireChaine(33)
		C1FGLignes.Cols(3).Caption = LireChaine(28)
		C1FGLignes.Cols(4).Caption = LireChaine(29)
		C1FGLignes.Cols(5).Caption = LireChaine(128)
		C1FGLignes.Cols(6).Caption = LireChaine(192)
		C1FGLignes.Cols(7).Caption = LireChaine(180)
		C1FGLignes.Cols(8).Caption = LireChaine(335)
		
		' Captions are set before Init_C1FG, and the grid is filled only once both are done.
		Init_C1FG(C1FGLignes, 1)
		
		RemplirLignesPret()
	End Sub
	
	Private Sub RemplirLignesPret()
		Dim rsLignesPret As DataSet
		Dim i As Integer
		Dim strEnvoi, strEtat As String
		
		' Keeps only the header row, so each refresh replaces the list instead of appending to it.
		C1FGLignes.Rows.Count = 1
		
		OuvrirDataSet("select nl_pr,etat,lignes_prets.id_piece,des_piece,dr_pr_dem,dd_pr_reel,dr_pr_reel,comret " & "from lignes_prets,pieces " & "where num_pr=" & FcStr(vgNumPret) & " and lignes_prets.id_piece=pieces.id_piece " & "order by nl_pr", rsLignesPret)
		For i = 0 To rsLignesPret.Tables(0).Rows.Count - 1
			strEtat = ""
			' A state outside 0 to 3 matches no Case and shows an empty state text.
			Select Case rsLignesPret.Tables(0).Rows(i).Item(1)
				Case 0
					strEtat = LireChaine(42)
					'NON ENVOYE
				Case 1
					strEtat = LireChaine(159)
					'PRET A ENVOYE
				Case 2
					strEtat = LireChaine(175)
					'RENTREE
				Case 3
					strEtat = LireChaine(101)
					'DETRUIT
			End Select
			' The leading "0" fills column 0, the check cell, as unticked. Every refresh therefore
			' clears the ticks the user made.
			strEnvoi = "0" & vbTab & rsLignesPret.Tables(0).Rows(i).Item(0) & vbTab & strEtat & vbTab & rsLignesPret.Tables(0).Rows(i).Item(2) & vbTab & rsLignesPret.Tables(0).Rows(i).Item(3) & vbTab & AfficheDate(1, rsLignesPret.Tables(0).Rows(i).Item(4)) & vbTab & AfficheDate(1, rsLignesPret.Tables(0).Rows(i).Item(5)) & vbTab & AfficheDate(1, rsLignesPret.Tables(0).Rows(i).Item(6)) & vbTab & AfficheStr(rsLignesPret.Tables(0).Rows(i).Item(7))
			C1FGLignes.AddItem(strEnvoi)
		Next 
        C1FGLignes.AutoSizeCols()
		
		rsLignesPret.Dispose()
	End Sub
	
	Private Sub _TlbFonctions_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _TlbFonctions_Button1.Click
		
		If Obj_Res_Dranotra.Dialogue(342, 343, "", "", "", "") = True Then ToutRentrer()
		
	End Sub
	
	''' <summary>
	''' Only lines in state 1 are taken. Each line gets its own transaction, so a failed line is
	''' rolled back alone and the loop goes on with the rest.
	''' </summary>
	Private Sub ToutRentrer()
		Dim rsLignesPret As DataSet
		Dim bok As Boolean
		Dim i As Integer

		bok = True
		OuvrirDataSet("select nl_pr,id_piece from lignes_prets where num_pr=" & FcStr(vgNumPret) & " and etat=1", rsLignesPret)
		For i = 0 To rsLignesPret.Tables(0).Rows.Count - 1
			' These globals are overwritten on each pass and hold the last processed line after
			' the loop.
			vgNLPret = rsLignesPret.Tables(0).Rows(i).Item(0)
			vgIdPiece = rsLignesPret.Tables(0).Rows(i).Item(1)
			
			Try
				OuvertureTransaction()
				
				ExecuteSQL("update pieces set etatsys=0 where id_piece=" & FcStr(vgIdPiece))
				ExecuteSQL("insert into mvts_pieces values(" & FcStr(vgIdPiece) & "," & FcStr(LireChaine(53)) & "," & FcDate(2, Now) & "," & FcStr(vgIdElem) & "," & FcStr(vgNumPret) & ",2)")
				ExecuteSQL("update lignes_prets set etat=2,dr_pr_reel=" & FcDate(2, Now) & " where num_pr=" & FcStr(vgNumPret) & " and nl_pr=" & vgNLPret)
				
				FermetureTransaction(True)
			Catch ex As Exception
				FermetureTransaction(False)
				bok = False
			End Try
		Next 
		
		rsLignesPret.Dispose()
		' The loan itself is closed on exit, once none of its lines is below state 2 (planned lines
		' included).
		If bok = False Then
			Obj_Res_Dranotra.Message(344, "")
		End If
		
		RemplirLignesPret()
	End Sub
	
	Private Sub _TlbFonctions_Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _TlbFonctions_Button2.Click
		
		Dim i As Integer
		Dim rRegCourant As DataSet
		
		If Obj_Res_Dranotra.Dialogue(342, 368, "", "", "", "") = True Then
			For i = 1 To C1FGLignes.Rows.Count - 1
				If C1FGLignes(i, 0) = True Then
					vgNLPret = C1FGLignes(i, 1)
					' The state is read again from the database rather than from the grid text, so
					' only lines still in state 1 are returned. A line that fails is rolled back
					' without a message.
					OuvrirDataSet("select id_piece,etat from lignes_prets where num_pr=" & FcStr(vgNumPret) & " and nl_pr=" & vgNLPret, rRegCourant)
					' Rows(0) assumes that the ticked line number still exists for this loan.
					If rRegCourant.Tables(0).Rows(0).Item(1) = 1 Then
						
						vgIdPiece = rRegCourant.Tables(0).Rows(0).Item(0)
						Try
							OuvertureTransaction()
							
							ExecuteSQL("update pieces set etatsys=0 where id_piece=" & FcStr(vgIdPiece))
							ExecuteSQL("insert into mvts_pieces values(" & FcStr(vgIdPiece) & "," & FcStr(LireChaine(53)) & "," & FcDate(2, Now) & "," & FcStr(vgIdElem) & "," & FcStr(vgNumPret) & ",2)")
							ExecuteSQL("update lignes_prets set etat=2,dr_pr_reel=" & FcDate(2, Now) & " where num_pr=" & FcStr(vgNumPret) & " and nl_pr=" & vgNLPret)
							
							FermetureTransaction(True)
						Catch ex As Exception
							FermetureTransaction(False)
						End Try
					End If
					rRegCourant.Dispose()
				End If
			Next 
		End If
		
		RemplirLignesPret()
	End Sub
	
	Private Sub TlbFonctions3_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbFonctions_Button3.Click
		
		Dim NumSel As Short
		
		If C1FGLignes.Row > 0 Then
			NumSel = C1FGLignes.Row
            Dim FrmRetourLignePret As FrmRetourLignePret
			' The state text in column 2 selects the mode. The text for state 1 gives a full
			' return (i = 0). The text for state 2 only edits the return date and comment of a
			' line already returned (i = 1). Any other state gets message 336.
			If C1FGLignes(C1FGLignes.Row, 2) = LireChaine(159) Or C1FGLignes(C1FGLignes.Row, 2) = LireChaine(175) Then
				
				Dim i As Short
				If C1FGLignes(C1FGLignes.Row, 2) = LireChaine(159) Then
					i = 0
				Else
					i = 1
				End If
				
				vgIdPiece = C1FGLignes(C1FGLignes.Row, 3)
				
				FrmRetourLignePret = New FrmRetourLignePret
				
				FrmRetourLignePret.Prechargement()
				
				FrmRetourLignePret.TxtPieces0.Text = vgIdPiece
                FrmRetourLignePret.TxtPieces1.Text = C1FGLignes.Item(C1FGLignes.Row, 4)
				
				If i = 1 Then
                    ' When editing a returned line, the dialog starts from the grid's current
                    ' return date and comment.
                    FrmRetourLignePret.TxtPieces6.Text = C1FGLignes.Item(C1FGLignes.Row, 7)
                    FrmRetourLignePret.TxtPieces7.Text = C1FGLignes.Item(C1FGLignes.Row, 8)
				End If
				
				FrmRetourLignePret.ShowDialog()
				If RetourValide = True Then
					If i = 1 Then
						' The line number comes from the grid row that is still selected, read
						' before the grid is refreshed.
						ExecuteSQL("update lignes_prets set dr_pr_reel=" & FcDate(2, FrmRetourLignePret.TxtPieces6.Text) & ",comret=" & FcStr(FrmRetourLignePret.TxtPieces7.Text) & " where num_pr=" & FcStr(vgNumPret) & " and nl_pr=" & C1FGLignes(C1FGLignes.Row, 1))
					Else
						OuvertureTransaction()
						Try
							ExecuteSQL("update pieces set etatsys=0 where id_piece=" & FcStr(vgIdPiece))
							ExecuteSQL("insert into mvts_pieces values(" & FcStr(vgIdPiece) & "," & FcStr(LireChaine(53)) & "," & FcDate(2, Now) & "," & FcStr(vgIdElem) & "," & FcStr(vgNumPret) & ",2)")
							ExecuteSQL("update lignes_prets set etat=2,dr_pr_reel=" & FcDate(2, FrmRetourLignePret.TxtPieces6.Text) & ",comret=" & FcStr(FrmRetourLignePret.TxtPieces7.Text) & " where num_pr=" & FcStr(vgNumPret) & " and nl_pr=" & C1FGLignes(C1FGLignes.Row, 1))
							FermetureTransaction(True)
						Catch ex As Exception
							FermetureTransaction(False)
							Beep()
							Obj_Res_Dranotra.Message(309, "")
							Exit Sub
						End Try
					End If
					RemplirLignesPret()
					' The row index is restored after the refresh. This works because
					' RemplirLignesPret lists the lines again in the same nl_pr order.
					C1FGLignes.Row = NumSel
					C1FGLignes.ShowCell(NumSel, 0)
				Else
					' When the dialog was not validated but a destruction is under way, the piece
					' gets etatsys -1, a movement of type 20 is inserted, and the line moves to
					' state 3. dr_pr_reel is left unchanged.
					If FrmRetourLignePret.boolDestructionEnCours = True Then
						OuvertureTransaction()
						Try
							ExecuteSQL("update pieces set etatsys=-1 where id_piece=" & FcStr(vgIdPiece))
							ExecuteSQL("insert into mvts_pieces values(" & FcStr(vgIdPiece) & "," & FcStr(LireChaine(102)) & "," & FcDate(2, Now) & "," & FcStr(vgIdElem) & "," & FcStr(vgNumPret) & ",20)")
							ExecuteSQL("update lignes_prets set etat=3,comret=" & FcStr(FrmRetourLignePret.TxtPieces7.Text) & " where num_pr=" & FcStr(vgNumPret) & " and nl_pr=" & C1FGLignes(C1FGLignes.Row, 1))
							FermetureTransaction(True)
						Catch ex As Exception
							FermetureTransaction(False)
							Beep()
							Obj_Res_Dranotra.Message(285, "")
						End Try
						RemplirLignesPret()
						C1FGLignes.Row = NumSel
						C1FGLignes.ShowCell(NumSel, 0)
					End If
				End If
				FrmRetourLignePret.Dispose()
			Else
				Obj_Res_Dranotra.Message(336, "")
			End If
		Else
			Beep()
			Obj_Res_Dranotra.Message(282, "")
		End If
	End Sub
	
	
	Private Sub TlbRetours_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbRetours_Button1.Click
		
		Dim rsLignesPret As DataSet
		
		' Lines in state 2 or 3 do not block closing the loan; only states 0 and 1 count.
		OuvrirDataSet("select nl_pr from lignes_prets " & "where num_pr=" & FcStr(vgNumPret) & " and " & "etat<2", rsLignesPret)
		
		If rsLignesPret.Tables(0).Rows.Count = 0 Then
			rsLignesPret.Dispose()
			' The loan's return date is the latest dr_pr_reel among its lines. For example, lines
			' returned on the 3rd and the 10th give the 10th. A destroyed line adds its date only
			' if it had one before.
			OuvrirDataSet("select max(dr_pr_reel) from lignes_prets " & "where num_pr=" & FcStr(vgNumPret), rsLignesPret)
			
			ExecuteSQL("update prets set etat=2,drprreel=" & FcDate(2, rsLignesPret.Tables(0).Rows(0).Item(0)) & " where num_pr=" & FcStr(vgNumPret))
		End If
		
		' This disposes whichever dataset is current, covering both the first query and the max
		' query.
		rsLignesPret.Dispose()
		Me.Close()

	End Sub
	
    Private Sub C1FGLignes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGLignes.DoubleClick


        ' A double click on the check column is handled here and never opens the return dialog.
        If C1FGLignes.MouseCol = 0 Then
            If C1FGLignes.MouseRow = 0 Then
                'selectionner tout / deselectionner tout
                For i As Short = 1 To C1FGLignes.Rows.Count - 1
                    ' Each row's tick is inverted rather than all being set to one value. For
                    ' example, ticks True, False become False, True.
                    C1FGLignes.Item(i, 0) = Not C1FGLignes.Item(i, 0)
                Next
            Else
                C1FGLignes.Item(C1FGLignes.Row, 0) = Not C1FGLignes.Item(C1FGLignes.Row, 0)
            End If
            Exit Sub
        End If

        'retourner la pièce sélectionnée
        If C1FGLignes.Row > 0 Then
            ' The return is delegated to the third toolbar button, so double click and button
            ' share one path.
            _TlbFonctions_Button3.PerformClick()
        End If

	End Sub
	
    Private Sub C1FGLignes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGLignes.MouseDown

        Dim mnuContextuel As ContextMenuStrip

        If C1FGLignes.Row > 0 Then
            If C1FGLignes.Col = 0 Then
                ' A press of any mouse button in the check column toggles the tick of the current
                ' row.
                C1FGLignes.Item(C1FGLignes.Row, 0) = Not C1FGLignes.Item(C1FGLignes.Row, 0)
            Else
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    ' Column 3 holds the piece id. It is handed to the shared piece menu through
                    ' vgIdPiece_Info before that menu is attached to the form.
                    vgIdPiece_Info = C1FGLignes.Item(C1FGLignes.Row, 3)
                    mnuContextuel = vgMenuPiece
                    Me.ContextMenuStrip = mnuContextuel
                End If
            End If
        End If

    End Sub

End Class
