''' <summary>
''' Edits a two-level tree of warehouses (magasins table) and their locations (emplacements table),
''' keeping the TreeView and the database in step. Each node's Name carries its identity: a
''' warehouse is "K1" plus its code, and a location is "K2" plus its parent's Name plus its own
''' code. LireK, ExtCodeNiv1 and ExtCodeNiv2 read these parts back. NodeEnCours tracks the current
''' node through AfficheApresSelection. A toolbar button stores the pending action in
''' NumActionEnCours and ActionSurGroupe and opens the edit frame, then CmdVA0 commits it or CmdVA1
''' cancels it, and either one restores the toolbar.
''' </summary>
Friend Class FrmDArboElem

	''' <summary>
	''' Index of the toolbar button that opened the edit frame (0, 2 or 4); CmdVa0_Click reads it to
	''' choose between an insert and an update.
	''' </summary>
	Dim NumActionEnCours As Short

	Dim NodeEnCours As System.Windows.Forms.TreeNode
	''' <summary>
	''' True when the pending edit targets a warehouse row, False when it targets a location row.
	''' </summary>
	Dim ActionSurGroupe As Boolean
	
	Private Sub FrmDArboElem_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		
		Call Obj_Res_Dranotra.InitBouton(CmdVA0, 2, 0, 0)
		Call Obj_Res_Dranotra.InitBouton(CmdVA1, 3, 0, 0)

		FraChoix.Text = LireChaine(74) 'Confirmation
		LblDElem0.Text = LireChaine(28) 'Intitulé
		Me.Text = LireChaine(138)

		Me.Icon = Obj_Res_Dranotra.LireResIcone(1) 'factory

		ImlDArbo.Images.Add(Obj_Res_Dranotra.LireResIcone(6)) 'Groupe
		ImlDArbo.Images.Add(Obj_Res_Dranotra.LireResIcone(7)) 'Groupe Ouvert
		ImlDArbo.Images.Add(Obj_Res_Dranotra.LireResIcone(8)) 'Elément
		TRVDArbo.ImageList = ImlDArbo

		Call Obj_Res_Dranotra.InitToolStrip(TlbDElem, 5, New Short() {0, 2, 4, 6, 8}, New Short() {20, 21, 22, 23, 27}, New Short() {71, 275, 17, 18, 22})

		Call CreationRecord()

	End Sub

	Private Sub CreationRecord()

		Dim DsChx As DataSet
		Dim i As Integer
		Dim CodeMag As String

		Dim NodeMag, NodeEmp As System.Windows.Forms.TreeNode
		CodeMag = ""

		TRVDArbo.BeginUpdate()

		' The left outer join gives one row per location, plus one row with a null idempl for each
		' warehouse that has none. Ordering by idmag keeps each warehouse's rows together, so a
		' warehouse node is created only when the code changes.
		Call OuvrirDataSet("select magasins.idmag,idempl from magasins left outer join emplacements on magasins.idmag=emplacements.idmag order by magasins.idmag,idempl", DsChx)

		For i = 0 To DsChx.Tables(0).Rows.Count - 1

			If CodeMag <> DsChx.Tables(0).Rows(i)(0) Then
				NodeMag = TRVDArbo.Nodes.Add("K1" & DsChx.Tables(0).Rows(i)(0), DsChx.Tables(0).Rows(i)(0))
				NodeMag.ImageIndex = 0
				NodeMag.SelectedImageIndex = 0
				CodeMag = DsChx.Tables(0).Rows(i)(0)
			End If

			If Not IsDBNull(DsChx.Tables(0).Rows(i)(1)) Then
				' Location names embed the parent Name: warehouse "K1A" with location "B1" gives
				' "K2K1AB1", which ExtCodeNiv2 later splits back.
				NodeEmp = TRVDArbo.Nodes.Find(NodeMag.Name, True)(0).Nodes.Add("K2" & NodeMag.Name & DsChx.Tables(0).Rows(i)(1), DsChx.Tables(0).Rows(i)(1), 2, 2)
			Else
				' A warehouse without locations shows the open-group icon.
				NodeMag.ImageIndex = 1
				NodeMag.SelectedImageIndex = 1
			End If

		Next

		DsChx.Dispose()

		TRVDArbo.EndUpdate()

		' With no warehouses, the tree and the toolbar items at indexes 2, 4 and 6 are disabled,
		' leaving only the items at 0 and 8 usable.
		If TRVDArbo.GetNodeCount(True) = 0 Then
			Call EffaceEcran()
			TRVDArbo.Enabled = False
			TlbDElem.Items(2).Enabled = False
			TlbDElem.Items(4).Enabled = False
			TlbDElem.Items(6).Enabled = False
			FraChoix.Visible = False
		End If

	End Sub

	Private Sub EffaceEcran()
		TxtDElem0.Text = ""
	End Sub
	
	Private Sub TlbDElem_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbDElem_Button1.Click, _TlbDElem_Button2.Click, _TlbDElem_Button3.Click, _TlbDElem_Button4.Click, _TlbDElem_Button5.Click, _TlbDElem_Button6.Click, _TlbDElem_Button7.Click, _TlbDElem_Button8.Click, _TlbDElem_Button9.Click

		Dim NumBouton As Short
		Dim CBouton As System.Windows.Forms.ToolStripItem = eventSender
		NumBouton = CBouton.Owner.Items.IndexOf(CBouton)

		Select Case NumBouton
			Case 0, 2, 4
				TlbDElem.Enabled = False
				TRVDArbo.Enabled = False
				FraDArbo.Enabled = True
				CmdVA0.Visible = True
				CmdVA1.Visible = True
				FraChoix.Visible = False
				NumActionEnCours = NumBouton
				' Action 4 keeps the current code in the text box for editing; actions 0 and 2
				' start from an empty box.
				If NumActionEnCours <> 4 Then
					Call EffaceEcran()
				End If
				' An empty tree forces a warehouse action. On a location node every action targets
				' locations. On a warehouse node, action 2 targets a new location under it, while
				' 0 and 4 target warehouses.
				If TRVDArbo.GetNodeCount(True) = 0 Then
					ActionSurGroupe = True
				Else
					If LireK(NodeEnCours) <> "K1" Then
						ActionSurGroupe = False
					Else
						If NumActionEnCours = 2 Then
							ActionSurGroupe = False
						Else
							ActionSurGroupe = True
						End If
					End If
				End If
				TxtDElem0.Focus()
			Case 6
				If Obj_Res_Dranotra.Dialogue(23, 46, "", "", "", "") Then 'Confirmez suppression
					
					On Error GoTo WRITE_EXCEPTION
					
					' A location is keyed by both codes, so its warehouse code is read from the
					' parent node.
					If LireK(NodeEnCours) = "K2" Then
						Call ExecuteSQL("delete from emplacements where idempl=" & FcStr(ExtCodeNiv2(NodeEnCours)) & " and idmag=" & FcStr(ExtCodeNiv1(NodeEnCours.Parent)))
					Else
						Call ExecuteSQL("delete from magasins where idmag=" & FcStr(ExtCodeNiv1(NodeEnCours)))
					End If
					' The next, previous or parent node becomes current before the node leaves its own
					' collection; removing the selected node does not reliably move the selection.
					Dim NodeSuppr As System.Windows.Forms.TreeNode = NodeEnCours
					TRVDArbo.SelectedNode = If(NodeSuppr.NextNode, If(NodeSuppr.PrevNode, NodeSuppr.Parent))
					NodeSuppr.Remove()
					On Error Resume Next
					' Setting SelectedNode above raised AfterSelect, which already moved
					' NodeEnCours to the replacement node; here it is reselected and redisplayed.
					If TRVDArbo.GetNodeCount(True) > 0 Then
						TRVDArbo.SelectedNode = NodeEnCours
						NodeEnCours.EnsureVisible()
						Call AfficheApresSelection(NodeEnCours)
					Else
						' The tree is now empty, and rebuilding it runs the empty-tree branch that
						' disables the controls.
						Call CreationRecord()
					End If
				End If
			Case 8
				' The caller learns whether the confirmation frame was showing when the form
				' closed.
				RetourValide = FraChoix.Visible
				' Closed, not hidden: a hidden modal form leaves the other windows disabled.
				Me.Close()
		End Select
		Exit Sub
