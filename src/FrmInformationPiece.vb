' Shows a read-only sheet for the piece whose id is in the shared vgIdPiece_Info. The load handler
' sets label, tab and grid-header texts from LireChaine, then calls LecturePiece. LecturePiece
' reads the piece row, fills its boxes, state label and picture, looks up the place and owner
' details, and calls AfficheGrilles to fill the loans grid and the movements grid. The toolbar can
' open a search dialog; when RetourValide is True afterwards, vgIdPiece is copied into
' vgIdPiece_Info and LecturePiece rebuilds the sheet.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class FrmInformationPiece
	Inherits System.Windows.Forms.Form
	Dim boolCherche As Boolean
	''' <summary>
	''' Created on the first search click, flagged in boolCherche, and reused by later searches; it
	''' is disposed only when the sheet is closed through the toolbar.
	''' </summary>
	Dim vFrmCherchePiece As FrmCherchePiece
	
	''' <summary>
	''' Captions and both Init_C1FG calls happen before LecturePiece, so the grids already have
	''' their headers when AfficheGrilles adds rows.
	''' </summary>
	Private Sub FrmInformationPiece_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		'Génère une erreur non bloquante sous Win95
		Me.Icon = Obj_Res_Dranotra.LireResIcone(1)
        'Position de la toolbar
        Call Obj_Res_Dranotra.InitToolStrip(TlbPieces, CShort(2), New Short() {CShort(0), CShort(2)}, New Short() {CShort(46), CShort(27)}, New Short() {CShort(295), CShort(22)})
		'adapter la fiche information des pièces
        LblPieces0.Text = LireChaine(28)
        LblPieces1.Text = LireChaine(29)
        LblPieces2.Text = LireChaine(31)
        LblPieces3.Text = LireChaine(34)
        LblPieces4.Text = LireChaine(100)
        LblPieces5.Text = LireChaine(389)
        LblPieces6.Text = LireChaine(44)
        LblPieces7.Text = LireChaine(121)
        LblPieces8.Text = LireChaine(390)
        LblPieces9.Text = LireChaine(388)
        TabPage1.Text = LireChaine(243)
        TabPage5.Text = LireChaine(206)
        TabPage2.Text = LireChaine(287)
        LblVsF3.Text = LireChaine(206)
        'en tête de grille
        C1FGPieces2.Cols(0).Caption = LireChaine(40)
        C1FGPieces2.Cols(1).Caption = LireChaine(30)
        C1FGPieces2.Cols(2).Caption = LireChaine(37)
        C1FGPieces2.Cols(3).Caption = LireChaine(33)
        C1FGPieces2.Cols(4).Caption = LireChaine(127)
        C1FGPieces2.Cols(5).Caption = LireChaine(128)
        C1FGPieces2.Cols(6).Caption = LireChaine(192)
        C1FGPieces2.Cols(7).Caption = LireChaine(180)
        C1FGPieces2.Cols(8).Caption = LireChaine(305)
        C1FGPieces2.Cols(9).Caption = LireChaine(335)
        Call Init_C1FG(C1FGPieces2, 1)
        LblVsF8.Text = LireChaine(300)
        'en tête de grille
        C1FGPieces6.Cols(0).Caption = LireChaine(248)
        C1FGPieces6.Cols(1).Caption = LireChaine(37)
        C1FGPieces6.Cols(2).Caption = LireChaine(40)
        C1FGPieces6.Cols(3).Caption = LireChaine(291)
        Call Init_C1FG(C1FGPieces6, 1)
        LblHisto.Text = LireChaine(301)
        boolCherche = False
        Call LecturePiece()
    End Sub
    ''' <summary>
    ''' The window title shows the id before the query runs, so it changes even when no piece row is
    ''' found.
    ''' </summary>
    Private Sub LecturePiece()
        Dim DsTemp As DataSet
        Text = LireChaine(302) & " " & vgIdPiece_Info

        Call OuvrirDataSet("select * from pieces where id_piece=" & FcStr(vgIdPiece_Info), DsTemp)
        ' When no row matches, only the dataset is disposed, so the boxes, place, owner and grids
        ' keep the previously shown piece's values.
        If DsTemp.Tables(0).Rows.Count > 0 Then
            TxtPieces0.Text = CStr(DsTemp.Tables(0).Rows(0).Item(0))
            TxtPieces1.Text = AfficheStr(DsTemp.Tables(0).Rows(0).Item(6))
            TxtPieces2.Text = AfficheStr(DsTemp.Tables(0).Rows(0).Item(8))
            TxtPieces3.Text = AfficheStr(DsTemp.Tables(0).Rows(0).Item(5))
            TxtPieces4.Text = AfficheStr(DsTemp.Tables(0).Rows(0).Item(3))
            TxtPieces5.Text = AfficheStr(DsTemp.Tables(0).Rows(0).Item(4))
            txtLieu.Text = AfficheStr(DsTemp.Tables(0).Rows(0).Item(1))
            TxtPieces7.Text = AfficheStr(DsTemp.Tables(0).Rows(0).Item(9))
            TxtPieces8.Text = AfficheStr(DsTemp.Tables(0).Rows(0).Item(7))
            TxtPieces9.Text = AfficheNum(7, DsTemp.Tables(0).Rows(0).Item(11))
            'idProprietaire
            txtProp.Text = AfficheStr(DsTemp.Tables(0).Rows(0).Item(2))

            ' Column 10 holds a state code from -2 to 1, each shown with its own string; any other
            ' value leaves LblEtat with its earlier text.
            Select Case DsTemp.Tables(0).Rows(0).Item(10)
                Case -2
                    LblEtat.Text = LireChaine(237)
                Case -1
                    LblEtat.Text = LireChaine(101)
                Case 0
                    LblEtat.Text = LireChaine(120)
                Case 1
                    LblEtat.Text = LireChaine(107)
            End Select
            'Image de la pièce
            Try
                ' Column 9, also shown in TxtPieces7, is loaded as the image path; a null value or
                ' any load failure hides the picture instead of raising an error.
                If IsDBNull(DsTemp.Tables(0).Rows(0).Item(9)) = False Then
                    ImgPiece.Load((CStr(DsTemp.Tables(0).Rows(0).Item(9))))
                    ImgPiece.Visible = True
                Else
                    ImgPiece.Visible = False
                End If
            Catch ex As Exception
                ImgPiece.Visible = False
            End Try
            ' Disposed here because DsTemp is filled again by the place and owner lookups below.
            DsTemp.Dispose()
            ' The place box is emptied, then filled from the code just shown in txtLieu; like the
            ' owner below, the lookup is skipped when the record has no place.
            txtDetailLieu.Text = ""
            If txtLieu.Text <> "" Then
                Call OuvrirDataSet("select * from lieux where codelieu=" & FcStr(txtLieu.Text), DsTemp)
                If DsTemp.Tables(0).Rows.Count > 0 Then
                    ' The text gets column 2 on one line, then columns 3 and 4 joined by a space,
                    ' then a blank line.
                    txtDetailLieu.Text = AfficheStr(DsTemp.Tables(0).Rows(0).Item(2)) & vbCrLf & AfficheStr(DsTemp.Tables(0).Rows(0).Item(3)) & " " & AfficheStr(DsTemp.Tables(0).Rows(0).Item(4) & vbCrLf & vbCrLf)
                    ' Column 6 is added only when not null, after the label text from string 95.
                    If IsDBNull(DsTemp.Tables(0).Rows(0).Item(6)) = False Then txtDetailLieu.Text = txtDetailLieu.Text & LireChaine(95) & " : " & AfficheStr(DsTemp.Tables(0).Rows(0).Item(6))
                End If
                DsTemp.Dispose()
            End If
            ' The owner box is emptied too; its lookup is skipped when the record has no owner id.
            txtDetailProp.Text = ""
            If txtProp.Text <> "" Then
                Call OuvrirDataSet("select * from proprietaires where idprop=" & FcStr(txtProp.Text), DsTemp)
                    txtDetailProp.Text = AfficheStr(DsTemp.Tables(0).Rows(0).Item(2))
                    txtDetailProp.Text = txtDetailProp.Text & " " & AfficheStr(DsTemp.Tables(0).Rows(0).Item(3))
                    txtDetailProp.Text = txtDetailProp.Text & vbCrLf
                    ' Columns 8, 9 and 10 are each added on their own line, after the label texts
                    ' 97, 95 and 96, and only when the column is not null.
                    If IsDBNull(DsTemp.Tables(0).Rows(0).Item(8)) = False Then txtDetailProp.Text = txtDetailProp.Text & LireChaine(97) & " : " & AfficheStr(DsTemp.Tables(0).Rows(0).Item(8)) & vbCrLf
                    If IsDBNull(DsTemp.Tables(0).Rows(0).Item(9)) = False Then txtDetailProp.Text = txtDetailProp.Text & LireChaine(95) & " : " & AfficheStr(DsTemp.Tables(0).Rows(0).Item(9)) & vbCrLf
                    If IsDBNull(DsTemp.Tables(0).Rows(0).Item(10)) = False Then txtDetailProp.Text = txtDetailProp.Text & LireChaine(96) & " : " & AfficheStr(DsTemp.Tables(0).Rows(0).Item(10)) & vbCrLf
            End If
            ' The grids are refreshed only when the piece row exists.
            Call AfficheGrilles()
        Else
            DsTemp.Dispose()
        End If

    End Sub
	
	''' <summary>
	''' Both grids are filled inside one Try with an empty Catch; if a query fails, the grids stay
	''' as far as they got and no error is shown.
	''' </summary>
	Private Sub AfficheGrilles()
		Dim DsTemp As DataSet
		Dim i As Integer
		Dim sLedem As String
		'-------------------------------------------------------------------------------------
		'PRETS
        Try
            ' Joins loan lines to their loans for this piece, ordered by planned return date with
            ' the newest first, then by loan number and line number.
            Call OuvrirDataSet("select prets.num_pr,nl_pr,id_empr,lignes_prets.etat,dd_pr_dem,dr_pr_dem,dd_pr_reel,dr_pr_reel,comdep,comret from lignes_prets,prets where prets.num_pr=lignes_prets.num_pr and id_piece=" & FcStr(TxtPieces0.Text) & " order by dr_pr_dem desc,prets.num_pr,nl_pr", DsTemp)
            ' A count of 1 keeps only the header row, removing the previous piece's loan rows
            ' before new rows are added.
            C1FGPieces2.Rows.Count = 1
            If DsTemp.Tables(0).Rows.Count > 0 Then
                ' Each loan line becomes one tab-separated row of ten values, in the order of the
                ' ten headers set on load; the four date columns go through AfficheDate(1, ...).
                For i = 0 To DsTemp.Tables(0).Rows.Count - 1
                    ' Column 3 holds a loan-line state from 0 to 3; any other value keeps sLedem
                    ' from the previous row, or leaves it empty on the first row.
                    Select Case DsTemp.Tables(0).Rows(i).Item(3)
                        Case 0
                            sLedem = LireChaine(42)
                        Case 1
                            sLedem = LireChaine(159)
                        Case 2
                            sLedem = LireChaine(175)
                        Case 3
                            sLedem = LireChaine(101)
                    End Select
                    'ajout d'un item (ligne)
                    C1FGPieces2.AddItem(DsTemp.Tables(0).Rows(i).Item(0) & Chr(9) & DsTemp.Tables(0).Rows(i).Item(1) & Chr(9) & DsTemp.Tables(0).Rows(i).Item(2) & Chr(9) & sLedem & Chr(9) & AfficheDate(1, DsTemp.Tables(0).Rows(i).Item(4)) & Chr(9) & AfficheDate(1, DsTemp.Tables(0).Rows(i).Item(5)) & Chr(9) & AfficheDate(1, DsTemp.Tables(0).Rows(i).Item(6)) & Chr(9) & AfficheDate(1, DsTemp.Tables(0).Rows(i).Item(7)) & Chr(9) & DsTemp.Tables(0).Rows(i).Item(8) & Chr(9) & DsTemp.Tables(0).Rows(i).Item(9))
                Next i
                C1FGPieces2.AutoSizeCols()
            End If
            DsTemp.Dispose()
            '--------------------------------------------------------------------------------
            'mvts de pièces
            Call OuvrirDataSet("select * from mvts_pieces where id_piece=" & FcStr(vgIdPiece_Info) & " and date_ev>=" & FcDate(1, DateAdd(Microsoft.VisualBasic.DateInterval.Month, -12, Today)) & " order by date_ev desc", DsTemp)
            If DsTemp.Tables(0).Rows.Count > 0 Then
                Call RemplirC1FG_DS(C1FGPieces6, DsTemp, 1, 0, 4, New Short() {2, 3, 4, 1}, New Char() {"H"c, "T"c, "T"c, "T"c}, True)
            Else
                ' RemplirC1FG_DS is called only when there are rows, so an empty result is cleared
                ' here to the header row.
                C1FGPieces6.Rows.Count = 1
            End If
            DsTemp.Dispose()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' The toolbar button's position decides the action: index 0 opens the search, and any other
    ''' button closes the sheet.
    ''' </summary>
    Private Sub TlbPieces_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbPieces_Button3.Click, _TlbPieces_Button2.Click, _TlbPieces_Button1.Click
        Dim Button As System.Windows.Forms.ToolStripItem = eventSender
        Select Case Button.Owner.Items.IndexOf(Button)
            Case 0
                'Cherche une autre pièce
                If Not boolCherche Then
                    vFrmCherchePiece = New FrmCherchePiece : boolCherche = True
                End If
                vFrmCherchePiece.ShowDialog()
                ' The sheet is reloaded only when RetourValide is True after the dialog closes;
                ' otherwise the current piece stays.
                If RetourValide = True Then
                    vgIdPiece_Info = vgIdPiece
                    Call LecturePiece()
                End If
            Case Else 'Quitter cette fiche
                ' The search dialog is disposed only if it was created, which boolCherche records.
                If boolCherche Then vFrmCherchePiece.Dispose()
                Me.Close()
        End Select
    End Sub

End Class
