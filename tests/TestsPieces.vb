' Pièces : création, modification, duplication, suppression, filtres, recherche, historique et fiche
Public Class TestsPieces
    Implements IClassFixture(Of BaseNeuve)

    ''' <summary>
    ''' Built when xUnit creates the class for each test, so every test gets a fresh main window
    ''' from Connecter, and the one database from BaseNeuve is shared by all tests of the class.
    ''' </summary>
    Private ReadOnly Principale As FrmPrincipale = Connecter()

    Public Sub New()
        ' Runs before every test on the shared database, so "insert ignore" keeps the second and
        ' later runs from failing on keys that are already there; the rows give two families, two
        ' owners each with one place, one store with slots E1 and E2, and two borrowers.
        ExecuteSQL("insert ignore into fpieces values('OUTIL','Outils'),('CABLE','Câbles')")
        ExecuteSQL("insert ignore into proprietaires (idprop,typeprop,nomprop) values('P1',0,'Dupont'),('P2',0,'Martin')")
        ExecuteSQL("insert ignore into lieux (codelieu,idprop,adresse,ville) values('ATELIER','P1','1 rue A','Lyon'),('DEPOT','P2','2 rue B','Paris')")
        ExecuteSQL("insert ignore into magasins values('MAG1')")
        ExecuteSQL("insert ignore into emplacements values('MAG1','E1'),('MAG1','E2')")
        ExecuteSQL("insert ignore into emprunteurs (id_empr,des_elem,utilisable,int_ext) values('EMP1','Durand',1,0),('EMP2','Petit',1,0)")
    End Sub

    ' La fenêtre Pièces ouverte par le bouton de la barre d'outils
    Private Function OuvrirPieces() As FrmPieces
        ' DoEvents lets the click's handlers show the window; Last takes the most recently opened
        ' FrmPieces in case an earlier one is still open.
        Principale.TSBArticles.PerformClick()
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of FrmPieces)().Last()
    End Function

    ' Une pièce créée par la fenêtre : bouton Créer, champs, Valider
    Private Sub Creer(ByVal f As FrmPieces, ByVal id As String, ByVal design As String, ByVal famille As String, ByVal lieu As String, ByVal cb As String)
        ' Empty famille or lieu leave those combos as the create mode set them, so a piece can be
        ' saved with no family or place.
        Clic(f._TlbPieces_Button1)
        f.txtid.Text = id
        f.txtdesign.Text = design
        If famille <> "" Then f.CboFamille.Text = famille
        If lieu <> "" Then f.CboLieu.Text = lieu
        f.txtCB.Text = cb
        Clic(f.CmdVA0)
    End Sub

    ' Un code tapé dans la zone de recherche, puis Tab
    Private Shared Sub Chercher(ByVal f As FrmPieces, ByVal id As String)
        ' The text is set while the search box has focus, and focus then moves to the grid with
        ' the message loop pumped, so the box's leave events run the lookup as a Tab would.
        f.TxtPiece.Focus()
        Application.DoEvents()
        f.TxtPiece.Text = id
        f.C1FGPieces1.Focus()
        Application.DoEvents()
    End Sub

    ' Première colonne de la première ligne d'une requête, ou Nothing
    Private Shared Function Lire(ByVal strSql As String) As Object
        ' A row whose first column is SQL null gives DBNull, not Nothing, so Assert.Null only
        ' proves that no row matched.
        Dim ds As DataSet = Nothing
        OuvrirDataSet(strSql, ds)
        If ds.Tables(0).Rows.Count = 0 Then Return Nothing
        Return ds.Tables(0).Rows(0).Item(0)
    End Function

    ' Colonne col de chaque ligne de données d'une grille
    Private Shared Function Colonne(ByVal g As C1.Win.C1FlexGrid.C1FlexGrid, ByVal col As Integer) As String()
        ' Row 0 is the fixed header row, so data rows run from 1 to Rows.Count - 1; a grid of 4
        ' rows yields rows 1 to 3, and a header-only grid yields an empty array.
        Return Enumerable.Range(1, g.Rows.Count - 1).Select(Function(r) CStr(g(r, col))).ToArray()
    End Function

    ' Un clic sur un bouton, puis la main rendue à la boucle de messages comme entre deux gestes
    Private Shared Sub Clic(ByVal b As Object)
        ' Only ToolStripItem and Button are handled; anything else fails the CType cast. DoEvents
        ' lets posted messages run before the test's next step.
        If TypeOf b Is ToolStripItem Then CType(b, ToolStripItem).PerformClick() Else CType(b, Button).PerformClick()
        Application.DoEvents()
    End Sub

    ' Clic droit sur la ligne de la grille dont la colonne 0 vaut code
    Private Shared Sub ClicDroit(ByVal g As C1.Win.C1FlexGrid.C1FlexGrid, ByVal code As String)
        ' FindRow searches column 0 from row 1, case-sensitive, whole value, without wrapping.
        Dim r = g.FindRow(code, 1, 0, True, True, False)
        ' OnMouseDown is protected on Control, hence the call by name. The Y assumes every row,
        ' header included, has the default height: row 3 with 20-pixel rows gives 62, 2 pixels
        ' into that row.
        Protege(g, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 5, g.Rows.DefaultSize * r + 2, 0))
    End Sub

    ' Répond Oui aux nb prochaines questions, l'une après l'autre
    Private Shared Sub RepondreOui(ByVal nb As Integer)
        ' vues keeps each dialog already answered, so one still visible while it closes is not
        ' clicked twice.
        Dim vues As New List(Of Form)
        ' A WinForms timer ticks on the UI thread, also inside the modal loop of a dialog, so
        ' answers arrive while the next click is blocked on its question. The sub returns at once
        ' and must be called before that click.
        Dim minuterie As New Timer With {.Interval = 100}
        AddHandler minuterie.Tick,
            Sub()
                For Each d In Application.OpenForms.OfType(Of FrmDialogueRes)().Where(Function(x) x.Visible And Not vues.Contains(x)).ToList()
                    vues.Add(d)
                    ' The stop comes before the click, so the count is checked before the answer
                    ' can open the next question; with fewer than nb questions the timer keeps
                    ' running.
                    If vues.Count = nb Then minuterie.Stop()
                    d.cmdOui.PerformClick()
                Next
            End Sub
        minuterie.Start()
    End Sub

    <Fact>
    Public Sub Creer_une_piece()
        Dim f = OuvrirPieces()
        Clic(f._TlbPieces_Button1)
        ' Lower case and spaces on purpose: the saved code is checked as "C100" below.
        f.txtid.Text = " c100 "
        f.txtdesign.Text = "Perceuse"
        f.CboFamille.Text = "OUTIL"
        f.CboLieu.Text = "ATELIER"
        Dim choixMag As String = Nothing
        ' The handler is armed before CmdMag opens the tree; Nodes(0).Nodes(1) is the second slot
        ' under the first store, E2 with the slots inserted by the constructor.
        Repondre(Of FrmDArboElem)(Sub(d)
                                      d.TRVDArbo.SelectedNode = d.TRVDArbo.Nodes(0).Nodes(1)
                                      choixMag = d.LblChoix0.Text & "/" & d.LblChoix1.Text
                                      d._TlbDElem_Button9.PerformClick()
                                  End Sub)
        Clic(f.CmdMag)
        f.txtCB.Text = "CB100"
        f.txtnbCles.Text = "2"
        Clic(f.CmdVA0)
        Assert.Equal("MAG1/E2", choixMag)
        Assert.Equal("C100", f.txtid.Text)
        Assert.Contains("C100", Colonne(f.C1FGPieces1, 0))
        Dim ds As DataSet = Nothing
        OuvrirDataSet("select codelieu,idprop,idmag,idempl,id_fp,des_piece,cbarres,etatsys,nbcles from pieces where id_piece='C100'", ds)
        ' idprop P1 is never typed; it comes from ATELIER's owner. nbcles reads back as "2,00", a
        ' decimal formatted under the current culture, and etatsys is 0 for a new piece.
        Assert.Equal({"ATELIER", "P1", "MAG1", "E2", "OUTIL", "Perceuse", "CB100", "0", "2,00"}, ds.Tables(0).Rows(0).ItemArray.Select(Function(v) CStr(v)).ToArray())
        f.Close()
    End Sub

    <Fact>
    Public Sub Code_barres_vide_pris_de_l_id_code_double_et_id_vide_refuses()
        Dim f = OuvrirPieces()
        ' An empty barcode takes the piece code, so D1 gets "D1".
        Creer(f, "D1", "Rallonge", "CABLE", "", "")
        Assert.Equal("D1", Lire("select cbarres from pieces where id_piece='D1'"))
        ' MessageSuivant is armed before the action and its result read after it.
        Dim lu = MessageSuivant()
        ' "D1" is already D1's barcode, so the save is refused with message 289 and the form stays
        ' in edit mode, which the visible CmdVA0 shows; CmdVA1 leaves that mode.
        Creer(f, "D2", "Rallonge 2", "CABLE", "", "D1")
        Assert.Equal(LireChaine(289), lu())
        Assert.Null(Lire("select id_piece from pieces where id_piece='D2'"))
        Assert.True(f.CmdVA0.Visible)
        Clic(f.CmdVA1)
        lu = MessageSuivant()
        ' An empty code is refused with message 26 before anything is written.
        Creer(f, "", "Sans code", "", "", "D9")
        Assert.Equal(LireChaine(26), lu())
        Assert.Null(Lire("select id_piece from pieces where des_piece='Sans code'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Codes_barres_numerotes_par_la_configuration()
        ' Principale was connected before this update, so a second main window p2 is opened to
        ' read the new settings.
        ExecuteSQL("update configuration set imal=1, incb=0")
        ' N0 already uses 00002, to show that the numbering skips a barcode that is taken.
        ExecuteSQL("insert into pieces values('N0',null,null,null,null,null,'Déjà là','00002',null,null,0,0,null)")
        Dim p2 As FrmPrincipale = Connecter()
        Try
            p2.TSBArticles.PerformClick()
            Dim f = Application.OpenForms.OfType(Of FrmPieces)().Last()
            Creer(f, "N1", "Un", "", "", "")
            Creer(f, "N2", "Deux", "", "", "")
            ' Starting from incb 0, N1 gets 00001, 00002 is skipped because N0 holds it, N2 gets
            ' 00003, and incb ends at 3.
            Assert.Equal("00001", Lire("select cbarres from pieces where id_piece='N1'"))
            Assert.Equal("00003", Lire("select cbarres from pieces where id_piece='N2'"))
            Assert.Equal(3, CInt(Lire("select incb from configuration")))
            f.Close()
        Finally
            ' imal is set back to 0 even when an assert fails, so later tests use the default
            ' barcodes.
            ExecuteSQL("update configuration set imal=0")
        End Try
    End Sub

    <Fact>
    Public Sub Modifier_et_dupliquer()
        ExecuteSQL("insert into pieces values('M1','ATELIER','P1',null,null,'OUTIL','Marteau','M1CB',null,null,0,0,null)")
        ExecuteSQL("insert into pieces values('SCIE1',null,'P2',null,null,'OUTIL','Scie','SCIE1CB',null,null,0,0,null)")
        Dim f = OuvrirPieces()
        ' "m1" in lower case still finds M1.
        Chercher(f, "m1")
        Assert.Equal("M1", f.txtid.Text)
        ' Une pièce sans lieu montrée après M1 garde son propriétaire, aussi une fois modifiée.
        Chercher(f, "scie1")
        Clic(f._TlbPieces_Button3)
        f.txtdesign.Text = "Scie égoïne"
        Clic(f.CmdVA0)
        ' SCIE1 has no place, so its owner P2 must survive the edit and not take P1 from M1, shown
        ' just before.
        Assert.Equal("P2", Lire("select idprop from pieces where id_piece='SCIE1'"))
        Chercher(f, "m1")
        Clic(f._TlbPieces_Button3)
        ' Changing the code renames the row: M1 disappears, and DEPOT as the new place makes its
        ' owner P2 the piece's owner.
        f.txtid.Text = "M1B"
        f.txtdesign.Text = "Marteau lourd"
        f.CboLieu.Text = "DEPOT"
        Clic(f.CmdVA0)
        Assert.Null(Lire("select id_piece from pieces where id_piece='M1'"))
        Assert.Equal("Marteau lourd", Lire("select des_piece from pieces where id_piece='M1B'"))
        Assert.Equal("P2", Lire("select idprop from pieces where id_piece='M1B'"))
        Assert.Equal("M1B", f.C1FGPieces1(f.C1FGPieces1.Row, 0))
        ' The duplicate keeps the designation but clears the barcode, which then falls back to the
        ' new code M2 on save.
        Clic(f._TlbPieces_Button5)
        Assert.Equal("", f.txtCB.Text)
        f.txtid.Text = "M2"
        Clic(f.CmdVA0)
        Assert.Equal("Marteau lourd", Lire("select des_piece from pieces where id_piece='M2'"))
        Assert.Equal("M2", Lire("select cbarres from pieces where id_piece='M2'"))
        ' modifier avec le code-barres d'une autre pièce : refusé
        Dim lu = MessageSuivant()
        Clic(f._TlbPieces_Button3)
        ' M1CB moved with the rename and now belongs to M1B, so the change is refused with 289 and
        ' M2 keeps its barcode.
        f.txtCB.Text = "M1CB"
        Clic(f.CmdVA0)
        Assert.Equal(LireChaine(289), lu())
        Assert.Equal("M2", Lire("select cbarres from pieces where id_piece='M2'"))
        f.TxtPiece.Text = ""
        f.Close()
    End Sub

    <Fact>
    Public Sub Supprimer_refuse_en_pret_puis_avec_mouvements_et_lignes()
        ' Of the three pieces only S1 has etatsys 1, and S1 and S2 each have a line in loan PR1.
        ExecuteSQL("insert into pieces values('S1',null,null,null,null,null,'Prêtée','S1',null,null,1,0,null),('S2',null,null,null,null,null,'Rendue','S2',null,null,0,0,null),('S3',null,null,null,null,null,'Neuve','S3',null,null,0,0,null)")
        ExecuteSQL("insert into prets values('PR1','EMP1','Chantier',null,now(),now(),now(),now(),null,1,null)")
        ExecuteSQL("insert into lignes_prets values('PR1',1,'S1',1,now(),now(),now(),null,null,null),('PR1',2,'S2',2,now(),now(),now(),now(),null,null)")
        ExecuteSQL("insert into mvts_pieces values('S2','Retour',now(),'EMP1','PR1',2)")
        Dim f = OuvrirPieces()
        Chercher(f, "S1")
        ' Two rows are the header and S1's one loan line.
        Assert.Equal(2, f.C1FGPrets.Rows.Count)
        Dim lu = MessageSuivant()
        ' S1 is refused with message 197 and its row stays.
        Clic(f._TlbPieces_Button7)
        Assert.Equal(LireChaine(197), lu())
        Assert.NotNull(Lire("select id_piece from pieces where id_piece='S1'"))
        Chercher(f, "S2")
        ' S2 raises two questions; answering both removes the piece together with its movements
        ' and loan lines.
        RepondreOui(2)
        Clic(f._TlbPieces_Button7)
        Assert.Null(Lire("select id_piece from pieces where id_piece='S2'"))
        Assert.Null(Lire("select id_piece from mvts_pieces where id_piece='S2'"))
        Assert.Null(Lire("select id_piece from lignes_prets where id_piece='S2'"))
        Chercher(f, "S3")
        ' S3 has no movements or loan lines, so a single question is enough.
        RepondreOui(1)
        Clic(f._TlbPieces_Button7)
        Assert.Null(Lire("select id_piece from pieces where id_piece='S3'"))
        Assert.DoesNotContain("S3", Colonne(f.C1FGPieces1, 0))
        f.TxtPiece.Text = ""
        f.Close()
    End Sub

    <Fact>
    Public Sub Filtres_famille_proprietaire_lieu_et_inutilisables()
        ExecuteSQL("insert into pieces values('F1','ATELIER','P1',null,null,'OUTIL','Scie','F1',null,null,0,0,null),('F2','DEPOT','P2',null,null,'CABLE','Câble','F2',null,null,0,0,null),('F3','DEPOT','P2',null,null,'CABLE','Câble HS','F3',null,null,-2,0,null)")
        Dim f = OuvrirPieces()
        f.CboFiltreFamille.Text = "CABLE"
        ' Only codes starting with F are compared, since the grid also lists pieces left by other
        ' tests.
        Assert.Equal({"F2"}, Colonne(f.C1FGPieces1, 0).Where(Function(x) x.StartsWith("F")).ToArray())
        ' F3, whose etatsys is -2, is listed only once chkFiltre is clicked.
        Protege(f.chkFiltre, "OnClick", EventArgs.Empty)
        Assert.Equal({"F2", "F3"}, Colonne(f.C1FGPieces1, 0).Where(Function(x) x.StartsWith("F")).ToArray())
        ' Index 0 resets the family filter.
        f.CboFiltreFamille.SelectedIndex = 0
        f.CboFiltreProp.Text = "P1"
        ' Owner P1 leaves in the place filter only its first entry and P1's single place ATELIER.
        Assert.Equal({LireChaine(55), "ATELIER"}, f.CboFiltreLieu.Items.Cast(Of Object).Select(Function(x) CStr(x)).ToArray())
        Assert.Equal({"F1"}, Colonne(f.C1FGPieces1, 0).Where(Function(x) x.StartsWith("F")).ToArray())
        f.CboFiltreProp.SelectedIndex = 0
        f.CboFiltreLieu.Text = "DEPOT"
        ' chkFiltre is still on, so F3 is listed with F2 under DEPOT.
        Assert.Equal({"F2", "F3"}, Colonne(f.C1FGPieces1, 0).Where(Function(x) x.StartsWith("F")).ToArray())
        f.Close()
    End Sub

    <Fact>
    Public Sub Chercher_par_la_fenetre_de_recherche()
        ExecuteSQL("insert into pieces values('R1','ATELIER','P1',null,null,'OUTIL','Tournevis','R1',null,null,0,0,null),('R2','DEPOT','P2',null,null,'CABLE','Tourniquet','R2',null,null,0,0,null)")
        Dim f = OuvrirPieces()
        Dim lu = MessageSuivant()
        ' An unknown code gives message 286.
        Chercher(f, "zz")
        Assert.Equal(LireChaine(286), lu())
        f.TxtPiece.Text = ""
        f.CboFiltreFamille.Text = "OUTIL"
        Dim trouves As String() = Nothing
        ' "quet" matches Tourniquet (R2) but not Tournevis (R1), so the list holds only R2.
        Repondre(Of FrmCherchePiece)(Sub(c)
                                         c.RdbFiltre1.PerformClick()
                                         c.TxtChamp.Text = "quet"
                                         c.RdbSup2.PerformClick()
                                         trouves = Colonne(c.C1FGPieces, 0)
                                         c.C1FGPieces.Row = 1
                                         c.CmdVA0.PerformClick()
                                     End Sub)
        Clic(f.CmdPiece)
        Assert.Equal({"R2"}, trouves)
        Assert.Equal("R2", f.txtid.Text)
        ' R2 is not in the OUTIL filter, so choosing it switches the family filter to its family
        ' CABLE.
        Assert.Equal("CABLE", f.CboFiltreFamille.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub Famille_et_lieu_nouveaux_depuis_la_piece()
        Dim f = OuvrirPieces()
        Clic(f._TlbPieces_Button1)
        f.txtid.Text = "NV1"
        ' Armed before SelectedIndex 1 opens the family window; the new family "lampe" comes back
        ' in upper case.
        Repondre(Of FrmDElem)(Sub(d)
                                  d._TlbDElem_Button1.PerformClick()
                                  d.TxtDElem3.Text = "lampe"
                                  d.TxtDElem4.Text = "Lampes"
                                  d.CmdVA0.PerformClick()
                                  d._TlbDElem_Button9.PerformClick()
                              End Sub)
        f.CboFamille.SelectedIndex = 1
        ' The same for places: selecting index 1 opens the places window, where "salle" is
        ' created.
        Repondre(Of FrmLieux)(Sub(l)
                                  l._TlbLieux_Button1.PerformClick()
                                  l.TxtId.Text = "salle"
                                  l.CmdVA0.PerformClick()
                                  l._TlbLieux_Button7.PerformClick()
                              End Sub)
        f.CboLieu.SelectedIndex = 1
        Assert.Contains("LAMPE", f.CboFiltreFamille.Items.Cast(Of Object).Select(Function(x) CStr(x)))
        Assert.Contains("SALLE", f.CboFiltreLieu.Items.Cast(Of Object).Select(Function(x) CStr(x)))
        f.CboFamille.Text = "LAMPE"
        f.CboLieu.Text = "SALLE"
        Clic(f.CmdVA0)
        ' concat_ws joins the two stored columns with a space.
        Assert.Equal("LAMPE SALLE", Lire("select concat_ws(' ',id_fp,codelieu) from pieces where id_piece='NV1'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Impression_et_etiquettes_de_la_liste()
        ExecuteSQL("insert into pieces values('I1','ATELIER','P1',null,null,'OUTIL','Pince','I1',null,null,0,0,null),('I2','DEPOT','P2',null,null,'CABLE','Câble','I2',null,null,0,0,null)")
        Dim f = OuvrirPieces()
        ' The export follows the grid filter, so only CABLE pieces are written.
        f.CboFiltreFamille.Text = "CABLE"
        Dim fichier As String = Nothing
        ' The print window is found by name and its controls by name; LblEtat shows the path of
        ' the exported file.
        RepondreA("FrmImpression", Sub(i)
                                       CType(i.Controls("CboModele"), ComboBox).SelectedIndex = 1
                                       CType(i.Controls("CmdExporter"), Button).PerformClick()
                                       fichier = i.Controls("LblEtat").Text
                                       i.Close()
                                   End Sub)
        Clic(f._TlbPieces_Button11)
        Dim lignes = IO.File.ReadAllLines(fichier)
        Assert.Equal(LireChaine(293), lignes(0))
        Assert.Contains(lignes, Function(l) l.StartsWith("I2" & vbTab & "Câble"))
        Assert.DoesNotContain(lignes, Function(l) l.StartsWith("I1" & vbTab))
        ' insert ignore keeps reruns from failing on MOD1's key.
        ExecuteSQL("insert ignore into mod_cb values('MOD1',1,0,0,0,10,3,60,30,10,10,2,2,10,1,1,1,1,0,0)")
        Dim etiquettes As String = Nothing
        Repondre(Of FrmCBarres)(Sub(c)
                                    etiquettes = c.iNatureDesCB & " " & c.CboFamille.Text
                                    c.Close()
                                End Sub)
        Clic(f._TlbPieces_Button9)
        ' The labels window opens with iNatureDesCB 0 and the list's CABLE family carried over.
        Assert.Equal("0 CABLE", etiquettes)
        f.Close()
    End Sub

    <Fact>
    Public Sub Historique_des_mouvements()
        ExecuteSQL("insert into pieces values('H1',null,null,null,null,'OUTIL','Niveau','H1',null,null,0,0,null),('H2',null,null,null,null,'CABLE','Prise','H2',null,null,0,0,null)")
        ' Four movements: H1 10 and 100 days ago, H2 5 days ago, and H2 at the end of today.
        ExecuteSQL("insert into mvts_pieces values('H1','Sortie',now() - interval 10 day,'EMP1','PRH1',1),('H1','Sortie',now() - interval 100 day,'EMP2','PRH0',1),('H2','Sortie',now() - interval 5 day,'EMP2','PRH2',1)")
        ' Un mouvement de la dernière minute du jour de fin est listé.
        ExecuteSQL("insert into mvts_pieces values('H2','Retour',curdate() + interval 86370 second,'EMP1','PRH3',2)")
        Dim f = OuvrirPieces()
        Clic(f.TlbPieces_Histo)
        Dim h = Application.OpenForms.OfType(Of FrmHisto)().Last()
        ' Column 1 holds the piece and column 5 the loan; only H rows are kept, because other
        ' tests leave movements too.
        Dim mvts = Function() String.Join(",", Enumerable.Range(1, h.C1FGMvts.Rows.Count - 1).Where(Function(r) CStr(h.C1FGMvts(r, 1)).StartsWith("H")).Select(Function(r) h.C1FGMvts(r, 1) & "/" & h.C1FGMvts(r, 5)))
        ' Newest first, and the 100-day movement lies before the default start date.
        Assert.Equal("H2/PRH3,H2/PRH2,H1/PRH1", mvts())
        h.CboFiltreFamille.Text = "OUTIL"
        Assert.Equal("H1/PRH1", mvts())
        h.TxtDate0.Focus()
        ' A start date six months back, about 180 days, takes in PRH0; the date is read when the
        ' field loses focus.
        h.TxtDate0.Text = Today.AddMonths(-6).ToShortDateString()
        h.C1FGMvts.Focus()
        Application.DoEvents()
        Assert.Equal("H1/PRH1,H1/PRH0", mvts())
        Repondre(Of FrmRechEmpr)(Sub(r)
                                     r.C1FGEquip.Row = r.C1FGEquip.FindRow("EMP2", 1, 0, True, True, False)
                                     r.CmdVA0.PerformClick()
                                 End Sub)
        ' Borrower EMP2 on top of family OUTIL leaves only PRH0.
        Clic(h.CmdFiltre)
        Assert.Equal("H1/PRH0", mvts())
        h.CboFiltreFamille.SelectedIndex = 0
        Repondre(Of FrmCherchePiece)(Sub(c)
                                         c.C1FGPieces.Row = c.C1FGPieces.FindRow("H2", 1, 0, True, True, False)
                                         c.CmdVA0.PerformClick()
                                     End Sub)
        ' EMP2 is still filtered, so H2 shows PRH2 but not PRH3, which was EMP1's.
        Clic(h.CmdPiece)
        Assert.Equal("H2/PRH2", mvts())
        h.TxtPiece.Focus()
        h.TxtPiece.Text = "h1"
        h.C1FGMvts.Focus()
        Application.DoEvents()
        Assert.Equal("H1/PRH0", mvts())
        Dim fichier As String = Nothing
        RepondreA("FrmImpression", Sub(i)
                                       CType(i.Controls("CmdExporter"), Button).PerformClick()
                                       fichier = i.Controls("LblEtat").Text
                                       i.Close()
                                   End Sub)
        ' Here FindRow searches column 1, the piece, not column 0.
        h.C1FGMvts.Row = h.C1FGMvts.FindRow("H1", 1, 1, True, True, False)
        Clic(h._TlbDemande_Button1)
        Dim lignes = IO.File.ReadAllLines(fichier)
        Assert.Equal(LireChaine(49), lignes(0))
        ' Header, then two more lines, the third carrying PRH0.
        Assert.Equal(3, lignes.Length)
        Assert.Contains("PRH0", lignes(2))
        h.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub Fiche_photo_et_menu_de_la_grille()
        ' A unique temporary PNG, 8 by 8 pixels, serves as the photo.
        Dim photo = IO.Path.Combine(IO.Path.GetTempPath(), "piece-" & Guid.NewGuid().ToString("N") & ".png")
        Using b As New Bitmap(8, 8)
            b.Save(photo, Imaging.ImageFormat.Png)
        End Using
        ExecuteSQL("insert into pieces values('G1','ATELIER','P1','MAG1','E1','OUTIL','Ponceuse','G1CB','Bon état',null,1,3,null),('G2',null,'P2',null,null,null,'Sans lieu','G2',null,null,0,0,null)")
        ExecuteSQL("insert into prets values('PRG1','EMP1','Chantier',null,now(),now(),now(),now(),null,1,null)")
        ExecuteSQL("insert into prets values('PRG2','EMP2','Salon',null,now(),now(),now(),now(),now(),2,null)")
        ExecuteSQL("insert into lignes_prets values('PRG1',1,'G1',1,now(),now(),now(),null,'départ',null),('PRG2',1,'G2',2,now(),now(),now(),now(),null,null)")
        ExecuteSQL("insert into mvts_pieces values('G1','Sortie',now(),'EMP1','PRG1',1)")
        Dim f = OuvrirPieces()
        Chercher(f, "G1")
        Clic(f._TlbPieces_Button3)
        ' ChoisirFichier is called before CmdImage opens the file choice.
        ChoisirFichier(photo)
        Clic(f.CmdImage)
        Clic(f.CmdVA0)
        ' f_image stores the full path of the chosen file.
        Assert.Equal(photo, Lire("select f_image from pieces where id_piece='G1'"))
        ClicDroit(f.C1FGPieces1, "G1")
        Dim menu = f.ContextMenuStrip
        ' A right-click on the pieces grid gives the form the main window's MnuPieces.
        Assert.Same(Principale.MnuPieces, menu)
        menu.Items(0).PerformClick()
        Dim i = Application.OpenForms.OfType(Of FrmInformationPiece)().Last()
        Dim fiche = String.Join("|", i.TxtPieces0.Text, i.TxtPieces1.Text, i.txtLieu.Text, i.txtProp.Text, i.LblEtat.Text, i.ImgPiece.Visible, i.C1FGPieces2(1, 0), i.C1FGPieces6(1, 2), i.txtDetailLieu.Text.Split(ControlChars.Cr)(0))
        i.Close()
        ' The place detail's first line is ATELIER's address, and both loan grids show PRG1.
        Assert.Equal("G1|Ponceuse|ATELIER|P1|" & LireChaine(107) & "|True|PRG1|PRG1|1 rue A", fiche)
        menu.Items(3).PerformClick()
        ' Item 3 copies the row with tab-separated fields, item 4 only the code.
        Assert.StartsWith("G1" & vbTab & "Ponceuse", Clipboard.GetText())
        menu.Items(4).PerformClick()
        Assert.Equal("G1", Clipboard.GetText())
        Dim apercu As String = Nothing
        ' Armed before item 5 opens the print preview, whose title is checked.
        Repondre(Of PrintPreviewDialog)(Sub(d)
                                            apercu = d.Text
                                            d.Close()
                                        End Sub)
        menu.Items(5).PerformClick()
        Assert.Equal(LireChaine(113), apercu)
        menu.Items(1).PerformClick()
        Assert.NotEqual("", Visionneuse(photo))
        ClicDroit(f.C1FGPrets, "PRG1")
        ' A right-click on the loans grid switches the menu to MnuBS: item 0 opens the borrower's
        ' sheet, item 1 the loan's.
        Assert.Same(Principale.MnuBS, f.ContextMenuStrip)
        Dim fiches As New List(Of String)
        Repondre(Of FrmInformationEmprunteur)(Sub(e)
                                                  fiches.Add(e.TxtChEquip0.Text)
                                                  e.Close()
                                              End Sub)
        f.ContextMenuStrip.Items(0).PerformClick()
        Repondre(Of FrmInfoPret)(Sub(p)
                                     fiches.Add(p.TxtMoDop0.Text)
                                     p.Close()
                                 End Sub)
        f.ContextMenuStrip.Items(1).PerformClick()
        Assert.Equal({"EMP1", "PRG1"}, fiches)
        ClicDroit(f.C1FGPieces1, "G2")
        Dim sansPhoto = MessageSuivant()
        menu.Items(1).PerformClick()
        ' G2 has no photo, so item 1 gives message 290.
        Assert.Equal(LireChaine(290), sansPhoto())
        menu.Items(0).PerformClick()
        i = Application.OpenForms.OfType(Of FrmInformationPiece)().Last()
        Assert.Equal("Sans lieu", i.TxtPieces1.Text)
        ' Without a place, G2's sheet still shows owner P2 and loan PRG2.
        Assert.Equal("P2 G2 PRG2", i.txtProp.Text & " " & i.TxtPieces8.Text & " " & i.C1FGPieces2(1, 0))
        i.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub Recherche_rapide_puis_une_autre_piece_depuis_la_fiche()
        ExecuteSQL("insert into pieces values('Q1','ATELIER','P1',null,null,'OUTIL','Clé','Q1',null,null,0,0,null),('Q2','DEPOT','P2',null,null,'CABLE','Fiche','Q2',null,null,0,0,null)")
        ' Each call arms the search window to select id; it must come before the click that opens
        ' it.
        Dim choisir = Sub(id As String) Repondre(Of FrmCherchePiece)(Sub(c)
                                                                         c.C1FGPieces.Row = c.C1FGPieces.FindRow(id, 1, 0, True, True, False)
                                                                         c.CmdVA0.PerformClick()
                                                                     End Sub)
        choisir("Q1")
        ' The main window's quick search opens a sheet for the chosen piece.
        Clic(Principale.cmdRech)
        Dim i = Application.OpenForms.OfType(Of FrmInformationPiece)().Last()
        Assert.Equal("Q1 Clé", i.TxtPieces0.Text & " " & i.TxtPieces1.Text)
        For Each id In {"Q2", "Q1"}
            choisir(id)
            ' Button1 on the sheet searches again and shows the chosen piece, whose code also ends
            ' up in the window title.
            Clic(i._TlbPieces_Button1)
            Assert.Equal(id, i.TxtPieces0.Text)
            Assert.Equal(LireChaine(302) & " " & id, i.Text)
        Next
        Clic(i._TlbPieces_Button3)
        ' Button3 hides the sheet; it is not closed, only no longer visible.
        Assert.False(i.Visible)
    End Sub

End Class
