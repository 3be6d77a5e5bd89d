' Dialog that asks for a return date and reports one of three outcomes to its caller through
' RetourValide and boolDestructionEnCours. Prechargement fills in the captions and button images,
' and puts today's date in the date field. Validate closes only when that field parses as a date,
' cancel clears both flags, and destroy first asks for confirmation showing vgIdPiece.
Partial Class FrmRetourLignePret
    ''' <summary>
    ''' Set only by the destroy button and cleared by the cancel button. The validate button leaves
    ''' it as it was.
    ''' </summary>
    Public boolDestructionEnCours As Boolean 'retour d'appel de la fiche sur détection pièce multi-ligne

	Public Sub Prechargement()
        Obj_Res_Dranotra.InitBouton(CmdVA0, 2)
        Obj_Res_Dranotra.InitBouton(CmdVA1, 3)
        Obj_Res_Dranotra.InitBouton(cmdDetruire, 91, 0, 395)

		Me.Text = LireChaine(53)
        Me.Icon = Obj_Res_Dranotra.LireResIcone(1)

        LblPieces0.Text = LireChaine(28)
        LblPieces1.Text = LireChaine(29)
        LblPieces6.Text = LireChaine(180)
        LblPieces7.Text = LireChaine(335)
        ' Gives a default, so validating without editing uses the current moment as formatted by
        ' AfficheDate.
        TxtPieces6.Text = AfficheDate(1, Now)
    End Sub

    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
        ' On an unparsable date the dialog stays open and RetourValide keeps its earlier value.
        If Not IsDate(TxtPieces6.Text) Then
            Beep()
            Obj_Res_Dranotra.Message(26)
            Exit Sub
        Else
            RetourValide = True
        End If
        ' Close ends the dialog without disposing it, and gives back the forms that ShowDialog
        ' disabled (Hide leaves them disabled under Mono).
        Me.Close()

    End Sub

    Private Sub TxtPieces_TextChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtPieces6.TextChanged
        ChangeChampDH(eventSender)
    End Sub

    Private Sub TxtPieces_DoubleClick(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles TxtPieces6.DoubleClick
        DoubleClicChampDH(eventSender)
    End Sub

    Private Sub TxtPieces_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
    Handles TxtPieces6.Leave
        QuitteChampDH(eventSender)
    End Sub

    Private Sub CmdVA1_Click(sender As Object, e As EventArgs) Handles CmdVA1.Click
        boolDestructionEnCours = False
        RetourValide = False
        Me.Close()
    End Sub

    Private Sub cmdDetruire_Click(sender As Object, e As EventArgs) Handles cmdDetruire.Click
        ' A declined confirmation leaves the dialog open and both flags unchanged.
        If Not Obj_Res_Dranotra.Dialogue(278, 279, " (" & vgIdPiece & ")") Then
            Exit Sub
        End If
        ' RetourValide is False here as on cancel, so the caller must test boolDestructionEnCours
        ' to tell destruction from cancellation.
        RetourValide = False
        boolDestructionEnCours = True
        Me.Close()
    End Sub

End Class
