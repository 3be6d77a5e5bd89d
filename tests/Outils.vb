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
        Dim minuterie As New Timer With {.Interval = 100}
        AddHandler minuterie.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If TypeOf f Is T AndAlso f.Visible Then
                        minuterie.Stop()
                        minuterie.Dispose()
                        action(DirectCast(f, T))
                        Exit For
                    End If
                Next
            End Sub
        minuterie.Start()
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

End Module
