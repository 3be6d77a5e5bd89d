Public Class FrmCBImprime
    ' Choix fait avant l'impression des étiquettes du modèle strModele :
    ' TxtVNum = nombre d'emplacements laissés vides au début de la première planche

    Public strModele As String

    Private Sub FrmCBImprime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' RetourValide est déjà vrai à l'ouverture : seul un OK valide le rend vrai
        RetourValide = False
        Me.Text = strModele
        Me.Icon = Obj_Res_Dranotra.LireResIcone(1)
        Obj_Res_Dranotra.InitBouton(cmdVA, 2)
        Obj_Res_Dranotra.InitBouton(CmdAN, 3)
    End Sub

    Private Sub cmdVA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVA.Click
        ' L'appelant convertit TxtVNum en Short : un entier positif ou nul est exigé
        If IsNumeric(TxtVNum.Text) AndAlso Val(TxtVNum.Text) = Int(Val(TxtVNum.Text)) AndAlso Val(TxtVNum.Text) >= 0 AndAlso Val(TxtVNum.Text) < 32768 Then
            RetourValide = True
            Me.Close()
        Else
            Beep()
        End If
    End Sub

    Private Sub CmdAN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAN.Click
        RetourValide = False
        Me.Close()
    End Sub

End Class
