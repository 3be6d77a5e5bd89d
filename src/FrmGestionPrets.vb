' Lists loan records joined to their borrowers, filtered by a creation-date range and by status
' checkboxes, with an optional lower panel that shows the lines and parts of the selected loan.
' AfficheListePrets fills the upper grid and RemplirLignesPret fills the lower grid. Each reloads
' only when its cached key (strReqEnCours or strPretChoisi) differs, so handlers blank the key to
' force a reload after a change. Toolbar actions pass the current loan to modal forms through
' shared module variables such as vgNumPret, vgIdElem and vgActionPret, then refresh the grids. In
' C1FGPrets, column 0 holds the row's Boolean selection flag, column 4 the loan number and hidden
' column 10 the borrower id.
Option Strict Off
Option Explicit On

Imports C1.Win.C1FlexGrid
Imports System.Windows.Forms
Imports System.Drawing

Partial Class FrmGestionPrets
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True while the detail panel is shown; it decides whether row changes reload the lines and
    ''' how the resize handler shares the height between the list and the panel.
    ''' </summary>
    Private bLignesVisible As Boolean
    ''' <summary>
    ''' Loan number whose lines are currently loaded in C1FGLignes; an empty value makes the next
    ''' RemplirLignesPret call requery even for the same loan.
    ''' </summary>
    Private strPretChoisi As String = ""
    ''' <summary>
    ''' Tail of the last list query (date bounds plus status filter); AfficheListePrets requeries
    ''' only when the new tail differs, so setting it to "" forces a full reload.
    ''' </summary>
    Private strReqEnCours As String = ""

    ''' <summary>
    ''' Any status checkbox change rebuilds the filter; the list is requeried only if the resulting
    ''' condition text differs from the cached one.
    ''' </summary>
    Private Sub ChkEtat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _
        ChkEtat0.Click, ChkEtat1.Click, ChkEtat2.Click
        AfficheListePrets()
    End Sub

    ''' <summary>
    ''' Toggles the detail panel, but only when the list has at least one data row (row 0 is the
    ''' header); the lines are loaded before the panel is made visible.
    ''' </summary>
    Private Sub CmdLigne_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CmdLigne.Click
        If C1FGPrets.Rows.Count > 1 Then
            If bLignesVisible = True Then
                FraDetail.Visible = False
                CmdLigne.Text = ">>"
            Else
                RemplirLignesPret()
                FraDetail.Visible = True
                CmdLigne.Text = "<<"
            End If
            ' The flag is flipped before the layout call so that the resize handler sizes the
            ' grids for the new state, not the old one.
            bLignesVisible = Not bLignesVisible
            FrmGestionBS_Resize(Me, New System.EventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Sets captions, builds both toolbars and the grid headers, picks the default date range, then
    ''' loads the list once. The panel starts hidden; the Shown handler opens it.
    ''' </summary>
    Private Sub FrmGestionPrets_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load

        Me.Text = LireChaine(201)
        Me.Icon = Obj_Res_Dranotra.LireResIcone(1)

        bLignesVisible = False

        LblDate0.Text = LireChaine(252)
        LblDate1.Text = LireChaine(253)
        Dim rec As DataSet
        ' The default start date is the earliest creation date among loans whose status is not 2,
        ' or today if there is none (MIN returns NULL on no rows).
        OuvrirDataSet("select min(dcrea_pr) from prets where etat<>2", rec)
        If Not IsDBNull(rec.Tables(0).Rows(0).Item(0)) Then
            TxtDate0.Text = AfficheDate(0, rec.Tables(0).Rows(0).Item(0))
        Else
            TxtDate0.Text = AfficheDate(0, Today)
        End If
        rec.Dispose()

        ' The default end date is one month after today, e.g. today 15 March gives 15 April.
        TxtDate1.Text = AfficheDate(0, (DateAdd(DateInterval.Month, 1, Today)))

        ' The three arrays run in parallel, one entry per button; the first gives the item
        ' positions, which are the values that TlbPrets_ButtonClick selects on (0, 2, … 18).
        Obj_Res_Dranotra.InitToolStrip(TlbPrets, 10, New Short() {0, 2, 4, 6, 8, 10, 12, 14, 16, 18}, _
                                New Short() {30, 22, 23, 84, 11, 12, 102, 35, 26, 27}, _
                                New Short() {75, 17, 18, 339, 341, 345, 321, 373, 21, 22})

        Obj_Res_Dranotra.InitToolStrip(TlbFonctions, 1, New Short() {0}, New Short() {39}, New Short() {710})


        C1FGPrets.Cols(1).Caption = LireChaine(41)
        C1FGPrets.Cols(2).Caption = LireChaine(37)
        C1FGPrets.Cols(3).Caption = LireChaine(33)
        C1FGPrets.Cols(4).Caption = LireChaine(40)
        C1FGPrets.Cols(5).Caption = LireChaine(127)
        C1FGPrets.Cols(6).Caption = LireChaine(128)
        C1FGPrets.Cols(7).Caption = LireChaine(192)
        C1FGPrets.Cols(8).Caption = LireChaine(180)
        C1FGPrets.Cols(9).Caption = LireChaine(291)
        ' Column 10 keeps the borrower id for each row; it is hidden but read by the toolbar and
        ' context-menu handlers.
        C1FGPrets.Cols(10).Visible = False
        Init_C1FG(C1FGPrets, 2)

        C1FGLignes.Cols(0).Caption = LireChaine(205)
        C1FGLignes.Cols(1).Caption = LireChaine(28)
        C1FGLignes.Cols(2).Caption = LireChaine(29)
        C1FGLignes.Cols(3).Caption = LireChaine(33)
        C1FGLignes.Cols(4).Caption = LireChaine(127)
        C1FGLignes.Cols(5).Caption = LireChaine(192)
        C1FGLignes.Cols(6).Caption = LireChaine(128)
        C1FGLignes.Cols(7).Caption = LireChaine(180)
        C1FGLignes.Cols(8).Caption = LireChaine(305)
        C1FGLignes.Cols(9).Caption = LireChaine(335)
        Init_C1FG(C1FGLignes, 2)

        ChkEtat0.Text = LireChaine(42)
        ChkEtat1.Text = LireChaine(159)
        ChkEtat2.Text = LireChaine(304)
        AfficheListePrets()

    End Sub

    ''' <summary>
    ''' Builds the WHERE tail from the two date boxes and the three status boxes. If it matches
    ''' strReqEnCours nothing is reloaded. Otherwise the grid is cleared and refilled from prets
    ''' joined with emprunteurs, overdue rows are highlighted, and the first row is selected so that
    ''' its lines can load.
    ''' </summary>
    Private Sub AfficheListePrets()
        Dim strDeliveCorps As String
        Dim strReq As String
        Dim strSelect As String
        Dim rec As DataSet
        Dim strEtat As String
        Dim cellrange As C1.Win.C1FlexGrid.CellRange
        Dim iLigneAAttribuer As Integer
        Dim strReqPrets As String

        strDeliveCorps = ""

        Cursor.Current = Cursors.WaitCursor

        ' The status filter is an OR group opened by the first checked box and closed by the last
        ' step. For example, boxes 0 and 2 give " and (etat=0 or etat=2)", box 1 alone gives " and
        ' (etat=1 )", and with no box checked the string stays empty, so no status filter applies.
        If ChkEtat0.CheckState = System.Windows.Forms.CheckState.Checked Then
            strSelect = " and (etat=0"
        Else
            strSelect = ""
        End If
        If ChkEtat1.CheckState = System.Windows.Forms.CheckState.Checked Then
            If strSelect = "" Then
                strSelect = " and (etat=1 "
            Else
                strSelect = strSelect & " or etat=1"
            End If
        End If
        If ChkEtat2.CheckState = System.Windows.Forms.CheckState.Checked Then
            If strSelect = "" Then
                strSelect = " and (etat=2)"
            Else
                strSelect = strSelect & " or etat=2)"
            End If
        Else
            If strSelect <> "" Then
                strSelect = strSelect & ")"
            End If
        End If
        ' The start date is not prefixed with a column here because the query below prepends " and
        ' dcrea_pr>=" to this whole string.
        strReqPrets = FcDate(1, TxtDate0.Text) & " and dcrea_pr<=" & FcDate(1, TxtDate1.Text) _
            & strDeliveCorps & strSelect
        If strReqPrets <> strReqEnCours Then
            strReqEnCours = strReqPrets
            ' Keeps only the header row before refilling.
            C1FGPrets.Rows.Count = 1
            ' The first custom style is (re)defined on each reload and applied below to cells that
            ' need attention.
            With C1FGPrets.Styles(CellStyleEnum.FirstCustomStyle)
                .Name = "PersoStyle"
                .ForeColor = Color.Red
                .BackColor = Color.LightYellow
            End With
            strReq = "select dcrea_pr,prets.id_empr,prets.etat,num_pr,ddprdem,drprdem,ddprreel,drprreel" _
                & ",prets.objet,des_elem" _
                & " from prets,emprunteurs" _
                & " where prets.id_empr=emprunteurs.id_empr" _
                & " and dcrea_pr>=" & strReqPrets _
                & " order by dcrea_pr,prets.id_empr"

            OuvrirDataSet(strReq, rec)

            For iLigneAAttribuer = 0 To rec.Tables(0).Rows.Count - 1
                ' Translates the numeric status in column 2 into display text for grid column 3.
                Select Case rec.Tables(0).Rows(iLigneAAttribuer)(2)
                    Case 0
                        strEtat = LireChaine(42)
                    Case 1
                        strEtat = LireChaine(159)
                    Case 2
                        strEtat = LireChaine(175)
                End Select
                ' The tab-separated string fills columns 0 to 8 in order: unselected flag,
                ' creation date, "borrower id - name", status text, loan number, requested start,
                ' requested return, actual start and actual return.
                C1FGPrets.AddItem(False & vbTab & AfficheDate(1, rec.Tables(0).Rows(iLigneAAttribuer)(0)) _
                   & vbTab & rec.Tables(0).Rows(iLigneAAttribuer)(1) & " - " _
                   & AfficheStr(rec.Tables(0).Rows(iLigneAAttribuer)(9)) & vbTab & strEtat & vbTab _
                   & rec.Tables(0).Rows(iLigneAAttribuer)(3) & vbTab _
                   & AfficheDate(1, rec.Tables(0).Rows(iLigneAAttribuer)(4)) & vbTab _
                   & AfficheDate(1, rec.Tables(0).Rows(iLigneAAttribuer)(5)) & vbTab _
                   & AfficheDate(1, rec.Tables(0).Rows(iLigneAAttribuer)(6)) & vbTab _
                   & AfficheDate(1, rec.Tables(0).Rows(iLigneAAttribuer)(7)))

                ' Column 9 (the object text) and column 10 (the raw borrower id) are set by direct
                ' cell access after the row has been added.
                C1FGPrets.Item(C1FGPrets.Rows.Count - 1, 9) = _
                  AfficheStr(rec.Tables(0).Rows(iLigneAAttribuer)(8))
                C1FGPrets.Item(C1FGPrets.Rows.Count - 1, 10) = _
                    rec.Tables(0).Rows(iLigneAAttribuer)(1)
                ' A loan still at status 0 whose requested start (field 4) is already past gets
                ' only its actual-start cell, column 7, highlighted. Otherwise, a loan below
                ' status 2 whose requested return (field 5) is past gets columns 1 to 9
                ' highlighted.
                If rec.Tables(0).Rows(iLigneAAttribuer)(4) < Now And rec.Tables(0).Rows(iLigneAAttribuer)(2) = 0 Then
                    cellrange = C1FGPrets.GetCellRange(C1FGPrets.Rows.Count - 1, 7, C1FGPrets.Rows.Count - 1, 7)
                    cellrange.Style = C1FGPrets.Styles(CellStyleEnum.FirstCustomStyle)
                ElseIf rec.Tables(0).Rows(iLigneAAttribuer)(5) < Now And rec.Tables(0).Rows(iLigneAAttribuer)(2) < 2 Then
                    cellrange = C1FGPrets.GetCellRange(C1FGPrets.Rows.Count - 1, 1, C1FGPrets.Rows.Count - 1, 9)
                    cellrange.Style = C1FGPrets.Styles(CellStyleEnum.FirstCustomStyle)
                End If
            Next

            rec.Dispose()
            C1FGPrets.AutoSizeCols()
            ' The list has just been rebuilt, so the cached loan is cleared to make the lines
            ' reload for row 1.
            strPretChoisi = ""

            If C1FGPrets.Rows.Count > 1 Then
                C1FGPrets.Row = 1
                If bLignesVisible = True Then
                    RemplirLignesPret()
                End If
            Else
                ' With no loan rows the lines grid is emptied down to its header, so stale lines
                ' are not left on screen.
                C1FGLignes.Rows.Count = 1
            End If

        End If
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Loads the lines of the loan in the current list row from lignes_prets joined with pieces,
    ''' ordered by line number. It does nothing when that loan is already the one cached in
    ''' strPretChoisi. Callers make sure a data row is current.
    ''' </summary>
    Private Sub RemplirLignesPret()
        Dim strReq As String
        Dim rec As DataSet
        Dim strNumPret As String
        Dim iLigneALire As Integer
        Dim strEtat As String

        ' Column 4 of the list holds the loan number.
        strNumPret = C1FGPrets.Item(C1FGPrets.Row, 4)
        If strNumPret <> strPretChoisi Then
            C1FGLignes.Rows.Count = 1

            strReq = "select nl_pr,lignes_prets.id_piece,des_piece,etat,dd_pr_dem" _
                    & ",dd_pr_reel,dr_pr_dem,dr_pr_reel,comdep,comret from lignes_prets" _
                    & ",pieces where lignes_prets.id_piece=pieces.id_piece" _
                    & " and lignes_prets.num_pr=" & FcStr(strNumPret) _
                    & " order by nl_pr"
            OuvrirDataSet(strReq, rec)
            For iLigneALire = 0 To rec.Tables(0).Rows.Count - 1
                ' Lines have four statuses (0 to 3), one more than the loans in the list.
                Select Case rec.Tables(0).Rows(iLigneALire).Item(3)
                    Case 0
                        strEtat = LireChaine(42)
                    Case 1
                        strEtat = LireChaine(159)
                    Case 2
                        strEtat = LireChaine(175)
                    Case 3
                        strEtat = LireChaine(101)
                End Select
                C1FGLignes.AddItem(rec.Tables(0).Rows(iLigneALire).Item(0) & vbTab _
                    & AfficheStr(rec.Tables(0).Rows(iLigneALire).Item(1)) & vbTab _
                    & AfficheStr(rec.Tables(0).Rows(iLigneALire).Item(2)) & vbTab _
                    & strEtat & vbTab _
                    & AfficheDate(1, rec.Tables(0).Rows(iLigneALire).Item(4)) & vbTab _
                    & AfficheDate(1, rec.Tables(0).Rows(iLigneALire).Item(5)) & vbTab _
                    & AfficheDate(1, rec.Tables(0).Rows(iLigneALire).Item(6)) & vbTab _
                    & AfficheDate(1, rec.Tables(0).Rows(iLigneALire).Item(7)) & vbTab _
                    & AfficheStr(rec.Tables(0).Rows(iLigneALire).Item(8)) & vbTab _
                    & AfficheStr(rec.Tables(0).Rows(iLigneALire).Item(9)))
            Next
            rec.Dispose()
            C1FGLignes.AutoSizeCols()
            ' Recorded only after a successful fill, so that later clicks on the same loan skip
            ' the query.
            strPretChoisi = strNumPret
        End If

    End Sub

    ''' <summary>
    ''' Stretches both grids to the form width. When the panel is shown, the list gives up the
    ''' panel's height and the panel sits directly below it; otherwise the list fills the height
    ''' down to a 2-pixel margin.
    ''' </summary>
    Private Sub FrmGestionBS_Resize(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Resize
        ' Any error raised while setting a size is ignored and the next assignment still runs.
        On Error Resume Next
        C1FGPrets.Width = ClientSize.Width - C1FGPrets.Left
        FraDetail.Left = C1FGPrets.Left
        FraDetail.Width = C1FGPrets.Width
        C1FGLignes.Width = FraDetail.Width - C1FGLignes.Left - 2
        If bLignesVisible = True Then
            C1FGPrets.Height = ClientSize.Height - FraDetail.Height - C1FGPrets.Top - 2
            FraDetail.Top = C1FGPrets.Top + C1FGPrets.Height
        Else
            C1FGPrets.Height = ClientSize.Height - C1FGPrets.Top - 2
        End If
    End Sub

    Private Function CompteSelection() As Short
        ' COMPTE le nombre de lignes de C1FGPrets
        ' sélectionnées
        ' EN SORTIE : Nb de lignes sélectionnées

        Dim iLigne As Short
        Dim iNbSelect As Short

        iNbSelect = 0
        ' Starts at 1 to skip the header row; column 0 holds each row's Boolean selection flag.
        For iLigne = 1 To C1FGPrets.Rows.Count - 1
            If C1FGPrets.Item(iLigne, 0) = True Then
                iNbSelect = iNbSelect + 1
            End If
        Next iLigne

        CompteSelection = iNbSelect

    End Function

    ''' <summary>
    ''' Opens the loan form in edit mode (vgActionPret = 2) for one loan. It then rereads that loan
    ''' and rewrites grid row iLigne in place instead of reloading the whole list. Finally it opens
    ''' the parts form for the same loan.
    ''' </summary>
    Private Sub ModifierPret(ByVal strElem As String, ByVal strNumPret As String, _
            ByVal iLigne As Short)
        Dim rec As DataSet
        Dim Ftmp As FrmCreaPret

        ' The dialogs read the loan through these shared variables rather than through parameters.
        vgIdElem = strElem
        vgNumPret = strNumPret
        vgActionPret = 2
        Ftmp = New Dranotra.FrmCreaPret
        Ftmp.ShowDialog()
        ' Expects the loan to still exist after the dialog, since the row is read with Rows(0).
        OuvrirDataSet("select dcrea_pr,prets.etat,ddprdem,drprdem,ddprreel,prets.objet,des_elem" _
                & " from prets,emprunteurs where prets.id_empr=emprunteurs.id_empr" _
                & " and num_pr=" & FcStr(vgNumPret), rec)
        ' Only columns 1, 2, 5, 6, 7, 9 and 10 are rewritten; column 2 is rebuilt from vgIdElem as
        ' it stands after the dialog returns.
        C1FGPrets.Item(iLigne, 1) = AfficheDate(1, rec.Tables(0).Rows(0)(0))
        C1FGPrets.Item(iLigne, 2) = vgIdElem & " - " & rec.Tables(0).Rows(0)(6)
        C1FGPrets.Item(iLigne, 5) = AfficheDate(1, rec.Tables(0).Rows(0)(2))
        C1FGPrets.Item(iLigne, 6) = AfficheDate(1, rec.Tables(0).Rows(0)(3))
        C1FGPrets.Item(iLigne, 7) = AfficheDate(1, rec.Tables(0).Rows(0)(4))
        C1FGPrets.Item(iLigne, 9) = AfficheStr(rec.Tables(0).Rows(0)(5))
        C1FGPrets.Item(iLigne, 10) = vgIdElem
        rec.Dispose()
        Dim Ftmp1 As New FrmSortiePiecesPret
        Ftmp1.ShowDialog()
        If bLignesVisible = True Then
            RemplirLignesPret()
        End If

    End Sub

    ''' <summary>
    ''' Deletes one loan by number. Below status 2, it deletes only when no line has a status above
    ''' 0, asks for confirmation, and removes lines then header in one transaction. At status 2 or
    ''' above, only a loan with no lines at all is deleted.
    ''' </summary>
    Private Sub SupprimerPret(ByVal strNumPret As String)
        Dim rec As DataSet

        ' LireEtatPret supplies the loan's status from its number.
        If LireEtatPret(strNumPret) < 2 Then
            OuvrirDataSet("select nl_pr from lignes_prets" _
                    & " where num_pr=" & FcStr(strNumPret) _
                    & " and etat>0", rec)
            If rec.Tables(0).Rows.Count = 0 Then
                rec.Dispose()
                ' Confirmation dialog, with the loan number shown in brackets.
                If Obj_Res_Dranotra.Dialogue(23, 188, " (" & strNumPret & ")", "", "", "") Then
                    ' Lines are deleted before the loan header they refer to; an exception rolls
                    ' back both deletes when a transaction is open and shows a message.
                    Try
                        OuvertureTransaction()
                        ExecuteSQL("delete from lignes_prets" _
                                & " where num_pr=" & FcStr(strNumPret))
                        ExecuteSQL("delete from prets" _
                                & " where num_pr=" & FcStr(strNumPret))
                        FermetureTransaction(True)
                    Catch
                        If Not IsNothing(vgTransaction) Then
                            FermetureTransaction(False)
                        End If
                        Obj_Res_Dranotra.Message(190, "")
                    End Try
                End If
            Else
                rec.Dispose()
                Obj_Res_Dranotra.Message(189, "")
            End If
        Else
            ' At status 2 or above, a single delete runs without a transaction, and only when the
            ' count of lines is zero.
            OuvrirDataSet("select count(nl_pr) from lignes_prets" _
                        & " where num_pr=" & FcStr(strNumPret), rec)
            If rec.Tables(0).Rows(0)(0) = 0 Then
                ExecuteSQL("delete from prets where num_pr=" & FcStr(strNumPret))
            Else
                Obj_Res_Dranotra.Message(181, "")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the line form for the selected line of the selected loan and prefills its fields from
    ''' both grids. Which of its toolbar items are hidden depends on whether the loan status is
    ''' above 0.
    ''' </summary>
    Private Sub TlbFonctions_ButtonClick(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles _TlbFonctions_Button1.Click

        Dim Button As ToolStripItem = eventSender
        Dim rec As DataSet
        Dim System1 As FrmCreaSortiePret
        Dim strNumPret As String
        Dim strIdElem As String
        Dim shEtatPret As Short
        Dim i As Integer

        ' Needs a current loan row and a current line row; otherwise it only beeps.
        If C1FGPrets.Row > 0 Then
            shEtatPret = LireEtatPret(C1FGPrets(C1FGPrets.Row, 4))
            If C1FGLignes.Row > 0 Then

                vgIdElem = C1FGPrets(C1FGPrets.Row, 10)
                vgNumPret = C1FGPrets(C1FGPrets.Row, 4)
                vgIdPiece = C1FGLignes(C1FGLignes.Row, 1)
                vgNLPret = C1FGLignes(C1FGLignes.Row, 0)
                System1 = New FrmCreaSortiePret
                System1.TxtAdrBS0.Text = vgNumPret
                System1.TxtAdrBS1.Text = vgIdElem
                System1.TxtAdrBS2.Text = vgIdPiece
                System1.TxtAdrBS3.Text = C1FGLignes.Item(C1FGLignes.Row, 2)
                System1.TxtAdrBS4.Text = vgNLPret
                System1.TxtDateDepDem.Text = C1FGLignes.Item(C1FGLignes.Row, 4)
                System1.TxtDateRetDem.Text = C1FGLignes.Item(C1FGLignes.Row, 6)
                System1.TxtAdrBS7.Text = C1FGLignes.Item(C1FGLignes.Row, 8)
                ' Above status 0 the label shows the line's actual start date (lines grid column
                ' 5) and items 0 and 1 are hidden; at status 0 items 1 and 2 are hidden instead.
                If shEtatPret > 0 Then
                    System1.LblSortie.Text = LireChaine(192) & " " _
                    & C1FGLignes.Item(C1FGLignes.Row, 5)
                    System1.TlbFonctions.Items(0).Visible = False
                    System1.TlbFonctions.Items(1).Visible = False
                Else
                    System1.LblSortie.Text = LireChaine(103)
                    System1.TlbFonctions.Items(1).Visible = False
                    System1.TlbFonctions.Items(2).Visible = False
                End If
                System1.ShowDialog()
                ' The dialog may have changed the line, so the cache is cleared to force the
                ' reload.
                strPretChoisi = ""
                RemplirLignesPret()
            Else
                Beep()
            End If
        Else
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' All list-toolbar buttons share this handler. The action is chosen by the clicked item's
    ''' index within its strip, which matches the positions given to InitToolStrip in Load.
    ''' </summary>
    Private Sub TlbPrets_ButtonClick(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles _
        TlbPrets_Button1.Click, TlbPrets_Button3.Click, TlbPrets_Button5.Click, TlbPrets_Button7.Click _
        , TlbPrets_Button9.Click, TlbPrets_Button11.Click, TlbPrets_Button13.Click, TlbPrets_Button15.Click _
        , TlbPrets_Button16.Click, TlbPrets_Button14.Click

        Dim Button As ToolStripItem = eventSender
        Dim System1 As FrmCreaPret
        Dim System2 As FrmSortiePiecesPret
        Dim Ftmp As FrmRetourPret
        Dim FRelance As FrmRelance
        Dim i As Short
        Dim Sommaire As FrmMvtsRapides
        Dim boolAjoute As Boolean

        Select Case Button.Owner.Items.IndexOf(Button)
            Case 0
                ' AJOUT D'UN PRET
                vgActionPret = 0
                ' Preset to True; the loan form runs in create mode (vgActionPret = 0), and the
                ' follow-up steps run only if this is still True when it closes.
                RetourValide = True
                System1 = New Dranotra.FrmCreaPret
                System1.ShowDialog()
                ' Afficher les éléments
                If RetourValide = True Then
                    ' After a loan is created, the parts form opens, and printing is then offered
                    ' for that loan only, filtered on vgNumPret as set by the creation form.
                    System2 = New FrmSortiePiecesPret
                    System2.ShowDialog()
                    If Obj_Res_Dranotra.Dialogue(217, 218, "", "", "", "") Then
                        ObjImpression.IdFonction = 1
                        ObjImpression.ParamCourt = "({prets.num_pr} = " & Chr(34) & vgNumPret & Chr(34) & ")"
                        ObjImpression.ParamLong = ObjImpression.ParamCourt
                        ObjImpression.Titre = LireChaine(221)
                        PrepareExportImpressionPret(vgNumPret, vgIdElem)
                        ObjImpression.Imprime()
                    End If
                    ' Clearing the cache forces the new loan to appear even when the filter text
                    ' is unchanged.
                    strReqEnCours = ""
                    AfficheListePrets()
                End If
            Case 2
                ' MODIFIER LIGNES DU PRET
                If C1FGPrets.Row > 0 Then
                    ' Every checked row is edited in turn; with no row checked, only the current
                    ' row is edited.
                    If CompteSelection() > 0 Then
                        For i = 1 To C1FGPrets.Rows.Count - 1
                            If C1FGPrets.Item(i, 0) = True Then
                                ModifierPret(C1FGPrets(i, 10), C1FGPrets(i, 4), i)
                            End If
                        Next
                    Else
                        ModifierPret(C1FGPrets(C1FGPrets.Row, 10), C1FGPrets(C1FGPrets.Row, 4), C1FGPrets.Row)
                    End If
                    ' The lines cache is cleared because the edited loan may be the one shown.
                    If bLignesVisible = True Then
                        strPretChoisi = ""
                        RemplirLignesPret()
                    End If
                Else
                    Beep()
                End If
            Case 4
                ' SUPPRIMER LE PRET
                If C1FGPrets.Rows.Count > 1 Then
                    ' Same rule as editing: all checked rows, else the current row; the list is
                    ' always reloaded afterwards.
                    If CompteSelection() > 0 Then
                        For i = 1 To C1FGPrets.Rows.Count - 1
                            If C1FGPrets.Item(i, 0) = True Then
                                SupprimerPret(C1FGPrets(i, 4))
                            End If
                        Next
                    Else
                        If C1FGPrets.Row > 0 Then
                            SupprimerPret(C1FGPrets(C1FGPrets.Row, 4))
                        End If
                    End If
                    strReqEnCours = ""
                    AfficheListePrets()
                Else
                    Beep()
                End If
            Case 6
                ' SORTIR TOUTES LES PIECES
                If C1FGPrets.Row > 0 Then
                    ' Taking every part out is allowed only below status 2 and after confirmation;
                    ' the list is then reloaded and the shared recalculation flag is set.
                    If LireEtatPret(C1FGPrets(C1FGPrets.Row, 4)) < 2 Then
                        If Obj_Res_Dranotra.Dialogue(313, 314, "", "", "", "") = True Then
                            ToutSortir()
                            strReqEnCours = ""
                            AfficheListePrets()
                            vgBoolCalcEcrPiece = True
                        End If
                    Else
                        Obj_Res_Dranotra.Message(337, "")
                    End If
                Else
                    Beep()
                End If
            Case 8
                ' RETOUR DU PRET
                If C1FGPrets.Row > 0 Then
                    ' The return form reads the current loan through the shared variables; loans
                    ' at status 2 or above get a message instead.
                    vgIdElem = C1FGPrets(C1FGPrets.Row, 10)
                    vgNumPret = C1FGPrets(C1FGPrets.Row, 4)
                    If LireEtatPret(vgNumPret) < 2 Then
                        Ftmp = New FrmRetourPret
                        Ftmp.ShowDialog()
                        strReqEnCours = ""
                        AfficheListePrets()
                        vgBoolCalcEcrPiece = True
                    Else
                        Obj_Res_Dranotra.Message(337, "")
                    End If
                Else
                    Beep()
                End If
            Case 10
                'prolongement du pret
                If C1FGPrets.Rows.Count > 1 Then
                    ' Guarded by the row count, not by Row > 0, and the list is not reloaded after
                    ' the form closes.
                    vgIdElem = C1FGPrets(C1FGPrets.Row, 10)
                    vgNumPret = C1FGPrets(C1FGPrets.Row, 4)
                    FRelance = New FrmRelance
                    FRelance.ShowDialog()
                Else
                    Beep()
                End If
            Case 12
                'Sommaire ("Mouvements élémentaires de pièces")
                Sommaire = New FrmMvtsRapides
                ' Opens the quick-movement form with type 2 set before showing it, then forces a
                ' list reload.
                Sommaire.shTypeMvtRapide = 2
                Sommaire.ShowDialog()
                strReqEnCours = ""
                AfficheListePrets()
            Case 14
                'Planning Gantt
                Dim frm_Gantt As frmPlanning = New frmPlanning
                ' The planning form is preloaded, then given the same date range and status
                ' filter, and shown modeless, so this form stays usable.
                frm_Gantt.Prechargement()
                frm_Gantt.TxtDate0.Text = TxtDate0.Text
                frm_Gantt.TxtDate1.Text = TxtDate1.Text
                frm_Gantt.ChkEtat0.Checked = ChkEtat0.Checked
                frm_Gantt.ChkEtat1.Checked = ChkEtat1.Checked
                frm_Gantt.ChkEtat2.Checked = ChkEtat2.Checked
                frm_Gantt.Show()
            Case 16
                'impression
                If C1FGPrets.Rows.Count > 1 Then
                    ' ParamCourt filters on the chosen loan numbers and ParamLong on the current
                    ' date and status filter of the list.
                    ObjImpression.ParamCourt = ""
                    ObjImpression.IdFonction = 1
                    If CompteSelection() > 0 Then
                        For i = 1 To C1FGPrets.Rows.Count - 1
                            If C1FGPrets.Item(i, 0) = True Then
                                ObjImpression.ParamCourt = ObjImpression.ParamCourt & "({prets.num_pr} = " & Chr(34) & C1FGPrets.Item(i, 4) & Chr(34) & ") Or "
                            End If
                        Next
                        ' Removes the trailing "Or " (3 characters). With rows A and B checked,
                        ' the text becomes ({prets.num_pr} = "A") Or ({prets.num_pr} = "B")
                        ' followed by one space.
                        ObjImpression.ParamCourt = Mid(ObjImpression.ParamCourt, 1, Len(ObjImpression.ParamCourt) - 3)
                    Else
                        ObjImpression.ParamCourt = "({prets.num_pr} = " & Chr(34) & C1FGPrets.Item(C1FGPrets.Row, 4) & Chr(34) & ")"
                    End If
                    ' CDate parses the text boxes, so both must hold valid dates; Format renders
                    ' them as year, month and day separated by commas.
                    ObjImpression.ParamLong = "({prets.dcrea_pr} in date (" & Format(CDate(TxtDate0.Text), "yyyy,MM,dd") & ") to date (" _
                            & Format(CDate(TxtDate1.Text), "yyyy,MM,dd") & "))"
                    boolAjoute = False
                    ' Same OR-group construction as the list filter, with a flag tracking whether
                    ' the group has been opened, so it is closed only once.
                    If ChkEtat0.CheckState = System.Windows.Forms.CheckState.Checked Then
                        ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({prets.etat} = 0 "
                        boolAjoute = True
                    End If
                    If ChkEtat1.CheckState = System.Windows.Forms.CheckState.Checked Then
                        If boolAjoute = True Then
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " or {prets.etat} = 1 "
                        Else
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({prets.etat} = 1 "
                            boolAjoute = True
                        End If
                    End If
                    If ChkEtat2.CheckState = System.Windows.Forms.CheckState.Checked Then
                        If boolAjoute = True Then
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " or {prets.etat} = 2 "
                        Else
                            ObjImpression.ParamLong = ObjImpression.ParamLong & " and ({prets.etat} = 2 "
                            boolAjoute = True
                        End If
                    End If
                    If boolAjoute = True Then
                        ObjImpression.ParamLong = ObjImpression.ParamLong & ")"
                    End If
                    ObjImpression.Titre = LireChaine(221)
                    ' The export preparation gets the current row's loan and borrower, even when
                    ' several rows are checked.
                    PrepareExportImpressionPret(C1FGPrets.Item(C1FGPrets.Row, 4), C1FGPrets.Item(C1FGPrets.Row, 10))
                    ObjImpression.Imprime()
                Else
                    Beep()
                End If
            Case 18
                'quitter
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Takes out every part of the current loan whose line is still at status 0. Each line is
    ''' handled in its own transaction: the part is moved out, then the line is set to status 1 with
    ''' its actual start set to now. A line whose part is unavailable or whose transaction fails is
    ''' skipped, and a single message is shown at the end.
    ''' </summary>
    Private Sub ToutSortir()
        Dim rec As DataSet
        Dim i As Integer
        Dim iEtatCoherent As Boolean
        Dim strIdElem As String

        iEtatCoherent = True
        ' The loan number goes into the shared variable; the borrower id comes from hidden column
        ' 10.
        vgNumPret = C1FGPrets(C1FGPrets.Row, 4)
        strIdElem = C1FGPrets(C1FGPrets.Row, 10)
        OuvrirDataSet("select nl_pr,id_piece,dr_pr_dem from lignes_prets" _
            & " where num_pr=" & FcStr(vgNumPret) _
            & " and etat=0" _
            , rec)

        For i = 0 To rec.Tables(0).Rows.Count - 1
            ' Shared movement dates for the availability check: departure today, return on the
            ' line's requested return date.
            vgDateDepMvt = (Today)
            vgDateRetMvt = rec.Tables(0).Rows(i)(2)
            ' The line is processed only when the availability check returns 1.
            If ControleDisponibilite(rec.Tables(0).Rows(i)(1)) = 1 Then
                ' Lines committed earlier stay committed when a later line fails; only the failing
                ' line is rolled back.
                Try
                    OuvertureTransaction()
                    SortirPieceMagAdr(rec.Tables(0).Rows(i)(1), Now, strIdElem)

                    ExecuteSQL("update lignes_prets set etat=1" _
                            & ",dd_pr_reel=" & FcDate(2, Now) _
                            & " where num_pr=" & FcStr(vgNumPret) _
                            & " and nl_pr=" & rec.Tables(0).Rows(i)(0))

                    FermetureTransaction(True)
                    rec.Dispose()
                Catch
                    If Not IsNothing(vgTransaction) Then
                        FermetureTransaction(False)
                    End If
                    iEtatCoherent = False
                End Try
            Else
                iEtatCoherent = False
            End If
        Next
        rec.Dispose()
        ' One message covers every skipped or failed line.
        If iEtatCoherent = False Then
            Obj_Res_Dranotra.Message(340, "")
        End If
    End Sub

    ''' <summary>
    ''' Both date boxes share this handler; ChangeChampDate gets the box that raised the event.
    ''' </summary>
    Private Sub TxtDate_TextChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles _
            TxtDate0.TextChanged, TxtDate1.TextChanged
        Dim TextBox As System.Windows.Forms.TextBox = eventSender
        ChangeChampDate(TextBox)

    End Sub

    Private Sub TxtDate_DoubleClick(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles _
        TxtDate0.DoubleClick, TxtDate1.DoubleClick

        ' After both date fields are updated, focus moves to the grid, which leaves the date box
        ' and so runs the Leave handler below, reloading the list.
        DoubleClicPlageDate(TxtDate0, TxtDate1)
        C1FGPrets.Select()

    End Sub

    Private Sub TxtDate_Leave(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles _
        TxtDate0.Leave, TxtDate1.Leave

        Dim TextBox As System.Windows.Forms.TextBox = eventSender
        ' QuitteChampDate runs before the reload, so the list is built from the box's final text;
        ' the list is requeried only if the filter text actually changed.
        QuitteChampDate(TextBox)
        AfficheListePrets()

    End Sub

    Private Sub FrmGestionBS_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Opens the detail panel once the form is shown; the click is ignored if the list has no
        ' rows.
        CmdLigne.PerformClick()

    End Sub

    Private Sub C1FGLignes_DoubleClick(sender As Object, e As EventArgs) Handles C1FGLignes.DoubleClick

        ' A double-click on a line runs the same action as the line toolbar button.
        _TlbFonctions_Button1.PerformClick()

    End Sub

    Private Sub C1FGLignes_MouseDown(sender As Object, e As MouseEventArgs) Handles C1FGLignes.MouseDown

        ' A right-click on a line stores that line's part id, the grid and the form title in
        ' shared variables, then sets the parts context menu on the form.
        If e.Button = Windows.Forms.MouseButtons.Right And C1FGLignes.Row > 0 Then
            vgIdPiece_Info = C1FGLignes(C1FGLignes.Row, 1)
            vgC1FGPrGrid = C1FGLignes
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If

    End Sub

    Private Sub C1FGPrets_Click(sender As Object, e As EventArgs) Handles C1FGPrets.Click

        ' Row changes by mouse or keyboard reload the lines only while the panel is shown; an
        ' unchanged loan is skipped by the cache.
        If bLignesVisible And C1FGPrets.Row > 0 Then
            RemplirLignesPret()
        End If

    End Sub

    Private Sub C1FGPrets_DoubleClick(sender As Object, e As EventArgs) Handles C1FGPrets.DoubleClick

        Dim i As Short

        ' A double-click on the column 0 header inverts the flag of every row; a double-click
        ' anywhere else inverts only the current row's flag.
        If C1FGPrets.MouseCol = 0 Then
            If C1FGPrets.MouseRow = 0 Then
                For i = 1 To C1FGPrets.Rows.Count - 1
                    C1FGPrets.Item(i, 0) = Not C1FGPrets.Item(i, 0)
                Next
            Else
                C1FGPrets.Item(C1FGPrets.Row, 0) = Not C1FGPrets.Item(C1FGPrets.Row, 0)
            End If
        Else
            C1FGPrets.Item(C1FGPrets.Row, 0) = Not C1FGPrets.Item(C1FGPrets.Row, 0)
        End If

    End Sub

    Private Sub C1FGPrets_KeyUp(sender As Object, e As KeyEventArgs) Handles C1FGPrets.KeyUp

        ' Same rule as the click handler, applied after key navigation.
        If bLignesVisible And C1FGPrets.Row > 0 Then
            RemplirLignesPret()
        End If

    End Sub

    Private Sub C1FGPrets_MouseDown(sender As Object, e As MouseEventArgs) Handles C1FGPrets.MouseDown
        ' A right-click stores the current loan and borrower, the grid and the form title in
        ' shared variables, then sets the full-loan context menu on the form.
        If e.Button = Windows.Forms.MouseButtons.Right And C1FGPrets.Row > 0 Then

            vgIdElem_Info = C1FGPrets(C1FGPrets.Row, 10)
            vgPret_Info = C1FGPrets(C1FGPrets.Row, 4)
            vgC1FGPrGrid = C1FGPrets
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPretComplet

        End If

        ' A left press on a data row in column 0 toggles that row's selection flag.
        If e.Button = Windows.Forms.MouseButtons.Left And C1FGPrets.Row > 0 And C1FGPrets.Col = 0 Then
            If C1FGPrets(C1FGPrets.Row, 0) = True Then
                C1FGPrets(C1FGPrets.Row, 0) = False
            Else
                C1FGPrets(C1FGPrets.Row, 0) = True
            End If
        End If
    End Sub

End Class
