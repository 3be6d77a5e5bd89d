' Settings window: loading fills a four-entry list with captions read through LireChaine and icons
' read through Obj_Res_Dranotra, and double-clicking an entry opens the matching editor as a modal
' dialog, disposing it once it closes.
Option Strict Off
Option Explicit On

Friend Class FrmParametres
	Inherits System.Windows.Forms.Form
	
    Private Sub FrmParametres_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Text = LireChaine(48)
        Obj_Res_Dranotra.InitToolStrip(TlbParam, 1, New Short() {0}, New Short() {27}, New Short() {22})
        ' Images are added in this order so that the image index given to each list item below, 0
        ' to 3, picks the intended icon.
        ImlLstv.Images.Add("0", Obj_Res_Dranotra.LireResIcone(10))
        ImlLstv.Images.Add("1", Obj_Res_Dranotra.LireResIcone(32))
        ImlLstv.Images.Add("2", Obj_Res_Dranotra.LireResIcone(14))
        ImlLstv.Images.Add("3", Obj_Res_Dranotra.LireResIcone(4))
        ' The item names P0 to P3 are the keys the double-click handler switches on, so renaming
        ' one here leaves its entry doing nothing.
        LstvParam.Items.Insert(0, "P0", LireChaine(315), 0)
        LstvParam.Items.Insert(1, "P1", LireChaine(123), 1)
        LstvParam.Items.Insert(2, "P2", LireChaine(316), 2)
        LstvParam.Items.Insert(3, "P3", LireChaine(393), 3)
    End Sub
	
    Private Sub LstvParam_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LstvParam.DoubleClick
        Select Case LstvParam.FocusedItem.Name
            Case "P0"
                ' The value is set before the form is constructed, so it is already in place when
                ' FrmDElem is created and shown.
                NumDElem = 2
                Dim f As New FrmDElem
                f.ShowDialog()
                f.Dispose()
            Case "P1"
                SelectGroupe = True
                Dim f As New FrmDArboElem
                f.ShowDialog()
                f.Dispose()
            Case "P2"
                Dim f As New FrmProprietaires
                f.ShowDialog()
                f.Dispose()
            Case "P3"
                Dim f As New FrmLieux
                f.ShowDialog()
                f.Dispose()
        End Select
    End Sub
	
    Private Sub TlbParam_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _TlbParam_Button1.Click
        Dim Button As System.Windows.Forms.ToolStripItem = CType(eventSender, System.Windows.Forms.ToolStripItem)
        ' Handles only the first toolbar button, which just closes this window.
        Me.Close()
    End Sub
End Class
