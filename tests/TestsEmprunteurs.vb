Imports System.IO
Imports System.Reflection
Imports C1.Win.C1FlexGrid
Imports MySqlConnector

' Emprunteurs (bouton de la barre) : ajout, modification par double-clic (code changé avec ses mouvements),
' suppression, photo, impression, étiquettes ; menus des grilles d'emprunteurs et de prêts, fiche emprunteur ;
' recherches FrmRechEmpr et FrmChercheEmprunteur ; création depuis les mouvements rapides et depuis un prêt
Public Class TestsEmprunteurs
    Implements IClassFixture(Of BaseNeuve)

    ''' <summary>
    ''' Each test instance connects once. The main form's toolbar buttons and shared menu are
    ''' reached through this field.
    ''' </summary>
    Private ReadOnly Principale As FrmPrincipale = Connecter()

    ''' <summary>Ouvre FrmEmprunteurs par son bouton, clique la ligne code, mène action puis ferme la fenêtre.</summary>
    Private Sub Emprunteurs(ByVal code As String, ByVal action As Action(Of FrmEmprunteurs))
        ' The window is opened by its toolbar button and the last instance in OpenForms is taken,
        ' which is the one just shown.
        Principale.TSBEmpr.PerformClick()
        Dim f As FrmEmprunteurs = Application.OpenForms.OfType(Of FrmEmprunteurs)().Last()
        ' Finally closes the window even when an assertion inside action fails, so the next test
        ' does not meet a stale one.
        Try
            ' An empty code skips the row click and leaves the grid on the row the window starts
            ' on.
            If code <> "" Then Ligne(f.C1FGDesti, code)
            action(f)
        Finally
            f.Close()
        End Try
    End Sub

    ''' <summary>Clic sur la ligne de la grille dont la colonne 0 vaut code.</summary>
    Private Shared Sub Ligne(ByVal g As C1FlexGrid, ByVal code As String)
        ' FindRow searches from row 1 (past the header) in column 0, case-sensitive and
        ' whole-cell, without wrapping. A missing code gives -1, and that -1 is then assigned to
        ' Row.
        g.Row = g.FindRow(code, 1, 0, True, True, False)
        ' Row is set first so the simulated click applies to the chosen borrower.
        Protege(g, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Clic droit sur la ligne de la grille dont la colonne 0 vaut code.</summary>
    Private Shared Sub ClicDroit(ByVal g As C1FlexGrid, ByVal code As String)
        Dim r = g.FindRow(code, 1, 0, True, True, False)
        ' The mouse point comes from the row index times the default row height. With a height of
        ' 20 and row 3, y = 62, two pixels inside that row, and x = 5 falls in the first column.
        ' This assumes equal row heights and an unscrolled grid.
        Protege(g, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 5, g.Rows.DefaultSize * r + 2, 0))
    End Sub

    Private Shared Function Colonne(ByVal g As C1FlexGrid, ByVal c As Integer) As String
        ' Joins column c of every data row, skipping header row 0, so a grid holding only its
        ' header gives "".
        Return String.Join(",", Enumerable.Range(1, g.Rows.Count - 1).Select(Function(r) g(r, c)))
    End Function

    Private Shared Sub Emprunteur(ByVal code As String, ByVal nom As String, Optional ByVal photo As String = Nothing)
        ' @p0 appears twice, so the barcode column takes the code's value. The photo stays null
        ' unless one is given.
        Base("insert into emprunteurs values(@p0,@p1,null,1,null,@p2,null,null,null,0,0,@p0)", code, nom, photo)
    End Sub

    ''' <summary>Un prêt en cours de l'emprunteur, sa pièce et son mouvement de sortie.</summary>
    Private Shared Sub Pret(ByVal num As String, ByVal code As String)
        ' The piece id is the loan number prefixed with P. The movement links that piece, the
        ' borrower code and the loan number, which the code-change and refusal tests read back.
        Base("insert into pieces (id_piece,des_piece,etatsys) values(@p0,'Pièce',1)", "P" & num)
        Base("insert into prets values(@p0,@p1,'Chantier',null,now(),now(),now(),null,null,1,null)", num, code)
        Base("insert into mvts_pieces values(@p0,'Chantier',now(),@p1,@p2,1)", "P" & num, code, num)
    End Sub

    Private Shared Function Image() As String
        ' A new GUID in "N" form (32 hex digits, no dashes) keeps each image path distinct. The
        ' blank 8×8 PNG only needs to exist as a file.
        Dim chemin = Path.Combine(Path.GetTempPath(), "empr-" & Guid.NewGuid().ToString("N") & ".png")
        Using b As New Bitmap(8, 8)
            b.Save(chemin, Imaging.ImageFormat.Png)
        End Using
        Return chemin
    End Function

    '------------------------------------------------------------------ FrmEmprunteurs

    <Fact>
    Public Sub Ajout_d_un_emprunteur()
        Emprunteurs("", Sub(f)
                            ' Item 0 starts an addition. The code is typed in lowercase with
                            ' spaces and is expected back trimmed and upper-cased, AJ1.
                            f.TlbMenuElements.Items(0).PerformClick()
                            f.TxtEmpr0.Text = " aj1 "
                            f.TxtEmpr1.Text = "Ajouté"
                            f.TxtEmpr5.Text = "0102"
                            f.ChkUtilisable.Checked = False
                            ' Validating leaves edit mode (CmdVA0 hidden), and the selected grid
                            ' row is the new borrower.
                            f.CmdVA0.PerformClick()
                            Assert.False(f.CmdVA0.Visible)
                            Assert.Equal("AJ1", f.C1FGDesti(f.C1FGDesti.Row, 0))
                            Assert.Equal("AJ1", f.TxtEmpr0.Text)
                        End Sub)
        ' The unchecked box is stored as utilisable 0, and the barcode column receives the code.
        Assert.Equal("AJ1|Ajouté|0|0102|0|AJ1", Base("select concat_ws('|',id_empr,des_elem,utilisable,numtel,int_ext,cb_empr) from emprunteurs where id_empr='AJ1'"))
    End Sub

    <Fact>
    Public Sub Modification_par_double_clic_avec_les_mouvements()
        Emprunteur("MO1", "Avant")
        Pret("PRMO1", "MO1")
        Emprunteurs("MO1", Sub(f)
                               ' Double-clicking the selected row enters edit mode, shown by
                               ' CmdVA0 becoming visible.
                               Protege(f.C1FGDesti, "OnDoubleClick", EventArgs.Empty)
                               Assert.True(f.CmdVA0.Visible)
                               f.TxtEmpr0.Text = "mo2"
                               f.TxtEmpr1.Text = "Après"
                               ' Renaming MO1 to MO2 must reach the loan and its movement. The
                               ' loans grid still lists PRMO1 under the renamed borrower.
                               f.CmdVA0.PerformClick()
                               Assert.Equal("MO2 Après", f.C1FGDesti(f.C1FGDesti.Row, 0) & " " & f.C1FGDesti(f.C1FGDesti.Row, 1))
                               Assert.Equal("PRMO1", f.C1FGPrets(1, 0))
                           End Sub)
        ' The LIKE would also match MO1, so a single returned row shows the old code is gone.
        Assert.Equal("MO2 Après", Base("select concat(id_empr,' ',des_elem) from emprunteurs where id_empr like 'MO%'"))
        Assert.Equal("MO2", Base("select element from mvts_pieces where numpr='PRMO1'"))
        Assert.Equal("MO2", Base("select id_empr from prets where num_pr='PRMO1'"))
    End Sub

    <Fact>
    Public Sub Suppression_d_un_emprunteur()
        Emprunteur("SU1", "Premier")
        Emprunteur("SU2", "Second")
        Emprunteurs("SU2", Sub(f)
                               ' The confirmation answer is registered before item 4, the delete
                               ' button, asks for it.
                               Repondre(Of FrmDialogueRes)(Sub(d) d.cmdOui.PerformClick())
                               f.TlbMenuElements.Items(4).PerformClick()
                               ' After deletion the row is gone and the detail fields show the
                               ' remaining borrower.
                               Assert.Equal(-1, f.C1FGDesti.FindRow("SU2", 1, 0, True, True, False))
                               Assert.Equal("SU1", f.TxtEmpr0.Text)
                           End Sub)
        Assert.Equal("SU1", Base("select id_empr from emprunteurs where id_empr like 'SU%'"))
        ' La première ligne choisie sans clic, SU1 encore affiché : c'est la première ligne qui est supprimée.
        Emprunteur("0SU", "Tête de liste")
        Emprunteurs("SU1", Sub(f)
                               ' 0SU sorts before SU1, so row 1 holds 0SU.
                               f.C1FGDesti.Row = 1
                               Repondre(Of FrmDialogueRes)(Sub(d) d.cmdOui.PerformClick())
                               f.TlbMenuElements.Items(4).PerformClick()
                           End Sub)
        ' The LIKE matches both 0SU and SU1, so the one code left shows which row was deleted.
        Assert.Equal("SU1", Base("select group_concat(id_empr) from emprunteurs where id_empr like '%SU%'"))
    End Sub

    <Fact>
    Public Sub Code_vide_en_double_ou_utilise_refuse()
        Emprunteur("RE1", "Utilisé")
        Pret("PRRE1", "RE1")
        Emprunteur("RE2", "Autre")
        ' Each MessageSuivant is taken just before the click expected to raise a message and read
        ' only at the end, so the four messages are checked in order.
        Dim messages As New List(Of Func(Of String))
        Emprunteurs("RE1", Sub(f)
                               f.TlbMenuElements.Items(0).PerformClick()
                               f.TxtEmpr1.Text = "Sans code"
                               messages.Add(MessageSuivant())
                               ' With no code, validation is refused and the form stays in edit
                               ' mode; CmdVA1 then cancels.
                               f.CmdVA0.PerformClick()
                               Assert.True(f.CmdVA0.Visible)
                               f.CmdVA1.PerformClick()
                               ' Item 2 edits RE1. Changing its code to an existing one (RE2) or
                               ' to an empty one is refused with the same message as a missing
                               ' code.
                               For Each code In {"RE2", ""}
                                   f.TlbMenuElements.Items(2).PerformClick()
                                   f.TxtEmpr0.Text = code
                                   messages.Add(MessageSuivant())
                                   f.CmdVA0.PerformClick()
                                   f.CmdVA1.PerformClick()
                               Next
                               Repondre(Of FrmDialogueRes)(Sub(d) d.cmdOui.PerformClick())
                               messages.Add(MessageSuivant())
                               ' RE1 has a loan in progress, so deletion is refused with another
                               ' message and RE1 stays displayed.
                               f.TlbMenuElements.Items(4).PerformClick()
                               Assert.Equal("RE1", f.TxtEmpr0.Text)
                           End Sub)
        Assert.Equal({26, 26, 26, 25}.Select(Function(n) LireChaine(n)), messages.Select(Function(m) m()))
        ' The two expected codes read back as "RE1,RE2". No 'Sans code' row was stored, and RE1's
        ' movement still names RE1.
        Assert.Equal("RE1,RE2", Base("select id_empr from emprunteurs where id_empr like 'RE%' or des_elem='Sans code' order by 1"))
        Assert.Equal("RE1", Base("select element from mvts_pieces where numpr='PRRE1'"))
    End Sub

    <Fact>
    Public Sub Photo_choisie_par_le_dialogue()
        Emprunteur("PH1", "Photo")
        Dim photo = Image()
        Emprunteurs("PH1", Sub(f)
                               f.TlbMenuElements.Items(2).PerformClick()
                               ' The file is set for the dialog before CmdFicEq0 opens it, and its
                               ' full path is what ends up in f_image.
                               ChoisirFichier(photo)
                               f.CmdFicEq0.PerformClick()
                               f.CmdVA0.PerformClick()
                           End Sub)
        Assert.Equal(photo, Base("select f_image from emprunteurs where id_empr='PH1'"))
    End Sub

    <Fact>
    Public Sub Impression_de_l_emprunteur_affiche()
        Emprunteur("IM1", "Imprimé")
        Emprunteur("IM2", "Autre")
        Dim fichier As String = Nothing
        Dim avant() As String = PdfsPresents()
        ' The print window is matched by type name. Inside it, the export writes a text file whose
        ' path is then read from LblEtat.
        RepondreA("FrmImpression", Sub(i)
                                       CType(i.Controls("CmdExporter"), Button).PerformClick()
                                       fichier = i.Controls("LblEtat").Text
                                       ' Imprimer, puis OK dans le dialogue d'impression (imprimante PDF par défaut)
                                       RepondreA("DialogForm", Sub(d) CType(d.AcceptButton, Button).PerformClick())
                                       ' The answer for the print dialog is registered before
                                       ' CmdImprimer opens it.
                                       CType(i.Controls("CmdImprimer"), Button).PerformClick()
                                       i.Close()
                                   End Sub)
        ' Item 8 prints the borrower selected by the row click.
        Emprunteurs("IM1", Sub(f) f.TlbMenuElements.Items(8).PerformClick())
        Dim lignes = File.ReadAllLines(fichier)
        Assert.Equal(LireChaine(269), lignes(0))
        ' Three lines are expected: the heading, a second line that is not checked, and IM1 with
        ' its description separated by a tab. IM2 has no line of its own.
        Assert.Equal(3, lignes.Length)
        Assert.StartsWith("IM1" & vbTab & "Imprimé", lignes(2))
        ' avant, the PDFs present before printing, is handed to PdfImprime with IM1 to obtain the
        ' printed file. pdftotext with "-" writes its text to standard output.
        Assert.Contains("Imprimé", Executer("pdftotext", """" & PdfImprime(avant, "IM1") & """ -"))
    End Sub

    <Fact>
    Public Sub Etiquettes_des_emprunteurs()
        Emprunteur("ET1", "Étiquette")
        Dim sansModele = MessageSuivant()
        ' With no label model yet, item 6 shows a message instead of the label window.
        Emprunteurs("ET1", Sub(f) f.TlbMenuElements.Items(6).PerformClick())
        ' Once a model row exists, the same button opens FrmCBarres. Its title and iNatureDesCB
        ' are captured, and the nature is 1 for borrowers.
        Base("insert into mod_cb values('MOD1',1,0,0,0,10,3,60,30,10,10,2,2,10,1,1,1,1,0,0)")
        Dim ouverte As String = Nothing
        Repondre(Of FrmCBarres)(Sub(c)
                                    ouverte = c.Text & " " & c.iNatureDesCB
                                    c.Close()
                                End Sub)
        Emprunteurs("ET1", Sub(f) f.TlbMenuElements.Items(6).PerformClick())
        Assert.Equal(LireChaine(351), sansModele())
        Assert.Equal(LireChaine(347) & " 1", ouverte)
    End Sub

    '------------------------------------------------------------------ menus et fiches

    <Fact>
    Public Sub Menu_de_la_grille_des_emprunteurs()
        Dim photo = Image()
        Emprunteur("ME1", "Menu", photo)
        Emprunteur("ME2", "Sans photo")
        Dim menu As ContextMenuStrip = Nothing
        Dim fiche As String = Nothing, copie As String = Nothing, cellule As String = Nothing, apercu As String = Nothing, vue As String = Nothing
        Dim sansPhoto As Func(Of String) = Nothing
        Emprunteurs("ME1", Sub(f)
                               ClicDroit(f.C1FGDesti, "ME1")
                               ' The right-click makes the borrower form use the main form's
                               ' shared MnuElements as its context menu, which Assert.Same checks
                               ' below.
                               menu = f.ContextMenuStrip
                               Repondre(Of FrmInformationEmprunteur)(Sub(i)
                                                                         fiche = i.TxtChEquip0.Text & " " & i.TxtChEquip1.Text
                                                                         i.Close()
                                                                     End Sub)
                               ' Item 0 opens the borrower card. Item 1 shows ME1's photo, and
                               ' Visionneuse then gives a non-empty result for that file.
                               menu.Items(0).PerformClick()
                               menu.Items(1).PerformClick()
                               vue = Visionneuse(photo)
                               ' Item 3 copies the row as tab-separated columns and item 4 only
                               ' the cell. Each is read from the clipboard right after.
                               menu.Items(3).PerformClick()
                               copie = Clipboard.GetText()
                               menu.Items(4).PerformClick()
                               cellule = Clipboard.GetText()
                               Repondre(Of PrintPreviewDialog)(Sub(d)
                                                                   apercu = d.Text
                                                                   d.Close()
                                                               End Sub)
                               ' Item 5 opens a print preview, which is closed once its title is
                               ' taken.
                               menu.Items(5).PerformClick()
                               ClicDroit(f.C1FGDesti, "ME2")
                               ' ME2 has no photo, so item 1 gives a message instead of a viewer.
                               sansPhoto = MessageSuivant()
                               menu.Items(1).PerformClick()
                           End Sub)
        Assert.Same(Principale.MnuElements, menu)
        Assert.Equal("ME1 Menu", fiche)
        Assert.NotEqual("", vue)
        Assert.Equal("ME1" & vbTab & "Menu", copie)
        Assert.Equal("ME1", cellule)
        Assert.Equal(LireChaine(69), apercu)
        Assert.Equal(LireChaine(290), sansPhoto())
    End Sub

    <Fact>
    Public Sub Fiche_emprunteur_recherche_et_fiche_du_pret()
        Emprunteur("FI1", "Fiche")
        Emprunteur("FI2", "Zoé Trouvée")
        Pret("PRFI2", "FI2")
        Dim trouves As String = Nothing, titre As String = Nothing, fichePret As String = Nothing
        Emprunteurs("FI1", Sub(f)
                               ClicDroit(f.C1FGDesti, "FI1")
                               ' The handlers nest: each is registered inside the window that will
                               ' open the next one, before the click that opens it.
                               Repondre(Of FrmInformationEmprunteur)(
                                   Sub(i)
                                       Repondre(Of FrmChercheEmprunteur)(Sub(c)
                                                                             ' The lowercase search "zoé" finds only FI2, whose
                                                                             ' description holds "Zoé". Choosing it and
                                                                             ' validating switches the card to FI2, as the title
                                                                             ' shows.
                                                                             c.RdbFiltre1.PerformClick()
                                                                             c.TxtChamp.Text = "zoé"
                                                                             c.RdbSup1.PerformClick()
                                                                             trouves = Colonne(c.C1FGDesti, 0)
                                                                             Ligne(c.C1FGDesti, "FI2")
                                                                             c.CmdVA0.PerformClick()
                                                                         End Sub)
                                       ' Button1 opens the search, so its handler is already
                                       ' registered above.
                                       i._TlbEquip_Button1.PerformClick()
                                       titre = i.Text
                                       ' The card's loan grid is right-clicked on PRFI2, and item
                                       ' 0 of the card's own menu opens the loan card, which shows
                                       ' the loan and the borrower.
                                       ClicDroit(i.C1FGPrets, "PRFI2")
                                       Repondre(Of FrmInfoPret)(Sub(p)
                                                                    fichePret = p.TxtMoDop0.Text & " " & p.TxtMoDop1.Text
                                                                    p.Close()
                                                                End Sub)
                                       i.ContextMenuStrip.Items(0).PerformClick()
                                       i.Close()
                                   End Sub)
                               ' Item 0 of the list menu opens the card for FI1, the row
                               ' right-clicked above.
                               f.ContextMenuStrip.Items(0).PerformClick()
                           End Sub)
        Assert.Equal("FI2", trouves)
        Assert.Equal(LireChaine(228) & " FI2", titre)
        Assert.Equal("PRFI2 FI2", fichePret)
    End Sub

    '------------------------------------------------------------------ recherche et création depuis les prêts

    <Fact>
    Public Sub Emprunteur_trouve_par_la_recherche_des_mouvements_rapides()
        Emprunteur("RC1", "Courant")
        Emprunteur("RC2", "Cherché")
        Dim choisi As String = Nothing
        Repondre(Of FrmMvtsRapides)(Sub(m)
                                        Repondre(Of FrmRechEmpr)(Sub(r)
                                                                     ' RC1 is selected first so the search must replace
                                                                     ' it. The filter with "C2" finds RC2, which is
                                                                     ' chosen and validated.
                                                                     Ligne(r.C1FGEquip, "RC1")
                                                                     Repondre(Of FrmChercheEmprunteur)(Sub(c)
                                                                                                           c.RdbFiltre0.PerformClick()
                                                                                                           c.TxtChamp.Text = "C2"
                                                                                                           c.RdbSup2.PerformClick()
                                                                                                           Ligne(c.C1FGDesti, "RC2")
                                                                                                           c.CmdVA0.PerformClick()
                                                                                                       End Sub)
                                                                     ' Button1 opens the search, and CmdVA0 then carries
                                                                     ' the choice back into the quick movements form.
                                                                     r._TlbEquip_Button1.PerformClick()
                                                                     r.CmdVA0.PerformClick()
                                                                 End Sub)
                                        m.CmdEquip.PerformClick()
                                        choisi = m.TxtSortie0.Text
                                        m.Close()
                                    End Sub)
        ' cmdSorties opens the quick movements window, and the whole chain of handlers above runs
        ' from there.
        Principale.cmdSorties.PerformClick()
        Assert.Equal("RC2", choisi)
    End Sub

    <Fact>
    Public Sub Creation_depuis_les_mouvements_rapides()
        Dim photo = Image()
        Dim prerempli As String = Nothing, choisi As String = Nothing
        Dim refus As Func(Of String) = Nothing
        Repondre(Of FrmMvtsRapides)(Sub(m)
                                        ' The code is typed as "cr1" and is expected to reach the
                                        ' creation form unchanged; the stored code ends up as CR1.
                                        m.TxtSortie0.Text = "cr1"
                                        Repondre(Of FrmCreerEmprunteur)(Sub(c)
                                                                            prerempli = c.TxtEmpr0.Text
                                                                            ' An empty code is refused with the same message as
                                                                            ' in the borrower form. The code is then restored
                                                                            ' and a photo chosen before validating.
                                                                            c.TxtEmpr0.Text = ""
                                                                            refus = MessageSuivant()
                                                                            c.CmdVA0.PerformClick()
                                                                            c.TxtEmpr0.Text = prerempli
                                                                            c.TxtEmpr1.Text = "Créé"
                                                                            ChoisirFichier(photo)
                                                                            c.CmdFicEq0.PerformClick()
                                                                            c.CmdVA0.PerformClick()
                                                                        End Sub)
                                        ' cmdCreer opens the creation form, and after validation
                                        ' the new code is written back to TxtSortie0.
                                        m.cmdCreer.PerformClick()
                                        choisi = m.TxtSortie0.Text
                                        m.Close()
                                    End Sub)
        Principale.cmdSorties.PerformClick()
        Assert.Equal("cr1", prerempli)
        Assert.Equal(LireChaine(26), refus())
        Assert.Equal("CR1", choisi)
        ' The stored row has the upper-case code in both id and barcode, plus the full photo path.
        Assert.Equal("CR1|Créé|" & photo & "|CR1", Base("select concat_ws('|',id_empr,des_elem,f_image,cb_empr) from emprunteurs where des_elem='Créé'"))
    End Sub

    <Fact>
    Public Sub Creation_depuis_un_nouveau_pret()
        Dim choisi As String = Nothing
        ' The loans window is opened by the toolbar, and its newest instance is kept so it can be
        ' closed at the end.
        Principale.TSBPrets.PerformClick()
        Dim g As FrmGestionPrets = Application.OpenForms.OfType(Of FrmGestionPrets)().Last()
        Repondre(Of FrmCreaPret)(Sub(p)
                                     Repondre(Of FrmCreerEmprunteur)(Sub(c)
                                                                         c.TxtEmpr0.Text = "cp1"
                                                                         c.TxtEmpr1.Text = "Pour un prêt"
                                                                         c.CmdVA0.PerformClick()
                                                                     End Sub)
                                     ' cmdCreer creates CP1 from the new-loan form, which then
                                     ' shows CP1 as its borrower before CmdVa1 is clicked.
                                     p.cmdCreer.PerformClick()
                                     choisi = p.TextDropList_Empr.Text
                                     p.CmdVa1.PerformClick()
                                 End Sub)
        ' Button1 of the loans toolbar opens FrmCreaPret, whose handler is registered just above.
        g.TlbPrets_Button1.PerformClick()
        g.Close()
        Assert.Equal("CP1", choisi)
        Assert.Equal("Pour un prêt", Base("select des_elem from emprunteurs where id_empr='CP1'"))
    End Sub

End Class
