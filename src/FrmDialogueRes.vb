Public Class FrmDialogueRes
    ' Boite de dialogue Oui / Non de Classe_Voc_Dranotra.Dialogue : la réponse est rendue dans ValidDialogue

    Private Sub FrmDialogueRes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fermeture par la croix ou Echap = Non
        ValidDialogue = False
        Me.Icon = Obj_Res_Dranotra.LireResIcone(1)
        Obj_Res_Dranotra.InitBouton(cmdOui, 2)
        Obj_Res_Dranotra.InitBouton(cmdNon, 3)
    End Sub

    Private Sub cmdOui_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOui.Click
        ValidDialogue = True
        Me.Close()
    End Sub

    Private Sub cmdNon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNon.Click
        ValidDialogue = False
        Me.Close()
    End Sub

End Class
