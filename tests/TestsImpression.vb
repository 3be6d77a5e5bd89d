Imports System.IO

' Editions de la bibliothèque d'impression : les lignes que chaque formule de sélection retient
Public Class TestsImpression
    Implements IClassFixture(Of BaseNeuve)

    Public Sub New()
        Connecter()
        Dim ds As DataSet = Nothing
        OuvrirDataSet("select count(*) from emprunteurs", ds)
        If ds.Tables(0).Rows(0).Item(0) = 0 Then
            ExecuteSQL("insert into fpieces values('F1','Famille 1')")
            ExecuteSQL("insert into fpieces values('F2','Famille 2')")
            For Each p As String In {"A:F1", "B:F1", "C:F2"}
                ExecuteSQL("insert into pieces(id_piece,id_fp,des_piece,etatsys) values('" & p.Split(":"c)(0) & "','" & p.Split(":"c)(1) & "','Pièce','0')")
            Next
            ExecuteSQL("update pieces set etatsys=-1 where id_piece='B'")
            For Each e As String In {"E1", "E2"}
                ExecuteSQL("insert into emprunteurs values('" & e & "','Emprunteur " & e & "',null,1,null,null,null,null,'" & e & "@local',null,0,null)")
            Next
            ExecuteSQL("insert into prets values('PR1','E1',null,null,'2026-03-01 09:00','2026-03-02','2026-03-05',null,null,0,null)")
            ExecuteSQL("insert into prets values('PR2','E2',null,null,'2026-03-31 23:59','2026-04-02','2026-04-05',null,null,1,null)")
            ExecuteSQL("insert into prets values('PR3','E1',null,null,'2026-04-01 00:00','2026-04-02','2026-04-05',null,null,2,null)")
            ExecuteSQL("insert into mvts_pieces values('A',null,'2026-03-10 10:00','E1','PR1',1)")
            ExecuteSQL("insert into mvts_pieces values('C',null,'2026-03-11 23:30','E2','PR2',1)")
            ExecuteSQL("insert into mvts_pieces values('A',null,'2026-03-12 08:00','E1','PR1',2)")
        End If
    End Sub

    Private Shared Function Ids(ByVal idFonction As Short, ByVal formule As String, Optional ByVal col As Integer = 0) As String
        ObjImpression.IdFonction = idFonction
        Return String.Join(",", ObjImpression.LireLignes(formule).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(col))))
    End Function

    <Fact>
    Public Sub Prets_par_plage_de_dates_et_etats_ou_par_numeros()
        Assert.Equal("PR1,PR2", Ids(1, "({prets.dcrea_pr} in date (2026,03,01) to date (2026,03,31)) and ({prets.etat} = 0  or {prets.etat} = 1 )"))
        Assert.Equal("PR1", Ids(1, "({prets.dcrea_pr} in date (2026,03,01) to date (2026,04,30)) and ({prets.etat} = 0 )"))
        Assert.Equal("PR1,PR3", Ids(1, "({prets.num_pr} = ""PR1"") Or ({prets.num_pr} = ""PR3"") "))
    End Sub

    <Fact>
    Public Sub Pieces_par_famille_et_etat_ou_toutes()
        Assert.Equal("A", Ids(2, "({pieces.id_fp}=""F1"") AND ({pieces.etatsys}>=0)"))
        Assert.Equal("A,B,C", Ids(2, ""))
    End Sub

    <Fact>
    Public Sub Mouvements_par_plage_et_piece()
        Assert.Equal("A,C,A", Ids(3, "({mvts_pieces.date_ev} in date (2026,03,10) to date (2026,03,12))", 1))
        Assert.Equal("A", Ids(3, "({mvts_pieces.date_ev} in date (2026,03,10) to date (2026,03,11)) and ({mvts_pieces.id_piece} = ""A"")", 1))
    End Sub

    <Fact>
    Public Sub Emprunteurs_exportes_et_envoyes_par_la_boite_d_impression()
        Dim m = ObjImpression.StructMessagerie
        m.EnvoiaMessage = "a@local,b@local"
        m.SujetMessage = "Emprunteur E2"
        m.ExpeditMessage = "dranotra@local"
        ObjImpression.StructMessagerie = m
        ObjImpression.IdFonction = 4
        ObjImpression.ParamCourt = "({emprunteurs.id_empr}=""E2"")"
        ObjImpression.ParamLong = ""
        ObjImpression.Titre = "Liste emprunteurs"
        Dim etat As String = Nothing
        RepondreA("FrmImpression", Sub(f)
                                       CType(f.Controls("CmdExporter"), Button).PerformClick()
                                       CType(f.Controls("CmdEnvoyer"), Button).PerformClick()
                                       etat = f.Controls("LblEtat").Text
                                       f.Close()
                                   End Sub)
        Dim nouveaux As String = Path.Combine(Environment.GetEnvironmentVariable("DRANOTRA_SMTP_MAILDIR"), "new")
        Dim avant As Integer = Directory.GetFiles(nouveaux).Length
        ObjImpression.Imprime()
        Dim export() As String = File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Liste emprunteurs.txt"))
        Assert.Equal(3, export.Length)
        Assert.StartsWith("E2" & vbTab, export(2))
        Assert.StartsWith("Envoyé", etat)
        Dim recu As String = File.ReadAllText(Directory.GetFiles(nouveaux).OrderBy(Function(x) File.GetLastWriteTime(x)).Last())
        Assert.Equal(avant + 1, Directory.GetFiles(nouveaux).Length)
        Assert.Contains("Subject: Emprunteur E2", recu)
        Assert.Contains("b@local", recu)
    End Sub

End Class
