''' <summary>
''' Manages the rows of the modeles_imp table through a tree that groups them under four fixed
''' category nodes. MajChampsModImp runs whenever a node is selected: it fills the fields and
''' toolbar state from the node's image index, 1 for a category and 2 for a row. The toolbar buttons
''' switch to edit mode by disabling the tree and toolbar and showing CmdVA0 and CmdVA1. CmdVA0
''' validates and writes to the database, CmdVA1 discards the changes, and both return the form to
''' browsing.
''' </summary>
Friend Class FrmModeles
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' 0 makes CmdVA0 insert a new row and 1 makes it update one. It is set by toolbar buttons 1
	''' and 2.
	''' </summary>
	Private CreerModifier As Short
	''' <summary>
	''' Holds the row's name as it was before editing. The update's WHERE clause needs it, and so
	''' does the duplicate check that is skipped when the name is unchanged.
	''' </summary>
	Private idModImpEnCours As String
	Private Sub FrmModeles_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Me.Text = LireChaine(134)
		Me.Icon = Obj_Res_Dranotra.LireResIcone(1)
		
		Obj_Res_Dranotra.InitBouton(CmdVA0, 2, 0, 0)
		Obj_Res_Dranotra.InitBouton(CmdVA1, 3, 0, 0)
        Obj_Res_Dranotra.InitToolStrip(Me.TlbModImp, 4, New Short() {0, 2, 4, 6}, New Short() {30, 22, 23, 27},
            New Short() {75, 17, 18, 22})
		
		LblModImp0.Text = LireChaine(62)
		LblModImp1.Text = LireChaine(81)
		RdbModImp0.Text = LireChaine(80)
		RdbModImp1.Text = LireChaine(19)
		
		' The order fixes the image indices 0, 1 and 2. Category nodes use 1 and row nodes use 2,
		' and every handler branches on those indices.
		ImlModImp.Images.Add(My.Resources.ico221.ToBitmap)
		ImlModImp.Images.Add(My.Resources.ico191.ToBitmap)
		ImlModImp.Images.Add(My.Resources.ico181.ToBitmap)
		
		TrvModImp.ImageList = ImlModImp
		
		RemplirTrvModeles()
		
	End Sub
	
	Private Sub RemplirTrvModeles()
		Dim RsSql As DataSet
		Dim i As Integer
		Dim nudNode As System.Windows.Forms.TreeNode
		
		TrvModImp.Nodes.Clear()
		
		' The keys MNU1 to MNU4 are looked up with Find here and in CmdVA0, and CmdVA0 maps them
		' to type codes, so they must stay in step.
		nudNode = TrvModImp.Nodes.Add("MNU1", LireChaine(69), 1)
		nudNode = TrvModImp.Nodes.Add("MNU2", LireChaine(113), 1)
		nudNode = TrvModImp.Nodes.Add("MNU3", LireChaine(201), 1)
		nudNode = TrvModImp.Nodes.Add("MNU4", LireChaine(32), 1)
		
		OuvrirDataSet("select * from modeles_imp order by modele", RsSql)
		For i = 0 To RsSql.Tables(0).Rows.Count - 1
			' The third column is a signed code whose magnitude picks the category: 4 goes to
			' MNU1, 2 to MNU2, 1 to MNU3 and 3 to MNU4. For example, -2 lands under MNU2. Codes
			' outside 1 to 4 produce no node.
			Select Case Math.Abs(RsSql.Tables(0).Rows(i).Item(2))
				Case 1
					nudNode = TrvModImp.Nodes.Find("MNU3", True)(0).Nodes.Add(RsSql.Tables(0).Rows(i).Item(0), RsSql.Tables(0).Rows(i).Item(0), 2)
				Case 2
					nudNode = TrvModImp.Nodes.Find("MNU2", True)(0).Nodes.Add(RsSql.Tables(0).Rows(i).Item(0), RsSql.Tables(0).Rows(i).Item(0), 2)
				Case 3
					nudNode = TrvModImp.Nodes.Find("MNU4", True)(0).Nodes.Add(RsSql.Tables(0).Rows(i).Item(0), RsSql.Tables(0).Rows(i).Item(0), 2)
				Case 4
					nudNode = TrvModImp.Nodes.Find("MNU1", True)(0).Nodes.Add(RsSql.Tables(0).Rows(i).Item(0), RsSql.Tables(0).Rows(i).Item(0), 2)
			End Select
		Next 
		RsSql.Dispose()
		
	End Sub
	
	
	Private Sub MajChampsModImp()
		Dim RsSql As DataSet
		
		' The node text is the row's key, so it is used as the lookup value.
		If TrvModImp.SelectedNode.ImageIndex = 2 Then
			TlbModImp.Items.Item(0).Enabled = True
			TlbModImp.Items.Item(2).Enabled = True
			TlbModImp.Items.Item(4).Enabled = True
			OuvrirDataSet("select * from modeles_imp where modele=" & FcStr(TrvModImp.SelectedNode.Text), RsSql)
			If RsSql.Tables(0).Rows.Count > 0 Then
				TxtModImp0.Text = RsSql.Tables(0).Rows(0).Item(0)
				TxtModImp1.Text = RsSql.Tables(0).Rows(0).Item(1)
				' A negative code selects the second radio button. CmdVA0 writes the sign from
				' that same button.
				If RsSql.Tables(0).Rows(0).Item(2) < 0 Then
					RdbModImp1.Checked = True
				Else
					RdbModImp0.Checked = True
				End If
			End If
			RsSql.Dispose()
		Else
			TxtModImp0.Text = ""
			TxtModImp1.Text = ""
			RdbModImp0.Checked = True
			' On a category node only item 0 stays enabled, so a row can be created there but
			' nothing can be edited or deleted.
			If TrvModImp.SelectedNode.ImageIndex = 1 Then
				TlbModImp.Items.Item(0).Enabled = True
				TlbModImp.Items.Item(2).Enabled = False
				TlbModImp.Items.Item(4).Enabled = False
			Else
				TlbModImp.Items.Item(0).Enabled = False
				TlbModImp.Items.Item(2).Enabled = False
				TlbModImp.Items.Item(4).Enabled = False
			End If
		End If
		
		
	End Sub
	
	Private Sub TrvModImp_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TrvModImp.AfterSelect
		MajChampsModImp()
	End Sub
	
	Private Sub CmdModImp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdModImp.Click
		Try
			' Only fills the file field. Any dialog error is ignored, so the field is left
			' unchanged.
			ComDialogOpen.FileName = ""
			ComDialogOpen.Title = LireChaine(98)
			ComDialogOpen.Filter = LireChaine(99)
			ComDialogOpen.FilterIndex = 1
			If ComDialogOpen.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
				TxtModImp1.Text = ComDialogOpen.FileName
			End If
		Catch
		End Try
	End Sub
	
	''' <summary>
	''' The selected node stays selected while editing, because CmdVA0 takes the category from it.
	''' </summary>
	Private Sub TlbModImp_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlbUtil_Button1.Click
		TxtModImp0.Text = ""
		TxtModImp1.Text = ""
		RdbModImp0.Checked = True
		TrvModImp.Enabled = False
		TlbModImp.Enabled = False
		FraModImp.Enabled = True
		CmdVA0.Visible = True
		CmdVA1.Visible = True
		CreerModifier = 0
		TxtModImp0.Focus()
		
	End Sub
	
	Private Sub TlbModImp_Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlbUtil_Button2.Click
		' Captured before the user can change the name field.
		idModImpEnCours = TxtModImp0.Text
		TrvModImp.Enabled = False
		TlbModImp.Enabled = False
		FraModImp.Enabled = True
		CmdVA0.Visible = True
		CmdVA1.Visible = True
		CreerModifier = 1
		TxtModImp0.Focus()
	End Sub
	
	Private Sub TlbModImp_Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlbUtil_Button3.Click
        If TrvModImp.SelectedNode.ImageIndex = 2 Then
            If Obj_Res_Dranotra.Dialogue(23, 46, "", "", "", "") Then
                ExecuteSQL("delete from modeles_imp where modele=" & FcStr(TrvModImp.SelectedNode.Text))
                ' The parent is taken before removal so the selection can move to the category
                ' node, which then clears the fields.
                Dim nudNode As System.Windows.Forms.TreeNode = TrvModImp.SelectedNode.Parent
                nudNode.Nodes.Remove(TrvModImp.SelectedNode)
                TrvModImp.SelectedNode = nudNode
                MajChampsModImp()
            End If
        Else
            Beep()
        End If
	End Sub
	
	Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
		CmdVA0.Visible = False
		CmdVA1.Visible = False
		' Reloads the selected node's row, throwing away any unsaved edits.
		MajChampsModImp()
		FraModImp.Enabled = False
		TlbModImp.Enabled = True
		TrvModImp.Enabled = True
	End Sub
	
	Private Sub CmdVA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA0.Click
		Dim vtypmod As Short
		Dim aa As DataSet
		TxtModImp0.Text = Trim(TxtModImp0.Text)
		TxtModImp1.Text = Trim(TxtModImp1.Text)
		
		If TxtModImp0.Text = "" Or TxtModImp1.Text = "" Then
			Obj_Res_Dranotra.Message((26), "")
			Exit Sub
		End If
		
		Dim vtextenoeudsel As String
		' The category comes from the selection: a row node uses its parent and a category uses
		' itself. A row under MNU2 with the second radio button checked gives -2.
		If TrvModImp.SelectedNode.ImageIndex = 2 Then
			vtextenoeudsel = TrvModImp.SelectedNode.Parent.Name
		Else
			vtextenoeudsel = TrvModImp.SelectedNode.Name
		End If
		
		Select Case vtextenoeudsel
			Case "MNU1" : vtypmod = 4
			Case "MNU2" : vtypmod = 2
			Case "MNU3" : vtypmod = 1
			Case "MNU4" : vtypmod = 3
		End Select
		If RdbModImp1.Checked = True Then
			vtypmod = -1 * vtypmod
		End If
		
		' Inserting refuses a name that already exists. The node is added only after the insert
		' succeeds.
		If CreerModifier = 0 Then
			OuvrirDataSet("select modele from modeles_imp where modele=" & FcStr(TxtModImp0.Text), aa)
			If aa.Tables(0).Rows.Count > 0 Then
                Obj_Res_Dranotra.Message((294), "")
                aa.Dispose()
				Exit Sub
			End If
			aa.Dispose()
			Try
				ExecuteSQL("insert into modeles_imp values(" & FcStr(TxtModImp0.Text) & "," & FcStr(TxtModImp1.Text) & "," & vtypmod & ")")
            Catch ex As Exception
                Obj_Res_Dranotra.Message(375, ex.Message)
                Exit Sub
            End Try
			Dim nudNode As System.Windows.Forms.TreeNode = TrvModImp.Nodes.Find(vtextenoeudsel, True)(0).Nodes.Add(TxtModImp0.Text, TxtModImp0.Text, 2)
		Else
			' The check is skipped when the name is unchanged, so saving does not collide with the
			' row's own record.
			If TxtModImp0.Text <> idModImpEnCours Then
				OuvrirDataSet("select modele from modeles_imp where modele=" & FcStr(TxtModImp0.Text), aa)
				If aa.Tables(0).Rows.Count > 0 Then
					Obj_Res_Dranotra.Message((294), "")
					aa.Dispose()
					Exit Sub
				End If
				aa.Dispose()
			End If
			
			ExecuteSQL("update modeles_imp set modele=" & FcStr(TxtModImp0.Text) & ",fichier=" & FcStr(TxtModImp1.Text) & ",num_mod=" & vtypmod & " where modele=" & FcStr(idModImpEnCours))
			' The node is renamed in place. Its category is taken from its current parent, so it
			' never has to move.
			TrvModImp.SelectedNode.Name = TxtModImp0.Text
            TrvModImp.SelectedNode.Text = TxtModImp0.Text
		End If
		
		' Refreshes the fields from the database after the write.
		MajChampsModImp()
		CmdVA0.Visible = False
		CmdVA1.Visible = False
		FraModImp.Enabled = False
		TlbModImp.Enabled = True
		TrvModImp.Enabled = True
	End Sub
	
	
	Private Sub TlbModImp_Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlbUtil_Button4.Click
        Me.Close()
	End Sub
End Class
