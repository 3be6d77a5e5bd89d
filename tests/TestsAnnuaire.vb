' Connexion d'un utilisateur d'annuaire (util_local 0) sur l'annuaire de cette machine (slapd, db/annuaire.ldif)
Public Class TestsAnnuaire
    Implements IClassFixture(Of BaseNeuve)

    ''' <summary>Inscrit l'utilisateur d'annuaire (login = DN de son compte) avec les droits 0101000000.</summary>
    Private Shared Sub Inscrire(ByVal Login As String)
        ' A login runs first, which makes the test binaries' folder current and starts the
        ' application before any SQL is sent.
        Connecter()
        ' The delete step lets Inscrire run again in the same class, because each Theory case
        ' reuses the database the fixture reset once.
        ExecuteSQL("delete from utilisateurs where id_util='XANNU'")
        ' The row is stored with util_local 0 and the directory server plus base DN. The login is
        ' quoted with FcStr.
        ExecuteSQL("insert into utilisateurs values('XANNU','DUPONT','Jean','-','0101000000',null,0,'localhost:3890/dc=dranotra,dc=local'," & FcStr(Login) & ")")
    End Sub

    <Fact>
    Public Sub Compte_d_annuaire_connecte_avec_ses_droits()
        Inscrire("CN=JDUPONT,DC=DRANOTRA,DC=LOCAL")
        ' The login is typed in lowercase against a DN stored in uppercase. The password is
        ' checked by the directory server.
        Dim f As FrmPrincipale = Connecter("cn=jdupont,dc=dranotra,dc=local", "Dupont-15")
        Assert.True(f.TlbDranotra.Visible)
        Assert.False(f.FraMdp.Visible)
        Assert.Equal("XANNU", vgId_Util)
        ' Rights 0101000000 leave toolbar item 2 enabled and items 0 and 4 disabled.
        Assert.False(f.TlbDranotra.Items(0).Enabled)
        Assert.True(f.TlbDranotra.Items(2).Enabled)
        Assert.False(f.TlbDranotra.Items(4).Enabled)
    End Sub

    <Theory>
    <InlineData("CN=JDUPONT,DC=DRANOTRA,DC=LOCAL", "DUPONT-15")>
    <InlineData("CN=JDUPONT,DC=DRANOTRA,DC=LOCAL", "")>
    <InlineData("CN=INCONNU,DC=DRANOTRA,DC=LOCAL", "Dupont-15")>
    Public Sub Mot_de_passe_faux_ou_compte_inconnu_refuse(ByVal Login As String, ByVal MotDePasse As String)
        Inscrire(Login)
        ' Armed before Connecter, because the refusal box is modal during the login click. All
        ' three cases (wrong case, empty password, unknown account) expect string 11, with the
        ' login frame still showing.
        Dim lu = MessageSuivant()
        Dim f As FrmPrincipale = Connecter(Login, MotDePasse)
        Assert.Equal(LireChaine(11), lu())
        Assert.False(f.TlbDranotra.Visible)
        Assert.True(f.FraMdp.Visible)
    End Sub

End Class
