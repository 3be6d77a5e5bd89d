' Lists pieces or borrowers in a grid with a copy count per row, lets the user edit that list, and
' prints barcode labels for it on sheets laid out in rows and columns from a stored label model.
' Prechargement must run before the form is shown: it fills the model list, sets captions and the
' layout for the mode in iNatureDesCB, and arms AffichageNumUn so the grid is loaded once on first
' display. Printing runs ImpCB, which sets up the label and starts repeated Print calls, then
' PrDoc_PrintPage draws each page. ImpCB, PrDoc_PrintPage and CompositionEtiquette share the label
' counters and pen position kept in the form's fields, so each page resumes where the previous one
' stopped.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D
Imports Avetech_ObjImpression64
Imports System.Windows.Forms
Imports System.Data

Friend Class FrmCBarres
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Set by Prechargement and cleared on first display; while True, RemplirC1FGPieces does
    ''' nothing, so combo events raised while the filters are filled do not query the database.
    ''' </summary>
    Dim AffichageNumUn As Boolean
    ''' <summary>
    ''' Total labels to print, and the current row and column (both 1-based) of the next label on
    ''' the sheet.
    ''' </summary>
    Dim iNbEtiquettes, iLignEtiq, iColEtiq As Short
    ''' <summary>
    ''' Top-left of the next label in page units, starting at the chosen margins and moved by one
    ''' label size plus spacing after each label.
    ''' </summary>
    Dim PositHoriz As Integer
    Dim PositVerti As Integer


    ''' <summary>
    ''' Copies wanted for the current grid row, and copies of it already drawn.
    ''' </summary>
    Dim iNbCopie, iNBCopieImprimee As Short
    ''' <summary>
    ''' Grid row whose label is being printed, and labels drawn so far in this job; it is compared
    ''' against iNbEtiquettes.
    ''' </summary>
    Dim shNumLigneGrille, iCompteur As Short
    ''' <summary>
    ''' Must be set before Prechargement, which uses it to choose the filters, columns and toolbar
    ''' items.
    ''' </summary>
    Public iNatureDesCB As Integer  '0 = cb  1=cbdesti  2=cbpiecessni

    ''' <summary>
    ''' Any change of family, owner or place filter reloads the piece list.
    ''' </summary>
    Private Sub Cbo_SelectedIndexChanged(eventSender As Object, eventArgs As EventArgs) Handles CboFamille.SelectedIndexChanged, CboFiltreProp.SelectedIndexChanged, CboFiltreLieu.SelectedIndexChanged
        ' Ignored until first display has cleared AffichageNumUn.
        RemplirC1FGPieces()
    End Sub

    ' Shown too: where no window manager runs (Xvfb), Mono never activates the form.
    Private Sub FrmCBarres_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated, MyBase.Shown
        ' Activated and Shown can both fire, and Activated fires on every refocus; the flag limits
        ' the first-load work to one run.
        If AffichageNumUn = True Then
            AffichageNumUn = False

            If iNatureDesCB = 0 Then
                RemplirC1FGPieces()
            Else
                RemplirC1FGDesti()
                ' In borrower mode the filter frame is hidden, so the model label and list move up
                ' into its place and the grid sits 7 pixels below them.
                LblFiltre4.Top = FraPiece.Top
                CboModeles.Top = LblFiltre4.Top
                C1FGPieces.Top = LblFiltre4.Top + LblFiltre4.Height + 7

            End If

            'iNatureDesCB sert à orienter vers l'onglet désiré : 0 = Cb pour pièces   1 = cb pour dest

            Me.Left = 0
            ' Widening the form raises Resize, which stretches the grid to the new client width.
            Me.Width = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width

        End If
    End Sub

    ''' <summary>
    ''' Loads the usable borrowers into the grid in the same tab-separated layout used for pieces,
    ''' with a copy count of 1 for each.
    ''' </summary>
    Private Sub RemplirC1FGDesti()
        Dim i As Integer
        Me.Cursor = Cursors.WaitCursor
        Dim DsetTemp As DataSet
        OuvrirDataSet("select id_empr,cb_empr,des_elem from emprunteurs where utilisable=1 order by id_empr", DsetTemp)

        ' Keeps only the header row before adding the data rows.
        C1FGPieces.Rows.Count = 1

        For i = 0 To DsetTemp.Tables(0).Rows.Count - 1
            ' Fields go in query order: id, barcode, designation, then the default copy count.
            C1FGPieces.AddItem(DsetTemp.Tables(0).Rows(i).Item(0) & vbTab _
                        & DsetTemp.Tables(0).Rows(i).Item(1) & vbTab _
                        & DsetTemp.Tables(0).Rows(i).Item(2) & vbTab _
                        & "1")
        Next

        DsetTemp.Dispose()
        C1FGPieces.AutoSizeCols()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Any caller should check RetourValide afterwards: it is False when no label model exists, and
    ''' the form has then not been prepared.
    ''' </summary>
    Public Sub Prechargement()
        Me.Icon = Obj_Res_Dranotra.LireResIcone(1)

        Dim DsetTemp As DataSet
        Dim ik As Integer
        OuvrirDataSet("select id_modcb from mod_cb order by rg_mod", DsetTemp)

        For ik = 0 To DsetTemp.Tables(0).Rows.Count - 1
            CboModeles.Items.Add(DsetTemp.Tables(0).Rows(ik).Item(0))
        Next
        DsetTemp.Dispose()

        ' With no model, CboModeles.SelectedIndex = 0 at the end would fail, so setup stops here.
        If CboModeles.Items.Count = 0 Then
            '"Aucun modèle de code-barres n'a été paramétré"
            Obj_Res_Dranotra.Message(351, "")
            RetourValide = False
            Exit Sub
        End If

        ' Arms the one-time grid load done on first display.
        AffichageNumUn = True

        Me.Text = LireChaine(347)

        ' Toolbar buttons go at positions 0, 2 and 4; both click handlers choose their action by
        ' these same positions.
        Call Obj_Res_Dranotra.InitToolStrip(TlbPieces, 3, {0, 2, 4}, {78, 26, 27}, {348, 21, 22}) 'Construire le menu contextuel
        Call Obj_Res_Dranotra.InitToolStrip(TlbFonctions, 3, {0, 2, 4}, {38, 39, 40}, {212, 213, 214}) 'Construire le menu contextuel

        LblFiltre4.Text = LireChaine(349) 'Modèles d'étiquettes enregistrés

        C1FGPieces.Cols(0).Caption = LireChaine(28) 'Code barre
        C1FGPieces.Cols(1).Caption = LireChaine(121) 'Désignation
        C1FGPieces.Cols(2).Caption = LireChaine(29) 'Identifiant
        C1FGPieces.Cols(3).Caption = LireChaine(350) 'nbre de copie

        ' Piece mode shows three filter lists and eight columns; the other mode keeps four columns
        ' and hides the add and modify buttons.
        If iNatureDesCB = 0 Then

            RemplirCbo("fpieces", "id_fp", "", CboFamille, False, True, False)
            RemplirCbo("proprietaires", "idprop", "", CboFiltreProp, False, True, False)
            RemplirCbo("lieux", "codelieu", "", CboFiltreLieu, False, True, False)
            LblFam.Text = LireChaine(34)
            LblProp.Text = LireChaine(388)
            LblLieu.Text = LireChaine(389)
            FraPiece.Visible = True

            C1FGPieces.Cols(4).Caption = LireChaine(36) 'Libellé de lieu
            C1FGPieces.Cols(5).Caption = LireChaine(91) 'Adresse
            C1FGPieces.Cols(6).Caption = LireChaine(35) 'Groupe
            C1FGPieces.Cols(7).Caption = LireChaine(382) 'Proprietaire
        Else
            FraPiece.Visible = False
            TlbFonctions.Items(0).Visible = False
            TlbFonctions.Items(1).Visible = False
            TlbFonctions.Items(2).Visible = False
            TlbFonctions.Items(3).Visible = False
            C1FGPieces.Cols.Count = 4
        End If
        Init_C1FG(C1FGPieces, 1)
        RetourValide = True

        ' Done last, once captions and grid setup are finished.
        CboModeles.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Builds the WHERE clause from the three filter lists, reloads every matching piece and resets
    ''' each row's copy count to 1.
    ''' </summary>
    Private Sub RemplirC1FGPieces()
        Dim DsetTemp As DataSet
        If AffichageNumUn = False Then
            'Remplir C1FGPieces
            Dim OptionTx As String
            Cursor.Current = Cursors.WaitCursor
            'Obtenir la liste des pieces
            If CboFamille.SelectedIndex > 0 Then
                OptionTx = " and id_fp=" & FcStr(CboFamille.Text)
            Else
                OptionTx = ""
            End If
            If CboFiltreProp.SelectedIndex > 0 Then
                OptionTx = OptionTx & " and idprop=" & FcStr(CboFiltreProp.Text)
            End If
            If CboFiltreLieu.SelectedIndex > 0 Then
                OptionTx = OptionTx & " and codelieu=" & FcStr(CboFiltreLieu.Text)
            End If

            ' The constant 1 fills column 3, the copy count read by ImpCB and PrDoc_PrintPage.
            OuvrirDataSet("select id_piece,cbarres,des_piece,1,idmag,idempl,codelieu,idprop from pieces where etatsys>=0" & OptionTx & " order by id_piece", DsetTemp)
            C1FGPieces.Cols(1).Caption = LireChaine(121) 'Désignation
            ' Fills eight columns from the eight query fields; only column 3 is typed as numeric.
            RemplirC1FG_DS(C1FGPieces, DsetTemp, 1, 0, 8, {0, 1, 2, 3, 4, 5, 6, 7}, {"T"c, "T"c, "T"c, "N"c, "T"c, "T"c, "T"c, "T"c}, True) 'Remplir pièces
            DsetTemp.Dispose()

            Cursor.Current = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Adds, edits or removes a grid row through FrmEditionLigne; the result is read from the
    ''' global RetourValide, which the dialog sets.
    ''' </summary>
    Private Sub TlbFonctions_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbFonctions_Button3.Click, _TlbFonctions_Button4.Click, _TlbFonctions_Button2.Click, _TlbFonctions_Button1.Click, _TlbFonctions_Button5.Click
        Dim eventButton As ToolStripItem = DirectCast(eventSender, ToolStripItem)

        Dim FrmLienTem As FrmEditionLigne
        Dim iLigTem, i As Short

        Select Case eventButton.Owner.Items.IndexOf(eventButton)
            ' Positions 0 and 2 hold buttons; any other position, including 4, removes the current
            ' row.
            Case 0 'AJOUT

                'Faire apparaitre la fenêtre d'édition
                vgTypeChoixG = 3
                FrmLienTem = New FrmEditionLigne
                FrmLienTem.PreChargement()
                ' New rows default to one copy.
                FrmLienTem.TxtTaches29.Text = "1"
                FrmLienTem.ShowDialog()

                'On ajoute la ligne dans le datasource
                If RetourValide = True Then

                    'Ajouter la ligne dans la grille

                    C1FGPieces.AddItem(FrmLienTem.TxtTaches26.Text & vbTab _
                                & FrmLienTem.TxtTaches27.Text & vbTab _
                                & FrmLienTem.TxtTaches28.Text & vbTab _
                                & FrmLienTem.TxtTaches29.Text & vbTab _
                                & FrmLienTem.TxtTaches30.Text & vbTab _
                                & FrmLienTem.TxtTaches31.Text & vbTab _
                                & FrmLienTem.TxtTaches32.Text & vbTab _
                                & FrmLienTem.TxtTaches33.Text)

                End If

                FrmLienTem.Dispose()
                FrmLienTem.Dispose()

            Case 2 'MODIFIER
                ' Row 0 is the header, so nothing happens without a selected data row.
                If C1FGPieces.Row > 0 Then
                    'Faire apparaitre la fenêtre d'édition
                    FrmLienTem = New FrmEditionLigne
                    FrmLienTem.PreChargement()
                    FrmLienTem.TxtTaches26.Text = C1FGPieces.Item(C1FGPieces.Row, 0)
                    FrmLienTem.TxtTaches27.Text = C1FGPieces.Item(C1FGPieces.Row, 1)
                    FrmLienTem.TxtTaches28.Text = C1FGPieces.Item(C1FGPieces.Row, 2)
                    FrmLienTem.TxtTaches29.Text = C1FGPieces.Item(C1FGPieces.Row, 3)
                    FrmLienTem.TxtTaches30.Text = C1FGPieces.Item(C1FGPieces.Row, 4)
                    FrmLienTem.TxtTaches31.Text = C1FGPieces.Item(C1FGPieces.Row, 5)
                    FrmLienTem.TxtTaches32.Text = C1FGPieces.Item(C1FGPieces.Row, 6)
                    FrmLienTem.TxtTaches33.Text = C1FGPieces.Item(C1FGPieces.Row, 7)
                    FrmLienTem.ShowDialog()

                    'On modifie la ligne dans le datasource
                    If RetourValide = True Then

                        'Modifier la ligne dans la grille
                        C1FGPieces.Item(C1FGPieces.Row, 3) = FrmLienTem.TxtTaches29.Text
                        C1FGPieces.Item(C1FGPieces.Row, 4) = FrmLienTem.TxtTaches30.Text
                        C1FGPieces.Item(C1FGPieces.Row, 5) = FrmLienTem.TxtTaches31.Text
                        C1FGPieces.Item(C1FGPieces.Row, 6) = FrmLienTem.TxtTaches32.Text
                        C1FGPieces.Item(C1FGPieces.Row, 7) = FrmLienTem.TxtTaches33.Text

                        'Modifier le CB physique
                        If FrmLienTem.TxtTaches27.Text <> C1FGPieces.Item(C1FGPieces.Row, 1) Then

                            'Vérifier si le CB existe déjà
                            If CBExisteDeja(FcStr(C1FGPieces.Item(C1FGPieces.Row, 0)), FcStr(FrmLienTem.TxtTaches27.Text)) = True Then 'Ecrire le CB dans la BD
                                Obj_Res_Dranotra.Message(289, "") 'Ce CB existe déjà
                            Else
                                ExecuteSQL("update pieces set cbarres=" & FcStr(FrmLienTem.TxtTaches27.Text) _
                                & " where id_piece=" & FcStr(C1FGPieces.Item(C1FGPieces.Row, 0)))
                                C1FGPieces.Item(C1FGPieces.Row, 1) = FrmLienTem.TxtTaches27.Text
                            End If
                        End If

                        'Repercuter le nombre de copie sur toutes les lignes de la grille
                        If C1FGPieces.Rows.Count > 2 Then
                            If Obj_Res_Dranotra.Dialogue(352, 353, "", "", "", "") = True Then

                                ' Converted to Short, so the count is applied as a whole number to
                                ' every data row.
                                iLigTem = C1FGPieces.Item(C1FGPieces.Row, 3)

                                For i = 1 To C1FGPieces.Rows.Count - 1
                                    C1FGPieces.Item(i, 3) = iLigTem 'Repercuter le nombre de copie sur toutes les lignes de la grille
                                Next

                            End If
                        End If
                    End If

                    FrmLienTem.Dispose()
                    FrmLienTem.Dispose()
                End If

            Case Else 'SUPPRIMER
                ' Removing a row changes only the grid; the database is not touched.
                If C1FGPieces.Row > 0 Then
                    C1FGPieces.RemoveItem(C1FGPieces.Row)
                End If

        End Select
    End Sub


