Option Strict Off
Option Explicit On

Imports Dranotra.Declarations
Imports Dranotra.Classe_BdMg
Imports VB = Microsoft.VisualBasic
Friend Class FrmRechEmpr
	Inherits System.Windows.Forms.Form
	
	Sub PreChargement()
        Dim Rs As DataSet
        Dim NumRow As Short
        Dim NumEnr As Integer
        Dim StyleNo As C1.Win.C1FlexGrid.CellStyle
        Dim FormatNo As C1.Win.C1FlexGrid.CellRange
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Obj_Res_Dranotra.InitToolStrip(TlbEquip, 1, {0}, {46}, {186})
        Text = LireChaine(161)
        Icon = Obj_Res_Dranotra.LireResIcone(1)
        Obj_Res_Dranotra.InitBouton(CmdVA0, 2)
        Obj_Res_Dranotra.InitBouton(CmdVA1, 3)

        RdbChoix0.Text = LireChaine(37)
        RdbChoix4.Text = LireChaine(392)

        C1FGEquip.Cols(0).Caption = LireChaine(28)
        C1FGEquip.Cols(1).Caption = LireChaine(29)
        C1FGEquip.Cols(2).Caption = LireChaine(95)
        C1FGEquip.Cols(3).Caption = LireChaine(96)
        Init_C1FG(C1FGEquip, 2)
        StyleNo = C1FGEquip.Styles(C1.Win.C1FlexGrid.CellStyleEnum.FirstCustomStyle)
        StyleNo.Name = "inutileStyle"
        StyleNo.ForeColor = System.Drawing.Color.Tomato
        StyleNo.BackColor = System.Drawing.Color.LightYellow
        StyleNo.Font = New System.Drawing.Font(C1FGEquip.Font, System.Drawing.FontStyle.Italic)

        OuvrirDataSet("select id_empr,des_elem,numtel,numport,utilisable from emprunteurs order by id_empr", Rs)
        ' Keeping only the header row clears rows from an earlier load before refilling.
        C1FGEquip.Rows.Count = 1
        NumRow = 1
        For NumEnr = 0 To Rs.Tables(0).Rows.Count - 1
            C1FGEquip.AddItem(Rs.Tables(0).Rows(NumEnr).Item(0) & vbTab & Rs.Tables(0).Rows(NumEnr).Item(1) & vbTab & Rs.Tables(0).Rows(NumEnr).Item(2) & vbTab & Rs.Tables(0).Rows(NumEnr).Item(3))
            ' Any value of utilisable other than 1 counts as unusable, so those rows get the
            ' italic tomato-on-yellow style. NumRow follows the grid row, which is NumEnr + 1
            ' because grid row 0 is the header.
            If Rs.Tables(0).Rows(NumEnr).Item(4) <> 1 Then
                FormatNo = C1FGEquip.GetCellRange(NumRow, 0, NumRow, 3)
                FormatNo.Style = StyleNo
            End If
            NumRow = NumRow + 1
        Next NumEnr
        Rs.Dispose()
        C1FGEquip.AutoSizeCols()
        ' Only the header is left when the table is empty, so nothing can be confirmed.
        If C1FGEquip.Rows.Count = 1 Then
            CmdVA0.Enabled = False
        End If
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
	
	
	Private Sub FrmRechDesti_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		' SelGrEquip 0 forbids the alternative choice, 1 preselects it, and any other value allows
		' it with the borrower choice as default.
		If SelGrEquip = 0 Then
			RdbChoix4.Enabled = False
			RdbChoix0.Checked = True
		Else
			If SelGrEquip = 1 Then
				RdbChoix4.Checked = True
			Else
				RdbChoix4.Enabled = True
				RdbChoix0.Checked = True
			End If
		End If
	End Sub
	
	Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
        ' A data row must be selected unless the alternative choice is checked.
        If C1FGEquip.Row > 0 Or RdbChoix4.Checked Then
            RetourValide = True
            If RdbChoix0.Checked Then
                If SelGrEquip <> 0 Then
                    TypeSelEquip = 0
                End If
                vgIdElem = C1FGEquip.Item(C1FGEquip.Row, 0)
                vgLibElem = C1FGEquip.Item(C1FGEquip.Row, 1)
                ' Unusable borrowers are refused unless vgInutilisableOK allows them; the form
                ' then stays open.
                If vgInutilisableOK = False Then
                    If EquipUtilisable() = False Then
                        Obj_Res_Dranotra.Message(158)
                        Exit Sub
                    End If
                End If
            Else
                TypeSelEquip = 4
            End If
        Else
            Obj_Res_Dranotra.Message(195)
            Exit Sub
        End If
        ' Close ends the dialog without disposing it, so its choices stay readable by the caller, and
        ' gives back the forms that ShowDialog disabled (Hide leaves them disabled under Mono).
        Me.Close()
    End Sub
	
	Private Function EquipUtilisable() As Boolean
		Dim Rs As DataSet
		OuvrirDataSet("select utilisable from emprunteurs where id_empr=" & FcStr(vgIdElem), Rs)
		' Rows(0) requires vgIdElem to exist in emprunteurs.
		If Rs.Tables(0).Rows(0).Item(0) = 1 Then
			EquipUtilisable = True
		Else
			EquipUtilisable = False
		End If
		Rs.Dispose()
	End Function
	
	Private Sub TlbEquip_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbEquip_Button1.Click
		Dim Button As System.Windows.Forms.ToolStripItem = eventSender
        Dim RefEquip As FrmChercheEmprunteur
        Dim IRow As Integer
        RefEquip = New FrmChercheEmprunteur()
        RefEquip.ShowDialog()
        ' RetourValide here holds the search form's result, not this form's.
        If RetourValide Then
            IRow = C1FGEquip.FindRow(vgIdElem_Info, 0, 0, True)
            RdbChoix0.Checked = True
        End If
    End Sub

    Private Sub C1FGEquip_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGEquip.MouseDown
        ' The globals are set before the menu is attached, so its handlers see this grid's row.
        If e.Button = System.Windows.Forms.MouseButtons.Right And C1FGEquip.Row > 0 Then
            vgIdElem_Info = C1FGEquip.Item(C1FGEquip.Row, 0)
            vgC1FGPrGrid = C1FGEquip
            vgTitrePrGrid = Text
            Me.ContextMenuStrip = vgMenuEquipement
        End If
    End Sub

    Private Sub CmdVA1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdVA1.Click
        RetourValide = False
        Me.Close()
    End Sub

    Private Sub C1FGEquip_SelChange(ByVal sender As Object, ByVal e As EventArgs) Handles C1FGEquip.SelChange
        Dim Rs As DataSet
        If C1FGEquip.Row > 0 Then
            Try
                OuvrirDataSet("select f_image from emprunteurs where id_empr=" & FcStr(C1FGEquip.Item(C1FGEquip.Row, 0)), Rs)
                If IsDBNull(Rs.Tables(0).Rows(0).Item(0)) = False Then
                    If IsDBNull(Rs.Tables(0).Rows(0).Item(0)) = False Then
                        ImgEmpr.Load(Rs.Tables(0).Rows(0).Item(0))
                        ImgEmpr.Visible = True
                    Else
                        ImgEmpr.Visible = False
                    End If
                Else
                    ImgEmpr.Visible = False
                End If
                Rs.Dispose()
            Catch
                ImgEmpr.Visible = False
            End Try
        End If
    End Sub
End Class
