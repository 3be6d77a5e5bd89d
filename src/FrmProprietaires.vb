Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports C1.Win.C1FlexGrid
' Formulaire de maintenance de la table PROPRIETAIRES

Friend Class FrmProprietaires
	Inherits System.Windows.Forms.Form

	Dim oDataSetProp As DataSet

	'Mode de l'action en cours de traitement :
	'-1 : aucun
	' 0 : création en cours
	' 2 : modification en cours
	Dim NumActionEnCours As Short

	''' <summary>
	''' Holds the key as it was when the edit began, so the update's where clause still finds the
	''' row after the user changes the identifier itself.
	''' </summary>
	Dim ValCle As String ' Valeur Cle Primaire du rubrique en cours de modif , 

	Private Sub FrmProprietaires_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		'Titre
		Me.Text = LireChaine(387)
		'Icone
		Me.Icon = Obj_Res_Dranotra.LireResIcone(1)
		'Libellés cadre de saisie
		LblId.Text = LireChaine(28)
		lblNom.Text = LireChaine(88)
		lblPrenom.Text = LireChaine(142)
		lblAdresse.Text = LireChaine(91)
		lblCP.Text = LireChaine(92)
		lblVille.Text = LireChaine(93)
        lblPays.Text = LireChaine(383)
        lblemail.Text = LireChaine(97)
        lbltel.Text = LireChaine(95)
        lblport.Text = LireChaine(96)
        lblrefcli.Text = LireChaine(386)
        '----- les radio button ------
        ' --- type de client
        rdbType0.Text = LireChaine(384)
        rdbType1.Text = LireChaine(385)

        'Initialisation de la grille de propriétaires
        C1FGProp.Cols(0).Caption = LireChaine(28)
		C1FGProp.Cols(1).Caption = LireChaine(88)
		C1FGProp.Cols(2).Caption = LireChaine(142)
		Call Init_C1FG(C1FGProp, 2)
		'Boutons de validation/abandon actio propriétaire
		Call Obj_Res_Dranotra.InitBouton(CmdVA0, 2, 0, 0)
		Call Obj_Res_Dranotra.InitBouton(CmdVA1, 3, 0, 0)
		'Barre d'outils maintenance de la table PROPRIETAIRES
		Call Obj_Res_Dranotra.InitToolStrip(TlbProp, 4, New Short() {0, 2, 4, 6}, New Short() {30, 22, 23, 27}, New Short() {75, 17, 18, 22})

        NumActionEnCours = -1 ' Mode = Aucun

        'Initialisation sélection dans la grille de la table PROPRIETAIRES sur le premier élément
        Call LectureProp("")
	End Sub

	Private Sub LectureProp(ByVal strSelection As String)
		Dim I As Integer
		'strSelection : Clé du Propriétaire à sélectionner dans la grille (si "" : 1er)

		C1FGProp.Redraw = False

		' Keeps only the header row; row 1 is the first owner.
		C1FGProp.Rows.Count = 1

		'Chargement de la table PROPRIETAIRES dans le DataSet
		If Not IsNothing(oDataSetProp) Then oDataSetProp.Dispose()
        OuvrirDataSet("select * from proprietaires order by idprop", oDataSetProp)

		'Ajout des rubriques dans la grille de la table proprietaires
		For I = 0 To oDataSetProp.Tables(0).Rows.Count - 1
			' Grid columns take table columns 0, 2 and 3; the detail view and the insert both rely
			' on this same column order.
			C1FGProp.AddItem(AfficheStr(oDataSetProp.Tables(0).Rows(I).Item(0)) & vbTab & AfficheStr(oDataSetProp.Tables(0).Rows(I).Item(2)) & vbTab & AfficheStr(oDataSetProp.Tables(0).Rows(I).Item(3)))
		Next I


		If C1FGProp.Rows.Count > 1 Then
			'Cohérence menu contextuel + Libellés des cadres + Sélection grille
			C1FGProp.Enabled = True

			C1FGProp.Row = 1

			'tjrs présent
			TlbProp.Items(2).Enabled = True
			TlbProp.Items(4).Enabled = True

			If strSelection <> "" Then
				AfficheElement(strSelection)
			Else
				AfficheDonnee()
			End If


		Else
			Call EffaceEcran()
			C1FGProp.Enabled = False

			TlbProp.Items(2).Enabled = False
			TlbProp.Items(4).Enabled = False

		End If

		C1FGProp.AutoSizeCols()
		C1FGProp.Redraw = True
	End Sub

	Private Sub EffaceEcran()
        ' effacement du contenu du cadre de saisie
        TxtId.Text = ""
        txtNom.Text = ""
        txtPrenom.Text = ""
        txtAdresse.Text = ""
        txtCP.Text = ""
        txtVille.Text = ""
        txtPays.Text = ""
        txtEmail.Text = ""
        txttel.Text = ""
        txtPort.Text = ""
        txtRefClient.Text = ""
        rdbType0.Checked = True
    End Sub

	Private Sub AfficheDonnee()
		'Affichage détaillé de la rubrique ou le curseur est positionné dans la grille
		Dim Res As DataRow

		If C1FGProp.Row > 0 Then

			Try
				' A key missing from the table gives an empty array; indexing it throws, and the
				' first row is shown instead.
				Res = oDataSetProp.Tables(0).Select("idprop=" & FcStr(C1FGProp.Item(C1FGProp.Row, 0)))(0)
			Catch
				'Ne devrait jamais survenir...
				Res = oDataSetProp.Tables(0).Rows(0)
			End Try

			TxtId.Text = Res(0)
            txtNom.Text = AfficheStr(Res(2))
            txtPrenom.Text = AfficheStr(Res(3))
            txtAdresse.Text = AfficheStr(Res(4))
            txtCP.Text = AfficheStr(Res(5))
            txtVille.Text = AfficheStr(Res(6))
            txtPays.Text = AfficheStr(Res(7))
            txtEmail.Text = AfficheStr(Res(8))
            txttel.Text = AfficheStr(Res(9))
            txtPort.Text = AfficheStr(Res(10))
            txtRefClient.Text = AfficheStr(Res(11))

            '---- Positionnement des radio boutons selon le type -----
            If Res(1) = 0 Then
                rdbType0.Checked = True
            Else
                rdbType1.Checked = True
            End If
        End If
	End Sub

	Private Sub AfficheElement(ByVal vIdent As String)
	'vIdent est la clé primaire d'un propriétaire à afficher
	'La recherche est effectuée dans la grille en colonne 0

		C1FGProp.Row = C1FGProp.FindRow(vIdent, 1, 0, True, True, False)
		C1FGProp.ShowCell(C1FGProp.Row, 0)

		AfficheDonnee()

	End Sub


	Private Sub tlbProp_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbProp_Button1.Click, _TlbProp_Button3.Click, _TlbProp_Button5.Click, _TlbProp_Button7.Click
		Dim Source As System.Windows.Forms.ToolStripItem = eventSender
		'-----------Contrôle de la barre d'outils des propriétaires

		Select Case Source.Owner.Items.IndexOf(Source)

			' Item indexes count the separators too, so the four buttons sit at 0, 2, 4 and 6;
			' adding or moving a separator shifts these cases.
			Case 0, 2 '- Création, Modification
				TlbProp.Enabled = False

				C1FGProp.Enabled = False

				CmdVA0.Visible = True
				CmdVA1.Visible = True
                FraInterv0.Enabled = True
                'le type client est par defaut 0
                If Source.Owner.Items.IndexOf(Source) = 0 Then
                    ' Only creation clears the fields; modification keeps the displayed record so
                    ' it can be edited.
                    EffaceEcran()
                End If
                ' The button index doubles as the mode value, 0 for creation and 2 for
                ' modification, matching the codes listed at the top.
                NumActionEnCours = Source.Owner.Items.IndexOf(Source)
				' For a creation this key is not used, since only the update branch reads ValCle.
				ValCle = Me.TxtId.Text

				TxtId.Focus()

			Case 4 '- Suppression
				If Obj_Res_Dranotra.Dialogue(23, 46, "", "", "", "") = True Then
					Try
                        ' Deletes the owner shown in the fields, then reloads with the first row
                        ' selected.
                        ExecuteSQL("delete from proprietaires where idprop=" & FcStr(TxtId.Text))
						Call LectureProp("")
					Catch
						Obj_Res_Dranotra.Message(73, "")
					End Try
				End If

			Case 6
				'Destruction du DataSetProp
				If Not IsNothing(oDataSetProp) Then oDataSetProp.Dispose()
				' The data set is released before the form closes.
				Me.Close()

		End Select

	End Sub

	Private Sub FinVA()
		'Fin de l'action en cours (Création , modif ,Suppression)
		CmdVA0.Visible = False
		CmdVA1.Visible = False

		FraInterv0.Enabled = False

		TlbProp.Enabled = True

		NumActionEnCours = -1
	End Sub

	Private Sub CmdVA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA0.Click
        Dim iType As Short 'pour le type apres la lecture du rdb

        'Validation de l'action en cours (Création ,modification ,Suppression)

        'Mise à jour de la table
        Try
            ' The key is stored trimmed and upper-cased; ValCle later takes this same form so the
            ' reloaded grid can find and reselect the row.
            TxtId.Text = Trim(UCase(TxtId.Text))
            If rdbType0.Checked = True Then iType = 0 Else iType = 1
            ' Any mode other than 0 runs the update branch.
            If NumActionEnCours = 0 Then
                ' --------------- Création d'un proprio ----------------
                'création d'une nouvelle rubrique dans la table des proprietaires


                ExecuteSQL("insert into proprietaires values(" _
                & FcStr(TxtId.Text) & "," _
                & iType & "," _
                & FcStr(txtNom.Text) & "," _
                & FcStr(txtPrenom.Text) & "," _
                & FcStr(txtAdresse.Text) & "," _
                & FcStr(txtCP.Text) & "," _
                & FcStr(txtVille.Text) & "," _
                & FcStr(txtPays.Text) & "," _
                & FcStr(txtEmail.Text) & "," _
                & FcStr(txttel.Text) & "," _
                & FcStr(txtPort.Text) & "," _
                & FcStr(txtRefClient.Text) & ")")

            Else
                'modification d'une rubrique existante dans la table des proprietaires
                ExecuteSQL("update proprietaires set " _
                & "idprop=" & FcStr(TxtId.Text) _
                & ",typeprop=" & iType _
                & ",nomprop=" & FcStr(txtNom.Text) _
                & ",prenom=" & FcStr(txtPrenom.Text) _
                & ",adresse=" & FcStr(txtAdresse.Text) _
                & ",cp=" & FcStr(txtCP.Text) _
                & ",ville=" & FcStr(txtVille.Text) _
                & ",pays=" & FcStr(txtPays.Text) _
                & ",email=" & FcStr(txtEmail.Text) _
                & ",numtel=" & FcStr(txttel.Text) _
                & ",numport=" & FcStr(txtPort.Text) _
                & ",numclient=" & FcStr(txtRefClient.Text) _
                & " where idprop=" & FcStr(ValCle))

            End If

        Catch
            ' Edit mode stays active on failure, so the user can correct the entry or cancel.
            Obj_Res_Dranotra.Message(26, "")
            Exit Sub
        End Try


        ' Uses the new key, so the grid reselects the record under its current identifier.
        ValCle = Me.TxtId.Text
        C1FGProp.Enabled = True

        'Ralâtchage de la grille et sélection du dernier élément traité
        Call LectureProp(ValCle)

        'Fin de l'action en cours (Création,modification,suppression)
        Call FinVA()
    End Sub

	Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
		'Annulation de l'action en cours (Création ,modification ,Suppression) 

		If oDataSetProp.Tables(0).Rows.Count <> 0 Then
			' Redisplays the grid's current row, discarding whatever was typed.
			Call AfficheDonnee()
			C1FGProp.Enabled = True
		Else
			Call EffaceEcran()
			C1FGProp.Enabled = False
		End If

		'Fin de l'action en cours (Création,modification,suppression)
		Call FinVA()
    End Sub

    Private Sub C1FGProp_AfterSort(ByVal sender As Object, ByVal e As SortColEventArgs) Handles C1FGProp.AfterSort
        ' After sorting, the cursor row may hold another owner, so the details are refreshed.
        AfficheDonnee()
    End Sub


    Private Sub C1FGProp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1FGProp.Click
        AfficheDonnee()
    End Sub

    Private Sub C1FGProp_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGProp.DoubleClick
        ' Goes through the modification button so the same mode setup runs; the grid is disabled
        ' during an edit, so this cannot restart one.
        _TlbProp_Button3.PerformClick()
    End Sub

    Private Sub C1FGProp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles C1FGProp.KeyUp
        AfficheDonnee()
    End Sub

    Private Sub C1FGProp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1FGProp.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' Right-click hands this grid and the form title to the shared grid context menu.
            vgC1FGPrGrid = C1FGProp
            vgTitrePrGrid = Text
            Me.ContextMenuStrip = vgMenuPrGrid
        End If
    End Sub
End Class