#Disable Warning IDE1006 ' Styles de nommage
    ''' <summary>
    ''' Position 0 edits the model then previews it, 2 prints, 4 closes the form.
    ''' </summary>
    Private Sub TlbPieces_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbPieces_Button2.Click, _TlbPieces_Button5.Click, _TlbPieces_Button4.Click, _TlbPieces_Button3.Click, _TlbPieces_Button1.Click
#Enable Warning IDE1006 ' Styles de nommage
        Dim eventButton As ToolStripItem = DirectCast(eventSender, ToolStripItem)

        Select Case eventButton.Owner.Items.IndexOf(eventButton)
            Case 0
                'Editeur de paramètre
                Dim FrmParam As FrmCBAperPap
                FrmParam = New FrmCBAperPap
                ' The parameter editor and the preview both act on the model chosen in CboModeles.
                FrmParam.strModele = CboModeles.Text
                FrmParam.Prechargement()
                FrmParam.ShowDialog()
                FrmParam.Dispose()
                Dim Frm As FrmCBAperCodeBarres
                Frm = New FrmCBAperCodeBarres
                Frm.iNatureDesCB = iNatureDesCB
                Frm.strModele = CboModeles.Text
                Frm.ShowDialog()
                Frm.Dispose()
            Case 2
                'Imprimer
                Dim Frm As FrmCBImprime
                Frm = New FrmCBImprime
                Frm.strModele = CboModeles.Text

                Frm.ShowDialog()
                ' Set by the print dialog; when True, the number of blank labels typed there is
                ' passed on, converted to Short because Option Strict is Off.
                If RetourValide Then

                    ImpCB(Frm.TxtVNum.Text)

                End If

                Frm.Dispose()
            Case 4
                'Fermer
                Me.Close()

        End Select
    End Sub

    ''' <summary>
    ''' iNbEtiquettesVide is the count of label places to leave blank at the start of the first
    ''' sheet, for reusing a partly used sheet.
    ''' </summary>
    Private Sub ImpCB(ByVal iNbEtiquettesVide As Short)
        Dim iNbEtiqPdePage As Short
        Dim iIncrem As Short
        Dim DsetTemp As DataSet
        ' Columns of the model row are read by position below, so their order in mod_cb matters.
        OuvrirDataSet("select * from mod_cb where id_modcb=" & FcStr(CboModeles.Text), DsetTemp)

        ' A named paper size is forced only when the printer reports a custom size; a stored value
        ' of 3 leaves it as is.
        If Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.Kind = PaperKind.Custom Then
            Select Case DsetTemp.Tables(0).Rows(0).Item(3)
                Case 0
                    Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.PaperName = "A5"
                Case 1
                    Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.PaperName = "A4"
                Case 2
                    Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.PaperName = "A3"
                Case 3
            End Select

        End If

        If DsetTemp.Tables(0).Rows(0).Item(4) = 0 Then
            Imprimante.PrinterSettings.DefaultPageSettings.Landscape = False
        Else
            Imprimante.PrinterSettings.DefaultPageSettings.Landscape = True
        End If


        ' Nothing is printed when PreparePapier returns False or the grid has no rows.
        If PreparePapier(DsetTemp) = True And C1FGPieces.Rows.Count > 1 Then

            'préparer le modèle d'impression CB
            ctlCB.Codification = DsetTemp.Tables(0).Rows(0).Item(2) 'Codification : 
            ctlCB.LargeurEtiquette = DsetTemp.Tables(0).Rows(0).Item(7)

            ctlCB.HauteurEtiquette = DsetTemp.Tables(0).Rows(0).Item(8)
            ctlCB.HauteurBarre = DsetTemp.Tables(0).Rows(0).Item(13)

            ' Piece labels use the model's display settings; the other mode replaces them with
            ' fixed values.
            If iNatureDesCB = 0 Then
                ctlCB.VoirBarres = DsetTemp.Tables(0).Rows(0).Item(14)
                ctlCB.VoirTxtCodifie = DsetTemp.Tables(0).Rows(0).Item(15)
                ctlCB.VoirIdentifiant = DsetTemp.Tables(0).Rows(0).Item(16)
                ctlCB.VoirDesignation = DsetTemp.Tables(0).Rows(0).Item(17)
                ctlCB.VoirIdLieu = DsetTemp.Tables(0).Rows(0).Item(18)
                ctlCB.VoirAdresse = DsetTemp.Tables(0).Rows(0).Item(19)
            Else
                ctlCB.VoirBarres = 2
                ctlCB.VoirTxtCodifie = 0
                ctlCB.VoirIdentifiant = 1
                ctlCB.VoirDesignation = 3
                ctlCB.VoirIdLieu = 0
                ctlCB.VoirAdresse = 0

            End If


            'Calcul du nombre total d'étiqeutes à imprimer
            iNbEtiquettes = 0
            iNbEtiqPdePage = 0

            'Calcul du nombre de page total

            For iIncrem = 1 To C1FGPieces.Rows.Count - 1
                ' Adds up column 3, so a row with 0 copies prints nothing; blank places are not
                ' counted.
                iNbEtiquettes += C1FGPieces.Item(iIncrem, 3)
            Next

            ' Upper bound on the pages to request; e.g. 10 labels plus 2 blanks on a 3 by 4 sheet
            ' gives Int(12 / 12) + 1 = 2.
            iNbEtiqPdePage = Int((iNbEtiquettes + iNbEtiquettesVide) / (NbLignEtiq * NbColEtiq)) + 1

            If iNbEtiquettesVide = 0 Then
                iLignEtiq = 1
                iColEtiq = 1
                PositHoriz = MargeGaucheChoisie
                PositVerti = MargeHauteChoisie
            Else
                'Positionner la position de départ de l'étiquette
                iLignEtiq = Int(iNbEtiquettesVide / NbColEtiq) + 1

                ' With a negative step the loop stops at the first value below NbColEtiq, which
                ' leaves the remainder; 7 gives 7, 4, then 1, so printing starts in column 2 of
                ' row 3.
                For iIncrem = iNbEtiquettesVide To NbColEtiq Step -NbColEtiq
                Next
                iColEtiq = iIncrem + 1

                PositHoriz = MargeGaucheChoisie + ((iColEtiq - 1) * (LargeurEtiquette + EspaceInterColonnes))
                PositVerti = MargeHauteChoisie + ((iLignEtiq - 1) * (HauteurEtiquette + EspaceInterLignes))
            End If

            'Va chercher le nombre le copie de la 1ère ligne

            shNumLigneGrille = 1
            ' Finds the first row with copies to print, so that its label is composed before the
            ' first page.
            iNbCopie = C1FGPieces.Item(shNumLigneGrille, 3)

            ' Stops at the last row even if it also has 0 copies.
            While iNbCopie = 0 And shNumLigneGrille < C1FGPieces.Rows.Count - 1
                shNumLigneGrille += 1 'incrémente n° de ligne dans la grille
                iNbCopie = C1FGPieces.Item(shNumLigneGrille, 3)
            End While


            iNBCopieImprimee = 0 ' Compteur de copie imprimée par pièce (max = iNbCopie)
            iCompteur = 0
            CompositionEtiquette(shNumLigneGrille)
            ' PrintPage draws from this form's fields, so ImpCB depends on this handler being
            ' attached, for this print only: Imprimante is shared by every opening of the form.
            AddHandler Imprimante.PrintPage, AddressOf PrDoc_PrintPage
            Try
                ' The handler never sets HasMorePages, so each Print call produces one page;
                ' printing stops when every label is drawn or the page bound is used up.
                While iNbEtiqPdePage >= 0 And iCompteur < iNbEtiquettes
                    'déclencher l'impression 
                    Imprimante.Print()

                    iNbEtiqPdePage -= 1
                End While
            Catch ex As Exception
                ' An error ends the job with a message; the handler is still removed afterwards.
                Obj_Res_Dranotra.Message(3, ex.Message)
            End Try
            RemoveHandler Imprimante.PrintPage, AddressOf PrDoc_PrintPage
        End If
        DsetTemp.Dispose()
    End Sub

    ''' <summary>
    ''' Returns a copy of objFont scaled so strChaine fits inside Espace on ObjG.
    ''' </summary>
    Private Function TrouveFonte(ByRef ObjG As Graphics, ByVal strChaine As String, ByVal objFont As System.Drawing.Font, ByVal Espace As Size) As System.Drawing.Font
        Dim objFrmt As SizeF
        Dim rW As Single
        Dim rH As Single

        objFrmt = ObjG.MeasureString(strChaine, objFont)
        ' rW holds the height ratio and rH the width ratio; the smaller one wins, so the text fits
        ' both ways. E.g. text measuring 100 by 20 in a 50 by 30 space gives 1.5 and 0.5, so the
        ' font is halved.
        rW = Espace.Height / objFrmt.Height
        rH = Espace.Width / objFrmt.Width

        If rW < rH Then
            TrouveFonte = New Font(objFont.FontFamily, rW * objFont.Size)
        Else
            TrouveFonte = New Font(objFont.FontFamily, rH * objFont.Size)
        End If
        ' Mono sizes text by steps, not in proportion to the font size: the scaled font can come out
        ' larger than Espace (a line too wide then wraps), so it is reduced until it fits.
        objFrmt = ObjG.MeasureString(strChaine, TrouveFonte)
        ' A tolerance of one unit each way; each pass cuts the size by 5%.
        While objFrmt.Width > Espace.Width + 1 Or objFrmt.Height > Espace.Height + 1
            TrouveFonte = New Font(objFont.FontFamily, 0.95F * TrouveFonte.Size)
            objFrmt = ObjG.MeasureString(strChaine, TrouveFonte)
        End While

    End Function

    ''' <summary>
    ''' Fills the sheet from the saved row, column and position onward, moving to the next grid row
    ''' once its copies are all drawn.
    ''' </summary>
    Private Sub PrDoc_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' Base font that TrouveFonte scales for each text zone of the label.
        Dim UneFonte1 As Font = New Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Point)
        Dim UneFonteTrouvee As Font
        Dim centrage As StringFormat = New StringFormat

        centrage.LineAlignment = StringAlignment.Center
        centrage.Alignment = StringAlignment.Center
        e.Graphics.PixelOffsetMode = PixelOffsetMode.HighQuality
        ' Hundredths of an inch as in the default page unit, but counted in points (0.72 pt each):
        ' Mono's printer graphics places text in points whatever the page unit.
        e.Graphics.PageUnit = GraphicsUnit.Point
        e.Graphics.Transform = New Matrix(0.72F, 0, 0, 0.72F, 0, 0)
        Dim rectTem As Rectangle

        'Vérifier si c'est la fin de page 
        While iLignEtiq <= NbLignEtiq And iCompteur < iNbEtiquettes

            ' Also stops in mid-row when the last label is drawn, so the next page call finds
            ' nothing left.
            While iColEtiq <= NbColEtiq And iCompteur < iNbEtiquettes

                'Vérifier si c'est la fin de la copie
                If iNBCopieImprimee >= iNbCopie Then

                    'incrémenter la position sur Gridcopies
                    shNumLigneGrille = shNumLigneGrille + 1

                    'Va chercher le nombre le copie de la ligne
                    iNbCopie = C1FGPieces.Item(shNumLigneGrille, 3)

                    'étudier les lignes suivantes dx fois
                    While iNbCopie = 0 And shNumLigneGrille < C1FGPieces.Rows.Count
                        shNumLigneGrille = shNumLigneGrille + 1 'incrémente n° de ligne dans la grille
                        iNbCopie = C1FGPieces.Item(shNumLigneGrille, 3)
                    End While


                    'Remplir l'objet CB avec les données du grid
                    CompositionEtiquette(shNumLigneGrille)

                    'Remise à zéro du compteur d'étiquette imprimées à cause de la rupture
                    iNBCopieImprimee = 0
                End If

                'Trace le texte de patte haute 
                If ctlCB.EtiquetteImpr.TexteHaut <> "" Then
                    ' Label zones are relative to the label, so each is offset by the current
                    ' label position.
                    rectTem = ctlCB.EtiquetteImpr.RectangleTH
                    rectTem.X = rectTem.X + PositHoriz
                    rectTem.Y = rectTem.Y + PositVerti

                    UneFonteTrouvee = TrouveFonte(e.Graphics, ctlCB.EtiquetteImpr.TexteHaut, UneFonte1, rectTem.Size)
                    e.Graphics.DrawString(ctlCB.EtiquetteImpr.TexteHaut, UneFonteTrouvee, Brushes.Black, rectTem, centrage)
                End If

                'Trace le code barre
                If ctlCB.EtiquetteImpr.DessinCB.Width <> 0 Then
                    rectTem = ctlCB.EtiquetteImpr.RectangleImage
                    rectTem.X = rectTem.X + PositHoriz
                    rectTem.Y = rectTem.Y + PositVerti

                    e.Graphics.DrawImage(ctlCB.EtiquetteImpr.DessinCB, rectTem)
                End If

                'Trace le texte de patte basse
                If ctlCB.EtiquetteImpr.TexteBas <> "" Then
                    rectTem = ctlCB.EtiquetteImpr.RectangleTB
                    rectTem.X = rectTem.X + PositHoriz
                    rectTem.Y = rectTem.Y + PositVerti

                    UneFonteTrouvee = TrouveFonte(e.Graphics, ctlCB.EtiquetteImpr.TexteBas, UneFonte1, rectTem.Size)
                    e.Graphics.DrawString(ctlCB.EtiquetteImpr.TexteBas, UneFonteTrouvee, Brushes.Black, rectTem, centrage)
                End If

                iNBCopieImprimee += 1
                iCompteur += 1

                PositHoriz = PositHoriz + LargeurEtiquette + EspaceInterColonnes

                iColEtiq = iColEtiq + 1

            End While

            ' Next row of labels: back to the left margin and column 1.
            PositVerti = PositVerti + HauteurEtiquette + EspaceInterLignes
            iLignEtiq = iLignEtiq + 1
            PositHoriz = MargeGaucheChoisie
            iColEtiq = 1

        End While

        ' The next page starts at the top row and top margin; the grid row and copy counters carry
        ' over.
        iLignEtiq = 1
        PositVerti = MargeHauteChoisie

    End Sub

    ''' <summary>
    ''' Loads grid row i into the label control and rebuilds the label that PrDoc_PrintPage draws;
    ''' in piece mode the place and address columns are used too.
    ''' </summary>
    Private Sub CompositionEtiquette(ByVal i As Short)
        ctlCB.ChaineACodifier = "Dranotra"
        ' Column 0 is the row's first field: the piece or borrower id from the query.
        ctlCB.Identifiant = C1FGPieces.Item(i, 0)
        If iNatureDesCB = 0 Then
            ctlCB.Adresse = C1FGPieces.Item(i, 4) & " - " & C1FGPieces.Item(i, 5) 'id lieu + Adresse
        End If
        ctlCB.Designation = "Dranotra démonstration"
        If iNatureDesCB = 0 Then
            ctlCB.IdentLieu = C1FGPieces.Item(i, 6) 'identifiant de lieu
        End If
        ' Must run after the fields above are set; it produces the text zones and barcode image
        ' that PrDoc_PrintPage draws.
        ctlCB.ComposerImpression()
    End Sub

