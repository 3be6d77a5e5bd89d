' A lookup dialog that lists rows of the emprunteurs table in a grid and hands the chosen id back
' through vgIdElem_Info and RetourValide. RemplirGrilleEmpr rebuilds the query from the text box
' and the two radio groups, then refills the grid. It runs on load, when a radio button becomes
' checked, and when the text box loses focus. Selecting a row loads that row's picture.
' Validating, by button or double-click, reads column 0 of the current row, and cancelling only
' clears RetourValide.
Option Strict Off
Option Explicit On

Friend Class FrmChercheEmprunteur
    Inherits System.Windows.Forms.Form

    Private Sub FrmChercheEmpr_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Me.Text = LireChaine(186)
        Me.Icon = Obj_Res_Dranotra.LireResIcone(1)

        'Nom et image des boutons
        Call Obj_Res_Dranotra.InitBouton(Me.CmdVA0, 2, 0, 0)
        Call Obj_Res_Dranotra.InitBouton(Me.CmdVA1, 3, 0, 0)

        Me.LblFiltre1.Text = LireChaine(296)
        Me.RdbFiltre0.Text = LireChaine(28)
        Me.RdbFiltre1.Text = LireChaine(29)
        Me.RdbSup0.Text = LireChaine(297)
        Me.RdbSup1.Text = LireChaine(298)
        Me.RdbSup2.Text = LireChaine(299)

        ' The grid's column order must match the select list in RemplirGrilleEmpr: id_empr,
        ' des_elem, numtel, numport. That is why the first two captions reuse the filter button
        ' texts.
        C1FGDesti.Cols(0).Caption = LireChaine(28)
        C1FGDesti.Cols(1).Caption = LireChaine(29)
        C1FGDesti.Cols(2).Caption = LireChaine(95)
        C1FGDesti.Cols(3).Caption = LireChaine(96)
        Call Init_C1FG(Me.C1FGDesti, 1)

        Call RemplirGrilleEmpr()

    End Sub

    Private Sub RemplirGrilleEmpr()

        Dim rs As DataSet
        Dim Filtre As String = ""
        Dim ChaineWhere As String = ""

        Dim ChaineSql As String = ""

        ' An empty text box leaves ChaineWhere empty, so no where clause is added and every row is
        ' listed.
        If Me.TxtChamp.Text <> "" Then
            If RdbFiltre0.Checked = True Then
                ChaineWhere = "id_empr"
            ElseIf RdbFiltre1.Checked = True Then
                ChaineWhere = "des_elem"
            End If
            ChaineWhere = ChaineWhere & " like "
            ' The pattern puts the typed text in a like clause. For example, typing "DU" with
            ' RdbSup0 gives "%DU%" (contains), with RdbSup1 gives "DU%" (starts with), and
            ' otherwise gives "%DU" (ends with).
            If RdbSup0.Checked = True Then
                ChaineWhere = ChaineWhere & FcStr("%" & Me.TxtChamp.Text & "%")
            ElseIf RdbSup1.Checked = True Then
                ChaineWhere = ChaineWhere & FcStr(Me.TxtChamp.Text & "%")
            Else
                ChaineWhere = ChaineWhere & FcStr("%" & Me.TxtChamp.Text)
            End If
        End If

        If ChaineWhere <> "" Then
            If Filtre = "" Then
                Filtre = "where " & ChaineWhere
            Else
                Filtre = " and " & ChaineWhere
            End If
        End If

        ChaineSql = "select id_empr,des_elem,numtel,numport " &
                    "from emprunteurs " & Filtre & " order by id_empr"
        Call OuvrirDataSet(ChaineSql, rs)
        ' The four column indexes map the four selected fields onto grid columns 0 to 3 in the
        ' same order.
        Call RemplirC1FG_DS(Me.C1FGDesti, rs, 1, 0, 4, {0, 1, 2, 3}, {"T"c, "T"c, "T"c, "T"c}, True)
        Call rs.Dispose()

    End Sub

    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click

        ' A borrower counts as chosen only when the current row is above 0. Otherwise RetourValide
        ' is cleared and nothing is copied.
        If Me.C1FGDesti.Row > 0 Then
            ' Column 0 holds id_empr, so the caller receives the borrower id.
            vgIdElem_Info = Me.C1FGDesti(Me.C1FGDesti.Row, 0)
            RetourValide = True
        Else
            RetourValide = False
        End If
        ' Close ends the dialog without disposing it, and gives back the forms that ShowDialog
        ' disabled (Hide leaves them disabled under Mono).
        Me.Close()

    End Sub

    Private Sub RdbFiltre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RdbFiltre0.Click, RdbFiltre1.Click

        ' Checked is read late-bound on an Object, which Option Strict Off allows. The grid is
        ' refilled only when the clicked button ends up checked.
        If eventSender.Checked Then
            Call RemplirGrilleEmpr()
        End If

    End Sub

    Private Sub RdbSup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RdbSup0.Click, RdbSup1.Click, RdbSup2.Click

        If eventSender.Checked Then
            Call RemplirGrilleEmpr()
        End If

    End Sub

    Private Sub TxtChamp_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TxtChamp.KeyPress
        ' Enter (13) is swallowed by setting KeyChar to Chr(0) and marking it handled. Moving
        ' focus to the grid fires TxtChamp_Leave, which applies the filter.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            KeyAscii = 0
            Me.C1FGDesti.Select()
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub TxtChamp_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtChamp.Leave
        Call RemplirGrilleEmpr()
    End Sub

    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        RetourValide = False
        Me.Close()
    End Sub

    Private Sub C1FGDesti_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1FGDesti.DoubleClick

        ' A double-click goes through the same path as the validate button, including the row
        ' check and Close.
        CmdVa0_Click(CmdVA0, New System.EventArgs())

    End Sub

    Private Sub CboService_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Call RemplirGrilleEmpr()

    End Sub

    Private Sub C1FGDesti_SelChange(sender As Object, e As EventArgs) Handles C1FGDesti.SelChange
        Dim Rs As DataSet
        If Me.C1FGDesti.Row > 0 Then
            Try
                ' The picture location is looked up by the id in column 0 of the selected row. Any
                ' failure, such as an empty result where Rows(0) throws or a Load error, lands in
                ' Catch and hides the picture.
                Call OuvrirDataSet("select f_image from emprunteurs where id_empr=" & FcStr(Me.C1FGDesti(Me.C1FGDesti.Row, 0)), Rs)
                If Not IsDBNull(Rs.Tables(0).Rows(0)(0)) Then
                    If Not (IsDBNull(Rs.Tables(0).Rows(0)(0))) Then
                        ' PictureBox.Load treats the field's value as a file path or URL.
                        Me.ImgEmpr.Load(Rs.Tables(0).Rows(0)(0))
                        Me.ImgEmpr.Visible = True
                    Else
                        Me.ImgEmpr.Visible = False
                    End If
                Else
                    Me.ImgEmpr.Visible = False
                End If
                Call Rs.Dispose()
            Catch
                Me.ImgEmpr.Visible = False
            End Try
        End If
    End Sub

End Class
