Imports System.IO
Imports System.Reflection

' Administration : chaque entrée de FrmAdministration ouverte par le bouton de la barre d'outils
' et un double-clic, comme un utilisateur la lance
Public Class TestsAdministration
    Implements IClassFixture(Of BaseNeuve)

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so every test logs in again and gets
    ''' its own main window. The BaseNeuve fixture resets the database only once for the whole
    ''' class, so rows written by one test stay visible to the tests that run after it.
    ''' </summary>
    Private ReadOnly Principale As FrmPrincipale = Connecter()

    ''' <summary>
    ''' Returns the first column of the first row, or Nothing when there is no row. Aggregates
    ''' without GROUP BY always return one row, so an empty result from them comes back as
    ''' DBNull.Value, not Nothing. Callers compare against the raw provider type, such as Long for
    ''' count(*) or Date for a date column.
    ''' </summary>
    Private Function Valeur(ByVal sql As String) As Object
        Dim ds As DataSet = Nothing
        OuvrirDataSet(sql, ds)
        If ds.Tables(0).Rows.Count = 0 Then Return Nothing
        Return ds.Tables(0).Rows(0).Item(0)
    End Function

    ' Clic de l'utilisateur sur une ligne de liste : elle prend le focus puis la sélection.
    Private Sub Choisir(ByVal lv As ListView, ByVal texte As String)
        ' First throws when no item has this text, so the test stops here instead of acting on the
        ' wrong row.
        Dim item As ListViewItem = lv.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = texte)
        ' Setting both Focused and Selected means code that reads either FocusedItem or
        ' SelectedItems sees this row.
        item.Focused = True
        item.Selected = True
    End Sub

    <Fact>
    Public Sub A0_base_de_donnees_reecrit_Dranotra_ini()
        ' The ini file sits beside the test binaries, which is the folder Connecter makes current
        ' before the application starts.
        Dim ini As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Dranotra.ini")
        Dim ancien As String = File.ReadAllText(ini)
        ' These globals, the database type and the ini text are saved before the form can change
        ' them. The Finally block restores them so later tests keep reaching the test database.
        Dim globales() As String = {vgNomBdD, vgNomServeur, vgUserBdD, vgPasswBdD}
        Dim typeBase As Short = TypeBaseDeDonnees
        Dim serveurVu As String = Nothing, cheminGarde As String = Nothing
        Try
            ' The server field is read before anything is typed, to check that the form opens
            ' showing the current value.
            Lancer(Of FrmAdminBDD)(Principale, "A0", Sub(f)
                                             serveurVu = f.TxtBdd1.Text
                                             f._TlbDElem_Button1.PerformClick()
                                             f.TxtBdd0.Text = "dranotra2"
                                             f.TxtBdd1.Text = "localhost:3399"
                                             f.TxtBdd2.Text = "gestion"
                                             f.TxtBdd3.Text = "secret"
                                             f.CmdVA0.PerformClick()
                                         End Sub)
            ' The form displayed the server that was in effect before validation.
            Assert.Equal(globales(1), serveurVu)
            ' Validation updates the four connection globals at once, with no restart needed.
            Assert.Equal({"dranotra2", "localhost:3399", "gestion", "secret"}, {vgNomBdD, vgNomServeur, vgUserBdD, vgPasswBdD})
            ' Before rewriting the ini, validation saves its previous content as Dranotra.old.
            Assert.Equal(ancien, File.ReadAllText(Path.ChangeExtension(ini, ".old")))
            ' Le prochain démarrage lit les valeurs saisies.
            vgNomServeur = "" : vgUserBdD = ""
            ' Opening a new main window reads the ini again. The two globals were cleared just
            ' before, so matching values here can only have come from the file.
            Dim suivante As New FrmPrincipale
            suivante.Show()
            suivante.Close()
            Assert.Equal({"dranotra2", "localhost:3399", "gestion", "secret"}, {vgNomBdD, vgNomServeur, vgUserBdD, vgPasswBdD})
            ' The rewritten ini has the database type line directly followed by the name line,
            ' with CRLF line endings.
            Assert.Contains("TYPEBDD = 2" & vbCrLf & "NOMBDD = dranotra2" & vbCrLf, File.ReadAllText(ini))
            ' Une base fichier (type 0) se choisit par le bouton de parcours ; l'annuler garde le chemin.
            TypeBaseDeDonnees = 0
            Lancer(Of FrmAdminBDD)(Principale, "A0", Sub(f)
                                             f._TlbDElem_Button1.PerformClick()
                                             ' The responder is registered before CmdBdd is
                                             ' clicked. That click blocks while the modal file
                                             ' dialog is open, and the timer closes the dialog for
                                             ' it.
                                             RepondreA("DialogForm", Sub(d) d.Close())
                                             f.CmdBdd.PerformClick()
                                             cheminGarde = f.TxtBdd0.Text
                                         End Sub)
            ' Cancelling the dialog left the name typed earlier in place.
            Assert.Equal("dranotra2", cheminGarde)
        Finally
            TypeBaseDeDonnees = typeBase
            ' Writing the saved text back and deleting the .old file means the backup comparison
            ' starts fresh on the next run.
            File.WriteAllText(ini, ancien)
            File.Delete(Path.ChangeExtension(ini, ".old"))
            vgNomBdD = globales(0) : vgNomServeur = globales(1) : vgUserBdD = globales(2) : vgPasswBdD = globales(3)
        End Try
    End Sub

    <Fact>
    Public Sub A1_purge_des_mouvements_et_prets_clos_puis_date_anterieure_refusee()
        ' Worked case for a purge date of 01/01/2023. PR1 has etat 2 and is dated 2020, so it
        ' goes. PR2 has etat 2 but is dated 2024, so it stays. PR3 shares PR1's dates but has etat
        ' 1, so it stays.
        ExecuteSQL("insert into pieces (id_piece, etatsys) values('P1', 0)")
        ExecuteSQL("insert into emprunteurs (id_empr, utilisable, int_ext) values('E1', 1, 0)")
        ExecuteSQL("insert into prets (num_pr, id_empr, dcrea_pr, ddprdem, drprdem, etat) values('PR1', 'E1', '2020-01-10', '2020-01-10', '2020-01-20', 2), ('PR2', 'E1', '2024-06-01', '2024-06-01', '2024-06-10', 2), ('PR3', 'E1', '2020-01-10', '2020-01-10', '2020-01-20', 1)")
        ExecuteSQL("insert into lignes_prets (num_pr, nl_pr, id_piece, etat, dd_pr_dem, dr_pr_dem) values('PR1', 1, 'P1', 2, '2020-01-10', '2020-01-20')")
        ' Of the two movements, only the 2020 one falls before the purge date.
        ExecuteSQL("insert into mvts_pieces (id_piece, date_ev, typemvt) values('P1', '2020-01-10', 1), ('P1', '2024-06-01', 1)")
        Dim lu As Func(Of String) = Nothing
        Lancer(Of FrmPurge)(Principale, "A1", Sub(f)
                                      f.TxtBdd0.Text = "01/01/2023"
                                      ' Both responders are armed before CmdVA0 is clicked,
                                      ' because the click shows the confirmation box and then the
                                      ' result box modally. Each timer answers once.
                                      Repondre(Of FrmDialogueRes)(Sub(d) d.cmdOui.PerformClick())
                                      lu = MessageSuivant()
                                      f.CmdVA0.PerformClick()
                                  End Sub)
        ' The text shown after the purge is compared with string 185 from LireChaine.
        Assert.Equal(LireChaine(185), lu())
        ' PR1 is removed along with its single loan line, so no lines remain. The movement dated
        ' 2024-06-01 is the only one left.
        Assert.Equal("PR2,PR3", Valeur("select group_concat(num_pr order by num_pr) from prets"))
        Assert.Equal(0L, Valeur("select count(*) from lignes_prets"))
        Assert.Equal(New Date(2024, 6, 1), Valeur("select max(date_ev) from mvts_pieces"))
        Assert.Equal(1L, Valeur("select count(*) from mvts_pieces"))
        ' La fenêtre montre la dernière purge ; une date antérieure est refusée sans question, une
        ' date postérieure est demandée puis purgée.
        Dim dateVue As String = Nothing
        Dim demandes As New List(Of String)
        Lancer(Of FrmPurge)(Principale, "A1", Sub(f)
                                      ' Read before any edit, so it shows the date of the previous
                                      ' purge.
                                      dateVue = f.TxtBdd0.Text
                                      Repondre(Of FrmDialogueRes)(Sub(d)
                                                                      ' Records the field's value at the moment the
                                                                      ' question is asked. A single entry proves the 2022
                                                                      ' date raised no question.
                                                                      demandes.Add(f.TxtBdd0.Text)
                                                                      d.cmdOui.PerformClick()
                                                                  End Sub)
                                      f.TxtBdd0.Text = "01/06/2022"
                                      f.CmdVA0.PerformClick()
                                      f.TxtBdd0.Text = "01/01/2025"
                                      lu = MessageSuivant()
                                      f.CmdVA0.PerformClick()
                                  End Sub)
        Assert.Equal("01/01/2023", dateVue)
        Assert.Equal({"01/01/2025"}, demandes)
        ' configuration.drpret stores the date of the last purge.
        Assert.Equal(New Date(2025, 1, 1), Valeur("select drpret from configuration"))
        ' The remaining 2024-06-01 movement is earlier than 01/01/2025, so it is purged too.
        Assert.Equal(0L, Valeur("select count(*) from mvts_pieces"))
    End Sub

    <Fact>
    Public Sub A2_messagerie_par_chacune_des_quatre_methodes()
        Dim cochees As New List(Of Integer)
        Dim enBase As New List(Of String)
        ' Each iteration saves one method, and the next opening shows that choice. Starting from
        ' the default 0, the checked radio reads 0, 1, 2, 3 on the successive openings.
        For Each methode As Integer In {1, 2, 3, 0}
            Lancer(Of FrmConfigMail)(Principale, "A2", Sub(f)
                                               ' Controls.Find searches nested containers too.
                                               ' Indexing with (0) throws if the radio name does
                                               ' not exist.
                                               Dim bouton = Function(i As Integer) CType(f.Controls.Find("RdbMethMess" & i, True)(0), RadioButton)
                                               ' First throws if no radio is checked, so a form
                                               ' that opens with no method selected fails the test
                                               ' here.
                                               cochees.Add(Enumerable.Range(0, 4).First(Function(i) bouton(i).Checked))
                                               f._TlbDElem_Button1.PerformClick()
                                               bouton(methode).PerformClick()
                                               f.TxtEmail0.Text = "localhost"
                                               f.ChkAuth.Checked = True
                                               f.TxtEmail1.Text = "relais"
                                               f.TxtEmail3.Text = "port"
                                               f.TxtEmail4.Text = "xdg-email"
                                               f.TxtEmail5.Text = "dest@localhost"
                                               f.CmdVA0.PerformClick()
                                           End Sub)
            ' concat_ws skips NULL columns. The first three rows therefore end at auth because
            ' user_smtp is NULL there, while the method-0 row keeps the relay login. The "1||" in
            ' the first row shows an empty phrase_cde, not a NULL one.
            enBase.Add(Valeur("select concat_ws('|', typeenvoi, phrase_cde, phrase_desti, numportsmtp, auth, user_smtp) from conf_email"))
        Next
        Assert.Equal({0, 1, 2, 3}, cochees)
        ' Le port non numérique est enregistré comme 25.
        Assert.Equal({"1||dest@localhost|2525|0", "2|xdg-email|dest@localhost|2525|0", "3|Outlook.Application|dest@localhost|2525|0",
                      "0|Outlook.Application|dest@localhost|25|1|relais"}, enBase)
        ' La méthode 3 revalidée sans changement garde ses phrases enregistrées.
        ExecuteSQL("update conf_email set typeenvoi=3")
        ' Only typeenvoi was changed, directly in SQL. Revalidating without edits must keep
        ' phrase_desti as it was.
        Lancer(Of FrmConfigMail)(Principale, "A2", Sub(f)
                                           f._TlbDElem_Button1.PerformClick()
                                           f.CmdVA0.PerformClick()
                                       End Sub)
        Assert.Equal("3|dest@localhost", Valeur("select concat_ws('|', typeenvoi, phrase_desti) from conf_email"))
        ' Un port au-delà d'un entier court est enregistré comme 25.
        Lancer(Of FrmConfigMail)(Principale, "A2", Sub(f)
                                           f._TlbDElem_Button1.PerformClick()
                                           f.RdbMethMess0.PerformClick()
                                           f.TxtEmail0.Text = "localhost"
                                           ' 70000 is above 32767, the Int16 maximum.
                                           f.TxtEmail3.Text = "70000"
                                           f.CmdVA0.PerformClick()
                                       End Sub)
        Assert.Equal("0|25", Valeur("select concat_ws('|', typeenvoi, numportsmtp) from conf_email"))
    End Sub

    <Fact>
    Public Sub A3_utilisateur_cree_connecte_modifie_supprime()
        Dim liste As String = Nothing
        Lancer(Of FrmUtilisateurs)(Principale, "A3", Sub(f)
                                             f.TlbUtil_Button1.PerformClick()
                                             f.txtLogin.Text = "jdupont"
                                             f.TxtUtil0.Text = "Dupont"
                                             f.TxtUtil1.Text = "Jean"
                                             f.TxtUtil2.Text = "secret"
                                             f.ChkDroit0.Checked = True
                                             f.ChkDroit4.Checked = True
                                             f.CmdVA0.PerformClick()
                                             ' Read inside the action, while the form is still
                                             ' open and after validation has refreshed the list.
                                             liste = String.Join(",", f.LstvUtil.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
                                         End Sub)
        ' The list shows the surname uppercased, after the existing ADMIN entry.
        Assert.Equal("ADMIN,DUPONT", liste)
        ' Surname and password are stored uppercased, while first name and login are stored as
        ' typed. In droits, the 1s at positions 0 and 4 correspond to ChkDroit0 and ChkDroit4.
        Assert.Equal("SECRETDUPONT|DUPONT|Jean|SECRET|1000100000|1|jdupont", Valeur("select concat_ws('|', id_util, nom, prenom, mdp, droits, util_local, login_u) from utilisateurs where nom='DUPONT'"))
        ' Le nouvel utilisateur se connecte et n'a que ses droits.
        Dim p As FrmPrincipale = Connecter("jdupont", "secret")
        Assert.True(p.TSBAdm.Enabled And p.TSBPrets.Enabled)
        Assert.False(p.TSBParam.Enabled Or p.TSBEmpr.Enabled)
        ' Closing it removes it from Application.OpenForms, which the later responders scan.
        p.Close()
        ' Compte de l'annuaire avec son domaine, puis suppression.
        Dim loginVu As String = Nothing
        Lancer(Of FrmUtilisateurs)(Principale, "A3", Sub(f)
                                             ' Selecting the row loads the account into the
                                             ' fields, as loginVu confirms.
                                             Choisir(f.LstvUtil, "DUPONT")
                                             loginVu = f.txtLogin.Text
                                             f.TlbUtil_Button2.PerformClick()
                                             f.chkUtilGere.Checked = False
                                             f.txtDomaine.Text = "dranotra.local"
                                             f.TxtUtil2.Text = ""
                                             f.CmdVA0.PerformClick()
                                         End Sub)
        Assert.Equal("jdupont", loginVu)
        ' As an account managed by the directory, its id and password become "*" forms, util_local
        ' drops to 0, and the domain is stored.
        Assert.Equal("*DUPONT|*|0|dranotra.local", Valeur("select concat_ws('|', id_util, mdp, util_local, domaine) from utilisateurs where nom='DUPONT'"))
        ' Un utilisateur créé après l'affichage de ce compte ne prend pas son domaine.
        Lancer(Of FrmUtilisateurs)(Principale, "A3", Sub(f)
                                             Choisir(f.LstvUtil, "DUPONT")
                                             f.TlbUtil_Button1.PerformClick()
                                             f.txtLogin.Text = "pmartin"
                                             f.TxtUtil0.Text = "Martin"
                                             f.TxtUtil1.Text = "Paul"
                                             f.TxtUtil2.Text = "secret"
                                             f.CmdVA0.PerformClick()
                                         End Sub)
        ' coalesce turns a NULL domain into an empty string, so both empty forms compare equal.
        Assert.Equal("1|", Valeur("select concat_ws('|', util_local, coalesce(domaine, '')) from utilisateurs where nom='MARTIN'"))
        ' Removed through SQL so that DUPONT is the only extra user left for the deletion step.
        ExecuteSQL("delete from utilisateurs where nom='MARTIN'")
        Lancer(Of FrmUtilisateurs)(Principale, "A3", Sub(f)
                                             Choisir(f.LstvUtil, "DUPONT")
                                             ' The confirmation responder must be in place before
                                             ' the delete button opens its modal box.
                                             Repondre(Of FrmDialogueRes)(Sub(d) d.cmdOui.PerformClick())
                                             f.TlbUtil_Button3.PerformClick()
                                             liste = String.Join(",", f.LstvUtil.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
                                         End Sub)
        Assert.Equal("ADMIN", liste)
        ' Only the initial ADMIN user remains.
        Assert.Equal(1L, Valeur("select count(*) from utilisateurs"))
    End Sub

    <Fact>
    Public Sub A3_doublon_champ_vide_et_dernier_utilisateur_refuses()
        Dim doublon As String = Nothing, vide As String = Nothing
        Lancer(Of FrmUtilisateurs)(Principale, "A3", Sub(f)
                                             ' Surname Admin with first name Dranotra duplicates
                                             ' the existing ADMIN user.
                                             f.TlbUtil_Button1.PerformClick()
                                             f.txtLogin.Text = "admin2"
                                             f.TxtUtil0.Text = "Admin"
                                             f.TxtUtil1.Text = "Dranotra"
                                             f.TxtUtil2.Text = "autre"
                                             Dim lu = MessageSuivant()
                                             f.CmdVA0.PerformClick()
                                             doublon = lu()
                                             ' A single space counts as an empty field.
                                             f.TxtUtil1.Text = " "
                                             lu = MessageSuivant()
                                             f.CmdVA0.PerformClick()
                                             vide = lu()
                                             f.CmdVA1.PerformClick()
                                             ' The remaining user is the last one in the table, so
                                             ' deleting it must fail and leave the count at 1.
                                             Repondre(Of FrmDialogueRes)(Sub(d) d.cmdOui.PerformClick())
                                             f.TlbUtil_Button3.PerformClick()
                                         End Sub)
        ' The messages are compared with strings 83 and 26 from LireChaine.
        Assert.Equal(LireChaine(83), doublon)
        Assert.Equal(LireChaine(26), vide)
        Assert.Equal(1L, Valeur("select count(*) from utilisateurs"))
    End Sub

    <Fact>
    Public Sub A4_numerotation_des_codes_barres_et_texte_de_relance()
        ' Starts as True, so the assertion fails if the action never gets to assign it.
        Dim apresAnnulation As Boolean = True
        Lancer(Of FrmAutresConfig)(Principale, "A4", Sub(f)
                                             f._TlbDElem_Button1.PerformClick()
                                             f.ChkCodesBarres.Checked = True
                                             f.CmdVA1.PerformClick()
                                             ' After cancelling with CmdVA1, the checkbox is back
                                             ' to its stored value.
                                             apresAnnulation = f.ChkCodesBarres.Checked
                                             f._TlbDElem_Button1.PerformClick()
                                             f.ChkCodesBarres.Checked = True
                                             f.TxtParam1.Text = "Merci de rendre le matériel."
                                             f.CmdVA0.PerformClick()
                                         End Sub)
        Dim vu As String = Nothing
        ' Concatenating the Boolean with & produces "True" or "False".
        Lancer(Of FrmAutresConfig)(Principale, "A4", Sub(f) vu = f.ChkCodesBarres.Checked & "|" & f.TxtParam1.Text)
        Assert.False(apresAnnulation)
        Assert.Equal("True|Merci de rendre le matériel.", vu)
        Assert.Equal("1|Merci de rendre le matériel.", Valeur("select concat_ws('|', imal, texterel1) from configuration"))
        ' Saving also updates the vgGestCB global in the running application.
        Assert.Equal(1, vgGestCB)
    End Sub

    <Fact>
    Public Sub A5_modeles_d_etiquettes_listes()
        ' Inserted by column position. The sixth value, 8, is what TxtCB2 is expected to show.
        ExecuteSQL("insert into mod_cb values('Planche A4', 0, 0, 1, 0, 8, 3, 70, 37, 5, 5, 0, 0, 10, 1, 1, 0, 0, 0, 0)")
        Dim vu As String = Nothing
        ' Opening the form loads the first listed model into the fields. CboPapier shows the label
        ' the form picks from the row.
        Lancer(Of FrmModCB)(Principale, "A5", Sub(f) vu = f.LstvCB.Items(0).Text & "|" & f.TxtCB0.Text & "|" & f.TxtCB2.Text & "|" & f.CboPapier.Text)
        Assert.Equal("Planche A4|Planche A4|8|A4 (210x297)", vu)
    End Sub

    <Fact>
    Public Sub A6_modele_d_impression_cree_modifie_supprime()
        Dim chemin As String = Path.Combine(Path.GetTempPath(), "pret9.rpt")
        ' An empty file at a real path lets the open-file dialog accept it.
        File.WriteAllText(chemin, "")
        Dim fichierVu As String = Nothing, apresCreation As String = Nothing, apresModif As String = Nothing, restants As Integer = -1
        Lancer(Of FrmModeles)(Principale, "A6", Sub(f)
                                        ' A category node has to be selected before a new model is
                                        ' added under it.
                                        f.TrvModImp.SelectedNode = f.TrvModImp.Nodes("MNU1")
                                        f.TlbUtil_Button1.PerformClick()
                                        f.TxtModImp0.Text = "Fiche de prêt"
                                        ' The responder is armed before CmdModImp opens the modal
                                        ' dialog.
                                        ChoisirFichier(chemin)
                                        f.CmdModImp.PerformClick()
                                        fichierVu = f.TxtModImp1.Text
                                        f.CmdVA0.PerformClick()
                                        ' Read while the form is still open, so the database state
                                        ' after each step is captured on its own.
                                        apresCreation = Valeur("select concat_ws('|', modele, fichier, num_mod) from modeles_imp")
                                        ' Inside the category, the new node is keyed by the model
                                        ' name.
                                        f.TrvModImp.SelectedNode = f.TrvModImp.Nodes("MNU1").Nodes("Fiche de prêt")
                                        f.TlbUtil_Button2.PerformClick()
                                        f.TxtModImp0.Text = "Fiche de prêt A5"
                                        f.RdbModImp1.Checked = True
                                        f.CmdVA0.PerformClick()
                                        apresModif = Valeur("select concat_ws('|', modele, fichier, num_mod) from modeles_imp")
                                        Repondre(Of FrmDialogueRes)(Sub(d) d.cmdOui.PerformClick())
                                        f.TlbUtil_Button3.PerformClick()
                                        restants = f.TrvModImp.Nodes("MNU1").Nodes.Count
                                    End Sub)
        Assert.Equal(chemin, fichierVu)
        Assert.Equal("Fiche de prêt|" & chemin & "|4", apresCreation)
        ' RdbModImp1 turns num_mod from 4 to -4, while the name changes and the file stays the
        ' same.
        Assert.Equal("Fiche de prêt A5|" & chemin & "|-4", apresModif)
        Assert.Equal(0, restants)
        Assert.Equal(0L, Valeur("select count(*) from modeles_imp"))
    End Sub

    <Fact>
    Public Sub A6_nom_vide_et_doublon_refuses()
        ' A row with num_mod 2 must appear under category MNU2.
        ExecuteSQL("insert into modeles_imp values('Inventaire', 'inventaire.rpt', 2)")
        Dim vide As String = Nothing, doublon As String = Nothing, categorie As String = Nothing
        Lancer(Of FrmModeles)(Principale, "A6", Sub(f)
                                        Dim noeud = f.TrvModImp.Nodes.Find("Inventaire", True)(0)
                                        categorie = noeud.Parent.Name
                                        f.TrvModImp.SelectedNode = noeud
                                        f.TlbUtil_Button1.PerformClick()
                                        ' Only the file is filled in, so the empty name is
                                        ' refused. This gives string 26, the same one as the blank
                                        ' first name in the A3 test.
                                        f.TxtModImp1.Text = "autre.rpt"
                                        Dim lu = MessageSuivant()
                                        f.CmdVA0.PerformClick()
                                        vide = lu()
                                        f.TxtModImp0.Text = "Inventaire"
                                        lu = MessageSuivant()
                                        f.CmdVA0.PerformClick()
                                        doublon = lu()
                                    End Sub)
        Assert.Equal("MNU2", categorie)
        Assert.Equal(LireChaine(26), vide)
        Assert.Equal(LireChaine(294), doublon)
        ' Neither attempt added a row, and the existing file name is unchanged.
        Assert.Equal("inventaire.rpt", Valeur("select group_concat(fichier) from modeles_imp"))
    End Sub

End Class
