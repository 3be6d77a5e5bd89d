' Edits one loan line, identified by vgNumPret and vgNLPret. The validate button checks the
' requested departure date and can renumber the line once the new number is shown to be free. It
' then writes the number, comment and requested dates to lignes_prets. The toolbar opens
' FrmEditionAdrBS for an exit, either dated today after an availability check on vgIdPiece, or
' prefilled with the line's real departure date. Each path sets vgActionLignePret before the
' dialog and reads RetourValide after it closes.
Option Strict Off
Option Explicit On
Friend Class FrmCreaSortiePret
	Inherits System.Windows.Forms.Form


    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVa0.Click

        Dim RsF As DataSet


        ' Only the departure date is checked before anything is written; on failure the form stays
        ' open.
        If Not IsDate(TxtDateDepDem.Text) Then
            Obj_Res_Dranotra.Message(26, "")
        Else
            If TesterNumerique_TxtBox(TxtAdrBS4) Then
                ' A new line number must not already exist on this loan: with vgNLPret = 3 and 5
                ' typed, an existing row with nl_pr = 5 shows message 232 and the sub exits
                ' without saving or closing.
                If CDbl(TxtAdrBS4.Text) <> vgNLPret Then
                    OuvrirDataSet("select nl_pr from lignes_prets where num_pr=" & FcStr(vgNumPret) & " and nl_pr=" & CDbl(TxtAdrBS4.Text).ToString(System.Globalization.CultureInfo.InvariantCulture), RsF)
                    If RsF.Tables(0).Rows.Count <> 0 Then
                        Obj_Res_Dranotra.Message(232, "")
                        RsF.Dispose()
                        Exit Sub
                    Else
                        RsF.Dispose()
                    End If
                End If
            Else
                'depart ou dernier alero de la demande de pret donc no ligne = no ligne du pret
                TxtAdrBS4.Text = vgNLPret
            End If

            'modif du 11/10/2012 : table ligne_sorties_mouvements supprimée avec Dranotra 1.3.3448
            Try
                ' The WHERE clause uses the old number vgNLPret, so this one statement renumbers
                ' the line and stores the comment and requested dates. Numbers are formatted with
                ' the invariant culture, so a decimal comma never reaches the SQL text.
                ExecuteSQL("update lignes_prets set nl_pr=" & CDbl(TxtAdrBS4.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & ",comdep=" & FcStr(TxtAdrBS7.Text) & ",dd_pr_dem=" & FcDate(2, TxtDateDepDem.Text) & ",dr_pr_dem=" & FcDate(2, TxtDateRetDem.Text) & " where num_pr=" & FcStr(vgNumPret) & " and nl_pr=" & vgNLPret)
            Catch ex As Exception
                ' A failed update shows message 231, yet the form still closes below.
                Obj_Res_Dranotra.Message(231, "")
            End Try

            Me.Close()
        End If

    End Sub

	
	Private Sub FrmCreaAdrBS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        '------------------------------------------------------------------------------------
        'Création et mise en forme des objets
        '------------------------------------------------------------------------------------

        Me.Text = LireChaine(229)

        Me.Icon = Obj_Res_Dranotra.LireResIcone(1)

        Obj_Res_Dranotra.InitBouton(CmdVa0, 2, 0, 0)
        Obj_Res_Dranotra.InitBouton(CmdVa1, 3, 0, 0)

        Obj_Res_Dranotra.InitToolStrip(TlbFonctions, 2, New Short() {0, 2}, New Short() {38, 39}, New Short() {64, 710})

        lblAdrBS0.Text = LireChaine(40)
        lblAdrBS1.Text = LireChaine(219)
        lblAdrBS2.Text = LireChaine(30)
        lblAdrBS3.Text = LireChaine(37)
        lblAdrBS5.Text = LireChaine(305)

        LblSortDem.Text = LireChaine(127)
        LblRetDem.Text = LireChaine(128)

    End Sub
	
	
	Private Sub TlbFonctions_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbFonctions_Button1.Click, _TlbFonctions_Button2.Click, _TlbFonctions_Button3.Click
		
		Dim Btn As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)

        ' vgIdPiece is set before the branch, so every toolbar click updates it, the separator
        ' included.
        vgIdPiece = TxtAdrBS2.Text

        Dim RsF As DataSet

        With Btn
            ' The clicked item's position in its owner's collection chooses the action; position 1
            ' is the separator and does nothing.
            Select Case .Owner.Items.IndexOf(Btn)

                Case 0 'sortie du reste du pret avec la date entrée en DATE PRET DU

                    ' Without a return date, message 26 is shown, as for the departure date in CmdVa0.
                    If Not IsDate(TxtDateRetDem.Text) Then
                        Obj_Res_Dranotra.Message(26, "")
                        Exit Sub
                    End If
                    ' The movement dates are set before the dialog opens: departure today, return
                    ' the requested return date.
                    vgDateDepMvt = Today
                    vgDateRetMvt = CDate(TxtDateRetDem.Text)

                    ' Only a result of 1 from ControleDisponibilite opens the edit dialog; any
                    ' other value shows message 197.
                    If ControleDisponibilite(vgIdPiece) = 1 Then
                        vgActionLignePret = 0 'modif
                        Dim Feuille As New FrmEditionAdrBS
                        Feuille.ShowDialog()
                        If RetourValide Then
                            LblSortie.Text = LireChaine(192) & " " & CStr(vgDateDepMvt)
                            ' After a validated exit the first two items are hidden and the third
                            ' is shown, leaving only that item's path.
                            TlbFonctions.Items(0).Visible = False
                            TlbFonctions.Items(1).Visible = False
                            TlbFonctions.Items(2).Visible = True
                        End If
                    Else
                        Obj_Res_Dranotra.Message(197, "")
                    End If
                Case 1  'separateur

                Case 2 'sortie du reste du pret avec la date du jour

                    vgActionLignePret = 1 'modif
                    Dim Feuille As New FrmEditionAdrBS
                    ' The line's real departure date is shown in the dialog's first field; the
                    ' line must exist, since Rows(0) is read without a count check.
                    Call OuvrirDataSet("select dd_pr_reel from lignes_prets where num_pr=" & FcStr(vgNumPret) & " and nl_pr=" & vgNLPret, RsF)
                    Feuille.TxtLigne1.Text = AfficheDate(1, RsF.Tables(0).Rows(0).Item(0))
                    RsF.Dispose()
                    ' Tag keeps a copy of the prefilled text alongside the shown value.
                    Feuille.TxtLigne1.Tag = Feuille.TxtLigne1.Text
                    Feuille.ShowDialog()
                    If RetourValide Then
                        ' vgDateDepMvt is not set in this branch, so the label shows whatever
                        ' value it holds after the dialog.
                        LblSortie.Text = LireChaine(192) & " " & CStr(vgDateDepMvt)
                    End If
            End Select
        End With

    End Sub


    Private Sub CmdVa1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVa1.Click
        Me.Close()
    End Sub

    Private Sub C1FGLignes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        '------------------------------------------------------------------------------------
        'Sortie des lignes de pret avec la date du jour
        '------------------------------------------------------------------------------------
        Me._TlbFonctions_Button3.PerformClick()

    End Sub

    Private Sub TxtDateDem_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDateDepDem.DoubleClick, TxtDateRetDem.DoubleClick
        ' Both date boxes share these helpers, passing the box itself as sender.
        DoubleClicChampDH(sender)
    End Sub

    Private Sub TxtDateDem_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDateDepDem.Leave, TxtDateRetDem.Leave
        QuitteChampDH(sender)
    End Sub

    Private Sub TxtDateDem_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDateDepDem.TextChanged, TxtDateRetDem.TextChanged
        ChangeChampDH(sender)
    End Sub
End Class
