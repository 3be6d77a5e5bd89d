''' <summary>
''' Shows a preview of one barcode label model: the load handler reads the model's row from mod_cb
''' by strIdModele, passes its sizes, codification and display flags to CtlCB, asks it to draw, then
''' sizes the form around it. strIdModele must be set before the form loads, since both the title
''' and the query use it.
''' </summary>
Friend Class FrmModeleCBAperCodeBarres
	Inherits System.Windows.Forms.Form
	Public strIdModele As String
	
	Private Sub FrmCBAperCodeBarres_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim objDataset As DataSet
		Dim StrSql As String
		
		Me.Text = Me.strIdModele
		
		CtlCB.ChaineACodifier = "Dranotra"
		
		' The id goes through FcStr before joining the query. Every setting below comes from the
		' first row of the first table, by column position: 7 is label width, 8 is label height,
		' 13 is bar height and 2 is the codification.
		StrSql = "select * from mod_cb where id_modcb=" & FcStr(Me.strIdModele)
		Call OuvrirDataSet(StrSql, objDataset)
		
		CtlCB.LargeurEtiquette = objDataset.Tables(0).Rows(0).Item(7)
		CtlCB.HauteurEtiquette = objDataset.Tables(0).Rows(0).Item(8)
		CtlCB.HauteurBarre = objDataset.Tables(0).Rows(0).Item(13)
		CtlCB.Identifiant = LireChaine(28)
		CtlCB.Adresse = LireChaine(91)
		CtlCB.Designation = LireChaine(29)
		CtlCB.IdentLieu = LireChaine(35)
		CtlCB.Codification = objDataset.Tables(0).Rows(0).Item(2)
		' For each flag in columns 14 to 19, the zero branch stores 0 and the other branch stores
		' the column's value, so the control receives the stored value either way.
		If objDataset.Tables(0).Rows(0).Item(14) = 0 Then
			CtlCB.VoirBarres = 0
		Else
			CtlCB.VoirBarres = objDataset.Tables(0).Rows(0).Item(14)
		End If
		If objDataset.Tables(0).Rows(0).Item(15) = 0 Then
			CtlCB.VoirTxtCodifie = 0
		Else
			CtlCB.VoirTxtCodifie = objDataset.Tables(0).Rows(0).Item(15)
		End If
		If objDataset.Tables(0).Rows(0).Item(16) = 0 Then
			CtlCB.VoirIdentifiant = 0
		Else
			CtlCB.VoirIdentifiant = objDataset.Tables(0).Rows(0).Item(16)
		End If
		If objDataset.Tables(0).Rows(0).Item(17) = 0 Then
			CtlCB.VoirDesignation = 0
		Else
			CtlCB.VoirDesignation = objDataset.Tables(0).Rows(0).Item(17)
		End If
		If objDataset.Tables(0).Rows(0).Item(18) = 0 Then
			CtlCB.VoirIdLieu = 0
		Else
			CtlCB.VoirIdLieu = objDataset.Tables(0).Rows(0).Item(18)
		End If
		If objDataset.Tables(0).Rows(0).Item(19) = 0 Then
			CtlCB.VoirAdresse = 0
		Else
			CtlCB.VoirAdresse = objDataset.Tables(0).Rows(0).Item(19)
		End If
		objDataset.Dispose()
		
		' Drawing comes after all properties are set. The form is then sized from the drawn
		' control, adding 26 in height and 2 in width.
		CtlCB.Dessiner()
		
		Me.Height = CtlCB.Height + 26
		Me.Width = CtlCB.Width + 2
	End Sub
End Class
