' Creates a new loan or edits an existing one in the prets table, depending on whether
' vgActionPret is 0. The loan's number, its borrower and its result are passed through shared
' globals: vgNumPret, vgIdElem (the chosen borrower id) and RetourValide (success flag for the
' caller). On load the form fills the fields and the borrower list. The user then picks a borrower
' from the list, from a search dialog or by creating one. Validating the list copies the choice
' into vgIdElem, which CmdVa0 checks before it inserts or updates the record.
Imports TextDropList

Friend Class FrmCreaPret
    Inherits System.Windows.Forms.Form

    Dim strClauseWhere As String

    Private Sub CmdEmpr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdEmpr.Click
        Dim f As FrmRechEmpr

        ' Resets shared globals before the search dialog opens. The dialog reports a choice
        ' through RetourValide and leaves the chosen id in vgIdElem.
        SelGrEquip = 0
        vgInutilisableOK = False
        f = New FrmRechEmpr
        f.PreChargement()
        f.ShowDialog()
        If RetourValide Then
            TextDropList_Empr.Text = vgIdElem
        End If
        ' Cleared so that a later check of RetourValide does not see this dialog's stale success.
        RetourValide = False
    End Sub

    Private Sub FrmCreaBS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Rst As DataSet
        Me.Icon = Obj_Res_Dranotra.LireResIcone(1)
        Obj_Res_Dranotra.InitBouton(CmdVa0, 2)
        Obj_Res_Dranotra.InitBouton(Me.CmdVa1, 3)
        ' The third character of the user's rights string must be "1" for the new-borrower button
        ' to be shown.
        If Mid(DroitsUtilisateur, 3, 1) = "1" Then
            Obj_Res_Dranotra.InitBouton(cmdCreer, 30, 0, 75)
        Else
            cmdCreer.Visible = False
        End If
        If vgActionPret = 0 Then
            Me.Text = LireChaine(222) 'Nouveau pret
        Else
            Me.Text = LireChaine(223) 'Modif pret
        End If
        Me.Text = Me.Text & LireChaine(40)
        lblmodop0.text = lirechaine(28)
        lblmodop2.text = lirechaine(37)
        lblmodop3.text = lirechaine(291)
        lblmodop5.Text = LireChaine(31)
        lblDCrea.Text = LireChaine(41)
        lblmodop7.Text = LireChaine(127)
        lblmodop8.Text = LireChaine(128)

        If vgActionPret = 0 Then
            'Creation d'un nouveau pret
            TxtMoDop0.Text = ComposeNum()
            txtDateCrea.Text = AfficheDate(1, Now)
            txtDateDepDem.Text = txtDateCrea.Text
            ' New loans list only borrowers with utilisable=1. Edit mode passes an empty clause,
            ' so every borrower is listed, including the one already stored on the loan. The
            ' clause is kept in strClauseWhere so cmdCreer can reload the list with the same
            ' filter.
            strClauseWhere = "where utilisable=1"
            RemplirObjTextDropList(TextDropList_Empr, LireChaine(317), "emprunteurs", 2, LireChaine(28) & ";" & LireChaine(29), New Integer() {80, 180, 80}, "id_empr,des_elem", strClauseWhere, "id_empr", True, False, False, False)
        Else
            TxtMoDop0.Text = vgNumPret
            OuvrirDataSet("select * from prets where num_pr=" & FcStr(vgNumPret), Rst)

            ' Columns are read by position: 2 objet, 3 comm, 4 dcrea_pr, 5 ddprdem, 6 drprdem.
            ' This is the same order the insert in CmdVa0 writes.
            TxtMoDop3.Text = AfficheStr(Rst.Tables(0).Rows(0)(2))
            TxtMoDop5.Text = AfficheStr(Rst.Tables(0).Rows(0)(3))
            txtDateCrea.Text = AfficheDate(1, Rst.Tables(0).Rows(0)(4))
            txtDateDepDem.Text = AfficheDate(1, Rst.Tables(0).Rows(0)(5))
            txtDateRetDem.Text = AfficheDate(1, Rst.Tables(0).Rows(0)(6))

            Rst.Dispose()
            strClauseWhere = ""
            RemplirObjTextDropList(TextDropList_Empr, LireChaine(317), "emprunteurs", 2, LireChaine(28) & ";" & LireChaine(29), New Integer() {80, 180, 80}, "id_empr,des_elem", strClauseWhere, "id_empr", True, False, False, False)

            ' The borrower can change only while no line of the loan has a positive etat. The
            ' search and create buttons follow that state, and the create button still also needs
            ' the rights flag.
            TextDropList_Empr.Enabled = BSSansSortie()

            CmdEmpr.Visible = TextDropList_Empr.Enabled
            cmdCreer.Visible = TextDropList_Empr.Enabled And Mid(DroitsUtilisateur, 3, 1) = "1"

        End If
        TextDropList_Empr.MaxDropDownLstVItems = 12
        ' A borrower id already held in vgIdElem is preselected in the list.
        If vgIdElem <> "" Then TextDropList_Empr.Text = vgIdElem
    End Sub

    Private Function BSSansSortie() As Boolean
        'retourne true si le materiel du pret n'est pas encore sorti

        Dim Rst As DataSet
        Dim result As Boolean
        result = True

        ' Sums etat over the loan's lines. With no lines the sum is null and the result stays
        ' True. For example, etats 0 and 0 give 0, so True; etats 0 and 1 give 1, so False.
        OuvrirDataSet("select sum(etat) from lignes_prets where num_pr=" & FcStr(vgNumPret), Rst)
        If Rst.Tables(0).Rows.Count > 0 Then
            If Not IsDBNull(Rst.Tables(0).Rows(0)(0)) Then
                If Rst.Tables(0).Rows(0)(0) > 0 Then
                    result = False
                End If
            End If
        End If
        Rst.Dispose()

        BSSansSortie = result
    End Function

    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVa0.Click
        ' All three dates must parse and a borrower must have been validated into vgIdElem.
        ' Otherwise message 26 is shown and the form stays open.
        If Not IsDate(txtDateCrea.Text) Or Not IsDate(txtDateDepDem.Text) Or Not IsDate(txtDateRetDem.Text) Or vgIdElem = "" Then
            Obj_Res_Dranotra.Message(26, "")
            Exit Sub
        End If

        ' A return date equal to the departure date is accepted; only an earlier one is rejected.
        If CDate(txtDateRetDem.Text) < CDate(txtDateDepDem.Text) Then
            Obj_Res_Dranotra.Message(26, "")
            Exit Sub
        End If

        Try
            If vgActionPret = 0 Then
                ' The new loan takes the number shown in TxtMoDop0, which was set at load.
                vgNumPret = TxtMoDop0.Text
                ExecuteSQL("insert into prets values(" & FcStr(vgNumPret) & "," & FcStr(vgIdElem) & "," _
                    & FcStr(TxtMoDop3.Text) & "," & FcStr(TxtMoDop5.Text) & "," & FcDate(2, txtDateCrea.Text) _
                    & "," & FcDate(2, txtDateDepDem.Text) & "," & FcDate(2, txtDateRetDem.Text) & ",null,null,0,0)")
            Else
                ExecuteSQL("update prets set id_empr=" & FcStr(vgIdElem) & ",objet=" & FcStr(TxtMoDop3.Text) & ",comm=" & FcStr(TxtMoDop5.Text) _
                    & ",dcrea_pr=" & FcDate(2, txtDateCrea.Text) _
                    & ",ddprdem=" & FcDate(2, txtDateDepDem.Text) & ",drprdem=" & FcDate(2, txtDateRetDem.Text) & " where num_pr=" & FcStr(vgNumPret))
                ' Copies the requested departure and return dates onto every line of the loan, so
                ' the lines match the header.
                ExecuteSQL("update lignes_prets set dd_pr_dem=" & FcDate(2, txtDateDepDem.Text) & ",dr_pr_dem=" & FcDate(2, txtDateRetDem.Text) & " where num_pr=" & FcStr(vgNumPret))
            End If

            RetourValide = True
            Me.Close()
        Catch
            Obj_Res_Dranotra.Message(26, "")
        End Try

    End Sub

    ''' <summary>
    ''' The three date fields share the same change, double-click and leave helpers, each given the
    ''' sender control.
    ''' </summary>
    Private Sub TxtDate_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDateDepDem.TextChanged, txtDateRetDem.TextChanged, txtDateCrea.TextChanged
        ChangeChampDH(eventSender)
    End Sub

    Private Sub TxtDate_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDateDepDem.DoubleClick, txtDateRetDem.DoubleClick, txtDateCrea.DoubleClick
        DoubleClicChampDH(eventSender)
    End Sub

    Private Sub TxtDate_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDateDepDem.Leave, txtDateRetDem.Leave, txtDateCrea.Leave
        QuitteChampDH(eventSender)
    End Sub


    Private Sub CmdVa1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVa1.Click
        RetourValide = False
        Me.Close()
    End Sub

    Private Sub cmdCreer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreer.Click

        'nouvel emprunteur
        Dim f As FrmCreerEmprunteur

        f = New FrmCreerEmprunteur
        f.ShowDialog()
        ' After a borrower is created, the list is reloaded with the current filter so the new
        ' entry appears. The code relies on vgIdElem holding the new borrower's id.
        If ValidDialogue Then

            RemplirObjTextDropList(TextDropList_Empr, LireChaine(317), "emprunteurs", 2, LireChaine(28) & ";" & LireChaine(29), New Integer() {80, 180, 80}, "id_empr,des_elem", strClauseWhere, "id_empr", True, False, False, False)
            TextDropList_Empr.Text = vgIdElem
        End If

    End Sub

    Private Sub TextDropList_Empr_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles TextDropList_Empr.Validated
        ' A SelectedIndex of 0 or -1 counts as no selection and clears vgIdElem, which then blocks
        ' CmdVa0.
        If TextDropList_Empr.SelectedIndex > 0 Then
            vgIdElem = TextDropList_Empr.Text
        Else
            vgIdElem = ""
        End If
    End Sub

    Private Sub TextDropList_Empr_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextDropList_Empr.TextChanged
        Dim Rst As DataSet

        If TextDropList_Empr.SelectedIndex > 0 Then
            Try
                ' Shows the borrower's picture from the path in f_image. A null path, a missing
                ' row or a failed load all hide the picture.
                OuvrirDataSet("select f_image from emprunteurs where id_empr=" & FcStr(TextDropList_Empr.Text), Rst)
                If Not IsDBNull(Rst.Tables(0).Rows(0)(0)) Then
                    ImgEmpr.Load(CStr(Rst.Tables(0).Rows(0)(0)))
                    ImgEmpr.Visible = True
                Else
                    ImgEmpr.Visible = False
                End If
            Catch
                ImgEmpr.Visible = False
            End Try
            Rst.Dispose()
        Else
            ImgEmpr.Visible = False
        End If
    End Sub

End Class
