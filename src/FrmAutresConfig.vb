''' <summary>
''' Lets the user view and edit two values of the configuration table: a text parameter (texterel1)
''' and the barcode-management flag (imal). Load sets the captions, icon, buttons and toolbar, then
''' fills the controls through AfficherValeurs. Toolbar button 1 switches to edit mode by showing
''' CmdVA0/CmdVA1 and enabling FraMenu0. CmdVA0 saves and CmdVA1 cancels, and both return to browse
''' mode.
''' </summary>
Friend Class FrmAutresConfig
    Inherits System.Windows.Forms.Form

    Private Sub FrmAdminBDD_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Text = LireChaine(129)

        Me.Icon = Obj_Res_Dranotra.LireResIcone(1)
        Obj_Res_Dranotra.InitBouton(Me.CmdVA0, 2, 0, 0)
        Obj_Res_Dranotra.InitBouton(Me.CmdVA1, 3, 0, 0)
        Obj_Res_Dranotra.InitToolStrip(Me.TlbDElem, 2, New Short() {0, 2}, New Short() {22, 27}, New Short() {17, 22})

        Me.LblParam1.Text = LireChaine(198)
        Me.ChkCodesBarres.Text = LireChaine(199) 'Activation Gestion codes Barres
        AfficherValeurs()
    End Sub

    Private Sub AfficherValeurs()
        Dim dS1 As DataSet
        OuvrirDataSet("select texterel1,imal from configuration", dS1)
        ' Only the first row is read, so the configuration table must hold at least one row or
        ' Rows(0) throws.
        Me.TxtParam1.Text = AfficheStr(dS1.Tables(0).Rows(0).Item(0))
        'Détermine si le paramètre gestion cb est à oui:
        ChkCodesBarres.CheckState = CheckState.Unchecked
        If Not IsDBNull(dS1.Tables(0).Rows(0).Item(1)) Then
            ' A stored 1 checks the box. Any other non-null value, such as 0 or 2, leaves it
            ' unchecked, and a null keeps the reset from above.
            If dS1.Tables(0).Rows(0).Item(1) = 1 Then
                ChkCodesBarres.CheckState = CheckState.Checked
            Else
                ChkCodesBarres.CheckState = CheckState.Unchecked
            End If
        End If
        dS1.Dispose()
    End Sub

    Private Sub _TlbDElem_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _TlbDElem_Button1.Click
        Me.TlbDElem.Enabled = False
        Me.CmdVA0.Visible = True
        Me.CmdVA1.Visible = True
        Me.FraMenu0.Enabled = True
    End Sub

    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        Me.CmdVA0.Visible = False
        Me.CmdVA1.Visible = False
        ' Rereading the database throws away unsaved edits, so the controls show the stored values
        ' again.
        Me.AfficherValeurs()
        Me.FraMenu0.Enabled = False
        Me.TlbDElem.Enabled = True
    End Sub

    Private Sub CmdVA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA0.Click
        Me.FraMenu0.Enabled = False

        'Gestion des codes barres dans la config:
        If Me.ChkCodesBarres.Checked = True Then
            ' The shared vgGestCB is updated here and is also the value written to imal.
            vgGestCB = 1
        Else
            vgGestCB = 0
        End If

        ' The statement has no WHERE clause, so both columns are set on every configuration row.
        ' AfficherValeurs reads back only the first row.
        ExecuteSQL("update configuration set imal=" & vgGestCB & ",texterel1=" & FcStr(Me.TxtParam1.Text))
        Me.CmdVA0.Visible = False
        Me.CmdVA1.Visible = False
        Me.TlbDElem.Enabled = True
    End Sub

    Private Sub _TlbDElem_Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _TlbDElem_Button3.Click
        Me.Close()
    End Sub

End Class
