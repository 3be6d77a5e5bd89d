''' <summary>
''' Edits the single row of the conf_email table that chooses how mail is sent: SMTP (type 0) or one
''' of three command-based types (1, 2, 3). On load, captions come from resource strings, then
''' AfficherValeurs copies row 0 into the text boxes and radio buttons, and AfficheMethodeMess shows
''' the matching frame. Editing is gated: toolbar button 1 unlocks FraMenu0 and shows CmdVA0/CmdVA1.
''' CmdVA0 writes the choice back with an UPDATE, CmdVA1 reloads the stored row, and both lock the
''' frame again and re-enable the toolbar.
''' </summary>
Friend Class FrmConfigMail

    ' Objet    : Interface pour la configuration E-mail
    ' ------------------------------------------------------------------------------

    Private Sub FrmConfigMail_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
        Me.Text = LireChaine(145) '@/CONFIGURATION MAIL

        Me.Icon = Obj_Res_Dranotra.LireResIcone(1)
        'Initialisation des objets VisualDranotra 
        Obj_Res_Dranotra.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_Dranotra.InitBouton(CmdVA1, 3, 0, 0)

        Obj_Res_Dranotra.InitToolStrip(TlbDElem, 2, New Short() {0, 2}, New Short() {22, 27}, New Short() {17, 22})
        'Initialisation des Titres
        Me.RdbMethMess0.Text = LireChaine(43)
        Me.RdbMethMess1.Text = LireChaine(50)
        Me.RdbMethMess2.Text = LireChaine(51)
        Me.RdbMethMess3.Text = LireChaine(148) '@/LaPoste (WEB)

        Me.LblEmail0.Text = LireChaine(149) '@/SmtpServer :
        Me.LblEmail1.Text = LireChaine(153) '@/Nom utilisateur
        Me.LblEmail2.Text = LireChaine(157) '@/Mot de passe
        Me.LblEmail3.Text = LireChaine(196) '@/Port SMTP 
        Me.LblEmail4.Text = LireChaine(162) '@/Commande DOS/Windows:
        Me.LblEmail5.Text = LireChaine(163) '@/Destinataire:
        Me.LblEmail6.Text = LireChaine(165) '@/Copie à:
        Me.LblEmail7.Text = LireChaine(166) '@/Sujet:
        Me.LblEmail8.Text = LireChaine(168) '@/Corps:
        Me.LblEmail9.Text = LireChaine(169) '@/Pièce jointe:
        Me.LblEmail10.Text = LireChaine(172) '@/Signature:
        Me.LblEmail11.Text = LireChaine(174) '@/Séparate par:
        Me.ChkAuth.Text = LireChaine(194) '@/Authentification

        Call AfficherValeurs()
    End Sub

    Private Sub AfficherValeurs()
        Dim Rds As DataSet
        ' Only row 0 is used, so the table must hold at least one row, or Rows(0) throws. Item
        ' indexes are column positions in the select * order.
        OuvrirDataSet("select * from conf_email", Rds)
        ' Column 0 is the send type. Zero means SMTP, and every other value takes the Else branch.
        If Rds.Tables(0).Rows(0).Item(0) = 0 Then ' c'est l'envoi par smtp
            'serveur smtp
            TxtEmail0.Text = AfficheStr(Rds.Tables(0).Rows(0).Item(1))

            ' Credentials load only when column 3 equals 1. Otherwise both boxes are blanked, so
            ' text left from an earlier load (CmdVA1 calls this again) does not survive.
            If Rds.Tables(0).Rows(0).Item(3) = 1 Then 'avec authentification
                ChkAuth.Checked = True
                'user smtp
                TxtEmail1.Text = AfficheStr(Rds.Tables(0).Rows(0).Item(4))
                'mot de passe smtp
                TxtEmail2.Text = AfficheStr(Rds.Tables(0).Rows(0).Item(5))
            Else
                ChkAuth.Checked = False
                TxtEmail1.Text = ""
                TxtEmail2.Text = ""
            End If

            'port SMTP
            If IsDBNull(Rds.Tables(0).Rows(0).Item(2)) = True Then
                ' A NULL port is shown as the default 25.
                TxtEmail3.Text = "25"
            Else
                TxtEmail3.Text = Rds.Tables(0).Rows(0).Item(2)
            End If

            RdbMethMess0.Checked = True
        Else 'par objet coupdefil (Outlook) 
            ' Type 3 loads the phrase fields too, although its frame stays hidden.
            TxtEmail5.Text = AfficheStr(Rds.Tables(0).Rows(0).Item(7)) 'pour
            TxtEmail6.Text = AfficheStr(Rds.Tables(0).Rows(0).Item(12)) 'cc
            TxtEmail7.Text = AfficheStr(Rds.Tables(0).Rows(0).Item(8)) 'sujet
            TxtEmail8.Text = AfficheStr(Rds.Tables(0).Rows(0).Item(9)) 'corps du message
            TxtEmail9.Text = AfficheStr(Rds.Tables(0).Rows(0).Item(10)) 'piece jointe
            TxtEmail10.Text = AfficheStr(Rds.Tables(0).Rows(0).Item(11)) 'signature
            TxtEmail11.Text = AfficheStr(Rds.Tables(0).Rows(0).Item(15)) 'separe par
            ' Type 3 checks RdbMethMess3 and type 2 also loads the command from column 6. Any
            ' other non-zero value, such as 1 or 5, falls through to RdbMethMess1.
            If Rds.Tables(0).Rows(0).Item(0) = 3 Then
                RdbMethMess3.Checked = True
            Else
                If Rds.Tables(0).Rows(0).Item(0) = 2 Then 'avec navigateur
                    TxtEmail4.Text = AfficheStr(Rds.Tables(0).Rows(0).Item(6))
                    RdbMethMess2.Checked = True
                Else
                    RdbMethMess1.Checked = True
                End If
            End If
        End If
        Rds.Dispose()
        ' Setting Checked in code does not raise the Click handler, so the frames must be
        ' refreshed explicitly here.
        AfficheMethodeMess()
    End Sub

    ''' <summary>
    ''' Maps the checked radio to visibility. SMTP shows FraMethMess0, type 1 shows FraMethMess1
    ''' without the command field, type 2 shows it with the command field, and type 3 hides both
    ''' frames.
    ''' </summary>
    Private Sub AfficheMethodeMess()
        If RdbMethMess0.Checked = True Then  ' smtp
            FraMethMess1.Visible = False
            FraMethMess0.Visible = True
        Else
            FraMethMess0.Visible = False
            FraMethMess1.Visible = True

            If RdbMethMess1.Checked = True Then 'Outlook 
                LblEmail4.Visible = False
                TxtEmail4.Visible = False
            Else
                If RdbMethMess2.Checked = True Then 'Navigateur
                    LblEmail4.Visible = True
                    TxtEmail4.Visible = True
                Else
                    FraMethMess0.Visible = False
                    FraMethMess1.Visible = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all four radios, because the visibility depends only on which one ends up
    ''' checked.
    ''' </summary>
    Private Sub RdbMethMess_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles RdbMethMess0.Click, RdbMethMess1.Click, RdbMethMess2.Click, RdbMethMess3.Click
        AfficheMethodeMess()
    End Sub

    ''' <summary>
    ''' Enters edit mode: the toolbar is locked until CmdVA0 or CmdVA1 ends the edit.
    ''' </summary>
    Private Sub _TlbDElem_Button1_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles _TlbDElem_Button1.Click
        TlbDElem.Enabled = False
        Me.CmdVA0.Visible = True
        Me.CmdVA1.Visible = True
        Me.FraMenu0.Enabled = True
    End Sub

    Private Sub CmdVA1_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CmdVA1.Click
        Me.CmdVA0.Visible = False
        Me.CmdVA1.Visible = False

        ' Cancelling discards unsaved edits by rereading the row from the database.
        AfficherValeurs()
        'débloquer la TlbDElem
        Me.FraMenu0.Enabled = False
        TlbDElem.Enabled = True
    End Sub

    Private Sub CmdVA0_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles CmdVA0.Click
        Dim TypeEnvoi As Short, NumPortSmtp As Integer, Auth As Short
        Dim UserSmtp As String, MotPasseSmtp As String, Phrase_cde As String
        If RdbMethMess0.Checked = True Then
            If ChkAuth.Checked = True Then
                Auth = 1
                UserSmtp = TxtEmail1.Text
                MotPasseSmtp = TxtEmail2.Text
            Else
                Auth = 0
                UserSmtp = ""
                MotPasseSmtp = ""
            End If
            ' IsNumeric runs first so CDbl cannot fail. For example, "587" is stored as 587, while
            ' "70000" or "abc" becomes 25. CInt rounds fractions, so "25.6" gives 26.
            If IsNumeric(TxtEmail3.Text) = True AndAlso CDbl(TxtEmail3.Text) >= 0 AndAlso CDbl(TxtEmail3.Text) <= 65535 Then
                NumPortSmtp = CInt(TxtEmail3.Text)
            Else
                ' Non-numeric or out-of-range text is stored as 25 rather than rejected.
                NumPortSmtp = 25
            End If
            Try
                ' The SMTP update sets the recipient separator to a comma and leaves the phrase
                ' columns as they were.
                ExecuteSQL("update conf_email set typeenvoi=0" _
                         & ",server_smtp=" & FcStr(TxtEmail0.Text) _
                         & ",numportsmtp=" & NumPortSmtp _
                         & ",auth=" & Auth _
                         & ",user_smtp=" & FcStr(UserSmtp) _
                         & ",passw_smtp=" & FcStr(MotPasseSmtp) _
                         & ",sep_desti=','")
            Catch ex As Exception
                Obj_Res_Dranotra.Message(3, ex.Message)
                ' On failure the message is shown and the handler exits early, so edit mode stays
                ' open for correction.
                Exit Sub
            End Try
        Else 'par Coup de file
            If RdbMethMess1.Checked = True Then
                ' Type 1 stores an empty literal as its command, and type 3 stores a fixed
                ' literal. Only type 2 takes the command from TxtEmail4.
                TypeEnvoi = 1 : Phrase_cde = "''" 'objet
            Else
                If RdbMethMess2.Checked = True Then  'navigateur
                    TypeEnvoi = 2 : Phrase_cde = FcStr(TxtEmail4.Text)
                Else
                    TypeEnvoi = 3 : Phrase_cde = "'Outlook.Application'" 'La Poste
                End If
            End If
            ' This update leaves the SMTP columns untouched. It has no Try, so an exception leaves
            ' the handler before the edit-mode reset below.
            ExecuteSQL("update conf_email set typeenvoi=" & TypeEnvoi _
                     & ",phrase_cde=" & Phrase_cde _
                     & ",phrase_desti=" & FcStr(TxtEmail5.Text) _
                     & ",phrase_sujet=" & FcStr(TxtEmail7.Text) _
                     & ",phrase_corps=" & FcStr(TxtEmail8.Text) _
                     & ",phrase_attach=" & FcStr(TxtEmail9.Text) _
                     & ",phrase_fin=" & FcStr(TxtEmail10.Text) _
                     & ",phrase_cc=" & FcStr(TxtEmail6.Text) _
                     & ",sep_desti=" & FcStr(TxtEmail11.Text))
        End If
        'débloquer la TlbDElem
        FraMenu0.Enabled = False
        ' Hiding both buttons and re-enabling the toolbar returns the form to the read-only state
        ' it had after load.
        CmdVA0.Visible = False
        CmdVA1.Visible = False
        TlbDElem.Enabled = True
    End Sub

    Private Sub _TlbDElem_Button3_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles _TlbDElem_Button3.Click
        ' Closing skips any save, so edits not confirmed with CmdVA0 are lost.
        Close()
    End Sub

End Class
