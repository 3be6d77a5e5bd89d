' Purges old records up to a date the user picks, then records that date as the last purge. On
' load and on CmdVA1, the stored last purge date is read from configuration into both the text box
' and ddDernPurge. CmdVA0 accepts a typed date only if it is later than ddDernPurge, then asks for
' confirmation and runs the deletes and the update in one transaction.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class FrmPurge
    Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Holds the Date default of 1/1/0001 when drpret is null, so any valid date then passes the
	''' check in CmdVA0_Click.
	''' </summary>
	Private ddDernPurge As Date
	
	Private Sub FrmAdminBDD_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Text = LireChaine(176) 'Purge
		Icon = Obj_Res_Dranotra.LireResIcone(1)

		Obj_Res_Dranotra.InitBouton(CmdVA0, 2, 0, 0)
		Obj_Res_Dranotra.InitBouton(CmdVA1, 3, 0, 0)
		
		Obj_Res_Dranotra.InitToolStrip(TlbDElem,  1,  New Short() {0},  New Short() {27},  New Short() {22})
		lblbdd0.Text = LireChaine(177) '"Date de l'opération"

		AfficherValeurs()
		
	End Sub
	
	Private Sub AfficherValeurs()
		
		Dim RsComptage As DataSet
		
		' Reads row 0 only, so the configuration table must hold at least one row.
		OuvrirDataSet("select drpret from configuration", RsComptage)
		
		'Test si pas de champ vierge
		If Not IsDBNull(RsComptage.Tables(0).Rows(0).Item(0)) Then
			
            TxtBdd0.Text = AfficheDate(0, RsComptage.Tables(0).Rows(0).Item(0))
			ddDernPurge = RsComptage.Tables(0).Rows(0).Item(0)
			
		End If
		
		RsComptage.Dispose()
		
	End Sub
	
	
	Private Sub CmdVA1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA1.Click
		
		' Discards whatever the user typed and shows the stored date again.
		AfficherValeurs()
		
	End Sub
	
	Private Sub CmdVA0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
		
		Dim ddProspectif As Date

		If IsDate(TxtBdd0.Text) Then
			
			'La date prospective doit être supérieure à la date de dernière purge
			ddProspectif = CDate(TxtBdd0.Text)
			' The comparison is strict. For example, with a last purge on 1 March, entering 1
			' March beeps and 2 March proceeds.
			If ddProspectif > ddDernPurge Then
				
				'Demande de confirmation
				If Obj_Res_Dranotra.Dialogue(182,  184, "", "", "", "") Then '"Confirmer Purge?", "Attention, cette opération est irréversible!"
					'Ouverture de la transaction
					OuvertureTransaction()
					' If any statement fails, the rollback leaves both tables and drpret unchanged
					' and the form stays open.
					Try
						ExecuteSQL("delete from mvts_pieces where date_ev<" & FcDate(1, TxtBdd0.Text))
						ExecuteSQL("delete from prets where etat=2 and dcrea_pr<" & FcDate(1, TxtBdd0.Text))
						ExecuteSQL("update configuration set drpret=" & FcDate(1, TxtBdd0.Text))
						FermetureTransaction(True)
						'Message
						ddDernPurge = CDate(TxtBdd0.Text)
						Obj_Res_Dranotra.Message(185, "") 'Opération de purge terminée
						Me.Close()
					Catch tExp As Exception
						FermetureTransaction(False)
						Obj_Res_Dranotra.Message(375, tExp.Message)
					End Try
					
				End If
				
			Else
				'Erreur de saisie
				VB.Interaction.Beep()
			End If
		Else
			'Erreur de saisie
			VB.Interaction.Beep()
		End If
		
	End Sub
	
	Private Sub TxtBdd0_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtBdd0.TextChanged
		ChangeChampDate(eventSender)
	End Sub
	
	Private Sub TxtBdd0_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtBdd0.DoubleClick
		DoubleClicChampDate(eventSender)
	End Sub
	
	Private Sub TxtBdd0_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtBdd0.Leave
		QuitteChampDate(eventSender)
	End Sub
	
	Private Sub _TlbDElem_Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _TlbDElem_Button3.Click
		Me.Close()
	End Sub
	
End Class
