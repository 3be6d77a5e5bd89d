''' <summary>
''' Draws a scaled sheet preview for a label model. Load reads the mod_cb row for strIdModele and
''' shapes the form and PictPapier for portrait or landscape. PreparePapierAperPap then fills the
''' size fields in hundredths of an inch and checks that the label grid fits the sheet.
''' PictPapier_Paint reads those fields on each repaint to draw one green rectangle per label and
''' red margin lines.
''' </summary>
Friend Class FrmModeleCBAperPap
	Inherits System.Windows.Forms.Form
	Public strIdModele As String
	
	'Variables contenant les récupération des paramètres du papier
	Private HauteurPapier As Single
	Private LargeurPapier As Single
	'Variables contenant les récupération des paramètres de l'étiquette
	Private HauteurEtiquette As Single
	Private LargeurEtiquette As Single
	''' <summary>
	''' Margins, spacing and label sizes hold hundredths of an inch once PreparePapierAperPap has
	''' run.
	''' </summary>
	Private MargeHauteChoisie As Single
	Private MargeGaucheChoisie As Single
	Private NbColEtiq As Short
	Private NbLignEtiq As Short
	Private EspaceInterColonnes As Single
	Private EspaceInterLignes As Single
	
	Private Sub FrmCBAperPap_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim objDataset As DataSet
		Dim StrSql As String
		
		StrSql = "select * from mod_cb where id_modcb=" & FcStr(Me.strIdModele)
		Call OuvrirDataSet(StrSql, objDataset)
		
		' When no row matches, the sizing, preparation and handler wiring below are all skipped.
		If objDataset.Tables(0).Rows.Count > 0 Then
			
			PictPapier.Top = 2
			PictPapier.Left = 2
			' A zero in column 4 gives a box taller than wide. Any other value swaps the two
			' sides.
			If objDataset.Tables(0).Rows(0).Item(4) = 0 Then 
				Me.Height = 525 'pts
				Me.Width = 362 'pts
				PictPapier.Height = 496
				PictPapier.Width = 351
			Else
				Me.Height = 380 'pts
				Me.Width = 506 'pts
				PictPapier.Height = 351
				PictPapier.Width = 496
			End If
			' The title is set only when the labels fit. On failure a message is shown, but the
			' preview is still wired and painted.
			If PreparePapierAperPap(objDataset) = True Then
				Me.Text = Me.strIdModele
			End If
			
			'-- Affectation de l'événement Paint pour le picture Papier
			RemoveHandler PictPapier.Paint, AddressOf PictPapier_Paint
			' The Handles clause already attaches this handler. Removing one copy before adding
			' one leaves a single subscription, so a repaint draws once.
			AddHandler PictPapier.Paint, AddressOf PictPapier_Paint
		End If
		objDataset.Dispose()
		
	End Sub
	
	Private Function PreparePapierAperPap(ByRef objDataset As DataSet) As Boolean
		Dim HauteurPapierENmm, LargeurPapierEnmm As Single
		
		'Récupération sous forme Millimétre taille choisie papier
		With objDataset.Tables(0).Rows(0)
			' Column 3 picks the sheet size in millimetres, long side first: 0 is 210×148, 1 is
			' 297×210 and 2 is 420×297. Unknown codes fall back to 297×210.
			Select Case .Item(3)
				Case 0
					LargeurPapierEnmm = 210 '-- en mm
					HauteurPapierENmm = 148 '-- en mm
				Case 1
					LargeurPapierEnmm = 297 '-- en mm
					HauteurPapierENmm = 210 '-- en mm
				Case 2
					LargeurPapierEnmm = 420 '-- en mm
					HauteurPapierENmm = 297 '-- en mm
				Case Else
					LargeurPapierEnmm = 297 '-- en mm
					HauteurPapierENmm = 210 '-- en mm
			End Select
		End With
		
		If objDataset.Tables(0).Rows(0).Item(4) <> 0 Then
			' 3.937008 is 100/25.4, so 297 mm becomes about 1169.3 hundredths of an inch.
			LargeurPapier = LargeurPapierEnmm * 3.937008! '-- conversion (*100/25.4)
			HauteurPapier = HauteurPapierENmm * 3.937008! '-- conversion (*100/25.4)
		Else
			HauteurPapier = LargeurPapierEnmm * 3.937008! '-- conversion (*100/25.4)
			LargeurPapier = HauteurPapierENmm * 3.937008! '-- conversion (*100/25.4)
		End If
		MargeHauteChoisie = objDataset.Tables(0).Rows(0).Item(9) * 3.937008!
		MargeGaucheChoisie = objDataset.Tables(0).Rows(0).Item(10) * 3.937008!
		' Column 6 holds the column count and column 5 the row count.
		NbColEtiq = objDataset.Tables(0).Rows(0).Item(6)
		NbLignEtiq = objDataset.Tables(0).Rows(0).Item(5)
		EspaceInterColonnes = objDataset.Tables(0).Rows(0).Item(11) * 3.937008!
		EspaceInterLignes = objDataset.Tables(0).Rows(0).Item(12) * 3.937008!
		
		HauteurEtiquette = objDataset.Tables(0).Rows(0).Item(8) * 3.937008!
		LargeurEtiquette = objDataset.Tables(0).Rows(0).Item(7) * 3.937008!
		
		
		' The fit check runs only for codes 0 to 2. Higher codes always pass. A row of n labels
		' needs the margin, n widths and n−1 gaps. For example, 5 + 3×70 + 2×2 = 219 mm, which
		' fits a 297 mm width.
		If objDataset.Tables(0).Rows(0).Item(3) <= 2 Then
			If LargeurPapier < MargeGaucheChoisie + (NbColEtiq * LargeurEtiquette) + ((NbColEtiq - 1) * EspaceInterColonnes) Then
				Obj_Res_Dranotra.Message(12, "")
				PreparePapierAperPap = False
			ElseIf HauteurPapier < MargeHauteChoisie + (NbLignEtiq * HauteurEtiquette) + ((NbLignEtiq - 1) * EspaceInterLignes) Then 
				Obj_Res_Dranotra.Message(277, "")
				PreparePapierAperPap = False
			Else
				PreparePapierAperPap = True
			End If
		Else
			PreparePapierAperPap = True
		End If
	End Function
	Private Sub PictPapier_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictPapier.Paint
		Dim k As Short
		Dim objGraph As System.Drawing.Graphics
		Dim PositionGaucheZx As Single
		Dim RatioHori, RatioVert As Single
		Dim LargeurEtq, HauteurEtq As Single
		Dim PosdeHauteVariable As Single
		Dim nbLignes As Short
		
		objGraph = e.Graphics
		
		'------------------------------------------------------------
		'-- Chargement des valeurs dans les variables de travail
		'-- par rapport la taille du papier sous windows
		'------------------------------------------------------------
		
		RatioHori = PictPapier.Width / Me.LargeurPapier
		' The ratios map hundredths of an inch to box pixels. For example, 496/1169.3 is about
		' 0.424 for the long side.
		RatioVert = PictPapier.Height / Me.HauteurPapier
		LargeurEtq = Me.LargeurEtiquette * RatioHori
		HauteurEtq = Me.HauteurEtiquette * RatioVert
		PosdeHauteVariable = Me.MargeHauteChoisie * RatioVert
		
		'----------------------------
		'-- Génération de l'aperçu
		'----------------------------
		nbLignes = Me.NbLignEtiq
		' A local counter runs down from NbLignEtiq, drawing one row of labels per pass. The left
		' position is reset at the start of each row.
		Do While nbLignes <> 0
			PositionGaucheZx = Me.MargeGaucheChoisie * RatioHori
			For k = 1 To Me.NbColEtiq
				objGraph.DrawRectangle(System.Drawing.Pens.Green, PositionGaucheZx, PosdeHauteVariable, LargeurEtq, HauteurEtq)
				' Each step moves right by one label width plus the column gap, scaled to the box.
				PositionGaucheZx = PositionGaucheZx + ((Me.LargeurEtiquette + Me.EspaceInterColonnes) * RatioHori)
			Next k
			PosdeHauteVariable = PosdeHauteVariable + ((Me.HauteurEtiquette + Me.EspaceInterLignes) * RatioVert)
			' A local copy is decremented, so the field keeps its value for later paints.
			nbLignes = nbLignes - 1
		Loop 
		' The red lines mark the left and top margins at their scaled positions.
		objGraph.DrawLine(System.Drawing.Pens.Red, Me.MargeGaucheChoisie * RatioHori, 0.0!, Me.MargeGaucheChoisie * RatioHori, Me.HauteurPapier)
		objGraph.DrawLine(System.Drawing.Pens.Red, 0.0!, Me.MargeHauteChoisie * RatioVert, Me.LargeurPapier, Me.MargeHauteChoisie * RatioVert)
	End Sub
End Class
