Imports System
Imports System.Windows.Forms

Public Class Classe_Voc_Dranotra

    ' Fonctions en lecture seule dans le fichier ressources

    ' Donne le texte d'une chaine ressource de la langue active
    Public Function LireResChaine(ByVal i As Short) As String
        Try
            ' Keys are "str" plus the language times 1000 plus the number, e.g. language 1 and
            ' string 276 give "str1276". String numbers must therefore stay below 1000 to remain
            ' in the language's block.
            LireResChaine = My.Resources.ResourceManager.GetString("str" & CStr((iLangue * 1000) + i))
        Catch ex As Exception
            LireResChaine = ""
        End Try
    End Function

    ' Retourne une icône ressource
    Public Function LireResIcone(ByVal i As Short) As System.Drawing.Icon
        On Error Resume Next
        ' Icon keys carry no language offset. On any error the result is Nothing.
        LireResIcone = My.Resources.ResourceManager.GetObject("ico" & CStr(i))
    End Function

    ' Propriétés

    Public Property Langage() As Short
        ' Langue active
        Get
            Langage = iLangue
        End Get
        Set(ByVal Value As Short)
            ' Changes the language for every later text lookup made through iLangue.
            iLangue = Value
        End Set
    End Property

    Public ReadOnly Property RepertoireLu() As String
        ' Dernier répertoire lu par la méthode RetourneRepertoire
        Get
            ' Only updated when RetourneRepertoire ends with OK.
            RepertoireLu = strRepertoire
        End Get
    End Property

    ' Procédures génériques

    ' Permet le paramétrage d'un bouton
    Public Sub InitBouton(ByRef Bouton_Ref As Button, ByVal vIcone As Short, Optional ByVal vCaption As Short = 0, Optional ByVal vInfoBulle As Short = 0)
        'Déclaration des variables
        On Error Resume Next
        ' Errors are skipped statement by statement, so a missing icon still leaves the cursor,
        ' text and tooltip set.
        Dim NBouton As Button
        Dim Objtip As New ToolTip()
        Dim vIcn As System.Drawing.Icon

        NBouton = Bouton_Ref

        ' Le curseur de souris sera un main lorsqu'il pointe le bouton
        vIcn = My.Resources.ResourceManager.GetObject("ico" & CStr(vIcone))
        NBouton.Image = vIcn.ToBitmap
        NBouton.Cursor = Cursors.Hand
        ' Zero or a negative number leaves the text, or the tooltip, untouched.
        If vCaption > 0 Then
            ' Un texte est affecté au bouton
            NBouton.Text = My.Resources.ResourceManager.GetString("str" & CStr((iLangue * 1000) + vCaption))
        End If
        If vInfoBulle > 0 Then
            Call Objtip.SetToolTip(NBouton, My.Resources.ResourceManager.GetString("str" & CStr((iLangue * 1000) + vInfoBulle)))
        End If

    End Sub

    ' Permet le paramétrage d'un toolstrip 
    Public Sub InitToolStrip(ByRef Tlb_Ref As ToolStrip, ByVal NbVal As Short, ByVal TabRangBouton() As Short, ByVal TabIcones() As Short, ByVal TabInfoBulle() As Short)
        '-- Dans le nouveau Toolstrip
        ' Les boutons occupent l'espace verticsal du Toolstrip avec des icones 32
        On Error Resume Next
        'Déclaration des variables
        Dim I As Short
        Dim Tlb_Bouton As ToolStripButton
        Dim IcoV As Drawing.Icon
        ' Initialisation du toolstrip
        Tlb_Ref.AutoSize = True
        Tlb_Ref.GripStyle = ToolStripGripStyle.Hidden
        Tlb_Ref.ImageScalingSize = New Size(32, 32)
        Tlb_Ref.ShowItemToolTips = True
        ' Le curseur de souris sera un main lorsqu'il pointe le bouton
        Tlb_Ref.Cursor = Cursors.Hand

        ' TabRangBouton, TabIcones and TabInfoBulle are read at the same index, so each needs at
        ' least NbVal entries. TabRangBouton holds positions in the toolstrip's Items.
        For I = 0 To NbVal - 1
            ' Initialisation du Toolbutton le rang du bouton d'un toolstrip variant selon les cas
            Tlb_Bouton = Tlb_Ref.Items(TabRangBouton(I))
            ' Dimensionnement automatique pour icone (on peut changer de langue)
            Tlb_Bouton.AutoSize = True
            Tlb_Bouton.ImageScaling = ToolStripItemImageScaling.SizeToFit
            IcoV = My.Resources.ResourceManager.GetObject("ico" & CStr(TabIcones(I)))
            Tlb_Bouton.Image = IcoV.ToBitmap
            Tlb_Bouton.AutoToolTip = False
            ' Une info-bulle est affectée au bouton
            Tlb_Bouton.ToolTipText = My.Resources.ResourceManager.GetString("str" & CStr((iLangue * 1000) + TabInfoBulle(I)))
        Next

    End Sub

    ' Etablissement d'un dialogue avec un message à afficher 
    Public Function Dialogue(ByVal iTitre As Short, ByVal iTexte As Short, Optional ByVal TitreComplementApres As String = "",
                             Optional ByVal TitreComplementAvant As String = "", Optional ByVal MessageComplementApres As String = "",
                             Optional ByVal MessageComplementAvant As String = "") As Boolean
        ' Titre = Titre du dialogue
        ' Texte = Texte à afficher
        ' Caption 1 Caption 2 Les Boutons associés de la boite de dialogue

        On Error Resume Next
        ' The complements go before and after the resource text. The result is ValidDialogue as it
        ' stands once the dialog closes.
        Dim vDialRes As New FrmDialogueRes

        vDialRes.Text = TitreComplementAvant & My.Resources.ResourceManager.GetString("str" & CStr((iLangue * 1000) + iTitre)) & TitreComplementApres
        vDialRes.lblTexte.Text = MessageComplementAvant & My.Resources.ResourceManager.GetString("str" & CStr((iLangue * 1000) + iTexte)) & MessageComplementApres
        vDialRes.ShowDialog()
        Dialogue = ValidDialogue

    End Function

    ' Retournement d'un message
    Public Sub Message(ByVal i As Short, Optional strSuite As String = "")
        ' Un bouton clique un message
        On Error Resume Next
        Dim FRiM As New FrmMessageRes
        ' The title is always string 2 of the active language.
        FRiM.Text = Me.LireResChaine(2)
        FRiM.lblTexte.Text = Me.LireResChaine(i) & strSuite
        FRiM.ShowDialog()

    End Sub

    ' Choix d'un chemin
    Public Function RetourneRepertoire(ByVal strTitre As String, ByVal strChemin As String) As Boolean
        Dim vDialRep As New FolderBrowserDialog

        ' Only an OK choice sets ValidDialogue and strRepertoire. Cancel leaves both as they were,
        ' and any error returns False.
        RetourneRepertoire = False
        Try
            vDialRep.Description = strTitre
            ' An empty path keeps the dialog's default start folder.
            If strChemin <> "" Then vDialRep.SelectedPath = strChemin
            If vDialRep.ShowDialog = DialogResult.OK Then
                ValidDialogue = True
                strRepertoire = vDialRep.SelectedPath
                RetourneRepertoire = True
            End If
        Catch
        End Try

    End Function

End Class
