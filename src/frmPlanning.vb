' Shows the loans created between the two date boxes as a planning grid with one column per day,
' plus a second grid, shown or hidden on request, listing the lines of the selected loan.
' RelirePrets builds a filter from the dates and the state checkboxes, sizes the day columns from
' the earliest and latest dates it finds, loads the loans and passes them to AffichePlanning.
' AffichePlanning draws an image bar for each loan, shades weekends and today, then calls
' RemplirLignesPret for the first loan. Prechargement has to run before the form loads, so that
' the styles exist when Load first draws the grid.
Imports C1.Win.C1FlexGrid

Friend Class frmPlanning
    Inherits System.Windows.Forms.Form


   ''' <summary>
   ''' Tracks whether the lines grid is shown. CmdLigne_Click flips it, and the resize and selection
   ''' handlers read it.
   ''' </summary>
   Private bLignesVisible As Boolean = False
   ''' <summary>
   ''' Bounds of the planning, with the time of day removed. Column 2 is vDateMin and the last
   ''' column is vDateMax.
   ''' </summary>
   Private vDateMin As Date
   Private vDateMax As Date

   ''' <summary>
   ''' The last filter text applied. RelirePrets rebuilds the grid only when the new filter differs
   ''' from it, so leaving a date box without changing anything costs no query.
   ''' </summary>
   Dim strReqEnCours As String = ""
   ''' <summary>
   ''' Loan number whose lines are currently in C1FGLignes. RemplirLignesPret skips the query when
   ''' the selected loan matches it.
   ''' </summary>
   Dim strPretChoisi As String = ""
   ''' <summary>
   ''' Loan rows for AffichePlanning. Its columns are read by position (0 number, 1 borrower, 2
   ''' state, 3 start, 4 end, 6 description), so the select list and the indexes must change
   ''' together.
   ''' </summary>
   Dim oDataSetPrets As DataSet
   'Styles
   Private PersoStyle As CellStyle
   Private TodayStyle As CellStyle
   Private WeekEndStyle As CellStyle
   ''' <summary>
   ''' Scratch range that AffichePlanning reuses each time it applies a style.
   ''' </summary>
   Dim rg As CellRange

   ''' <summary>
   ''' Creates the three grid styles that AffichePlanning assigns: red text for overdue loans, and
   ''' background colours for today and weekends.
   ''' </summary>
   Public Sub Prechargement()
      'Styles
      PersoStyle = C1FGPrets.Styles.Add("PersoStyle", 0)
      PersoStyle.ForeColor = Color.Red
      TodayStyle = C1FGPrets.Styles.Add("TodayStyle", 0)
      TodayStyle.BackColor = Color.IndianRed
      WeekEndStyle = C1FGPrets.Styles.Add("WeekEndStyle", 0)
      WeekEndStyle.BackColor = Color.LightGray
   End Sub

   ''' <summary>
   ''' Toggles the lines grid, but only when the planning holds at least one loan row below the two
   ''' header rows.
   ''' </summary>
   Private Sub CmdLigne_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdLigne.Click
      If C1FGPrets.Rows.Count > 2 Then
         If bLignesVisible Then
            C1FGLignes.Visible = False
            CmdLigne.Text = ">>"
         Else
            'Remplir les lignes pret en cours
            RemplirLignesPret()
            C1FGLignes.Visible = True
            CmdLigne.Text = "<<"
         End If
         bLignesVisible = Not bLignesVisible
         ' Calls the resize handler directly to share the space between the two grids for the new
         ' mode.
         frmPlanning_Resize(Me, New System.EventArgs())
      End If
   End Sub

   ''' <summary>
   ''' Reloads and redraws the planning from the date boxes and state checkboxes. It does nothing
   ''' when the resulting filter equals strReqEnCours.
   ''' </summary>
   Private Sub RelirePrets()
      Dim i As Integer
      Dim iOldMonth As Short
      Dim strTous As String
      Dim oDataSet As DataSet
      Dim strWhere As String


      strTous = ""
      If IsNothing(oDataSetPrets) = False Then
         'Libérer le dataset précédent
         oDataSetPrets.Dispose()
      End If
      'Lire les etats
      If ChkEtat0.CheckState = CheckState.Checked Then
         strWhere = " and (prets.etat=0"
      Else
         strWhere = ""
      End If
      If ChkEtat1.CheckState = CheckState.Checked Then
         If strWhere = "" Then
            strWhere = " and (prets.etat=1 "
         Else
            strWhere = strWhere & " or prets.etat=1"
         End If
      End If
      If ChkEtat2.CheckState = CheckState.Checked Then
         If strWhere = "" Then
            strWhere = " and (prets.etat=2)"
         Else
            strWhere = strWhere & " or prets.etat=2)"
         End If
      Else
         If Not strWhere = "" Then
            strWhere = strWhere & ")"
         End If
      End If
      'Lire les prets entre les deux dates
      Dim strNouvReq As String = FcDate(1, TxtDate0.Text) & " and dcrea_pr<=" & FcDate(1, TxtDate1.Text) & strTous & strWhere
      If Not strReqEnCours = strNouvReq Then
         strReqEnCours = strNouvReq
         ' Resets the grid to its two fixed header rows and two fixed columns before the new
         ' columns and rows are added.
         C1FGPrets.Rows.Count = 2
         C1FGPrets.Cols.Count = 2
         C1FGPrets.Cols.Fixed = 2
         Try
            'Lire la date min et max
            OuvrirDataSet("select min(ddprdem),min(ddprreel),max(drprdem),max(drprreel) from prets,emprunteurs where prets.id_empr=emprunteurs.id_empr and dcrea_pr>=" & strNouvReq, oDataSet)
            'if any row
            If IsDBNull(oDataSet.Tables.Item(0).Rows.Item(0).Item(0)) = False Then
               'Déterminer le min entre la réservation et le retrait
               If IsDBNull(oDataSet.Tables.Item(0).Rows.Item(0).Item(1)) Then
                  vDateMin = oDataSet.Tables.Item(0).Rows.Item(0).Item(0)
               Else
                  If oDataSet.Tables.Item(0).Rows.Item(0).Item(0) < oDataSet.Tables.Item(0).Rows.Item(0).Item(1) Then
                     vDateMin = oDataSet.Tables.Item(0).Rows.Item(0).Item(0)
                  Else
                     vDateMin = oDataSet.Tables.Item(0).Rows.Item(0).Item(1)
                  End If
               End If
               'Déterminer le max entre la réservation et le retrait
               If IsDBNull(oDataSet.Tables.Item(0).Rows.Item(0).Item(3)) Then
                  vDateMax = oDataSet.Tables.Item(0).Rows.Item(0).Item(2)
               Else
                  If oDataSet.Tables.Item(0).Rows.Item(0).Item(2) < oDataSet.Tables.Item(0).Rows.Item(0).Item(3) Then
                     vDateMax = oDataSet.Tables.Item(0).Rows.Item(0).Item(3)
                  Else
                     vDateMax = oDataSet.Tables.Item(0).Rows.Item(0).Item(2)
                  End If
               End If

               ' Removing the time makes the day counts below exact whole days.
               vDateMin = New Date(Year(vDateMin), Month(vDateMin), vDateMin.Day)
               vDateMax = New Date(Year(vDateMax), Month(vDateMax), vDateMax.Day)

               ' One column per day, both ends included. For 28 Jan to 3 Feb, DateDiff gives 6, so
               ' there are 9 columns and 3 Feb lands in column 8.
               C1FGPrets.Cols.Count = 2 + DateDiff(Microsoft.VisualBasic.DateInterval.Day, vDateMin, vDateMax) + 1
               'Ajouter autant colonne que necaissaire
               iOldMonth = 0
               For i = 2 To C1FGPrets.Cols.Count - 1
                  ' Row 0 shows the month number only in the first column of each month. In the
                  ' example above, "1" goes in column 2 and "2" goes in column 6 (1 Feb). Row 1
                  ' shows the day of the month.
                  If Not DatePart(Microsoft.VisualBasic.DateInterval.Month, DateAdd(Microsoft.VisualBasic.DateInterval.Day, i - 2, vDateMin)) = iOldMonth Then
                     iOldMonth = DatePart(Microsoft.VisualBasic.DateInterval.Month, DateAdd(Microsoft.VisualBasic.DateInterval.Day, i - 2, vDateMin))
                     C1FGPrets(0, i) = Format(iOldMonth, "##")
                  End If
                  C1FGPrets(1, i) = DatePart(Microsoft.VisualBasic.DateInterval.Day, DateAdd(Microsoft.VisualBasic.DateInterval.Day, i - 2, vDateMin))
               Next i
               ' Loans are ordered by planned start, so rows are added in that order.
               OuvrirDataSet("select num_pr,prets.id_empr,prets.etat,ddprdem,drprdem,prets.objet,des_elem from prets,emprunteurs where prets.id_empr=emprunteurs.id_empr and dcrea_pr>=" & FcDate(1, TxtDate0.Text) & " and dcrea_pr<=" & FcDate(1, TxtDate1.Text) & strTous & strWhere & " order by ddprdem,num_pr", oDataSetPrets)
               'Afficher le planning
               AffichePlanning()
            Else
               C1FGLignes.Rows.Count = 1
            End If
         Catch ex As Exception
            ' Any failure while querying or building the grid is reported as resource message 375
            ' with the exception text.
            Obj_Res_Dranotra.Message(375, ex.Message)
         End Try
         oDataSet.Dispose()
      End If
   End Sub

   ''' <summary>
   ''' Loads the captions from resources, sets up both grids, fills the planning, then stretches the
   ''' window across the primary screen.
   ''' </summary>
   Private Sub Planning_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load


      'Charger les textes de la form
      Text = LireChaine(373)
      Icon = Obj_Res_Dranotra.LireResIcone(1)
      With Obj_Res_Dranotra
         .InitToolStrip(TlbPlanning, 1, New Short(0) {}, New Short() {27}, New Short() {22})
      End With
      LblDate0.Text = LireChaine(252)
      LblDate1.Text = LireChaine(253)
      ChkEtat0.Text = LireChaine(42)
      ChkEtat1.Text = LireChaine(159)
      ChkEtat2.Text = LireChaine(304)
      'Initialiser la grille
      C1FGPrets.Cols(0).Caption = LireChaine(40)
      C1FGPrets.Cols(1).Caption = LireChaine(37)
      Init_C1FG(C1FGPrets, 1)
      ' Keeps the last day column at its own width instead of stretching it to fill the grid.
      C1FGPrets.ExtendLastCol = False
      'C1FGLignes      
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
      Init_C1FG(C1FGLignes, 2)
      'Remplir les prets visibles
      RelirePrets()

      Me.Left = 0
      Me.Width = Screen.PrimaryScreen.Bounds.Width

   End Sub

   ''' <summary>
   ''' Adds one row per loan in oDataSetPrets, draws its bar in the day columns, then shades
   ''' weekends and today. It relies on the grid holding only the two header rows when it starts,
   ''' because loan i is drawn on row i + 2.
   ''' </summary>
   Private Sub AffichePlanning()
      Dim i As Integer
      Dim iTypeImage As Short
      Dim iIndCol As Integer
      Dim iNbrCol As Integer
      Dim dDateTravail As Date
      Dim dDateDeb, dDateFin As Date

      For i = 0 To oDataSetPrets.Tables.Item(0).Rows.Count - 1
         ' Fills column 0 with the loan number and column 1 with "borrower - description". The tab
         ' separates the two cells.
         C1FGPrets.AddItem(oDataSetPrets.Tables.Item(0).Rows.Item(i).Item(0) & Chr(9) & oDataSetPrets.Tables.Item(0).Rows.Item(i).Item(1) & " - " & AfficheStr(oDataSetPrets.Tables.Item(0).Rows.Item(i).Item(6)))

         'Mettre une ligne en couleur s'il éxiste une reservation deadline dans le passé non traitée 
         If oDataSetPrets.Tables.Item(0).Rows.Item(i).Item(3) < Now And oDataSetPrets.Tables.Item(0).Rows.Item(i).Item(2) = 0 Then
            rg = C1FGPrets.GetCellRange(C1FGPrets.Rows.Count - 1, 1, C1FGPrets.Rows.Count - 1, 1)
            rg.Style = PersoStyle
         Else
            If oDataSetPrets.Tables.Item(0).Rows.Item(i).Item(4) < Now And oDataSetPrets.Tables.Item(0).Rows.Item(i).Item(2) < 2 Then
               rg = C1FGPrets.GetCellRange(C1FGPrets.Rows.Count - 1, 0, C1FGPrets.Rows.Count - 1, 1)
               rg.Style = PersoStyle
            End If
         End If


         ' The bar runs from the planned start column to the planned return column. Starting on 30
         ' Jan with vDateMin 28 Jan gives column 4.
         iIndCol = DateDiff(Microsoft.VisualBasic.DateInterval.Day, vDateMin, oDataSetPrets.Tables.Item(0).Rows.Item(i).Item(3)) + 2
         dDateDeb = New Date(Year(oDataSetPrets.Tables.Item(0).Rows.Item(i).Item(3)), Month(oDataSetPrets.Tables.Item(0).Rows.Item(i).Item(3)), oDataSetPrets.Tables.Item(0).Rows.Item(i).Item(3).day)
         dDateFin = New Date(Year(oDataSetPrets.Tables.Item(0).Rows.Item(i).Item(4)), Month(oDataSetPrets.Tables.Item(0).Rows.Item(i).Item(4)), oDataSetPrets.Tables.Item(0).Rows.Item(i).Item(4).day)
         iNbrCol = DateDiff(Microsoft.VisualBasic.DateInterval.Day, dDateDeb, dDateFin)
         ' Picks image set 0 (normal), 1 (state 0, start overdue) or 2 (state 1, return overdue).
         If oDataSetPrets.Tables.Item(0).Rows.Item(i).Item(2) = 0 And oDataSetPrets.Tables.Item(0).Rows.Item(i).Item(3) < Now Then
            iTypeImage = 1 'Deadline depasse on bis
         Else
            If oDataSetPrets.Tables.Item(0).Rows.Item(i).Item(2) = 1 And oDataSetPrets.Tables.Item(0).Rows.Item(i).Item(4) < Now Then
               iTypeImage = 2 'deadline depasse sur en cours
            Else
               iTypeImage = 0
            End If
         End If
         ' Each set has three consecutive images: start, middle and end. Set 2, for example, uses
         ' images 6, 7 and 8. When a loan starts and ends on the same day, the end image
         ' overwrites the start image.
         C1FGPrets.SetCellImage(i + 2, iIndCol, imgListTaches.Images.Item(3 * iTypeImage))
         C1FGPrets.SetCellImage(i + 2, iIndCol + iNbrCol, imgListTaches.Images.Item(3 * iTypeImage + 2))
         ' Fills the columns strictly between the start and the end with the middle image.
         iNbrCol = iNbrCol - 1
         While iNbrCol > 0
            C1FGPrets.SetCellImage(i + 2, iIndCol + iNbrCol, imgListTaches.Images.Item(3 * iTypeImage + 1))
            iNbrCol = iNbrCol - 1
         End While
      Next i
      'Mettre en couleur les premiers jours de la semaine
      dDateTravail = vDateMin
      iIndCol = 2
      ' In Weekday, 1 is Sunday and 7 is Saturday. A Sunday first column is shaded and the walk
      ' jumps to the following Saturday, six columns on.
      If Weekday(dDateTravail) = 1 Then
         rg = C1FGPrets.GetCellRange(2, iIndCol, C1FGPrets.Rows.Count - 1, iIndCol)
         rg.Style = WeekEndStyle
         dDateTravail = DateAdd(Microsoft.VisualBasic.DateInterval.Day, 6, dDateTravail)
         iIndCol = 8
      End If
      'Mettre en couleur tous les dimanches et samedis
      While dDateTravail <= vDateMax
         Select Case Weekday(dDateTravail)
            Case 1 'Dimanche
               rg = C1FGPrets.GetCellRange(2, iIndCol, C1FGPrets.Rows.Count - 1, iIndCol)
               rg.Style = WeekEndStyle
               dDateTravail = DateAdd(DateInterval.Day, 6, dDateTravail)
               iIndCol = iIndCol + 6
            Case 7 'Samedi
               rg = C1FGPrets.GetCellRange(2, iIndCol, C1FGPrets.Rows.Count - 1, iIndCol)
               rg.Style = WeekEndStyle
               dDateTravail = DateAdd(DateInterval.Day, 1, dDateTravail)
               iIndCol = iIndCol + 1
            Case Else
               'Jour normal
               dDateTravail = DateAdd(Microsoft.VisualBasic.DateInterval.Day, 1, dDateTravail)
               iIndCol = iIndCol + 1
         End Select
      End While

      'Mettre en couleur aujourd'hui
      dDateDeb = New Date(Year(vDateMin), Month(vDateMin), vDateMin.Day)
      dDateFin = New Date(Year(Today), Month(Today), Today.Day)
      ' Shades today's column only when today is inside the planning. This runs after the weekend
      ' pass, so it wins on a weekend. With vDateMin 28 Jan and today 1 Feb, the column is 6.
      If dDateDeb <= dDateFin And dDateFin <= vDateMax Then
         iIndCol = 2 + DateDiff(Microsoft.VisualBasic.DateInterval.Day, dDateDeb, dDateFin)
         rg = C1FGPrets.GetCellRange(2, iIndCol, C1FGPrets.Rows.Count - 1, iIndCol)
         rg.Style = TodayStyle
      End If

      C1FGPrets.AutoSizeRows()
      C1FGPrets.AutoSizeCols()
      'Afficher les lignes du premier pret visible
      If C1FGPrets.Rows.Count > 2 Then
         C1FGPrets.Row = 2
         RemplirLignesPret()
      Else
         'pas de pret visible
         C1FGLignes.Rows.Count = 1
      End If
   End Sub

   ''' <summary>
   ''' Fills the lines grid with the lines of the loan in the current row, keyed by the number in
   ''' column 0.
   ''' </summary>
   Private Sub RemplirLignesPret()
      Dim strpr As String
      Dim i As Integer
      Dim oDataSet As DataSet
      Dim strEtat As String

      'Remplir seulement si on change de pret
      strpr = C1FGPrets.Item(C1FGPrets.Row, 0)
      If Not strpr = strPretChoisi Then
         C1FGLignes.Rows.Count = 1
         OuvrirDataSet("select nl_pr,lignes_prets.id_piece,des_piece,etat,dd_pr_dem,dd_pr_reel,dr_pr_dem,dr_pr_reel,comdep,comret from lignes_prets,pieces where lignes_prets.id_piece=pieces.id_piece and lignes_prets.num_pr=" & FcStr(strpr) & " order by nl_pr", oDataSet)
         For i = 0 To oDataSet.Tables.Item(0).Rows.Count - 1
            ' Maps the line state 0 to 3 to its resource text. For any other value, strEtat keeps
            ' the text from the previous line.
            Select Case oDataSet.Tables.Item(0).Rows.Item(i).Item(3)
               Case 0
                  strEtat = LireChaine(42)
               Case 1
                  strEtat = LireChaine(159)
               Case 2
                  strEtat = LireChaine(175)
               Case 3
                  strEtat = LireChaine(101)
            End Select
            ' Columns: line number, part id, part description, state text, the planned and actual
            ' start and return dates, then the two comment fields.
            C1FGLignes.AddItem(oDataSet.Tables.Item(0).Rows.Item(i).Item(0) & Chr(9) & AfficheStr(oDataSet.Tables.Item(0).Rows.Item(i).Item(1)) & Chr(9) & AfficheStr(oDataSet.Tables.Item(0).Rows.Item(i).Item(2)) & Chr(9) & strEtat & Chr(9) & AfficheDate(1, oDataSet.Tables.Item(0).Rows.Item(i).Item(4)) & Chr(9) & AfficheDate(1, oDataSet.Tables.Item(0).Rows.Item(i).Item(5)) & Chr(9) & AfficheDate(1, oDataSet.Tables.Item(0).Rows.Item(i).Item(6)) & Chr(9) & AfficheDate(1, oDataSet.Tables.Item(0).Rows.Item(i).Item(7)) & Chr(9) & AfficheStr(oDataSet.Tables.Item(0).Rows.Item(i).Item(8)) & Chr(9) & AfficheStr(oDataSet.Tables.Item(0).Rows.Item(i).Item(9)))
         Next
         oDataSet.Dispose()
         C1FGLignes.AutoSizeCols()
         strPretChoisi = strpr
      End If
   End Sub

   ''' <summary>
   ''' Any state checkbox change reloads the planning with the new filter.
   ''' </summary>
   Private Sub ChkEtat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ChkEtat2.Click, ChkEtat1.Click, ChkEtat0.Click
      RelirePrets()
   End Sub

   ''' <summary>
   ''' Reloads the planning with the current filter values.
   ''' </summary>
   Private Sub CboProjet_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
      RelirePrets()
   End Sub

   ''' <summary>
   ''' Reloads the planning with the current filter values.
   ''' </summary>
   Private Sub CboService_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
      RelirePrets()
   End Sub

   ''' <summary>
   ''' Each date box is handled through ChangeChampDate as its text changes. The planning itself is
   ''' reloaded only on Leave.
   ''' </summary>
   Private Sub TxtDate_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate0.TextChanged, TxtDate1.TextChanged
      Dim txt As TextBox = DirectCast(eventSender, System.Windows.Forms.TextBox)
      ChangeChampDate(txt)
      eventSender = txt
   End Sub

   ''' <summary>
   ''' Applies DoubleClicPlageDate to both date boxes, then moves focus to the grid, which lets the
   ''' date box's Leave handler reload the planning.
   ''' </summary>
   Private Sub TxtDate_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate0.DoubleClick, TxtDate1.DoubleClick
      DoubleClicPlageDate(TxtDate0, TxtDate1)
      C1FGPrets.Select()
   End Sub

   ''' <summary>
   ''' Reloads after QuitteChampDate has processed the box. The strReqEnCours check makes this free
   ''' when the dates are unchanged.
   ''' </summary>
   Private Sub TxtDate_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtDate0.Leave, TxtDate1.Leave
      Dim txt As TextBox = DirectCast(eventSender, System.Windows.Forms.TextBox)
      QuitteChampDate(txt)
      eventSender = txt
      RelirePrets()
   End Sub

   Private Sub TlbPlanning_Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TlbPlanning_Button1.Click
      Me.Close()
      MyBase.Dispose()
   End Sub

   ''' <summary>
   ''' Stretches both grids to the client width. When the lines grid is visible, the planning gives
   ''' up its height plus 2 pixels and the lines grid is placed just below. Layout errors are
   ''' ignored.
   ''' </summary>
   Private Sub frmPlanning_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize
      On Error Resume Next
      C1FGPrets.Width = ClientSize.Width - C1FGPrets.Left
      C1FGLignes.Width = C1FGPrets.Width
      If bLignesVisible Then
         C1FGPrets.Height = ClientSize.Height - C1FGLignes.Height - C1FGPrets.Top - 2
         C1FGLignes.Top = C1FGPrets.Top + C1FGPrets.Height
      Else
         C1FGPrets.Height = ClientSize.Height - C1FGPrets.Top
      End If
   End Sub

   ''' <summary>
   ''' Clicks on the two header rows (Row 0 or 1) do not change the lines.
   ''' </summary>
   Private Sub C1FGPrets_Click(ByVal sender As Object, ByVal e As EventArgs) Handles C1FGPrets.Click
      'Afficher les lignes si le mode est choisi ou annuler l'affichage
      If bLignesVisible And C1FGPrets.Row > 1 Then
         'Remplir les lignes pret en cours
         RemplirLignesPret()
      End If
   End Sub

   ''' <summary>
   ''' Keeps the lines in step when the selection moves with the keyboard.
   ''' </summary>
   Private Sub C1FGPrets_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C1FGPrets.KeyUp
      If bLignesVisible And C1FGPrets.Row > 1 Then
         'Remplir les lignes pret en cours
         RemplirLignesPret()
      End If
   End Sub

   ''' <summary>
   ''' On a right click, stores the current loan and its borrower in the shared vg variables that
   ''' the loan context menu reads, and attaches that menu to the form.
   ''' </summary>
   Private Sub C1FGPrets_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGPrets.MouseDown
      Dim oDataSet As DataSet

      If e.Button = Windows.Forms.MouseButtons.Right And C1FGPrets.Row > 0 Then
         vgPret_Info = C1FGPrets.Item(C1FGPrets.Row, 0)
         'Recuperer l'emprunteur du pret
         OuvrirDataSet("select id_empr from prets where num_pr=" & FcStr(vgPret_Info), oDataSet)
         vgIdElem_Info = oDataSet.Tables.Item(0).Rows.Item(0).Item(0)
         oDataSet.Dispose()
         vgC1FGPrGrid = C1FGPrets
         vgTitrePrGrid = Text
         Me.ContextMenuStrip = vgMenuPretComplet
      End If
   End Sub

   ''' <summary>
   ''' On a right click in the lines grid, stores the part id from column 1 for the part context
   ''' menu and attaches that menu.
   ''' </summary>
   Private Sub C1FGLignes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGLignes.MouseDown
      If e.Button = Windows.Forms.MouseButtons.Right And C1FGLignes.Row > 0 Then
         vgIdPiece_Info = C1FGLignes.Item(C1FGLignes.Row, 1)
         vgC1FGPrGrid = C1FGLignes
         vgTitrePrGrid = Text
         Me.ContextMenuStrip = vgMenuPiece
      End If
   End Sub
End Class
