' Lists part movements (mvts_pieces joined to pieces) in a grid for a date range, optionally
' narrowed by a part family, a single part reference or an element picked in a search dialog. Each
' filter control ends by calling AfficheMvts, which builds the query's condition tail and
' requeries only when that tail differs from the one kept in strReqEnCours. Date boxes record
' their values on Enter so that Leave can tell whether the range changed. The toolbar prints with
' a report filter built from the same controls, and a right-click hands the selected part to a
' shared context menu through global variables.
Option Strict Off
Option Explicit On

Friend Class FrmHisto
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Snapshot of the date range taken on Enter; Leave compares against it and falls back to it
	''' when the typed text is not a date.
	''' </summary>
	Private vDateMin As Date
	Private vDateMax As Date
	''' <summary>
	''' When False, changing the family combo from code does not trigger a requery.
	''' </summary>
	Private vboolCboChange As Boolean = True
	''' <summary>
	''' Condition tail of the last query run; it starts empty, so the first AfficheMvts call always
	''' queries.
	''' </summary>
	Private strReqEnCours As String = ""
	
	Private Sub CmdFiltre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFiltre.Click
		
		' Globals are set before the search dialog is prepared and shown; RetourValide,
		' TypeSelEquip, vgIdElem and vgLibElem are read back after it closes.
		SelGrEquip = 3
		vgInutilisableOK = True
		Dim FRechEmpr As New FrmRechEmpr
		FRechEmpr.PreChargement()
		FRechEmpr.ShowDialog()
		If RetourValide Then
			' With 0, the hidden box holds the element id that AfficheMvts adds as a condition;
			' with 4, "*" means no element condition. Other values leave both boxes unchanged.
			Select Case TypeSelEquip
				Case 0
					TxtFiltreCache.Text = vgIdElem
					TxtFiltreVisible.Text = vgIdElem & " - " & vgLibElem
				Case 4
					TxtFiltreCache.Text = "*"
					TxtFiltreVisible.Text = "*"
			End Select
			AfficheMvts()
		End If
	End Sub
	
	Private Sub CboFiltreFamille_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboFiltreFamille.SelectedIndexChanged
		If vboolCboChange Then
			AfficheMvts()
		End If
	End Sub
	
	Private Sub CmdPiece_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdPiece.Click
		'cherche d'une référence particulière
		
		Dim fchppiece As New FrmCherchePiece()
		fchppiece.ShowDialog()
		
		If RetourValide Then
			' The guard is switched off so that resetting the family to index 0 does not requery;
			' the single requery below runs with the new part reference, which overrides the
			' family anyway.
			vboolCboChange = False
			CboFiltreFamille.SelectedIndex = 0
			vboolCboChange = True
			TxtPiece.Text = vgIdPiece
		Else
			' A cancelled search clears the part reference, so the requery falls back to the
			' family filter.
			TxtPiece.Text = ""
		End If
		AfficheMvts()
	End Sub
	
	Private Sub FrmHisto_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Text = LireChaine(300)
		
		Icon = Obj_Res_Dranotra.LireResIcone(1)
		
		Obj_Res_Dranotra.InitBouton(CmdPiece, 46, 0, 295)
		
		LblDate0.Text = LireChaine(252)
		LblDate1.Text = LireChaine(253)
		LblFam.Text = LireChaine(34)
		RemplirCbo("fpieces", "id_fp", "", CboFiltreFamille, False, True, False)
		
		LblDate3.Text = LireChaine(37)
		LblDate4.Text = LireChaine(219)
		' Default range is two months back to today; for example, 15/05 gives 15/03.
		TxtDate0.Text = DateAdd(Microsoft.VisualBasic.DateInterval.Month, - 2, Today)
		TxtDate1.Text = Today
		
		'Init tlbDemande
		Obj_Res_Dranotra.InitToolStrip(TlbDemande, 2, New Short() {0, 2}, New Short() {26, 27}, New Short() {21, 22})
		
		C1FGMvts.Cols(0).Caption = LireChaine(248)
		C1FGMvts.Cols(1).Caption = LireChaine(28)
		C1FGMvts.Cols(2).Caption = LireChaine(29)
		C1FGMvts.Cols(3).Caption = LireChaine(291)
		C1FGMvts.Cols(4).Caption = LireChaine(37)
		C1FGMvts.Cols(5).Caption = LireChaine(40)
		Init_C1FG(C1FGMvts, 1)
		' Starts with no element condition for the first listing.
		TypeSelEquip = 4
		
		
		AfficheMvts()
	End Sub
	
	Private Sub TxtDate0_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDate0.Leave
		' Invalid text beeps and restores the value captured on Enter; a requery happens only if
		' either bound differs from that snapshot.
		If Not IsDate(TxtDate0.Text) Then
			Beep()
			TxtDate0.Text = vDateMin
		End If
		If vDateMin <> CDate(TxtDate0.Text) Or vDateMax <> CDate(TxtDate1.Text) Then
			AfficheMvts()
		End If
	End Sub
	
	Private Sub TxtDate1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDate1.Leave
		If Not IsDate(TxtDate1.Text) Then
			Beep()
			TxtDate1.Text = vDateMax
		End If
		If vDateMin <> CDate(TxtDate0.Text) Or vDateMax <> CDate(TxtDate1.Text) Then
			AfficheMvts()
		End If
	End Sub
	
	Private Sub TxtDate_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate0.TextChanged, TxtDate1.TextChanged
		
		ChangeChampDate(eventSender)
		
	End Sub
	
	Private Sub TxtDate_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate0.DoubleClick, TxtDate1.DoubleClick
		
		' Moving focus to the grid raises Leave on the date box, which runs the change check.
		DoubleClicPlageDate(TxtDate0, TxtDate1)
		C1FGMvts.Select()
	End Sub
	
	Private Sub TxtDate_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate0.Enter, TxtDate1.Enter
		' Snapshot used by the Leave handlers to detect a changed range.
		vDateMin = CDate(TxtDate0.Text)
		vDateMax = CDate(TxtDate1.Text)
		
	End Sub
	
	Private Sub TxtPiece_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPiece.Leave
		Dim RsTmp As DataSet
		' The reference is trimmed, upper-cased and checked against pieces. An unknown one shows
		' message 286 without requerying, and an empty one requeries without a part filter.
		TxtPiece.Text = Trim(TxtPiece.Text)
		If TxtPiece.Text <> "" Then
			TxtPiece.Text = UCase(TxtPiece.Text)
			OuvrirDataSet("select id_piece from pieces where id_piece=" & FcStr(TxtPiece.Text), RsTmp)
			If RsTmp.Tables(0).Rows.Count > 0 Then
				AfficheMvts()
			Else
				Obj_Res_Dranotra.Message(286, "")
			End If
			RsTmp.Dispose()
		Else
			AfficheMvts()
		End If
	End Sub
	
	Private Sub AfficheMvts()
		Dim strTmp1 As String
		Dim strTmpRef As String
		Dim DateMax As Date
		strTmp1 = ""
		
		Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		
		' A part reference takes precedence over the family, which applies only for index > 0.
		If TxtPiece.Text = "" Then
			If CboFiltreFamille.SelectedIndex > 0 Then
				strTmp1 = " and id_fp=" & FcStr(CboFiltreFamille.Text)
			End If
		Else
			strTmp1 = " and pieces.id_piece=" & FcStr(TxtPiece.Text)
		End If
		strTmpRef = FcStr(TxtFiltreCache.Text)
		Select Case TypeSelEquip
			Case 0
				strTmp1 = strTmp1 & " and mvts_pieces.element=" & strTmpRef
			Case 4
		End Select
		
		' The end date is stretched to midnight of the next day, an exclusive bound, so all its
		' movements are listed. For example, 10/03 becomes 11/03 00:00.
		DateMax = DateAdd(Microsoft.VisualBasic.DateInterval.Day, 1, CDate(TxtDate1.Text))
		
		Dim RsMvts As DataSet
		Dim strTmp2 As String
		
		' The tail starts after "date_ev>=". Comparing it with the last one avoids hitting the
		' database again when Leave events fire with unchanged filters.
		strTmp2 = FcDate(1, TxtDate0.Text) & " and date_ev<" & FcDate(2, DateMax) & strTmp1
		
		If strTmp2 <> strReqEnCours Then
			strReqEnCours = strTmp2
			OuvrirDataSet("select mvts_pieces.*,pieces.des_piece from mvts_pieces,pieces where pieces.id_piece=mvts_pieces.id_piece and date_ev>=" & strTmp2 & " order by date_ev desc", RsMvts)
			
			RemplirC1FG_DS(C1FGMvts, RsMvts, 1, 0, 6, New Short(){2, 0, 6, 1, 3, 4}, New Char(){"H", "T", "T", "T", "T", "T"}, True)
			
			RsMvts.Dispose()
		End If
		
		Cursor.Current = System.Windows.Forms.Cursors.Default
	End Sub

    Private Sub FrmHisto_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        ' The grid stretches from its top-left corner to fill the client area, and any sizing
        ' error is ignored.
        On Error Resume Next
        C1FGMvts.Width = Me.ClientSize.Width - C1FGMvts.Left
        C1FGMvts.Height = Me.ClientSize.Height - C1FGMvts.Top
    End Sub

    Private Sub TlbDemande_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbDemande_Button3.Click, _TlbDemande_Button2.Click, _TlbDemande_Button1.Click
        Dim Button As System.Windows.Forms.ToolStripItem
        Button = CType(eventSender, System.Windows.Forms.ToolStripItem)
        ' The clicked item is identified by its position in the toolbar: 0 prints and 2 closes.
        Select Case Button.Owner.Items.IndexOf(Button)
            Case 0 'Imprimer
                ' More than one row means at least one movement beyond the header row.
                If C1FGMvts.Rows.Count > 1 Then
                    ObjImpression.IdFonction = 3
                    ' The report filter uses the end date itself with an inclusive "to date",
                    ' whereas the query uses the next-day exclusive bound. Dates are formatted as
                    ' year, month, day with commas.
                    ObjImpression.ParamLong = "({mvts_pieces.date_ev} in date (" & Format(CDate(TxtDate0.Text), "yyyy,MM,dd") & ") to date (" & Format(CDate(TxtDate1.Text), "yyyy,MM,dd") & "))"
                    If TxtPiece.Text = "" Then
                        If CboFiltreFamille.SelectedIndex > 0 Then
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({pieces.id_fp}=" & """" & CboFiltreFamille.Text & """" & ")"
                        End If
                    Else
                        ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({pieces.id_piece} = " & """" & TxtPiece.Text & """" & ")"
                    End If
                    Select Case TypeSelEquip
                        Case 0
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({mvts_pieces.element}= " & """" & TxtFiltreCache.Text & """" & ")"
                        Case 4
                    End Select
                    ' The short filter adds the part id in column 1 of the current grid row.
                    ObjImpression.ParamCourt = ObjImpression.ParamLong & " and ({mvts_pieces.id_piece} = " & """" & C1FGMvts.GetData(C1FGMvts.Row, 1) & """" & ")"
                    ObjImpression.Titre = LireChaine(49)
                    ObjImpression.Imprime()
                Else
                    Beep()
                End If
            Case 2 'fermer
                Close()
        End Select
    End Sub

    Private Sub C1FGMvts_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGMvts.MouseDown
        ' A right-click on a data row stores the part id, the grid and the title in globals for
        ' vgMenuPiece, which then becomes the form's context menu.
        If e.Button = Windows.Forms.MouseButtons.Right And C1FGMvts.Row > 0 Then
            vgIdPiece_Info = C1FGMvts.GetData(C1FGMvts.Row, 1)
            vgC1FGPrGrid = C1FGMvts
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub
End Class
