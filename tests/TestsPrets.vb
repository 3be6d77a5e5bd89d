' Prêts : gestion (FrmGestionPrets), lignes, départs, retours, planning et mouvements rapides, sur la base réelle
Imports System.IO
Imports System.Reflection

''' <summary>
''' Drives the loan windows through their own controls against the real database, then checks both
''' what the forms show and what was written to prets, lignes_prets, pieces and mvts_pieces. Every
''' test of the class shares the BaseNeuve fixture, so rows written by one test remain for the next,
''' and each test seeds its own loans with PretEnBase under distinct loan numbers and pieces. A
''' dialog is answered by registering a response with Repondre or RepondreA before the click that
''' opens it. Forms opened from inside another form get their response registered inside the outer
''' response. MessageSuivant is armed before an action and read after it to capture the message that
''' action shows.
''' </summary>
Public Class TestsPrets
    Implements IClassFixture(Of BaseNeuve)

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own main window from
    ''' Connecter; as a field initializer it runs before the constructor body seeds the data.
    ''' </summary>
    Private ReadOnly Principale As FrmPrincipale = Connecter()

    Public Sub New()
        ' The seed is written only while pieces is empty, because the constructor runs again for
        ' every test on the same shared database and would otherwise insert the same rows again.
        If Lire("select count(*) from pieces") = 0 Then
            ' The last value of each borrower row is the code that the quick-movement window
            ' accepts in place of the id; typing E0002 is expected to produce a loan for the
            ' second borrower.
            ExecuteSQL("insert into emprunteurs values('DUPONT','Jean Dupont',null,1,null,null,null,null,null,null,0,'E0001')")
            ExecuteSQL("insert into emprunteurs values('MARTIN','Paul Martin',null,1,null,null,null,null,null,null,0,'E0002')")
            For i As Integer = 10 To 49
                ' Pieces P10 to P49, each with the code '000' followed by its number, so scanning
                ' 00030 selects P30.
                ExecuteSQL("insert into pieces values('P" & i & "',null,null,null,null,null,'Pièce " & i & "','000" & i & "',null,null,0,null,null)")
            Next
        End If
    End Sub

    Private Shared Function Lire(ByVal requete As String) As Object
        Dim ds As DataSet = Nothing
        ' The value keeps the provider's type, so the asserts use 1L for counts and 1S for state
        ' columns: xUnit compares boxed values, and a boxed Long never equals a boxed Short.
        OuvrirDataSet(requete, ds)
        ' Takes the first cell of the first row, so a query that returns no row throws instead of
        ' giving Nothing; only count(*) queries and lookups known to match are passed in.
        Return ds.Tables(0).Rows(0).Item(0)
    End Function

    ''' <summary>Prêt écrit comme FrmCreaPret l'écrit, ses lignes prévues (état 0) ou sorties (état 1, pièces dehors).</summary>
    Private Shared Sub PretEnBase(ByVal num As String, ByVal empr As String, ByVal debut As Date, ByVal fin As Date, ByVal etat As Integer, ParamArray pieces() As String)
        ' Creation date is Now, and start and end are as given; the real departure date takes the
        ' start only for state 1 and is null otherwise. The state value goes in unchanged, so
        ' state 2 is also used to seed loans that the list hides by default.
        ExecuteSQL("insert into prets values(" & FcStr(num) & "," & FcStr(empr) & ",null,null," & FcDate(2, Now) & "," & FcDate(2, debut) & "," & FcDate(2, fin) & "," & If(etat = 1, FcDate(2, debut), "null") & ",null," & etat & ",0)")
        For i As Integer = 0 To pieces.Length - 1
            ' Lines are numbered from 1 in the order the pieces are passed, and each line copies
            ' the loan's state and dates, so a state-1 loan has every line out.
            ExecuteSQL("insert into lignes_prets values(" & FcStr(num) & "," & (i + 1) & "," & FcStr(pieces(i)) & "," & etat & "," & FcDate(2, debut) & "," & If(etat = 1, FcDate(2, debut), "null") & "," & FcDate(2, fin) & ",null,null,null)")
            ' The piece's etatsys follows the loan state too, so a piece seeded in a state-1 loan
            ' already counts as out when another loan tries to take it.
            ExecuteSQL("update pieces set etatsys=" & etat & " where id_piece=" & FcStr(pieces(i)))
        Next
    End Sub

    ''' <summary>Le bouton Prêts de la fenêtre principale ; le prêt donné est choisi d'un clic dans la liste.</summary>
    Private Function Gestion(Optional ByVal pret As String = "") As FrmGestionPrets
        Principale.TSBPrets.PerformClick()
        ' DoEvents lets the window opened by the click finish showing before it is looked up in
        ' OpenForms.
        Application.DoEvents()
        ' The last FrmGestionPrets is taken, so a window left open by an earlier step is not
        ' picked.
        Dim g As FrmGestionPrets = Application.OpenForms.OfType(Of FrmGestionPrets)().Last()
        If pret <> "" Then
            ' The loan number is searched for in column 4 of the list.
            g.C1FGPrets.Row = Ligne(g.C1FGPrets, pret, 4)
            ' Moving Row alone does not load the loan; raising the grid's OnClick through Protege
            ' is what fills the detail panel, as the first test checks on FraDetail and
            ' C1FGLignes.
            Protege(g.C1FGPrets, "OnClick", EventArgs.Empty)
        End If
        Return g
    End Function

    Private Shared Function Ligne(ByVal grille As C1.Win.C1FlexGrid.C1FlexGrid, ByVal texte As String, ByVal col As Integer) As Integer
        ' Searches from row 1 in the given column, case-insensitive, matching the whole cell and
        ' without wrapping; -1 means no row matched, which the tests use to assert that a loan is
        ' filtered out.
        Return grille.FindRow(texte, 1, col, False, True, False)
    End Function

    Private Shared Sub ClicDroit(ByVal grille As C1.Win.C1FlexGrid.C1FlexGrid, ByVal row As Integer)
        ' The row is set before the right-click, so the mouse handler works on that row; the tests
        ' then read the vg globals and the grid owner's ContextMenuStrip.
        grille.Row = row
        Protege(grille, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, -1, -1, 0))
    End Sub

    ''' <summary>Code lu par la douchette : le texte puis Entrée.</summary>
    Private Shared Sub Scanner(ByVal champ As TextBox, ByVal code As String)
        champ.Text = code
        ' Enter, as character 13 through OnKeyPress, submits the scanned code just as a barcode
        ' reader would.
        Protege(champ, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
    End Sub

    ''' <summary>Exporte la fiche (0) ou la liste (1) choisie dans la boîte d'impression et rend le texte exporté.</summary>
    Private Shared Function Exporter(ByVal f As Form, ByVal modele As Integer) As String
        ' The form comes from RepondreA as a plain Form, so its controls are reached by name.
        CType(f.Controls("CboModele"), ComboBox).SelectedIndex = modele
        CType(f.Controls("CmdExporter"), Button).PerformClick()
        ' After the export click, LblEtat holds the path of the written file, and that file's text
        ' is returned.
        Return File.ReadAllText(f.Controls("LblEtat").Text)
    End Function

    ''' <summary>Ajoute la pièce au prêt ouvert, sortie tout de suite ou prévue.</summary>
    Private Shared Sub Ajouter(ByVal s As FrmSortiePiecesPret, ByVal piece As String, ByVal sortir As Boolean)
        ' ChkSortir is set before the add button, so the new row is created either out or planned.
        s.ChkSortir.Checked = sortir
        ' The piece is located in column 0 of C1FGGene, the list of pieces on offer.
        s.C1FGGene.Row = Ligne(s.C1FGGene, piece, 0)
        s.__TlbFonctions_1_Button1.PerformClick()
    End Sub

    <Fact>
    Public Sub Liste_filtree_par_dates_et_etats_et_panneau_des_lignes()
        ' PF-A is planned with P48, PF-B is in state 2 with no line, and PF-C is planned.
        PretEnBase("PF-A", "DUPONT", Today, Today.AddDays(1), 0, "P48")
        PretEnBase("PF-B", "DUPONT", Today, Today.AddDays(1), 2)
        PretEnBase("PF-C", "MARTIN", Today, Today.AddDays(1), 0)
        ' PF-C's creation date is pushed 40 days back so that the start-date filter can be tested.
        ExecuteSQL("update prets set dcrea_pr=" & FcDate(2, Today.AddDays(-40)) & " where num_pr='PF-C'")
        Dim g As FrmGestionPrets = Gestion("PF-A")
        ' With PF-C created 40 days ago, the start field is expected to open on that date, so
        ' every seeded loan is inside the range at first.
        Assert.Equal(AfficheDate(0, Today.AddDays(-40)), g.TxtDate0.Text)
        Assert.True(Ligne(g.C1FGPrets, "PF-C", 4) > 0)
        ' PF-B stays absent until ChkEtat2 is clicked, because state 2 is hidden by default.
        Assert.Equal(-1, Ligne(g.C1FGPrets, "PF-B", 4))
        Assert.True(g.FraDetail.Visible)
        Assert.Equal("P48", g.C1FGLignes(1, 1))

        Protege(g.ChkEtat2, "OnClick", EventArgs.Empty)
        Assert.True(Ligne(g.C1FGPrets, "PF-B", 4) > 0)
        g.TxtDate0.Text = AfficheDate(0, Today.AddDays(-1))
        ' Setting the text alone does not refilter; OnLeave is raised to apply it. A start of
        ' yesterday drops PF-C, created 40 days ago, while PF-A, created now, stays.
        Protege(g.TxtDate0, "OnLeave", EventArgs.Empty)
        Assert.Equal(-1, Ligne(g.C1FGPrets, "PF-C", 4))
        Assert.True(Ligne(g.C1FGPrets, "PF-A", 4) > 0)

        ' CmdLigne hides the line panel that selecting PF-A had opened.
        g.CmdLigne.PerformClick()
        Assert.False(g.FraDetail.Visible)
        g.Close()
    End Sub

    <Fact>
    Public Sub Nouveau_pret_avec_une_ligne_sortie_et_une_prevue_puis_sa_fiche()
        Dim g As FrmGestionPrets = Gestion()
        Dim numero As String = ""
        Dim lignes As Integer
        ' Responses nest: the FrmSortiePiecesPret response is registered inside the FrmCreaPret
        ' one, before CmdVa0, which is the click that opens the piece window.
        Repondre(Of FrmCreaPret)(Sub(c)
                                     ' The proposed number is read before anything is saved, so it
                                     ' can be looked up in the tables afterwards.
                                     numero = c.TxtMoDop0.Text
                                     c.TextDropList_Empr.Text = "DUPONT"
                                     ' Focus moves onto the borrower field and then off it, so its
                                     ' leave handling runs with the id before the return date is
                                     ' typed.
                                     c.TextDropList_Empr.Focus()
                                     c.txtDateRetDem.Focus()
                                     c.txtDateRetDem.Text = AfficheDate(1, Today.AddDays(7))
                                     Repondre(Of FrmSortiePiecesPret)(Sub(s)
                                                                          Ajouter(s, "P10", True)
                                                                          Ajouter(s, "P11", False)
                                                                          ' Two rows are expected in C1FGSorties, one per
                                                                          ' piece added, whether out or planned.
                                                                          lignes = s.C1FGSorties.Rows.Count - 1
                                                                          ' The question raised when leaving the piece window
                                                                          ' is answered No here; the second loan answers Yes
                                                                          ' and has a FrmImpression response ready.
                                                                          Repondre(Of FrmDialogueRes)(Sub(d) d.cmdNon.PerformClick())
                                                                          s._TlbLignes_Button1.PerformClick()
                                                                      End Sub)
                                     c.CmdVa0.PerformClick()
                                 End Sub)
        ' TlbPrets_Button1 opens the creation form; all the responses registered above run inside
        ' this click.
        g.TlbPrets_Button1.PerformClick()
        ' The number is PR, a space, today's date as dd/MM/yy, a dash and a counter.
        Assert.Matches("^PR " & Today.ToString("dd/MM/yy") & "-\d+$", numero)
        Assert.Equal(2, lignes)
        ' State 1 because one of the two lines left at once: P10 is out with a single type-1
        ' movement, while P11 stays at 0.
        Assert.Equal(1S, LireEtatPret(numero))
        Assert.Equal("DUPONT", Lire("select id_empr from prets where num_pr='" & numero & "'"))
        Assert.Equal(1S, Lire("select etatsys from pieces where id_piece='P10'"))
        Assert.Equal(0S, Lire("select etatsys from pieces where id_piece='P11'"))
        Assert.Equal(1L, Lire("select count(*) from mvts_pieces where id_piece='P10' and typemvt=1"))
        Dim r As Integer = Ligne(g.C1FGPrets, numero, 4)
        ' Column 3 of the list holds the loan's state text.
        Assert.Equal(LireChaine(159), g.C1FGPrets(r, 3))

        ' A right-click on the new loan must put the full loan menu on the grid.
        ClicDroit(g.C1FGPrets, r)
        Assert.Same(vgMenuPretComplet, g.ContextMenuStrip)
        Dim fiche As String = ""
        Repondre(Of FrmInfoPret)(Sub(f)
                                     ' The fiche joins the borrower, the state text, the number of
                                     ' lines and the number of history rows, expected as 2 lines
                                     ' and 1 history row.
                                     fiche = f.TxtMoDop1.Text & " " & f.TxtMoDop10.Text & " " & (f.C1FGLignes.Rows.Count - 1) & " " & (f.C1FGHisto.Rows.Count - 1)
                                     f.ToolStripButton1.PerformClick()
                                 End Sub)
        ' FrmInfoPret is opened from the main window's MnuBSF3, working on the loan chosen by the
        ' right-click.
        Principale.MnuBSF3.PerformClick()
        Assert.Equal("DUPONT " & LireChaine(159) & " 2 1", fiche)

        Dim suivant As String = ""
        Repondre(Of FrmCreaPret)(Sub(c)
                                     suivant = c.TxtMoDop0.Text
                                     ' FrmCreerEmprunteur is answered before cmdCreer opens it;
                                     ' the id typed in lower case is expected back as NOUVEAU.
                                     Repondre(Of FrmCreerEmprunteur)(Sub(e)
                                                                         e.TxtEmpr0.Text = "nouveau"
                                                                         e.TxtEmpr1.Text = "Nouvel emprunteur"
                                                                         e.CmdVA0.PerformClick()
                                                                     End Sub)
                                     c.cmdCreer.PerformClick()
                                     c.txtDateRetDem.Text = AfficheDate(1, Today.AddDays(2))
                                     Repondre(Of FrmSortiePiecesPret)(Sub(s)
                                                                          ' Yes this time, with no piece added; the print
                                                                          ' window that follows is answered by the
                                                                          ' FrmImpression response registered below.
                                                                          Repondre(Of FrmDialogueRes)(Sub(d) d.cmdOui.PerformClick())
                                                                          s._TlbLignes_Button1.PerformClick()
                                                                      End Sub)
                                     c.CmdVa0.PerformClick()
                                 End Sub)
        Dim bon As String = ""
        RepondreA("FrmImpression", Sub(f)
                       bon = Exporter(f, 0)
                       f.Close()
                   End Sub)
        g.TlbPrets_Button1.PerformClick()
        ' The first 12 characters are "PR ", the 8-character date and the dash; for example, a
        ' counter of 7 after them means the next loan must end in 8.
        Assert.Equal(Left(numero, 12) & (CInt(Mid(numero, 13)) + 1), suivant)
        ' The exported fiche must hold the new number followed by a tab and the borrower id.
        Assert.Contains(suivant & vbTab & "NOUVEAU", bon)
        Assert.Equal("NOUVEAU", Lire("select id_empr from prets where num_pr='" & suivant & "'"))
        g.Close()
    End Sub

    <Fact>
    Public Sub Modifier_un_pret_et_ses_lignes_en_refusant_une_piece_deja_prevue()
        ' PM-A holds P13 from day 9 to day 12, and PM-B (days 10 to 11, with P12) overlaps it, so
        ' adding P13 to PM-B must raise a conflict.
        PretEnBase("PM-A", "MARTIN", Today.AddDays(9), Today.AddDays(12), 0, "P13")
        PretEnBase("PM-B", "DUPONT", Today.AddDays(10), Today.AddDays(11), 0, "P12")
        Dim g As FrmGestionPrets = Gestion("PM-B")
        Dim question As String = ""
        Dim lignes As String = ""
        Repondre(Of FrmCreaPret)(Sub(c)
                                     c.TxtMoDop3.Text = "Tournage"
                                     ' The return date moves to day 14, which the added line is
                                     ' expected to take, as checked on P14 below.
                                     c.txtDateRetDem.Text = AfficheDate(1, Today.AddDays(14))
                                     Repondre(Of FrmRechEmpr)(Sub(e)
                                                                  e.C1FGEquip.Row = Ligne(e.C1FGEquip, "MARTIN", 0)
                                                                  e.CmdVA0.PerformClick()
                                                              End Sub)
                                     ' CmdEmpr opens the search window, whose response picks the
                                     ' second borrower's row.
                                     c.CmdEmpr.PerformClick()
                                     Repondre(Of FrmSortiePiecesPret)(Sub(s)
                                                                          Ajouter(s, "P14", False)
                                                                          ' This response is registered after P14 is added, so
                                                                          ' it catches the question raised for P13, which PM-A
                                                                          ' books; answering No keeps P13 out of the loan.
                                                                          Repondre(Of FrmDialogueRes)(Sub(d)
                                                                                                          question = d.lblTexte.Text
                                                                                                          d.cmdNon.PerformClick()
                                                                                                      End Sub)
                                                                          Ajouter(s, "P13", False)
                                                                          ' Row 1 is PM-B's existing P12 line; Button3
                                                                          ' confirmed with Yes removes it, leaving only P14,
                                                                          ' as the collected rows show.
                                                                          s.C1FGSorties.Row = 1
                                                                          Repondre(Of FrmDialogueRes)(Sub(d) d.cmdOui.PerformClick())
                                                                          s.__TlbFonctions_0_Button3.PerformClick()
                                                                          For i As Integer = 1 To s.C1FGSorties.Rows.Count - 1
                                                                              lignes &= s.C1FGSorties(i, 1) & " "
                                                                          Next
                                                                          s._TlbLignes_Button1.PerformClick()
                                                                      End Sub)
                                     c.CmdVa0.PerformClick()
                                 End Sub)
        ' TlbPrets_Button3 opens the loan chosen by Gestion for modification.
        g.TlbPrets_Button3.PerformClick()
        Assert.Equal(LireChaine(379) & " : PM-A", question)
        Assert.Equal("P14 ", lignes)
        Assert.Equal("MARTIN", Lire("select id_empr from prets where num_pr='PM-B'"))
        Assert.Equal("Tournage", Lire("select objet from prets where num_pr='PM-B'"))
        Assert.Equal(Today.AddDays(14), Lire("select dr_pr_dem from lignes_prets where num_pr='PM-B' and id_piece='P14'"))
        Dim r As Integer = Ligne(g.C1FGPrets, "PM-B", 4)
        ' The list shows the borrower as id, dash and name, and the object in column 9.
        Assert.Equal("MARTIN - Paul Martin", g.C1FGPrets(r, 2))
        Assert.Equal("Tournage", g.C1FGPrets(r, 9))
        Assert.Equal("P14", g.C1FGLignes(1, 1))
        g.Close()
        ' Sans le droit de créer un emprunteur, son bouton reste caché quand un prêt est modifié.
        ExecuteSQL("insert into utilisateurs values('XPRETS','PRETS','P','XX','1000100000',null,1,null,'PRETS')")
        ' A second main window connected as the restricted user; its FrmGestionPrets is the last
        ' one opened, so the row is chosen here by hand instead of through Gestion, which uses the
        ' first window.
        Connecter("prets", "xx").TSBPrets.PerformClick()
        g = Application.OpenForms.OfType(Of FrmGestionPrets)().Last()
        g.C1FGPrets.Row = Ligne(g.C1FGPrets, "PM-A", 4)
        Protege(g.C1FGPrets, "OnClick", EventArgs.Empty)
        Dim creerVisible As Boolean = True
        Repondre(Of FrmCreaPret)(Sub(c)
                                     creerVisible = c.cmdCreer.Visible
                                     Repondre(Of FrmSortiePiecesPret)(Sub(s) s._TlbLignes_Button1.PerformClick())
                                     ' CmdVa1 leaves the loan form; only the visibility of
                                     ' cmdCreer is checked.
                                     c.CmdVa1.PerformClick()
                                 End Sub)
        g.TlbPrets_Button3.PerformClick()
        Assert.False(creerVisible)
        g.Close()
    End Sub

    <Fact>
    Public Sub Adresse_de_magasin_choisie()
        ExecuteSQL("insert into magasins values('C1')")
        ExecuteSQL("insert into emplacements values('C1','C01')")
        ' P47 and P48 both go into store C1, but only P48 gets location C01.
        ExecuteSQL("update pieces set idmag='C1', idempl=if(id_piece='P48','C01',null) where id_piece in ('P47','P48')")
        ' PA-A has no line; only the piece window's store choice matters here.
        PretEnBase("PA-A", "DUPONT", Today.AddDays(20), Today.AddDays(21), 0)
        Dim g As FrmGestionPrets = Gestion("PA-A")
        Dim vu As New List(Of String)
        Repondre(Of FrmCreaPret)(Sub(c)
                                     Repondre(Of FrmSortiePiecesPret)(Sub(s)
                                                                          ' Each key is a tree path: the store node key,
                                                                          ' optionally followed by the location node key,
                                                                          ' which is the store and location concatenated
                                                                          ' (C1C01).
                                                                          For Each cle In {"C1/C1C01", "C1"}
                                                                              Dim chemin = cle.Split("/"c)
                                                                              Repondre(Of FrmChoixAdrMag)(Sub(m)
                                                                                                              Dim n = m.TRVMagasins.Nodes(chemin(0))
                                                                                                              ' With two parts, the location child is selected;
                                                                                                              ' with one, the store node itself.
                                                                                                              m.TRVMagasins.SelectedNode = If(chemin.Length > 1, n.Nodes(chemin(1)), n)
                                                                                                              m.CmdVA0.PerformClick()
                                                                                                          End Sub)
                                                                              s.CmdMag.PerformClick()
                                                                              ' Each pass records the store and location boxes and
                                                                              ' the pieces listed: a store alone shows * as its
                                                                              ' location and lists both pieces, while the location
                                                                              ' lists only P48.
                                                                              vu.Add(s.TxtMag0.Text & "/" & s.TxtMag1.Text & " " & String.Join(",", Enumerable.Range(1, s.C1FGGene.Rows.Count - 1).Select(Function(r) CStr(s.C1FGGene(r, 0)))))
                                                                          Next
                                                                          s._TlbLignes_Button1.PerformClick()
                                                                      End Sub)
                                     c.CmdVa0.PerformClick()
                                 End Sub)
        g.TlbPrets_Button3.PerformClick()
        g.Close()
        Assert.Equal({"C1/C01 P48", "C1/* P47,P48"}, vu)
    End Sub

    <Fact>
    Public Sub Supprimer_un_pret_prevu_mais_pas_un_pret_sorti()
        PretEnBase("PS-A", "MARTIN", Today.AddDays(3), Today.AddDays(4), 0, "P15", "P16")
        PretEnBase("PS-B", "MARTIN", Today, Today.AddDays(4), 1, "P17")
        Dim g As FrmGestionPrets = Gestion("PS-A")
        ' The Yes answers the confirmation for deleting PS-A, a planned loan; its lines must go
        ' with it.
        Repondre(Of FrmDialogueRes)(Sub(d) d.cmdOui.PerformClick())
        g.TlbPrets_Button5.PerformClick()
        Assert.Equal(0L, Lire("select count(*) from prets where num_pr='PS-A'"))
        Assert.Equal(0L, Lire("select count(*) from lignes_prets where num_pr='PS-A'"))
        Assert.Equal(-1, Ligne(g.C1FGPrets, "PS-A", 4))
        g.C1FGPrets.Row = Ligne(g.C1FGPrets, "PS-B", 4)
        ' No response is registered for PS-B: because the loan is out, deletion stops with a
        ' message rather than a question, and the loan stays.
        Dim lu = MessageSuivant()
        g.TlbPrets_Button5.PerformClick()
        Assert.Equal(LireChaine(189), lu())
        Assert.Equal(1L, Lire("select count(*) from prets where num_pr='PS-B'"))
        g.Close()
    End Sub

    <Fact>
    Public Sub Tout_sortir_demande_pour_une_piece_prevue_ailleurs()
        ' P19 is also booked by PT-A from tomorrow, so taking out every line of PT-B must ask
        ' about it.
        PretEnBase("PT-A", "MARTIN", Today.AddDays(1), Today.AddDays(5), 0, "P19")
        PretEnBase("PT-B", "DUPONT", Today, Today.AddDays(3), 0, "P18", "P19")
        Dim g As FrmGestionPrets = Gestion("PT-B")
        Dim question As String = ""
        Dim lu As Func(Of String) = Nothing
        ' Two nested dialogs: the outer confirmation is answered Yes, and the inner response,
        ' registered before that Yes, catches the question about P19 that follows.
        Repondre(Of FrmDialogueRes)(Sub(d)
                                        Repondre(Of FrmDialogueRes)(Sub(d2)
                                                                        question = d2.lblTexte.Text
                                                                        ' MessageSuivant is armed before the No, so the
                                                                        ' message shown after the refusal is captured.
                                                                        lu = MessageSuivant()
                                                                        d2.cmdNon.PerformClick()
                                                                    End Sub)
                                        d.cmdOui.PerformClick()
                                    End Sub)
        g.TlbPrets_Button7.PerformClick()
        Assert.Equal(LireChaine(379) & " : PT-A", question)
        Assert.Equal(LireChaine(340), lu())
        Assert.Equal(1S, LireEtatPret("PT-B"))
        Assert.Equal(1S, Lire("select etat from lignes_prets where num_pr='PT-B' and nl_pr=1"))
        Assert.Equal(0S, Lire("select etat from lignes_prets where num_pr='PT-B' and nl_pr=2"))
        Assert.Equal(1S, Lire("select etatsys from pieces where id_piece='P18'"))
        Assert.Equal(0S, Lire("select etatsys from pieces where id_piece='P19'"))
        Assert.Equal(1L, Lire("select count(*) from mvts_pieces where numpr='PT-B' and typemvt=1"))
        g.Close()
    End Sub

    <Fact>
    Public Sub Une_ligne_sa_sortie_et_la_correction_de_sa_date()
        PretEnBase("PL-A", "DUPONT", Today, Today.AddDays(2), 0, "P20")
        Dim g As FrmGestionPrets = Gestion("PL-A")
        ' The expected date goes through AfficheDate and back, so it carries only the precision
        ' the field shows and can equal the stored value.
        Dim corrige As Date = CDate(AfficheDate(1, Now.AddHours(1)))
        Dim sansRetour As Func(Of String) = Nothing
        Repondre(Of FrmCreaSortiePret)(Sub(f)
                                           ' Sans date de retour, la sortie est refusée.
                                           Dim retour As String = f.TxtDateRetDem.Text
                                           ' The return date is emptied for a first attempt, so
                                           ' the refusal message is captured; it is restored
                                           ' before the departure goes ahead.
                                           f.TxtDateRetDem.Text = ""
                                           sansRetour = MessageSuivant()
                                           f._TlbFonctions_Button1.PerformClick()
                                           f.TxtDateRetDem.Text = retour
                                           ' The first FrmEditionAdrBS is accepted as shown.
                                           Repondre(Of FrmEditionAdrBS)(Sub(e) e.CmdVa0.PerformClick())
                                           f._TlbFonctions_Button1.PerformClick()
                                           ' The second FrmEditionAdrBS, opened by Button3, gets
                                           ' the corrected date, which is then expected in both
                                           ' the line's and the loan's real departure date.
                                           Repondre(Of FrmEditionAdrBS)(Sub(e)
                                                                            e.TxtLigne1.Text = AfficheDate(1, corrige)
                                                                            e.CmdVa0.PerformClick()
                                                                        End Sub)
                                           f._TlbFonctions_Button3.PerformClick()
                                           ' TxtAdrBS7 is stored in the line's comdep column.
                                           f.TxtAdrBS7.Text = "Rayure côté gauche"
                                           f.CmdVa0.PerformClick()
                                       End Sub)
        g.C1FGLignes.Row = 1
        g._TlbFonctions_Button1.PerformClick()
        Assert.Equal(LireChaine(26), sansRetour())
        Assert.Equal(1S, LireEtatPret("PL-A"))
        Assert.Equal(1S, Lire("select etatsys from pieces where id_piece='P20'"))
        Assert.Equal(1L, Lire("select count(*) from mvts_pieces where numpr='PL-A' and typemvt=1"))
        Assert.Equal(corrige, Lire("select dd_pr_reel from lignes_prets where num_pr='PL-A'"))
        Assert.Equal(corrige, Lire("select ddprreel from prets where num_pr='PL-A'"))
        Assert.Equal("Rayure côté gauche", Lire("select comdep from lignes_prets where num_pr='PL-A'"))
        Assert.Equal(LireChaine(159), g.C1FGLignes(1, 3))
        g.Close()
    End Sub

    <Fact>
    Public Sub Retours_cochees_une_ligne_une_destruction_puis_toutes()
        ' PR-A has four pieces out.
        PretEnBase("PR-A", "MARTIN", Today.AddDays(-2), Today.AddDays(2), 1, "P21", "P22", "P23", "P24")
        PretEnBase("PR-B", "DUPONT", Today.AddDays(-1), Today.AddDays(1), 1, "P28")
        ' PR-B gets a second line, P29, written directly in state 0, so that loan cannot be fully
        ' returned.
        ExecuteSQL("insert into lignes_prets values('PR-B',2,'P29',0," & FcDate(2, Today) & ",null," & FcDate(2, Today.AddDays(1)) & ",null,null,null)")
        Dim g As FrmGestionPrets = Gestion("PR-A")
        ' Three hours ago, passed through the displayed form as in the departure test, so it
        ' compares exactly with the stored value.
        Dim retour As Date = CDate(AfficheDate(1, Now.AddHours(-3)))
        Dim etats As New List(Of String)
        Repondre(Of FrmRetourPret)(Sub(r)
                                       r.C1FGLignes(1, 0) = True
                                       Repondre(Of FrmDialogueRes)(Sub(d) d.cmdOui.PerformClick())
                                       r._TlbFonctions_Button2.PerformClick()
                                       r.C1FGLignes.Row = 2
                                       Repondre(Of FrmRetourLignePret)(Sub(l)
                                                                           l.TxtPieces6.Text = AfficheDate(1, retour)
                                                                           l.TxtPieces7.Text = "Rendu sale"
                                                                           l.CmdVA0.PerformClick()
                                                                       End Sub)
                                       r._TlbFonctions_Button3.PerformClick()
                                       r.C1FGLignes.Row = 3
                                       Repondre(Of FrmRetourLignePret)(Sub(l)
                                                                           l.TxtPieces7.Text = "Cassé"
                                                                           Repondre(Of FrmDialogueRes)(Sub(d) d.cmdOui.PerformClick())
                                                                           l.cmdDetruire.PerformClick()
                                                                       End Sub)
                                       r._TlbFonctions_Button3.PerformClick()
                                       ' State texts of the four lines: two returned, one
                                       ' destroyed, and P24 still out.
                                       For i As Integer = 1 To 4
                                           etats.Add(r.C1FGLignes(i, 2))
                                       Next
                                       r._TlbRetours_Button1.PerformClick()
                                   End Sub)
        g.TlbPrets_Button9.PerformClick()
        Assert.Equal({LireChaine(175), LireChaine(175), LireChaine(101), LireChaine(159)}, etats)
        ' PR-A stays in state 1 while P24 is out.
        Assert.Equal(1S, LireEtatPret("PR-A"))
        Assert.Equal(retour, Lire("select dr_pr_reel from lignes_prets where num_pr='PR-A' and nl_pr=2"))
        Assert.Equal("Rendu sale", Lire("select comret from lignes_prets where num_pr='PR-A' and nl_pr=2"))
        Assert.Equal(0S, Lire("select etatsys from pieces where id_piece='P21'"))
        Assert.Equal(-1S, Lire("select etatsys from pieces where id_piece='P23'"))
        Assert.Equal(1L, Lire("select count(*) from mvts_pieces where numpr='PR-A' and typemvt=20"))

        ' Returns every remaining line with Button1 after a Yes and closes the window; reused for
        ' both loans.
        Dim toutRentrer As Action(Of FrmRetourPret) = Sub(r)
                                                          Repondre(Of FrmDialogueRes)(Sub(d) d.cmdOui.PerformClick())
                                                          r._TlbFonctions_Button1.PerformClick()
                                                          r._TlbRetours_Button1.PerformClick()
                                                      End Sub
        g.C1FGPrets.Row = Ligne(g.C1FGPrets, "PR-A", 4)
        Repondre(toutRentrer)
        g.TlbPrets_Button9.PerformClick()
        Assert.Equal(2S, LireEtatPret("PR-A"))
        Assert.Equal(0S, Lire("select etatsys from pieces where id_piece='P24'"))
        Assert.Equal(3L, Lire("select count(*) from mvts_pieces where numpr='PR-A' and typemvt=2"))

        g.C1FGPrets.Row = Ligne(g.C1FGPrets, "PR-B", 4)
        Repondre(toutRentrer)
        g.TlbPrets_Button9.PerformClick()
        ' PR-B stays in state 1 although P28 is back, because its planned line P29 never left.
        Assert.Equal(1S, LireEtatPret("PR-B"))
        Assert.Equal(0S, Lire("select etatsys from pieces where id_piece='P28'"))
        g.Close()
    End Sub

    <Fact>
    Public Sub Planning_des_prets_et_de_leurs_lignes_avec_ses_menus()
        PretEnBase("PP-A", "DUPONT", Today.AddDays(1), Today.AddDays(3), 0, "P25")
        PretEnBase("PP-B", "MARTIN", Today, Today.AddDays(5), 1, "P26", "P27")
        ' PP-C started two days ago, is still planned, and ends in 60 days.
        PretEnBase("PP-C", "DUPONT", Today.AddDays(-2), Today.AddDays(60), 0)
        Dim g As FrmGestionPrets = Gestion()
        g.TlbPrets_Button14.PerformClick()
        ' DoEvents lets the planning window opened by Button14 show before it is taken from
        ' OpenForms.
        Application.DoEvents()
        Dim p As frmPlanning = Application.OpenForms.OfType(Of frmPlanning)().Last()
        ' Rows 0 and 1 are headers, so the search starts at row 2 in column 0, and a found loan
        ' must lie past row 1.
        Dim a As Integer = p.C1FGPrets.FindRow("PP-A", 2, 0, False, True, False)
        Dim b As Integer = p.C1FGPrets.FindRow("PP-B", 2, 0, False, True, False)
        Dim c As Integer = p.C1FGPrets.FindRow("PP-C", 2, 0, False, True, False)
        Assert.True(a > 1 And b > 1 And c > 1)
        ' The header in row 1 of the last column is expected to be the day number of PP-C's end,
        ' the latest date seeded here.
        Assert.Equal(Today.AddDays(60).Day, CInt(p.C1FGPrets(1, p.C1FGPrets.Cols.Count - 1)))
        ' PP-A, which starts tomorrow, has no style in column 1, while PP-C, started but still
        ' planned, gets PersoStyle.
        Assert.Null(p.C1FGPrets.GetCellRange(a, 1, a, 1).Style)
        Assert.Equal("PersoStyle", p.C1FGPrets.GetCellRange(c, 1, c, 1).Style.Name)

        p.C1FGPrets.Row = b
        ' CmdLigne shows the lines of the selected PP-B, which has two pieces.
        p.CmdLigne.PerformClick()
        Assert.True(p.C1FGLignes.Visible)
        Assert.Equal(2, p.C1FGLignes.Rows.Count - 1)
        ClicDroit(p.C1FGLignes, 2)
        Assert.Equal("P27", vgIdPiece_Info)
        Assert.Same(vgMenuPiece, p.ContextMenuStrip)
        ' A right-click on a loan row sets the loan number, the borrower id and the full loan
        ' menu.
        ClicDroit(p.C1FGPrets, a)
        Assert.Equal("PP-A", vgPret_Info)
        Assert.Equal("DUPONT", vgIdElem_Info)
        Assert.Same(vgMenuPretComplet, p.ContextMenuStrip)

        ' Clicking ChkEtat1 drops state-1 PP-B from the planning, while planned PP-A stays.
        Protege(p.ChkEtat1, "OnClick", EventArgs.Empty)
        Assert.Equal(-1, p.C1FGPrets.FindRow("PP-B", 2, 0, False, True, False))
        Assert.True(p.C1FGPrets.FindRow("PP-A", 2, 0, False, True, False) > 1)
        p.TlbPlanning_Button1.PerformClick()
        g.Close()
    End Sub

    <Fact>
    Public Sub Impression_des_prets_coches_ou_de_la_liste()
        PretEnBase("PI-A", "DUPONT", Today, Today.AddDays(1), 0, "P45")
        PretEnBase("PI-B", "MARTIN", Today, Today.AddDays(1), 1, "P46")
        PretEnBase("PI-C", "MARTIN", Today, Today.AddDays(1), 2)
        ExecuteSQL("update emprunteurs set email='jd@localhost' where id_empr='DUPONT'")
        Dim g As FrmGestionPrets = Gestion("PI-A")
        ' PI-B is checked in column 0, while PI-A stays the current row.
        g.C1FGPrets(Ligne(g.C1FGPrets, "PI-B", 4), 0) = True
        Dim fiches As String = "", liste As String = ""
        RepondreA("FrmImpression", Sub(f)
                       ' Both models are exported from the same print window: model 0 gives the
                       ' fiches, model 1 the list.
                       fiches = Exporter(f, 0)
                       liste = Exporter(f, 1)
                       f.Close()
                   End Sub)
        g.TlbPrets_Button15.PerformClick()
        ' The fiches cover only the checked PI-B, not the current PI-A.
        Assert.Contains("PI-B", fiches)
        Assert.DoesNotContain("PI-A", fiches)
        Assert.DoesNotContain("PI-C", fiches)
        ' The list covers every visible loan, and PI-C, in state 2, is not visible.
        Assert.Contains("PI-A", liste)
        Assert.Contains("PI-B", liste)
        Assert.DoesNotContain("PI-C", liste)
        ' The mail settings follow the current loan PI-A: its number as the subject and its
        ' borrower's email as the recipient.
        Assert.Equal("PI-A", ObjImpression.StructMessagerie.SujetMessage)
        Assert.Equal("jd@localhost", ObjImpression.StructMessagerie.EnvoiaMessage)
        g.Close()
    End Sub

    <Fact>
    Public Sub Refus_de_la_gestion_des_prets()
        PretEnBase("PX-A", "DUPONT", Today, Today.AddDays(2), 0, "P40")
        PretEnBase("PX-B", "MARTIN", Today, Today.AddDays(2), 1, "P41")
        PretEnBase("PX-C", "MARTIN", Today.AddDays(-5), Today.AddDays(-1), 2, "P42")
        Dim g As FrmGestionPrets = Gestion()
        Dim messages As New List(Of String)
        Dim numero As String = ""
        ' Two refused validations on a new loan, first an empty borrower and then a return date
        ' three days back; each CmdVa0 is wrapped by MessageSuivant, and CmdVa1 leaves at the end.
        Repondre(Of FrmCreaPret)(Sub(c)
                                     numero = c.TxtMoDop0.Text
                                     c.TextDropList_Empr.Text = ""
                                     c.TextDropList_Empr.Focus()
                                     c.txtDateRetDem.Focus()
                                     c.txtDateRetDem.Text = AfficheDate(1, Today.AddDays(3))
                                     Dim lu = MessageSuivant()
                                     c.CmdVa0.PerformClick()
                                     messages.Add(lu())
                                     c.TextDropList_Empr.Text = "DUPONT"
                                     c.TextDropList_Empr.Focus()
                                     c.txtDateRetDem.Focus()
                                     c.txtDateRetDem.Text = AfficheDate(1, Today.AddDays(-3))
                                     lu = MessageSuivant()
                                     c.CmdVa0.PerformClick()
                                     messages.Add(lu())
                                     c.CmdVa1.PerformClick()
                                 End Sub)
        g.TlbPrets_Button1.PerformClick()
        ' The proposed number must never have been written.
        Assert.Equal(0L, Lire("select count(*) from prets where num_pr='" & numero & "'"))

        g.C1FGPrets.Row = Ligne(g.C1FGPrets, "PX-A", 4)
        Dim lignes As Integer
        Repondre(Of FrmCreaPret)(Sub(c)
                                     Repondre(Of FrmSortiePiecesPret)(Sub(s)
                                                                          Ajouter(s, "P40", True)
                                                                          Dim lu = MessageSuivant()
                                                                          ' P41 is out on PX-B, so adding it gives a message.
                                                                          Ajouter(s, "P41", True)
                                                                          messages.Add(lu())
                                                                          ' Two rows are expected in C1FGSorties at this
                                                                          ' point.
                                                                          lignes = s.C1FGSorties.Rows.Count - 1
                                                                          s.C1FGSorties.Row = 1
                                                                          ' Row 1's departure form, opened by
                                                                          ' __TlbFonctions_0_Button1 below, gets a departure
                                                                          ' date of tomorrow, which is refused with a message;
                                                                          ' the editing form and the departure form are then
                                                                          ' both left with CmdVa1.
                                                                          Repondre(Of FrmCreaSortiePret)(Sub(f)
                                                                                                             Repondre(Of FrmEditionAdrBS)(Sub(e)
                                                                                                                                              e.TxtLigne1.Text = AfficheDate(1, Now.AddDays(1))
                                                                                                                                              lu = MessageSuivant()
                                                                                                                                              e.CmdVa0.PerformClick()
                                                                                                                                              messages.Add(lu())
                                                                                                                                              e.CmdVa1.PerformClick()
                                                                                                                                          End Sub)
                                                                                                             f._TlbFonctions_Button1.PerformClick()
                                                                                                             f.CmdVa1.PerformClick()
                                                                                                         End Sub)
                                                                          s.__TlbFonctions_0_Button1.PerformClick()
                                                                          s._TlbLignes_Button1.PerformClick()
                                                                      End Sub)
                                     c.CmdVa0.PerformClick()
                                 End Sub)
        g.TlbPrets_Button3.PerformClick()
        Assert.Equal(2, lignes)
        ' Nothing left: no line of PX-A above state 0, and P40 still at 0.
        Assert.Equal(0L, Lire("select count(*) from lignes_prets where num_pr='PX-A' and etat>0"))
        Assert.Equal(0S, Lire("select etatsys from pieces where id_piece='P40'"))

        ' ChkEtat2 makes PX-C visible, and its deletion is refused with a message.
        Protege(g.ChkEtat2, "OnClick", EventArgs.Empty)
        g.C1FGPrets.Row = Ligne(g.C1FGPrets, "PX-C", 4)
        Dim suppression = MessageSuivant()
        g.TlbPrets_Button5.PerformClick()
        messages.Add(suppression())
        ' Messages in order: empty borrower, return date in the past, P41 already out, departure
        ' date tomorrow, and deletion of PX-C.
        Assert.Equal({LireChaine(26), LireChaine(26), LireChaine(104), LireChaine(239), LireChaine(181)}, messages)
        Assert.Equal(1L, Lire("select count(*) from prets where num_pr='PX-C'"))
        g.Close()
    End Sub

    <Fact>
    Public Sub Refus_des_mouvements_rapides()
        PretEnBase("PX-D", "MARTIN", Today, Today.AddDays(2), 1, "P43")
        Dim messages As New List(Of String)
        Dim etat As String = ""
        Repondre(Of FrmMvtsRapides)(Sub(m)
                                        m.TxtSortie0.Text = "inconnu"
                                        m.TxtSortie0.Focus()
                                        ' Focus moves from the borrower field to the code field,
                                        ' so the borrower is checked; an unknown id puts a message
                                        ' in LblMess and disables CmdVA0.
                                        m.TxtSortie2.Focus()
                                        etat = m.LblMess.Text & " " & m.CmdVA0.Enabled
                                        m.TxtSortie0.Text = "dupont"
                                        m.TxtSortie0.Focus()
                                        m.TxtSortie2.Focus()
                                        ' A known id typed in lower case is expected back in upper
                                        ' case, with CmdVA0 enabled.
                                        etat &= " " & m.TxtSortie0.Text & " " & m.CmdVA0.Enabled
                                        Dim lu = MessageSuivant()
                                        ' 00043 is P43, out on PX-D, so the scan is refused with a
                                        ' message and adds no row.
                                        Scanner(m.TxtSortie2, "00043")
                                        messages.Add(lu())
                                        etat &= " " & (m.C1FGSorties.Rows.Count - 1)
                                        m._TlbLignes_Button1.PerformClick()
                                    End Sub)
        ' cmdSorties opens the quick-movement window on the departure side; the response above
        ' runs inside this click.
        Principale.cmdSorties.PerformClick()
        Repondre(Of FrmMvtsRapides)(Sub(m)
                                        Dim lu = MessageSuivant()
                                        ' 00044 is P44, which was never lent, so the return scan
                                        ' is refused.
                                        Scanner(m.TxtRetour0, "00044")
                                        messages.Add(lu())
                                        m._TlbLignes_Button1.PerformClick()
                                    End Sub)
        Principale.cmdRetours.PerformClick()
        Assert.Equal(LireChaine(26) & " False DUPONT True 0", etat)
        Assert.Equal({LireChaine(197), LireChaine(326)}, messages)
        ' P43 must still be out after both refusals.
        Assert.Equal(1S, Lire("select etatsys from pieces where id_piece='P43'"))
    End Sub

    <Fact>
    Public Sub Mouvements_rapides_sortie_et_retours_par_codes_barres()
        Dim lu As Func(Of String) = Nothing
        Dim retourPrevu As String = ""
        Repondre(Of FrmMvtsRapides)(Sub(m)
                                        ' E0002 is the second borrower's code, accepted in place
                                        ' of the id.
                                        m.TxtSortie0.Text = "E0002"
                                        m.TxtSortie0.Focus()
                                        m.TxtSortie2.Focus()
                                        Scanner(m.TxtSortie2, "00030")
                                        lu = MessageSuivant()
                                        ' 99999 matches no piece, and its message is captured.
                                        Scanner(m.TxtSortie2, "99999")
                                        m.cmdEffacer.PerformClick()
                                        m.cmdJplus.PerformClick()
                                        ' The planned return shown after cmdJplus is kept to check
                                        ' against the loan's drprdem.
                                        retourPrevu = m.TxtDHRetourPrev.Text
                                        ' 00031 is typed without Enter, and CmdVA0 is clicked
                                        ' twice; afterwards the tables must show P31 out in the
                                        ' same loan as P30.
                                        m.TxtSortie2.Text = "00031"
                                        m.CmdVA0.PerformClick()
                                        m.CmdVA0.PerformClick()
                                        m._TlbLignes_Button1.PerformClick()
                                    End Sub)
        Principale.cmdSorties.PerformClick()
        Assert.Equal(LireChaine(106), lu())
        ' P30 appears in no other loan, so its line gives the number of the loan this window
        ' created.
        Dim numero As String = Lire("select num_pr from lignes_prets where id_piece='P30'")
        Assert.Equal("MARTIN", Lire("select id_empr from prets where num_pr='" & numero & "'"))
        Assert.Equal(1S, LireEtatPret(numero))
        Assert.Equal(CDate(retourPrevu), Lire("select drprdem from prets where num_pr='" & numero & "'"))
        Assert.Equal(2L, Lire("select count(*) from lignes_prets where num_pr='" & numero & "' and etat=1"))
        Assert.Equal(1S, Lire("select etatsys from pieces where id_piece='P31'"))

        Dim champVu As Boolean
        Repondre(Of FrmMvtsRapides)(Sub(m)
                                        champVu = m.TxtRetour0.Visible
                                        ' The return goes through TxtRetour0 and CmdVA2; the loan
                                        ' stays in state 1 while P31 is out, and P30's line
                                        ' becomes state 2.
                                        Scanner(m.TxtRetour0, "00030")
                                        m.CmdVA2.PerformClick()
                                        m._TlbLignes_Button1.PerformClick()
                                    End Sub)
        Principale.cmdRetours.PerformClick()
        Assert.True(champVu)
        Assert.Equal(1S, LireEtatPret(numero))
        Assert.Equal(0S, Lire("select etatsys from pieces where id_piece='P30'"))
        Assert.Equal(2S, Lire("select etat from lignes_prets where id_piece='P30'"))
        Dim g As FrmGestionPrets = Gestion()
        Repondre(Of FrmMvtsRapides)(Sub(m)
                                        ' The same window is opened from the loan manager's
                                        ' Button13; tab 1 is selected by hand to return P31, which
                                        ' brings the loan to state 2 with two type-2 movements.
                                        m.TabCMvt.SelectedIndex = 1
                                        m.TxtRetour0.Text = "00031"
                                        m.CmdVA2.PerformClick()
                                        m._TlbLignes_Button1.PerformClick()
                                    End Sub)
        g.TlbPrets_Button13.PerformClick()
        Assert.Equal(2S, LireEtatPret(numero))
        Assert.Equal(2L, Lire("select count(*) from mvts_pieces where numpr='" & numero & "' and typemvt=2"))
        g.Close()
    End Sub

End Class
