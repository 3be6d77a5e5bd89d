Imports System.Reflection
Imports MySqlConnector
Imports System.IO

''' <summary>Remet la base de données à neuf (db/) avant chaque classe de tests.</summary>
Public Class BaseNeuve
    Public Sub New()
        Outils.RemettreBase()
    End Sub
End Class

Friend Module Outils

    ''' <summary>Racine du dépôt (le dossier qui contient .ci).</summary>
    Public Function Racine() As String
        Dim d As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(d, ".ci"))
            d = Path.GetDirectoryName(d.TrimEnd("/"c))
        Loop
        Return d
    End Function

    Public Sub RemettreBase()
        Dim p As Process = Process.Start(New ProcessStartInfo("bash", """" & Path.Combine(Racine(), ".ci", "mariadb.sh") & """ reset") With {.UseShellExecute = False})
        p.WaitForExit()
        Assert.Equal(0, p.ExitCode)
    End Sub

    ''' <summary>Ouvre la fenêtre principale comme au démarrage et valide la connexion saisie.</summary>
    Public Function Connecter(Optional ByVal Login As String = "DRANOTRA", Optional ByVal MotDePasse As String = "DRANOTRA") As FrmPrincipale
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        Dim f As New FrmPrincipale
        f.Show()
        Application.DoEvents()
        f.TxtMdP0.Text = Login
        f.TxtMdP1.Text = MotDePasse
        f.CmdVA0.PerformClick()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Répond à la prochaine boîte modale de type T comme un utilisateur : dès qu'elle est ouverte,
    ''' l'action reçoit la boîte (remplir un champ, cliquer un bouton).
    ''' </summary>
    Public Sub Repondre(Of T As Form)(ByVal action As Action(Of T))
        Attendre(Function(f) TypeOf f Is T, Sub(f) action(DirectCast(f, T)))
    End Sub

    ''' <summary>Texte lu dans la dernière boîte de message montrée, rendu par MessageSuivant.</summary>
    Public Function MessageSuivant() As Func(Of String)
        Dim texte As String = Nothing
        Repondre(Of FrmMessageRes)(Sub(m)
                                        texte = m.lblTexte.Text
                                        m.cmdOK.PerformClick()
                                    End Sub)
        Return Function() texte
    End Function

    ''' <summary>Ce que fait la souris : appelle la méthode protégée nom du contrôle.</summary>
    Sub Protege(ByVal c As Object, ByVal nom As String, ByVal e As EventArgs)
        c.GetType().GetMethod(nom, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    ''' <summary>Première colonne des lignes rendues, jointes par des virgules ; valeurs en paramètres @p0, @p1…</summary>
    Function Base(ByVal sql As String, ParamArray valeurs() As Object) As String
        Using cn As New MySqlConnection("Server=127.0.0.1;Port=" & If(Environment.GetEnvironmentVariable("DRANOTRA_DB_PORT"), "3306") & ";User ID=dranotra;Password=dranotra;Database=dranotra")
            cn.Open()
            Dim cmd As New MySqlCommand(sql, cn)
            For i = 0 To valeurs.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valeurs(i))
            Next
            Dim lu As New List(Of String)
            Using r = cmd.ExecuteReader()
                While r.Read()
                    lu.Add(Convert.ToString(r(0)))
                End While
            End Using
            Return String.Join(",", lu)
        End Using
    End Function

    ''' <summary>Comme Repondre, pour une boîte que son nom ou le nom de son type désigne.</summary>
    Sub RepondreA(ByVal nom As String, ByVal action As Action(Of Form))
        Attendre(Function(b) b.Name = nom OrElse b.GetType().Name = nom, action)
    End Sub

    ''' <summary>Toutes les 100 ms, la première fenêtre visible que voulue accepte est passée à action, une fois.</summary>
    Private Sub Attendre(ByVal voulue As Func(Of Form, Boolean), ByVal action As Action(Of Form))
        Dim minuterie As New Timer With {.Interval = 100}
        AddHandler minuterie.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If f.Visible AndAlso voulue(f) Then
                        minuterie.Stop()
                        minuterie.Dispose()
                        ' Une action qui échoue ferme la fenêtre : le test reprend la main et ses vérifications échouent.
                        Try
                            action(f)
                        Catch
                            f.Close()
                        End Try
                        Exit For
                    End If
                Next
            End Sub
        minuterie.Start()
    End Sub

    ''' <summary>Le prochain dialogue d'ouverture de fichier reçoit chemin comme nom de fichier, puis Ouvrir.</summary>
    Sub ChoisirFichier(ByVal chemin As String)
        RepondreA("DialogForm", Sub(d)
                                    Dim pile As New Stack(Of Control)(d.Controls.Cast(Of Control))
                                    While pile.Count > 0
                                        Dim c = pile.Pop()
                                        If TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then c.Text = chemin
                                        For Each x As Control In c.Controls
                                            pile.Push(x)
                                        Next
                                    End While
                                    CType(d.AcceptButton, Button).PerformClick()
                                End Sub)
    End Sub

    ' Dossier où l'imprimante PDF (cups-pdf) écrit : Out de /etc/cups/cups-pdf.conf, ${HOME}/PDF d'ordinaire
    Public Function DossierPdf() As String
        Dim sortie As String = File.ReadAllLines("/etc/cups/cups-pdf.conf").Select(Function(l) l.Trim()).Where(Function(l) l.StartsWith("Out ")).Select(Function(l) l.Substring(4).Trim()).DefaultIfEmpty("${HOME}/PDF").Last()
        Return sortie.Replace("${HOME}", Environment.GetEnvironmentVariable("HOME"))
    End Function

    Public Function Executer(ByVal programme As String, ByVal arguments As String) As String
        Dim p As Process = Process.Start(New ProcessStartInfo(programme, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim texte As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return texte
    End Function

    ' Le PDF nouveau (absent de avant) qui contient le texte attendu, dès que l'imprimante l'a écrit
    Public Function PdfImprime(ByVal avant As String(), ByVal attendu As String) As String
        For essai As Integer = 1 To 120
            If Directory.Exists(DossierPdf()) Then
                For Each pdf As String In Directory.GetFiles(DossierPdf(), "*.pdf").Except(avant)
                    If Executer("pdftotext", """" & pdf & """ -").Contains(attendu) Then Return pdf
                Next
            End If
            Threading.Thread.Sleep(500)
        Next
        Throw New Exception("aucun PDF imprimé avec " & attendu)
    End Function

    Public Function PdfsPresents() As String()
        If Not Directory.Exists(DossierPdf()) Then Return New String() {}
        Return Directory.GetFiles(DossierPdf(), "*.pdf")
    End Function

    ''' <summary>
    ''' Ouvre l'Administration depuis la barre d'outils, double-clique sur l'entrée cle et traite la
    ''' fenêtre modale qu'elle ouvre avec action ; la fenêtre est refermée ensuite dans tous les cas.
    ''' </summary>
    Public Sub Lancer(Of T As Form)(ByVal principale As FrmPrincipale, ByVal cle As String, ByVal action As Action(Of T))
        Dim erreur As Exception = Nothing
        Dim vue As Boolean = False
        Repondre(Of T)(Sub(f)
                           vue = True
                           Try
                               action(f)
                           Catch ex As Exception
                               erreur = ex
                           Finally
                               f.Close()
                           End Try
                       End Sub)
        principale.TSBAdm.PerformClick()
        Dim adm As FrmAdministration = Application.OpenForms.OfType(Of FrmAdministration)().Last()
        adm.LstvAdmin.FocusedItem = adm.LstvAdmin.Items(cle)
        Protege(adm.LstvAdmin, "OnDoubleClick", EventArgs.Empty)
        adm.But_Admin0.PerformClick()
        Assert.True(vue, cle & " n'a rien ouvert")
        If erreur IsNot Nothing Then Throw New Exception(cle, erreur)
    End Sub

    ''' <summary>Ligne de commande du programme qui montre le fichier (pas xdg-open), arrêté ensuite avec xdg-open ; "" si aucun en 10 s.</summary>
    Public Function Visionneuse(ByVal fichier As String) As String
        For essai = 1 To 100
            Dim lances As New Dictionary(Of Integer, String)
            For Each d In Directory.GetDirectories("/proc").Where(Function(x) Path.GetFileName(x).All(AddressOf Char.IsDigit))
                Try
                    Dim ligne = File.ReadAllText(Path.Combine(d, "cmdline")).Replace(ControlChars.NullChar, " ")
                    If ligne.Contains(fichier) Then lances(CInt(Path.GetFileName(d))) = ligne
                Catch ex As IOException
                End Try
            Next
            Dim vue = lances.Values.FirstOrDefault(Function(l) Not l.Contains("xdg-open"))
            If vue IsNot Nothing Then
                ' xdg-open d'abord, pour qu'il ne signale pas la fin de la visionneuse
                For Each p In lances.OrderBy(Function(x) x.Value = vue)
                    Process.GetProcessById(p.Key).Kill()
                Next
                Return vue
            End If
            Threading.Thread.Sleep(100)
        Next
        Return ""
    End Function

End Module
