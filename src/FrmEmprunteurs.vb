' Maintains the list of borrowers in the emprunteurs table through a master grid, a detail panel
' and a grid of that borrower's loans. AfficheEmprunteurs reloads the cached DataSet and rebuilds
' the grid. AfficheSelection copies the selected row into the detail controls and lists its loans.
' The toolbar puts the form into an add or modify mode, and CmdVA0 (validate) or CmdVA1 (cancel)
' ends that mode through FinVA. NumActionEnCours carries the chosen action from the toolbar
' handler to CmdVA0, which uses it to pick an UPDATE or an INSERT.
Option Strict Off
Option Explicit On

Imports C1.Win.C1FlexGrid
Friend Class FrmEmprunteurs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cached copy of every emprunteurs row, ordered by id_empr. AfficheSelection reads the detail
    ''' fields from here rather than from the grid, which only holds the first two columns.
    ''' </summary>
    Dim oDataSetEmpr As DataSet
    Dim vRowDataset As DataRow

    Dim ActionEnCours As Boolean
    ''' <summary>
    ''' Toolbar index of the last button handled (0 add, 2 modify, 4 delete, 6 labels, 8 print).
    ''' CmdVA0 runs an UPDATE only when this is 2, and an INSERT for any other value.
    ''' </summary>
    Dim NumActionEnCours As Short

    ''' <summary>
    ''' Grid style for borrowers whose utilisable column is not 1: tomato italic text on light
    ''' yellow. It is built once in Load from the grid's first custom style.
    ''' </summary>
    Private inutileStyle As C1.Win.C1FlexGrid.CellStyle

    Private Sub AfficheEmprunteurs()

        Dim Cpt_E As Integer
        Dim Cpt_G As Integer
        Dim CR As C1.Win.C1FlexGrid.CellRange

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Call Lectureelements()

        ' Keeps only the header row, so data row i of the table lands on grid row i+1. lRow tracks
        ' that row number for styling.
        C1FGDesti.Rows.Count = 1

        Dim lRow As Integer = 1
        For Cpt_E = 0 To oDataSetEmpr.Tables(0).Rows.Count - 1
            C1FGDesti.AddItem(oDataSetEmpr.Tables(0).Rows(Cpt_E).Item(0) & vbTab & oDataSetEmpr.Tables(0).Rows(Cpt_E).Item(1))
            ' Column 3 is utilisable. Any value other than 1 greys out grid columns 0 to 2 of that
            ' row.
            If oDataSetEmpr.Tables(0).Rows(Cpt_E).Item(3) <> 1 Then
                CR = C1FGDesti.GetCellRange(lRow, 0, lRow, 2)
                CR.Style = inutileStyle
            End If
            lRow = lRow + 1
        Next Cpt_E
        Me.C1FGDesti.AutoSizeCols()
        ' An empty grid disables toolbar items 2, 4, 6 and 8 (modify, delete, labels, print) and
        ' clears the detail fields. Add and close stay usable.
        If Me.C1FGDesti.Rows.Count = 1 Then
            For Cpt_G = 2 To 8 Step 2
                Me.TlbMenuElements.Items.Item(Cpt_G).Enabled = False
            Next Cpt_G
            Me.C1FGDesti.Enabled = False
            Call EffacerTout()
        Else
            For Cpt_G = 2 To 8 Step 2
                Me.TlbMenuElements.Items.Item(Cpt_G).Enabled = True
            Next Cpt_G
            Me.C1FGDesti.Enabled = True
        End If

        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub


    Private Sub Lectureelements()

        ' Releases the previous DataSet before OuvrirDataSet refills the same variable. The ORDER
        ' BY keeps the grid order aligned with the table order.
        If Not IsNothing(oDataSetEmpr) Then oDataSetEmpr.Dispose()
        Call OuvrirDataSet("select * from emprunteurs order by id_empr", oDataSetEmpr)

    End Sub

    Private Sub FrmElements_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Call Obj_Res_Dranotra.InitBouton(Me.CmdVA0, 2, 0, 0)
        Call Obj_Res_Dranotra.InitBouton(Me.CmdVA1, 3, 0, 0)
        Me.Icon = Obj_Res_Dranotra.LireResIcone(1)

        C1FGDesti.Cols(0).Caption = LireChaine(28)
        C1FGDesti.Cols(1).Caption = LireChaine(29)
        ' The second argument differs per grid (2 here, 1 for the loans grid). Its meaning lives
        ' in Init_C1FG.
        Call Init_C1FG(Me.C1FGDesti, 2)

        Me.inutileStyle = C1FGDesti.Styles(C1.Win.C1FlexGrid.CellStyleEnum.FirstCustomStyle)
        Me.inutileStyle.Name = "inutileStyle"
        Me.inutileStyle.ForeColor = System.Drawing.Color.Tomato
        Me.inutileStyle.BackColor = System.Drawing.Color.LightYellow
        Me.inutileStyle.Font = New System.Drawing.Font(C1FGDesti.Font, System.Drawing.FontStyle.Italic)

        LblO.Text = LireChaine(28)
        Lbl1.Text = LireChaine(29)
        Lbl3.Text = LireChaine(31)
        Lbl4.Text = LireChaine(38)
        Lbl5.Text = LireChaine(95)
        Lbl6.Text = LireChaine(96)
        Lbl7.Text = LireChaine(97)
        Lbl8.Text = LireChaine(121)
        Lbl9.Text = LireChaine(303)
        ChkUtilisable.Text = LireChaine(77)
        ChkIntExt.Text = LireChaine(130)
        LblPrets.Text = LireChaine(206)
        Me.Text = LireChaine(69)

        ' The toolbar is initialised with six items at the even indexes 0 to 10. The handlers
        ' below rely on those same indexes.
        Call Obj_Res_Dranotra.InitToolStrip(Me.TlbMenuElements, 6, New Short() {0, 2, 4, 6, 8, 10}, New Short() {30, 22, 23, 77, 26, 27}, New Short() {75, 17, 18, 347, 21, 22})

        C1FGPrets.Cols(0).Caption = LireChaine(40)
        C1FGPrets.Cols(1).Caption = LireChaine(33)
        C1FGPrets.Cols(2).Caption = LireChaine(291)
        Call Init_C1FG(Me.C1FGPrets, 1)

        Call AfficheEmprunteurs()

        ' Selects the first borrower so the detail panel is filled at startup. With no rows it
        ' stays cleared by EffacerTout.
        If oDataSetEmpr.Tables(0).Rows.Count <> 0 Then
            C1FGDesti.Row = 1
            Call AfficheSelection()
        End If

        'Positionnement de la forme
        Me.Left = 0
        ' Pins the form to the left edge and stretches it to the primary screen width. The Resize
        ' handler then lays out the grid and panel.
        Me.Width = Screen.PrimaryScreen.Bounds.Width

    End Sub

    Private Sub AffichePrets()
        Dim dsPrets As DataSet
        Dim Cpt As Integer
        Dim ChLib As String

        ' Redraw is off while rows are added, to avoid repainting for each one. It is switched
        ' back on after the DataSet is disposed.
        C1FGPrets.Redraw = False
        C1FGPrets.Rows.Count = 1
        Call OuvrirDataSet("select num_pr,etat,objet from prets where id_empr=" & FcStr(TxtEmpr0.Text) & " order by dcrea_pr desc", dsPrets)
        If dsPrets.Tables(0).Rows.Count > 0 Then
            For Cpt = 0 To dsPrets.Tables(0).Rows.Count - 1
                ' The etat column maps 0, 1 and 2 to their labels. Any other value leaves ChLib as
                ' set by the previous row, or empty on the first one.
                Select Case dsPrets.Tables(0).Rows(Cpt).Item(1)
                    Case 0 : ChLib = LireChaine(42)
                    Case 1 : ChLib = LireChaine(159)
                    Case 2 : ChLib = LireChaine(175)
                End Select
                C1FGPrets.AddItem(dsPrets.Tables(0).Rows(Cpt).Item(0) & vbTab & ChLib & vbTab & dsPrets.Tables(0).Rows(Cpt).Item(2))
            Next Cpt
            C1FGPrets.AutoSizeCols()
        End If
        dsPrets.Dispose()
        C1FGPrets.Redraw = True

    End Sub

    Private Sub EffacerTout()

        TxtEmpr0.Text = "" : TxtEmpr1.Text = "" : TxtEmpr3.Text = "" : TxtEmpr4.Text = ""
        TxtEmpr5.Text = "" : TxtEmpr6.Text = "" : TxtEmpr7.Text = "" : TxtEmpr8.Text = ""
        TxtEmpr9.Text = ""
        ' A cleared panel defaults to usable and to the checked internal/external state, which
        ' CmdVA0 stores as int_ext = 0.
        ChkUtilisable.CheckState = System.Windows.Forms.CheckState.Checked
        ChkIntExt.CheckState = System.Windows.Forms.CheckState.Checked

    End Sub

    Private Sub FrmElements_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize

        ' Errors while sizing are ignored, so layout never interrupts the form.
        On Error Resume Next
        C1FGDesti.Height = Me.ClientSize.Height - C1FGDesti.Top
        ' The grid takes the width left of the panel, minus a 2-pixel gap. Example: client width
        ' 1200, panel width 400, grid left 0 gives a grid width of 798 and a panel left of 800. If
        ' the client is narrower than the panel, the grid is fixed at 305.
        If Me.ClientSize.Width >= FraElements0.Width Then
            C1FGDesti.Width = Me.ClientSize.Width - C1FGDesti.Left - FraElements0.Width - 2
        Else
            C1FGDesti.Width = 305
        End If
        FraElements0.Left = C1FGDesti.Left + C1FGDesti.Width + 2

        ' Centres the two validate/cancel buttons around a quarter of the panel width. In the
        ' example above, CmdVA0 goes to 850 and CmdVA1 to 950.
        CmdVA0.Left = FraElements0.Left + CShort(FraElements0.Width / 4) - 50
        CmdVA1.Left = CmdVA0.Left + 100

    End Sub

    Private Sub FrmElements_FormClosed(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        oDataSetEmpr.Dispose()

    End Sub

    Private Sub TlbMenuelements_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbMenuElements_Button7.Click, _TlbMenuElements_Button5.Click, _TlbMenuElements_Button2.Click, _TlbMenuElements_Button1.Click, _TlbMenuElements_Button13.Click, _TlbMenuElements_Button17.Click, _TlbMenuElements_Button15.Click, _TlbMenuElements_Button6.Click, _TlbMenuElements_Button8.Click, _TlbMenuElements_Button14.Click
        Dim Button As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)

        ' Index 10 is the close button. Every other button is an action on the current borrower.
        If Button.Owner.Items.IndexOf(Button) = 10 Then

            Me.Close()

        Else

            If C1FGDesti.Row > 0 Then
                ' Reloads the detail panel when it shows a different id than the selected grid
                ' row, so modify, delete and print act on the highlighted borrower.
                If TxtEmpr0.Text <> C1FGDesti.Item(C1FGDesti.Row, 0) Then Call AfficheSelection()
            End If
            Select Case Button.Owner.Items.IndexOf(Button)
                Case 0, 2 'Ajouter, Modifier
                    ActionEnCours = True

                    ' Add starts from empty fields, while modify keeps the loaded values. In both
                    ' cases the toolbar and grid stay locked until CmdVA0 or CmdVA1 calls FinVA.
                    If Button.Owner.Items.IndexOf(Button) = 0 Then Call EffacerTout()

                    Me.TlbMenuElements.Enabled = False : Me.C1FGDesti.Enabled = False
                    Me.FraElements0.Enabled = True : CmdVA0.Visible = True : CmdVA1.Visible = True

                    TxtEmpr0.Focus()
                Case 4 'Supprimer

                    If Obj_Res_Dranotra.Dialogue(23, 24, "", "", "", "") Then
                        Try
                            ' If the DELETE fails, a message is shown and the grid is left
                            ' untouched.
                            Call ExecuteSQL("delete from emprunteurs where id_empr=" & FcStr(TxtEmpr0.Text))
                        Catch
                            Obj_Res_Dranotra.Message(25, "")
                            Exit Sub
                        End Try
                        Dim Rg As Short

                        Rg = C1FGDesti.Row
                        C1FGDesti.RemoveItem(Rg)
                        If C1FGDesti.Rows.Count > 1 Then
                            ' After removal the selection moves to the previous row, or stays on
                            ' row 1. Example: deleting row 3 selects row 2; deleting row 1 selects
                            ' the borrower that moved up into row 1.
                            If Rg > 1 Then Rg = Rg - 1
                            C1FGDesti.Row = Rg
                            Call AfficheSelection()
                        Else : Call AfficheEmprunteurs()
                        End If
                    End If
                Case 6 'Etiquettes
                    Dim lFrmCBarres As FrmCBarres = New FrmCBarres()
                    lFrmCBarres.iNatureDesCB = 1
                    Call lFrmCBarres.Prechargement()
                    ' RetourValide is read after Prechargement to decide whether the label form is
                    ' shown or closed unseen.
                    If RetourValide Then lFrmCBarres.ShowDialog() Else lFrmCBarres.Close()
                Case 8 'Imprimer
                    ObjImpression.IdFonction = 4
                    ' The report is filtered to the current borrower with a quoted-id selection
                    ' formula on emprunteurs.id_empr.
                    ObjImpression.ParamCourt = "({emprunteurs.id_empr}=""" & TxtEmpr0.Text & """)"
                    ObjImpression.ParamLong = ""
                    ObjImpression.Titre = LireChaine(269)
                    Call ObjImpression.Imprime()
            End Select
            ' Recorded even for delete, labels and print. Only 2 changes CmdVA0's path.
            NumActionEnCours = Button.Owner.Items.IndexOf(Button)
        End If

    End Sub

    Private Sub C1FGDesti_Click(sender As Object, e As EventArgs) Handles C1FGDesti.Click
        Call AfficheSelection()
    End Sub

    Private Sub C1FGDesti_DoubleClick(sender As Object, e As EventArgs) Handles C1FGDesti.DoubleClick
        ' A double-click acts like the modify button.
        If C1FGDesti.Row > 0 Then _TlbMenuElements_Button5.PerformClick
    End Sub

    Private Sub C1FGDesti_KeyUp(sender As Object, e As KeyEventArgs) Handles C1FGDesti.KeyUp
        Call AfficheSelection()
    End Sub

    Private Sub C1FGDesti_MouseUp(sender As Object, e As MouseEventArgs) Handles C1FGDesti.MouseDown
        ' A right button press on a data row publishes the borrower id, grid and title through
        ' globals, then attaches the shared vgMenuEquipement menu.
        If e.Button = System.Windows.Forms.MouseButtons.Right And C1FGDesti.Row > 0 Then
            vgIdElem_Info = CType(C1FGDesti.Item(C1FGDesti.Row, 0), String)
            vgC1FGPrGrid = C1FGDesti : vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuEquipement
        End If
    End Sub

    Private Sub AfficheSelection()

        If C1FGDesti.Row > 0 Then

            vgIdElem = C1FGDesti.Item(C1FGDesti.Row, 0)
            Try
                ' Looks the borrower up in the cached DataSet by id. If nothing matches, indexing
                ' the empty result throws and the first table row is shown instead.
                vRowDataset = oDataSetEmpr.Tables(0).Select("id_empr=" & FcStr(vgIdElem))(0)
            Catch
                vRowDataset = oDataSetEmpr.Tables(0).Rows(0)
            End Try

            TxtEmpr0.Text = CStr(vRowDataset.Item(0))

            ' The column order follows the INSERT in CmdVA0: 1 des_elem, 2 comm, 4 refempr2, 5
            ' f_image, 6 numtel, 7 numport, 8 email, 10 int_ext, 11 cb_empr. Column 9 is not
            ' displayed.
            TxtEmpr1.Text = AfficheStr(vRowDataset.Item(1))
            TxtEmpr3.Text = AfficheStr(vRowDataset.Item(2))
            TxtEmpr4.Text = AfficheStr(vRowDataset.Item(4))
            TxtEmpr5.Text = AfficheStr(vRowDataset.Item(6))
            TxtEmpr6.Text = AfficheStr(vRowDataset.Item(7))
            TxtEmpr7.Text = AfficheStr(vRowDataset.Item(8))
            TxtEmpr8.Text = AfficheStr(vRowDataset.Item(11))
            TxtEmpr9.Text = AfficheStr(vRowDataset.Item(5))
            If vRowDataset.Item(3) = 1 Then
                ChkUtilisable.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                ChkUtilisable.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
            ' The int_ext checkbox is inverted: 0 in the table means checked.
            If vRowDataset.Item(10) = 0 Then
                ChkIntExt.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                ChkIntExt.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If

            Call AffichePrets()
        End If

    End Sub

    Private Sub FinVA()

        ' Re-selecting the current row reloads the panel from the DataSet. On cancel this throws
        ' away unsaved edits. Edit mode then ends and the toolbar is unlocked.
        If oDataSetEmpr.Tables(0).Rows.Count <> 0 Then
            C1FGDesti.Enabled = True
            Call C1FGDesti_Click(C1FGDesti, New System.EventArgs)
        End If
        ActionEnCours = False
        CmdVA0.Visible = False
        CmdVA1.Visible = False
        FraElements0.Enabled = False
        TlbMenuElements.Enabled = True

    End Sub
    Private Sub CmdVA1_Click(sender As Object, e As EventArgs) Handles CmdVA1.Click

        FinVA()

    End Sub

    Private Sub CmdVA0_Click(sender As Object, e As EventArgs) Handles CmdVA0.Click
        Dim lIdemprunteur As String
        Dim LUtilisable As Short
        Dim lIntExt As Short
        Dim Cpt As Short
        Dim CR As C1.Win.C1FlexGrid.CellRange

        On Error GoTo L1

        oDataSetEmpr.Dispose()
        ' Ids are stored upper-cased and trimmed, and the same cleaned text is later written back
        ' into the grid.
        TxtEmpr0.Text = Trim(UCase(TxtEmpr0.Text))
        TxtEmpr4.Text = Trim(TxtEmpr4.Text)
        TxtEmpr7.Text = Trim(TxtEmpr7.Text)

        lIdemprunteur = FcStr(TxtEmpr0.Text)

        If ChkUtilisable.CheckState = System.Windows.Forms.CheckState.Checked Then
            LUtilisable = 1
        Else
            LUtilisable = 0
        End If

        If ChkIntExt.CheckState = System.Windows.Forms.CheckState.Checked Then
            lIntExt = 0
        Else
            lIntExt = 1
        End If

        ' An empty cb_empr defaults to the borrower id.
        If TxtEmpr8.Text = "" Then TxtEmpr8.Text = TxtEmpr0.Text

        ' A modify can change the id. Both UPDATEs run in one transaction and use the old id from
        ' the grid, so mvts_pieces rows follow the renamed borrower. Any error in that block jumps
        ' to L0.
        If NumActionEnCours = 2 Then
            Dim AncVal As String = FcStr(C1FGDesti.Item(C1FGDesti.Row, 0))
            Call OuvertureTransaction()
            On Error GoTo L0

            Call ExecuteSQL("update emprunteurs set" & _
                        " id_empr=" & lIdemprunteur & "," & _
                        "refempr2=" & FcStr(TxtEmpr4.Text) & "," & _
                        "des_elem=" & FcStr(TxtEmpr1.Text) & "," & _
                        "comm=" & FcStr(TxtEmpr3.Text) & "," & _
                        "utilisable=" & CStr(LUtilisable) & "," & _
                        "numtel=" & FcStr(TxtEmpr5.Text) & "," & _
                        "numport=" & FcStr(TxtEmpr6.Text) & "," & _
                        "email=" & FcStr(TxtEmpr7.Text) & "," & _
                        "f_image=" & FcStr(TxtEmpr9.Text) & "," & _
                        "cb_empr=" & FcStr(TxtEmpr8.Text) & "," & _
                        "int_ext=" & CStr(lIntExt) & " where id_empr=" & AncVal)
            Call ExecuteSQL("update mvts_pieces set element=" & lIdemprunteur & " where element=" & AncVal)
            Call FermetureTransaction(True)
            ' From here on, errors jump to L1, which reports the failure and reloads but has no
            ' transaction to close.
            On Error GoTo L1

            vgIdElem = TxtEmpr0.Text
            C1FGDesti.Item(C1FGDesti.Row, 0) = vgIdElem
            C1FGDesti.Item(C1FGDesti.Row, 1) = TxtEmpr1.Text

        Else

            ' Column order: id, des_elem, comm, utilisable, refempr2, f_image, numtel, numport,
            ' email, a constant 0, int_ext, cb_empr.
            Call ExecuteSQL("insert into emprunteurs values(" & lIdemprunteur & "," & FcStr(TxtEmpr1.Text) & "," & FcStr(TxtEmpr3.Text) & "," & CStr(LUtilisable) & "," & FcStr(TxtEmpr4.Text) & "," & FcStr(TxtEmpr9.Text) & "," & FcStr(TxtEmpr5.Text) & "," & FcStr(TxtEmpr6.Text) & "," & FcStr(TxtEmpr7.Text) & "," & "0" & "," & CStr(lIntExt) & "," & FcStr(TxtEmpr8.Text) & ")")

            ' The first borrower in an empty grid re-enables the row actions disabled by
            ' AfficheEmprunteurs. Otherwise the new row is inserted at the current selection's
            ' position instead of the grid being reloaded.
            If C1FGDesti.Rows.Count = 1 Then
                C1FGDesti.AddItem(TxtEmpr0.Text & vbTab & TxtEmpr1.Text)
                For Cpt = 2 To 8 Step 2
                    Me.TlbMenuElements.Items.Item(Cpt).Enabled = True
                Next Cpt
                C1FGDesti.Row = 1
            Else
                C1FGDesti.AddItem(TxtEmpr0.Text & vbTab & TxtEmpr1.Text, C1FGDesti.Row)
                C1FGDesti.Row = C1FGDesti.Row - 1
            End If
            vgIdElem = TxtEmpr0.Text
        End If

        ' Refreshes the cache so AfficheSelection finds the saved values, including a new or
        ' renamed id.
        Call Lectureelements()


        ' Only the edited row's style is updated, without rebuilding the whole grid.
        CR = C1FGDesti.GetCellRange(C1FGDesti.Row, 0, C1FGDesti.Row, 1)
        If LUtilisable = 0 Then
            CR.Style = inutileStyle
        Else
            CR.Style = C1FGDesti.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Normal)
        End If

        If oDataSetEmpr.Tables(0).Rows.Count <> 0 Then
            C1FGDesti.Enabled = True
            Call C1FGDesti_Click(C1FGDesti, New System.EventArgs)
        End If
        Call FinVA()

        Exit Sub

L0:
        ' Closes the open transaction with False instead of True, reports the failure and reloads
        ' the cache. The form stays in edit mode so the input can be corrected.
        Call FermetureTransaction(False)
        Call Obj_Res_Dranotra.Message(26, "")
        Call Lectureelements()
        Exit Sub

L1:
        Call Obj_Res_Dranotra.Message(26, "")
        Call Lectureelements()

    End Sub

    Private Sub C1FGPrets_MouseDown(sender As Object, e As MouseEventArgs) Handles C1FGPrets.MouseDown
        ' Same pattern as the borrower grid: a right press on a loan row publishes the loan number
        ' and attaches vgMenuPret.
        If e.Button = System.Windows.Forms.MouseButtons.Right And C1FGPrets.Row > 0 Then
            vgPret_Info = CType(C1FGPrets.Item(C1FGPrets.Row, 0), String)
            vgC1FGPrGrid = C1FGPrets : vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPret
        End If
    End Sub

    Private Sub CmdFicEq0_Click(sender As Object, e As EventArgs) Handles CmdFicEq0.Click

        ' Starting from the current path means a cancelled dialog leaves FileName, and so
        ' TxtEmpr9, as it was.
        ComDFontionsOpen.FileName = TxtEmpr9.Text
        ' Titre et Filtre
        ComDFontionsOpen.Title = LireChaine(58)
        ComDFontionsOpen.Filter = LireChaine(59)
        ComDFontionsOpen.FilterIndex = 1
        Try
            Call ComDFontionsOpen.ShowDialog()
            TxtEmpr9.Text = ComDFontionsOpen.FileName
        Catch
        End Try
        ' Resets the process working directory to RepertoireApplication after the dialog, whatever
        ' the outcome.
        System.IO.Directory.SetCurrentDirectory(RepertoireApplication)

    End Sub

End Class
