' A dialog that accepts a date in TxtLigne1 and applies it to one row of lignes_prets, in a mode
' chosen by vgActionLignePret. In mode 0, a date no later than now takes the piece out of its
' location and sets the line to state 1, all inside one transaction. In other modes, only a date
' later than the one in TxtLigne1.Tag is written, to both lignes_prets and prets. RetourValide
' tells the caller whether the dialog was confirmed.
Option Strict Off
Option Explicit On
Friend Class FrmEditionAdrBS
	Inherits System.Windows.Forms.Form
	
	
	Private Sub CmdVa_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVa0.Click
        Dim sSQl As String
        Dim sidArt As String
        sSQl = ""
        sidArt = ""

        On Error GoTo erreur


        If IsDate(TxtLigne1.Text) = True Then

            If vgActionLignePret = 0 Then
                ' Now (the default) is accepted, but a future date is refused and the dialog stays open.
                If CDate(TxtLigne1.Text) > Now Then
                    Call Obj_Res_Dranotra.Message(239, "")
                    Exit Sub
                End If
                vgDateDepMvt = CDate(TxtLigne1.Text)

                Call OuvertureTransaction()
                ' The handler is switched after the transaction opens, so any failure from here on
                ' rolls back before the error message.
                On Error GoTo erreur0
                Call SortirPieceMagAdr(vgIdPiece, vgDateDepMvt, vgIdElem)

                Call ExecuteSQL("update lignes_prets set etat=1,dd_pr_reel=" & FcDate(2, vgDateDepMvt) & " where num_pr=" & FcStr(vgNumPret) & " and nl_pr=" & CStr(vgNLPret))

                Call FermetureTransaction(True)
            Else
                If TxtLigne1.Text <> TxtLigne1.Tag Then
                    ' A date equal to or earlier than the Tag value writes nothing, yet the dialog
                    ' still closes as confirmed.
                    If CDate(TxtLigne1.Text) > CDate(TxtLigne1.Tag) Then
                        Call ExecuteSQL("update lignes_prets set dd_pr_reel=" & FcDate(2, TxtLigne1.Text) & " where num_pr=" & FcStr(vgNumPret) & " and nl_pr=" & CStr(vgNLPret))
                        Call ExecuteSQL("update prets set ddprreel=" & FcDate(2, TxtLigne1.Text) & " where num_pr=" & FcStr(vgNumPret))
                    End If
                End If
            End If
        Else

            Call Obj_Res_Dranotra.Message(236, "")
            Exit Sub
        End If
        RetourValide = True
        Me.Close()

        Exit Sub
' Rollback falls through into the shared error label, so message 11 is shown and the dialog stays
' open.
erreur0:
        Call FermetureTransaction(False)
erreur:
        Call Obj_Res_Dranotra.Message(11, "")
    End Sub
	
	Private Sub FrmEditionAdrBS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim RsAdr As DataSet
        Call Obj_Res_Dranotra.InitBouton(CmdVa0, 2, 0, 0)
        Call Obj_Res_Dranotra.InitBouton(CmdVa1, 3, 0, 0)

        LblLigne2.Text = LireChaine(192)
        LblLigne0.Text = LireChaine(100)

        If vgActionLignePret = 0 Then
            Text = LireChaine(233)
            ' Mode 0 starts from the current time, which passes the future-date check.
            TxtLigne1.Text = AfficheDate(1, Now)
        Else
            Text = LireChaine(234)
        End If
        ' Only the first returned row is read, to fill the two location fields.
        Call OuvrirDataSet("select idmag,idempl from pieces where id_piece=" & FcStr(vgIdPiece), RsAdr)
        TxtMag0.Text = AfficheStr(RsAdr.Tables(0).Rows(0).Item(0))
        TxtMag1.Text = AfficheStr(RsAdr.Tables(0).Rows(0).Item(1))

        RsAdr.Dispose()

    End Sub


    Private Sub Txtligne_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtLigne1.TextChanged

        Call ChangeChampDH(TxtLigne1)
    End Sub

    Private Sub Txtligne_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtLigne1.DoubleClick

        Call DoubleClicChampDH(TxtLigne1)
    End Sub

    Private Sub Txtligne_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtLigne1.Leave

        Call QuitteChampDH(TxtLigne1)
    End Sub

    Private Sub CmdVa1_Click(sender As Object, e As EventArgs) Handles CmdVa1.Click
        ' Cancelling closes without any database write.
        RetourValide = False
        Me.Close()
    End Sub
End Class
