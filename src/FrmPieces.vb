' Windows form for browsing and maintaining the pieces table: a filterable C1FlexGrid list, a
' detail panel, and a grid of the loan lines that use the selected piece. The filter combos and
' the status checkbox feed LecturePieces, which rebuilds the list from a fresh SQL query and keeps
' the result in oDataSetPieces. AfficheDonnee maps the selected grid row back to that dataset by
' id, fills the detail fields and calls AffichePrets. Toolbar buttons enter create, modify or
' duplicate mode and lock the list until CmdVA0 saves inside a transaction or CmdVA1 cancels; both
' return to browse mode with NumActionEnCours at -1. Globals such as RetourValide, vgIdPiece and
' vgBoolCalcEcrPiece pass results between this form, its dialogs and other forms.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports C1.Win.C1FlexGrid

Friend Class FrmPieces

    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the result of the last LecturePieces query. AfficheDonnee reads full records from it
    ''' and CmdVA1 checks its row count, so it must be reloaded whenever the grid is rebuilt.
    ''' </summary>
    Dim oDataSetPieces As DataSet 'RecordSet sur la table des pieces
    ''' <summary>
    ''' -1 means browse mode. 0, 2 and 4 are the toolbar indexes of create, modify and duplicate.
    ''' CmdVa0 inserts for 0 and 4 and updates for 2.
    ''' </summary>
    Dim NumActionEnCours As Short 'contient le No de bouton validé (0-2-4-6)
    ''' <summary>
    ''' Set when editing starts. The update's where clause uses it, so the id itself can be renamed
    ''' during a modification.
    ''' </summary>
    Dim ValCleId As String 'contient la cle de l'element avant modification
    ''' <summary>
    ''' Chooses the order by clause of LecturePieces: 0/1 id_piece ascending/descending, 2/3
    ''' des_piece ascending/descending. C1FGPieces1_AfterSort sets it.
    ''' </summary>
    Dim iOrdreTri As Short

    ''' <summary>
    ''' Shows the "row / total" position of the list. C1FGPieces1_SelChange sets its text.
    ''' </summary>
    Private objToolTip As New ToolTip

    ''' <summary>
    ''' The dialog starts on the current image path. Its result is not checked, so cancelling leaves
    ''' FileName, and therefore the text box, as it was.
    ''' </summary>
    Private Sub CmdImage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdImage.Click
        ComDImageOpen.FileName = txtimage.Text
        ComDImageOpen.Title = LireChaine(58)
        ComDImageOpen.Filter = LireChaine(59)
        ComDImageOpen.FilterIndex = 1
        Try
            ComDImageOpen.ShowDialog()
            txtimage.Text = ComDImageOpen.FileName
        Catch
        End Try
        ' A file dialog can change the process's current directory, so it is reset to
        ' RepertoireApplication after every use, including when the dialog throws.
        System.IO.Directory.SetCurrentDirectory(RepertoireApplication)
    End Sub

    Private Sub CmdMag_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdMag.Click
        ' Cleared before FrmDArboElem opens; that dialog reads it as a global.
        SelectGroupe = False
        Dim fdmag As New FrmDArboElem
        fdmag.ShowDialog()
        ' RetourValide is a global that the dialog sets. The two chosen labels are read before
        ' Dispose. A cancel empties both storage fields, so the piece is saved with idmag and
        ' idempl null.
        If RetourValide = True Then
            txtmag.Text = fdmag.LblChoix0.Text
            txtadr.Text = fdmag.LblChoix1.Text
        Else
            txtmag.Text = ""
            txtadr.Text = ""
        End If
        fdmag.Dispose()
    End Sub

    Private Sub FrmPieces_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        On Error Resume Next
        ' Reloads only when another form has flagged the list as stale and the grid is enabled.
        ' During an edit the grid is disabled, so the fields being typed are not overwritten.
        If vgBoolCalcEcrPiece And C1FGPieces1.Enabled Then 'eventuellement si modif de fiche necessitant  maj du grid en routage de message
            LecturePieces("")
        End If
        C1FGPieces1.Select()
    End Sub

    Private Sub FrmPieces_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        oDataSetPieces.Dispose()
    End Sub

    Private Sub FrmPieces_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Text = LireChaine(113)
        Me.Icon = Obj_Res_Dranotra.LireResIcone(1)
        'nom des labels
        LblPiece.Text = LireChaine(295)
        LblPrets.Text = LireChaine(206)
        'remplir les callvoc
        chkFiltre.Text = LireChaine(372)
        ' The filter combos use index 0 as "no filter". CboFamille and CboLieu are filled with
        ' other flags: in their handlers index 0 means none and index 1 opens an editor dialog.
        RemplirCbo("fpieces", "id_fp", "", CboFiltreFamille, False, True, False)
        RemplirCbo("proprietaires", "idprop", "", CboFiltreProp, False, True, False)
        RemplirCbo("lieux", "codelieu", "", CboFiltreLieu, False, True, False)
        RemplirCbo("fpieces", "id_fp", "", CboFamille, True, False, True)
        RemplirCbo("lieux", "codelieu", "", CboLieu, True, False, True)
        LblFam.Text = LireChaine(34)
        LblProp.Text = LireChaine(388)
        LblLieu.Text = LireChaine(389)
        lblId.Text = LireChaine(28)
        LblDesign.Text = LireChaine(29)
        LblComm.Text = LireChaine(31)
        LblFamille.Text = LireChaine(34)
        LblEmpl.Text = LireChaine(100)
        lblPropr.Text = LireChaine(388)
        LblLieuP.Text = LireChaine(389)
        lblImage.Text = LireChaine(303)
        lblCB.Text = LireChaine(121)
        lblnbcles.Text = LireChaine(390)
        chkUtilisable.Text = LireChaine(237)
        'entetes du grid pieces
        C1FGPieces1.Cols(0).Caption = LireChaine(28)
        C1FGPieces1.Cols(1).Caption = LireChaine(29)
        C1FGPieces1.Cols(2).Caption = LireChaine(226)
        C1FGPieces1.Cols(3).Caption = LireChaine(34)
        C1FGPieces1.Cols(4).Caption = LireChaine(389)
        C1FGPieces1.Cols(5).Caption = LireChaine(121)
        C1FGPieces1.Cols(6).Caption = LireChaine(388)
        C1FGPieces1.Cols(7).Caption = LireChaine(36)
        C1FGPieces1.Cols(8).Caption = LireChaine(91)

        Init_C1FG(C1FGPieces1, 2)
        'entetes du grid prets
        C1FGPrets.Cols(0).Caption = LireChaine(40)
        C1FGPrets.Cols(1).Caption = LireChaine(30)
        C1FGPrets.Cols(2).Caption = LireChaine(37)
        C1FGPrets.Cols(3).Caption = LireChaine(291)
        C1FGPrets.Cols(4).Caption = LireChaine(33)
        Init_C1FG(C1FGPrets, 1)
        'alignement des colonnes du grid pret
        C1FGPrets.Cols(0).TextAlign = TextAlignEnum.LeftCenter
        C1FGPrets.Cols(1).TextAlign = TextAlignEnum.RightCenter
        C1FGPrets.Cols(2).TextAlign = TextAlignEnum.LeftCenter
        C1FGPrets.Cols(3).TextAlign = TextAlignEnum.RightCenter
        C1FGPrets.Cols(4).TextAlign = TextAlignEnum.LeftCenter
        '================================
        'Initialisation des toolbar frpieces
        '================================
        'bouton valider
        Obj_Res_Dranotra.InitBouton(CmdVA0, 2, 0, 0)
        'bouton annuler
        Obj_Res_Dranotra.InitBouton(CmdVA1, 3, 0, 0)
        'bouton pour aller a la recherche dans les pieces
        Obj_Res_Dranotra.InitBouton(CmdPiece, 46, 0, 295)
        '================================
        'Initialisation des tool strips
        '================================
        Obj_Res_Dranotra.InitToolStrip(TlbPieces, 8, New Short() {0, 2, 4, 6, 8, 10, 12, 14}, New Short() {30, 22, 25, 23, 53, 77, 26, 27}, New Short() {75, 17, 20, 18, 32, 347, 21, 22})

        ' The form starts in browse mode with the list sorted by ascending id, then loads it and
        ' spans the full width of the primary screen.
        NumActionEnCours = -1
        iOrdreTri = 0
        LecturePieces("")
        Me.Left = 0
        Me.Width = Screen.PrimaryScreen.Bounds.Width
    End Sub

    Private Sub CmdPiece_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdPiece.Click
        Dim FrmChPiece As New FrmCherchePiece
        FrmChPiece.ShowDialog()
        FrmChPiece.Dispose()
        ' FrmCherchePiece returns its choice through RetourValide and vgIdPiece. Both are globals,
        ' so they are still valid after Dispose.
        If RetourValide = True Then
            TxtPiece.Text = vgIdPiece
            AffichePieceCherchee()
        Else
            TxtPiece.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Shows a piece typed or picked by id, even when the active filters hide it. Each filter that
    ''' is active is moved to the piece's own family, owner or place, or cleared to index 0 when
    ''' that value is null, so the reloaded list contains the piece. An inactive filter is left as
    ''' it is, since it hides nothing.
    ''' </summary>
    Private Sub AffichePieceCherchee()
        Dim NewFiltre As Boolean = False 'valeur True si la cle appartient a une autre famille que la selection
        Dim oDataSet As DataSet

        TxtPiece.Text = UCase(TxtPiece.Text)
        ' Result columns here are 0 id_piece, 1 id_fp, 2 idprop, 3 codelieu. The numbering is not
        ' the same as in the "select *" of LecturePieces.
        OuvrirDataSet("select id_piece,id_fp,idprop,codelieu from pieces where id_piece=" & FcStr(TxtPiece.Text), oDataSet)
        If oDataSet.Tables(0).Rows.Count > 0 Then 'element trouve
            If IsDBNull(oDataSet.Tables(0).Rows(0).Item(1)) Then 'verif si changement de filtre
                If CboFiltreFamille.SelectedIndex > 0 Then
                    CboFiltreFamille.SelectedIndex = 0
                    NewFiltre = True
                End If
            Else
                If CboFiltreFamille.SelectedIndex > 0 Then
                    ' Example: family filter "A" and the piece in family "B" gives the filter text
                    ' "B". Setting Text also raises CboFiltreFamille_SelectedIndexChanged, which
                    ' reloads the list at once.
                    CboFiltreFamille.Text = oDataSet.Tables(0).Rows(0).Item(1)
                    NewFiltre = True
                End If
            End If
            If IsDBNull(oDataSet.Tables(0).Rows(0).Item(2)) Then 'verif si changement de filtre
                If CboFiltreProp.SelectedIndex > 0 Then
                    CboFiltreProp.SelectedIndex = 0
                    NewFiltre = True
                End If
            Else
                If CboFiltreProp.SelectedIndex > 0 Then
                    CboFiltreProp.Text = oDataSet.Tables(0).Rows(0).Item(2)
                    NewFiltre = True
                End If
            End If
            If IsDBNull(oDataSet.Tables(0).Rows(0).Item(3)) Then 'verif si changement de filtre
                If CboFiltreLieu.SelectedIndex > 0 Then
                    CboFiltreLieu.SelectedIndex = 0
                    NewFiltre = True
                End If
            Else
                If CboFiltreLieu.SelectedIndex > 0 Then
                    CboFiltreLieu.Text = oDataSet.Tables(0).Rows(0).Item(3)
                    NewFiltre = True
                End If
            End If
            ' One more reload after all three filters have settled, so the list matches the
            ' combination rather than only the last combo changed.
            If NewFiltre = True Then
                LecturePieces("")
            End If
            ' AfficheElement selects the row. If the id is still absent it falls back to the first
            ' row.
            AfficheElement(TxtPiece.Text)
        Else 'element non trouve
            Obj_Res_Dranotra.Message(286, "")
        End If
        oDataSet.Dispose()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole list from the database. The where clause is made from the active filters
    ''' and the order by from iOrdreTri. Rows are coloured by etatsys. strSelection, when not empty,
    ''' is the id to reselect; otherwise the first row is shown.
    ''' </summary>
    Private Sub LecturePieces(ByVal strSelection As String)
        Dim strFiltreTri As String
        Dim strFiltrSelect As String
        Dim iNumRow As Integer
        Dim strSelectStatut As String
        Dim oStyleIndispo As CellStyle
        Dim oStyleNonRemp As CellStyle
        Dim oCellRange As CellRange

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        '--------------------------------
        'Calcul du filtre de selection des pieces
        '--------------------------------
        If CboFiltreFamille.SelectedIndex <= 0 Then
            strFiltrSelect = ""
        Else
            strFiltrSelect = "where id_fp=" & FcStr(CboFiltreFamille.Text)
        End If
        If CboFiltreProp.SelectedIndex > 0 Then
            If strFiltrSelect = "" Then
                strFiltrSelect = "where idprop=" & FcStr(CboFiltreProp.Text)
            Else
                strFiltrSelect = strFiltrSelect & " and idprop=" & FcStr(CboFiltreProp.Text)
            End If
        End If
        If CboFiltreLieu.SelectedIndex > 0 Then
            If strFiltrSelect = "" Then
                strFiltrSelect = "where codelieu=" & FcStr(CboFiltreLieu.Text)
            Else
                strFiltrSelect = strFiltrSelect & " and codelieu=" & FcStr(CboFiltreLieu.Text)
            End If
        End If
        ' The checkbox keeps only etatsys 0 and 1 and hides -1 and -2.
        If chkFiltre.Checked = True Then
            If strFiltrSelect = "" Then
                strFiltrSelect = "where etatsys >=0"
            Else
                strFiltrSelect = strFiltrSelect & " and etatsys >=0"
            End If
        End If
        'calcul du filtre du tri
        Select Case iOrdreTri
            Case 0
                strFiltreTri = " order by id_piece asc"
            Case 1
                strFiltreTri = " order by id_piece desc"
            Case 2
                strFiltreTri = " order by des_piece asc"
            Case 3
                strFiltreTri = " order by des_piece desc"
        End Select
        '--------------------------------
        C1FGPieces1.Rows.Count = 1

        'supprimer le dataset precedent
        If Not IsNothing(oDataSetPieces) Then oDataSetPieces.Dispose()

        'lire la table des pieces
        oStyleIndispo = C1FGPieces1.Styles(CellStyleEnum.FirstCustomStyle)
        With oStyleIndispo
            .ForeColor = Color.Red
            .BackColor = Color.LightYellow
        End With

        oStyleNonRemp = C1FGPieces1.Styles(CellStyleEnum.Subtotal0)
        With oStyleNonRemp
            .ForeColor = Color.Blue
            .BackColor = Color.Linen
        End With

        ' "select *" returns the table's own column order, the same as the insert in CmdVa0: 0
        ' id_piece, 1 codelieu, 2 idprop, 3 idmag, 4 idempl, 5 id_fp, 6 des_piece, 7 cbarres, 8
        ' comm, 9 f_image, 10 etatsys, 11 nbcles.
        OuvrirDataSet("select * from pieces " & strFiltrSelect & strFiltreTri, oDataSetPieces)
        For iNumRow = 0 To oDataSetPieces.Tables(0).Rows.Count - 1
            ' etatsys -2, -1, 0 and 1 each map to a status text from LireChaine. The same four
            ' values drive chkUtilisable in AfficheDonnee.
            Select Case oDataSetPieces.Tables(0).Rows(iNumRow).Item(10)
                Case -2
                    strSelectStatut = LireChaine(237)
                Case -1
                    strSelectStatut = LireChaine(101)
                Case 0
                    strSelectStatut = LireChaine(120)
                Case 1
                    strSelectStatut = LireChaine(107)
            End Select
            ' A tab-separated line fills the nine grid columns: id, designation, status, family
            ' (5), place (1), barcode (7), owner (2), idmag (3), idempl (4).
            C1FGPieces1.AddItem(oDataSetPieces.Tables(0).Rows(iNumRow).Item(0) & vbTab & AfficheStr(oDataSetPieces.Tables(0).Rows(iNumRow).Item(6)) & vbTab & _
                strSelectStatut & vbTab & AfficheStr(oDataSetPieces.Tables(0).Rows(iNumRow).Item(5)) & vbTab & AfficheStr(oDataSetPieces.Tables(0).Rows(iNumRow).Item(1)) & vbTab & _
                AfficheStr(oDataSetPieces.Tables(0).Rows(iNumRow).Item(7)) & vbTab & AfficheStr(oDataSetPieces.Tables(0).Rows(iNumRow).Item(2)) & vbTab & AfficheStr(oDataSetPieces.Tables(0).Rows(iNumRow).Item(3)) & vbTab & _
                AfficheStr(oDataSetPieces.Tables(0).Rows(iNumRow).Item(4)))

            ' Covers columns 0 to 8 of the row just added, which is always the last one.
            oCellRange = C1FGPieces1.GetCellRange(C1FGPieces1.Rows.Count - 1, 0, C1FGPieces1.Rows.Count - 1, 8)
            Select Case oDataSetPieces.Tables(0).Rows(iNumRow).Item(10)
                Case -1, -2
                    oCellRange.Style = oStyleIndispo
                Case 1
                    oCellRange.Style = oStyleNonRemp
            End Select

        Next iNumRow

        'ajuster les colonnes
        C1FGPieces1.AutoSizeCols()

        ' A count above 1 means at least one data row. Toolbar items 2 to 12 need a selected
        ' piece. Items 0 and 14 are never disabled here, so creating and closing stay available on
        ' an empty list.
        If C1FGPieces1.Rows.Count > 1 Then
            C1FGPieces1.Enabled = True
            C1FGPieces1.Row = 1
            TlbPieces.Items(2).Enabled = True
            TlbPieces.Items(4).Enabled = True
            TlbPieces.Items(6).Enabled = True
            TlbPieces.Items(8).Enabled = True
            TlbPieces.Items(10).Enabled = True
            TlbPieces.Items(12).Enabled = True

            If strSelection <> "" Then
                AfficheElement(strSelection)
            Else
                AfficheDonnee()
            End If
        Else
            EffaceEcran()
            C1FGPieces1.Enabled = False
            TlbPieces.Items(2).Enabled = False
            TlbPieces.Items(4).Enabled = False
            TlbPieces.Items(6).Enabled = False
            TlbPieces.Items(8).Enabled = False
            TlbPieces.Items(10).Enabled = False
            TlbPieces.Items(12).Enabled = False
        End If
        ' Clears the stale flag that FrmPieces_Activated checks, so the next activation does not
        ' reload again.
        vgBoolCalcEcrPiece = False
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub FrmPieces_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        On Error Resume Next
        ' The list fills the height below its top and takes the width left by the detail frame and
        ' the loans grid, with 305 as the minimum. Example: client 1600, frame 400, loans 500
        ' gives 1600 > 1205, so the width is 1600 - 400 - 500 - 10 = 690.
        C1FGPieces1.Height = ClientSize.Height - C1FGPieces1.Top
        If ClientSize.Width > (Frapieces0.Width + C1FGPrets.Width + 305) Then
            C1FGPieces1.Width = ClientSize.Width - Frapieces0.Width - C1FGPrets.Width - 10
        Else
            C1FGPieces1.Width = 305
        End If
        ' The detail frame goes 2 pixels right of the list, and the loans label and grid 2 pixels
        ' right of the frame.
        Frapieces0.Left = C1FGPieces1.Left + C1FGPieces1.Width + 2
        LblPrets.Left = Frapieces0.Left + Frapieces0.Width + 2
        C1FGPrets.Left = LblPrets.Left
        ' Centres the two buttons 100 apart on the frame's middle: CmdVA0 50 to the left of the
        ' centre, CmdVA1 50 to the right.
        CmdVA0.Left = Frapieces0.Left + Fix(Frapieces0.Width / 2) - 50
        CmdVA1.Left = CmdVA0.Left + 100
    End Sub

    Private Sub EffaceEcran()
        txtid.Text = ""
        txtdesign.Text = ""
        txtComm.Text = ""
        txtCB.Text = ""
        txtnbCles.Text = ""
        txtimage.Text = ""
        txtmag.Text = ""
        txtadr.Text = ""
        ' Index 0 of the two edit combos is the empty "none" entry. Setting CboLieu raises its
        ' handler, which also clears txtProp.
        CboLieu.SelectedIndex = 0
        txtProp.Text = ""
        CboFamille.SelectedIndex = 0
        chkUtilisable.Checked = False
        chkUtilisable.Enabled = True
    End Sub

    ''' <summary>
    ''' Does nothing when no data row is selected (Row 0 is the header).
    ''' </summary>
    Private Sub AfficheDonnee()
        Dim oRow As DataRow

        If C1FGPieces1.Row > 0 Then
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            'l'element du Dataset correspondant a la ligne du grid (sur la cle id_piece)
            Try
                'allez chercher la ligne dans le dataset des pieces
                oRow = oDataSetPieces.Tables(0).Select("id_piece=" & FcStr(C1FGPieces1(C1FGPieces1.Row, 0)))(0)
            Catch
                'la ligne n'est pas trouve donc au 1er record (operation interne Dataset et Grid sur filtre)
                oRow = oDataSetPieces.Tables(0).Rows(0)
            End Try
            'affichage des champs
            txtid.Text = oRow.Item(0)
            txtdesign.Text = AfficheStr(oRow.Item(6))
            txtComm.Text = AfficheStr(oRow.Item(8))
            txtnbCles.Text = AfficheNum(0, oRow.Item(11))
            txtimage.Text = AfficheStr(oRow.Item(9))
            txtmag.Text = AfficheStr(oRow.Item(3))
            txtadr.Text = AfficheStr(oRow.Item(4))
            txtCB.Text = AfficheStr(oRow.Item(7))
            txtProp.Text = AfficheStr(oRow.Item(2))
            ' chkUtilisable shows etatsys: checked for -2 and -1, unchecked for 0 and 1. It is
            ' editable only for -2 and 0. CmdVa0 writes etatsys back only when the box is enabled,
            ' so -1 and 1 survive a modification.
            Select Case oRow.Item(10)
                Case -2
                    chkUtilisable.Checked = True
                    chkUtilisable.Enabled = True
                Case -1
                    chkUtilisable.Checked = True
                    chkUtilisable.Enabled = False
                Case 0
                    chkUtilisable.Checked = False
                    chkUtilisable.Enabled = True
                Case 1
                    chkUtilisable.Checked = False
                    chkUtilisable.Enabled = False
            End Select
            ' Setting CboLieu raises CboLieu_SelectedIndexChanged, which clears txtProp and, for a
            ' real place, refills it with that place's owner. The item's own idprop is therefore
            ' set again once the place is selected.
            If Not IsDBNull(oRow.Item(1)) Then
                CboLieu.Text = oRow.Item(1)
            Else
                CboLieu.SelectedIndex = 0 'laisser vide
            End If
            txtProp.Text = AfficheStr(oRow.Item(2))
            If Not IsDBNull(oRow.Item(5)) Then
                CboFamille.Text = oRow.Item(5)
            Else
                CboFamille.SelectedIndex = 0 'laisser vide
            End If
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            ' Runs after txtid is filled, because its query uses that id.
            AffichePrets()
        End If
    End Sub

    ''' <summary>
    ''' Lists every loan line for the current piece, newest loan creation date first, then by loan
    ''' number and line number. lignes_prets is joined to prets on num_pr. Redraw stays off while
    ''' the rows are added so the grid paints once.
    ''' </summary>
    Private Sub AffichePrets()
        Dim oDataSet As DataSet
        Dim iNumRow As Integer
        Dim strObjetStatut As String

        C1FGPrets.Redraw = False
        'lire la table des pieces
        OuvrirDataSet("select prets.num_pr,nl_pr,id_empr,objet,lignes_prets.etat from lignes_prets,prets where prets.num_pr=lignes_prets.num_pr and id_piece=" & FcStr(txtid.Text) & " order by prets.dcrea_pr desc,prets.num_pr,nl_pr", oDataSet)
        'remplire le grid
        C1FGPrets.Rows.Count = 1
        If oDataSet.Tables(0).Rows.Count > 0 Then
            For iNumRow = 0 To oDataSet.Tables(0).Rows.Count - 1
                ' Loan-line etat 0 to 3 each map to a status text from LireChaine.
                Select Case oDataSet.Tables(0).Rows(iNumRow).Item(4)
                    Case 0
                        strObjetStatut = LireChaine(42)
                    Case 1
                        strObjetStatut = LireChaine(159)
                    Case 2
                        strObjetStatut = LireChaine(175)
                    Case 3
                        strObjetStatut = LireChaine(101)
                End Select
                C1FGPrets.AddItem(oDataSet.Tables(0).Rows(iNumRow).Item(0) & vbTab & oDataSet.Tables(0).Rows(iNumRow).Item(1) & vbTab & oDataSet.Tables(0).Rows(iNumRow).Item(2) & vbTab & oDataSet.Tables(0).Rows(iNumRow).Item(3) & vbTab & strObjetStatut)
            Next iNumRow
            C1FGPrets.AutoSizeCols()
        End If
        oDataSet.Dispose()
        C1FGPrets.Redraw = True
    End Sub

    ''' <summary>
    ''' FindRow searches column 0 from row 1 for a case-sensitive, full match without wrapping, and
    ''' returns -1 when nothing matches. Any miss goes to the catch, which shows the first row, or
    ''' clears the panel when the list is empty.
    ''' </summary>
    Private Sub AfficheElement(ByVal vIdent As String)
        Try
            C1FGPieces1.Row = C1FGPieces1.FindRow(vIdent, 1, 0, True, True, False)
            ' A result below 1 is either not found or the header row. Throwing sends both to the
            ' same fallback.
            If C1FGPieces1.Row < 1 Then Throw New ArgumentException(vIdent)
            C1FGPieces1.ShowCell(C1FGPieces1.Row, 0)
            AfficheDonnee()
        Catch
            If C1FGPieces1.Rows.Count > 1 Then
                C1FGPieces1.Row = 1
                C1FGPieces1.ShowCell(C1FGPieces1.Row, 0)
                AfficheDonnee()
            Else
                EffaceEcran()
                C1FGPieces1.Enabled = False
                TlbPieces.Items(2).Enabled = False
                TlbPieces.Items(4).Enabled = False
                TlbPieces.Items(6).Enabled = False
            End If
        End Try
    End Sub

    ''' <summary>
    ''' One handler for all toolbar items. The item's index in its owner picks the action: 0 create,
    ''' 2 modify, 4 duplicate, 6 delete, 8 history, 10 barcode file, 12 print, 14 close.
    ''' </summary>
    Private Sub TlbPieces_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbPieces_Button3.Click, _TlbPieces_Button5.Click, _TlbPieces_Button7.Click, _TlbPieces_Button9.Click, _TlbPieces_Button11.Click, _TlbPieces_Button13.Click, _TlbPieces_Button1.Click, TlbPieces_Histo.Click
        Dim iNumBT As Integer

        Dim Button As System.Windows.Forms.ToolStripItem = eventSender
        Dim oDataSet As DataSet
        Select Case Button.Owner.Items.IndexOf(Button)
            Case 0, 2, 4
                ' The edit modes need a minimum height of 616, and the toolbar, filters and list
                ' are locked so that only CmdVA0 or CmdVA1 can end the edit.
                If Me.Height < 616 Then Me.Height = 616
                'bouton en modif ou en creation
                TlbPieces.Enabled = False
                CboFiltreFamille.Enabled = False
                CboFiltreProp.Enabled = False
                CboFiltreLieu.Enabled = False
                C1FGPieces1.Enabled = False
                CmdVA0.Visible = True
                CmdVA1.Visible = True
                Frapieces0.Enabled = True
                NumActionEnCours = Button.Owner.Items.IndexOf(Button)
                If NumActionEnCours = 0 Then
                    'en creation pre affectation des liens famille/lieu/proprietaire avce le filtre de selection
                    EffaceEcran()
                    If CboFiltreFamille.SelectedIndex > 0 Then
                        CboFamille.Text = CboFiltreFamille.Text
                    End If
                    If CboFiltreLieu.SelectedIndex > 0 Then
                        CboLieu.Text = CboFiltreLieu.Text
                    End If
                    If CboFiltreProp.SelectedIndex > 0 Then
                        txtProp.Text = CboFiltreProp.Text
                    End If
                Else
                    ' Duplicate keeps the current fields, but clears the barcode and resets the
                    ' status to usable-unchecked and editable. CmdVa0 then finds an empty barcode
                    ' and generates one or copies the id.
                    If NumActionEnCours = 4 Then
                        chkUtilisable.Checked = False
                        chkUtilisable.Enabled = True
                        txtCB.Text = ""
                    End If
                End If

                'sauvegarde de la cle
                ValCleId = txtid.Text
                txtid.Focus()
            Case 6
                'supprimer
                'recherche existence en exploitation
                OuvrirDataSet("select etatsys from pieces where id_piece=" & FcStr(txtid.Text), oDataSet)
                ' A piece whose etatsys is 1 cannot be deleted. Rows(0) assumes the id shown still
                ' exists.
                If oDataSet.Tables(0).Rows(0).Item(0) = 1 Then 'piece appartient a la periode courante en exploitation
                    Obj_Res_Dranotra.Message(197, "")
                Else
                    If Obj_Res_Dranotra.Dialogue(23, 46, "", "", "", "") Then
                        Try
                            ' A plain delete first. If it throws, the user may choose to delete
                            ' the piece's movements and loan lines as well. These deletes run in
                            ' one transaction, dependent rows before the piece, and are rolled
                            ' back together on any error.
                            ExecuteSQL("delete from pieces where id_piece=" & FcStr(txtid.Text))
                        Catch
                            If Obj_Res_Dranotra.Dialogue(176, 381, "", "", "", "") Then
                                Try
                                    OuvertureTransaction()
                                    ExecuteSQL("delete from mvts_pieces where id_piece=" & FcStr(txtid.Text))
                                    ExecuteSQL("delete from lignes_prets where id_piece=" & FcStr(txtid.Text))
                                    ExecuteSQL("delete from pieces where id_piece=" & FcStr(txtid.Text))
                                    FermetureTransaction(True)
                                Catch ex As Exception
                                    FermetureTransaction(False)
                                    Obj_Res_Dranotra.Message(73, "")
                                    Exit Sub
                                End Try
                            Else 'choix utilisateur
                                Exit Sub
                            End If
                        End Try
                        ' Keeps the cursor near its old place. Example: deleting row 5 of 5 leaves
                        ' Rows.Count 5 after the reload, so iNumBT 5 becomes 4, the new last row.
                        iNumBT = C1FGPieces1.Row
                        LecturePieces("")
                        If C1FGPieces1.Rows.Count > 1 Then
                            If iNumBT = C1FGPieces1.Rows.Count Then iNumBT = iNumBT - 1
                            C1FGPieces1.Row = iNumBT
                            C1FGPieces1.ShowCell(iNumBT, 0)
                            AfficheDonnee()
                        End If
                    End If
                End If
            Case 8
                Dim FrmHs1 As New FrmHisto
                ' Opened modeless, so the list stays usable.
                FrmHs1.Show()
            Case 10
                'fichier pour codes barres
                Dim frmCBr1 As New FrmCBarres
                ' Prechargement runs before the dialog is shown and leaves its verdict in
                ' RetourValide. The dialog opens only when that verdict is true, with its family
                ' preset from the family filter.
                frmCBr1.iNatureDesCB = 0 'code barre pour pieces seulement
                frmCBr1.Prechargement()
                If RetourValide Then
                    frmCBr1.CboFamille.Text = CboFiltreFamille.Text
                    frmCBr1.ShowDialog()
                    frmCBr1.Dispose()
                Else
                    frmCBr1.Dispose()
                End If

            Case 12
                With ObjImpression
                    .IdFonction = 2
                    ' The print request mirrors the current state. ParamCourt selects the shown
                    ' piece. ParamLong repeats the list's filters as "AND"-joined conditions, for
                    ' example ({pieces.id_fp}="F1") AND ({pieces.idprop}="P1").
                    .ParamCourt = "({pieces.id_piece}=""" & txtid.Text & """)"
                    If CboFiltreFamille.SelectedIndex > 0 Then
                        .ParamLong = "({pieces.id_fp}=""" & CboFiltreFamille.Text & """)"
                    Else
                        .ParamLong = ""
                    End If
                    If CboFiltreProp.SelectedIndex > 0 Then
                        If .ParamLong = "" Then
                            .ParamLong = "({pieces.idprop}=""" & CboFiltreProp.Text & """)"
                        Else
                            .ParamLong = .ParamLong & " AND ({pieces.idprop}=""" & CboFiltreProp.Text & """)"
                        End If
                    End If

                    If CboFiltreLieu.SelectedIndex > 0 Then
                        If .ParamLong = "" Then
                            .ParamLong = "({pieces.codelieu}=""" & CboFiltreLieu.Text & """)"
                        Else
                            .ParamLong = .ParamLong & " AND ({pieces.codelieu}=""" & CboFiltreLieu.Text & """)"
                        End If
                    End If
                    If chkFiltre.Checked = True Then
                        If .ParamLong = "" Then
                            .ParamLong = "({pieces.etatsys}>=0)"
                        Else
                            .ParamLong = .ParamLong & " AND ({pieces.etatsys}>=0)"
                        End If
                    End If
                    .Titre = LireChaine(293)
                    .Imprime()
                End With
            Case 14
                Me.Close()
        End Select
    End Sub

    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
        Dim StrProp As String 'ptopri
        Dim StrMag As String 'idmag
        Dim StrEmpl As String 'idempl
        Dim StrFamille As String  'id_fp
        Dim StrCodeLieu As String 'nom du lieu
        Dim intStatus As Short
        Dim strSElectStatut As String
        Dim NewCode As Boolean = False

        ' The id is stored trimmed and upper-cased. AffichePieceCherchee also upper-cases the
        ' search, so lookups match.
        txtid.Text = UCase(Trim(txtid.Text))
        ' An empty barcode is generated by ProchainCBPiece when vgGestCB is 1, and otherwise is
        ' the piece id.
        If txtCB.Text = "" Then
            If vgGestCB = 1 Then
                txtCB.Text = ProchainCBPiece()
                NewCode = True
            Else
                txtCB.Text = txtid.Text
            End If
        End If
        ' Uniqueness is checked for new rows and for freshly generated codes. With manual barcodes
        ' a duplicate stops the save. With generation the counter is bumped and a new code is
        ' drawn until CBExisteDeja reports it unused.
        If (NumActionEnCours = 0) Or (NumActionEnCours = 4) Or (NewCode = True) Then 'creation ou duplication
            If CBExisteDeja(FcStr(txtCB.Text)) Then
                If vgGestCB <> 1 Then
                    Obj_Res_Dranotra.Message(289, "")
                    Exit Sub
                Else
                    Do
                        ExecuteSQL("update configuration set incb=incb+1")
                        txtCB.Text = ProchainCBPiece()
                    Loop While CBExisteDeja(FcStr(txtCB.Text))
                End If
            End If
        End If
        ' Storage place and address go together: an empty place stores both as null.
        If txtmag.Text = "" Then
            StrMag = "null"
            StrEmpl = "null"
        Else
            StrMag = FcStr(txtmag.Text)
            StrEmpl = FcStr(txtadr.Text)
        End If
        ' A non-numeric key count is stored as 0.
        If Not TesterNumerique_TxtBox(txtnbCles) Then
            txtnbCles.Text = "0"
        End If

        ' Index 0 of the edit combos and a blank owner become SQL null. Other values go through
        ' FcStr.
        If CboFamille.SelectedIndex = 0 Then
            StrFamille = "Null"
        Else
            StrFamille = FcStr(CboFamille.Text)
        End If
        If Trim(txtProp.Text) = "" Then
            StrProp = "null"
        Else
            StrProp = FcStr(txtProp.Text)
        End If
        If CboLieu.SelectedIndex = 0 Then
            StrCodeLieu = "null"
        Else
            StrCodeLieu = FcStr(CboLieu.Text)
        End If
        OuvertureTransaction()
        Try
            ' Create and duplicate insert a new row. A checked box gives etatsys -2, otherwise 0.
            ' The last column is always 0.
            If NumActionEnCours = 0 Or NumActionEnCours = 4 Then
                If chkUtilisable.Checked = True Then
                    intStatus = -2
                Else
                    intStatus = 0
                End If
                ExecuteSQL("insert into pieces values(" & FcStr(txtid.Text) & "," & StrCodeLieu & "," & StrProp & "," & StrMag & "," & StrEmpl & "," & StrFamille & "," & FcStr(txtdesign.Text) & "," & FcStr(txtCB.Text) & "," & FcStr(txtComm.Text) & "," & FcStr(txtimage.Text) & "," & intStatus & "," & FcNum(txtnbCles.Text) & ",0)")
                'maj du No de CB si génération auto
                If vgGestCB = 1 Then
                    ' incb is written with the saved barcode only when that barcode equals what
                    ' ProchainCBPiece returns now; a typed barcode that differs leaves the counter
                    ' alone.
                    If txtCB.Text = ProchainCBPiece() Then
                        ExecuteSQL("update configuration set incb=" & FcStr(txtCB.Text))
                    End If
                End If
                FermetureTransaction(True)
            Else
                ' For a modification the barcode is checked with the key from before the edit. The
                ' transaction is closed before leaving, so no open transaction is left behind.
                If CBExisteDeja(FcStr(ValCleId), FcStr(txtCB.Text)) Then
                    FermetureTransaction(False)
                    Obj_Res_Dranotra.Message(289, "")
                    Exit Sub
                End If
                If chkUtilisable.Enabled Then
                    If chkUtilisable.Checked = True Then
                        strSElectStatut = ",etatsys=-2"
                    Else
                        strSElectStatut = ",etatsys=0"
                    End If
                Else
                    strSElectStatut = ""
                End If
                ' The where clause uses ValCleId rather than txtid, so a changed id renames the
                ' row.
                ExecuteSQL("update pieces set id_piece=" & FcStr(txtid.Text) & ",codelieu=" & StrCodeLieu & ",idprop=" & StrProp & ",idmag=" & StrMag & ",idempl=" & StrEmpl & ",id_fp=" & StrFamille & ",des_piece=" & FcStr(txtdesign.Text) & ",cbarres=" & FcStr(txtCB.Text) & ",comm=" & FcStr(txtComm.Text) & ",f_image=" & FcStr(txtimage.Text) & strSElectStatut & ",nbcles=" & FcNum(txtnbCles.Text) & " where id_piece=" & FcStr(ValCleId))
                FermetureTransaction(True)
            End If
        Catch ex As Exception
            ' Any database error rolls back the whole save and keeps the form in edit mode.
            FermetureTransaction(False)
            Obj_Res_Dranotra.Message(26, "")
            Exit Sub
        End Try
        'rafraichissement du filtre
        ValCleId = txtid.Text
        C1FGPieces1.Enabled = True
        ' An active filter that would hide the saved piece is moved to its new value. The combo
        ' handlers reload the list, and the explicit reload below then reselects the saved id.
        If CboFiltreFamille.SelectedIndex > 0 Then
            If CboFiltreFamille.Text <> CboFamille.Text Then
                CboFiltreFamille.Text = CboFamille.Text
            End If
        End If
        If CboFiltreProp.SelectedIndex > 0 Then
            If CboFiltreProp.Text <> txtProp.Text Then
                CboFiltreProp.Text = txtProp.Text
            End If
        End If
        If CboFiltreLieu.SelectedIndex > 0 Then
            If CboFiltreLieu.Text <> CboLieu.Text Then
                CboFiltreLieu.Text = CboLieu.Text
            End If
        End If

        LecturePieces(ValCleId)
        CmdVA0.Visible = False
        CmdVA1.Visible = False
        Frapieces0.Enabled = False
        TlbPieces.Enabled = True
        CboFiltreFamille.Enabled = True
        CboFiltreProp.Enabled = True
        CboFiltreLieu.Enabled = True

        NumActionEnCours = -1
        If C1FGPieces1.Enabled Then C1FGPieces1.Select()
    End Sub

    ''' <summary>
    ''' Cancels the edit. The panel is refilled from the dataset, which was not changed, or cleared
    ''' when the list is empty, and browse mode is restored.
    ''' </summary>
    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click

        If oDataSetPieces.Tables(0).Rows.Count <> 0 Then
            AfficheDonnee()
            C1FGPieces1.Enabled = True
        Else
            EffaceEcran()
            C1FGPieces1.Enabled = False
        End If
        CmdVA0.Visible = False
        CmdVA1.Visible = False
        Frapieces0.Enabled = False
        TlbPieces.Enabled = True
        CboFiltreFamille.Enabled = True
        CboFiltreProp.Enabled = True
        CboFiltreLieu.Enabled = True
        NumActionEnCours = -1
        If C1FGPieces1.Enabled Then C1FGPieces1.Select()
    End Sub

    Private Sub CboFamille_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboFamille.SelectedIndexChanged
        ' Index 1 opens the family editor. NumDElem is set to 2 for FrmDElem first. Both family
        ' combos are then refilled and the selection goes back to none.
        If CboFamille.SelectedIndex = 1 Then
            NumDElem = 2
            Dim FrmDPf1 As New FrmDElem
            FrmDPf1.ShowDialog()
            FrmDPf1.Dispose()
            RemplirCbo("fpieces", "id_fp", "", CboFamille, True, False, True)
            RemplirCbo("fpieces", "id_fp", "", CboFiltreFamille, False, True, False)
            CboFamille.SelectedIndex = 0
        End If
    End Sub

    Private Sub CboLieu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboLieu.SelectedIndexChanged
        Dim FrmLieu1 As FrmLieux
        Dim oDataSet As DataSet

        ' The owner always follows the place: cleared first, then, for a real place (index above
        ' 1), read from the lieux row of that place. Rows(0) assumes the place exists.
        txtProp.Text = ""
        ' Index 1 opens the places editor, with NumDElem set to 0 first, and then refills the
        ' place combos and the owner filter.
        If CboLieu.SelectedIndex = 1 Then
            NumDElem = 0
            FrmLieu1 = New FrmLieux
            FrmLieu1.ShowDialog()
            FrmLieu1.Dispose()
            RemplirCbo("lieux", "codelieu", "", CboLieu, True, False, True)
            RemplirCbo("proprietaires", "idprop", "", CboFiltreProp, False, True, False)
            RemplirCbo("lieux", "codelieu", "", CboFiltreLieu, False, True, False)
        Else
            If CboLieu.SelectedIndex > 1 Then
                OuvrirDataSet("select idprop from lieux where codelieu=" & FcStr(CboLieu.Text), oDataSet)
                txtProp.Text = AfficheStr(oDataSet.Tables(0).Rows(0).Item(0))
                oDataSet.Dispose()
            End If
        End If
    End Sub

    Private Sub TxtPiece_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPiece.Validated
        ' A blank search box reloads the whole filtered list; otherwise the typed id is looked up.
        If Trim(TxtPiece.Text) <> "" Then
            AffichePieceCherchee()
        Else
            LecturePieces("")
        End If
    End Sub

    Private Sub C1FGPieces1_AfterSort(ByVal sender As Object, ByVal e As SortColEventArgs) Handles C1FGPieces1.AfterSort
        ' Column 0 gives an id sort. Any other column counts as a designation sort, so the next
        ' reload orders by des_piece even if another column was sorted.
        If e.Col = 0 Then 'tri par id
            If e.Order = C1.Win.C1FlexGrid.SortFlags.Ascending Then
                iOrdreTri = 0
            Else
                iOrdreTri = 1
            End If
        Else    'tri par nature(libelle)
            If e.Order = C1.Win.C1FlexGrid.SortFlags.Ascending Then
                iOrdreTri = 2
            Else
                iOrdreTri = 3
            End If
        End If
        ' Sorting moves rows under the cursor, so the detail panel is refreshed for the row now
        ' selected.
        AfficheDonnee()
    End Sub

    Private Sub C1FGPieces1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGPieces1.Click
        AfficheDonnee()
    End Sub

    Private Sub C1FGPieces1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGPieces1.DoubleClick
        If C1FGPieces1.Row > 0 Then
            ' Runs the same path as clicking that toolbar item, through TlbPieces_ButtonClick.
            _TlbPieces_Button3.PerformClick()
        End If
    End Sub

    Private Sub C1FGPieces1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C1FGPieces1.KeyUp
        ' KeyUp keeps the panel in step when the selection moves with the keyboard.
        AfficheDonnee()
    End Sub

    Private Sub C1FGPieces1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGPieces1.MouseDown
        ' A right click on a data row stores the piece id, the grid and the form title in globals
        ' for the shared piece context menu, then attaches that menu to the form.
        If e.Button = MouseButtons.Right And C1FGPieces1.Row > 0 Then
            vgIdPiece_Info = C1FGPieces1(C1FGPieces1.Row, 0)
            vgC1FGPrGrid = C1FGPieces1
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPiece
        End If
    End Sub

    Private Sub C1FGPieces1_SelChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGPieces1.SelChange
        ' Str puts a leading space before positive numbers, so row 3 of 10 data rows reads " 3 /
        ' 10". The header row is not counted.
        objToolTip.SetToolTip(Me.C1FGPieces1, Str(C1FGPieces1.Row) + " / " + Str(C1FGPieces1.Rows.Count - 1))
    End Sub

    Private Sub CboFiltreFamille_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboFiltreFamille.SelectedIndexChanged
        LecturePieces("")
    End Sub

    Private Sub CboFiltreProp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboFiltreProp.SelectedIndexChanged
        ' An owner filter limits the place filter to that owner's places. The list is then
        ' reloaded.
        If CboFiltreProp.SelectedIndex > 0 Then
            RemplirCbo("lieux", "codelieu", "where idprop=" & FcStr(CboFiltreProp.Text), CboFiltreLieu, False, True, False)
        Else
            RemplirCbo("lieux", "codelieu", "", CboFiltreLieu, False, True, False)
        End If
        LecturePieces("")
    End Sub

    Private Sub chkFiltre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFiltre.Click
        LecturePieces("")
    End Sub

    Private Sub C1FGPrets_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGPrets.MouseDown
        If e.Button = MouseButtons.Right And C1FGPrets.Row > 0 Then
            ' Loan grid column 0 is the loan number and column 2 the borrower id. Both are stored
            ' in globals for the full-loan context menu.
            vgPret_Info = C1FGPrets(C1FGPrets.Row, 0)
            vgIdElem_Info = C1FGPrets(C1FGPrets.Row, 2)
            vgC1FGPrGrid = C1FGPrets
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPretComplet
        End If
    End Sub

    Private Sub CboFiltreLieu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboFiltreLieu.SelectedIndexChanged
        LecturePieces("")
    End Sub

End Class
