Option Strict Off
Option Explicit On
Imports System.Net.Mail
Imports Avetech_ObjImpression64
Friend Class FrmCreaRelance
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Public date-time of an existing reminder. Load and CmdVa0_Click use it together with
	''' vgNumPret as the key of the relances row whenever vgActionPret is not 0.
	''' </summary>
	Public strP_DHRelance As String
	
	'Le numéro du prêt actuel doit être dans vgNumPret
   Private StrElem As String

   ''' <summary>
   ''' Opens the borrower search and, when RetourValide is True afterwards, shows the chosen id and
   ''' adds that borrower's email to TxtRel1, so several recipients can build up.
   ''' </summary>
   Private Sub CmdEquip_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdEquip.Click
     Dim SV_Elem As DataSet

     SelGrEquip = 0
     vgInutilisableOK = False

     With New FrmRechEmpr
       .PreChargement()
       .ShowDialog()

       If RetourValide = True Then
         TxtRel0.Text = vgIdElem
         OuvrirDataSet("select email from emprunteurs where id_empr=" & FcStr(vgIdElem), SV_Elem)
         If Not (IsDBNull(SV_Elem.Tables(0).Rows(0).Item(0))) Then
           ' Errors while copying the address are ignored, and TxtRel1 keeps its previous text.
           Try
             ' The first address stands alone and later ones are joined with the configured
             ' separator: "a@x" plus "b@y" gives "a@x" & Separ & "b@y".
             If TxtRel1.Text = "" Then
               TxtRel1.Text = SV_Elem.Tables(0).Rows(0).Item(0)
             Else
               TxtRel1.Text = TxtRel1.Text & ObjImpression.StructMessagerie.Separ & SV_Elem.Tables(0).Rows(0).Item(0)
             End If
           Catch
           End Try
         End If
         SV_Elem.Dispose()
         TxtRel1.Focus()
       Else
         ' A cancelled search clears the id only; addresses already in TxtRel1 stay.
         TxtRel0.Text = ""
       End If
     End With
   End Sub

   ''' <summary>
   ''' In modes 0 and 2 an address is required and the mail goes out first; only a successful send
   ''' inserts the relances row. Other modes store the reply and set etatrel to 1. Any exception
   ''' shows an error message and leaves the form open.
   ''' </summary>
   Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVa0.Click
     Try
       If vgActionPret = 0 Or vgActionPret = 2 Then
         If TxtRel1.Text <> "" Then
           If EnvoiMailRelance() = True Then
             vgIdElem = StrElem
             ' Values are positional and must follow the table's column order. Load reads them
             ' back as Item 2 id, 6 subject, 8 body and 9 addresses, and in reply mode Items 7 and
             ' 10 as the reply date and text.
             ExecuteSQL("insert into relances values(" & FcStr(vgNumPret) & "," & FcDate(2, Now) & "," & FcStr(TxtRel0.Text) & ",0,0,0," & FcStr(TxtRel2.Text) & ",null," & FcStr(TxtRel3.Text) & "," & FcStr(TxtRel1.Text) & ",null)")
           Else
             ' The send helper has already shown its error, so the form stays open and
             ' RetourValide is left unchanged.
             Exit Sub
           End If
         Else
           Obj_Res_Dranotra.Message(366, "")
           Exit Sub
         End If
       Else
         ' Same key Load used: the loan number plus the reminder timestamp strP_DHRelance.
         ExecuteSQL("update relances set daterep=" & FcDate(2, TxtRel4.Text) & ",texterep=" & FcStr(TxtRel5.Text) & ",etatrel=1 where num_pr=" & FcStr(vgNumPret) & " and dateh=" & FcDate(2, strP_DHRelance))
       End If
       RetourValide = True
       Close()
     Catch
       Obj_Res_Dranotra.Message(26, "")
     End Try
   End Sub

   ''' <summary>
   ''' Dispatches on vgMethEnvoiMail. Any value other than 0 to 3 leaves the Select without a
   ''' Return, so the function yields False and CmdVa0_Click exits without saving.
   ''' </summary>
   Private Function EnvoiMailRelance() As Boolean
     Select Case vgMethEnvoiMail
       Case 0
         Return EnvoiSMTP()
       Case 1
         Return EnvoiMailTo()
       Case 2
         Return EnvoiCdeMessagerie()
       Case 3
         Return EnvoiParLogiciel()
     End Select
   End Function

   'send an email using the specified SMTP server
   Private Function EnvoiSMTP() As Boolean
     Try
       ' Using disposes the client and the message after Send, and also when an exception jumps to
       ' the Catch.
       Using oSMTP As New SmtpClient, oMail As New MailMessage
       Dim efrom As MailAddress

       With ObjImpression.StructMessagerie
         oSMTP.Host = .Serveur
         oSMTP.Port = .NumPortSMTP
         ' Credentials are set only when AuthentifSMTP is 1: the user and password if both are
         ' filled, otherwise the current user's default credentials.
         If .AuthentifSMTP = 1 Then
           If .UserSMTP <> "" And .PasswSMTP <> "" Then
             oSMTP.Credentials = New System.Net.NetworkCredential(.UserSMTP, .PasswSMTP)
           Else
             oSMTP.UseDefaultCredentials = True
           End If
         End If
       End With

       oMail.Subject = TxtRel2.Text
       ' The whole TxtRel1 string goes to To.Add, which parses it as an address list; a malformed
       ' value throws and is reported by the Catch.
       oMail.To.Add(TxtRel1.Text)
       If vgEmailUtil <> "" Then
         efrom = New System.Net.Mail.MailAddress(vgEmailUtil)
         oMail.From = efrom
       End If
       oMail.IsBodyHtml = False
       oMail.Body = TxtRel3.Text

       oSMTP.Send(oMail)
       End Using

       ' Reached only when Send returned without throwing.
       Return True
     Catch ex As Exception
       Obj_Res_Dranotra.Message(292, ex.ToString)
       Return False
     End Try
   End Function

   'open a new email in the default mail client 
   Private Function EnvoiMailTo() As Boolean
     Dim strObjMessagerie As String

     ' Concatenates the configured prefix phrases. Subject and body are percent-escaped, so "Prêt
     ' 12" becomes "Pr%C3%AAt%2012", but the addresses are not escaped.
     strObjMessagerie = ObjImpression.StructMessagerie.PhraseExpa & TxtRel1.Text
     strObjMessagerie = strObjMessagerie & ObjImpression.StructMessagerie.PhraseSujet & Uri.EscapeDataString(TxtRel2.Text) & ObjImpression.StructMessagerie.PhraseCorps & Uri.EscapeDataString(TxtRel3.Text)
     Try

       ' True means only that xdg-open started; the reminder is then recorded even if the user
       ' never sends the mail.
       System.Diagnostics.Process.Start("xdg-open", ArgumentXdgOpen(strObjMessagerie))

       Return True
     Catch ex As Exception
       Obj_Res_Dranotra.Message(292, ex.ToString)
       Return False
     End Try
   End Function

   'open a new email in the specified email client 
   Private Function EnvoiCdeMessagerie() As Boolean
     Dim strObjMessagerie As String

     ' Same layout as the mailto string, prefixed by PhraseCde, with subject and body left
     ' unescaped.
     strObjMessagerie = ObjImpression.StructMessagerie.PhraseCde & ObjImpression.StructMessagerie.PhraseExpa & TxtRel1.Text
     strObjMessagerie = strObjMessagerie & ObjImpression.StructMessagerie.PhraseSujet & TxtRel2.Text & ObjImpression.StructMessagerie.PhraseCorps & TxtRel3.Text
     Try
       ' Shell returns once the program is launched, so success means launched, not sent.
       Shell(strObjMessagerie, AppWinStyle.NormalFocus)
       Return True
     Catch ex As Exception
       Obj_Res_Dranotra.Message(292, ex.ToString)
       Return False
     End Try
   End Function

   'send an email with a third party program (word,etc)
   Private Function EnvoiParLogiciel() As Boolean
     Try
       Dim oCourrier As New classe_Courrier

       ' The whole TxtRel1 string is passed as a single recipient.
       oCourrier.AjoutDestinataire(TxtRel1.Text)
       oCourrier.EnvoiCourrier(1, TxtRel2.Text, TxtRel3.Text)

       Return True
     Catch ex As Exception
       Obj_Res_Dranotra.Message(292, ex.ToString)
       Return False
     End Try
   End Function

   ''' <summary>
   ''' Sets captions, then fills the fields by vgActionPret. Mode 0 prefills a new reminder from the
   ''' borrower's email and the configured default text. Mode 2 reloads an existing reminder with
   ''' the reply frame disabled. Other modes show the reminder frame disabled and the reply fields
   ''' editable.
   ''' </summary>
   Private Sub FrmCreaRelance_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
     Dim SV_Elem As DataSet

     Icon = Obj_Res_Dranotra.LireResIcone(1)

     '---- Boutons Valider
     Obj_Res_Dranotra.InitBouton(CmdVa0, 2, 0, 0)
     Obj_Res_Dranotra.InitBouton(CmdVa1, 3, 0, 0)
     '---- Libelles
     lblRel0.Text = LireChaine(360)
     lblRel1.Text = LireChaine(361)
     lblRel2.Text = LireChaine(62)
     lblRel3.Text = LireChaine(2)
     FraReponse.Text = LireChaine(362)
     lblRel4.Text = LireChaine(248)
     lblRel5.Text = LireChaine(2)

     If vgActionPret = 0 Or vgActionPret = 2 Then
       Text = LireChaine(363) & vgNumPret
       FraReponse.Enabled = False
       If vgActionPret = 0 Then
         TxtRel0.Text = vgIdElem
         TxtRel2.Text = LireChaine(40) & " " & vgNumPret
         OuvrirDataSet("select email from emprunteurs where id_empr=" & FcStr(vgIdElem), SV_Elem)
         If Not (IsDBNull(SV_Elem.Tables(0).Rows(0).Item(0))) Then
           TxtRel1.Text = SV_Elem.Tables(0).Rows(0).Item(0)
         End If
         SV_Elem.Dispose()
         OuvrirDataSet("select texterel1 from configuration", SV_Elem)
         If Not (IsDBNull(SV_Elem.Tables(0).Rows(0).Item(0))) Then
           TxtRel3.Text = SV_Elem.Tables(0).Rows(0).Item(0)
         End If
         SV_Elem.Dispose()
       Else
         OuvrirDataSet("select * from relances where num_pr=" & FcStr(vgNumPret) & " and dateh=" & FcDate(2, strP_DHRelance), SV_Elem)
         ' Column positions match the insert in CmdVa0_Click.
         TxtRel0.Text = AfficheStr(SV_Elem.Tables(0).Rows(0).Item(2))
         TxtRel1.Text = AfficheStr(SV_Elem.Tables(0).Rows(0).Item(9))
         TxtRel2.Text = AfficheStr(SV_Elem.Tables(0).Rows(0).Item(6))
         TxtRel3.Text = AfficheStr(SV_Elem.Tables(0).Rows(0).Item(8))
       End If
     Else
       Text = LireChaine(364) & vgNumPret
       FraRelance.Enabled = False
       OuvrirDataSet("select * from relances where num_pr=" & FcStr(vgNumPret) & " and dateh=" & FcDate(2, strP_DHRelance), SV_Elem)
       TxtRel0.Text = AfficheStr(SV_Elem.Tables(0).Rows(0).Item(2))
       TxtRel1.Text = AfficheStr(SV_Elem.Tables(0).Rows(0).Item(9))
       TxtRel2.Text = AfficheStr(SV_Elem.Tables(0).Rows(0).Item(6))
       TxtRel3.Text = AfficheStr(SV_Elem.Tables(0).Rows(0).Item(8))
       TxtRel4.Text = AfficheDate(1, SV_Elem.Tables(0).Rows(0).Item(7))
       ' With no stored reply date the field shows empty, so the current date is offered.
       If TxtRel4.Text = "" Then TxtRel4.Text = AfficheDate(1, Now)
       TxtRel5.Text = AfficheStr(SV_Elem.Tables(0).Rows(0).Item(10))
     End If
     ' Disposes the DataSet opened in the relances branches; mode 0 has already disposed its own.
     SV_Elem.Dispose()
     ' Snapshot restored into vgIdElem by CmdVa0_Click.
     StrElem = vgIdElem
   End Sub

   ''' <summary>
   ''' Date-field behaviour is delegated to the shared ChangeChampDH, DoubleClicChampDH and
   ''' QuitteChampDH helpers.
   ''' </summary>
   Private Sub TxtRel4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtRel4.TextChanged
     ChangeChampDH(eventSender)
   End Sub
   Private Sub TxtRel4_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtRel4.DoubleClick
     DoubleClicChampDH(eventSender)
   End Sub
   Private Sub TxtRel4_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtRel4.Leave
     QuitteChampDH(eventSender)
   End Sub
   ''' <summary>
   ''' RetourValide False tells the caller nothing was saved.
   ''' </summary>
   Private Sub CmdVa1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVa1.Click
     RetourValide = False
     Close()
   End Sub
 End Class