WRITE_EXCEPTION:
		Obj_Res_Dranotra.Message(73, "") 'Accès refusé

	End Sub

	Private Sub TRVDArbo_AfterCollapse(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles TRVDArbo.AfterCollapse
		Dim CNode As System.Windows.Forms.TreeNode = eventArgs.Node
		' Only the unselected image follows collapse and expansion; SelectedImageIndex keeps its
		' value.
		CNode.ImageIndex = 0
	End Sub

	Private Sub TRVDArbo_AfterExpand(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.TreeViewEventArgs) Handles TRVDArbo.AfterExpand
		Dim CNode As System.Windows.Forms.TreeNode = eventArgs.Node
		CNode.ImageIndex = 1
	End Sub
	
	Private Sub AfficheApresSelection(ByRef Node As System.Windows.Forms.TreeNode)

		Dim Temp As String

		NodeEnCours = Node

		Temp = LireK(Node)

		If Temp = "K2" Then
			TxtDElem0.Text = ExtCodeNiv2(Node)
			LblChoix0.Text = ExtCodeNiv1(Node.Parent)
			LblChoix1.Text = TxtDElem0.Text
			FraChoix.Visible = True
		Else
			TxtDElem0.Text = ExtCodeNiv1(Node)
			LblChoix0.Text = TxtDElem0.Text
			LblChoix1.Text = ""
			FraChoix.Visible = SelectGroupe
		End If
		
	End Sub
	
	Private Sub TRVDArbo_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TRVDArbo.AfterSelect
		Call AfficheApresSelection(e.Node)
	End Sub
	
	Private Function LireK(ByVal vNode As System.Windows.Forms.TreeNode) As String
		' Returns the level prefix of the node's Name, "K1" or "K2".
		Return Mid(vNode.Name, 1, 2)
	End Function

	Private Function ExtCodeNiv1(ByVal vNode As System.Windows.Forms.TreeNode) As String
		Return Mid(vNode.Name, 3)
	End Function

	Private Function ExtCodeNiv2(ByVal vNode As System.Windows.Forms.TreeNode) As String
		' Skips "K2" and the parent Name: parent "K1A" (3 characters) gives start 6, so "K2K1AB1"
		' yields "B1".
		Return Mid(vNode.Name, Len(vNode.Parent.Name) + 3)
	End Function

	Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click

		'Appuie sur le bouton Ok après Ajout ou Modification

		Dim MagOld As String
		Dim MagNew As Boolean
		Dim i As Short
		Dim CNode As System.Windows.Forms.TreeNode

		MagNew = False

		TxtDElem0.Text = UCase(Trim(TxtDElem0.Text))
		On Error GoTo WRITE_EXCEPTION

		' A purely numeric code gets a leading "*", so "12" is stored as "*12".
		If IsNumeric(TxtDElem0.Text) Then TxtDElem0.Text = "*" & TxtDElem0.Text

		If ActionSurGroupe Then

			If NumActionEnCours = 0 Then
				Call ExecuteSQL("insert into magasins values(" & FcStr(TxtDElem0.Text) & ")")
				If TRVDArbo.GetNodeCount(True) > 0 Then
					NodeEnCours = TRVDArbo.Nodes.Add("K1" & TxtDElem0.Text, TxtDElem0.Text, 1, 1)
				Else
					' The first warehouse rebuilds the tree from the database so the empty-tree
					' state is cleared, then becomes the current node.
					Call CreationRecord()
					NodeEnCours = TRVDArbo.Nodes(0)
				End If
			Else
				' Renaming a warehouse sets MagNew, so its node and the Names of all its children
				' are rebuilt further down.
				Call ExecuteSQL("update magasins set idmag=" & FcStr(TxtDElem0.Text) & " where idmag=" & FcStr(ExtCodeNiv1(NodeEnCours)))

				MagNew = True
				vgBoolCalcEcrPiece = True
			End If
		Else
			If NumActionEnCours = 0 Or NumActionEnCours = 2 Then

				If LireK(NodeEnCours) = "K2" Then
					' A new location goes under the selected warehouse, or under the warehouse of
					' the selected location.
					MagOld = ExtCodeNiv1(NodeEnCours.Parent)
				Else
					MagOld = ExtCodeNiv1(NodeEnCours)
				End If

				Call ExecuteSQL("insert into emplacements values(" & FcStr(MagOld) & "," & FcStr(TxtDElem0.Text) & ")")

				NodeEnCours = TRVDArbo.Nodes.Find("K1" & MagOld, True)(0).Nodes.Add("K2K1" & MagOld & TxtDElem0.Text, TxtDElem0.Text, 2, 2)
			Else

				Call ExecuteSQL("update emplacements set idempl=" & FcStr(TxtDElem0.Text) & " where idempl=" & FcStr(ExtCodeNiv2(NodeEnCours)) & " and idmag=" & FcStr(ExtCodeNiv1(NodeEnCours.Parent)))

				' The Name is rebuilt from the parent so that ExtCodeNiv2 keeps working on it.
				NodeEnCours.Name = "K2" & NodeEnCours.Parent.Name & TxtDElem0.Text
				NodeEnCours.Text = TxtDElem0.Text

				vgBoolCalcEcrPiece = True

			End If
		End If

		If MagNew Then

			Dim l As Short
			' This is the start of the location code within each child's Name, taken from the old
			' warehouse Name before it is overwritten. Old "K1A" gives 6, so with new code "NEW"
			' the child "K2K1AB1" becomes "K2K1NEWB1".
			l = Len(NodeEnCours.Name) + 3

			NodeEnCours.Name = "K1" & TxtDElem0.Text
			NodeEnCours.Text = TxtDElem0.Text

			CNode = NodeEnCours.FirstNode

			' Walks the children through NextNode and stops stepping once the last child is
			' reached.
			For i = 1 To NodeEnCours.GetNodeCount(False)
				CNode.Name = "K2" & NodeEnCours.Name & Mid(CNode.Name, l)
				If i <> NodeEnCours.GetNodeCount(False) Then
					CNode = CNode.NextNode
				End If
			Next
		End If
LABEL_SUITE:
		' Reached after success or after the error message, so the frame and toolbar are restored
		' either way. A failed insert leaves NodeEnCours on the node it held before.
		On Error Resume Next
		
		CmdVA0.Visible = False
		CmdVA1.Visible = False
		TRVDArbo.Enabled = True
		NodeEnCours.EnsureVisible()
		TRVDArbo.SelectedNode = NodeEnCours
		' A renamed node is already selected, so AfterSelect does not run: the labels are shown here.
		Call AfficheApresSelection(NodeEnCours)
		TlbDElem.Items(2).Enabled = True
		TlbDElem.Items(4).Enabled = True
		TlbDElem.Items(6).Enabled = True
		FraDArbo.Enabled = False
		TlbDElem.Enabled = True

		Exit Sub
WRITE_EXCEPTION:
		Obj_Res_Dranotra.Message(26, "") 'Enregistrement refusé
		GoTo LABEL_SUITE
	End Sub

	Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click


		'Appuie sur le bouton ESC après Ajout ou Modification

		If TRVDArbo.GetNodeCount(True) > 0 Then
			' Cancel writes nothing. On a non-empty tree the previous selection and toolbar items
			' come back; otherwise they stay disabled from the empty-tree state.
			NodeEnCours.EnsureVisible()
			Call AfficheApresSelection(NodeEnCours)
			TRVDArbo.SelectedNode = NodeEnCours
			TRVDArbo.Enabled = True
			TlbDElem.Items(2).Enabled = True
			TlbDElem.Items(4).Enabled = True
			TlbDElem.Items(6).Enabled = True
		End If
		CmdVA0.Visible = False
		CmdVA1.Visible = False
		FraDArbo.Enabled = False
		TlbDElem.Enabled = True
		
	End Sub
End Class
