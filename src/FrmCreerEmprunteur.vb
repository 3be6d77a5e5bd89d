' Dialog that creates a borrower record. On load it fills the button images, caption, icon and
' label texts from resource lookups. Validation normalizes the inputs and inserts one row into
' emprunteurs; on success it sets vgIdElem and ValidDialogue before closing, while cancelling only
' sets ValidDialogue to False.
Partial Public Class FrmCreerEmprunteur
    Inherits Form

    '======= Création d'un nouvel emprunteur
    Private Sub FrmCreerEmprunteur_Load(sender As Object, e As EventArgs) Handles Me.Load
        '++ Gestion des boutons
        Obj_Res_Dranotra.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_Dranotra.InitBouton(CmdVA1, 3, 0, 0)
        '++ Label Boite Dialogue
        Me.Text = LireChaine(75)
        '++ Icone
        Me.Icon = Obj_Res_Dranotra.LireResIcone(1)
        '++ Nom Boutons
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
        TxtEmpr0.Focus()
    End Sub
    Private Sub CmdVA1_Click(sender As Object, e As EventArgs) Handles CmdVA1.Click
        ValidDialogue = False
        Me.Close()
    End Sub
    Private Sub CmdVA0_Click(sender As Object, e As EventArgs) Handles CmdVA0.Click
        Dim Req As String
        Dim Utilisable As Short
        Dim InterneExterne As Short

        ' The identifier is trimmed and upper-cased first, so the stored key, vgIdElem and the
        ' TxtEmpr8 default all agree; " ab12 " becomes "AB12".
        TxtEmpr0.Text = Trim(UCase(TxtEmpr0.Text))
        TxtEmpr4.Text = Trim(TxtEmpr4.Text)
        TxtEmpr7.Text = Trim(TxtEmpr7.Text)
        If TxtEmpr8.Text = "" Then
            TxtEmpr8.Text = TxtEmpr0.Text
        End If
        Req = FcStr(TxtEmpr0.Text)

        '+++ Creation de l'enregistrement
        Try
            If ChkUtilisable.CheckState = CheckState.Checked Then
                Utilisable = 1
            Else
                Utilisable = 0
            End If
            ' The mapping is inverted compared with ChkUtilisable: checked gives 0 and unchecked
            ' gives 1.
            If ChkIntExt.CheckState = CheckState.Checked Then
                InterneExterne = 0
            Else
                InterneExterne = 1
            End If
            '++ Requete
            ExecuteSQL("insert into emprunteurs values(" & Req & "," & FcStr(TxtEmpr1.Text) & "," & FcStr(TxtEmpr3.Text) & "," & Utilisable & "," & FcStr(TxtEmpr4.Text) & "," & FcStr(TxtEmpr9.Text) & "," & FcStr(TxtEmpr5.Text) & "," & FcStr(TxtEmpr6.Text) & "," & FcStr(TxtEmpr7.Text) & ",0," & InterneExterne & "," & FcStr(TxtEmpr8.Text) & ")")
            vgIdElem = TxtEmpr0.Text
            ValidDialogue = True
            Me.Close()
        Catch
            Obj_Res_Dranotra.Message(26, "")
        End Try
    End Sub
    Private Sub CmdFicEq0_Click(sender As Object, e As EventArgs) Handles CmdFicEq0.Click
        '++ Photo choisie comme dans FrmEmprunteurs
        Using Dlg As New OpenFileDialog With {.FileName = TxtEmpr9.Text, .Title = LireChaine(58), .Filter = LireChaine(59)}
            If Dlg.ShowDialog() = DialogResult.OK Then TxtEmpr9.Text = Dlg.FileName
        End Using
        ' The file dialog can change the process's current directory, so it is reset to
        ' RepertoireApplication afterwards.
        System.IO.Directory.SetCurrentDirectory(RepertoireApplication)
    End Sub

End Class
