Public Class FrmMessageRes
    ' Boite d'information de Classe_Voc_Dranotra.Message : un texte, un bouton OK

    Private Sub FrmMessageRes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = Obj_Res_Dranotra.LireResIcone(1)
        Obj_Res_Dranotra.InitBouton(cmdOK, 2)
        ' La fenêtre s'agrandit avec le texte, au-delà il défile
        Me.ClientSize = New Size(Me.ClientSize.Width, Math.Min(lblTexte.Height, 400) + 70)
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

End Class
