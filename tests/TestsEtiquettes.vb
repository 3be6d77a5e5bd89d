Imports System.Drawing.Printing
Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions

' Étiquettes code barres : modèles (Administration A5) et impression des listes de pièces et
' d'emprunteurs (FrmCBarres) sur l'imprimante PDF par défaut de la machine
Public Class TestsEtiquettes
    Implements IClassFixture(Of BaseNeuve)

    ''' <summary>
    ''' Each test instance connects once. In VB this initializer runs before the constructor body
    ''' below.
    ''' </summary>
    Private ReadOnly Principale As FrmPrincipale = Connecter()

    ' Planche A4 portrait de 3 x 8 étiquettes de 65 x 33 mm, marges 10 mm en haut et 5 mm à gauche,
    ' 3 mm entre colonnes ; identifiant, barres, texte codé, désignation, lieu, adresse de haut en bas
    Private Const Modele As String = "insert into mod_cb values('ETIQ', 1, 0, 1, 0, 8, 3, 65, 33, 10, 5, 3, 2, 15, 2, 3, 1, 4, 5, 6)"
    ''' <summary>
    ''' Points per millimetre: 72 points per inch divided by 25.4 mm per inch, about 2.835.
    ''' pdftotext gives its boxes in points.
    ''' </summary>
    Private Const MmEnPoints As Single = 72 / 25.4F

    ' Deux pièces (la première avec lieu, magasin et propriétaire), deux emprunteurs utilisables et un
    ' qui ne l'est pas ; aucun modèle
    Public Sub New()
        ' xUnit builds a new instance for every test, so this runs before each one. All models are
        ' removed each time, while INSERT IGNORE leaves the shared rows in place when an earlier
        ' test already added them.
        ExecuteSQL("delete from mod_cb")
        ExecuteSQL("insert ignore into magasins values('MAG1')")
        ExecuteSQL("insert ignore into emplacements values('MAG1', 'A1')")
        ExecuteSQL("insert ignore into proprietaires (idprop, typeprop) values('PROP1', 0)")
        ExecuteSQL("insert ignore into lieux (codelieu, idprop) values('SALLE1', 'PROP1')")
        ' Only ETQ-P1 has a place, store, location and owner, so only its label can show those
        ' lines.
        ExecuteSQL("insert ignore into pieces (id_piece, codelieu, idprop, idmag, idempl, des_piece, cbarres, etatsys) values" &
                   "('ETQ-P1', 'SALLE1', 'PROP1', 'MAG1', 'A1', 'Perceuse', '1000001', 0), ('ETQ-P2', null, null, null, null, 'Scie', '1000002', 0)")
        ' ETQ-E3 is not usable, and the borrower label test checks that it never appears.
        ExecuteSQL("insert ignore into emprunteurs (id_empr, des_elem, utilisable, int_ext, cb_empr) values" &
                   "('ETQ-E1', 'Jean Dupont', 1, 0, 'E01'), ('ETQ-E2', 'Paul Martin', 1, 0, 'E02'), ('ETQ-E3', 'Hors service', 0, 0, 'E03')")
    End Sub

    ''' <summary>
    ''' Unlike a direct Rows(0) read, an empty result gives Nothing, which lets the deletion test
    ''' assert Null.
    ''' </summary>
    Private Function Valeur(ByVal sql As String) As Object
        Dim ds As DataSet = Nothing
        OuvrirDataSet(sql, ds)
        If ds.Tables(0).Rows.Count = 0 Then Return Nothing
        Return ds.Tables(0).Rows(0).Item(0)
    End Function

    ' FrmCBarres ouvert par le bouton Étiquettes de FrmPieces (0) ou de FrmEmprunteurs (1) ; rend False
    ' quand la fenêtre ne s'est pas montrée
    Private Function OuvrirEtiquettes(ByVal nature As Integer, ByVal action As Action(Of FrmCBarres)) As Boolean
        ' An error inside the window's handler is kept rather than thrown, so the list window
        ' below is still closed before the error is rethrown wrapped with the form name.
        Dim erreur As Exception = Nothing
        Dim vue As Boolean = False
        ' Registered before the label button is clicked. vue records whether FrmCBarres was shown
        ' at all, because with no model a message appears instead.
        Repondre(Of FrmCBarres)(Sub(f)
                                    vue = True
                                    Try
                                        ' Pending window messages are processed before the action
                                        ' runs.
                                        Application.DoEvents()
                                        action(f)
                                    Catch ex As Exception
                                        erreur = ex
                                    Finally
                                        ' Closed in Finally so a failed action never leaves the
                                        ' window open.
                                        f.Close()
                                    End Try
                                End Sub)
        Dim liste As Form
        If nature = 0 Then
            Principale.TSBArticles.PerformClick()
            Dim fp As FrmPieces = Application.OpenForms.OfType(Of FrmPieces)().Last()
            ' Item 10 of the pieces toolbar and item 6 of the borrowers toolbar are the label
            ' buttons. The newest open instance of each list is used.
            fp.TlbPieces.Items(10).PerformClick()
            liste = fp
        Else
            Principale.TSBEmpr.PerformClick()
            Dim fe As FrmEmprunteurs = Application.OpenForms.OfType(Of FrmEmprunteurs)().Last()
            fe.TlbMenuElements.Items(6).PerformClick()
            liste = fe
        End If
        liste.Close()
        If erreur IsNot Nothing Then Throw New Exception("FrmCBarres", erreur)
        Return vue
    End Function

    Private Sub Imprimer(ByVal f As FrmCBarres, ByVal vides As String)
        ' The print options form is answered before item 2 opens it. vides goes into TxtVNum, and
        ' the tests always pass "0".
        Repondre(Of FrmCBImprime)(Sub(i)
                                      i.TxtVNum.Text = vides
                                      i.cmdVA.PerformClick()
                                  End Sub)
        f.TlbPieces.Items(2).PerformClick()
    End Sub

    ' Mots de la page avec leur cadre en points depuis le coin haut gauche
    Private Function Mots(ByVal pdf As String) As List(Of KeyValuePair(Of String, RectangleF))
        Dim liste As New List(Of KeyValuePair(Of String, RectangleF))
        ' pdftotext -bbox writes each word with xMin, yMin, xMax and yMax in points, with y
        ' measured from the top of the page. The regex takes the four numbers and the word up to
        ' the next tag.
        For Each m As Match In Regex.Matches(Executer("pdftotext", "-bbox """ & pdf & """ -"), "xMin=""([\d.]+)"" yMin=""([\d.]+)"" xMax=""([\d.]+)"" yMax=""([\d.]+)"">([^<]*)<")
            ' The numbers are parsed with the invariant culture so the decimal point is read
            ' correctly under a French culture.
            Dim v() As Single = Enumerable.Range(1, 4).Select(Function(i) Single.Parse(m.Groups(i).Value, Globalization.CultureInfo.InvariantCulture)).ToArray()
            liste.Add(New KeyValuePair(Of String, RectangleF)(m.Groups(5).Value, RectangleF.FromLTRB(v(0), v(1), v(2), v(3))))
        Next
        Return liste
    End Function

    ' Nombre de passages clair / sombre sur la ligne y (points) de la page, entre x1 et x2
    Private Function Barres(ByVal pdf As String, ByVal y As Single, ByVal x1 As Single, ByVal x2 As Single) As Integer
        Dim png As String = Path.Combine(Path.GetTempPath(), "etiquettes8")
        ' At 288 dpi one point is 4 pixels (288 / 72), so every coordinate is multiplied by 4. A
        ' one-pixel-high grey strip from x1 to x2 is rendered into a single PGM file; for example,
        ' x1 = 5 mm ≈ 14.17 pt gives x = 57.
        Executer("pdftoppm", String.Format(Globalization.CultureInfo.InvariantCulture, "-gray -r 288 -singlefile -x {0} -y {1} -W {2} -H 1 ""{3}"" {4}", CInt(x1 * 4), CInt(y * 4), CInt((x2 - x1) * 4), pdf, png))
        Dim octets() As Byte = File.ReadAllBytes(png & ".pgm")
        Dim debut As Integer = 0, lignes As Integer = 0
        ' The binary PGM header is three lines, each ended by byte 10, and debut stops on the
        ' first pixel byte.
        While lignes < 3 ' en-tête P5, largeur hauteur, maximum
            If octets(debut) = 10 Then lignes += 1
            debut += 1
        End While
        Dim passages As Integer = 0
        ' A pixel below 128 counts as dark. Each change from light to dark or back counts once, so
        ' pixels 255, 0, 0, 255 give 2. The loop starts one byte after debut so each pixel has a
        ' previous one to compare with.
        For i As Integer = debut + 1 To octets.Length - 1
            If (octets(i) < 128) <> (octets(i - 1) < 128) Then passages += 1
        Next
        Return passages
    End Function

    ' Cadre de la ligne de texte du mot donné, dans la colonne d'étiquettes col (0 = la première)
    Private Function Ligne(ByVal mots As List(Of KeyValuePair(Of String, RectangleF)), ByVal mot As String, ByVal col As Integer) As RectangleF
        ' Column col starts at 5 mm plus 68 mm per column (a 65 mm label plus a 3 mm gap). Column
        ' 1 therefore starts at 73 mm, about 206.9 pt.
        Dim gauche As Single = (5 + col * 68) * MmEnPoints
        ' Keeps the words lying wholly inside the column, with 3 pt of tolerance on each side. The
        ' query is deferred and is re-evaluated each time it is used.
        Dim dansCol = mots.Select(Function(w) w.Value).Where(Function(r) r.Left >= gauche - 3 And r.Right <= gauche + 65 * MmEnPoints + 3)
        ' First throws when the word is not in that column, so the test fails at this point.
        Dim cadre As RectangleF = mots.First(Function(w) w.Key = mot And dansCol.Contains(w.Value)).Value
        ' Every word in the column whose top is within 0.5 pt of the found word is merged, giving
        ' the frame of the whole text line.
        Return dansCol.Where(Function(r) Math.Abs(r.Top - cadre.Top) < 0.5).Aggregate(cadre, Function(a, r) RectangleF.Union(a, r))
    End Function

    ' Ligne centrée dans l'étiquette de la colonne col de la première rangée, sans en déborder
    Private Sub DansEtiquette(ByVal mot As RectangleF, ByVal col As Integer)
        Dim gauche As Single = (5 + col * 68) * MmEnPoints
        ' The line's centre must be within 3 pt of the label centre, 32.5 mm into the column, and
        ' both of its ends must lie inside the 65 mm width.
        Assert.InRange((mot.Left + mot.Right) / 2, gauche + 32.5F * MmEnPoints - 3, gauche + 32.5F * MmEnPoints + 3)
        Assert.InRange(mot.Left, gauche, gauche + 65 * MmEnPoints)
        Assert.InRange(mot.Right, gauche, gauche + 65 * MmEnPoints)
        ' The first row of labels runs from the 10 mm top margin to 43 mm (10 + 33), with 2 pt of
        ' tolerance beyond.
        Assert.InRange(mot.Top, 10 * MmEnPoints - 2, 43 * MmEnPoints)
        Assert.InRange(mot.Bottom, 10 * MmEnPoints, 43 * MmEnPoints + 2)
    End Sub

    <Fact>
    Public Sub Modele_cree_modifie_apercu_et_supprime()
        Dim libelles As String = Nothing, apresCreation As String = Nothing, apresModif As Decimal, restants As Integer = -1
        Dim etiquette As ctlCB_Dranotra.Etiquette, titrePlanche As String = Nothing
        ' FrmModCB is opened from the main form under "A5". Everything runs inside its handler,
        ' and the results are kept in locals for the asserts that follow.
        Lancer(Of FrmModCB)(Principale, "A5", Sub(f)
                          libelles = f.LblCB3.Text & "|" & f.LblCB8.Text & "|" & f.LblCB11.Text
                          f.TlbCB_Button1.PerformClick()
                          ' The code typed as "etiq" is stored as ETIQ. As the stored row shows,
                          ' TxtCB6 is the label height (33, later 30) and TxtCB7 its width (65).
                          f.TxtCB0.Text = "etiq"
                          f.TxtCB1.Text = "1"
                          f.CboPapier.SelectedIndex = 1
                          f.RdbOrient0.Checked = True
                          f.TxtCB2.Text = "8" : f.TxtCB3.Text = "3"
                          f.TxtCB4.Text = "10" : f.TxtCB5.Text = "5"
                          f.TxtCB6.Text = "33" : f.TxtCB7.Text = "65"
                          f.TxtCB8.Text = "2" : f.TxtCB9.Text = "3"
                          f.TxtCB10.Text = "15"
                          f.RdbCodif0.Checked = True
                          ' Three elements are shown at positions 2, 3 and 1, stored as v_barres
                          ' 2, v_cbarres 3 and v_id 1. The unchecked one, v_des, stays 0.
                          f.ChkVoir0.Checked = True : f.TxtPosition0.Text = "2"
                          f.ChkVoir1.Checked = True : f.TxtPosition1.Text = "3"
                          f.ChkVoir2.Checked = True : f.TxtPosition2.Text = "1"
                          f.CmdVA0.PerformClick()
                          apresCreation = CStr(Valeur("select concat_ws('|', id_modcb, codif, t_pap, o_pap, nblignes, nbcol, larg_etiq, ht_etiq, marge_sup, marge_gau, esp_hz, esp_vert, ht_barres, v_barres, v_cbarres, v_id, v_des) from mod_cb"))

                          ' Button2 modifies the selected model, and only the height changes, to
                          ' 30.
                          f.TlbCB_Button2.PerformClick()
                          f.TxtCB6.Text = "30"
                          f.CmdVA0.PerformClick()
                          apresModif = CDec(Valeur("select ht_etiq from mod_cb where id_modcb='ETIQ'"))

                          ' Both preview answers are registered before Button4 opens them. The bar
                          ' preview's label and the sheet preview's title are captured.
                          Repondre(Of FrmModeleCBAperCodeBarres)(Sub(a)
                                                                     etiquette = a.CtlCB.EtiquetteImpr
                                                                     a.Close()
                                                                 End Sub)
                          Repondre(Of FrmModeleCBAperPap)(Sub(p)
                                                              titrePlanche = p.Text
                                                              p.Close()
                                                          End Sub)
                          f.TlbCB_Button4.PerformClick()

                          ' After a Yes, Button3 deletes the model, leaving both the list and the
                          ' table empty.
                          Repondre(Of FrmDialogueRes)(Sub(d) d.cmdOui.PerformClick())
                          f.TlbCB_Button3.PerformClick()
                          restants = f.LstvCB.Items.Count
                      End Sub)
        Assert.Equal("Nombre de lignes|Largeur de l'étiquette|Hauteur des barres", libelles)
        Assert.Equal("ETIQ|0|1|0|8|3|65.00|33.00|10.00|5.00|3.00|2.00|15.00|2|3|1|0", apresCreation)
        Assert.Equal(30D, apresModif)
        ' Aperçu : identifiant en haut, barres, texte codé dessous ; la planche tient sur le papier
        Assert.Equal(LireChaine(28), etiquette.TexteHaut)
        Assert.Equal("Dranotra", etiquette.TexteBas)
        Assert.True(etiquette.RectangleTH.Bottom <= etiquette.RectangleImage.Top And etiquette.RectangleImage.Bottom <= etiquette.RectangleTB.Top)
        ' A 15 mm bar height times 3.937 is 59.055, which CInt rounds to 59.
        Assert.Equal(CInt(15 * 3.937), etiquette.RectangleImage.Height)
        Assert.Equal("ETIQ", titrePlanche)
        Assert.Equal(0, restants)
        Assert.Null(Valeur("select id_modcb from mod_cb"))
    End Sub

    <Fact>
    Public Sub Modele_refuse_une_saisie_non_numerique_ou_un_code_existant()
        ' The existing ETIQ model lets the last step try a duplicate code.
        ExecuteSQL(Modele)
        Dim messages As New List(Of String)
        Lancer(Of FrmModCB)(Principale, "A5", Sub(f)
                          f.TlbCB_Button1.PerformClick()
                          f.TxtCB0.Text = "AUTRE"
                          ' A non-numeric line count, then 40000 (above Short's maximum of 32767),
                          ' then an empty and an out-of-range position are tried. All four get the
                          ' same message.
                          f.TxtCB2.Text = "huit"
                          Dim lu = MessageSuivant()
                          f.CmdVA0.PerformClick()
                          messages.Add(lu())
                          ' Hors des bornes d'un entier court
                          f.TxtCB2.Text = "40000"
                          lu = MessageSuivant()
                          f.CmdVA0.PerformClick()
                          messages.Add(lu())
                          f.TxtCB2.Text = "8"
                          For Each position In {"", "99999"}
                              f.ChkVoir3.Checked = True : f.TxtPosition3.Text = position
                              lu = MessageSuivant()
                              f.CmdVA0.PerformClick()
                              messages.Add(lu())
                          Next
                          f.ChkVoir3.Checked = False
                          ' "etiq" matches the existing ETIQ once upper-cased, so it is refused
                          ' with another message.
                          f.TxtCB0.Text = "etiq"
                          lu = MessageSuivant()
                          f.CmdVA0.PerformClick()
                          messages.Add(lu())
                      End Sub)
        Assert.Equal(Enumerable.Repeat(LireChaine(193), 4), messages.Take(4))
        Assert.StartsWith(LireChaine(375), messages(4))
        ' Nothing was stored: there is still one model, with its original height of 33.
        Assert.Equal(1L, Valeur("select count(*) from mod_cb"))
        Assert.Equal(33D, CDec(Valeur("select ht_etiq from mod_cb")))
    End Sub

    <Fact>
    Public Sub Etiquettes_des_pieces_imprimees_aux_positions_du_modele()
        ExecuteSQL(Modele)
        Dim lignes As String = Nothing, apercu As ctlCB_Dranotra.Etiquette
        Dim avant() As String = PdfsPresents()
        Assert.True(OuvrirEtiquettes(0, Sub(f)
                                            ' Column 3 holds the number of copies, which is 1 for
                                            ' each piece on opening.
                                            lignes = String.Join("|", Enumerable.Range(1, f.C1FGPieces.Rows.Count - 1).Select(Function(r) f.C1FGPieces.Item(r, 0) & " " & f.C1FGPieces.Item(r, 3)))
                                            Repondre(Of FrmCBAperPap)(Sub(p) p.Close())
                                            Repondre(Of FrmCBAperCodeBarres)(Sub(a)
                                                                                 apercu = a.ctlCB.EtiquetteImpr
                                                                                 a.Close()
                                                                             End Sub)
                                            ' Item 0 opens the sheet preview and the barcode
                                            ' preview, both answered above, and printing follows
                                            ' with "0".
                                            f.TlbPieces.Items(0).PerformClick()
                                            Imprimer(f, "0")
                                        End Sub))
        Assert.Equal("ETQ-P1 1|ETQ-P2 1", lignes)
        Assert.Equal(LireChaine(28), apercu.TexteHaut)
        ' For pieces the bottom text has four CRLF-separated lines, against a single string for
        ' borrowers.
        Assert.Equal("Dranotra" & vbCrLf & LireChaine(29) & vbCrLf & LireChaine(35) & vbCrLf & LireChaine(100), apercu.TexteBas)

        Dim pdf As String = PdfImprime(avant, "ETQ-P1")
        Dim m = Mots(pdf)
        ' ETQ-P1 sits on the first label and ETQ-P2 on the second, with their tops within 1 pt, so
        ' both are in the same row.
        Dim p1 = Ligne(m, "ETQ-P1", 0), p2 = Ligne(m, "ETQ-P2", 1)
        Dim code = Ligne(m, "Dranotra", 0), designation = Ligne(m, "démonstration", 0)
        Dim lieu = Ligne(m, "SALLE1", 0), adresse = Ligne(m, "MAG1", 0)
        ' Chaque étiquette dans sa colonne, les textes de haut en bas dans l'ordre du modèle, les
        ' barres entre l'identifiant et le texte codé, rien entre les deux étiquettes
        For Each r In {p1, code, designation, lieu, adresse}
            DansEtiquette(r, 0)
        Next
        DansEtiquette(p2, 1)
        DansEtiquette(Ligne(m, "démonstration", 1), 1)
        Assert.Equal(p1.Top, p2.Top, 1)
        ' The gap between the identifier and the coded text must exceed the 15 mm bar height, and
        ' the remaining lines follow in the model's order.
        Assert.True(p1.Bottom < code.Top - 15 * MmEnPoints And code.Bottom <= designation.Top And designation.Bottom <= lieu.Top And lieu.Bottom <= adresse.Top)
        ' The scan line sits midway between the identifier and the coded text, where the bars are
        ' drawn.
        Dim yBarres As Single = (p1.Bottom + code.Top) / 2
        ' From 5 to 70 mm covers the first label and from 73 to 138 mm the second. A barcode must
        ' give between 40 and 200 light/dark changes, while the 2 mm strip between the labels
        ' gives none.
        Assert.InRange(Barres(pdf, yBarres, 5 * MmEnPoints, 70 * MmEnPoints), 40, 200)
        Assert.InRange(Barres(pdf, yBarres, 73 * MmEnPoints, 138 * MmEnPoints), 40, 200)
        Assert.Equal(0, Barres(pdf, yBarres, 70.5F * MmEnPoints, 72.5F * MmEnPoints))
        ' One copy each, so the identifier appears only once.
        Assert.Single(m.Where(Function(w) w.Key = "ETQ-P1"))
    End Sub

    <Fact>
    Public Sub Etiquettes_des_emprunteurs_imprimees_aux_positions_du_modele()
        ExecuteSQL(Modele)
        Dim lignes As String = Nothing, apercu As ctlCB_Dranotra.Etiquette, menu As ContextMenuStrip = Nothing
        Dim avant() As String = PdfsPresents()
        Assert.True(OuvrirEtiquettes(1, Sub(f)
                                            ' The borrower grid lists ETQ-E1 and ETQ-E2 only,
                                            ' since ETQ-E3 is not usable.
                                            lignes = String.Join("|", Enumerable.Range(1, f.C1FGPieces.Rows.Count - 1).Select(Function(r) f.C1FGPieces.Item(r, 0) & " " & f.C1FGPieces.Item(r, 3)))
                                            ' Clic droit sur un emprunteur : le menu des emprunteurs, pas celui des pièces
                                            f.C1FGPieces.Row = 2
                                            ' Row is set to 2 before the right-click at (5, 5), so
                                            ' the selected borrower ETQ-E2 ends up in
                                            ' vgIdElem_Info.
                                            Protege(f.C1FGPieces, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
                                            menu = f.ContextMenuStrip
                                            Repondre(Of FrmCBAperPap)(Sub(p) p.Close())
                                            Repondre(Of FrmCBAperCodeBarres)(Sub(a)
                                                                                 apercu = a.ctlCB.EtiquetteImpr
                                                                                 a.Close()
                                                                             End Sub)
                                            f.TlbPieces.Items(0).PerformClick()
                                            Imprimer(f, "0")
                                        End Sub))
        Assert.Equal("ETQ-E1 1|ETQ-E2 1", lignes)
        Assert.Same(Principale.MnuElements, menu)
        Assert.Equal("ETQ-E2", vgIdElem_Info)
        Assert.Equal(LireChaine(28), apercu.TexteHaut)
        Assert.Equal(LireChaine(29), apercu.TexteBas)

        Dim pdf As String = PdfImprime(avant, "ETQ-E1")
        Dim m = Mots(pdf)
        Dim e1 = Ligne(m, "ETQ-E1", 0), e2 = Ligne(m, "ETQ-E2", 1)
        Dim designation = Ligne(m, "démonstration", 0)
        DansEtiquette(e1, 0)
        DansEtiquette(e2, 1)
        DansEtiquette(designation, 0)
        DansEtiquette(Ligne(m, "démonstration", 1), 1)
        ' The coded text and the designation fall on the same line, so both lookups give the same
        ' frame.
        Assert.Equal(Ligne(m, "Dranotra", 0), designation)
        ' Identifiant, barres puis désignation, quelle que soit la disposition du modèle
        Assert.True(e1.Bottom < designation.Top - 15 * MmEnPoints)
        Dim yBarres As Single = (e1.Bottom + designation.Top) / 2
        Assert.InRange(Barres(pdf, yBarres, 5 * MmEnPoints, 70 * MmEnPoints), 40, 200)
        Assert.InRange(Barres(pdf, yBarres, 73 * MmEnPoints, 138 * MmEnPoints), 40, 200)
        ' The unusable borrower does not appear on the printed page.
        Assert.Empty(m.Where(Function(w) w.Key = "ETQ-E3"))
    End Sub

    ' Imprimante est partagé : chaque ouverture de FrmCBarres y laissait son gestionnaire PrintPage
    <Fact>
    Public Sub Reouvertures_ne_laissent_aucun_gestionnaire_sur_l_imprimante()
        ExecuteSQL(Modele)
        Dim pendant As Integer = -1
        Dim compter As Func(Of Integer) = Function()
                                              ' PrintDocument keeps its PrintPage delegate in a
                                              ' private field. The field is found by its type
                                              ' through reflection and the handlers in its
                                              ' invocation list are counted, giving 0 when none is
                                              ' attached.
                                              Dim champ As FieldInfo = GetType(PrintDocument).GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).First(Function(c) c.FieldType Is GetType(PrintPageEventHandler))
                                              Dim d As [Delegate] = CType(champ.GetValue(Imprimante), [Delegate])
                                              Return If(d Is Nothing, 0, d.GetInvocationList().Length)
                                          End Function
        Dim ancien As PrintController = Imprimante.PrintController
        ' A PreviewPrintController renders pages in memory, so printing through the shared
        ' Imprimante reaches no printer. The old controller is restored in Finally.
        Imprimante.PrintController = New PreviewPrintController()
        ' The counter is itself one of the handlers, so a count of 2 during the third opening's
        ' print means exactly one handler from FrmCBarres.
        Dim compteur As PrintPageEventHandler = Sub(s, e) pendant = compter()
        AddHandler Imprimante.PrintPage, compteur
        Try
            ' Two openings are closed without printing, then one prints. Handlers left behind by
            ' the first two would push the count above 2.
            OuvrirEtiquettes(0, Sub(f) f.Close())
            OuvrirEtiquettes(1, Sub(f) f.Close())
            OuvrirEtiquettes(0, Sub(f) Imprimer(f, "0"))
        Finally
            RemoveHandler Imprimante.PrintPage, compteur
            Imprimante.PrintController = ancien
        End Try
        Assert.Equal(2, pendant)
        ' Once the counter is removed and the windows are closed, no handler remains.
        Assert.Equal(0, compter())
    End Sub

    <Fact>
    Public Sub Sans_modele_la_liste_ne_s_ouvre_pas()
        ' The constructor removed every model, so the label button only shows a message and no
        ' label window opens.
        Dim lu = MessageSuivant()
        Principale.TSBArticles.PerformClick()
        Dim fp As FrmPieces = Application.OpenForms.OfType(Of FrmPieces)().Last()
        fp.TlbPieces.Items(10).PerformClick()
        fp.Close()
        Assert.Equal(LireChaine(351), lu())
    End Sub

    <Fact>
    Public Sub Lignes_ajoutee_modifiee_et_retiree()
        ExecuteSQL(Modele)
        Dim ajoutee As String = Nothing, refusee As String = Nothing, acceptee As String = Nothing, copies As String = Nothing, restantes As String = Nothing
        Dim message As String = Nothing, horsBornes As String = Nothing
        OuvrirEtiquettes(0, Sub(f)
                                Dim g = f.C1FGPieces
                                ' Reads the eight columns of a row, joined with "|".
                                Dim ligne As Func(Of Integer, String) = Function(r) String.Join("|", Enumerable.Range(0, 8).Select(Function(c) CStr(g.Item(r, c))))
                                ' Ajout d'une ligne saisie : toutes ses colonnes, propriétaire compris
                                Repondre(Of FrmEditionLigne)(Sub(e)
                                                                 e.TxtTaches26.Text = "ETQ-P1" : e.TxtTaches27.Text = "1000001" : e.TxtTaches28.Text = "Perceuse"
                                                                 e.TxtTaches29.Text = "2" : e.TxtTaches30.Text = "MAG1" : e.TxtTaches31.Text = "A1"
                                                                 e.TxtTaches32.Text = "SALLE1" : e.TxtTaches33.Text = "PROP1"
                                                                 e.CmdVA0.PerformClick()
                                                             End Sub)
                                ' Item 0 adds the entered line as row 3, after the two pieces
                                ' loaded on opening.
                                f.TlbFonctions.Items(0).PerformClick()
                                ajoutee = ligne(3)
                                ' Code barres d'une autre pièce refusé : la grille garde l'ancien
                                g.Row = 2
                                ' Row 2 is ETQ-P2. The edit form, the refusal message and a No
                                ' answer are all set up before item 2 opens the edit, and the grid
                                ' keeps its old barcode.
                                Repondre(Of FrmEditionLigne)(Sub(e)
                                                                 e.TxtTaches27.Text = "1000001"
                                                                 e.CmdVA0.PerformClick()
                                                             End Sub)
                                Dim lu = MessageSuivant()
                                Repondre(Of FrmDialogueRes)(Sub(d) d.cmdNon.PerformClick())
                                f.TlbFonctions.Items(2).PerformClick()
                                message = lu()
                                refusee = ligne(2)
                                ' Nouveau code accepté, copies reportées sur toutes les lignes, après un nombre de copies
                                ' hors des bornes d'un entier court refusé
                                Repondre(Of FrmEditionLigne)(Sub(e)
                                                                 e.TxtTaches27.Text = "2000002"
                                                                 ' 40000 copies is outside Short's range and is
                                                                 ' refused; 3 is then accepted in the same form.
                                                                 e.TxtTaches29.Text = "40000"
                                                                 Dim refus = MessageSuivant()
                                                                 e.CmdVA0.PerformClick()
                                                                 horsBornes = refus()
                                                                 e.TxtTaches29.Text = "3"
                                                                 e.CmdVA0.PerformClick()
                                                             End Sub)
                                ' With Yes the new barcode is saved to the pieces table and the
                                ' copy count is applied to every row, giving 3|3|3.
                                Repondre(Of FrmDialogueRes)(Sub(d) d.cmdOui.PerformClick())
                                f.TlbFonctions.Items(2).PerformClick()
                                acceptee = ligne(2)
                                copies = String.Join("|", Enumerable.Range(1, g.Rows.Count - 1).Select(Function(r) CStr(g.Item(r, 3))))
                                g.Row = 1
                                ' Removing row 1, the ETQ-P1 loaded from the database, leaves
                                ' ETQ-P2 and the added ETQ-P1 line.
                                f.TlbFonctions.Items(4).PerformClick()
                                restantes = String.Join("|", Enumerable.Range(1, g.Rows.Count - 1).Select(Function(r) CStr(g.Item(r, 0))))
                                ' La grille vidée, l'impression n'a rien à lire ni à imprimer.
                                While g.Rows.Count > 1
                                    ' Rows are removed from the top until only the header is left.
                                    ' Printing then runs on an empty grid, and any error it raises
                                    ' is rethrown by OuvrirEtiquettes.
                                    g.Row = 1
                                    f.TlbFonctions.Items(4).PerformClick()
                                End While
                                Imprimer(f, "0")
                            End Sub)
        Assert.Equal("ETQ-P1|1000001|Perceuse|2|MAG1|A1|SALLE1|PROP1", ajoutee)
        Assert.Equal(LireChaine(289), message)
        Assert.Equal("ETQ-P2|1000002|Scie|1||||", refusee)
        Assert.Equal(LireChaine(26), horsBornes)
        Assert.Equal("ETQ-P2|2000002|Scie|3||||", acceptee)
        ' The accepted barcode reaches the database.
        Assert.Equal("2000002", Valeur("select cbarres from pieces where id_piece='ETQ-P2'"))
        Assert.Equal("3|3|3", copies)
        Assert.Equal("ETQ-P2|ETQ-P1", restantes)
    End Sub

End Class
