Imports System.Windows.Forms

Friend Class FrmAdministration
	Inherits System.Windows.Forms.Form

	'-----------------------------------------------------
	'Accueil Administration
	'-----------------------------------------------------
	'-----------------------------------------------------


	Private Sub FrmAdmin_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		Me.Text = LireChaine(151)
		Call Obj_Res_Dranotra.InitToolStrip(Me.TlbAdmin, 1, New Short() {0}, New Short() {27}, New Short() {22})

		' Icons are added in list order, 0 to 6, so reordering these lines changes which icon each
		' entry shows.
		ImlLstv.Images.Add("0", Obj_Res_Dranotra.LireResIcone(51))
		ImlLstv.Images.Add("1", Obj_Res_Dranotra.LireResIcone(52))
		ImlLstv.Images.Add("2", Obj_Res_Dranotra.LireResIcone(50))
		ImlLstv.Images.Add("3", Obj_Res_Dranotra.LireResIcone(19))
		ImlLstv.Images.Add("4", Obj_Res_Dranotra.LireResIcone(24))
		ImlLstv.Images.Add("5", Obj_Res_Dranotra.LireResIcone(77))
		ImlLstv.Images.Add("6", Obj_Res_Dranotra.LireResIcone(34))

		' Each key is what the double-click handler matches on. The last argument is the image
		' index, so it must follow the order in which icons were added to ImlLstv.
		Call LstvAdmin.Items.Insert(0, "A0", LireChaine(117), 0)
		Call LstvAdmin.Items.Insert(1, "A1", LireChaine(118), 1)
		Call LstvAdmin.Items.Insert(2, "A2", LireChaine(119), 2)
		Call LstvAdmin.Items.Insert(3, "A3", LireChaine(124), 3)
		Call LstvAdmin.Items.Insert(4, "A4", LireChaine(129), 4)
		Call LstvAdmin.Items.Insert(5, "A5", LireChaine(131), 5)
		Call LstvAdmin.Items.Insert(6, "A6", LireChaine(134), 6)


	End Sub

	Private Sub LstvAdmin_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LstvAdmin.DoubleClick

		' The keys A0 to A6 are set in the Load handler and must match these cases.
		Select Case LstvAdmin.FocusedItem.Name
			Case Is = "A0"
				Dim Frm As New FrmAdminBDD
				Call Frm.ShowDialog()

			Case Is = "A1"
				' ShowDialog blocks until the tool closes, and each double-click creates a fresh
				' instance.
				Dim Frm As New FrmPurge
				Call Frm.ShowDialog()
			Case Is = "A2"

				Dim Frm As New FrmConfigMail
				Call Frm.ShowDialog()
			Case Is = "A3"
				Dim Frm As New FrmUtilisateurs
				Call Frm.ShowDialog()
			Case Is = "A4"

				Dim Frm As New FrmAutresConfig
				Call Frm.ShowDialog()


			Case Is = "A5"
				'UPGRADE_NOTE: Frm a été mis à niveau vers Frm_Renamed. Cliquez ici pour en savoir plus sur cette erreur.
				Dim Frm_Renamed As New FrmModCB
				Call Frm_Renamed.ShowDialog()
			Case Is = "A6"
				'UPGRADE_NOTE: Frm a été mis à niveau vers Frm_Renamed. Cliquez ici pour en savoir plus sur cette erreur.
				Dim Frm_Renamed As New FrmModeles
				Call Frm_Renamed.ShowDialog()

		End Select

	End Sub

	Private Sub But_Admin0_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles But_Admin0.Click
		Dim Button As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)


		' ControlBox is False, so the title bar has no close button and this toolbar button is the
		' window's close action.
		Me.Close()


	End Sub

End Class
