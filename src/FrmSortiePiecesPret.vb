''' <summary>
''' Lets the user build and adjust the list of parts on the loan held in vgNumPret. The upper grid
''' is a filterable catalogue of parts, and the lower grid lists the loan's existing lines. On load
''' the form reads the loan's requested departure and return dates, and those dates decide whether
''' an added part leaves stock at once (state 1, with an exit date) or is recorded as a pending
''' departure line (state 0, with a null exit date). Adding, declaring and cancelling lines pass
''' data through shared globals such as vgIdPiece, vgNLPret and vgIdElem. After each change both
''' grids are reloaded and the earlier selections are restored. The vgIdElem received at load is
''' saved and written back before the declaration dialog opens and when the form closes.
''' </summary>
Friend Class FrmSortiePiecesPret
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Copy of the global vgIdElem taken at load. It is written back to vgIdElem before the
    ''' declaration dialog opens and on close, and it is passed as the element to SortirPieceMagAdr.
    ''' </summary>
    Dim strLocalIdElem As String

    ''' <summary>
    ''' Requested departure and return dates of the current loan, read once at load from prets. They
    ''' are written into every line that SortiePieceSurPret inserts, and the departure date sets the
    ''' default state of ChkSortir.
    ''' </summary>
    Dim vDateRetourDem, vDateDepartDem As DateTime

    ''' <summary>
    ''' A change in either filter combo rebuilds the catalogue grid with the new where clause.
    ''' </summary>
    Private Sub CboFiltre_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CboFiltreLieu.SelectedIndexChanged, CboFiltreFamille.SelectedIndexChanged
        AffichePiecesChoix()
    End Sub

    ''' <summary>
    ''' Clears vgParamMagAdr before the picker opens. The picker's result comes back through
    ''' RetourValide, vgIdMagasin and vgIdAdresse.
    ''' </summary>
    Private Sub CmdMag_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdMag.Click
        vgParamMagAdr = 0
        Dim frmListe As New FrmChoixAdrMag
        frmListe.ShowDialog()
        frmListe.Dispose()

        ' On a valid choice the two boxes get the idmag and idempl values used by
        ' AffichePiecesChoix. On cancel both are cleared, and because AffichePiecesChoix tests
        ' TxtMag1 for empty, that drops the filter entirely.
        If RetourValide = True Then
            TxtMag0.Text = vgIdMagasin
            TxtMag1.Text = vgIdAdresse
            AffichePiecesChoix()
        Else
            TxtMag0.Text = ""
            TxtMag1.Text = ""
            AffichePiecesChoix()
        End If
    End Sub

    Private Sub FrmSortiePiecesBS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim adorec As DataSet

        'Pour pouvoir la réinitialiser en sortie
        strLocalIdElem = vgIdElem

        Obj_Res_Dranotra.InitToolStrip(TlbLignes, 1, New Short() {0} _
                      , New Short() {27} _
                      , New Short() {22})
        Obj_Res_Dranotra.InitToolStrip(TlbFonctions0, 2, New Short() {0, 2} _
                      , New Short() {39, 40} _
                      , New Short() {213, 214})
        Obj_Res_Dranotra.InitToolStrip(TlbFonctions1, 1, New Short() {0} _
                      , New Short() {41} _
                      , New Short() {211})
        Obj_Res_Dranotra.InitToolStrip(TlbFonctions2, 1, New Short() {0} _
                      , New Short() {46} _
                      , New Short() {295})

        ' The window title joins a localized string and the loan number.
        Text = LireChaine(224) & " " & vgNumPret

        Icon = Obj_Res_Dranotra.LireResIcone(1)

        LblFamille.Text = LireChaine(34)
        LblLieu.Text = LireChaine(389)
        LblPiece3.Text = LireChaine(100)
        ' AffichePiecesChoix only filters on these combos when SelectedIndex is greater than 0, so
        ' entry 0 applies no filter.
        RemplirCbo("fpieces", "id_fp", "", CboFiltreFamille, False, True, False)
        RemplirCbo("lieux", "codelieu", "", CboFiltreLieu, False, True, False)

        ChkSortir.Text = LireChaine(105)

        ''En-tête de listing
        C1FGGene.Cols(0).Caption = LireChaine(28)
        ' Captions for columns 0 to 7 must match the field order that AffichePiecesChoix writes:
        ' id, state text, description, barcode, family, idmag, idempl, codelieu.
        C1FGGene.Cols(1).Caption = LireChaine(116)
        C1FGGene.Cols(2).Caption = LireChaine(29)
        C1FGGene.Cols(3).Caption = LireChaine(121)
        C1FGGene.Cols(4).Caption = LireChaine(34)
        C1FGGene.Cols(5).Caption = LireChaine(36)
        C1FGGene.Cols(6).Caption = LireChaine(91)
        C1FGGene.Cols(7).Caption = LireChaine(389)
        Call Init_C1FG(C1FGGene, 2)

        ' Lower-grid columns are read by index elsewhere: 0 is nl_pr, the line key used for delete
        ' and select; 1 is id_piece; 2 is the description; 4 to 7 are the requested and actual
        ' dates; 8 is comdep.
        C1FGSorties.Cols(0).Caption = LireChaine(205)
        C1FGSorties.Cols(1).Caption = LireChaine(28)
        C1FGSorties.Cols(2).Caption = LireChaine(29)
        C1FGSorties.Cols(3).Caption = LireChaine(33)
        C1FGSorties.Cols(4).Caption = LireChaine(127)
        C1FGSorties.Cols(5).Caption = LireChaine(192)
        C1FGSorties.Cols(6).Caption = LireChaine(128)
        C1FGSorties.Cols(7).Caption = LireChaine(180)
        C1FGSorties.Cols(8).Caption = LireChaine(305)
        C1FGSorties.Cols(9).Caption = LireChaine(335)
        Call Init_C1FG(C1FGSorties, 2)

        ''Contenu de listing
        AffichePiecesSorties()

        'Recherche de la date de depart
        OuvrirDataSet("select ddprdem,drprdem from prets where num_pr=" & FcStr(vgNumPret), adorec)
        ' The loan row must exist. With an empty result, Rows(0) raises and the rest of load does
        ' not run.
        vDateDepartDem = adorec.Tables(0).Rows(0).Item(0)
        vDateRetourDem = adorec.Tables(0).Rows(0).Item(1)
        adorec.Dispose()

        'Automatise pour declarer les pieces en sortie
        If vDateDepartDem <= Now Then
            ' Ticked when the requested departure is now or past, so that added parts leave stock
            ' today. For example, a departure yesterday ticks the box, while a departure next week
            ' leaves it unticked and parts are added as pending lines dated at that departure.
            ChkSortir.Checked = True
        Else
            ChkSortir.Checked = False
        End If

        AffichePiecesChoix()

        ' The form sits at the left edge and spans the primary screen's width. The Resize handler
        ' then lays out the controls inside it.
        Left = 0
        Width = Screen.PrimaryScreen.Bounds.Width

    End Sub

    ''' <summary>
    ''' Rebuilds the catalogue from pieces, always keeping etatsys&gt;=0 and adding optional
    ''' filters. For example, if TxtMag1 is "*" and TxtMag0 is M1, only idmag is filtered. Any other
    ''' non-empty TxtMag1 also adds idempl.
    ''' </summary>
    Private Sub AffichePiecesChoix()
        Dim SQLfiltre As String
        Dim adorec As DataSet
        Dim strLocaletat As String
        Dim i As Integer

        SQLfiltre = "where etatsys>=0"
        If CboFiltreFamille.SelectedIndex > 0 Then
            SQLfiltre = SQLfiltre & " and id_fp=" & FcStr(CboFiltreFamille.Text)
        End If
        If CboFiltreLieu.SelectedIndex > 0 Then
            SQLfiltre = SQLfiltre & " and codelieu=" & FcStr(CboFiltreLieu.Text)
        End If
        If TxtMag1.Text <> "" Then
            If TxtMag1.Text = "*" Then
                SQLfiltre = SQLfiltre & " and idmag=" & FcStr(TxtMag0.Text)
            Else
                SQLfiltre = SQLfiltre & " and idmag=" & FcStr(TxtMag0.Text) & " and idempl=" & FcStr(TxtMag1.Text)
            End If
        End If
        With C1FGGene
            ' Setting the row count to 1 keeps the header row and drops all data rows before the
            ' reload.
            .Rows.Count = 1
            OuvrirDataSet("select id_piece,etatsys,des_piece,id_fp,idmag,idempl,cbarres,codelieu from pieces " & SQLfiltre & " order by id_piece", adorec)

            If adorec.Tables(0).Rows.Count > 0 Then
                For i = 0 To adorec.Tables(0).Rows.Count - 1
                    ' Only etatsys 0 and 1 get a label. Higher values produce an empty state cell,
                    ' and negative ones are excluded by the query.
                    Select Case adorec.Tables(0).Rows(i).Item(1)
                        Case 0 'Stock
                            strLocaletat = LireChaine(120)
                        Case 1 'Sur pret
                            strLocaletat = LireChaine(107)
                        Case Else
                            strLocaletat = ""
                    End Select
                    ' Fields are added in the order 0, state, 2, 6, 3, 4, 5, 7, which puts cbarres
                    ' before id_fp to match the captions set at load.
                    .AddItem(adorec.Tables(0).Rows(i).Item(0) & vbTab & strLocaletat & vbTab & adorec.Tables(0).Rows(i).Item(2) & vbTab & adorec.Tables(0).Rows(i).Item(6) & vbTab & adorec.Tables(0).Rows(i).Item(3) & vbTab & adorec.Tables(0).Rows(i).Item(4) & vbTab & adorec.Tables(0).Rows(i).Item(5) & vbTab & adorec.Tables(0).Rows(i).Item(7))

                Next
                ' Columns are only resized when at least one row was added.
                .AutoSizeCols()
            End If
            adorec.Dispose()
        End With

    End Sub

    ''' <summary>
    ''' Reloads the lower grid with this loan's lines, joined to pieces to get the description and
    ''' sorted by nl_pr. The position in the grid therefore follows line number order.
    ''' </summary>
    Private Sub AffichePiecesSorties()

        Dim strLocaletat As String
        Dim adorec As DataSet
        Dim i As Integer
        With C1FGSorties
            .Rows.Count = 1

            OuvrirDataSet("select nl_pr,lignes_prets.id_piece,des_piece,etat,dd_pr_dem,dd_pr_reel,dr_pr_dem,dr_pr_reel,comdep,comret from lignes_prets,pieces where lignes_prets.id_piece=pieces.id_piece and num_pr=" & FcStr(vgNumPret) & " order by nl_pr", adorec)
            For i = 0 To adorec.Tables(0).Rows.Count - 1
                ' etat 0 is the pending state that the cancel branch requires. etat 1 is what
                ' SortiePieceSurPret writes when a part leaves stock on adding.
                Select Case adorec.Tables(0).Rows(i).Item(3)
                    Case 0
                        strLocaletat = LireChaine(42)
                    Case 1
                        strLocaletat = LireChaine(159)
                    Case 2
                        strLocaletat = LireChaine(175)
                    Case 3
                        strLocaletat = LireChaine(101)
                End Select
                ' Text fields pass through AfficheStr and the four dates through AfficheDate with
                ' format 1, so null database values can be shown.
                .AddItem(adorec.Tables(0).Rows(i).Item(0) & vbTab & AfficheStr(adorec.Tables(0).Rows(i).Item(1)) & vbTab & AfficheStr(adorec.Tables(0).Rows(i).Item(2)) & vbTab & strLocaletat & vbTab & AfficheDate(1, adorec.Tables(0).Rows(i).Item(4)) & vbTab & AfficheDate(1, adorec.Tables(0).Rows(i).Item(5)) & vbTab & AfficheDate(1, adorec.Tables(0).Rows(i).Item(6)) & vbTab & AfficheDate(1, adorec.Tables(0).Rows(i).Item(7)) & vbTab & AfficheStr(adorec.Tables(0).Rows(i).Item(8)) & vbTab & AfficheStr(adorec.Tables(0).Rows(i).Item(9)))
            Next

            adorec.Dispose()
            .AutoSizeCols()
        End With

    End Sub

    Private Sub FrmSortiePiecesBS_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        ' Any layout assignment that fails, for example with a very small client area, is skipped
        ' rather than raising.
        On Error Resume Next

        FraCde.Width = ClientSize.Width - FraCde.Left
        C1FGGene.Width = FraCde.Width - C1FGGene.Left
        C1FGSorties.Left = C1FGGene.Left
        C1FGSorties.Width = C1FGGene.Width

        FraCde.Height = ClientSize.Height - FraCde.Top - 1
        ' The upper grid takes half the frame minus its top offset and the toolbar. For example, a
        ' frame height of 600, a top of 20 and a toolbar of 25 give 300-20-25=255. The toolbars,
        ' the checkbox and the lower grid are then stacked below it.
        C1FGGene.Height = FraCde.Height / 2 - C1FGGene.Top - TlbFonctions1.Height
        TlbFonctions1.Top = C1FGGene.Height + C1FGGene.Top + 2
        TlbFonctions2.Top = TlbFonctions1.Top
        ' Right-aligns TlbFonctions2 with the grid's right edge, leaving a 5-pixel margin.
        TlbFonctions2.Left = C1FGGene.Width + C1FGGene.Left - TlbFonctions2.Width - 5
        ChkSortir.Top = TlbFonctions1.Top + 15
        C1FGSorties.Top = TlbFonctions1.Top + TlbFonctions1.Height + 2
        C1FGSorties.Height = FraCde.Height - C1FGSorties.Top - TlbFonctions0.Height - 4
        TlbFonctions0.Top = C1FGSorties.Height + C1FGSorties.Top + 2

    End Sub

    ''' <summary>
    ''' The branch depends on the clicked item's position in its owning toolstrip. Index 0 opens the
    ''' declaration dialog for the selected loan line, and any other index cancels a pending line.
    ''' </summary>
    Private Sub TlbFonctions_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles __TlbFonctions_0_Button3.Click, __TlbFonctions_0_Button1.Click
        Dim Bouton As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)
        Dim adorec As DataSet
        Dim intLocalLigneBase, ligne As Short

        ' The catalogue row is saved so it can be reselected after the grids are reloaded.
        intLocalLigneBase = C1FGGene.Row

        Select Case Bouton.Owner.Items.IndexOf(Bouton)
            Case 0 'declarer pieces en sortie
                If C1FGSorties.Row > 0 Then
                    ligne = C1FGSorties.Row
                    ' Globals and the dialog's text boxes are filled from the selected lower-grid
                    ' row before the dialog opens: loan, element, part, description, line number,
                    ' requested dates and the departure comment in column 8.
                    vgIdElem = strLocalIdElem
                    vgNLPret = C1FGSorties.Item(ligne, 0)
                    vgIdPiece = C1FGSorties.Item(ligne, 1)
                    Dim frmListe As New FrmCreaSortiePret
                    'infos prise en compte
                    frmListe.TxtAdrBS0.Text = vgNumPret
                    frmListe.TxtAdrBS1.Text = strLocalIdElem
                    frmListe.TxtAdrBS2.Text = vgIdPiece
                    frmListe.TxtAdrBS3.Text = C1FGSorties.Item(ligne, 2)
                    frmListe.TxtAdrBS4.Text = vgNLPret

                    'Date de descente (dd_pr_dem)
                    frmListe.TxtDateDepDem.Text = C1FGSorties.Item(C1FGSorties.Row, 4)
                    'Date de retour (dr_pr_dem)
                    frmListe.TxtDateRetDem.Text = C1FGSorties.Item(C1FGSorties.Row, 6)

                    frmListe.TxtAdrBS7.Text = C1FGSorties.Item(ligne, 8)
                    ' A positive LireEtatPret result selects return mode. In that mode the label
                    ' shows the actual departure from column 5 and toolbar items 0 and 1 are
                    ' hidden. Otherwise items 1 and 2 are hidden. In both cases only one of the
                    ' first three dialog actions stays visible.
                    If LireEtatPret(vgNumPret) > 0 Then 'objet sur retour
                        frmListe.LblSortie.Text = LireChaine(192) & " " & C1FGSorties.Item(C1FGSorties.Row, 5)
                        frmListe.TlbFonctions.Items(0).Visible = False
                        frmListe.TlbFonctions.Items(1).Visible = False
                    Else ' objet sur depart
                        frmListe.LblSortie.Text = LireChaine(103)
                        'On applique le libellé départ
                        frmListe.TlbFonctions.Items(1).Visible = False
                        frmListe.TlbFonctions.Items(2).Visible = False
                    End If
                    frmListe.ShowDialog()
                    frmListe.Dispose()

                    'Mise à jour listing choix des pièces
                    AffichePiecesChoix()
                    ' The saved catalogue row is reused only if it still exists, since the filters
                    ' can make the reloaded list shorter.
                    If C1FGGene.Rows.Count > 1 And intLocalLigneBase < C1FGGene.Rows.Count Then
                        C1FGGene.Row = intLocalLigneBase
                        C1FGGene.ShowCell(C1FGGene.Row, 0)
                    End If

                    'Mise à jour listing résultat
                    AffichePiecesSorties()
                    ' The same loan line is reselected if it still exists; otherwise the first
                    ' data row is selected.
                    If ligne < C1FGSorties.Rows.Count Then
                        C1FGSorties.Row = ligne
                    Else
                        If C1FGSorties.Rows.Count > 0 Then
                            C1FGSorties.Row = 1
                        End If
                    End If
                    C1FGSorties.ShowCell(C1FGSorties.Row, 0)

                End If

            Case Else 'annuler prise en compte
                If C1FGSorties.Row > 0 Then
                    ' Reads the selected line's etat. Only a pending line (etat 0, never taken out
                    ' of stock) may be removed. Any other state beeps and shows a message.
                    OuvrirDataSet("select etat from lignes_prets where num_pr=" & FcStr(vgNumPret) & " and nl_pr=" & C1FGSorties(C1FGSorties.Row, 0), adorec)
                    If adorec.Tables(0).Rows(0).Item(0) = 0 Then 'Verifier que c'est une depart en sortie
                        adorec.Dispose()
                        ' Points one row above the removed line so the selection moves up after
                        ' the reload. Removing row 1 gives 0, which falls back to row 1.
                        ligne = C1FGSorties.Row - 1
                        'Msg "Etes vous sûr de vouloir retirer cette pièce de la liste ?"
                        If Obj_Res_Dranotra.Dialogue(331, 332, "", "", "", "") Then
                            'Suppression de la piece de la liste
                            ExecuteSQL("delete from lignes_prets where num_pr=" & FcStr(vgNumPret) & " and nl_pr=" & C1FGSorties(C1FGSorties.Row, 0))
                            ' Called after the delete so the loan state is recomputed from the
                            ' lines that remain.
                            ModifEtatPret()

                            AffichePiecesChoix()
                            If C1FGGene.Rows.Count > 1 And intLocalLigneBase < C1FGGene.Rows.Count Then
                                C1FGGene.Row = intLocalLigneBase
                                C1FGGene.ShowCell(C1FGGene.Row, 0)
                            End If

                            AffichePiecesSorties()
                            If C1FGSorties.Rows.Count > 1 Then
                                If ligne > 0 Then C1FGSorties.Row = ligne Else C1FGSorties.Row = 1
                                C1FGSorties.ShowCell(C1FGSorties.Row, 0)
                            End If
                        End If
                    Else 'date de sortie <> date depart
                        adorec.Dispose()
                        Beep()
                        Obj_Res_Dranotra.Message(307, "")
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Sums etat over the loan's remaining lines. A sum of zero, as when every line is pending,
    ''' sets prets.etat to 0. With no lines left, SUM returns NULL and the loan row is not touched.
    ''' </summary>
    Private Sub ModifEtatPret()
        Dim adorec As DataSet
        OuvrirDataSet("select sum(etat) from lignes_prets where num_pr=" & FcStr(vgNumPret), adorec)
        If Not IsDBNull(adorec.Tables(0).Rows(0).Item(0)) Then
            If adorec.Tables(0).Rows(0).Item(0) = 0 Then
                'Modif etat du pret si zero, ( < 2 donc pas terminé)
                ExecuteSQL("update prets set etat=0 where num_pr=" & FcStr(vgNumPret))
            End If
        End If
        adorec.Dispose()
    End Sub

    ''' <summary>
    ''' Returns False when vgIdPiece already has a line in this loan, which blocks duplicates. The
    ''' query reads vgIdPiece, and the caller sets it to the same value just before the call.
    ''' </summary>
    Private Function Controle_Empruntable(ByVal strPiece As String) As Boolean
        'Vérifier si l'equipement ne fait pas déjà partie du prêt
        Dim adorec As DataSet
        OuvrirDataSet("select id_piece from lignes_prets where num_pr=" & FcStr(vgNumPret) & " and id_piece=" & FcStr(vgIdPiece), adorec)
        If adorec.Tables(0).Rows.Count = 0 Then
            adorec.Dispose()
            Controle_Empruntable = True
        Else
            Controle_Empruntable = False
        End If

        adorec.Dispose()

    End Function

    Private Sub TlbLignes_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbLignes_Button1.Click
        ' Restores the vgIdElem value saved at load before the form closes.
        vgIdElem = strLocalIdElem
        Close()

    End Sub

    ''' <summary>
    ''' Adds the selected catalogue part to the loan. Nothing happens when no data row is selected
    ''' or the part is already on the loan. The movement's return date is always the requested
    ''' return.
    ''' </summary>
    Private Sub TlbFonctions_1_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __TlbFonctions_1_Button1.Click
        Dim NoButton As Short
        Dim intLocalLigneBase As Short

        If C1FGGene.Row <= 0 Then Exit Sub

        vgIdPiece = C1FGGene.Item(C1FGGene.Row, 0)
        If Not Controle_Empruntable(vgIdPiece) Then Exit Sub

        intLocalLigneBase = C1FGGene.Row
        vgDateRetMvt = vDateRetourDem
        ' When ticked, ControleDisponibilite decides the outcome. A result of 1 inserts a state 1
        ' line dated Now, takes the part out of stock and relabels the catalogue cell without a
        ' reload. A result of -1 inserts a pending line, beeps and shows a message. Any other
        ' result inserts nothing.
        If ChkSortir.CheckState = CheckState.Checked Then
            'Pieces à retirer de stock
            vgDateDepMvt = Today
            NoButton = ControleDisponibilite(vgIdPiece)
            If NoButton = 1 Then
                'Pieces disponible à la date du jour
                If SortiePieceSurPret(1, Now) = True Then
                    C1FGGene.Item(C1FGGene.Row, 1) = LireChaine(107)
                End If
            Else
                If NoButton = -1 Then
                    SortiePieceSurPret(0, Now)
                    Beep()
                    Obj_Res_Dranotra.Message(104, "")
                End If
            End If

        Else
            'Pieces a retirer à la date de depart
            vgDateDepMvt = vDateDepartDem
            ' When unticked, a pending line dated at the requested departure is inserted only if
            ' DispoSurPeriode returns 1.
            If DispoSurPeriode(vgIdPiece) = 1 Then
                SortiePieceSurPret(0, vDateDepartDem)
            End If
        End If

        ' Reselects the saved catalogue row so the list keeps its place.
        If C1FGGene.Rows.Count > 1 Then
            C1FGGene.Row = intLocalLigneBase
            C1FGGene.ShowCell(C1FGGene.Row, 0)
        End If

        AffichePiecesSorties()
        ' Selects the last loan line, which holds the highest nl_pr. With no lines this is row 0,
        ' the header.
        C1FGSorties.Row = C1FGSorties.Rows.Count - 1
        C1FGSorties.ShowCell(C1FGSorties.Row, 0)
    End Sub

    ''' <summary>
    ''' A numQte of 0 inserts a pending line (etat 0, null actual departure). Any other value
    ''' inserts etat 1 with DateSortie formatted by FcDate and also takes the part out of stock.
    ''' </summary>
    Private Function SortiePieceSurPret(ByVal numQte As Single, ByVal DateSortie As DateTime) As Boolean
        'Creer la liste pour le prêt
        'Inscrire mouvement de depart dans lignes de prets
        'Inscrire mouvement de sortie de stock pour les pieces quand une date de sortie est renseignée
        Dim adorec As DataSet
        Dim CompteurLignes As Short

        Dim vStrDateSortie As String
        Dim vEtat As Short

        If numQte = 0 Then
            vEtat = 0
            vStrDateSortie = "null"
        Else
            vEtat = 1
            vStrDateSortie = FcDate(2, DateSortie)
        End If

        'Récupérer le nouveau n° de ligne
        OuvrirDataSet("select max(nl_pr) from lignes_prets where num_pr=" & FcStr(vgNumPret), adorec)
        If adorec.Tables(0).Rows.Count = 0 Then
            CompteurLignes = 1
        Else
            If IsDBNull(adorec.Tables(0).Rows(0).Item(0)) Then
                CompteurLignes = 1
            Else
                CompteurLignes = adorec.Tables(0).Rows(0).Item(0) + 1
            End If
        End If
        adorec.Dispose()

        ' The insert and the stock exit share one transaction. An exception from either rolls both
        ' back, shows a message with the error text and returns False.
        OuvertureTransaction()
        Try

            ' Values are positional, so their order must follow the column order of lignes_prets:
            ' loan, line, part, etat, requested departure, actual departure, requested return,
            ' then three nulls.
            ExecuteSQL("insert into lignes_prets values(" & FcStr(vgNumPret) & "," & CStr(CompteurLignes) & "," & FcStr(vgIdPiece) & "," _
                       & CStr(vEtat) & "," & FcDate(2, vDateDepartDem) & "," & vStrDateSortie & "," & FcDate(2, vDateRetourDem) & ",null,null,null)")


            ' Stock is only updated for lines created as taken out (etat 1).
            If vEtat = 1 Then
                SortirPieceMagAdr(vgIdPiece, DateSortie, strLocalIdElem)
            End If

            FermetureTransaction(True)
            SortiePieceSurPret = True
        Catch e As Exception
            FermetureTransaction(False)
            Obj_Res_Dranotra.Message(375, e.Message)
            SortiePieceSurPret = False
        End Try

    End Function

    ''' <summary>
    ''' Opens the part search. On a valid return, the vgIdPiece value is copied to vgIdPiece_Info
    ''' and that part is appended to the catalogue grid, whatever the current filters are.
    ''' </summary>
    Private Sub __TlbFonctions_2_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles __TlbFonctions_2_Button1.Click
        Dim Control As ToolStripItem = CType(sender, ToolStripItem)
        Dim adorec As DataSet
        Dim vStrEtat As String

        Dim frmListe As New FrmCherchePiece
        frmListe.ShowDialog()
        frmListe.Dispose()
        If RetourValide = True Then
            vgIdPiece_Info = vgIdPiece

            OuvrirDataSet("select etatsys,des_piece,id_fp,idmag,idempl,cbarres,codelieu from pieces where id_piece=" & FcStr(vgIdPiece_Info), adorec)

            ' The part must exist, because Rows(0) is read without a check. Only etatsys 0 or 1
            ' gives a label, and any other value beeps and shows a message instead of adding a
            ' row.
            Select Case adorec.Tables(0).Rows(0).Item(0)
                Case 0 'Stock
                    vStrEtat = LireChaine(120)
                Case 1 'Sur pret
                    vStrEtat = LireChaine(107)
                Case Else
                    vStrEtat = ""
            End Select

            If vStrEtat <> "" Then
                ' Field order matches the catalogue captions, with cbarres before id_fp. The new
                ' last row is then selected and scrolled into view.
                C1FGGene.AddItem(vgIdPiece_Info & vbTab & vStrEtat & vbTab & AfficheStr(adorec.Tables(0).Rows(0).Item(1)) & vbTab & AfficheStr(adorec.Tables(0).Rows(0).Item(5)) & vbTab & AfficheStr(adorec.Tables(0).Rows(0).Item(2)) & vbTab & AfficheStr(adorec.Tables(0).Rows(0).Item(3)) & vbTab & AfficheStr(adorec.Tables(0).Rows(0).Item(4)) & vbTab & AfficheStr(adorec.Tables(0).Rows(0).Item(6)))
                C1FGGene.Row = C1FGGene.Rows.Count - 1
                C1FGGene.ShowCell(C1FGGene.Row, 0)
            Else
                Beep()
                Obj_Res_Dranotra.Message(197, "")
            End If
            adorec.Dispose()
        End If

        frmListe.Dispose()

    End Sub

    Private Sub C1FGGene_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1FGGene.DoubleClick
        ' A double-click on the catalogue acts like the add button.
        __TlbFonctions_1_Button1.PerformClick()
    End Sub

    Private Sub C1FGGene_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGGene.MouseDown
        ' A right-click on a data row places the part id, the grid and the title in globals and
        ' attaches the shared vgMenuPiece. The menu stays assigned to the form afterwards.
        If e.Button = Windows.Forms.MouseButtons.Right And C1FGGene.Row > 0 Then
            vgIdPiece_Info = C1FGGene.Item(C1FGGene.Row, 0)
            vgC1FGPrGrid = C1FGGene
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub

    Private Sub C1FGSorties_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1FGSorties.DoubleClick
        ' A double-click on a loan line goes through TlbFonctions_ButtonClick, where this button's
        ' position in its toolstrip picks the branch.
        __TlbFonctions_0_Button1.PerformClick()
    End Sub

    Private Sub C1FGSorties_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGSorties.MouseDown
        ' Same as the catalogue's right-click, except the part id comes from column 1, because
        ' column 0 here holds nl_pr.
        If e.Button = Windows.Forms.MouseButtons.Right And C1FGSorties.Row > 0 Then
            vgIdPiece_Info = C1FGSorties.Item(C1FGSorties.Row, 1)
            vgC1FGPrGrid = C1FGSorties
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub

End Class
