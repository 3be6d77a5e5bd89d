''' <summary>
''' Shows a preview of a barcode label model. The caller sets strModele (a mod_cb id) and
''' iNatureDesCB before the form loads. Load reads that model row, configures ctlCB, draws it, and
''' sizes the form to fit. Nature 0 takes its visibility settings from the model row, while any
''' other value uses fixed client settings.
''' </summary>
Friend Class FrmCBAperCodeBarres
    Inherits System.Windows.Forms.Form
    Public iNatureDesCB As Integer
    Public strModele As String

    Private Sub FrmCBAperCodeBarres_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Icon = Obj_Res_Dranotra.LireResIcone(1)
        Dim dS As DataSet
        ' If no row matches, nothing is configured, and the form keeps its designer caption and
        ' size.
        OuvrirDataSet("select * from mod_cb where id_modcb = " & FcStr(strModele), dS)
        If dS.Tables(0).Rows.Count > 0 Then
            Me.Text = LireChaine(355) 'Visu de l'aperçu de la config du code barres
            'Objet ctlCB = Codebarres:
            Me.ctlCB.Codification = dS.Tables(0).Rows(0).Item(2)
            ' The same literal is encoded for every model, so the preview shows the layout rather
            ' than real data.
            Me.ctlCB.ChaineACodifier = "Dranotra"
            ' Columns are read by position, so changing the column order of mod_cb changes which
            ' values feed the control.
            Me.ctlCB.LargeurEtiquette = dS.Tables(0).Rows(0).Item(7)
            Me.ctlCB.HauteurEtiquette = dS.Tables(0).Rows(0).Item(8)
            Me.ctlCB.HauteurBarre = dS.Tables(0).Rows(0).Item(13)
            Me.ctlCB.Designation = LireChaine(29)
            If Me.iNatureDesCB = 0 Then
                Me.ctlCB.Identifiant = LireChaine(28) 'Code
                Me.ctlCB.Adresse = LireChaine(100) 'Adresse
                Me.ctlCB.IdentLieu = LireChaine(35) 'Lieu
                Me.ctlCB.VoirBarres = dS.Tables(0).Rows(0).Item(14)
                Me.ctlCB.VoirTxtCodifie = dS.Tables(0).Rows(0).Item(15)
                Me.ctlCB.VoirIdentifiant = dS.Tables(0).Rows(0).Item(16)
                Me.ctlCB.VoirDesignation = dS.Tables(0).Rows(0).Item(17)
                Me.ctlCB.VoirIdLieu = dS.Tables(0).Rows(0).Item(18)
                Me.ctlCB.VoirAdresse = dS.Tables(0).Rows(0).Item(19)
            Else 'Cas des clients
                ' Personnalisation cb client ....
                Me.ctlCB.Identifiant = LireChaine(28)
                Me.ctlCB.VoirBarres = 2
                Me.ctlCB.VoirTxtCodifie = 0
                Me.ctlCB.VoirIdentifiant = 1
                Me.ctlCB.VoirDesignation = 3
                Me.ctlCB.VoirIdLieu = 0
                Me.ctlCB.VoirAdresse = 0
            End If
            Me.ctlCB.Dessiner()
            ' Dessiner runs first so the control's size is final before the form is fitted to it,
            ' with fixed margins of 26 and 2.
            Me.Height = Me.ctlCB.Height + 26
            Me.Width = Me.ctlCB.Width + 2
        End If
        dS.Dispose()
    End Sub
End Class
