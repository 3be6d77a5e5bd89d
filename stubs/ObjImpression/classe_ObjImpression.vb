' Stand-in for the print / report / mail library's classe_ObjImpression (report engine not rebuilt: plain table, text export, SMTP).
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Globalization
Imports System.IO
Imports System.Net.Mail
Imports System.Text
Imports System.Text.RegularExpressions

Namespace Global.Avetech_ObjImpression64

    Public Class classe_ObjImpression

        ' Paramètres de messagerie (type valeur : lu, copié, modifié puis réécrit par l'appelant)
        Public Structure Messagerie
            Public MethEnvoi As Short
            Public FormatFichier As Short
            Public SujetMessage As String
            Public EnvoiaMessage As String
            Public ccaMessage As String
            Public CorpsMessage As String
            Public ExpeditMessage As String
            Public Serveur As String
            Public NumPortSMTP As Integer
            Public AuthentifSMTP As Short
            Public UserSMTP As String
            Public PasswSMTP As String
            Public Separ As String
            Public PhraseCde As String
            Public PhraseExpa As String
            Public PhraseSujet As String
            Public PhraseCorps As String
            Public PhrasePieceJ As String
            Public PhraseFin As String
            Public PhraseCC As String
        End Structure

        Public Property CodeService As Short
        Public Property BaseDeDonnees As String
        Public Property Serveur As String
        Public Property Utilisateur As String
        Public Property Password As String
        Public Property ChaineConnexion As String
        Public Property VoirNomFichier As Boolean
        Public Property Langue As Short
        Public Property StructMessagerie As Messagerie
        Public Property IdFonction As Short
        Public Property ParamCourt As String
        Public Property ParamLong As String
        Public Property Titre As String

        ' Requête de chaque état (IdFonction) : 1 prêts, 2 pièces, 3 mouvements, 4 emprunteurs
        Private Shared Function RequeteDeBase(ByVal idFonction As Short, ByRef strOrdre As String) As String
            Select Case idFonction
                Case 1
                    strOrdre = " order by prets.num_pr"
                    Return "select prets.num_pr, prets.id_empr, emprunteurs.des_elem, prets.objet, prets.dcrea_pr, prets.ddprdem, prets.drprdem, prets.etat" _
                        & " from prets inner join emprunteurs on prets.id_empr = emprunteurs.id_empr"
                Case 2
                    strOrdre = " order by pieces.id_piece"
                    Return "select pieces.id_piece, pieces.des_piece, pieces.id_fp, pieces.idprop, pieces.codelieu, pieces.idmag, pieces.idempl, pieces.etatsys from pieces"
                Case 3
                    strOrdre = " order by mvts_pieces.date_ev, mvts_pieces.id_piece"
                    Return "select mvts_pieces.date_ev, mvts_pieces.id_piece, pieces.des_piece, mvts_pieces.objet, mvts_pieces.element, mvts_pieces.numpr" _
                        & " from mvts_pieces inner join pieces on mvts_pieces.id_piece = pieces.id_piece"
                Case 4
                    strOrdre = " order by emprunteurs.id_empr"
                    Return "select emprunteurs.id_empr, emprunteurs.des_elem, emprunteurs.refempr2, emprunteurs.numtel, emprunteurs.numport, emprunteurs.email, emprunteurs.utilisable from emprunteurs"
            End Select
            Throw New ArgumentException("IdFonction inconnu : " & idFonction)
        End Function

        ' Traduit une formule de sélection ({table.champ}, "texte", nombres, = >= <= <> < >, and/or/not,
        ' parenthèses, {champ} in date (a,m,j) to date (a,m,j)) en requête SQL à paramètres positionnels "?".
        ' Les valeurs des paramètres sont ajoutées à valeurs, dans l'ordre. Formule vide = toutes les lignes.
        Public Shared Function TraduireRequete(ByVal idFonction As Short, ByVal formule As String, ByVal valeurs As List(Of Object)) As String
            Dim strOrdre As String = ""
            Dim strSql As String = RequeteDeBase(idFonction, strOrdre)
            Dim j As MatchCollection = Regex.Matches(If(formule, ""), "\{\w+\.\w+\}|""(?:[^""]|"""")*""|\d+(?:\.\d+)?|>=|<=|<>|[=<>(),]|[A-Za-z]+|\S")
            Dim sb As New StringBuilder
            Dim i As Integer = 0
            While i < j.Count
                Dim t As String = j(i).Value
                If t.StartsWith("{") Then
                    Dim champ As String = t.Substring(1, t.Length - 2)
                    If Jeton(j, i + 1) = "in" Then
                        ' Plage de jours entiers : début inclus, lendemain de la fin exclu
                        If Jeton(j, i + 10) <> "to" Then Throw New ArgumentException("Formule : 'to' attendu dans " & formule)
                        sb.Append(" (" & champ & " >= ? and " & champ & " < ?)")
                        valeurs.Add(LireDate(j, i + 2, formule))
                        valeurs.Add(LireDate(j, i + 11, formule).AddDays(1))
                        i += 18
                    Else
                        sb.Append(" " & champ)
                    End If
                ElseIf t.StartsWith("""") Then
                    sb.Append(" ?")
                    valeurs.Add(t.Substring(1, t.Length - 2).Replace("""""", """"))
                ElseIf Char.IsDigit(t(0)) Then
                    sb.Append(" ?")
                    If t.Contains(".") Then valeurs.Add(Decimal.Parse(t, CultureInfo.InvariantCulture)) Else valeurs.Add(Long.Parse(t))
                ElseIf t = "=" Or t = ">=" Or t = "<=" Or t = "<>" Or t = "<" Or t = ">" Or t = "(" Or t = ")" Then
                    sb.Append(" " & t)
                ElseIf Jeton(j, i) = "and" Or Jeton(j, i) = "or" Or Jeton(j, i) = "not" Then
                    sb.Append(" " & Jeton(j, i))
                Else
                    Throw New ArgumentException("Formule : '" & t & "' non reconnu dans " & formule)
                End If
                i += 1
            End While
            If sb.Length > 0 Then strSql = strSql & " where" & sb.ToString()
            Return strSql & strOrdre
        End Function

        Private Shared Function Jeton(ByVal j As MatchCollection, ByVal i As Integer) As String
            If i < j.Count Then Return j(i).Value.ToLowerInvariant() Else Return ""
        End Function

        ' date ( a , m , j ) à partir du jeton i
        Private Shared Function LireDate(ByVal j As MatchCollection, ByVal i As Integer, ByVal formule As String) As Date
            If Jeton(j, i) <> "date" Or Jeton(j, i + 1) <> "(" Or Jeton(j, i + 3) <> "," Or Jeton(j, i + 5) <> "," Or Jeton(j, i + 7) <> ")" Then
                Throw New ArgumentException("Formule : date (a,m,j) attendue dans " & formule)
            End If
            Return New Date(CInt(Jeton(j, i + 2)), CInt(Jeton(j, i + 4)), CInt(Jeton(j, i + 6)))
        End Function

        ' Lit dans la base (ChaineConnexion) les lignes que la formule sélectionne pour l'état IdFonction
        Public Function LireLignes(ByVal formule As String) As DataTable
            Dim valeurs As New List(Of Object)
            Return LireTable(TraduireRequete(IdFonction, formule, valeurs), valeurs)
        End Function

        Private Function LireTable(ByVal strSql As String, ByVal valeurs As List(Of Object)) As DataTable
            Dim ds As New DataSet
            Using cn As New OleDbConnection(ChaineConnexion)
                cn.Open()
                Dim da As New OleDbDataAdapter(strSql, cn)
                For Each v As Object In valeurs
                    da.SelectCommand.Parameters.AddWithValue("?", v)
                Next
                da.Fill(ds)
                da.Dispose()
            End Using
            Return ds.Tables(0)
        End Function

        ' Boîte modale : modèle (ou sélection courte / longue), puis aperçu, impression, export ou envoi
        Public Sub Imprime()
            Try
                Dim choix As New List(Of KeyValuePair(Of String, Boolean))
                Dim tm As DataTable = LireTable("select modele, num_mod from modeles_imp where num_mod = ? or num_mod = ? order by modele", New List(Of Object) From {CInt(IdFonction), -CInt(IdFonction)})
                For Each r As DataRow In tm.Rows
                    choix.Add(New KeyValuePair(Of String, Boolean)(r(0) & If(r(1) < 0, " (liste)", " (fiche)"), r(1) < 0))
                Next
                If choix.Count = 0 Then
                    choix.Add(New KeyValuePair(Of String, Boolean)("Fiche : sélection courante", False))
                    choix.Add(New KeyValuePair(Of String, Boolean)("Liste : sélection complète", True))
                End If

                Using f As New Form
                    f.Name = "FrmImpression" : f.Text = Titre : f.ClientSize = New Size(424, 120)
                    f.FormBorderStyle = FormBorderStyle.FixedDialog : f.MaximizeBox = False : f.MinimizeBox = False
                    f.StartPosition = FormStartPosition.CenterScreen : f.ShowInTaskbar = False
                    Dim cbo As New ComboBox With {.Name = "CboModele", .DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(12, 12), .Width = 400}
                    For Each c As KeyValuePair(Of String, Boolean) In choix
                        cbo.Items.Add(c.Key)
                    Next
                    cbo.SelectedIndex = 0
                    Dim lbl As New Label With {.Name = "LblEtat", .Location = New Point(12, 44), .Size = New Size(400, 30)}
                    f.Controls.Add(cbo) : f.Controls.Add(lbl)
                    Dim noms() As String = {"CmdApercu", "CmdImprimer", "CmdExporter", "CmdEnvoyer", "CmdFermer"}
                    Dim libelles() As String = {"Aperçu", "Imprimer", "Exporter", "Envoyer", "Fermer"}
                    For k As Integer = 0 To 4
                        Dim b As New Button With {.Name = noms(k), .Text = libelles(k), .Tag = k, .Location = New Point(12 + k * 81, 82), .Size = New Size(76, 28)}
                        AddHandler b.Click, Sub(s As Object, e As EventArgs) Executer(f, lbl, CInt(s.Tag), choix(cbo.SelectedIndex).Value)
                        f.Controls.Add(b)
                        If k = 4 Then f.CancelButton = b
                    Next
                    f.ShowDialog()
                End Using
            Catch ex As Exception
                MessageBox.Show(ex.Message, Titre, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        Private Sub Executer(ByVal f As Form, ByVal lbl As Label, ByVal k As Integer, ByVal bLong As Boolean)
            Try
                lbl.ForeColor = SystemColors.ControlText
                lbl.Text = ""
                Select Case k
                    Case 0, 1
                        Using doc As PrintDocument = CreerDocument(LireLignes(If(bLong, ParamLong, ParamCourt)))
                            If k = 0 Then
                                Using dlg As New PrintPreviewDialog With {.Document = doc}
                                    dlg.ShowDialog(f)
                                End Using
                            Else
                                Using dlg As New PrintDialog With {.Document = doc, .UseEXDialog = True}
                                    If dlg.ShowDialog(f) = DialogResult.OK Then doc.Print() : lbl.Text = "Imprimé sur " & doc.PrinterSettings.PrinterName
                                End Using
                            End If
                        End Using
                    Case 2
                        lbl.Text = Exporter(bLong, f)
                    Case 3
                        lbl.Text = Envoyer(bLong, f)
                    Case 4
                        f.Close()
                End Select
            Catch ex As Exception
                lbl.ForeColor = Color.Red
                lbl.Text = ex.Message
            End Try
        End Sub

        Private Shared Function Texte(ByVal v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            If TypeOf v Is Date Then Return If(CDate(v).TimeOfDay.Ticks = 0, CDate(v).ToShortDateString(), CDate(v).ToString("g"))
            Return CStr(v).Replace(vbCr, " ").Replace(vbLf, " ").Replace(vbTab, " ")
        End Function

        ' Tableau simple sous le titre, colonnes proportionnelles au contenu, sur autant de pages que nécessaire
        Private Function CreerDocument(ByVal t As DataTable) As PrintDocument
            Dim doc As New PrintDocument With {.DocumentName = Titre}
            Dim n As Integer = t.Columns.Count
            Dim poids(n - 1) As Single
            For c As Integer = 0 To n - 1
                poids(c) = Math.Max(4, t.Columns(c).ColumnName.Length)
                For Each r As DataRow In t.Rows
                    poids(c) = Math.Max(poids(c), Math.Min(40, Texte(r(c)).Length))
                Next
            Next
            Dim total As Single = poids.Sum()
            doc.DefaultPageSettings.Landscape = total > 110
            Dim ligne As Integer = 0
            AddHandler doc.BeginPrint, Sub(s As Object, e As PrintEventArgs) ligne = 0
            AddHandler doc.PrintPage,
                Sub(s As Object, e As PrintPageEventArgs)
                    Dim g As Graphics = e.Graphics
                    Dim zone As Rectangle = e.MarginBounds
                    ' Mono's printer graphics places text in points whatever the page unit: on paper the page is laid out
                    ' in points (0.72 to a hundredth of an inch); the preview keeps the default unit, which it draws right.
                    If Not doc.PrintController.IsPreview Then
                        g.PageUnit = GraphicsUnit.Point
                        zone = Rectangle.Round(New RectangleF(zone.X * 0.72F, zone.Y * 0.72F, zone.Width * 0.72F, zone.Height * 0.72F))
                    End If
                    Using fTitre As New Font("Arial", 14, FontStyle.Bold), fTexte As New Font("Arial", 8), fGras As New Font("Arial", 8, FontStyle.Bold)
                        Dim y As Single = zone.Top
                        Dim h As Single = fTexte.GetHeight(g)
                        g.DrawString(Titre, fTitre, Brushes.Black, zone.Left, y)
                        y += fTitre.GetHeight(g) * 1.5F
                        For rg As Integer = -1 To t.Rows.Count - 1
                            If rg >= 0 And rg < ligne Then Continue For
                            If rg >= 0 And y + h > zone.Bottom Then Exit For
                            Dim x As Single = zone.Left
                            For c As Integer = 0 To n - 1
                                Dim larg As Single = zone.Width * poids(c) / total
                                g.DrawString(If(rg < 0, t.Columns(c).ColumnName, Texte(t.Rows(rg)(c))), If(rg < 0, fGras, fTexte), Brushes.Black, New RectangleF(x, y, larg - 4, h))
                                x += larg
                            Next
                            y += h
                            If rg < 0 Then g.DrawLine(Pens.Black, zone.Left, y, zone.Right, y) : y += 2 Else ligne = rg + 1
                        Next
                    End Using
                    e.HasMorePages = ligne < t.Rows.Count
                End Sub
            Return doc
        End Function

        ' Export texte (FormatFichier 0) : titre, en-têtes puis lignes séparées par des tabulations
        Private Function Exporter(ByVal bLong As Boolean, ByVal f As Form) As String
            Dim t As DataTable = LireLignes(If(bLong, ParamLong, ParamCourt))
            Dim strNom As String = String.Join("_", If(String.IsNullOrEmpty(Titre), "Edition", Titre).Split(Path.GetInvalidFileNameChars())) & ".txt"
            Dim strFichier As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, strNom)
            If VoirNomFichier Then
                Using dlg As New SaveFileDialog With {.FileName = strNom, .Filter = "Texte (*.txt)|*.txt"}
                    If dlg.ShowDialog(f) <> DialogResult.OK Then Return ""
                    strFichier = dlg.FileName
                End Using
            End If
            Dim sb As New StringBuilder(Titre & vbCrLf)
            sb.Append(String.Join(vbTab, t.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)) & vbCrLf)
            For Each r As DataRow In t.Rows
                sb.Append(String.Join(vbTab, r.ItemArray.Select(Function(v) Texte(v))) & vbCrLf)
            Next
            File.WriteAllText(strFichier, sb.ToString(), Encoding.UTF8)
            Return strFichier
        End Function

        ' Envoi SMTP de l'export en pièce jointe, selon StructMessagerie
        Private Function Envoyer(ByVal bLong As Boolean, ByVal f As Form) As String
            Dim strFichier As String = Exporter(bLong, f)
            If strFichier = "" Then Return ""
            With StructMessagerie
                Dim strSep As String = If(String.IsNullOrEmpty(.Separ), ",", .Separ)
                Using oSMTP As New SmtpClient(.Serveur, .NumPortSMTP), oMail As New MailMessage
                    If .AuthentifSMTP = 1 Then
                        If .UserSMTP <> "" And .PasswSMTP <> "" Then
                            oSMTP.Credentials = New System.Net.NetworkCredential(.UserSMTP, .PasswSMTP)
                        Else
                            oSMTP.UseDefaultCredentials = True
                        End If
                    End If
                    If .ExpeditMessage <> "" Then oMail.From = New MailAddress(.ExpeditMessage)
                    For Each a As String In Split(.EnvoiaMessage & "", strSep)
                        If Trim(a) <> "" Then oMail.To.Add(Trim(a))
                    Next
                    For Each a As String In Split(.ccaMessage & "", strSep)
                        If Trim(a) <> "" Then oMail.CC.Add(Trim(a))
                    Next
                    oMail.Subject = .SujetMessage
                    oMail.Body = .CorpsMessage
                    oMail.Attachments.Add(New Attachment(strFichier))
                    oSMTP.Send(oMail)
                    Return "Envoyé à " & oMail.To.ToString()
                End Using
            End With
        End Function

    End Class

End Namespace
