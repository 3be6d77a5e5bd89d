''' <summary>
''' Shows one loan's details and its reminder history, with one tab per reminder date, newest first,
''' and lets the user create, edit or duplicate a reminder through FrmCreaRelance. On load, the
''' labels are filled, then the loan fields come from the prets row matching vgNumPret, and
''' AfficheRelances builds the tabs. Choosing a tab reloads that reminder's fields by matching
''' num_pr and the date shown on the tab. The toolbar passes its intent to the dialog through the
''' shared vgActionPret, RetourValide and strP_DHRelance, and rebuilds the tabs only when
''' RetourValide is true after the dialog closes.
''' </summary>
Public Class FrmRelance
    Private Sub FrmRelance_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Text = LireChaine(111)
        Icon = Obj_Res_Dranotra.LireResIcone(1)
        Obj_Res_Dranotra.InitToolStrip(TlbRelances, 7, {0, 2, 4, 6}, {30, 33, 25, 27}, {75, 338, 20, 22})

        LblPret0.Text = LireChaine(40)
        LblPret2.Text = LireChaine(37)
        LblPret4.Text = LireChaine(291)
        LblPret5.Text = LireChaine(31)
        LblPret6.Text = LireChaine(41)
        LblPret7.Text = LireChaine(127)
        LblPret8.Text = LireChaine(128)

        lblRel1.Text = LireChaine(361)
        lblRel2.Text = LireChaine(62)
        lblRel3.Text = LireChaine(2)
        lblRel5.Text = LireChaine(362)

        TxtPret0.Text = vgNumPret
        TxtPret2.Text = vgIdElem
        Dim R As DataSet
        ' Rows(0) assumes the loan row exists, so an empty result throws here, and the fields
        ' below are read by column position 2 to 6, so they depend on the column order of prets.
        OuvrirDataSet("select * from prets where num_pr=" & FcStr(vgNumPret), R)
        TxtPret4.Text = AfficheStr(R.Tables(0).Rows(0).Item(2))
        TxtPret5.Text = AfficheStr(R.Tables(0).Rows(0).Item(3))
        TxtPret6.Text = AfficheDate(1, R.Tables(0).Rows(0).Item(4))
        TxtPret7.Text = AfficheDate(1, R.Tables(0).Rows(0).Item(5))
        TxtPret8.Text = AfficheDate(1, R.Tables(0).Rows(0).Item(6))
        R.Dispose()
        AfficheRelances()

    End Sub
    Private Sub AfficheRelances()
        Dim rR As DataSet
        'on affiche les rélances dans les onglets
        OuvrirDataSet("select dateh from relances where num_pr=" & FcStr(vgNumPret) & " order by dateh desc", rR)
        If rR.Tables(0).Rows.Count > 0 Then
            ' The tabs are cleared first because this runs again after each successful dialog, and
            ' without clearing the tabs would be duplicated.
            TabRelances.TabPages.Clear()
            TabRelances.Visible = True
            FraRelance.Visible = True
            For i As Integer = 0 To rR.Tables(0).Rows.Count - 1
                ' The tab text is the date formatted with AfficheDate(2, …). AfficheRelanceTab and
                ' the modify query turn it back with FcDate(2, …) to find the row, so both formats
                ' must stay matched.
                TabRelances.TabPages.Add(AfficheDate(2, rR.Tables(0).Rows(i).Item(0)))
            Next
            ' The direct call below still fills the fields when the index does not change and so
            ' no SelectedIndexChanged event fires.
            TabRelances.SelectedIndex = 0
            AfficheRelanceTab()
        Else
            ' With no reminders, the tab control and frame are hidden, but the TxtRel fields keep
            ' their last values.
            TabRelances.Visible = False
            FraRelance.Visible = False
        End If
        rR.Dispose()
    End Sub
    Private Sub TlbRelances_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _TlbCdes_Button1.Click, _TlbCdes_Button3.Click, _TlbCdes_Button5.Click, _TlbCdes_Button7.Click
        Dim boutonCliquer As ToolStripItem = CType(sender, ToolStripItem)
        ' The item index selects the action, and 0, 2, 4 and 6 are the indexes passed to
        ' InitToolStrip at load.
        Select Case boutonCliquer.Owner.Items.IndexOf(boutonCliquer)
            Case 0 'créer
                ' Creating and duplicating need a non-empty user email; otherwise message 367 is
                ' shown instead.
                If vgEmailUtil <> "" Then
                    vgActionPret = 0 'create
                    ' This is preset to true so the tabs refresh after the dialog unless the
                    ' dialog sets it false.
                    RetourValide = True
                    Dim frmCRelance As New FrmCreaRelance()
                    frmCRelance.ShowDialog()
                    frmCRelance.Dispose()
                    If RetourValide Then
                        'on affiche les rélances dans les onglets
                        AfficheRelances()
                    End If
                Else
                    Obj_Res_Dranotra.Message(367, "")
                End If
            Case 2 'modifier
                If TabRelances.TabCount > 0 Then
                    vgActionPret = 1 ' update
                    Dim FrmCRelance As New FrmCreaRelance()
                    'on controle si la réponse a été faite par l'utilisateur
                    Dim Rs As DataSet
                    ' Rows(0) assumes a reminder exists for the selected tab's date.
                    OuvrirDataSet("select etatrel from relances where num_pr=" & FcStr(vgNumPret) & " and dateh=" & FcDate(2, TabRelances.SelectedTab.Text), Rs)
                    If Rs.Tables(0).Rows(0).Item(0) = 1 Then 'signifie qu'on on est en attente 
                        Obj_Res_Dranotra.Message(365, "")
                        FrmCRelance.FraReponse.Enabled = False
                        FrmCRelance.CmdVa0.Enabled = False
                    End If
                    Rs.Dispose()
                    ' The dialog gets the tab's date text so it can locate the reminder being
                    ' edited.
                    FrmCRelance.strP_DHRelance = TabRelances.SelectedTab.Text
                    FrmCRelance.ShowDialog()
                    FrmCRelance.Dispose()
                    If RetourValide Then
                        'on affiche les rélances dans les onglets
                        AfficheRelances()
                    End If
                Else
                    Beep()
                End If
            Case 4 'dupliquer
                If vgEmailUtil <> "" Then
                    If TabRelances.TabCount > 0 Then
                        vgActionPret = 2 'dupliquer
                        Dim FrmCRelance As New FrmCreaRelance()
                        ' Duplicating starts from the selected reminder, identified by its tab
                        ' date.
                        FrmCRelance.strP_DHRelance = TabRelances.SelectedTab.Text
                        FrmCRelance.ShowDialog()
                        FrmCRelance.Dispose()
                        If RetourValide Then
                            'on affiche les rélances dans les onglets
                            AfficheRelances()
                        End If
                    Else
                        Beep()
                    End If
                Else
                    Obj_Res_Dranotra.Message(367, "")
                End If
            Case 6 'quitter
                Close()
        End Select
    End Sub
    Private Sub AfficheRelanceTab()
        ' No tab is selected when the list is empty, so the query and the fields are skipped.
        If Not IsNothing(TabRelances.SelectedTab) Then
            Try
                Dim rR As DataSet
                OuvrirDataSet("select * from relances where num_pr=" & FcStr(vgNumPret) & " and dateh=" & FcDate(2, TabRelances.SelectedTab.Text), rR)
                ' Column positions again; if the row is missing, the error is swallowed and the
                ' fields are cleared.
                TxtRel1.Text = AfficheStr(rR.Tables(0).Rows(0).Item(9))
                TxtRel2.Text = AfficheStr(rR.Tables(0).Rows(0).Item(6))
                TxtRel3.Text = AfficheStr(rR.Tables(0).Rows(0).Item(8))
                TxtRel5.Text = AfficheStr(rR.Tables(0).Rows(0).Item(10))
                rR.Dispose()
            Catch
                TxtRel1.Text = ""
                TxtRel2.Text = ""
                TxtRel3.Text = ""
                TxtRel5.Text = ""
            End Try
        End If
    End Sub
    Private Sub TabRelances_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabRelances.SelectedIndexChanged
        ' Keeps the detail fields in step with the tab the user picks.
        AfficheRelanceTab()
    End Sub
End Class
