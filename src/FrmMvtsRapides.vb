''' <summary>
''' Records quick loans and returns of barcode-labelled pieces for a borrower. The shTypeMvtRapide
''' value read at Load keeps one tab or both, with the outgoing tab first. On the outgoing tab,
''' AfficheInfoEmprunteur checks the borrower and turns the validate button on. AjoutNS then fills
''' C1FGSorties, and CmdVA0 checks for duplicates with TestDoublon before CreaPret writes the loan
''' header and its lines in one transaction. On the returns tab, RetourNS loads each scanned piece
''' with its open loan and line into C1FGRetours, and CmdVA2 closes each row in its own transaction.
''' Values move to and from the other forms through shared globals such as vgIdElem and vgNumPret.
''' </summary>
Friend Class FrmMvtsRapides
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Must be set before the form is shown, because Load reads it: 0 keeps only the outgoing tab,
	''' 1 keeps only the returns tab, and any other value keeps both. The toolbar delete handler
	''' uses 2 for the two-tab case.
	''' </summary>
	Public shTypeMvtRapide As Short
	
	Private Sub MvtsRapides_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Text = LireChaine(321)
        Icon = Obj_Res_Dranotra.LireResIcone(1)

		
		TabPage1.Text = LireChaine(319)
		TabPage2.Text = LireChaine(320)
        LblPretsPrepa.Text = LireChaine(215)
		
		Obj_Res_Dranotra.InitBouton(CmdVA0, 2, 0, 0)
		Obj_Res_Dranotra.InitBouton(CmdVA1, 3, 0, 0)
		Obj_Res_Dranotra.InitBouton(CmdVA2, 2, 0, 0)
		Obj_Res_Dranotra.InitBouton(CmdVA3, 3, 0, 0)
		
		' The third character of the user's rights string must be "1" for the create-borrower
		' button to appear; otherwise the button is hidden.
		If Mid(DroitsUtilisateur, 3, 1) = "1" Then
            Obj_Res_Dranotra.InitBouton(cmdCreer, 30, 0, 75)
        Else
            cmdCreer.Visible = False
        End If
		Obj_Res_Dranotra.InitBouton(cmdInfoEmpr, 18, 0, 228)

        Obj_Res_Dranotra.InitToolStrip(TlbMvts, 1, {0}, {27}, {22})
        Obj_Res_Dranotra.InitToolStrip(TlbFonctions, 1, {0}, {40}, {214})
		
		lblSortie0.Text = LireChaine(37)
        lblSortie1.Text = LireChaine(128)
        lblSortie2.Text = LireChaine(121)
		LblRetour0.Text = LireChaine(121)
		LblJ.Text = LireChaine(7)
		LblH.Text = LireChaine(70)

        C1FGSorties.Cols(0).Caption = LireChaine(121)
        C1FGSorties.Cols(1).Caption = LireChaine(28)
        C1FGSorties.Cols(2).Caption = LireChaine(29)
        C1FGSorties.Cols(3).Caption = LireChaine(389)

        Init_C1FG(C1FGSorties, 2)

        C1FGRetours.Cols(0).Caption = LireChaine(121)
        C1FGRetours.Cols(1).Caption = LireChaine(28)
        C1FGRetours.Cols(2).Caption = LireChaine(29)
        C1FGRetours.Cols(3).Caption = LireChaine(100)
        C1FGRetours.Cols(4).Caption = LireChaine(37)
		C1FGRetours.Cols(5).Caption = LireChaine(40)
		C1FGRetours.Cols(6).Caption = LireChaine(30)

        Init_C1FG(C1FGRetours, 2)

		chkAjout.Text = LireChaine(374)
		chkAjout2.Text = chkAjout.Text
		
		' The default planned return is one hour from now, so opening the form at 14:20 shows
		' 15:20 in AfficheDate style 1.
		TxtDHRetourPrev.Text = AfficheDate(1, DateAdd(Microsoft.VisualBasic.DateInterval.Hour, 1, Now))
		LblMess.Text = ""
		' Stays disabled until AfficheInfoEmprunteur has found a usable borrower, so no loan can
		' be saved without one.
		CmdVA0.Enabled = False
		
		If shTypeMvtRapide = 1 Then
			TabCMvt.SelectedTab = TabPage2
			TabCMvt.TabPages.Remove(TabPage1)
			CmdVA0.Visible = False
			CmdVA1.Visible = False
			CmdVA2.Visible = True
			CmdVA3.Visible = True
			TxtRetour0.Select()
		Else
			If shTypeMvtRapide = 0 Then
				TabCMvt.TabPages.Remove(TabPage2)
				CmdVA2.Visible = False
				CmdVA3.Visible = False
				CmdVA0.Visible = True
				CmdVA1.Visible = True
			End If
			TxtSortie0.Select()
		End If
		
	End Sub
	
	Private Sub CmdVA1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA1.Click
		' Setting the count to 1 keeps only the header row; data rows start at index 1.
		C1FGSorties.Rows.Count = 1
		TxtSortie2.Text = ""
		TxtSortie0.Select()
	End Sub
	
	Private Sub CmdVA0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
		
		' A barcode still typed in the scan box is added first. If it is rejected, nothing is
		' saved and the text stays for correction.
		If TxtSortie2.Text <> "" Then
			If Not AjoutNS Then Exit Sub
			TxtSortie2.Text = ""
		Else
			If Not IsDate(TxtDHRetourPrev.Text) Then
                Obj_Res_Dranotra.Message(26)
            Else
                ' At least one data row is needed below the header; an empty grid only beeps.
                If C1FGSorties.Rows.Count > 1 Then
                    If TestDoublon Then

                        CreaPret()

                        ' CreaPret clears the grid only after a commit, so a count of 1 here means
                        ' the loan was saved. The prepared loan picked in the combo (index 0 is
                        ' the label entry) is then deleted, and the combo is reloaded.
                        If CboPretsPrepa.Visible AndAlso C1FGSorties.Rows.Count = 1 Then
                            If CboPretsPrepa.SelectedIndex > 0 Then
                                ExecuteSQL("delete from prets where num_pr=" & FcStr(CboPretsPrepa.Text))
                                RecherchePretsPrepa()
                                CboPretsPrepa.Text = ""
                            End If
                        End If

						TxtSortie0.Select()
					End If
				Else
					Beep()
				End If
			End If
		End If
	End Sub
	
	
	
	''' <summary>
	''' Compares the barcode column of every pair of data rows. With rows 1 to 3 it checks the pairs
	''' (1,2), (1,3) and (2,3). At the first match it shows message 322 and returns False.
	''' </summary>
	Private Function TestDoublon() As Boolean
		Dim Cpt As Integer
		Dim Cpt2 As Integer
		
		TestDoublon = True
		Cpt2 = 1
		Do While Cpt2 < (C1FGSorties.Rows.Count)
			Cpt = Cpt2 + 1
			Do While Cpt < (C1FGSorties.Rows.Count)
				If C1FGSorties.Item(Cpt2, 0) = C1FGSorties.Item(Cpt, 0) Then
					Obj_Res_Dranotra.Message(322)
					TestDoublon = False
					Exit Function
				End If
				Cpt = Cpt + 1
			Loop 
			Cpt2 = Cpt2 + 1
		Loop 
	End Function
	
	''' <summary>
	''' Writes the loan header and one line per grid row in a single transaction. The new number
	''' from ComposeNum is kept in the global vgNumPret.
	''' </summary>
	Private Sub CreaPret()
		Dim Cpt As Integer
		
		OuvertureTransaction()
		
		Try
			
			vgNumPret = ComposeNum
			' The borrower comes from TxtSortie0, several date columns get Now, and the planned
			' return comes from TxtDHRetourPrev, which CmdVA0 has already checked with IsDate.
			ExecuteSQL("insert into prets values(" & FcStr(vgNumPret) & "," & FcStr(TxtSortie0.Text) & ",null,null," & FcDate(2, Now) & "," & FcDate(2, Now) & "," & FcDate(2, TxtDHRetourPrev.Text) & "," & FcDate(2, Now) & ",null,0,0)")
			
			' Line numbers follow the grid rows from 1. Column 1 holds the id_piece, which is also
			' passed to SortirPieceMagAdr inside the same transaction.
			For Cpt = 1 To C1FGSorties.Rows.Count - 1
                ExecuteSQL("insert into lignes_prets values(" & FcStr(vgNumPret) & "," & Cpt & "," & FcStr(C1FGSorties.Item(Cpt, 1)) & ",1," & FcDate(2, Now) & "," & FcDate(2, Now) & "," & FcDate(2, TxtDHRetourPrev.Text) & ",null,null,null)")
                SortirPieceMagAdr(C1FGSorties.Item(Cpt, 1), Now, TxtSortie0.Text)
			Next Cpt
			
			FermetureTransaction(True)
			
		Catch Ex As Exception
			FermetureTransaction(False)
			Obj_Res_Dranotra.Message(375, Ex.Message)
			Exit Sub
		End Try
		
		C1FGSorties.Rows.Count = 1
		
	End Sub
	
	''' <summary>
	''' SelGrEquip and vgInutilisableOK are set as globals for the search form. When it returns
	''' RetourValide, the chosen id arrives in vgIdElem.
	''' </summary>
	Private Sub CmdEquip_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdEquip.Click
		SelGrEquip = 0
		vgInutilisableOK = False
		
		Dim FrmRechEmpr As New FrmRechEmpr
		FrmRechEmpr.PreChargement()
		FrmRechEmpr.ShowDialog()
		
		If RetourValide Then
			TxtSortie0.Text = vgIdElem
            AfficheInfoEmprunteur()
            RecherchePretsPrepa()
            TxtSortie2.Select()
        End If
		
	End Sub

    ''' <summary>
    ''' Lists the current borrower's loans with etat 0 in the combo, after a leading label entry at
    ''' index 0. The label and combo are hidden when the borrower has no such loan.
    ''' </summary>
    Private Sub RecherchePretsPrepa()

        CboPretsPrepa.Items.Clear()

        Dim Ds As DataSet
        OuvrirDataSet("select num_pr from prets where etat=0 and id_empr=" & FcStr(TxtSortie0.Text), Ds)

        If Ds.Tables(0).Rows.Count > 0 Then
            CboPretsPrepa.Items.Add(LireChaine(109))
            For i As Short = 0 To Ds.Tables(0).Rows.Count - 1
                CboPretsPrepa.Items.Add(Ds.Tables(0).Rows(i).Item(0))
            Next

            LblPretsPrepa.Visible = True
            CboPretsPrepa.Visible = True
        Else
            LblPretsPrepa.Visible = False
            CboPretsPrepa.Visible = False
        End If

        Ds.Dispose()

    End Sub


    ''' <summary>
    ''' The planned-return field uses the shared date-field helpers for double-click, leave and
    ''' text-change.
    ''' </summary>
    Private Sub TxtSortie1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDHRetourPrev.DoubleClick
        DoubleClicChampDH(eventSender)
    End Sub


    Private Sub TxtSortie1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDHRetourPrev.Leave
        QuitteChampDH(eventSender)
    End Sub


    Private Sub TxtSortie1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDHRetourPrev.TextChanged
        ChangeChampDH(eventSender)
    End Sub


    Private Sub cmdAjout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAjout.Click

        ' The box is cleared only when the piece was accepted, so a rejected barcode stays
        ' visible.
        If AjoutNS Then TxtSortie2.Text = ""
        TxtSortie2.Select()

    End Sub
	

    ''' <summary>
    ''' Returns True when the barcode is already in the grid or has just been added, and False when
    ''' it was rejected with a message.
    ''' </summary>
    Private Function AjoutNS() As Boolean
        Dim Cpt As Integer
        Dim Ds As DataSet
        Dim DoubleChoix As Boolean

        AjoutNS = False

        DoubleChoix = False
        If C1FGSorties.Rows.Count > 1 Then
            For Cpt = 1 To C1FGSorties.Rows.Count - 1

                ' The check uses the text as typed; a barcode already present is not added again
                ' but still counts as success.
                If C1FGSorties.Item(Cpt, 0).ToString = TxtSortie2.Text Then
                    DoubleChoix = True
                    AjoutNS = True
                    ' Moving the counter to the last index ends the For loop after this pass.
                    Cpt = C1FGSorties.Rows.Count - 1
                End If

            Next
        End If

        If Not DoubleChoix Then

            TxtSortie2.Text = UCase(Trim(TxtSortie2.Text))
            ' Exactly one piece must match the barcode: none gives message 106 and several give
            ' message 108. A matching piece with a non-zero etatsys is refused with message 197.
            OuvrirDataSet("select id_piece,des_piece,codelieu,etatsys from pieces where cbarres=" & FcStr(TxtSortie2.Text), Ds)

            If (Ds.Tables(0).Rows.Count = 1) Then

                If Ds.Tables(0).Rows(0).Item(3) <> 0 Then
                    Obj_Res_Dranotra.Message(197)
                    AjoutNS = False
                Else
                    ' Grid columns are barcode, id_piece, designation and location. CreaPret reads
                    ' column 1 and TestDoublon reads column 0.
                    C1FGSorties.AddItem(TxtSortie2.Text & vbTab & Ds.Tables(0).Rows(0).Item(0) & vbTab & Ds.Tables(0).Rows(0).Item(1) & vbTab & AfficheStr(Ds.Tables(0).Rows(0).Item(2)))
                    C1FGSorties.AutoSizeCols()
                    AjoutNS = True
                End If

            Else
                If Ds.Tables(0).Rows.Count = 0 Then
                    Obj_Res_Dranotra.Message(106)
                Else
                    Obj_Res_Dranotra.Message(108)
                End If

                AjoutNS = False
            End If

            Ds.Dispose()

        End If

    End Function
	
	Private Sub cmdEffacer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEffacer.Click
		TxtSortie2.Text = ""
		TxtSortie2.Focus()
	End Sub
	
	Private Sub TxtSortie0_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TxtSortie0.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		' Enter moves to the piece box, and the key is cleared and marked handled so it is not
		' passed on to the text box.
		If KeyAscii = System.Windows.Forms.Keys.Return Then
			KeyAscii = 0
			TxtSortie2.Select()
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
	End Sub
	
	''' <summary>
	''' Leaving the borrower box validates it and reloads the prepared loans. Both also run after
	''' picking a borrower through CmdEquip.
	''' </summary>
	Private Sub TxtSortie0_LostFocus(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtSortie0.LostFocus
		
		AfficheInfoEmprunteur()

        RecherchePretsPrepa()
		
	End Sub
	
	''' <summary>
	''' Normalises the borrower text, then shows their status and photo. CmdVA0 is re-enabled only
	''' for a borrower whose utilisable flag is 1.
	''' </summary>
	Private Sub AfficheInfoEmprunteur()
        Dim Ds As DataSet
        Dim CptMvts As Integer
        Dim CptMvtsRetard As Integer

        CptMvts = 0
		CptMvtsRetard = 0
		
		TxtSortie0.Text = Trim(UCase(TxtSortie0.Text))
		CmdVA0.Enabled = False
		If TxtSortie0.Text <> "" Then
            ' Looks up by id_empr first. If nothing matches, it searches by cb_empr, and a single
            ' match replaces the text with that borrower's id.
            OuvrirDataSet("select utilisable,f_image from emprunteurs where id_empr=" & FcStr(TxtSortie0.Text), Ds)
            If Ds.Tables(0).Rows.Count = 0 Then
                Ds.Dispose()
                OuvrirDataSet("select utilisable,f_image,id_empr from emprunteurs where cb_empr=" & FcStr(TxtSortie0.Text), Ds)
                If Ds.Tables(0).Rows.Count = 1 Then
                    TxtSortie0.Text = AfficheStr(Ds.Tables(0).Rows(0).Item(2))
                End If
            End If

            If Ds.Tables(0).Rows.Count = 0 Then
				Ds.Dispose()
				LblMess.Text = LireChaine(26)
				LblMess.ForeColor = System.Drawing.Color.Red
                ImgEmpr.Visible = False
            Else
				' A borrower who is found but has utilisable other than 1 gets message 158, and
				' CmdVA0 stays disabled.
				If Ds.Tables(0).Rows(0).Item(0) = 1 Then
                    'Test sur l'image

                    Try
                        ' f_image is used as a file path. A null value or any load error hides the
                        ' picture and does not stop validation.
                        If Not IsDBNull(Ds.Tables(0).Rows(0).Item(1)) Then
                            ImgEmpr.Load(Ds.Tables(0).Rows(0).Item(1))
                            ImgEmpr.Visible = True
                        Else
                            ImgEmpr.Visible = False
                        End If
                    Catch
                        ImgEmpr.Visible = False
                    End Try

                    Ds.Dispose()
                    '*******************************************************

                    OuvrirDataSet("select drprdem from prets where id_empr=" & FcStr(TxtSortie0.Text) & " and etat=1", Ds)
					CptMvts = Ds.Tables(0).Rows.Count
					For Cpt As Integer = 0 To Ds.Tables(0).Rows.Count - 1
                        If Ds.Tables(0).Rows(Cpt).Item(0) < Now Then CptMvtsRetard = CptMvtsRetard + 1
                    Next Cpt
                    Ds.Dispose()
                    ' Three open loans with one late give "3 … (1 …" in red; with none late the
                    ' text is blue, and with no open loans a black message is shown.
                    If CptMvts > 0 Then
                        LblMess.Text = CptMvts & " " & LireChaine(323) & " (" & CptMvtsRetard & " " & LireChaine(324)

						If CptMvtsRetard = 0 Then
							LblMess.ForeColor = System.Drawing.Color.Blue
						Else
							LblMess.ForeColor = System.Drawing.Color.Red
						End If
					Else
						LblMess.Text = LireChaine(325)
						LblMess.ForeColor = System.Drawing.Color.Black
					End If
					CmdVA0.Enabled = True
                Else
                    LblMess.Text = LireChaine(158)
                    LblMess.ForeColor = System.Drawing.Color.Red
                    ImgEmpr.Visible = False
                End If
            End If
        Else
			LblMess.Text = ""
            ImgEmpr.Visible = False
        End If
	End Sub
	
	Private Sub _TlbLignes_Button1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbLignes_Button1.Click
        Close()
	End Sub
	
	''' <summary>
	''' Removes the selected row from the grid of the visible side. Row 0 is the header, so a row
	''' index of 0 or less removes nothing.
	''' </summary>
	Private Sub _TlbFonctions_Button1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbFonctions_Button1.Click
        ' With both tabs present the tab index picks the grid; otherwise 0 means outgoing and any
        ' other value means returns.
        If shTypeMvtRapide = 2 Then
            If TabCMvt.SelectedIndex = 0 Then
                If C1FGSorties.Row > 0 Then
                    C1FGSorties.RemoveItem(C1FGSorties.Row)
                End If
            Else
                If C1FGRetours.Row > 0 Then
                    C1FGRetours.RemoveItem(C1FGRetours.Row)
                End If
            End If
        Else
            If shTypeMvtRapide = 0 Then
                If C1FGSorties.Row > 0 Then
                    C1FGSorties.RemoveItem(C1FGSorties.Row)
                End If
            Else
                If C1FGRetours.Row > 0 Then
                    C1FGRetours.RemoveItem(C1FGRetours.Row)
                End If
            End If
        End If
    End Sub
	
	Private Sub cmdInfoEmpr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdInfoEmpr.Click
		If TxtSortie0.Text <> "" Then
			' The borrower id is passed to the information form through the global vgIdElem_Info.
			vgIdElem_Info = Trim(UCase(TxtSortie0.Text))
			Dim FrmInformationEmprunteur As New FrmInformationEmprunteur
			FrmInformationEmprunteur.ShowDialog()
		Else
			Beep()
		End If
	End Sub
	
	Private Sub CmdEffacer2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdEffacer2.Click
		TxtRetour0.Text = ""
		TxtRetour0.Focus()
	End Sub
	
	''' <summary>
	''' Tab index 0 is the outgoing tab only when both tabs exist; the handler swaps which pair of
	''' validate and reset buttons is visible.
	''' </summary>
	Private Sub TabCMvt_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TabCMvt.SelectedIndexChanged
		If TabCMvt.SelectedIndex = 0 Then
			CmdVA2.Visible = False
			CmdVA3.Visible = False
			CmdVA0.Visible = True
			CmdVA1.Visible = True
			TxtSortie0.Select()
		Else
			CmdVA0.Visible = False
			CmdVA1.Visible = False
			CmdVA2.Visible = True
			CmdVA3.Visible = True
			TxtRetour0.Select()
		End If
	End Sub
	
    ''' <summary>
    ''' Adds a scanned piece to the returns grid. If the barcode is already listed, it clears the
    ''' box and returns False.
    ''' </summary>
    Function RetourNS() As Boolean
        Dim Ds As DataSet
        Dim DataLig As String
        Dim IdPiece As String
        Dim DesPiece As String
        Dim NumPret As String
        Dim NumLP As Integer
        Dim Emprunteur As String
        Dim Cpt As Integer
        Dim DoubleChoix As Boolean

        TxtRetour0.Text = UCase(Trim(TxtRetour0.Text))

        DoubleChoix = False
        If C1FGRetours.Rows.Count > 1 Then
            For Cpt = 1 To C1FGRetours.Rows.Count - 1

                If C1FGRetours.Item(Cpt, 0).ToString = TxtRetour0.Text Then
                    DoubleChoix = True
                    RetourNS = False

                    Cpt = C1FGRetours.Rows.Count - 1
                    TxtRetour0.Text = ""

                End If

            Next
        End If

		If Not DoubleChoix Then
			
			' The piece must match exactly one barcode and have etatsys 1; any other state gives
			' message 326.
			OuvrirDataSet("select etatsys,id_piece,des_piece from pieces where cbarres=" & FcStr(TxtRetour0.Text), Ds)
            If (Ds.Tables(0).Rows.Count = 1) Then

                If Ds.Tables(0).Rows(0).Item(0) <> 1 Then
                    Obj_Res_Dranotra.Message(326)
                    RetourNS = False
                Else
                    IdPiece = Ds.Tables(0).Rows(0).Item(1)
                    DesPiece = Ds.Tables(0).Rows(0).Item(2)
                    Ds.Dispose()
                    ' The piece must have exactly one open loan line (etat 1); otherwise message
                    ' 327 is shown.
                    OuvrirDataSet("select num_pr,nl_pr,idmag,idempl from lignes_prets,pieces where pieces.id_piece=lignes_prets.id_piece and pieces.id_piece=" & FcStr(IdPiece) & " and etat=1", Ds)
                    If (Ds.Tables(0).Rows.Count = 1) Then

                        NumPret = Ds.Tables(0).Rows(0).Item(0)
                        NumLP = Ds.Tables(0).Rows(0).Item(1)
                        ' The location column is "idmag - idempl", or empty when idmag is null.
                        If IsDBNull(Ds.Tables(0).Rows(0).Item(2)) Then
                            DataLig = ""
                        Else
                            DataLig = Ds.Tables(0).Rows(0).Item(2) & " - " & Ds.Tables(0).Rows(0).Item(3)
                        End If
                        Ds.Dispose()
                        OuvrirDataSet("select id_empr from prets where num_pr=" & FcStr(NumPret), Ds)

                        ' Columns are barcode, id_piece, designation, location, borrower, loan
                        ' number and line number. CmdVA2 reads columns 1, 4, 5 and 6.
                        C1FGRetours.AddItem(TxtRetour0.Text & vbTab & IdPiece & vbTab & DesPiece & vbTab & DataLig & vbTab & Ds.Tables(0).Rows(0).Item(0) & vbTab & NumPret & vbTab & NumLP)
                        RetourNS = True
                    Else
                        Obj_Res_Dranotra.Message(327)
                        RetourNS = False
                    End If
                    C1FGRetours.AutoSizeCols()
                End If

            Else
                If Ds.Tables(0).Rows.Count = 0 Then
                    Obj_Res_Dranotra.Message(106)
                Else
                    Obj_Res_Dranotra.Message(108)
                End If

                RetourNS = False
            End If
			Ds.Dispose()
		End If
    End Function
	
	Private Sub CmdPlus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdPlus.Click
		If RetourNS Then TxtRetour0.Text = ""
		TxtRetour0.Select()
	End Sub
	
	Private Sub CmdVA3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA3.Click
		C1FGRetours.Rows.Count = 1
		TxtRetour0.Text = ""
		TxtRetour0.Select()
		
	End Sub
	
	Private Sub CmdVA2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA2.Click
		Dim Cpt As Integer
		Dim Ds As DataSet
		
		' A barcode left in the box is added first; if RetourNS refuses it, no return is
		' processed.
		If TxtRetour0.Text <> "" Then
			If Not RetourNS Then Exit Sub
			TxtRetour0.Text = ""
		End If
		
		If C1FGRetours.Rows.Count > 1 Then
			
			Cpt = 1
			' Cpt advances only on failure, because removing a row shifts the next one into its
			' place. With rows 1 to 3 where row 2 fails, row 1 is removed, the old row 2 moves to
			' 1 and fails, Cpt becomes 2, and the old row 3 is processed. Only the failed row
			' remains.
			Do While Cpt < C1FGRetours.Rows.Count
				vgIdPiece = C1FGRetours.Item(Cpt, 1)
				vgIdElem = C1FGRetours.Item(Cpt, 4)
				vgNumPret = C1FGRetours.Item(Cpt, 5)
				vgNLPret = C1FGRetours.Item(Cpt, 6)
				
				Try
					' Each row has its own transaction: the piece goes back to etatsys 0, a
					' movement is logged and the line gets etat 2 with its real return date.
					OuvertureTransaction()
					ExecuteSQL("update pieces set etatsys=0 where id_piece=" & FcStr(vgIdPiece))
					ExecuteSQL("insert into mvts_pieces values(" & FcStr(vgIdPiece) & "," & FcStr(LireChaine(53)) & "," & FcDate(2, Now) & "," & FcStr(vgIdElem) & "," & FcStr(vgNumPret) & ",2)")
					
					ExecuteSQL("update lignes_prets set etat=2,dr_pr_reel=" & FcDate(2, Now) & " where num_pr=" & FcStr(vgNumPret) & " and nl_pr=" & vgNLPret)
					
					FermetureTransaction(True)
					
					' After the commit, the loan itself is closed with etat 2 once none of its
					' lines has another state.
					OuvrirDataSet("select nl_pr from lignes_prets where num_pr=" & FcStr(vgNumPret) & " and etat<>2", Ds)
					If Ds.Tables(0).Rows.Count = 0 Then
						ExecuteSQL("update prets set etat=2,drprreel=" & FcDate(2, Now) & " where num_pr=" & FcStr(vgNumPret))
					End If
					Ds.Dispose()
					
					C1FGRetours.RemoveItem(Cpt)
					
				Catch Ex As Exception
					' A failure rolls back this row only and reports the piece by id and
					' designation; rows already returned stay committed.
					FermetureTransaction(False)
                    Obj_Res_Dranotra.Message(328, C1FGRetours.Item(Cpt, 1) & " - " & C1FGRetours.Item(Cpt, 2))
                    Cpt = Cpt + 1
				End Try
			Loop 
		Else
			Beep()
		End If
		
	End Sub
	
	Private Sub TxtRetour0_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TxtRetour0.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		If KeyAscii = System.Windows.Forms.Keys.Return Then
			' With the auto-add box checked, Enter adds the piece at once. Otherwise focus moves
			' to CmdPlus so the user confirms from there.
			If chkAjout2.Checked Then
				If RetourNS Then TxtRetour0.Text = ""
				TxtRetour0.Select()
			Else
				CmdPlus.Select()
			End If
            KeyAscii = 0
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	Private Sub TxtSortie2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TxtSortie2.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        If KeyAscii = System.Windows.Forms.Keys.Return Then
			' Same pattern as the returns box: the chkAjout state decides between adding on Enter
			' and moving focus to cmdAjout.
			If chkAjout.Checked Then
                If AjoutNS Then TxtSortie2.Text = ""
                TxtSortie2.Select()
            Else
                cmdAjout.Select()
            End If

            KeyAscii = 0
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub

    Private Sub chkAjout_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles chkAjout.CheckedChanged
        ' The add button is needed only when Enter does not already add the piece.
        cmdAjout.Visible = Not chkAjout.Checked
    End Sub

    Private Sub chkAjout2_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles chkAjout2.CheckedChanged
        CmdPlus.Visible = Not chkAjout2.Checked
    End Sub

	Private Sub cmdCreer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCreer.Click
		
		Dim FrmCreerEmprunteur As New FrmCreerEmprunteur
		
		' The create form starts with the typed text. When ValidDialogue is set, the new
		' borrower's id arrives in vgIdElem and is validated at once.
		FrmCreerEmprunteur.TxtEmpr0.Text = TxtSortie0.Text
        FrmCreerEmprunteur.ShowDialog()
		
		If ValidDialogue Then
			TxtSortie0.Text = vgIdElem
			AfficheInfoEmprunteur()
		End If
		
	End Sub
	
	Private Sub cmdJplus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdJplus.Click
		' CDate parses the current field text, then one day is added. For example, 15:20 today
		' becomes 15:20 tomorrow. Text that is not a date makes CDate raise an exception.
		TxtDHRetourPrev.Text = AfficheDate(1, DateAdd(Microsoft.VisualBasic.DateInterval.Day, 1, CDate(TxtDHRetourPrev.Text)))
	End Sub
	
	Private Sub cmdJMoins_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdJMoins.Click
		' Same step as cmdJplus, moving the planned return back by one day.
		TxtDHRetourPrev.Text = AfficheDate(1, DateAdd(Microsoft.VisualBasic.DateInterval.Day, -1, CDate(TxtDHRetourPrev.Text)))
	End Sub
	
	Private Sub cmdHPlus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHPlus.Click
		' Adds one hour to the planned return, so 15:20 becomes 16:20.
		TxtDHRetourPrev.Text = AfficheDate(1, DateAdd(Microsoft.VisualBasic.DateInterval.Hour, 1, CDate(TxtDHRetourPrev.Text)))
	End Sub
	
	Private Sub cmdHMoins_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHMoins.Click
		' Takes one hour off the planned return, so 15:20 becomes 14:20.
		TxtDHRetourPrev.Text = AfficheDate(1, DateAdd(Microsoft.VisualBasic.DateInterval.Hour, -1, CDate(TxtDHRetourPrev.Text)))
	End Sub


    ''' <summary>
    ''' Replaces the outgoing grid with the lines of the chosen prepared loan. Index 0 is the label
    ''' entry and leaves the grid empty.
    ''' </summary>
    Private Sub CboPretsPrepa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboPretsPrepa.SelectedIndexChanged

        Dim Ds As DataSet
        Dim Cpt As Short

        C1FGSorties.Rows.Count = 1
        If CboPretsPrepa.SelectedIndex > 0 Then

            OuvrirDataSet("select pieces.id_piece,des_piece,codelieu,etatsys,cbarres,dr_pr_dem from lignes_prets,pieces where pieces.id_piece=lignes_prets.id_piece and num_pr=" & FcStr(CboPretsPrepa.Text), Ds)

            If Ds.Tables(0).Rows.Count > 0 Then
                ' The first line's requested return date is used only if it is still in the
                ' future; otherwise the current planned return is kept.
                If CDate(Ds.Tables(0).Rows(0).Item(5)) > Now Then TxtDHRetourPrev.Text = AfficheDate(1, Ds.Tables(0).Rows(0).Item(5))
                For Cpt = 0 To Ds.Tables(0).Rows.Count - 1
                    ' Only pieces whose etatsys is 0 are loaded, in the same column order that
                    ' AjoutNS uses.
                    If Ds.Tables(0).Rows(Cpt).Item(3) = 0 Then
                        C1FGSorties.AddItem(AfficheStr(Ds.Tables(0).Rows(Cpt).Item(4)) & vbTab & Ds.Tables(0).Rows(Cpt).Item(0) & vbTab & Ds.Tables(0).Rows(Cpt).Item(1) & vbTab & AfficheStr(Ds.Tables(0).Rows(Cpt).Item(2)))
                        C1FGSorties.AutoSizeCols()
                    End If
                Next
            End If

            Ds.Dispose()

        End If
    End Sub
End Class
