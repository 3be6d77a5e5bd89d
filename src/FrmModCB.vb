''' <summary>
''' Maintains barcode label models stored in the mod_cb table: a list shows every model id, and the
''' tabs show the fields of the focused model. RemplirLstvCB reloads the list and focuses the first
''' model, and MajChampsCB copies that model's row into the controls. The create and modify buttons
''' lock the list and toolbar and unlock the edit frames. CmdVA0 then writes the controls back with
''' an insert or update, and CmdVA1 abandons the edit; both restore the browsing state.
''' CreerModifier and ModCBCourant carry the chosen mode and the original id from the toolbar click
''' to the save.
''' </summary>
Friend Class FrmModCB
    ''' <summary>
    ''' Edit mode set by the toolbar: 0 makes CmdVA0_Click insert a new row, 1 makes it update the
    ''' row named by ModCBCourant.
    ''' </summary>
    Dim CreerModifier As Short
    ''' <summary>
    ''' Id of the model as it was when modification started, so the update's where clause still
    ''' finds the row after the user edits TxtCB0.
    ''' </summary>
    Dim ModCBCourant As String
    Private Sub FrmModeles_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = LireChaine(14)
        Me.Icon = Obj_Res_Dranotra.LireResIcone(1)

        Obj_Res_Dranotra.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_Dranotra.InitBouton(CmdVA1, 3, 0, 0)
        ' The item indexes 0, 2, 4, 6 and 8 given here are the same indexes RemplirLstvCB enables
        ' and disables through TlbCB.Items.
        Obj_Res_Dranotra.InitToolStrip(TlbCB, 5, New Short() {0, 2, 4, 6, 8}, New Short() {30, 22, 23, 78, 27}, New Short() {75, 17, 18, 348, 22})

        LstvCB.Columns(0).Text = LireChaine(202) ' liste des CB
        TbsCB.TabPages(0).Text = LireChaine(204) ' etiquette
        TbsCB.TabPages(1).Text = LireChaine(220) ' codes barres
        RdbOrient0.Text = LireChaine(235) ' Portrait
        RdbOrient1.Text = LireChaine(242) ' Paysage
        LblCB0.Text = LireChaine(28) ' libellé
        LblCB1.Text = LireChaine(183) ' rgmnt modele
        LblCB2.Text = LireChaine(244) ' Nbre de ligne
        LblCB3.Text = LireChaine(246) 'nbre de col
        LblCB4.Text = LireChaine(251) ' larg etiquette
        LblCB5.Text = LireChaine(254) ' haut etiquette
        LblCB6.Text = LireChaine(255) ' marge sup
        LblCB7.Text = LireChaine(256) ' marge gau
        LblCB8.Text = LireChaine(257) ' esp hor 
        LblCB9.Text = LireChaine(258) ' esp ver
        LblCB10.Text = LireChaine(259) ' ht barres
        LblCB11.Text = LireChaine(260) ' Codif

        RdbCodif0.Text = LireChaine(261) ' Code 128C
        RdbCodif1.Text = LireChaine(263) ' MSI/PLESSEY
        ChkVoir0.Text = LireChaine(264) ' voir ref prod  
        ChkVoir1.Text = LireChaine(265) ' voir libelle prod  
        ChkVoir2.Text = LireChaine(266) ' voir ref client
        ChkVoir3.Text = LireChaine(267) ' voir designation
        ChkVoir4.Text = LireChaine(268) ' voir id deposito
        ChkVoir5.Text = LireChaine(270) ' voir adresse deposito
        LblPosition0.Text = LireChaine(271) 'position
        LblPosition1.Text = LireChaine(271) 'position
        LblPosition2.Text = LireChaine(271) 'position
        LblPosition3.Text = LireChaine(271) 'position
        LblPosition4.Text = LireChaine(271) 'position
        LblPosition5.Text = LireChaine(271) 'position

        ' The order of these entries is the paper type code saved to t_pap: index 0 to 2 are the
        ' fixed sizes and index 3 is the custom entry that MajChampsCB uses for any other code.
        CboPapier.Items.Add("A5 (148x210)")
        CboPapier.Items.Add("A4 (210x297)")
        CboPapier.Items.Add("A3 (297x420)")
        CboPapier.Items.Add(LireChaine(274)) 'personalisee
        ' Runs last so the paper entries exist before MajChampsCB or EffaceCB set
        ' CboPapier.SelectedIndex.
        RemplirLstvCB()
    End Sub
    Private Sub TlbCB_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlbCB_Button1.Click
        ' The fields are not cleared, so a new model starts from the values of the model currently
        ' shown.
        CreerModifier = 0
        TlbCB.Enabled = False
        LstvCB.Enabled = False
        FraCB0.Enabled = True
        FraCB1.Enabled = True
        CmdVA0.Visible = True
        CmdVA1.Visible = True
        TxtCB0.Focus()
    End Sub
    Private Sub TlbCB_Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlbCB_Button2.Click
        ' Captured before any editing so CmdVA0_Click can rename the model and still update the
        ' right row.
        ModCBCourant = TxtCB0.Text
        CreerModifier = 1
        TlbCB.Enabled = False
        LstvCB.Enabled = False
        FraCB0.Enabled = True
        FraCB1.Enabled = True
        CmdVA0.Visible = True
        CmdVA1.Visible = True
        TxtCB0.Focus()
    End Sub
    Private Sub TlbCB_Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlbCB_Button3.Click
        If Obj_Res_Dranotra.Dialogue(23, 46, "", "", "", "") Then ' suppression d'un modèle
            ' Deletes the focused model, not necessarily a selected one; the reload then focuses
            ' the first remaining model or clears the fields.
            ExecuteSQL("delete from mod_cb where id_modcb=" & FcStr(LstvCB.FocusedItem.Text))
            RemplirLstvCB()
        End If
    End Sub
    Private Sub TlbCB_Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlbCB_Button4.Click

        Dim objF As New FrmModeleCBAperCodeBarres
        objF.strIdModele = TxtCB0.Text
        ' ShowDialog is modal, so the second preview opens only after this one is closed, and both
        ' use the id shown in TxtCB0.
        objF.ShowDialog()

        Dim objFM0 As New FrmModeleCBAperPap
        objFM0.strIdModele = TxtCB0.Text
        objFM0.ShowDialog()
    End Sub
    Private Sub TlbCB_Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlbCB_Button5.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Resets the edit controls to blank values with the A4 paper entry (index 1), used when no
    ''' model exists.
    ''' </summary>
    Private Sub EffaceCB()
        TxtCB0.Text = ""
        TxtCB1.Text = ""
        TxtCB2.Text = ""
        TxtCB3.Text = ""
        TxtCB4.Text = ""
        TxtCB5.Text = ""
        TxtCB6.Text = ""
        TxtCB7.Text = ""
        TxtCB8.Text = ""
        TxtCB9.Text = ""
        TxtCB10.Text = ""
        CboPapier.SelectedIndex = 1
        ChkVoir0.CheckState = System.Windows.Forms.CheckState.Unchecked
        TxtPosition0.Text = ""
        ChkVoir1.CheckState = System.Windows.Forms.CheckState.Unchecked
        TxtPosition1.Text = ""
        ChkVoir2.CheckState = System.Windows.Forms.CheckState.Unchecked
        TxtPosition2.Text = ""
        ChkVoir3.CheckState = System.Windows.Forms.CheckState.Unchecked
        TxtPosition3.Text = ""
        ChkVoir4.CheckState = System.Windows.Forms.CheckState.Unchecked
        TxtPosition4.Text = ""
        ChkVoir5.CheckState = System.Windows.Forms.CheckState.Unchecked
        TxtPosition5.Text = ""
    End Sub
    Private Sub RemplirLstvCB()
        ' Clears first so repeated calls after a save or delete never duplicate entries.
        LstvCB.Items.Clear()
        Dim Obj_Ds_Modele As DataSet
        OuvrirDataSet("select id_modcb from mod_cb order by id_modcb", Obj_Ds_Modele)
        ' With no models, modify, delete and the item at index 6 are disabled because each of them
        ' acts on the focused or shown model.
        If Obj_Ds_Modele.Tables(0).Rows.Count = 0 Then
            TlbCB.Items(2).Enabled = False ' modify
            TlbCB.Items(4).Enabled = False ' delete
            TlbCB.Items(6).Enabled = False ' editer etiquette
        Else
            TlbCB.Items(2).Enabled = True ' modify
            TlbCB.Items(4).Enabled = True ' delete
            TlbCB.Items(6).Enabled = True ' editer etiquette
            Dim x As Integer
            Dim LvItem As System.Windows.Forms.ListViewItem
            For x = 0 To Obj_Ds_Modele.Tables(0).Rows.Count - 1
                LvItem = LstvCB.Items.Add(Obj_Ds_Modele.Tables(0).Rows(x).Item(0))
            Next
        End If
        Obj_Ds_Modele.Dispose()
        ' Whenever at least one model exists, the first one is focused and loaded, so after a save
        ' the list shows the first model rather than the one just written.
        If LstvCB.Items.Count = 0 Then
            EffaceCB()
        Else
            LstvCB.FocusedItem = LstvCB.Items(0)
            MajChampsCB()
        End If
    End Sub
    ''' <summary>
    ''' Loads the focused model's row into the controls by column position. The positions follow the
    ''' value order of the insert in CmdVA0_Click: 0 id, 1 rg_mod, 2 codif, 3 t_pap, 4 o_pap, 5
    ''' nblignes, 6 nbcol, 7 larg_etiq, 8 ht_etiq, 9 marge_sup, 10 marge_gau, 11 esp_hz, 12
    ''' esp_vert, 13 ht_barres, 14 to 19 the six display positions.
    ''' </summary>
    Private Sub MajChampsCB()
        Dim Obj_Ds_Modele As DataSet
        OuvrirDataSet("select * from mod_cb where id_modcb=" & FcStr(LstvCB.FocusedItem.Text), Obj_Ds_Modele)
        TxtCB0.Text = Obj_Ds_Modele.Tables(0).Rows(0).Item(0)
        TxtCB1.Text = Obj_Ds_Modele.Tables(0).Rows(0).Item(1)
        ' Codif 0 selects the first coding button and any other value selects the second,
        ' mirroring the 0 or 1 written by CmdVA0_Click.
        If Obj_Ds_Modele.Tables(0).Rows(0).Item(2) = 0 Then
            RdbCodif0.Checked = True
        Else
            RdbCodif1.Checked = True
        End If
        ' The textbox-to-column pairing is not in column order (TxtCB4 takes column 9, TxtCB7
        ' takes column 7); CmdVA0_Click reads the same textboxes into the same columns, so both
        ' methods must change together.
        TxtCB2.Text = Obj_Ds_Modele.Tables(0).Rows(0).Item(5)
        TxtCB3.Text = Obj_Ds_Modele.Tables(0).Rows(0).Item(6)
        TxtCB4.Text = Obj_Ds_Modele.Tables(0).Rows(0).Item(9)
        TxtCB5.Text = Obj_Ds_Modele.Tables(0).Rows(0).Item(10)
        TxtCB6.Text = Obj_Ds_Modele.Tables(0).Rows(0).Item(8)
        TxtCB7.Text = Obj_Ds_Modele.Tables(0).Rows(0).Item(7)
        TxtCB8.Text = Obj_Ds_Modele.Tables(0).Rows(0).Item(12)
        TxtCB9.Text = Obj_Ds_Modele.Tables(0).Rows(0).Item(11)
        TxtCB10.Text = Obj_Ds_Modele.Tables(0).Rows(0).Item(13)
        ' Paper codes 0, 1 and 2 pick the matching entry; any other code, for example 5, falls to
        ' index 3, the custom entry.
        If Obj_Ds_Modele.Tables(0).Rows(0).Item(3) = 0 Then
            CboPapier.SelectedIndex = 0
        ElseIf Obj_Ds_Modele.Tables(0).Rows(0).Item(3) = 1 Then
            CboPapier.SelectedIndex = 1
        ElseIf Obj_Ds_Modele.Tables(0).Rows(0).Item(3) = 2 Then
            CboPapier.SelectedIndex = 2
        Else
            CboPapier.SelectedIndex = 3
        End If
        If Obj_Ds_Modele.Tables(0).Rows(0).Item(4) = 0 Then
            RdbOrient0.Checked = True
        Else
            RdbOrient1.Checked = True
        End If
        ' A position above zero means the item is shown at that position; zero or less unchecks it
        ' and blanks the position. Saving an unchecked item writes 0, so a checked item saved with
        ' position 0 reloads as unchecked.
        If Obj_Ds_Modele.Tables(0).Rows(0).Item(14) > 0 Then
            ChkVoir0.CheckState = System.Windows.Forms.CheckState.Checked
            TxtPosition0.Text = Obj_Ds_Modele.Tables(0).Rows(0).Item(14)
        Else
            ChkVoir0.CheckState = System.Windows.Forms.CheckState.Unchecked
            TxtPosition0.Text = ""
        End If
        If Obj_Ds_Modele.Tables(0).Rows(0).Item(15) > 0 Then
            ChkVoir1.CheckState = System.Windows.Forms.CheckState.Checked
            TxtPosition1.Text = Obj_Ds_Modele.Tables(0).Rows(0).Item(15)
        Else
            ChkVoir1.CheckState = System.Windows.Forms.CheckState.Unchecked
            TxtPosition1.Text = ""
        End If
        If Obj_Ds_Modele.Tables(0).Rows(0).Item(16) > 0 Then
            ChkVoir2.CheckState = System.Windows.Forms.CheckState.Checked
            TxtPosition2.Text = Obj_Ds_Modele.Tables(0).Rows(0).Item(16)
        Else
            ChkVoir2.CheckState = System.Windows.Forms.CheckState.Unchecked
            TxtPosition2.Text = ""
        End If
        If Obj_Ds_Modele.Tables(0).Rows(0).Item(17) > 0 Then
            ChkVoir3.CheckState = System.Windows.Forms.CheckState.Checked
            TxtPosition3.Text = Obj_Ds_Modele.Tables(0).Rows(0).Item(17)
        Else
            ChkVoir3.CheckState = System.Windows.Forms.CheckState.Unchecked
            TxtPosition3.Text = ""
        End If
        If Obj_Ds_Modele.Tables(0).Rows(0).Item(18) > 0 Then
            ChkVoir4.CheckState = System.Windows.Forms.CheckState.Checked
            TxtPosition4.Text = Obj_Ds_Modele.Tables(0).Rows(0).Item(18)
        Else
            ChkVoir4.CheckState = System.Windows.Forms.CheckState.Unchecked
            TxtPosition4.Text = ""
        End If
        If Obj_Ds_Modele.Tables(0).Rows(0).Item(19) > 0 Then
            ChkVoir5.CheckState = System.Windows.Forms.CheckState.Checked
            TxtPosition5.Text = Obj_Ds_Modele.Tables(0).Rows(0).Item(19)
        Else
            ChkVoir5.CheckState = System.Windows.Forms.CheckState.Unchecked
            TxtPosition5.Text = ""
        End If
        Obj_Ds_Modele.Dispose()
    End Sub
    Private Sub LstvCB_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles LstvCB.ItemSelectionChanged
        ' ItemSelectionChanged fires for both the item losing and the item gaining selection; only
        ' the gain reloads the fields.
        If e.IsSelected Then
            MajChampsCB()
        End If
    End Sub
    Private Sub CmdVA1_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        ' Cancel 
        FraCB0.Enabled = False
        FraCB1.Enabled = False
        CmdVA0.Visible = False
        CmdVA1.Visible = False
        LstvCB.Enabled = True
        TlbCB.Enabled = True
        ' Reloads the first model instead of keeping the edited values, discarding any unsaved
        ' changes; with an empty list the fields are cleared.
        If LstvCB.Items.Count > 0 Then
            LstvCB.FocusedItem = LstvCB.Items(0)
            MajChampsCB()
        Else
            EffaceCB()
        End If
    End Sub
    Private Sub CmdVA0_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA0.Click
        ' Valid 
        ' tests de saisies
        TxtCB0.Text = Trim(UCase(TxtCB0.Text))
        ' All ten numeric fields are checked before any conversion, so a non-numeric entry stops
        ' the save with message 193 before the database is touched.
        If Not IsNumeric(TxtCB1.Text) Or Not IsNumeric(TxtCB2.Text) Or Not IsNumeric(TxtCB3.Text) Or Not IsNumeric(TxtCB4.Text) _
            Or Not IsNumeric(TxtCB5.Text) Or Not IsNumeric(TxtCB6.Text) Or Not IsNumeric(TxtCB7.Text) Or Not IsNumeric(TxtCB8.Text) _
            Or Not IsNumeric(TxtCB9.Text) Or Not IsNumeric(TxtCB10.Text) Then
            Obj_Res_Dranotra.Message(193, "")
            Exit Sub

        End If
        Dim RegModele, NbLignes, NbCol, TypePap, OrientPap, Codif, VoirPr, VoirLbPr, VoirID, VoirDes, VoirIDLieu, VoirAdr As Short
        Dim LargEtiq, HEtiq, MargeSup, Margegau, EspHz, EspVert, HeightCB As Single
        ' The assignments to Short convert implicitly. A fractional entry is rounded, and a value
        ' outside the Short range, here or in a position below, shows message 193.
        Try
            RegModele = TxtCB1.Text
            NbLignes = TxtCB2.Text
            NbCol = TxtCB3.Text
            ' These six values are Single, so fractions are kept and they are written through
            ' FcNum, while the Short values go into the SQL as plain numbers.
            MargeSup = TxtCB4.Text
            Margegau = TxtCB5.Text
            HEtiq = TxtCB6.Text
            LargEtiq = TxtCB7.Text
            EspVert = TxtCB8.Text
            EspHz = TxtCB9.Text
            HeightCB = TxtCB10.Text
            ' The combo index is stored directly as the paper code; MajChampsCB maps it back the
            ' same way.
            TypePap = CboPapier.SelectedIndex
            If RdbOrient0.Checked Then OrientPap = 0 Else OrientPap = 1

            ' A position is read and checked only when its box is checked; an unchecked item is
            ' stored as 0, which MajChampsCB reads back as hidden.
            If ChkVoir0.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                VoirPr = 0
            Else
                If Not IsNumeric(TxtPosition0.Text) Then
                    Obj_Res_Dranotra.Message(193, "")
                    Exit Sub

                End If
                VoirPr = TxtPosition0.Text
            End If
            If ChkVoir1.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                VoirLbPr = 0
            Else
                If Not IsNumeric(TxtPosition1.Text) Then
                    Obj_Res_Dranotra.Message(193, "")
                    Exit Sub

                End If
                VoirLbPr = TxtPosition1.Text
            End If
            If ChkVoir2.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                VoirID = 0
            Else
                If Not IsNumeric(TxtPosition2.Text) Then
                    Obj_Res_Dranotra.Message(193, "")
                    Exit Sub

                End If
                VoirID = TxtPosition2.Text
            End If
            If ChkVoir3.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                VoirDes = 0
            Else
                If Not IsNumeric(TxtPosition3.Text) Then
                    Obj_Res_Dranotra.Message(193, "")
                    Exit Sub

                End If
                VoirDes = TxtPosition3.Text
            End If
            If ChkVoir4.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                VoirIDLieu = 0
            Else
                If Not IsNumeric(TxtPosition4.Text) Then
                    Obj_Res_Dranotra.Message(193, "")
                    Exit Sub

                End If
                VoirIDLieu = TxtPosition4.Text
            End If
            If ChkVoir5.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                VoirAdr = 0
            Else
                If Not IsNumeric(TxtPosition5.Text) Then
                    Obj_Res_Dranotra.Message(193, "")
                    Exit Sub

                End If
                VoirAdr = TxtPosition5.Text
            End If
        Catch ex As OverflowException
            Obj_Res_Dranotra.Message(193, "")
            Exit Sub
        End Try
        If RdbCodif0.Checked = True Then
            Codif = 0
        Else
            Codif = 1
        End If
        Try
            ' The insert lists values without column names, so their order must stay the table's
            ' column order, which MajChampsCB also relies on when reading by index.
            If CreerModifier = 0 Then
                ExecuteSQL("insert into mod_cb values(" & FcStr(TxtCB0.Text) & "," & RegModele & "," & Codif & "," & TypePap & "," _
                    & OrientPap & "," & NbLignes & "," & NbCol & "," & FcNum(LargEtiq) & "," & FcNum(HEtiq) & "," & FcNum(MargeSup) & "," _
                    & FcNum(Margegau) & "," & FcNum(EspHz) & "," & FcNum(EspVert) & "," & FcNum(HeightCB) & "," & VoirPr & "," _
                    & VoirLbPr & "," & VoirID & "," & VoirDes & "," & VoirIDLieu & "," & VoirAdr & ")")
            Else
                ' The where clause uses ModCBCourant, the id captured when modification began,
                ' while id_modcb is set to the possibly edited TxtCB0.
                ExecuteSQL("update mod_cb set id_modcb=" & FcStr(TxtCB0.Text) & ",rg_mod=" & RegModele & ",codif=" & Codif & ",t_pap=" _
                    & TypePap & ",o_pap=" & OrientPap & ",nblignes=" & NbLignes & ",nbcol=" & NbCol & ",larg_etiq=" & FcNum(LargEtiq) _
                    & ",ht_etiq=" & FcNum(HEtiq) & ",marge_sup=" & FcNum(MargeSup) & ",marge_gau=" & FcNum(Margegau) _
                    & ",esp_hz=" & FcNum(EspHz) & ",esp_vert=" & FcNum(EspVert) & ",ht_barres=" & FcNum(HeightCB) _
                    & ",v_barres=" & VoirPr & ",v_cbarres=" & VoirLbPr & ",v_id=" & VoirID _
                    & ",v_des=" & VoirDes & ",v_id_lieu=" & VoirIDLieu & ",v_adr=" & VoirAdr & " where id_modcb=" & FcStr(ModCBCourant))
            End If
        Catch ex As Exception
            ' A database failure shows message 375 with the error text and leaves the form in edit
            ' mode, so the user can correct the values and validate again.
            Obj_Res_Dranotra.Message(375, ex.Message)
            Exit Sub
        End Try
        ' Reloading before re-locking refreshes the list with the new or renamed id and shows the
        ' first model's stored values.
        RemplirLstvCB()
        FraCB0.Enabled = False
        FraCB1.Enabled = False
        CmdVA0.Visible = False
        CmdVA1.Visible = False
        LstvCB.Enabled = True
        TlbCB.Enabled = True
    End Sub
End Class
