' Lets the user filter the pieces table by place, family and a text search, view the matches in a
' grid and pick one. RemplirGrPieces builds the WHERE clause from the two combos, the text box and
' its radio buttons, then reloads the grid and selects the first result. Every filter control's
' change handler calls it. Validating or double-clicking stores the current row's id and
' designation in vgIdPiece and vgDesignPiece and sets RetourValide to True. Cancelling, or having
' no data row, sets it to False.
Option Strict Off
Option Explicit On
Friend Class FrmCherchePiece
	Inherits System.Windows.Forms.Form

	Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
		' Row 0 is the header, so only a data row counts as a choice. Columns 0 and 1 are id_piece
		' and des_piece, following the select list order.
		If C1FGPieces.Row > 0 Then
			vgIdPiece = C1FGPieces.Item(C1FGPieces.Row, 0)
            vgDesignPiece = C1FGPieces.Item(C1FGPieces.Row, 1)
            RetourValide = True
		Else
			RetourValide = False
		End If
		Me.Close()
	End Sub

	Private Sub FrmCherchePiece_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Obj_Res_Dranotra.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_Dranotra.InitBouton(CmdVA1, 3, 0, 0)
        Me.Text = LireChaine(295)
        LblPieces1.Text = LireChaine(34)
        LblLieu.Text = LireChaine(389)
		LblFiltre4.Text = LireChaine(296)
		RdbFiltre0.Text = LireChaine(28)
		RdbFiltre1.Text = LireChaine(29)
        RdbFiltre2.Text = LireChaine(35)
        RdbSup0.Text = LireChaine(297)
		RdbSup1.Text = LireChaine(298)
        RdbSup2.Text = LireChaine(299)
		C1FGPieces.Cols(0).Caption = LireChaine(28)
		C1FGPieces.Cols(1).Caption = LireChaine(29)
		C1FGPieces.Cols(2).Caption = LireChaine(34)
        C1FGPieces.Cols(3).Caption = LireChaine(389)
        C1FGPieces.Cols(4).Caption = LireChaine(121)
        C1FGPieces.Cols(5).Caption = LireChaine(388)
        Init_C1FG(C1FGPieces, 1)
        RemplirCbo("lieux", "codelieu", "", CboLieu, False, True, False)
        RemplirCbo("fpieces", "id_fp", "", CboFamille, False, True, False)
        RemplirGrPieces()
	End Sub

	Private Sub RemplirGrPieces()
		Dim nowhere As String
		Dim lwhere As String
		nowhere = ""
		lwhere = ""
        ' Only entries after the first add a condition, so index 0 (or no selection) means no
        ' place filter. The family combo below works the same way.
        If CboLieu.SelectedIndex > 0 Then
            nowhere = "where codelieu=" & FcStr(CboLieu.Text)
        End If
        If CboFamille.SelectedIndex > 0 Then
            If nowhere = "" Then
                nowhere = "where "
            Else
                nowhere = nowhere & " and "
            End If
            nowhere = nowhere & " id_fp=" & FcStr(CboFamille.Text)
        End If
        ' The search field is chosen by RdbFiltre and the match mode by RdbSup. For example,
        ' des_piece with RdbSup1 and text "AB" gives des_piece like FcStr("AB%"), a starts-with
        ' match. RdbSup0 surrounds the text with % for a contains match, and the remaining choice
        ' is ends-with.
        If TxtChamp.Text <> "" Then
			If RdbFiltre0.Checked = True Then
                lwhere = "pieces.id_piece"
            ElseIf RdbFiltre1.Checked = True Then
				lwhere = "des_piece"
			Else
                lwhere = "codelieu"
            End If
			lwhere = lwhere & " like "
			If RdbSup0.Checked = True Then
				lwhere = lwhere & FcStr("%" & TxtChamp.Text & "%")
			ElseIf RdbSup1.Checked = True Then
				lwhere = lwhere & FcStr(TxtChamp.Text & "%")
			Else
				lwhere = lwhere & FcStr("%" & TxtChamp.Text)
			End If
		End If
        ' The text condition is ANDed after any place or family condition, for example "where
        ' codelieu=... and des_piece like ...".
        If lwhere <> "" Then
            If (nowhere = "") Then
                nowhere = "where " & lwhere
            Else
                nowhere = nowhere & " and " & lwhere
            End If
        End If
        Dim RsPieces As DataSet
        OuvrirDataSet("select id_piece,des_piece,id_fp,codelieu,cbarres,idprop from pieces " & nowhere & " order by id_piece", RsPieces)
        RemplirC1FG_DS(C1FGPieces, RsPieces, 1, 0, 6, New Short() {0, 1, 2, 3, 4, 5}, New Char() {"T", "T", "T", "T", "T", "T"}, True)
        RsPieces.Dispose()

        ' Rows.Count includes the header row, so the first result is selected only when at least
        ' one data row exists.
        If C1FGPieces.Rows.Count > 1 Then
            C1FGPieces.Row = 1
        End If
    End Sub

    Private Sub RdbFiltre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RdbFiltre2.Click, RdbFiltre1.Click, RdbFiltre0.Click
        ' Only the button that ends up checked triggers a reload.
        If eventSender.Checked Then
            RemplirGrPieces()
        End If
	End Sub

	Private Sub RdbSup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RdbSup2.Click, RdbSup1.Click, RdbSup0.Click
        If eventSender.Checked Then
            RemplirGrPieces()
        End If
	End Sub

	''' <summary>
	''' The buttons stay disabled while typing and are re-enabled in TxtChamp_Leave after the
	''' reload, so validation never uses results that don't match the typed text.
	''' </summary>
	Private Sub TxtChamp_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtChamp.GotFocus
		CmdVA0.Enabled = False
		CmdVA1.Enabled = False
	End Sub

    Private Sub TxtChamp_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TxtChamp.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Enter is swallowed (KeyChar becomes Chr(0) and Handled is set) and focus moves to the
        ' grid, which raises Leave and reloads the grid.
        If KeyAscii = System.Windows.Forms.Keys.Return Then
            KeyAscii = 0
            C1FGPieces.Select()
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

	Private Sub TxtChamp_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtChamp.Leave
        RemplirGrPieces()
        CmdVA0.Enabled = True
		CmdVA1.Enabled = True
	End Sub

    Private Sub CmdVA1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdVA1.Click
        ' Cancelling leaves vgIdPiece and vgDesignPiece as they were.
        RetourValide = False
        Me.Close()
    End Sub

    Private Sub C1FGPieces_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles C1FGPieces.DoubleClick
        ' A double-click only validates when a data row exists, reusing the validate button's
        ' handler.
        If Me.C1FGPieces.Rows.Count > 1 Then
            CmdVa0_Click(CmdVA0, New System.EventArgs())
        End If
    End Sub

    Private Sub CboEtat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboLieu.SelectedIndexChanged, CboLieu.SelectedIndexChanged
        RemplirGrPieces()
    End Sub

    Private Sub CboFamille_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboFamille.SelectedIndexChanged
        RemplirGrPieces()
    End Sub
End Class
