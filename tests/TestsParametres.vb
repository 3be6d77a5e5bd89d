Imports System.Reflection
Imports C1.Win.C1FlexGrid
Imports MySqlConnector

' Paramètres (bouton de la barre, double-clic sur une entrée) : familles de pièces, magasins et adresses,
' propriétaires, lieux ; l'arbre des magasins choisi depuis les pièces ; le choix d'une adresse de magasin
Public Class TestsParametres
    Implements IClassFixture(Of BaseNeuve)

    Private ReadOnly Principale As FrmPrincipale = Connecter()

    ''' <summary>Ouvre FrmParametres par son bouton et double-clique l'entrée cle ; action mène l'éditeur modal qui s'ouvre.</summary>
    Private Sub Ouvrir(Of T As Form)(ByVal cle As String, ByVal action As Action(Of T))
        ' Each call opens a fresh parameter window; Last() takes the most recently opened
        ' FrmParametres in case an earlier one is still in OpenForms.
        Principale.TSBParam.PerformClick()
        Dim p As FrmParametres = Application.OpenForms.OfType(Of FrmParametres)().Last()
        ' Pending window messages are processed before the list item is looked up.
        Application.DoEvents()
        ' The entry is looked up by item key ("P0" to "P3"), not by its text. It is made the
        ' focused item before the double-click is raised.
        p.LstvParam.FocusedItem = p.LstvParam.Items(cle)
        ' The handler is registered before the double-click that opens the modal editor, so it is
        ' in place when the editor appears.
        Repondre(Of T)(Sub(f)
                           Try
                               action(f)
                           Finally
                               ' Finally closes the editor even when action throws, so the modal
                               ' call can return. The Visible check skips forms that action has
                               ' already closed through their own toolbar.
                               If f.Visible Then f.Close()
                           End Try
                       End Sub)
        ' Protege raises the protected OnDoubleClick by name, because ListView has no public
        ' member that simulates a double-click.
        Protege(p.LstvParam, "OnDoubleClick", EventArgs.Empty)
        p._TlbParam_Button1.PerformClick()
    End Sub

    ''' <summary>Clic sur la ligne n de la liste déroulante du TextDropList.</summary>
    Private Shared Sub Choisir(ByVal dl As TextDropList.TextDropList, ByVal n As Integer)
        dl.Focus()
        ' The private Choisir of TextDropList is reached through reflection with NonPublic and
        ' Instance flags. Focus comes first, as it would for a real click in the drop list. In
        ' these tests, row 0 is the empty choice, row 1 opens the owner editor, and owners start
        ' at row 2.
        dl.GetType().GetMethod("Choisir", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dl, {n})
    End Sub

    Private Shared Function Arbre(ByVal t As TreeView) As String
        ' Describes two levels only, each root as Text(child,child). Roots are separated by
        ' spaces. A store with addresses A01 and B02 gives "MAG1(A01,B02)", and a root with no
        ' children gives "MAG2()".
        Return String.Join(" ", t.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text & "(" & String.Join(",", n.Nodes.Cast(Of TreeNode).Select(Function(x) x.Text)) & ")"))
    End Function

    Private Shared Function Colonne(ByVal g As C1FlexGrid, ByVal c As Integer) As String
        ' Starts at row 1 to skip the header row, so a grid holding only its header yields an
        ' empty string.
        Return String.Join(",", Enumerable.Range(1, g.Rows.Count - 1).Select(Function(r) g(r, c)))
    End Function

    Private Shared Function Rangee(ByVal g As C1FlexGrid, ByVal code As String) As String
        ' FindRow searches column 0 from row 1, case-sensitive, full match, without wrapping. The
        ' code must be present.
        Dim r = g.FindRow(code, 1, 0, True, True, False)
        ' Joins the first three cells of the row with spaces, for example "SALLE1 BERNARD Lyon".
        Return g(r, 0) & " " & g(r, 1) & " " & g(r, 2)
    End Function

    ''' <summary>Clic sur la première ligne de la grille dont la colonne 0 vaut code.</summary>
    Private Shared Sub Ligne(ByVal g As C1FlexGrid, ByVal code As String)
        g.Row = g.FindRow(code, 1, 0, True, True, False)
        ' The row is set before OnClick is raised, so the form reacts as it would to a user click
        ' on that row.
        Protege(g, "OnClick", EventArgs.Empty)
    End Sub

    '------------------------------------------------------------------ familles de pièces

    <Fact>
    Public Sub Familles_ajoutees_modifiees_supprimees()
        ' These values are filled inside the editor callback and checked only after Ouvrir has
        ' returned.
        Dim liste, modifiee, apres As String
        Ouvrir(Of FrmDElem)("P0", Sub(f)
                                       For Each code In {"fam1", "fam2"}
                                           f._TlbDElem_Button1.PerformClick()
                                           ' Codes are typed in lowercase; the list and the
                                           ' database show them uppercase (FAM1, FAM3).
                                           f.TxtDElem3.Text = code
                                           f.TxtDElem4.Text = "Famille " & code
                                           f.CmdVA0.PerformClick()
                                       Next
                                       liste = String.Join(",", f.LstDElem.Items.Cast(Of Object))
                                       ' Judging by the final query, the entry edited here is
                                       ' FAM2, still selected after its addition. Its code and
                                       ' label become FAM3 and "Trois".
                                       f._TlbDElem_Button3.PerformClick()
                                       f.TxtDElem3.Text = "fam3"
                                       f.TxtDElem4.Text = "Trois"
                                       f.CmdVA0.PerformClick()
                                       modifiee = f.LstDElem.SelectedItem & " " & f.TxtDElem4.Text
                                       f.LstDElem.SelectedItem = "FAM1"
                                       ' The confirmation answer is registered before the delete
                                       ' click that shows the dialogue.
                                       Repondre(Of FrmDialogueRes)(Sub(d) d.cmdOui.PerformClick())
                                       f._TlbDElem_Button5.PerformClick()
                                       apres = String.Join(",", f.LstDElem.Items.Cast(Of Object))
                                       f._TlbDElem_Button9.PerformClick()
                                   End Sub)
        ' Contains rather than Equal, because families already in the base may surround the new
        ' ones.
        Assert.Contains("FAM1,FAM2", liste)
        Assert.Equal("FAM3 Trois", modifiee)
        Assert.DoesNotContain("FAM1", apres)
        ' Only FAM3 may remain: FAM1 was deleted and FAM2 was renamed.
        Assert.Equal("FAM3 Trois", Base("select concat(id_fp,' ',lib_fp) from fpieces where id_fp in ('FAM1','FAM2','FAM3')"))
    End Sub

    <Fact>
    Public Sub Famille_vide_en_double_ou_utilisee_refusee()
        ' FAMU is referenced by a piece, so its deletion must be refused with message 73.
        Base("insert into fpieces values(@p0,@p1)", "FAMU", "Utilisée")
        Base("insert into pieces (id_piece,id_fp,etatsys) values(@p0,@p1,0)", "PFAMU", "FAMU")
        Dim vide, doublon, utilisee As Func(Of String)
        Dim enSaisie As Boolean
        Ouvrir(Of FrmDElem)("P0", Sub(f)
                                       f._TlbDElem_Button1.PerformClick()
                                       ' MessageSuivant is taken before the click that should
                                       ' raise the message. The returned function is only
                                       ' evaluated in the assertions, after the editor has closed.
                                       vide = MessageSuivant()
                                       f.CmdVA0.PerformClick()
                                       ' Lowercase "famu" collides with the existing FAMU once it
                                       ' is upper-cased.
                                       f.TxtDElem3.Text = "famu"
                                       doublon = MessageSuivant()
                                       f.CmdVA0.PerformClick()
                                       ' The validate button is still visible after the refusal,
                                       ' which shows the form stayed in entry mode.
                                       enSaisie = f.CmdVA0.Visible
                                       ' Cancels the refused entry, so the list can be used for
                                       ' the deletion attempt.
                                       f.CmdVA1.PerformClick()
                                       f.LstDElem.SelectedItem = "FAMU"
                                       Repondre(Of FrmDialogueRes)(Sub(d) d.cmdOui.PerformClick())
                                       utilisee = MessageSuivant()
                                       f._TlbDElem_Button5.PerformClick()
                                   End Sub)
        ' An empty code and a duplicate code both produce string 26.
        Assert.Equal(LireChaine(26), vide())
        Assert.Equal(LireChaine(26), doublon())
        Assert.True(enSaisie)
        Assert.Equal(LireChaine(73), utilisee())
        ' An unchanged label proves the used family was not deleted.
        Assert.Equal("Utilisée", Base("select lib_fp from fpieces where id_fp=@p0", "FAMU"))
    End Sub

    '------------------------------------------------------------------ magasins et adresses

    <Fact>
    Public Sub Magasins_et_adresses_ajoutes_renommes_supprimes()
        ' Emplacements are emptied before magasins, which they reference through idmag, so the
        ' tree starts empty.
        Base("delete from emplacements")
        Base("delete from magasins")
        Dim etapes As New List(Of String)
        Ouvrir(Of FrmDArboElem)("P1", Sub(f)
                                           ' Each step clicks a toolbar button, types the code,
                                           ' then validates.
                                           Dim saisir = Sub(bouton As ToolStripItem, code As String)
                                                            bouton.PerformClick()
                                                            f.TxtDElem0.Text = code
                                                            f.CmdVA0.PerformClick()
                                                        End Sub
                                           saisir(f._TlbDElem_Button1, "mag1")  ' premier magasin, l'arbre était vide
                                           saisir(f._TlbDElem_Button3, "a01")   ' adresse sous le magasin choisi
                                           saisir(f._TlbDElem_Button1, "a02")   ' sur une adresse, ajoute une adresse
                                           ' Button5 renames the current node: A02, just added
                                           ' beside A01, becomes B02, as the first expected
                                           ' snapshot shows.
                                           saisir(f._TlbDElem_Button5, "b02")
                                           etapes.Add(Arbre(f.TRVDArbo))
                                           f.TRVDArbo.SelectedNode = f.TRVDArbo.Nodes(0)
                                           ' Renaming the root to MAGX keeps its addresses under
                                           ' it.
                                           saisir(f._TlbDElem_Button5, "magx")
                                           ' With a root selected, Button1 adds a sibling store,
                                           ' which gives "MAG2()".
                                           saisir(f._TlbDElem_Button1, "mag2")
                                           etapes.Add(Arbre(f.TRVDArbo))
                                           ' Nodes(0).Nodes(1) is B02 under MAGX.
                                           f.TRVDArbo.SelectedNode = f.TRVDArbo.Nodes(0).Nodes(1)
                                           For i = 1 To 2   ' B02, puis A01 que la suppression a rendue courante
                                               Repondre(Of FrmDialogueRes)(Sub(d) d.cmdOui.PerformClick())
                                               f._TlbDElem_Button7.PerformClick()
                                               ' LblChoix0 and LblChoix1 show the current store and
                                               ' address. After the second deletion, no address is
                                               ' left, giving "MAGX/".
                                               etapes.Add(Arbre(f.TRVDArbo) & " " & f.LblChoix0.Text & "/" & f.LblChoix1.Text)
                                           Next
                                           f._TlbDElem_Button9.PerformClick()
                                       End Sub)
        Assert.Equal({"MAG1(A01,B02)", "MAGX(A01,B02) MAG2()", "MAGX(A01) MAG2() MAGX/A01", "MAGX() MAG2() MAGX/"}, etapes)
        ' The left join keeps MAG2 with an empty address. "order by 1" puts "MAG2/" before
        ' "MAGX/".
        Assert.Equal("MAG2/,MAGX/", Base("select concat(m.idmag,'/',ifnull(idempl,'')) from magasins m left join emplacements e on m.idmag=e.idmag order by 1"))
        ' The main window must be enabled again once the modal editor is gone.
        Assert.True(Principale.Enabled)
    End Sub

    <Fact>
    Public Sub Magasin_ou_adresse_vide_en_double_ou_occupe_refuse()
        ' R1 holds address R01, so deleting R1 must be refused as occupied.
        Base("insert into magasins values(@p0)", "R1")
        Base("insert into emplacements values(@p0,@p1)", "R1", "R01")
        Dim messages As New List(Of Func(Of String))
        Dim arbreFinal As String
        Ouvrir(Of FrmDArboElem)("P1", Sub(f)
                                           ' Root nodes are keyed "K1" followed by the store code.
                                           Dim r1 = f.TRVDArbo.Nodes("K1R1")
                                           ' Each attempt pairs a toolbar item position with a
                                           ' code. The three attempts are: item 0 with an empty
                                           ' code, item 0 with "r1" (a duplicate store), and item
                                           ' 2 with "r01" (a duplicate address).
                                           For Each essai In {({0, ""}), ({0, "r1"}), ({2, "r01"})}
                                               ' R1 is reselected before every attempt, so each one
                                               ' starts from the same node.
                                               f.TRVDArbo.SelectedNode = r1
                                               f.TlbDElem.Items(essai(0)).PerformClick()
                                               f.TxtDElem0.Text = essai(1)
                                               messages.Add(MessageSuivant())
                                               f.CmdVA0.PerformClick()
                                           Next
                                           f.TRVDArbo.SelectedNode = r1
                                           Repondre(Of FrmDialogueRes)(Sub(d) d.cmdOui.PerformClick())
                                           messages.Add(MessageSuivant())
                                           f._TlbDElem_Button7.PerformClick()
                                           arbreFinal = Arbre(f.TRVDArbo)
                                       End Sub)
        ' Three refusals with string 26, then the occupied-store refusal with string 73, in that
        ' order.
        Assert.Equal({26, 26, 26, 73}.Select(Function(n) LireChaine(n)), messages.Select(Function(m) m()))
        Assert.Contains("R1(R01)", arbreFinal)
        ' R01 is still stored under R1, so neither the refused duplicate nor the refused deletion
        ' changed the base.
        Assert.Equal("R01", Base("select idempl from emplacements where idmag=@p0", "R1"))
    End Sub

    <Fact>
    Public Sub Arbre_des_magasins_choisi_depuis_une_piece()
        ' P1 gets two addresses and P2 none, so the second choice below selects a store only.
        Base("insert into magasins values(@p0),(@p1)", "P1", "P2")
        Base("insert into emplacements values(@p0,@p1),(@p0,@p2)", "P1", "P01", "P02")
        Principale.TSBArticles.PerformClick()
        Dim fp As FrmPieces = Application.OpenForms.OfType(Of FrmPieces)().Last()
        fp._TlbPieces_Button1.PerformClick()
        Dim choix As New List(Of String)
        ' La troisième fois, l'adresse choisie est renommée puis confirmée.
        For Each cle In {"K1P1/K2K1P1P02", "K1P2", "K1P1/K2K1P1P02/p03"}
            ' Each key is a path: root key, optional address key (which is "K2" followed by the
            ' parent key and the code), and an optional new code.
            Dim chemin = cle.Split("/"c)
            Repondre(Of FrmDArboElem)(Sub(f)
                                          Dim n = f.TRVDArbo.Nodes(chemin(0))
                                          ' With a single segment, the store itself is selected.
                                          f.TRVDArbo.SelectedNode = If(chemin.Length > 1, n.Nodes(chemin(1)), n)
                                          If chemin.Length > 2 Then
                                              ' The chosen P02 is renamed to "p03" and confirmed,
                                              ' so the piece receives P03.
                                              f._TlbDElem_Button5.PerformClick()
                                              f.TxtDElem0.Text = chemin(2)
                                              f.CmdVA0.PerformClick()
                                          End If
                                          f._TlbDElem_Button9.PerformClick()
                                      End Sub)
            ' CmdMag opens the tree editor modally, and the handler registered just above drives
            ' it.
            fp.CmdMag.PerformClick()
            ' Expected: an address gives "store/address True", and a store alone leaves both
            ' fields empty with False.
            choix.Add(fp.txtmag.Text & "/" & fp.txtadr.Text & " " & RetourValide)
        Next
        ' Captured before the pieces window is closed, since the assertion needs both windows as
        ' they were after the choices.
        Dim actives = fp.Enabled And Principale.Enabled
        fp.CmdVA1.PerformClick()
        fp.Close()
        ' Un magasin seul n'est pas un choix depuis les pièces ; après un choix, les fenêtres restent actives.
        Assert.Equal({"P1/P02 True", "/ False", "P1/P03 True"}, choix)
        Assert.True(actives)
    End Sub

    '------------------------------------------------------------------ propriétaires

    <Fact>
    Public Sub Proprietaires_ajoutes_modifies_tries_supprimes()
        Dim grille, modifie, triee, apres As String
        Dim detailSuit As Boolean
        Ouvrir(Of FrmProprietaires)("P2", Sub(f)
                                               ' Each owner is entered as type 1 (rdbType1), which
                                               ' the final query reads back as typeprop.
                                               For Each code In {"dupont", "martin"}
                                                   f._TlbProp_Button1.PerformClick()
                                                   f.TxtId.Text = code
                                                   f.txtNom.Text = "Nom " & code
                                                   f.txtVille.Text = "Lyon"
                                                   f.rdbType1.Checked = True
                                                   f.CmdVA0.PerformClick()
                                               Next
                                               grille = Colonne(f.C1FGProp, 0)
                                               ' Selecting DUPONT, then double-clicking, enters
                                               ' edit mode on that row.
                                               Ligne(f.C1FGProp, "DUPONT")
                                               Protege(f.C1FGProp, "OnDoubleClick", EventArgs.Empty)
                                               f.txtNom.Text = "Durand"
                                               f.CmdVA0.PerformClick()
                                               ' The current row must still be the edited owner,
                                               ' now showing the new name, with the code unchanged.
                                               modifie = f.C1FGProp(f.C1FGProp.Row, 1) & " " & f.TxtId.Text
                                               For i = 1 To 2   ' deux clics sur l'en-tête du code : tri décroissant
                                                   ' Point (2,2) lies in the header cell of column 0.
                                                   ' Two presses are made because the expected result
                                                   ' is a descending sort.
                                                   Protege(f.C1FGProp, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))
                                               Next
                                               triee = Colonne(f.C1FGProp, 0)
                                               ' After sorting, the detail fields must still match
                                               ' the current row.
                                               detailSuit = (f.TxtId.Text = f.C1FGProp(f.C1FGProp.Row, 0))
                                               Ligne(f.C1FGProp, "MARTIN")
                                               Repondre(Of FrmDialogueRes)(Sub(d) d.cmdOui.PerformClick())
                                               f._TlbProp_Button5.PerformClick()
                                               apres = Colonne(f.C1FGProp, 0)
                                           End Sub)
        Assert.Contains("DUPONT,MARTIN", grille)
        Assert.Equal("Durand DUPONT", modifie)
        ' The whole column must equal its own ordinal descending sort, so new and existing codes
        ' are all in order.
        Assert.Equal(String.Join(",", triee.Split(","c).OrderByDescending(Function(c) c, StringComparer.Ordinal)), triee)
        Assert.Contains("MARTIN,DUPONT", triee)
        Assert.True(detailSuit)
        Assert.DoesNotContain("MARTIN", apres)
        ' concat_ws joins typeprop and the other fields with spaces. Only DUPONT, with its edited
        ' name, may remain.
        Assert.Equal("DUPONT 1 Durand Lyon", Base("select concat_ws(' ',idprop,typeprop,nomprop,ville) from proprietaires where idprop in ('DUPONT','MARTIN')"))
    End Sub

    <Fact>
    Public Sub Menu_de_la_grille_des_proprietaires()
        Base("insert into proprietaires (idprop,typeprop,nomprop,prenom) values(@p0,0,@p1,@p2)", "MENU", "Menu", "Marie")
        Dim menu As ContextMenuStrip
        Dim copie, cellule, apercu As String
        Ouvrir(Of FrmProprietaires)("P2", Sub(f)
                                               Dim r = f.C1FGProp.FindRow("MENU", 1, 0, True, True, False)
                                               ' Right button at x=5 within column 0. The y value
                                               ' assumes the header has the default row height:
                                               ' with DefaultSize 20 and r 3, y is 62, inside row
                                               ' 3.
                                               Protege(f.C1FGProp, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 5, f.C1FGProp.Rows.DefaultSize * r + 2, 0))
                                               ' The grid's context menu must be the main form's
                                               ' shared MnuPrGrid (see the later assertion).
                                               menu = f.ContextMenuStrip
                                               ' Item 0 copies the whole row, tab-separated. Item 1
                                               ' copies only the current cell, the code.
                                               menu.Items(0).PerformClick()
                                               copie = Clipboard.GetText()
                                               menu.Items(1).PerformClick()
                                               cellule = Clipboard.GetText()
                                               ' Item 2 opens a print preview. Its title is read
                                               ' and the dialogue is closed so the click can
                                               ' return.
                                               Repondre(Of PrintPreviewDialog)(Sub(d)
                                                                                   apercu = d.Text
                                                                                   d.Close()
                                                                               End Sub)
                                               menu.Items(2).PerformClick()
                                           End Sub)
        Assert.Same(Principale.MnuPrGrid, menu)
        Assert.Equal("MENU" & vbTab & "Menu" & vbTab & "Marie", copie)
        Assert.Equal("MENU", cellule)
        Assert.Equal(LireChaine(387), apercu)
    End Sub

    <Fact>
    Public Sub Proprietaire_vide_en_double_ou_utilise_refuse()
        ' PROPU is referenced by a lieu, so its deletion must be refused.
        Base("insert into proprietaires (idprop,typeprop,nomprop) values(@p0,0,@p1)", "PROPU", "Utilisé")
        Base("insert into lieux (codelieu,idprop) values(@p0,@p1)", "LIEUPROPU", "PROPU")
        Dim messages As New List(Of Func(Of String))
        Ouvrir(Of FrmProprietaires)("P2", Sub(f)
                                               For Each code In {"", "propu"}
                                                   f._TlbProp_Button1.PerformClick()
                                                   f.TxtId.Text = code
                                                   messages.Add(MessageSuivant())
                                                   f.CmdVA0.PerformClick()
                                                   ' Cancelling after each refusal leaves entry mode
                                                   ' before the next addition starts.
                                                   f.CmdVA1.PerformClick()
                                               Next
                                               Ligne(f.C1FGProp, "PROPU")
                                               Repondre(Of FrmDialogueRes)(Sub(d) d.cmdOui.PerformClick())
                                               messages.Add(MessageSuivant())
                                               f._TlbProp_Button5.PerformClick()
                                           End Sub)
        ' An empty code and a duplicate code give 26; the used owner gives 73.
        Assert.Equal({26, 26, 73}.Select(Function(n) LireChaine(n)), messages.Select(Function(m) m()))
        Assert.Equal("Utilisé", Base("select nomprop from proprietaires where idprop=@p0", "PROPU"))
    End Sub

    '------------------------------------------------------------------ lieux

    <Fact>
    Public Sub Lieux_ajoutes_avec_proprietaire_modifies_supprimes()
        Dim proposes As String
        Dim grille, apres As String
        Ouvrir(Of FrmLieux)("P3", Sub(f)
                                       Dim dl = f.TextDropList_Prop
                                       ' SALLE1 : « Nouveau… » ouvre les propriétaires, puis la liste propose le nouveau
                                       f._TlbLieux_Button1.PerformClick()
                                       f.TxtId.Text = "salle1"
                                       f.txtVille.Text = "Lyon"
                                       ' The owner editor opens when row 1 of the drop list is
                                       ' chosen, so its handler is registered first.
                                       Repondre(Of FrmProprietaires)(Sub(p)
                                                                         p._TlbProp_Button1.PerformClick()
                                                                         p.TxtId.Text = "bernard"
                                                                         p.CmdVA0.PerformClick()
                                                                         p._TlbProp_Button7.PerformClick()
                                                                     End Sub)
                                       Choisir(dl, 1)
                                       ' BERNARD's row is 2 plus the number of owners sorting
                                       ' before it in MySQL's order. With three such owners it is
                                       ' row 5.
                                       Choisir(dl, 2 + CInt(Base("select count(*) from proprietaires where idprop<@p0", "BERNARD")))
                                       proposes = dl.Text
                                       ' Focus moves to the button, as a real click would, before
                                       ' validation.
                                       f.CmdVA0.Focus()
                                       f.CmdVA0.PerformClick()
                                       ' SALLE2 : sans propriétaire, puis modifiée (double-clic) avec BERNARD
                                       f._TlbLieux_Button1.PerformClick()
                                       f.TxtId.Text = "salle2"
                                       ' Row 0 leaves SALLE2 without an owner.
                                       Choisir(dl, 0)
                                       f.CmdVA0.Focus()
                                       f.CmdVA0.PerformClick()
                                       ' The double-click edits SALLE2, still the current row
                                       ' after its addition, as the final query shows.
                                       Protege(f.C1FGLieux, "OnDoubleClick", EventArgs.Empty)
                                       f.txtVille.Text = "Paris"
                                       dl.Focus()
                                       ' The owner is typed as text rather than picked from a row.
                                       dl.Text = "BERNARD"
                                       f.CmdVA0.Focus()
                                       f.CmdVA0.PerformClick()
                                       grille = String.Join(";", {"SALLE1", "SALLE2"}.Select(Function(c) Rangee(f.C1FGLieux, c)))
                                       Ligne(f.C1FGLieux, "SALLE1")
                                       Repondre(Of FrmDialogueRes)(Sub(d) d.cmdOui.PerformClick())
                                       f._TlbLieux_Button5.PerformClick()
                                       apres = Colonne(f.C1FGLieux, 0)
                                   End Sub)
        Assert.Equal("BERNARD", proposes)
        Assert.Equal("SALLE1 BERNARD Lyon;SALLE2 BERNARD Paris", grille)
        Assert.DoesNotContain("SALLE1", apres)
        ' Only SALLE2 may remain, with the owner and city from the edit.
        Assert.Equal("SALLE2 BERNARD Paris", Base("select concat_ws(' ',codelieu,idprop,ville) from lieux where codelieu like 'SALLE%'"))
    End Sub

    <Fact>
    Public Sub Lieu_vide_ou_en_double_refuse()
        ' LIEUD is stored with a city, so an unchanged value proves the duplicate entry did not
        ' overwrite it.
        Base("insert into lieux (codelieu,ville) values(@p0,@p1)", "LIEUD", "Nantes")
        Dim messages As New List(Of Func(Of String))
        Ouvrir(Of FrmLieux)("P3", Sub(f)
                                       For Each code In {"", "lieud"}
                                           f._TlbLieux_Button1.PerformClick()
                                           f.TxtId.Text = code
                                           messages.Add(MessageSuivant())
                                           f.CmdVA0.PerformClick()
                                           f.CmdVA1.PerformClick()
                                       Next
                                   End Sub)
        Assert.Equal({26, 26}.Select(Function(n) LireChaine(n)), messages.Select(Function(m) m()))
        ' ifnull makes a null city compare as an empty string instead of Nothing.
        Assert.Equal("Nantes", Base("select ifnull(ville,'') from lieux where codelieu=@p0", "LIEUD"))
    End Sub

End Class
