' Relances d'un prêt (Prêts → Relances : FrmRelance, FrmCreaRelance) et leur envoi par chacune des méthodes de messagerie
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Each test builds a loan and its reminders in the database, opens the reminders window from the
''' loan management screen, and drives the dialogs by clicking their buttons. It then checks the
''' texts shown, any message box, the message delivered for the chosen sending method and the row
''' written to the relances table.
''' </summary>
Public Class TestsRelances
    Implements IClassFixture(Of BaseNeuve)

    ''' <summary>
    ''' Filled once per instance. Preparer replaces it with a fresh connection, because the mail
    ''' settings and the user's address are only read when connecting.
    ''' </summary>
    Private Principale As FrmPrincipale = Connecter()
    Private Const Corps As String = "Bonjour, merci de rapporter l'écran prêté avant vendredi."

    Public Sub New()
        ' xUnit builds a new instance for every test, so this runs before each one; "insert
        ' ignore" keeps the second and later runs from failing on the existing keys. The two
        ' addresses are the recipients the tests expect to find prefilled and in the delivered
        ' mail.
        Sql("insert ignore into emprunteurs values('DURAND','Marc Durand',null,1,null,null,null,null,'marc.durand@exemple.test',null,0,null)," _
            & "('PETIT','Léa Petit',null,1,null,null,null,null,'lea.petit@exemple.test',null,0,null)")
    End Sub

    ' SQL du test, valeurs en paramètres (?), par la connexion du programme ; rend les lignes lues
    Private Shared Function Sql(requete As String, ParamArray valeurs() As Object) As DataRowCollection
        VerifierConnexionBDD()
        ' The adapter type is taken from the assembly of the program's own connection, with the
        ' request as its select command. Inserts and updates also go through Fill: they produce no
        ' table, so Nothing is returned for them.
        Dim da As Object = Activator.CreateInstance(vgConnexion.GetType().Assembly.GetType("System.Data.OleDb.OleDbDataAdapter"), requete, vgConnexion)
        For Each v As Object In valeurs
            ' OLE DB markers are positional, so values must be given in the order their ? appear
            ' in the request; the "?" name itself plays no part.
            da.SelectCommand.Parameters.AddWithValue("?", v)
        Next
        Dim ds As New DataSet
        da.Fill(ds)
        ' A select always yields a table, even an empty one, so callers that index (0) fail only
        ' when no row matched.
        Return If(ds.Tables.Count > 0, ds.Tables(0).Rows, Nothing)
    End Function

    ' Méthode d'envoi choisie dans la configuration mail, adresse de l'utilisateur, puis nouvelle connexion (qui les lit)
    Private Sub Preparer(methode As Short, adresse As String)
        ' The same settings serve every method; only typeenvoi changes. The command is sh, the
        ' stub script under Racine(), and a trailing space.
        Sql("update conf_email set typeenvoi=?, server_smtp='localhost', numportsmtp=2525, phrase_cde=?, phrase_desti='mailto:', phrase_sujet='?subject=', phrase_corps='&body=', sep_desti=','",
            methode, "sh " & Path.Combine(Racine(), "stubs", "Mail", "courrier.sh") & " ")
        ' If(adresse, DBNull) stores SQL NULL only for Nothing; an empty string would be stored as
        ' an empty address, not as NULL.
        Sql("update utilisateurs set email=?", If(adresse, CObj(DBNull.Value)))
        Principale = Connecter()
    End Sub

    Private Sub Pret(num As String, emprunteur As String)
        ' Plain insert, so each loan number can be used once per database, hence the distinct
        ' numbers per test and per method. The dates are offsets from now(), so every run gets the
        ' same relative dates.
        Sql("insert into prets values(?,?,'Tournage',null,now(),now() - interval 10 day,now() - interval 1 day,now() - interval 9 day,null,1,null)", num, emprunteur)
    End Sub

    ' Prêts → le prêt → Relances ; l'action joue dans FrmRelance (modale), qui est ensuite fermée
    Private Sub SurRelances(num As String, action As Action(Of FrmRelance))
        Principale.TSBPrets.PerformClick()
        Dim g As FrmGestionPrets = Application.OpenForms.OfType(Of FrmGestionPrets)().Last()
        ' Searches column 4 from row 1 for an exact, case-insensitive match without wrapping; this
        ' selects the loan that the Relances button then acts on.
        g.C1FGPrets.Row = g.C1FGPrets.FindRow(num, 1, 4, False, True, False)
        ' Registered before the click on TlbPrets_Button11, because that click blocks for as long
        ' as the modal FrmRelance is open.
        Repondre(Of FrmRelance)(Sub(r)
                                    action(r)
                                    r._TlbCdes_Button7.PerformClick()
                                    ' Setting DialogResult closes a modal form, so the form is
                                    ' closed even when Button7 left it open.
                                    If r.Visible Then r.DialogResult = DialogResult.Cancel
                                End Sub)
        g.TlbPrets_Button11.PerformClick()
        ' The next call opens a new management window and picks it with Last().
        g.Close()
    End Sub

    ' Valide la relance ouverte ; une boîte de message (refus, échec d'envoi) est fermée et son texte rendu, et la relance alors abandonnée
    Private Shared Function Envoyer(c As FrmCreaRelance) As String
        Dim texte As String = Nothing
        ' A Windows Forms timer ticks on the UI thread, so it still fires while CmdVa0's click is
        ' blocked in a modal message loop. This lets it close message boxes the test cannot
        ' otherwise reach.
        Dim minuterie As New Timer With {.Interval = 100}
        AddHandler minuterie.Tick, Sub()
                                       ' ToList copies the list before forms are closed. If
                                       ' several boxes are visible, texte keeps the last one read.
                                       For Each m As FrmMessageRes In Application.OpenForms.OfType(Of FrmMessageRes)().Where(Function(f) f.Visible).ToList()
                                           texte = m.lblTexte.Text
                                           m.cmdOK.PerformClick()
                                       Next
                                   End Sub
        minuterie.Start()
        c.CmdVa0.PerformClick()
        ' Disposing stops the timer, so later tests' message boxes are not closed by it.
        minuterie.Dispose()
        ' The form is still open only when the send was refused or failed. Cancelling then
        ' abandons the reminder, and DialogResult forces the close if the cancel did not. Texte
        ' stays Nothing when no box appeared.
        If c.Visible Then c.CmdVa1.PerformClick()
        If c.Visible Then c.DialogResult = DialogResult.Cancel
        Return texte
    End Function

    ' Le message arrivé dans le dossier dont l'objet est sujet (en-têtes décodés, corps sous "Body"), attendu 15 s au plus ; un .tmp est encore en écriture
    Private Shared Function Arrive(dossier As String, sujet As String) As Dictionary(Of String, String)
        ' Polls every 200 ms until 15 s have passed. A missing folder counts as empty, so a slow
        ' creation of the folder is tolerated. It returns Nothing on timeout, which the tests turn
        ' into a failed NotNull.
        Dim limite As Date = Now.AddSeconds(15)
        Do
            For Each f As String In If(Directory.Exists(dossier), Directory.GetFiles(dossier), {}).Where(Function(n) Not n.EndsWith(".tmp"))
                Dim m As Dictionary(Of String, String) = LireMessage(File.ReadAllText(f))
                ' Exact match on the decoded subject. The tests add a random suffix, so mail left
                ' by earlier runs in the same folder is never taken.
                If m.ContainsKey("Subject") AndAlso m("Subject") = sujet Then Return m
            Next
            Threading.Thread.Sleep(200)
        Loop While Now < limite
        Return Nothing
    End Function

    Private Shared Function LireMessage(texte As String) As Dictionary(Of String, String)
        ' Line endings are brought to LF, then split only at the first blank line: headers before
        ' it, the whole body after it. With no blank line, the body is empty.
        Dim parties() As String = texte.Replace(vbCrLf, vbLf).Split({vbLf & vbLf}, 2, StringSplitOptions.None)
        Dim m As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        ' Folded headers (a newline followed by a space or tab) are joined with one space. A
        ' header name runs up to the first colon, and a later header with the same name replaces
        ' the earlier one.
        For Each l As String In Regex.Replace(parties(0), "\n[ \t]+", " ").Split(vbLf(0))
            Dim i As Integer = l.IndexOf(":")
            ' Whitespace between two adjacent encoded words is dropped, as RFC 2047 requires. Each
            ' word is then decoded as UTF-8 whatever charset it names: B is base64, and Q turns
            ' "_" into spaces before QP. For example, =?UTF-8?Q?mat=C3=A9riel?= gives "matériel".
            If i > 0 Then m(l.Substring(0, i)) = Regex.Replace(Regex.Replace(l.Substring(i + 1).Trim(), "\?=\s+=\?", "?==?"),
                "=\?[^?]+\?([BbQq])\?([^?]*)\?=", Function(e) If(e.Groups(1).Value.ToUpper() = "B", Encoding.UTF8.GetString(Convert.FromBase64String(e.Groups(2).Value)), QP(e.Groups(2).Value.Replace("_", " "))))
        Next
        Dim corps As String = If(parties.Length > 1, parties(1), "")
        Select Case If(m.ContainsKey("Content-Transfer-Encoding"), m("Content-Transfer-Encoding").ToLower(), "")
            Case "base64" : corps = Encoding.UTF8.GetString(Convert.FromBase64String(corps))
            ' Soft line breaks ("=" at the end of a line) are removed first, so a word split
            ' across lines is rejoined before escapes are decoded.
            Case "quoted-printable" : corps = QP(corps.Replace("=" & vbLf, ""))
        End Select
        ' Trailing whitespace and newlines added by the sender are trimmed, so the body can be
        ' compared directly with Corps.
        m("Body") = corps.TrimEnd()
        Return m
    End Function

    ''' <summary>
    ''' Decodes "=XX" escapes into bytes and adds every other character as its UTF-8 bytes, then
    ''' decodes the whole list at once. This way a multi-byte character spread over two escapes
    ''' comes out right: =C3=A9 gives C3 A9, which is "é". An "=" not followed by two hex digits is
    ''' kept as is.
    ''' </summary>
    Private Shared Function QP(s As String) As String
        Dim o As New List(Of Byte)
        Dim i As Integer = 0
        While i < s.Length
            If s(i) = "="c AndAlso i + 2 < s.Length AndAlso Uri.IsHexDigit(s(i + 1)) AndAlso Uri.IsHexDigit(s(i + 2)) Then
                o.Add(Convert.ToByte(s.Substring(i + 1, 2), 16)) : i += 3
            Else
                o.AddRange(Encoding.UTF8.GetBytes(s(i))) : i += 1
            End If
        End While
        Return Encoding.UTF8.GetString(o.ToArray())
    End Function

    ' Où arrive le message de chaque méthode : le serveur SMTP, le programme de courrier (mailto, commande), la boîte d'envoi de classe_Courrier
    Private Shared Function Dossier(methode As Short) As String
        ' Method 0 reads the maildir's "new" folder, method 3 the outbox under the program folder,
        ' and any other method the courrier folder. If the environment variable is unset,
        ' Path.Combine receives Nothing and throws.
        Select Case methode
            Case 0 : Return Path.Combine(Environment.GetEnvironmentVariable("DRANOTRA_SMTP_MAILDIR"), "new")
            Case 3 : Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "outbox")
            Case Else : Return Path.Combine(Environment.GetEnvironmentVariable("DRANOTRA_MAIL"), "courrier")
        End Select
    End Function

    <Theory>
    <InlineData(0S)>
    <InlineData(1S)>
    <InlineData(2S)>
    <InlineData(3S)>
    Public Sub Relance_creee_et_envoyee_pour_deux_prets(methode As Short)
        Preparer(methode, "gestion@dranotra.test")
        For Each p In {New With {.Num = "R" & methode & "-1", .Empr = "DURAND", .Adresse = "marc.durand@exemple.test"},
                       New With {.Num = "R" & methode & "-2", .Empr = "PETIT", .Adresse = "lea.petit@exemple.test"}}
            Pret(p.Num, p.Empr)
            ' Six random hex characters make the subject unique, so Arrive cannot pick up mail
            ' from another run.
            Dim sujet As String = "Relance " & p.Num & " : matériel à rendre " & Guid.NewGuid().ToString("N").Substring(0, 6)
            Dim prerempli As String = "", erreur As String = "", onglets As Integer, affiche As String = ""
            SurRelances(p.Num, Sub(r)
                                   Repondre(Of FrmCreaRelance)(Sub(c)
                                                                   prerempli = c.TxtRel1.Text
                                                                   c.TxtRel2.Text = sujet
                                                                   c.TxtRel3.Text = Corps
                                                                   erreur = Envoyer(c)
                                                               End Sub)
                                   ' Button1 opens FrmCreaRelance; the handler above was
                                   ' registered before this click for that reason. After the send,
                                   ' the values read below come from the reminders window as it is
                                   ' redisplayed.
                                   r._TlbCdes_Button1.PerformClick()
                                   onglets = r.TabRelances.TabCount
                                   affiche = r.TxtRel1.Text & "|" & r.TxtRel2.Text & "|" & r.TxtRel3.Text
                               End Sub)
            Assert.Equal(p.Adresse, prerempli)
            Assert.Null(erreur)
            Dim m As Dictionary(Of String, String) = Arrive(Dossier(methode), sujet)
            Assert.NotNull(m)
            Assert.Contains(p.Adresse, m("To"))
            Assert.Equal(Corps, m("Body"))
            ' The loan is new, so one tab means exactly the one reminder just created.
            Assert.Equal(1, onglets)
            Assert.Equal(p.Adresse & "|" & sujet & "|" & Corps, affiche)
            Dim l As DataRow = Sql("select element, etatrel, sujet, texte, destinataires from relances where num_pr=?", p.Num)(0)
            ' Every column is compared as a string, so etatrel, a number, is expected as "0" right
            ' after sending.
            Assert.Equal({p.Empr, "0", sujet, Corps, p.Adresse}, l.ItemArray.Select(Function(v) CStr(v)).ToArray())
        Next
    End Sub

    <Fact>
    Public Sub Reponse_enregistree_puis_refusee_une_seconde_fois()
        Pret("R-REP", "DURAND")
        ' Seeds an unanswered reminder (state 0) for the reply form that Button3 opens.
        Sql("insert into relances values('R-REP','2026-03-02 10:15:30','DURAND',0,0,0,'Rappel',null,'Merci de rendre','marc.durand@exemple.test',null)")
        Dim relance As String = "", affichee As String = "", refus As String = "", modifiable As Boolean = True
        SurRelances("R-REP", Sub(r)
                                 Repondre(Of FrmCreaRelance)(Sub(c)
                                                                 relance = c.TxtRel1.Text & "|" & c.TxtRel3.Text
                                                                 c.TxtRel4.Text = "05/03/2026 09:30"
                                                                 c.TxtRel5.Text = "Rendu lundi par coursier"
                                                                 c.CmdVa0.PerformClick()
                                                             End Sub)
                                 r._TlbCdes_Button3.PerformClick()
                                 affichee = r.TxtRel5.Text
                                 ' Obtained before the click that shows the message box, and read
                                 ' with lu() after it.
                                 Dim lu As Func(Of String) = MessageSuivant()
                                 Repondre(Of FrmCreaRelance)(Sub(c)
                                                                 ' Modifiable starts True, so the assertion also
                                                                 ' fails if this second form never opens.
                                                                 modifiable = c.FraReponse.Enabled Or c.CmdVa0.Enabled
                                                                 c.CmdVa1.PerformClick()
                                                             End Sub)
                                 r._TlbCdes_Button3.PerformClick()
                                 refus = lu()
                             End Sub)
        Assert.Equal("marc.durand@exemple.test|Merci de rendre", relance)
        Assert.Equal("Rendu lundi par coursier", affichee)
        Dim l As DataRow = Sql("select etatrel, daterep, texterep from relances where num_pr=?", "R-REP")(0)
        ' Both sides go through CStr, so the date format follows the same current culture.
        Assert.Equal({"1", CStr(New Date(2026, 3, 5, 9, 30, 0)), "Rendu lundi par coursier"}, l.ItemArray.Select(Function(v) CStr(v)).ToArray())
        Assert.Equal(LireChaine(365), refus)
        Assert.False(modifiable)
    End Sub

    <Fact>
    Public Sub Relance_dupliquee_vers_un_second_emprunteur_et_renvoyee()
        Preparer(2, "gestion@dranotra.test")
        Pret("R-DUP", "DURAND")
        Dim sujet As String = "Rappel R-DUP " & Guid.NewGuid().ToString("N").Substring(0, 6)
        ' The seeded reminder is already answered (state 1, with a reply date and text), so the
        ' test also shows that the duplicate drops the reply.
        Sql("insert into relances values('R-DUP','2026-03-02 10:15:30','DURAND',1,0,0,?,'2026-03-03 08:00:00',?,'marc.durand@exemple.test','Pas encore')", sujet, Corps)
        Dim destinataires As String = "", erreur As String = "", onglets As Integer
        SurRelances("R-DUP", Sub(r)
                                 Repondre(Of FrmCreaRelance)(Sub(c)
                                                                 ' Registered before CmdEquip's click opens the
                                                                 ' borrower search. The search row is found in column
                                                                 ' 0, and validating it adds that borrower's address
                                                                 ' to the recipients.
                                                                 Repondre(Of FrmRechEmpr)(Sub(e)
                                                                                              e.C1FGEquip.Row = e.C1FGEquip.FindRow("PETIT", 1, 0, False, True, False)
                                                                                              e.CmdVA0.PerformClick()
                                                                                          End Sub)
                                                                 c.CmdEquip.PerformClick()
                                                                 destinataires = c.TxtRel1.Text
                                                                 erreur = Envoyer(c)
                                                             End Sub)
                                 r._TlbCdes_Button5.PerformClick()
                                 onglets = r.TabRelances.TabCount
                             End Sub)
        ' The two addresses are joined by sep_desti, the "," set in Preparer.
        Assert.Equal("marc.durand@exemple.test,lea.petit@exemple.test", destinataires)
        Assert.Null(erreur)
        Dim m As Dictionary(Of String, String) = Arrive(Dossier(2), sujet)
        Assert.NotNull(m)
        Assert.Equal(destinataires, m("To"))
        Assert.Equal(Corps, m("Body"))
        ' Two tabs: the seeded reminder and its duplicate.
        Assert.Equal(2, onglets)
        ' Ordered by newest dateh, so row 0 is the duplicate. A NULL reply is mapped to "" before
        ' comparing.
        Dim l As DataRow = Sql("select etatrel, texte, destinataires, texterep from relances where num_pr=? order by dateh desc", "R-DUP")(0)
        Assert.Equal({"0", Corps, destinataires, ""}, l.ItemArray.Select(Function(v) If(IsDBNull(v), "", CStr(v))).ToArray())
    End Sub

    <Fact>
    Public Sub Utilisateur_sans_adresse_ne_peut_ni_creer_ni_dupliquer()
        ' Nothing stores a NULL user address, the case in which both Button1 (create) and Button5
        ' (duplicate) answer with a message box.
        Preparer(0, Nothing)
        Pret("R-SANS", "DURAND")
        Sql("insert into relances values('R-SANS','2026-03-02 10:15:30','DURAND',0,0,0,'Rappel',null,'Texte','marc.durand@exemple.test',null)")
        Dim creer As String = "", dupliquer As String = ""
        SurRelances("R-SANS", Sub(r)
                                  Dim lu As Func(Of String) = MessageSuivant()
                                  r._TlbCdes_Button1.PerformClick()
                                  creer = lu()
                                  lu = MessageSuivant()
                                  r._TlbCdes_Button5.PerformClick()
                                  dupliquer = lu()
                              End Sub)
        Assert.Equal(LireChaine(367), creer)
        Assert.Equal(LireChaine(367), dupliquer)
        ' Only the seeded row remains: neither button added a reminder.
        Assert.Equal(1, Sql("select * from relances where num_pr=?", "R-SANS").Count)
    End Sub

    <Fact>
    Public Sub Relance_sans_destinataire_ou_non_partie_n_est_pas_enregistree()
        Preparer(0, "gestion@dranotra.test")
        Pret("R-ECH", "DURAND")
        Dim vide As String = "", echec As String = ""
        SurRelances("R-ECH", Sub(r)
                                 Repondre(Of FrmCreaRelance)(Sub(c)
                                                                 c.TxtRel1.Text = ""
                                                                 vide = Envoyer(c)
                                                             End Sub)
                                 r._TlbCdes_Button1.PerformClick()
                                 Repondre(Of FrmCreaRelance)(Sub(c)
                                                                 ' Has no "@", so the form accepts it but the send
                                                                 ' fails. Envoyer then cancels the reminder, and the
                                                                 ' failure message begins with string 292.
                                                                 c.TxtRel1.Text = "marc.durand chez exemple.test"
                                                                 echec = Envoyer(c)
                                                             End Sub)
                                 r._TlbCdes_Button1.PerformClick()
                             End Sub)
        Assert.Equal(LireChaine(366), vide)
        Assert.StartsWith(LireChaine(292), echec)
        ' Both attempts were cancelled after their message, so no row was written for this loan.
        Assert.Equal(0, Sql("select * from relances where num_pr=?", "R-ECH").Count)
    End Sub

End Class
