Public Class FrmSaisieDate
    ' Saisie d'une date, d'une date et heure ou d'une plage de dates (Classe_Dates_Dranotra)
    ' La disposition par défaut est la plage ; LireDate la réarrange pour une seule date.

    Private Sub FrmSaisieDate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fermeture par la croix ou Echap = abandon
        ValidDialogue = False
        Me.Text = CaptionFenetre
        Me.Icon = Obj_Res_Dranotra.LireResIcone(1)
        DateTimePicker1.CustomFormat = FormatDesDates
        DateTimePicker2.CustomFormat = FormatDesDates
        Obj_Res_Dranotra.InitBouton(cmdVA, 2)
        Obj_Res_Dranotra.InitBouton(CmdAN, 3)
    End Sub

    Private Sub cmdVA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVA.Click
        ValidDialogue = True
        Me.Close()
    End Sub

    Private Sub CmdAN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAN.Click
        ValidDialogue = False
        Me.Close()
    End Sub

End Class
