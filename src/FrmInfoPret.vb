' Shows one loan, chosen by the shared value vgPret_Info, in a form. On load, the labels and grid
' captions are first filled with localized strings. Three queries then run in turn: the loan
' header fills the text boxes, the loan lines joined to their pieces fill C1FGLignes, and the
' movement history, newest first, fills C1FGHisto. Each DataSet is disposed before the same
' variable is reused for the next query. The toolbar button only closes the form.
Option Strict Off
Option Explicit On

Imports C1.Win.C1FlexGrid

Friend Class FrmInfoPret
	Inherits System.Windows.Forms.Form
	Private Sub FrmInfoPret_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Me.Icon = Obj_Res_Dranotra.LireResIcone(1)

		Obj_Res_Dranotra.InitToolStrip(TlbPret, 1, New Short() {0}, New Short() {27}, New Short() {22})

		Text = LireChaine(40)
		
		lblmodop0.Text = LireChaine(28)
		lblmodop1.Text = LireChaine(37)
		lblmodop3.Text = LireChaine(291)
		lblmodop5.Text = LireChaine(31)
		lblmodop7.Text = LireChaine(41)
		lblmodop8.Text = LireChaine(127)
		lblmodop9.Text = LireChaine(128)
		lblmodop10.Text = LireChaine(33)

		
		' Lignes Prets
		C1FGLignes.Cols(0).Caption = LireChaine(205)
		C1FGLignes.Cols(1).Caption = LireChaine(28)
		C1FGLignes.Cols(2).Caption = LireChaine(29)
		C1FGLignes.Cols(3).Caption = LireChaine(33)
		C1FGLignes.Cols(4).Caption = LireChaine(127)
		C1FGLignes.Cols(5).Caption = LireChaine(192)
		C1FGLignes.Cols(6).Caption = LireChaine(128)
		C1FGLignes.Cols(7).Caption = LireChaine(180)
		C1FGLignes.Cols(8).Caption = LireChaine(305)
		C1FGLignes.Cols(9).Caption = LireChaine(335)
		
		Init_C1FG(C1FGLignes, 1)
		
		
		' Historique Mouvement du Prêt
		C1FGHisto.Cols(0).Caption = LireChaine(248)
		C1FGHisto.Cols(1).Caption = LireChaine(28)
		C1FGHisto.Cols(2).Caption = LireChaine(291)
		
		Init_C1FG(C1FGHisto, 1)
		
		Dim Rs As DataSet
		' Row 0 is read below with no row count check, so vgPret_Info must match an existing loan.
		Call OuvrirDataSet("select * from prets where num_pr=" & FcStr(vgPret_Info), Rs)
		
		TxtMoDop0.Text = vgPret_Info
		TxtMoDop1.Text = AfficheStr(Rs.Tables(0).Rows(0)(1))
	    TxtMoDop3.Text = AfficheStr(Rs.Tables(0).Rows(0)(2))
		TxtMoDop5.Text = AfficheStr(Rs.Tables(0).Rows(0)(3))
		TxtMoDop7.Text = AfficheDate(1, Rs.Tables(0).Rows(0)(4))
		TxtMoDop8.Text = AfficheDate(1, Rs.Tables(0).Rows(0)(5))
		TxtMoDop9.Text = AfficheDate(1, Rs.Tables(0).Rows(0)(6))
		' Status codes 0, 1 and 2 map to string ids 42, 159 and 175; any other code leaves
		' TxtMoDop10 as it was.
		Select Case Rs.Tables(0).Rows(0)(9)
			Case 0 : TxtMoDop10.Text = LireChaine(42)
			Case 1 : TxtMoDop10.Text = LireChaine(159)
			Case 2 : TxtMoDop10.Text = LireChaine(175)
		End Select
		Rs.Dispose()
		
		' Lignes Prets
		Call OuvrirDataSet("select nl_pr,lignes_prets.id_piece,des_piece,etat,dd_pr_dem,dd_pr_reel,dr_pr_dem,dr_pr_reel,comdep,comret from lignes_prets,pieces where lignes_prets.id_piece=pieces.id_piece and lignes_prets.num_pr=" & FcStr(vgPret_Info) & " order by nl_pr", Rs)
		Dim NmcEtat As String
		Dim i As Integer
		' NmcEtat is declared outside the loop, so a state outside 0 to 3 shows the previous row's
		' text, or nothing on the first row.
		For i = 0 To Rs.Tables(0).Rows.Count - 1
			Select Case Rs.Tables(0).Rows(i)(3)
				Case 0 : NmcEtat = LireChaine(42)
				Case 1 : NmcEtat = LireChaine(159)
				Case 2 : NmcEtat = LireChaine(175)
				Case 3 : NmcEtat = LireChaine(101)
			End Select

			' The ten tab-separated fields follow the query's column order and line up with the
			' captions set on columns 0 to 9.
			C1FGLignes.AddItem(Rs.Tables(0).Rows(i)(0) & vbTab & AfficheStr(Rs.Tables(0).Rows(i)(1)) & vbTab & AfficheStr(Rs.Tables(0).Rows(i)(2)) & vbTab & NmcEtat & vbTab & AfficheDate(1, Rs.Tables(0).Rows(i)(4)) & vbTab & AfficheDate(1, Rs.Tables(0).Rows(i)(5)) & vbTab & AfficheDate(1, Rs.Tables(0).Rows(i)(6)) & vbTab & AfficheDate(1, Rs.Tables(0).Rows(i)(7)) & vbTab & AfficheStr(Rs.Tables(0).Rows(i)(8)) & vbTab & AfficheStr(Rs.Tables(0).Rows(i)(9)))
		Next 
		Rs.Dispose()
		C1FGLignes.AutoSizeCols()

		' Historique Mouvements pour la pièce sélectionée
		Call OuvrirDataSet("select date_ev,id_piece,objet from mvts_pieces where numpr=" & FcStr(vgPret_Info) & " order by date_ev desc", Rs)
		' The fill call is skipped when the loan has no movements.
		If Rs.Tables(0).Rows.Count > 0 Then
			Call RemplirC1FG_DS(C1FGHisto, Rs, 1, 0, 3, New Short() {0, 1, 2}, New Char() {"H"c, "T"c, "T"c}, True)
		End If        
		Rs.Dispose()
	End Sub
	
	Private Sub TlbBS_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ToolStripButton1.Click
		Close()
	End Sub
End Class
