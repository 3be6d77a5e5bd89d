' Shows the database connection settings held in global variables and lets the user change them
' and save them to Dranotra.ini. On load, AfficherValeurs fills the fields from those globals and
' chooses which fields to show from TypeBaseDeDonnees. A toolbar button turns on editing and shows
' the two buttons CmdVA0 and CmdVA1. CmdVA1 reloads the fields from the globals, so typed changes
' are lost. CmdVA0 copies the fields into the globals, rewrites the ini file and shows the values
' again.
Imports VB = Microsoft.VisualBasic
Imports System.IO
Partial Friend Class FrmAdminBDD
	Inherits System.Windows.Forms.Form

    Private Sub FrmAdminBDD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.Text = LireChaine(136)
		Me.Icon = Obj_Res_Dranotra.LireResIcone(1)
		Call Obj_Res_Dranotra.InitBouton(CmdVA0, 2, 0, 0)
		Call Obj_Res_Dranotra.InitBouton(CmdVA1, 3, 0, 0)
		Call Obj_Res_Dranotra.InitToolStrip(TlbDElem, 2, New Short() {0, 2}, New Short() {22, 27}, New Short() {17, 22})
        lblbdd0.Text = LireChaine(141)
        lblbdd1.Text = LireChaine(143)
        lblbdd2.Text = LireChaine(8)
        lblbdd3.Text = LireChaine(9)
        Call AfficherValeurs()
    End Sub
    Private Sub CmdBdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdBdd.Click

        Try
            ComDialogOpen.FileName = ""
            ComDialogOpen.Title = LireChaine(11)
            ComDialogOpen.Filter = "Fichiers Access (*.accdb)|*.accdb|Tous les fichiers (*.*)|*.*"
            ComDialogOpen.FilterIndex = 1
            ' The path is replaced only when the dialog returns OK. Any exception the dialog
            ' raises is caught and ignored.
            If ComDialogOpen.ShowDialog() = DialogResult.OK Then TxtBdd0.Text = ComDialogOpen.FileName
        Catch
        End Try
    End Sub

    Private Sub AfficherValeurs()
        TxtBdd0.Text = vgNomBdD

        ' Types 0, -1 and 4 show only the path field and its browse button. Any other type shows
        ' the server, user and password fields and hides the browse button.
        If TypeBaseDeDonnees = 0 Or TypeBaseDeDonnees = -1 Or TypeBaseDeDonnees = 4 Then

            TxtBdd1.Visible = False
            TxtBdd2.Visible = False
            TxtBdd3.Visible = False
            lblbdd1.Visible = False
            lblbdd2.Visible = False
            lblbdd3.Visible = False

        Else
            ' The path box is given the server box's width so that the fields line up.
            TxtBdd0.Width = TxtBdd1.Width

            TxtBdd1.Text = vgNomServeur
            TxtBdd2.Text = vgUserBdD
            TxtBdd3.Text = vgPasswBdD
            CmdBdd.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Editing stays on, with the toolbar disabled, until CmdVA0 or CmdVA1 turns it off.
    ''' </summary>
    Private Sub _TlbDElem_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _TlbDElem_Button1.Click
        TlbDElem.Enabled = False
        CmdVA0.Visible = True
        CmdVA1.Visible = True
        FraMenu0.Enabled = True
    End Sub

    ''' <summary>
    ''' Reading the globals again throws away whatever was typed while editing.
    ''' </summary>
    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        CmdVA0.Visible = False
        CmdVA1.Visible = False
        AfficherValeurs()
        FraMenu0.Enabled = False
        TlbDElem.Enabled = True
    End Sub


    Private Sub CmdVA0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA0.Click
        FraMenu0.Enabled = False
        ' The typed values become the globals and Dranotra.ini is rewritten, so the next start
        ' uses them.
        vgNomBdD = TxtBdd0.Text
        ' This is the same type test as in AfficherValeurs, so fields that were hidden never
        ' change the globals.
        If Not (TypeBaseDeDonnees = 0 Or TypeBaseDeDonnees = -1 Or TypeBaseDeDonnees = 4) Then
            vgNomServeur = TxtBdd1.Text
            vgUserBdD = TxtBdd2.Text
            vgPasswBdD = TxtBdd3.Text
        End If
        ' The globals must be set before this call, because the ini file is written from them and
        ' not from the text boxes.
        Call MiseAjourFichierIni()
        Call AfficherValeurs()
        CmdVA0.Visible = False
        CmdVA1.Visible = False
        TlbDElem.Enabled = True
    End Sub

    Private Sub MiseAjourFichierIni()
        Dim h, file As Object
        Dim RetLine As String
        RetLine = Chr(13) + Chr(10)
        On Error Resume Next
        h = CreateObject("Scripting.FileSystemObject")
        ' Relative names given to FileSystemObject resolve against the process's current
        ' directory, so this points them at the application folder.
        Directory.SetCurrentDirectory(RepertoireApplication)
        ' Any previous backup is deleted first because FileSystemObject's Move fails if Dranotra.old
        ' already exists. Under On Error Resume Next, each failing step is skipped silently.
        file = h.GetFile("Dranotra.old")
        file.Delete()
        file = h.GetFile("Dranotra.ini")
        file.Move("Dranotra.old")
        ' The second argument 2 converts to True, so an existing Dranotra.ini is overwritten; 0 writes
        ' ASCII rather than Unicode.
        file = h.CreateTextFile("Dranotra.ini", 2, 0)
        file.Write("' Dranotra Melnotra" & RetLine)

        file.Write(RetLine)

        file.Write("[INFO]" & RetLine)

        ' When vgBoolMonoposte is set, TYPEBDD is written as 5 whatever TypeBaseDeDonnees holds.
        If vgBoolMonoposte Then
            file.Write("TYPEBDD = 5" & RetLine)
        Else
            file.Write("TYPEBDD = " & CStr(TypeBaseDeDonnees) & RetLine)
        End If

        ' Each value is written exactly as it stands, on its own "KEY = value" line under [INFO].
        file.Write("NOMBDD = " & vgNomBdD & RetLine)
        file.Write("SERVEURBDD = " & vgNomServeur & RetLine)
        file.Write("USERN = " & vgUserBdD & RetLine)
        file.Write("PASSW = " & vgPasswBdD & RetLine)

        file.Close()

    End Sub

    ''' <summary>
    ''' The form closes without saving, so any changes not yet saved with CmdVA0 are dropped.
    ''' </summary>
    Private Sub _TlbDElem_Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _TlbDElem_Button3.Click
        Me.Close()
    End Sub
End Class