#Disable Warning IDE1006 ' Styles de nommage
    Private Sub CboModeles_SelectedValueChanged(sender As Object, e As EventArgs) Handles CboModeles.SelectedValueChanged
#Enable Warning IDE1006 ' Styles de nommage

    End Sub

    ''' <summary>
    ''' Reuses the toolbar's click handler, so a double-click follows the same edit path.
    ''' </summary>
    Private Sub C1FGPieces_DoubleClick(sender As Object, e As EventArgs) Handles C1FGPieces.DoubleClick
        If C1FGPieces.Row > 0 Then
            'Modification du nbre de copie
            _TlbFonctions_Button3.PerformClick()
        End If
    End Sub

    Private Sub C1FGPieces_MouseDown(sender As Object, e As MouseEventArgs) Handles C1FGPieces.MouseDown
        ' Before the context menu opens, the selected row's id, the grid and the form title are
        ' stored in globals for the shared menu handlers.
        If e.Button = MouseButtons.Right And C1FGPieces.Row > 0 Then
            'Mettre à jour le menu contectuel
            vgIdPiece_Info = C1FGPieces.Item(C1FGPieces.Row, 0)
            vgIdElem_Info = C1FGPieces.Item(C1FGPieces.Row, 0)
            vgC1FGPrGrid = C1FGPieces
            vgTitrePrGrid = Me.Text
            ' Piece mode uses the piece menu, the other mode the equipment menu.
            ContextMenuStrip = If(iNatureDesCB = 0, vgMenuPiece, vgMenuEquipement)

        End If
    End Sub

    ''' <summary>
    ''' The grid fills the client area down to the toolbar, which is kept 2 pixels below it.
    ''' </summary>
    Private Sub FrmCBarres_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        C1FGPieces.Width = Me.ClientSize.Width - C1FGPieces.Left - 2
        C1FGPieces.Height = Me.ClientSize.Height - C1FGPieces.Top - TlbFonctions.Height - 4
        TlbFonctions.Top = C1FGPieces.Top + C1FGPieces.Height + 2
    End Sub
End Class
