' Shows a read-only record for one borrower, whose id is taken from the shared vgIdElem_Info. On
' load it sets the icon, the toolbar and the translated captions, then calls LectureEquip.
' LectureEquip fills the fields from the emprunteurs row and lists that borrower's loans from
' prets, newest first. The first toolbar button opens the borrower search and reloads afterwards;
' the other button closes the form. Right-clicking a loan row stores its number in vgPret_Info and
' attaches vgMenuPret as the form's context menu.
Option Strict Off
Option Explicit On
Friend Class FrmInformationEmprunteur
    Inherits System.Windows.Forms.Form

    Private Sub FrmInformationEquip_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        '------->met l'icone dans la Form
        Me.Icon = Obj_Res_Dranotra.LireResIcone(1)

        '------->met en place les boutons de la toolbar
        Call Obj_Res_Dranotra.InitToolStrip(TlbEquip, 2, _
                                        {0, 2}, _
                                        {46, 27}, _
                                        {186, 22})

        '------->met en place les libelles
        TabPage1.Text = LireChaine(243)
        TabPage5.Text = LireChaine(206)

        LblChEquip0.Text = LireChaine(28)
        LblChEquip1.Text = LireChaine(29)
        LblChEquip3.Text = LireChaine(31)
        LblChEquip4.Text = LireChaine(38)
        LblChEquip5.Text = LireChaine(95)
        LblChEquip6.Text = LireChaine(96)
        LblChEquip7.Text = LireChaine(97)
        LblChEquip9.Text = LireChaine(303)
        Lbl8.Text = LireChaine(121)

        ChkUtilisable.Text = LireChaine(77)
        ChkIntExt.Text = LireChaine(130)

        C1FGPrets.Cols(0).Caption = LireChaine(40)
        C1FGPrets.Cols(1).Caption = LireChaine(33)
        C1FGPrets.Cols(2).Caption = LireChaine(291)
        C1FGPrets.Cols(3).Caption = LireChaine(127)
        C1FGPrets.Cols(4).Caption = LireChaine(192)
        C1FGPrets.Cols(5).Caption = LireChaine(128)
        C1FGPrets.Cols(6).Caption = LireChaine(180)
        Call Init_C1FG(C1FGPrets, 1)
        ' Columns 0 to 2 receive the loan number, the state label and the object text from
        ' LectureEquip, so they are aligned left.
        C1FGPrets.Cols(0).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
        C1FGPrets.Cols(1).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
        C1FGPrets.Cols(2).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter

        ' Runs last, so the grid already has its captions and setup before any rows are added.
        Call LectureEquip()

    End Sub


    Private Sub LectureEquip()

        'cette fonction lit l'enreg de l'emprunteur et affiche les données
        'dans les champs
        Dim Adodc As DataSet
        Dim i As Integer

        ' The caption shows the borrower id; the same shared id is formatted through FcStr into
        ' both queries.
        Me.Text = LireChaine(228) & " " & vgIdElem_Info
        Call OuvrirDataSet("select * from emprunteurs where id_empr=" & FcStr(vgIdElem_Info), Adodc)

        If Adodc.Tables(0).Rows.Count > 0 Then
            ' Fields are read by column position in select *, so a change in the emprunteurs
            ' column order shifts every field. Column 0 is shown raw, and the others go through
            ' AfficheStr.
            TxtChEquip0.Text = Adodc.Tables(0).Rows(0).Item(0)
            TxtChEquip1.Text = AfficheStr(Adodc.Tables(0).Rows(0).Item(1))
            TxtChEquip3.Text = AfficheStr(Adodc.Tables(0).Rows(0).Item(2))
            TxtChEquip4.Text = AfficheStr(Adodc.Tables(0).Rows(0).Item(4))
            TxtChEquip5.Text = AfficheStr(Adodc.Tables(0).Rows(0).Item(6))
            TxtChEquip6.Text = AfficheStr(Adodc.Tables(0).Rows(0).Item(7))
            TxtChEquip7.Text = AfficheStr(Adodc.Tables(0).Rows(0).Item(8))
            TxtChEquip9.Text = AfficheStr(Adodc.Tables(0).Rows(0).Item(5))
            TxtEmpr8.Text = AfficheStr(Adodc.Tables(0).Rows(0).Item(11))
            ' Column 3 equal to 1 means usable. Column 10 is inverted: the box is checked when the
            ' value is 0.
            If Adodc.Tables(0).Rows(0).Item(3) = 1 Then
                ChkUtilisable.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                ChkUtilisable.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
            If Adodc.Tables(0).Rows(0).Item(10) = 0 Then
                ChkIntExt.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                ChkIntExt.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
            ' Column 5 is shown as text and also loaded as the picture's path. A null value or any
            ' load failure hides the picture instead of raising an error.
            Try
                If Not IsDBNull(Adodc.Tables(0).Rows(0).Item(5)) Then
                    ImgEmpr.Load(Adodc.Tables(0).Rows(0).Item(5))
                    ImgEmpr.Visible = True
                Else
                    ImgEmpr.Visible = False
                End If
            Catch
                ImgEmpr.Visible = False
            End Try

            ' Freed here because the same variable is reused for the loans query.
            Adodc.Dispose()

            'lecture des prets réservations sauvegardés

            Dim ChaineEtat As String

            Call OuvrirDataSet("select " _
                         & "num_pr," _
                         & "etat," _
                         & "objet," _
                         & "ddprdem," _
                         & "ddprreel," _
                         & "drprdem," _
                         & "drprreel" _
                         & " from prets where" _
                         & " id_empr=" & FcStr(vgIdElem_Info) _
                         & " order by dcrea_pr desc", Adodc)
            ' Keeping only header row 0 removes the loans left from a previous borrower when
            ' LectureEquip runs again after a search.
            C1FGPrets.Rows.Count = 1 'vide le tableau
            ' Drops a loan menu attached for the previous list, so it cannot act on a loan that is
            ' no longer shown.
            Me.ContextMenuStrip = Nothing
            If Adodc.Tables(0).Rows.Count > 0 Then
                For i = 0 To (Adodc.Tables(0).Rows.Count - 1)
                    ' Column 1 is the loan state: 0 is reservation, 1 is on loan and 2 is closed.
                    Select Case Adodc.Tables(0).Rows(i).Item(1)
                        Case 0
                            ChaineEtat = LireChaine(42) 'en reservation
                        Case 1
                            ChaineEtat = LireChaine(159) 'en pret
                        Case 2
                            ChaineEtat = LireChaine(175) 'clos
                    End Select
                    ' Each row is one tab-separated string in grid column order, and all four
                    ' dates are formatted by AfficheDate with mode 1.
                    C1FGPrets.AddItem(Adodc.Tables(0).Rows(i).Item(0) & vbTab _
                                 & ChaineEtat & vbTab _
                                 & Adodc.Tables(0).Rows(i).Item(2) & vbTab _
                                 & AfficheDate(1, Adodc.Tables(0).Rows(i).Item(3)) & vbTab _
                                 & AfficheDate(1, Adodc.Tables(0).Rows(i).Item(4)) & vbTab _
                                 & AfficheDate(1, Adodc.Tables(0).Rows(i).Item(5)) & vbTab _
                                 & AfficheDate(1, Adodc.Tables(0).Rows(i).Item(6)))
                Next i
                C1FGPrets.AutoSizeCols()
            End If
        End If

        ' If no borrower row was found, this frees the first query's set; otherwise it frees the
        ' loans set.
        Adodc.Dispose()

    End Sub

    Private Sub TlbEquip_ButtonClick(ByVal eventSender As System.Object,
                                        ByVal eventArgs As System.EventArgs) _
                                        Handles _TlbEquip_Button1.Click,
                                                _TlbEquip_Button3.Click

        ' Both buttons share this handler, and they are told apart by their position in the owning
        ' ToolStrip.
        Dim TBar As ToolStripItem = DirectCast(eventSender, ToolStripItem)

        'appel de la fiche de recherche d'un emprunteur
        If TBar.Owner.Items.IndexOf(TBar) = 0 Then

            Dim vlFrm As New FrmChercheEmprunteur
            Call vlFrm.ShowDialog()
            ' RetourValide is read after the modal dialog closes, and the reload reads
            ' vgIdElem_Info again.
            If RetourValide = True Then LectureEquip()
            vlFrm.Dispose()

            'retour à la liste des menus 
        Else : Me.Close()

        End If

    End Sub


    Private Sub C1FGPrets_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGPrets.MouseDown

        'si click droit et qu'il y a un pret strictetement supérieur
        'à 0 dans la fg
        If (e.Button = Windows.Forms.MouseButtons.Right) And (C1FGPrets.Row > 0) Then

            ' Column 0 holds num_pr, which the loan menu works on through vgPret_Info.
            vgPret_Info = C1FGPrets.Item(C1FGPrets.Row, 0)
            Me.ContextMenuStrip = vgMenuPret

        End If

    End Sub

End Class
