Option Strict Off
Option Explicit On
Imports C1.win.C1flexgrid
Imports System.Data.OleDb
''' <summary>
''' Form that maintains the lieux table: it lists the places in a grid, shows the selected record in
''' text boxes, and handles create, modify and delete from a toolbar. LectureLieux reloads the
''' dataset and the grid. AfficheDonnee copies the current grid row's record into the fields. The
''' toolbar handler enters edit mode by recording the action in NumActionEnCours and the original
''' key in ValCle. CmdVA0 then writes the record with SQL and reloads, CmdVA1 cancels, and FinVA
''' leaves edit mode. strProp is shared between the owner drop list and the save, and holds the
''' chosen owner id or empty for none.
''' </summary>
Public Class FrmLieux
    Inherits System.Windows.Forms.Form
    '----------------------------------------------
    Dim oDataSetProp As DataSet
    '------
    Private NumActionEnCours As Short
    ''' <summary>
    ''' Key as it was when editing began, used in the update's where clause so the user can also
    ''' change codelieu itself.
    ''' </summary>
    Private ValCle As String
    ''' <summary>
    ''' Owner id chosen for the current record; empty is written to the database as null.
    ''' </summary>
    Private strProp As String
    Private Sub FrmLieux_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Text = LireChaine(391)
        Me.Icon = Obj_Res_Dranotra.LireResIcone(1)
        '    / Traduction des la form /
        LblId.Text = LireChaine(28)
        lblAdresse.Text = LireChaine(91)
        lblCP.Text = LireChaine(92)
        lblVille.Text = LireChaine(93)
        lblPays.Text = LireChaine(383)
        lbltel.Text = LireChaine(95)
        LblProp.Text = LireChaine(388)
        '    / Traduction des cols /
        C1FGLieux.Cols(0).Caption = LireChaine(28)
        C1FGLieux.Cols(1).Caption = LireChaine(388)
        C1FGLieux.Cols(2).Caption = LireChaine(93)
        Init_C1FG(C1FGLieux, 2)
        '    / Traduction des boutons /
        Obj_Res_Dranotra.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_Dranotra.InitBouton(CmdVA1, 3, 0, 0)
        '    / Traduction des boutons de la barre d'outils /
        Obj_Res_Dranotra.InitToolStrip(TlbLieux, 4, New Short() {0, 2, 4, 6}, New Short() {30, 22, 23, 27}, New Short() {75, 17, 18, 22})
        ' Index 1 of this list is treated as the entry that opens the owner form (see
        ' ItemSelection), and only indexes above 1 count as real owners (see Validated).
        RemplirObjTextDropList(TextDropList_Prop, LireChaine(388), "proprietaires", 2, LireChaine(28) & ";" & LireChaine(88), New Integer() {120, 200}, "idprop,nomprop", "", "idprop", True, False, True, False)
        '------
        strProp = ""
        '------
        NumActionEnCours = -1
        '---
        'lecture de la table lieux
        LectureLieux("")
        '---
    End Sub


    Private Sub LectureLieux(ByVal strSelection As String)
        'Lecture de la table des Lieux
        Dim i As Integer
        '-------------------------
        C1FGLieux.Redraw = False  'maj d'un controle ado sur flexg
        ' Keeps only the header row, so data rows start at index 1; this is why other methods test
        ' Row > 0.
        C1FGLieux.Rows.Count = 1
        If Not IsNothing(oDataSetProp) Then
            oDataSetProp.Dispose()
        End If
        ' Columns are used by position, in the same order as the insert: 0 codelieu, 1 idprop, 2
        ' adresse, 3 cp, 4 ville, 5 pays, 6 numtel. The grid shows 0, 1 and 4.
        OuvrirDataSet("select * from lieux order by codelieu", oDataSetProp)
        '----
        For i = 0 To oDataSetProp.Tables(0).Rows.Count - 1
            C1FGLieux.AddItem(AfficheStr(oDataSetProp.Tables(0).Rows(i)(0)) & Chr(9) & AfficheStr(oDataSetProp.Tables(0).Rows(i)(1)) & Chr(9) & AfficheStr(oDataSetProp.Tables(0).Rows(i)(4)))
        Next i
        '----
        If C1FGLieux.Rows.Count > 1 Then
            C1FGLieux.Enabled = True
            C1FGLieux.Row = 1
            TlbLieux.Items(2).Enabled = True 'modif ou suppression possible
            TlbLieux.Items(4).Enabled = True ' visu
            '----
            If strSelection <> "" Then
                AfficheElement(strSelection)
            Else
                AfficheDonnee()
            End If
        Else
            Call EffaceEcran()
            '----
            C1FGLieux.Enabled = False
            TlbLieux.Items(2).Enabled = False 'modif et suppression impossibles
            TlbLieux.Items(4).Enabled = False ' visu
        End If
        '----
        C1FGLieux.AutoSizeCols()
        C1FGLieux.Redraw = True   'maj d'un controle ado sur flexg
        '-------------------------
    End Sub

    Private Sub EffaceEcran()
        '-------------------------
        TxtId.Text = ""
        txtAdresse.Text = ""
        txtCP.Text = ""
        txtVille.Text = ""
        txtPays.Text = ""
        txttel.Text = ""
        strProp = ""
        TextDropList_Prop.Text = ""
        '-------------------------
    End Sub
    Private Sub AfficheDonnee()
        'Affiche les items du FlexGrid
        Dim rowX As DataRow
        '-------------------------
        If C1FGLieux.Row > 0 Then
            Try
                ' The record is found by key, not by grid position, because sorting the grid
                ' changes row order but not the dataset order. If no row matches, indexing the
                ' empty result throws and the first dataset row is shown instead.
                rowX = oDataSetProp.Tables(0).Select("codelieu=" & FcStr(C1FGLieux(C1FGLieux.Row, 0)))(0)
            Catch
                rowX = oDataSetProp.Tables(0).Rows(0)
            End Try
            TxtId.Text = rowX(0)
            txtAdresse.Text = AfficheStr(rowX(2))
            txtCP.Text = AfficheStr(rowX(3))
            txtVille.Text = AfficheStr(rowX(4))
            txtPays.Text = AfficheStr(rowX(5))
            txttel.Text = AfficheStr(rowX(6))
            ' A null owner selects list entry 0 and clears strProp, so a later save writes null
            ' again.
            If IsDBNull(rowX(1)) Then
                TextDropList_Prop.SelectedIndex = 0
                strProp = ""
            Else
                TextDropList_Prop.Text = rowX(1)
                strProp = rowX(1)
            End If
        End If
    End Sub
    Private Sub AfficheElement(ByVal vIdent As String)
        '-------------------------
        C1FGLieux.Row = C1FGLieux.FindRow(vIdent, 1, 0, True, True, False)
        C1FGLieux.ShowCell(C1FGLieux.Row, 0)
        AfficheDonnee()
        '-------------------------
    End Sub
    Private Sub tlbLieux_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbLieux_Button1.Click, _TlbLieux_Button3.Click, _TlbLieux_Button5.Click, _TlbLieux_Button7.Click
        ' The position of the clicked item in the toolbar; the cases below match the item indexes
        ' 0, 2, 4 and 6 passed to InitToolStrip.
        Dim Index As Integer = TlbLieux.Items.IndexOf(eventSender)
        Dim rep As Boolean
        '-------------------------
        Select Case Index
            ' New record: the grid and toolbar are locked and the fields cleared until OK or
            ' Cancel calls FinVA.
            Case 0              'nouveau : 
                '~~~~~~~~~~~~~~~~~~~
                TlbLieux.Enabled = False
                C1FGLieux.Enabled = False
                CmdVA0.Visible = True
                CmdVA1.Visible = True
                FraInterv0.Enabled = True
                '~~~~~~~~~~~~~~~~~~~
                If TlbLieux.Items.IndexOf(eventSender) = 0 Then Call EffaceEcran()
                '~~~~~~~~~~~~~~~~~~~
                NumActionEnCours = TlbLieux.Items.IndexOf(eventSender)
                '------------
                ValCle = TxtId.Text
                TxtId.Focus()
            ' Modify keeps the displayed key in ValCle before any edit, so the update still finds
            ' the row if codelieu is changed.
            Case 2           'modifer
                '~~~~~~~~~~~~~~~~~~~
                TlbLieux.Enabled = False
                C1FGLieux.Enabled = False
                CmdVA0.Visible = True
                CmdVA1.Visible = True
                FraInterv0.Enabled = True
                '~~~~~~~~~~~~~~~~~~~
                NumActionEnCours = TlbLieux.Items.IndexOf(eventSender)
                '------------
                ValCle = TxtId.Text
                TxtId.Focus()
            Case 4           'Suppression
                ' Deletes only when the confirmation dialog returns True.
                rep = Obj_Res_Dranotra.Dialogue(23, 46, "", "", "", "")
                If rep Then
                    ' Deletes by the displayed key and reloads. Any exception from either step
                    ' shows message 73 instead of propagating.
                    Try
                        '-----
                        ExecuteSQL("delete from lieux where codelieu=" & FcStr(TxtId.Text))
                        '-----
                        'lecture de la table lieux
                        Call LectureLieux("")
                        '-----
                    Catch
                        Obj_Res_Dranotra.Message(73, "")
                    End Try
                End If
            Case 6           'retour
                ' Releases the dataset before the form closes.
                If Not IsNothing(oDataSetProp) Then
                    oDataSetProp.Dispose()
                End If
                Me.Close()
        End Select
        '-------------------------
    End Sub
    '--~~~~~~~~~
    Private Sub FinVA()
        '-------------------------
        CmdVA0.Visible = False
        ' Leaves edit mode. NumActionEnCours returns to -1, meaning no action is pending.
        CmdVA1.Visible = False
        FraInterv0.Enabled = False
        TlbLieux.Enabled = True
        NumActionEnCours = -1
        '-------------------------
    End Sub
    '--~~~~~~~~~
    Private Sub CmdVA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA0.Click
        'cmdVA0 = OK validation de l'interv en cours
        Dim strProp2 As String
        '-------------------------
        If strProp = "" Then
            ' Written unquoted so the column receives SQL null; any other owner id is passed
            ' through FcStr.
            strProp2 = "null"
        Else
            strProp2 = FcStr(strProp)
        End If
        '-------------------------
        Try
            ' The key is trimmed and uppercased before saving, and this normalized value is what
            ' LectureLieux reselects afterwards.
            TxtId.Text = Trim(UCase(TxtId.Text))
            ' Action 0 comes from the new-record button; any other pending action is saved as an
            ' update.
            If NumActionEnCours = 0 Then '------ Creation
                ' The insert gives no column list, so the values must follow the table's column
                ' order; the last two columns receive 0.
                ExecuteSQL("insert into lieux values(" & FcStr(TxtId.Text) & "," & strProp2 & "," & FcStr(txtAdresse.Text) & "," & FcStr(txtCP.Text) _
                    & "," & FcStr(txtVille.Text) & "," & FcStr(txtPays.Text) & "," & FcStr(txttel.Text) & ",0,0)")
            Else '------ Modification
                ExecuteSQL("update lieux set codelieu=" & FcStr(TxtId.Text) & ",idprop=" & strProp2 & "," & "adresse=" _
                     & FcStr(txtAdresse.Text) & ",cp=" & FcStr(txtCP.Text) & ",ville=" & FcStr(txtVille.Text) & ",pays=" _
                     & FcStr(txtPays.Text) & ",numtel=" & FcStr(txttel.Text) & " where codelieu=" & FcStr(ValCle))
            End If
        Catch
            ' On failure the form stays in edit mode with the user's input intact, so it can be
            ' corrected and validated again.
            Obj_Res_Dranotra.Message(26, "")
            Exit Sub
        End Try
        '-----
        ValCle = TxtId.Text
        C1FGLieux.Enabled = True
        ' Reloads everything and positions the grid on the key just saved.
        Call LectureLieux(ValCle)
        '-----
        Call FinVA()
        '-------------------------
    End Sub
    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        'cmdVA1 = Annulation de l'interv en cours
        '-------------------------
        If oDataSetProp.Tables(0).Rows.Count <> 0 Then
            AfficheDonnee()
            C1FGLieux.Enabled = True
        Else
            Call EffaceEcran()
            C1FGLieux.Enabled = False
        End If
        '-----
        Call FinVA()
        '-------------------------
    End Sub
    '--~~~~~~~~~~~~~
    Private Sub C1FGLieux_AfterSort(ByVal sender As Object, ByVal e As SortColEventArgs) Handles C1FGLieux.AfterSort
        '-------------------------
        AfficheDonnee()
        '-------------------------
    End Sub
    ''' <summary>
    ''' Clicking, key navigation and sorting all resync the detail fields with the selected grid
    ''' row.
    ''' </summary>
    Private Sub C1FGLieux_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGLieux.Click
        '-------------------------
        AfficheDonnee()
        '-------------------------
    End Sub
    ''' <summary>
    ''' Runs the same toolbar handler as that button's click, with the button as sender.
    ''' </summary>
    Private Sub C1FGLieux_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGLieux.DoubleClick
        '-------------------------
        _TlbLieux_Button3.PerformClick()
        '-------------------------
    End Sub
    Private Sub C1FGLieux_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C1FGLieux.KeyUp
        '-------------------------
        AfficheDonnee()
        '-------------------------
    End Sub
    Private Sub C1FGLieux_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGLieux.MouseDown
        ' Right-click hands this grid and the form title to shared globals and attaches the shared
        ' menu, which stays set on the form afterwards.
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            '-----
            vgC1FGPrGrid = C1FGLieux
            vgTitrePrGrid = Me.Text
            Me.ContextMenuStrip = vgMenuPrGrid
        End If
    End Sub
    Private Sub TextDropList_Prop_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextDropList_Prop.Validated
        '-----
        If TextDropList_Prop.SelectedIndex > 1 Then
            strProp = TextDropList_Prop.Text
        Else
            strProp = ""
        End If
    End Sub
    Private Sub TextDropList_Prop_ItemSelection() Handles TextDropList_Prop.ItemSelection
        ' Opens the owner form modally, then refills the list so newly added owners appear. No
        ' owner stays selected.
        If TextDropList_Prop.SelectedIndex = 1 Then  'ajouter proprietaire
            '-----
            Dim fli As New FrmProprietaires
            fli.ShowDialog()
            fli.Dispose()
            RemplirObjTextDropList(TextDropList_Prop, LireChaine(388), "proprietaires", 2, LireChaine(28) & ";" & LireChaine(88), New Integer() {120, 200}, "idprop,nomprop", "", "idprop", True, False, True, False)
            '-----
            strProp = ""
        End If
    End Sub
End Class
