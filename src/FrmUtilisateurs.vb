Option Strict Off
Option Explicit On
Imports Microsoft.Win32
''' <summary>
''' Form for listing, creating, editing and deleting rows of the utilisateurs table. One list
''' (LstvUtil) and one set of edit fields are switched between a browse mode and an edit mode;
''' CreerModifier and OldID carry the pending operation from the toolbar handlers to CmdVA0_Click.
''' </summary>
Friend Class FrmUtilisateurs
	Inherits System.Windows.Forms.Form
	
	'***********************
	'* Type de modification
	'* 0 pour une création
	'* 1 pour une modification
	'***********************
	Dim CreerModifier As Short
	
	'*************************************************
	'* Pour retrouver les enregistrements à modifier
	'*************************************************
	Dim OldID As String
	
	
	
	''' <summary>
	''' Sets the captions and icons from resource numbers, then fills the list. Filling the list
	''' also loads the first user's fields, so the form opens with a user already shown.
	''' </summary>
	Private Sub FrmUtilisateurs_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Me.Text = LireChaine(124)
		Me.Icon = Obj_Res_Dranotra.LireResIcone(1)
		Obj_Res_Dranotra.InitBouton(CmdVA0, 2, 0, 0)
		Obj_Res_Dranotra.InitBouton(CmdVA1, 3, 0, 0)
		Obj_Res_Dranotra.InitToolStrip(TlbUtil, 4, (New Short() {0, 2, 4, 6}), (New Short() {30, 22, 23, 27}), (New Short() {75, 17, 18, 22}))
		
		lblLogin.Text = LireChaine(378)
		LblUtil0.Text = LireChaine(88)
		LblUtil1.Text = LireChaine(142)
		LblUtil2.Text = LireChaine(9)
		LblUtil3.Text = LireChaine(97)
		lblDomaine.Text = LireChaine(377)
		chkUtilGere.Text = LireChaine(376)
		Me.LstvUtil.Columns(0).Text = LireChaine(88)
		Me.LstvUtil.Columns(1).Text = LireChaine(142)
		ChkDroit0.Text = LireChaine(85)
		ChkDroit1.Text = LireChaine(86)
		ChkDroit2.Text = LireChaine(87)
		ChkDroit3.Text = LireChaine(89)
		ChkDroit4.Text = LireChaine(90)
		ChkDroit5.Text = LireChaine(94)
		
		RemplirLstvUtil()
		
	End Sub
	
	''' <summary>
	''' Rebuilds the list from nom and prenom, sorted by nom, then focuses the first item and
	''' reloads the fields from it. The table must hold at least one user, because Items(0) is read
	''' after the loop.
	''' </summary>
	Private Sub RemplirLstvUtil()
		Dim RsLstvUtil As System.Data.DataSet
		Dim X As Integer
		Dim LstLine As System.Windows.Forms.ListViewItem
		
		'*******************************
		'* Effacement du listview *
		'*******************************
		LstvUtil.Items.Clear()
		
		'*******************************
		'* Mise à jour du listview *
		'*******************************
		OuvrirDataSet("select nom,prenom from utilisateurs order by nom", RsLstvUtil)
		For X = 0 To RsLstvUtil.Tables(0).Rows.Count - 1
			' Column 0 holds nom. A null prenom is stored as an empty second column, so
			' MajChampsUtil can always read SubItems(1).
			LstLine = LstvUtil.Items.Add(RsLstvUtil.Tables(0).Rows(X).Item(0))
			
			' A freshly added item has only one subitem, so the Insert branch is the one taken
			' here.
			If IsDbNull(RsLstvUtil.Tables(0).Rows(X).Item(1)) Then
				If LstLine.SubItems.Count > 1 Then
					LstLine.SubItems.Item(1).Text = ""
				Else
					LstLine.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, ""))
				End If
			Else
				If LstLine.SubItems.Count > 1 Then
					LstLine.SubItems.Item(1).Text = RsLstvUtil.Tables(0).Rows(X).Item(1)
				Else
					LstLine.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, RsLstvUtil.Tables(0).Rows(X).Item(1)))
				End If
			End If
		Next X
		
		RsLstvUtil.Dispose()
		LstvUtil.FocusedItem = LstvUtil.Items(0)
		MajChampsUtil()
	End Sub
	
	Private Sub LstvUtil_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles LstvUtil.ItemSelectionChanged
		' Changing the selection raises a deselect event and then a select event, so the fields
		' are reloaded only on the select.
		If e.IsSelected Then
			MajChampsUtil()
		End If
	End Sub
	
	''' <summary>
	''' Finds the focused user again by nom and prenom. An empty prenom in the list matches either
	''' an empty or a null prenom in the table, mirroring how RemplirLstvUtil shows nulls. Columns
	''' are read by position in the insert order: 0 id_util, 1 nom, 2 prenom, 3 mdp, 4 droits, 5
	''' email, 6 util_local, 7 domaine, 8 login_u.
	''' </summary>
	Private Sub MajChampsUtil()
		Dim RsMajChamps As System.Data.DataSet
		Dim i As String
		
		'********************************
		'* Mise a jour des champs util.
		'********************************
		OuvrirDataSet("select * from utilisateurs where nom=" & FcStr(LstvUtil.FocusedItem.Text) & " and (prenom=" & FcStr(LstvUtil.FocusedItem.SubItems.Item(1).Text) & IIf(LstvUtil.FocusedItem.SubItems.Item(1).Text = "", " or prenom is null", "") & ")", RsMajChamps)
		txtLogin.Text = RsMajChamps.Tables(0).Rows(0).Item(8)
		TxtUtil0.Text = RsMajChamps.Tables(0).Rows(0).Item(1)
		TxtUtil1.Text = AfficheStr(RsMajChamps.Tables(0).Rows(0).Item(2))
		TxtUtil2.Text = RsMajChamps.Tables(0).Rows(0).Item(3)
		TxtUtil5.Text = AfficheStr(RsMajChamps.Tables(0).Rows(0).Item(5))
		' util_local = 1 checks chkUtilGere and hides the domain field. Any other value shows the
		' domain field.
		If RsMajChamps.Tables(0).Rows(0).Item(6) = 1 Then
			chkUtilGere.CheckState = System.Windows.Forms.CheckState.Checked
			lblDomaine.Visible = False
			txtDomaine.Visible = False
		Else
			chkUtilGere.CheckState = System.Windows.Forms.CheckState.Unchecked
			lblDomaine.Visible = True
			txtDomaine.Visible = True
		End If
		txtDomaine.Text = AfficheStr(RsMajChamps.Tables(0).Rows(0).Item(7))
		' Character n of droits drives ChkDroit(n-1). Only "1" checks the box, and Mid returns ""
		' past the end, so a short string leaves the later boxes unchecked. Example: "1010000000"
		' checks ChkDroit0 and ChkDroit2.
		i = RsMajChamps.Tables(0).Rows(0).Item(4)
		If Mid(i, 1, 1) = "1" Then
			ChkDroit0.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			ChkDroit0.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If Mid(i, 2, 1) = "1" Then
			ChkDroit1.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			ChkDroit1.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If Mid(i, 3, 1) = "1" Then
			ChkDroit2.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			ChkDroit2.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If Mid(i, 4, 1) = "1" Then
			ChkDroit3.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			ChkDroit3.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If Mid(i, 5, 1) = "1" Then
			ChkDroit4.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			ChkDroit4.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If Mid(i, 6, 1) = "1" Then
			ChkDroit5.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			ChkDroit5.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		RsMajChamps.Dispose()
		
	End Sub
	
	''' <summary>
	''' Builds the inverse of the decoding in MajChampsUtil. There is one character per box,
	''' ChkDroit0 first, followed by four fixed zeros, giving 10 characters. Example: only ChkDroit1
	''' and ChkDroit4 checked gives "0100100000".
	''' </summary>
	Private Function ConstruitChampDroits() As String
		Dim Chaine As String
		
		If ChkDroit0.CheckState = System.Windows.Forms.CheckState.Checked Then
			Chaine = "1"
		Else
			Chaine = "0"
		End If
		If ChkDroit1.CheckState = System.Windows.Forms.CheckState.Checked Then
			Chaine = Chaine & "1"
		Else
			Chaine = Chaine & "0"
		End If
		If ChkDroit2.CheckState = System.Windows.Forms.CheckState.Checked Then
			Chaine = Chaine & "1"
		Else
			Chaine = Chaine & "0"
		End If
		If ChkDroit3.CheckState = System.Windows.Forms.CheckState.Checked Then
			Chaine = Chaine & "1"
		Else
			Chaine = Chaine & "0"
		End If
		If ChkDroit4.CheckState = System.Windows.Forms.CheckState.Checked Then
			Chaine = Chaine & "1"
		Else
			Chaine = Chaine & "0"
		End If
		If ChkDroit5.CheckState = System.Windows.Forms.CheckState.Checked Then
			Chaine = Chaine & "1"
		Else
			Chaine = Chaine & "0"
		End If
		Chaine = Chaine & "0000"
		
		ConstruitChampDroits = Chaine
	End Function
	
	
	''' <summary>
	''' Enters edit mode for a new user. It empties the fields and checks chkUtilGere, which hides
	''' the domain through chkUtilGere_CheckedChanged. It locks the list and toolbar and shows the
	''' confirm and cancel buttons.
	''' </summary>
	Private Sub TlbUtil_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlbUtil_Button1.Click
		txtLogin.Text = ""
		TxtUtil0.Text = ""
		TxtUtil1.Text = ""
		TxtUtil2.Text = ""
		TxtUtil5.Text = ""
		txtDomaine.Text = ""
		chkUtilGere.CheckState = System.Windows.Forms.CheckState.Checked
		ChkDroit0.CheckState = System.Windows.Forms.CheckState.Unchecked
		ChkDroit1.CheckState = System.Windows.Forms.CheckState.Unchecked
		ChkDroit2.CheckState = System.Windows.Forms.CheckState.Unchecked
		ChkDroit3.CheckState = System.Windows.Forms.CheckState.Unchecked
		ChkDroit4.CheckState = System.Windows.Forms.CheckState.Unchecked
		ChkDroit5.CheckState = System.Windows.Forms.CheckState.Unchecked
		LstvUtil.Enabled = False
		
		TlbUtil.Enabled = False
		FraMenu4.Enabled = True
		CmdVA0.Visible = True
		CmdVA1.Visible = True
		
		CreerModifier = 0
	End Sub
	
	Private Sub TlbUtil_Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlbUtil_Button2.Click
		
		' Keeps the key of the row being edited, built from the same formula as the new key in
		' CmdVA0_Click but from the values before any edit. The update's WHERE clause uses it, so
		' the row is still found after the fields change. Example: TxtUtil2 "AB" and TxtUtil0
		' "DUPONT" give "ABDUPONT", cut to 20 characters.
		OldID = Mid(TxtUtil2.Text & TxtUtil0.Text, 1, 20)
		LstvUtil.Enabled = False
		
		TlbUtil.Enabled = False
		FraMenu4.Enabled = True
		CmdVA0.Visible = True
		CmdVA1.Visible = True
		
		CreerModifier = 1
	End Sub
	
	Private Sub TlbUtil_Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlbUtil_Button3.Click
		
		' Asks for confirmation first. If only one user is left, it refuses with a beep, so the
		' list never becomes empty and RemplirLstvUtil can still focus Items(0).
		If Obj_Res_Dranotra.Dialogue(23, 46, "", "", "", "") = True Then
			If LstvUtil.Items.Count > 1 Then
				ExecuteSQL("delete from utilisateurs where nom=" & FcStr(LstvUtil.FocusedItem.Text) & " and prenom=" & FcStr(LstvUtil.FocusedItem.SubItems.Item(1).Text))
				RemplirLstvUtil()
				LstvUtil.FocusedItem = LstvUtil.Items(0)
				MajChampsUtil()
			Else
				Beep()
			End If
		End If
		
	End Sub
	
	''' <summary>
	''' Cancel drops the edits by reloading the fields of the still-focused item, then returns to
	''' browse mode.
	''' </summary>
	Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
		
		CmdVA0.Visible = False
		CmdVA1.Visible = False
		MajChampsUtil()
		FraMenu4.Enabled = False
		TlbUtil.Enabled = True
		LstvUtil.Enabled = True
	End Sub
	
	Private Sub CmdVA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA0.Click
		
		Dim RsUtil As System.Data.DataSet
		Dim UserLocal As Short
		Dim IdUtil As String
		
		' nom and TxtUtil2 are trimmed and upper-cased before they are checked and used to build
		' the key, so the duplicate checks compare normalized values.
		TxtUtil0.Text = Trim(UCase(TxtUtil0.Text))
		TxtUtil1.Text = Trim(TxtUtil1.Text)
		TxtUtil2.Text = Trim(UCase(TxtUtil2.Text))
		' nom, prenom and login are always required. TxtUtil2 is required only when chkUtilGere is
		' checked.
		If TxtUtil0.Text = "" Or TxtUtil1.Text = "" Or txtLogin.Text = "" Or (chkUtilGere.Checked And TxtUtil2.Text = "") Then
			Obj_Res_Dranotra.Message(26, "")
			Exit Sub
		End If
		
		If chkUtilGere.CheckState = System.Windows.Forms.CheckState.Checked Then
			UserLocal = 1
		Else
			UserLocal = 0
			' When chkUtilGere is unchecked and TxtUtil2 is empty, it becomes "*" before the key
			' is built. Example: nom "DURAND" gives the key "*DURAND".
			If TxtUtil2.Text = "" Then
				TxtUtil2.Text = "*"
			End If
		End If
		
		'*************************
		'* Création d'un utilisateur
		'*************************
		If CreerModifier = 0 Then
			' A new user is refused if either the same nom and prenom pair already exists, or the
			' computed 20-character key already exists. Both cases show message 83 and stay in
			' edit mode.
			OuvrirDataSet("select id_util from utilisateurs where nom=" & FcStr(TxtUtil0.Text) & " and prenom=" & FcStr(TxtUtil1.Text), RsUtil)
			If RsUtil.Tables(0).Rows.Count > 0 Then
				Obj_Res_Dranotra.Message(83, "")
				RsUtil.Dispose()
				Exit Sub
			End If
			RsUtil.Dispose()
			
			IdUtil = Mid(TxtUtil2.Text & TxtUtil0.Text, 1, 20)
			OuvrirDataSet("select id_util from utilisateurs where id_util=" & FcStr(IdUtil), RsUtil)
			If RsUtil.Tables(0).Rows.Count > 0 Then
				Obj_Res_Dranotra.Message(83, "")
				RsUtil.Dispose()
				Exit Sub
			End If
			RsUtil.Dispose()
			
			Try
				' The values follow the table's column order, since no column list is given. The
				' droits value is quoted by hand because it contains only 0s and 1s.
				ExecuteSQL("insert into utilisateurs values(" & FcStr(IdUtil) & "," & FcStr(TxtUtil0.Text) & "," & FcStr(TxtUtil1.Text) & "," & FcStr(TxtUtil2.Text) & ",'" & ConstruitChampDroits & "'," & FcStr(Me.TxtUtil5.Text) & "," & UserLocal & "," & FcStr(Me.txtDomaine.Text) & "," & FcStr(Me.txtLogin.Text) & ")")
			Catch Exception As System.Exception
				' On a database error the message is shown and the form stays in edit mode, so the
				' user can correct the fields and confirm again.
				Obj_Res_Dranotra.Message(375, Exception.Message)
				Exit Sub
			End Try
			
			'*************************
			'* Modification d'un utilisateur
			'*************************
		Else
			IdUtil = Mid(TxtUtil2.Text & TxtUtil0.Text, 1, 20)
			Try
				' The update can also change id_util itself, because it matches on OldID and
				' writes the newly computed key.
				ExecuteSQL("update utilisateurs set id_util=" & FcStr(IdUtil) & ",nom=" & FcStr(TxtUtil0.Text) & ",prenom=" & FcStr(TxtUtil1.Text) & ",mdp=" & FcStr(TxtUtil2.Text) & ",droits='" & ConstruitChampDroits & "',email=" & FcStr(Me.TxtUtil5.Text) & ",util_local=" & UserLocal & ",domaine=" & FcStr(Me.txtDomaine.Text) & ",login_u=" & FcStr(Me.txtLogin.Text) & " where id_util=" & FcStr(OldID))
			Catch Exception As System.Exception
				Obj_Res_Dranotra.Message(375, Exception.Message)
				Exit Sub
			End Try
		End If
		
		CmdVA0.Visible = False
		CmdVA1.Visible = False
		' After a successful write, the list is rebuilt and the first user is shown, which may not
		' be the user just saved. The form then returns to browse mode.
		RemplirLstvUtil()
		LstvUtil.FocusedItem = LstvUtil.Items(0)
		MajChampsUtil()
		FraMenu4.Enabled = False
		TlbUtil.Enabled = True
		LstvUtil.Enabled = True
	End Sub
	
	Private Sub TlbUtil_Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlbUtil_Button4.Click
		Me.Close()
	End Sub
	
	
	Private Sub chkUtilGere_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUtilGere.CheckedChanged
		' The domain field is shown only when chkUtilGere is unchecked. This also fires when the
		' code sets the check state, which keeps the domain visibility consistent after both
		' loading a user and starting a new one.
		lblDomaine.Visible = Not chkUtilGere.Checked
		txtDomaine.Visible = lblDomaine.Visible
	End Sub
End Class
