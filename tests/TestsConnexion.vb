' Connexion (FrmPrincipale) et fonctions du module Declarations sur la base réelle
Public Class TestsConnexion
    Implements IClassFixture(Of BaseNeuve)

    ''' <summary>
    ''' Returns the first column of the first row. A query with no rows throws on Rows(0), so
    ''' callers only ask for rows they know exist.
    ''' </summary>
    Private Shared Function Lire(ByVal requete As String) As Object
        Dim ds As DataSet = Nothing
        OuvrirDataSet(requete, ds)
        Return ds.Tables(0).Rows(0).Item(0)
    End Function

    <Fact>
    Public Sub Connexion_acceptee_ouvre_la_barre_selon_les_droits()
        Connecter()
        ExecuteSQL("insert into emprunteurs values('E1','Emprunteur',null,1,null,null,null,null,null,null,0,null)")
        ' One borrower and one loan whose three dates are today, nine days back and two days back.
        ' After login the status label is expected to show 1 for it.
        ExecuteSQL("insert into prets values('P1','E1',null,null," & FcDate(1, Today) & "," & FcDate(1, Today.AddDays(-9)) & "," & FcDate(1, Today.AddDays(-2)) & ",null,null,0,null)")
        ' A second user with its own rights string. It logs in below with a lowercase login and
        ' password.
        ExecuteSQL("insert into utilisateurs values('XLIMITE','LIMITE','L','XX','0101000000',null,1,null,'LIMITE')")

        Dim f As FrmPrincipale = Connecter()
        Assert.True(f.TlbDranotra.Visible)
        Assert.False(f.FraMdp.Visible)
        Assert.True(f.FraRapide.Visible)
        ' The default connection enables items 0 and 8. The limited user gets items 0 and 4
        ' disabled and item 2 enabled, and the quick frame is hidden.
        Assert.True(f.TlbDranotra.Items(0).Enabled And f.TlbDranotra.Items(8).Enabled)
        Assert.Equal(LireChaine(318) & " : 1", f.LblEtats0.Text)

        f = Connecter("limite", "xx")
        Assert.True(f.TlbDranotra.Visible)
        Assert.False(f.TlbDranotra.Items(0).Enabled)
        Assert.True(f.TlbDranotra.Items(2).Enabled)
        Assert.False(f.TlbDranotra.Items(4).Enabled)
        Assert.False(f.FraRapide.Visible)
    End Sub

    <Fact>
    Public Sub Mauvais_mot_de_passe_refuse()
        ' MessageSuivant is taken before the login so the message raised during it is captured;
        ' lu() reads it afterwards.
        Dim lu = MessageSuivant()
        Dim f As FrmPrincipale = Connecter("DRANOTRA", "FAUX")
        Assert.Equal(LireChaine(11), lu())
        Assert.False(f.TlbDranotra.Visible)
        Assert.True(f.FraMdp.Visible)
    End Sub

    <Fact>
    Public Sub Premiere_connexion_ecrit_les_dates_d_essai()
        Connecter()
        ' A first connection leaves these values in configuration: horizon 1, drpr 90 days before
        ' today and ddal 140 days before today.
        Assert.Equal(1S, Lire("select horizon from configuration"))
        Assert.Equal(Today.AddDays(-90), Lire("select drpr from configuration"))
        Assert.Equal(Today.AddDays(-140), Lire("select ddal from configuration"))
    End Sub

    <Fact>
    Public Sub Fonctions_du_module_sur_la_base()
        Connecter()
        ' FcStr doubles the single quote and wraps the text in quotes. An empty string becomes SQL
        ' null, and so do an invalid date and a non-numeric number.
        Assert.Equal("'l''eau'", FcStr("l'eau"))
        Assert.Equal("null", FcStr(""))
        Assert.Equal("null", FcDate(1, "pas une date"))
        ' The decimal comma becomes a point for SQL, so "3,5" gives "3.5". AfficheNum in mode 0
        ' shows two decimals, so "2,5" gives "2,50".
        Assert.Equal("3.5", FcNum("3,5"))
        Assert.Equal("null", FcNum("abc"))
        Assert.Equal("2,50", AfficheNum(0, "2,5"))

        ExecuteSQL("insert into emprunteurs values('E2','Emprunteur',null,1,null,null,null,null,null,null,0,null)")
        ' FcDate mode 2 keeps the time (14:30:05 is read back). Mode 1 keeps only the date,
        ' whether it gets a Date or a "dd/MM/yyyy" string.
        ExecuteSQL("insert into prets values('P2','E2'," & FcStr("l'objet") & ",null," & FcDate(2, New Date(2026, 3, 9, 14, 30, 5)) & "," & FcDate(1, "09/03/2026") & "," & FcDate(1, Today.AddDays(30)) & ",null,null,1," & FcNum(7.0) & ")")
        Assert.Equal(New Date(2026, 3, 9, 14, 30, 5), Lire("select dcrea_pr from prets where num_pr='P2'"))
        Assert.Equal(New Date(2026, 3, 9), Lire("select ddprdem from prets where num_pr='P2'"))
        Assert.Equal("l'objet", Lire("select objet from prets where num_pr='P2'"))
        Assert.Equal(1S, LireEtatPret("P2"))
        ' An unknown loan number yields -1 rather than an error.
        Assert.Equal(-1S, LireEtatPret("inconnu"))

        ExecuteSQL("update configuration set incb=41")
        ' The next piece code is incb + 1 padded to five digits: 41 gives "00042", and 99999 comes
        ' back as "00000".
        Assert.Equal("00042", ProchainCBPiece())
        ExecuteSQL("update configuration set incb=99999")
        Assert.Equal("00000", ProchainCBPiece())
    End Sub

End Class
