Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports Avetech_ObjImpression64

''' <summary>
''' Shared state and helpers for the whole application. It holds the database connection and
''' transaction, the display and SQL format settings, and the label geometry. It also provides the
''' routines that format values for screens, turn values into SQL literals, run queries, and fill
''' combo boxes, drop lists, grids and list views from DataSets.
''' </summary>
Module Declarations

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '+++++++++++++++++++++++   Gestion des langues +++++++++++++++++++++
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public iLangue As Short = 0 '0 = FR,1 = UK
    ''' <summary>
    ''' Resource object behind LireChaine and every Message and Dialogue call, so any numbered text
    ''' or prompt in this module depends on it being ready.
    ''' </summary>
    Public Obj_Res_Dranotra As New Classe_Voc_Dranotra


    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '++++++++++++++++++++++++++   Objet Dates   +++++++++++++++++++++++++
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public Obj_Dates_Dranotra As New Classe_Dates_Dranotra


    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '++++++++++++++++++++++++++++   Appli +++++++++++++++++++++++++++++++
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public CaptionFenetre As String

    Public ValidLecture As Boolean
    Public strRepertoire As String
    Public ValidDialogue As Boolean

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '++++++++++++++++++++++++++  Registre Formats  ++++++++++++++++++++++
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public shValidCle As Short

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '++++++++++++++++++++++++++  Server Properties  +++++++++++++++++++++
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public FormatDesDates As String
    Public FormatDesHeures As String
    Public MdPStr1 As String
    Public MdPStr2 As String
    Public MdPStr3 As String
    Public MdPStr4 As String
    '-> New Base d'exploitation 26 11 2007
    Public TypeBaseDeDonnees As Short
    Public vgstrConnexionBdd As String
    ''' <summary>
    ''' Single connection shared by OuvrirDataSet, ExecuteSQL and the transaction routines. It must
    ''' be assigned before any of them runs, because VerifierConnexionBDD reads its State straight
    ''' away.
    ''' </summary>
    Public vgConnexion As OleDbConnection
    ''' <summary>
    ''' Set by OuvertureTransaction and attached to each command only while vgBoolTransationEnCours
    ''' is True.
    ''' </summary>
    Public vgTransaction As OleDbTransaction
    Public vgNomBdD As String
    Public vgNomServeur As String
    Public vgUserBdD As String
    Public vgPasswBdD As String
    ''' <summary>
    ''' When True, OuvrirDataSet, ExecuteSQL and FermetureTransaction leave the connection open
    ''' after their work instead of closing it each time.
    ''' </summary>
    Public vgBoolMonoposte As Boolean = False
    ''' <summary>
    ''' Declared As Object but holds a Boolean, so tests such as = True and Not on it are resolved
    ''' at run time against the stored value.
    ''' </summary>
    Public vgBoolTransationEnCours As Object = False

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '++++++++++++++++++++++++  Documents a imprimer  ++++++++++++++++++++++++
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public RepertoireApplication As String

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '++++++++++++++++++++++++  Utilisateur connecté +++++++++++++++++++++
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public vgId_Util As String
    Public vgNomUtil As String
    Public vgPrenomUtil As String

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '++++++++++++++++++++++++++   Options Utilisateur +++++++++++++++++++
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public vgMethEnvoiMail As Short '0 = Messagerie, 1 = APP
    Public vgTypeChoixG As Short 'Gestion Type de choix Idle/Elements
    Public DroitsUtilisateur As String 'Gestion des permissions de l'utilisateur
    Public vgEmailUtil As String

    'Séparateurs et formats numériques
    Public vgStrSepDate As String
    ''' <summary>
    ''' vgStrSepDate and vgStrSepHeure are the separators that the date-entry helpers insert as the
    ''' user types, and the time separator also builds the HH-mm format of AfficheDate type 3.
    ''' </summary>
    Public vgStrSepHeure As String
    ''' <summary>
    ''' Decimal separator that TesterNumerique_TxtBox puts in place of a typed comma or point.
    ''' </summary>
    Public vgStrSepDecimal As String
    ''' <summary>
    ''' Number of decimals used by AfficheNum type 7 and by the DBNull overload's default branch.
    ''' </summary>
    Public vgNbDeci As Short
    Public vgGestCB As Short

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '++++++++++++++++++++++++++++++  Fonctions +++++++++++++++++++++++++++
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '=> Objet + fonction d'impression
    Public Imprimante As PrintDocument = New PrintDocument()
    ''' <summary>
    ''' Printing object whose StructMessagerie settings are filled by PrepareExportImpressionPret.
    ''' </summary>
    Public ObjImpression As classe_ObjImpression = New classe_ObjImpression()

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '++++++++++++++++++++++++++  Propriétés des Etiquettes  ++++++++++++++
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Gestion des Etiquettes
    Public LargeurPapier As Single
    ''' <summary>
    ''' Paper size and label layout, all written by PreparePapier from the printer defaults and the
    ''' first row of a label-format DataSet.
    ''' </summary>
    Public HauteurPapier As Single
    Public MargeHauteChoisie As Single
    Public MargeGaucheChoisie As Single
    Public NbColEtiq As Short
    Public NbLignEtiq As Short
    Public EspaceInterColonnes As Single
    Public EspaceInterLignes As Single
    Public HauteurEtiquette As Single
    Public LargeurEtiquette As Single

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '++++++++++++++++++++++++++++++++  Gestion Prets +++++++++++++++++++++
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public vgNumPret As String '=> Numéro de prêt en cours

    Public vgActionPret As Short '0 = création annulée, 1 = Sauvegarde et continue,
    '                             2 = Sauvegarde et quitte
    Public FD_Ecr As String
    ''' <summary>
    ''' FD_Ecr, FDH_Ecr and FDHBDD_Ecr are the .NET format strings used by AfficheDate types 0, 1
    ''' and 2; they must be set before any date is displayed.
    ''' </summary>
    Public FDH_Ecr As String
    Public FDHBDD_Ecr As String
    Public ValObligPositive As Boolean

    Public vgNLPret As Short '1,2 ou 3 suivant l'onglet 1,2 ou 3 selectionné
    Public vgActionLignePret As Short '0 = Pas de sauvegarde, 1 = Sauvegarde, 2 = annulation
    Public vgNumPretChoisi As String

    'Gestion des prêts prestataires
    'Var de Retour Listbox
    Public RetourValide As Boolean
    'Variables de Selection de Groupe
    Public SelectGroupe As Boolean
    'Variable de Selection de Resultat
    Public NumDElem As Short
    'Gestion des piéces inutilisables
    Public vgInutilisableOK As Boolean

    'Gestion des Menus par type de zone
    Public vgMenuPiece As ContextMenuStrip 'Gestion du Menu de Ajouter
    Public vgMenuEquipement As ContextMenuStrip
    Public vgMenuPretComplet As ContextMenuStrip
    Public vgMenuPrGrid As ContextMenuStrip
    Public vgMenuPret As ContextMenuStrip

    'Boolean de calcul d'écriture
    Public vgBoolCalcEcrPiece As Boolean

    'Gestion Selection Pieces - Equipements
    Public vgIdElem As String 'Variable de recuperation de la piece ou de l'équipement pour l'ajout
    Public vgLibElem As String
    Public SelGrEquip As Short
    Public TypeSelEquip As Short

    'Var purge de prets
    Public vgIdMagasin As String
    Public vgIdAdresse As String
    Public vgIdPiece As String
    ''' <summary>
    ''' vgDateDepMvt and vgDateRetMvt are the start and end of the period that DispoSurPeriode
    ''' checks against existing loan lines.
    ''' </summary>
    Public vgDateDepMvt As Date
    Public vgDateRetMvt As Date

    'gestion du RC Info
    Public vgDesignPiece As String
    Public vgIdPiece_Info, vgIdElem_Info, vgPret_Info As String

    '=> Gestion de grille de recherche
    Public vgC1FGPrGrid As C1.Win.C1FlexGrid.C1FlexGrid
    Public vgTitrePrGrid As String

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '++++++++++++++++++++++++++++  Config Lieux ++++++++++++++++++++++++++
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public vgParamMagAdr As Short 'Gestion des paramètres Magasin / Adresse

    ''' <summary>
    ''' Mono's shell execute never hands a file or a link on (its fall-back to xdg-open gives up), so
    ''' callers start xdg-open with this single argument: the target quoted for its command line.
    ''' </summary>
    Public Function ArgumentXdgOpen(ByVal strCible As String) As String
        ' Backslashes are doubled before quotes are escaped; in the other order the backslash
        ' added in front of each quote would itself be doubled. Example: a"b\c becomes "a\"b\\c"
        ' with the outer quotes added.
        Return """" & strCible.Replace("\", "\\").Replace("""", "\""") & """"
    End Function

    '#################################################################################
    Public Function PreparePapier(ByRef objDataSet As DataSet) As Boolean

        Dim DA, DH As Single

        ' An empty format table gives False without any message; only a size that is too small
        ' shows one.
        If objDataSet.Tables(0).Rows.Count > 0 Then
            ' In landscape the printer's paper width and height are swapped, so LargeurPapier is
            ' always the horizontal extent of the page as printed.
            If Imprimante.PrinterSettings.DefaultPageSettings.Landscape = True Then
                LargeurPapier = Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.Height
                HauteurPapier = Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.Width
                DH = Imprimante.PrinterSettings.DefaultPageSettings.HardMarginY
                DA = Imprimante.PrinterSettings.DefaultPageSettings.HardMarginX
            Else
                HauteurPapier = Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.Height
                LargeurPapier = Imprimante.PrinterSettings.DefaultPageSettings.PaperSize.Width
                DA = Imprimante.PrinterSettings.DefaultPageSettings.HardMarginY
                DH = Imprimante.PrinterSettings.DefaultPageSettings.HardMarginX
            End If
            ' Row 0 supplies the layout: columns 9 and 10 are the margins, 5 and 6 the line and
            ' column counts, 7 and 8 the label size, 11 and 12 the gaps. Every length is
            ' multiplied by the same factor so that it can be compared with the paper size, while
            ' the counts are used unscaled.
            MargeHauteChoisie = objDataSet.Tables(0).Rows(0).Item(9) * 3.937008F
            MargeGaucheChoisie = objDataSet.Tables(0).Rows(0).Item(10) * 3.937008F
            NbColEtiq = objDataSet.Tables(0).Rows(0).Item(6)
            NbLignEtiq = objDataSet.Tables(0).Rows(0).Item(5)

            EspaceInterColonnes = objDataSet.Tables(0).Rows(0).Item(11) * 3.937008F
            EspaceInterLignes = objDataSet.Tables(0).Rows(0).Item(12) * 3.937008F

            HauteurEtiquette = objDataSet.Tables(0).Rows(0).Item(8) * 3.937008F
            LargeurEtiquette = objDataSet.Tables(0).Rows(0).Item(7) * 3.937008F

            ' The needed width is the left margin, plus every label, plus one gap fewer than there
            ' are columns. Example: margin 20, 3 columns of 200 and gaps of 10 give 20 + 600 + 20
            ' = 640, which fits paper 827 wide. Only the left margin is added.
            If LargeurPapier < MargeGaucheChoisie + ((NbColEtiq * LargeurEtiquette) + ((NbColEtiq - 1) * EspaceInterColonnes)) Then
                Obj_Res_Dranotra.Message(357)
                Return False
            Else
                ' Height is checked only after the width passes, so the user sees at most one of
                ' the two messages.
                If HauteurPapier < MargeHauteChoisie + ((NbLignEtiq * HauteurEtiquette) + (((NbLignEtiq - 1) * EspaceInterLignes))) Then
                    Obj_Res_Dranotra.Message(356)
                    Return False
                Else
                    Return True
                End If
            End If
        Else
            Return False
        End If

    End Function

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Fonction permettant de mettre en forme les chaines lues dans les DataSets
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Function AfficheStr(ByVal varChamp As String) As String
        ' Callers pass DataRow items typed Object, so the overload is picked at run time from the
        ' value's real type; a text cell comes here unchanged and a DBNull cell goes to the
        ' overload below.
        Return varChamp
    End Function

    Function AfficheStr(ByVal varChamp As DBNull) As String
        ' A null cell displays as an empty string.
        Return ""
    End Function


    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Fonction permettant de mettre en forme les Dates affichées ou saisies
    'Ici,iType = 0 : Format date (C.A.Q)
    '          = 1 : Format date et heure
    '          = 2 : Format date pour les requêtes
    '          = 3 : Format heure (HH:MM)
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

    Function AfficheDate(ByVal iType As Integer, ByVal varChamp As Date) As String
        ' Types 0 to 2 use the configured format strings; any other value, not only 3, gives hours
        ' and minutes joined by vgStrSepHeure.
        Select Case iType
            Case 0
                Return varChamp.ToString(FD_Ecr)
            Case 1
                Return varChamp.ToString(FDH_Ecr)
            Case 2
                Return varChamp.ToString(FDHBDD_Ecr)
            Case Else
                Return varChamp.ToString("HH" & vgStrSepHeure & "mm")
        End Select
    End Function

    ''' <summary>
    ''' Chosen at run time when a DataRow cell is DBNull, so a null date shows as an empty string
    ''' whatever iType is.
    ''' </summary>
    Function AfficheDate(ByVal iType As Integer, ByVal varChamp As DBNull) As String
        Return ""
    End Function

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Fonction permettant de mettre en forme les Nombres 
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Function AfficheNum(ByVal iType As Integer, ByVal varChamp As String) As String
        ' Type 4 returns the text untouched, type 7 uses vgNbDeci decimals, and every other type
        ' uses two. The text is parsed with CDbl in the current culture, so a value it cannot read
        ' throws.
        Dim Mdecimale As String
        If iType = 4 Then
            Return varChamp
        Else
            If iType = 7 Then
                Mdecimale = "{0:N" & CStr(vgNbDeci) & "}"
                ' The N format adds group separators. With vgNbDeci = 3, 1234.5 shows as 1,234.500
                ' in a culture using comma grouping and point decimals.
                Return String.Format(Mdecimale, CDbl(varChamp))
            Else
                Return String.Format("{0:N2}", CDbl(varChamp))
            End If
        End If
    End Function

    ''' <summary>
    ''' Same rules as the String overload, but with no parsing step; type 4 gives CStr of the
    ''' Single.
    ''' </summary>
    Function AfficheNum(ByVal iType As Integer, ByVal varChamp As Single) As String
        Dim Mdecimale As String
        If iType = 4 Then
            Return CStr(varChamp)
        Else
            If iType = 7 Then
                Mdecimale = "{0:N" & CStr(vgNbDeci) & "}"
                Return String.Format(Mdecimale, varChamp)
            Else
                Return String.Format("{0:N2}", varChamp)
            End If
        End If
    End Function

    ''' <summary>
    ''' Same rules for Double values; this is the overload picked when a numeric DataRow cell holds
    ''' a Double.
    ''' </summary>
    Function AfficheNum(ByVal iType As Integer, ByVal varChamp As Double) As String
        Dim Mdecimale As String
        If iType = 4 Then
            Return CStr(varChamp)
        Else
            If iType = 7 Then
                Mdecimale = "{0:N" & CStr(vgNbDeci) & "}"
                Return String.Format(Mdecimale, varChamp)
            Else
                Return String.Format("{0:N2}", varChamp)
            End If
        End If
    End Function


    ''' <summary>
    ''' An Integer cell lands here at run time and is returned as plain digits whatever iType is, so
    ''' integer columns get neither decimals nor group separators.
    ''' </summary>
    Function AfficheNum(ByVal iType As Integer, ByVal varChamp As Integer) As String
        Return varChamp
    End Function

    ''' <summary>
    ''' Null numbers by type: 4 gives "0", 6 gives an empty string, 5 gives zero with two decimals,
    ''' and any other type gives zero with vgNbDeci decimals.
    ''' </summary>
    Function AfficheNum(ByVal iType As Integer, ByVal varChamp As DBNull) As String
        Dim Mdecimale As String
        If iType = 4 Then
            Return "0"
        Else
            If iType = 6 Then
                Return ""
            Else
                If iType = 5 Then
                    Return String.Format("{0:N2}", 0)
                Else
                    Mdecimale = "{0:N" & CStr(vgNbDeci) & "}"
                    Return String.Format(Mdecimale, 0)
                End If
            End If
        End If
    End Function


    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Modification suivant format Ch.Date passé en Entrée
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Sub ChangeChampDate(ByRef ChampTxtDate As TextBox)
        ' Meant to run after each keystroke. If the last character is not a digit and the text is
        ' not at the length just after a separator, that character is removed. If it was the
        ' separator itself, the day or month before it is first padded with a zero.
        If IsNumeric(Right(ChampTxtDate.Text, 1)) = False And Len(ChampTxtDate.Text) <> 3 And Len(ChampTxtDate.Text) <> 6 Then
            If Right(ChampTxtDate.Text, 1) = vgStrSepDate Then
                ' Example: "5/" becomes "05/", the removal below makes it "05", and the
                ' auto-separator step puts back "05/".
                If Len(ChampTxtDate.Text) = 2 Then ChampTxtDate.Text = "0" & ChampTxtDate.Text
                ' Example: "05/3/" becomes "05/03/", then "05/03", then "05/03/" again. A letter
                ' such as "05/1x" is simply removed, leaving "05/1".
                If Len(ChampTxtDate.Text) = 5 Then ChampTxtDate.Text = CStr(Left(ChampTxtDate.Text, Len(ChampTxtDate.Text) - 2)) & "0" & Right(ChampTxtDate.Text, 2)
            End If
            ' The length guard keeps Left from being asked for a negative length when the box is
            ' empty.
            If Len(ChampTxtDate.Text) > 0 Then ChampTxtDate.Text = CStr(Left(ChampTxtDate.Text, Len(ChampTxtDate.Text) - 1))
            ChampTxtDate.SelectionStart = Len(ChampTxtDate.Text)
        End If
        ' The separator is appended only when the caret is at the end after the day (2 chars) or
        ' the month (5 chars), so typing the digits 0512 builds "05/12/".
        If ((Len(ChampTxtDate.Text) = 2) And (ChampTxtDate.SelectionStart = 2)) Or ((Len(ChampTxtDate.Text) = 5) And (ChampTxtDate.SelectionStart = 5)) Then
            ChampTxtDate.Text = ChampTxtDate.Text & vgStrSepDate
            ChampTxtDate.SelectionStart = Len(ChampTxtDate.Text)
        End If
    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Modification suivant format Ch.Date passé en Entrée
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Sub ChangeChampDH(ByRef ChampTxtDate As TextBox)
        ' Below 8 characters only the date part is treated, with the same zero padding as
        ' ChangeChampDate; the time-part checks start beyond 11 characters.
        If Len(ChampTxtDate.Text) < 8 Then
            If IsNumeric(Right(ChampTxtDate.Text, 1)) = False And Len(ChampTxtDate.Text) <> 3 And Len(ChampTxtDate.Text) <> 6 Then
                If Right(ChampTxtDate.Text, 1) = vgStrSepDate Then
                    If Len(ChampTxtDate.Text) = 2 Then ChampTxtDate.Text = "0" & ChampTxtDate.Text
                    If Len(ChampTxtDate.Text) = 5 Then ChampTxtDate.Text = CStr(Left(ChampTxtDate.Text, Len(ChampTxtDate.Text) - 2)) & "0" & Right(ChampTxtDate.Text, 2)
                End If
                ChampTxtDate.SelectionStart = Len(ChampTxtDate.Text)
            End If
        Else
            If Len(ChampTxtDate.Text) > 11 Then
                If IsNumeric(Right(ChampTxtDate.Text, 1)) = False And Len(ChampTxtDate.Text) <> 14 And Len(ChampTxtDate.Text) <> 16 Then
                    If Right(ChampTxtDate.Text, 1) = vgStrSepHeure Then
                        If Len(ChampTxtDate.Text) = 13 Then ChampTxtDate.Text = "0" & ChampTxtDate.Text
                        If Len(ChampTxtDate.Text) = 16 Then ChampTxtDate.Text = CStr(Left(ChampTxtDate.Text, Len(ChampTxtDate.Text) - 2)) & "0" & Right(ChampTxtDate.Text, 2)
                    End If
                    ChampTxtDate.SelectionStart = Len(ChampTxtDate.Text)
                End If
            End If
        End If

        'Sur JJ
        If ((Len(ChampTxtDate.Text) = 2) And (ChampTxtDate.SelectionStart = 2)) Or ((Len(ChampTxtDate.Text) = 5) And (ChampTxtDate.SelectionStart = 5)) Then
            ' Appends the date separator after the day and after the month, as in ChangeChampDate.
            ChampTxtDate.Text = ChampTxtDate.Text & vgStrSepDate
            ChampTxtDate.SelectionStart = Len(ChampTxtDate.Text)
        End If
        'Sur le H
        If ((Len(ChampTxtDate.Text) = 10) And (ChampTxtDate.SelectionStart = 10)) Then
            ' At 10 characters the date is complete, so a space is added before the time.
            ChampTxtDate.Text = ChampTxtDate.Text & " "
            ChampTxtDate.SelectionStart = Len(ChampTxtDate.Text)
        End If
        If ((Len(ChampTxtDate.Text) = 13) And (ChampTxtDate.SelectionStart = 13)) Then
            ' At 13 characters the two hour digits are in and the time separator follows.
            ChampTxtDate.Text = ChampTxtDate.Text & vgStrSepHeure
            ChampTxtDate.SelectionStart = Len(ChampTxtDate.Text)
        End If
        If ((Len(ChampTxtDate.Text) = 16) And (ChampTxtDate.SelectionStart = 16)) Then
            ' After the minutes, the separator and "00" seconds are added at once, giving the full
            ' 19-character form dd/MM/yyyy HH:mm:ss when the separators are / and :.
            ChampTxtDate.Text = ChampTxtDate.Text & vgStrSepHeure & "00"
            ChampTxtDate.SelectionStart = Len(ChampTxtDate.Text)
        End If
    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Lecture date dans Ch.Date passé en Entrée
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Sub DoubleClicChampDate(ByRef ChampTxtDate As TextBox)
        'Si c'est pas une date : on balance la date du jour
        If Not (IsDate(ChampTxtDate.Text)) Then ChampTxtDate.Text = AfficheDate(0, Today)

        'Récuperation de la date via l'objet date
        Obj_Dates_Dranotra.Caption = LireChaine(54)
        ' Text that is not a date is replaced by today first, so the picker always starts from a
        ' readable value. The box is overwritten again only when LireDate returns True.
        If Obj_Dates_Dranotra.LireDate(1, ChampTxtDate.Text) Then ChampTxtDate.Text = AfficheDate(0, Obj_Dates_Dranotra.Date1)
    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Lecture date dans Ch.Date passé en Entrée
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Sub DoubleClicChampDH(ByRef ChampTxtDate As TextBox)
        'Si c'est pas une date : on balance la date du jour
        If Not (IsDate(ChampTxtDate.Text)) Then ChampTxtDate.Text = AfficheDate(1, Now)

        'Récuperation de la date via l'objet date
        Obj_Dates_Dranotra.Caption = LireChaine(54)
        ' The chosen date and time are each formatted (types 0 and 3), joined with a space and
        ' parsed back with CDate before the final type 1 format. The configured formats must
        ' therefore produce text that CDate reads in the current culture.
        If Obj_Dates_Dranotra.LireDate(0, ChampTxtDate.Text) Then ChampTxtDate.Text = AfficheDate(1, CDate(AfficheDate(0, Obj_Dates_Dranotra.Date1) & " " & AfficheDate(3, Obj_Dates_Dranotra.Heure)))
    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Lecture dates dans Ch.Dates passé en Entrée
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Sub DoubleClicPlageDate(ByRef ChampTxtDateDeb As TextBox, ByRef ChampTxtDateFin As TextBox)
        'Si c'est pas une date : on balance la date du jour
        If Not (IsDate(ChampTxtDateDeb.Text)) Then ChampTxtDateDeb.Text = AfficheDate(0, Today)
        ' Both ends default to today independently, so one valid end is kept while the other is
        ' reset.
        If Not (IsDate(ChampTxtDateFin.Text)) Then ChampTxtDateFin.Text = AfficheDate(0, Today)
        'Récuperation de la date via l'objet Plages
        Obj_Dates_Dranotra.Caption = LireChaine(311)
        ' Both boxes are updated together, and only when LirePlage returns True.
        If (Obj_Dates_Dranotra.LirePlage(ChampTxtDateDeb.Text, ChampTxtDateFin.Text)) Then
            ChampTxtDateDeb.Text = AfficheDate(0, Obj_Dates_Dranotra.Date1)
            ChampTxtDateFin.Text = AfficheDate(0, Obj_Dates_Dranotra.Date2)
        End If
    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Fonctions de formatage des dates
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Sub QuitteChampDate(ByRef ChampTxtDate As TextBox)
        ' On leaving the field, valid text is reformatted with FD_Ecr; invalid or empty text
        ' becomes today rather than staying blank.
        If IsDate(ChampTxtDate.Text) Then
            ChampTxtDate.Text = AfficheDate(0, CDate(ChampTxtDate.Text))
        Else
            ChampTxtDate.Text = AfficheDate(0, Today)
        End If
    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Fonctions de formatage des dates
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Sub QuitteChampDH(ByRef ChampTxtDate As TextBox)
        ' Same as QuitteChampDate but with date and time, defaulting to the current moment.
        If IsDate(ChampTxtDate.Text) Then
            ChampTxtDate.Text = AfficheDate(1, CDate(ChampTxtDate.Text))
        Else
            ChampTxtDate.Text = AfficheDate(1, Now)
        End If
    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Recherche dans Table Ressources de la chaine numérotée Index passée en Entrée
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Function LireChaine(ByVal Index As Short) As String
        ' If the lookup throws, execution runs on to the end of the function, which then returns
        ' Nothing instead of raising an error.
        On Error Resume Next
        Return Obj_Res_Dranotra.LireResChaine(Index)
    End Function

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Fonction permettant de mettre en forme les chaines saisies
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Function FcStr(ByVal VarChamp As String) As String
        Dim ModifChaine As String
        Try
            ' Empty text, and also Nothing since VB treats it as equal to "", becomes the SQL
            ' keyword null without quotes.
            If VarChamp = "" Then
                FcStr = "null"
            Else
                ' Each single quote is doubled so the value stays inside one SQL string literal;
                ' l'étage becomes 'l''étage'.
                ModifChaine = VarChamp.Replace("'", "''")
                FcStr = "'" & ModifChaine & "'"
            End If
        Catch
            FcStr = "null"
        End Try
    End Function

    ''' <summary>
    ''' Picked at run time for DBNull cells, so a null value is written to SQL as null.
    ''' </summary>
    Function FcStr(ByVal VarChamp As DBNull) As String
        FcStr = "null"
    End Function

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Fonction permettant de mettre en forme les Dates saisies
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Function FcDate(ByVal iType As Integer, ByVal varStrChamp As String) As String
        Dim varChamp As Date

        Try
            ' Text that is not a date gives null; valid text is converted and passed to the Date
            ' overload with the same iType.
            If IsDate(varStrChamp) = False Then
                FcDate = "null"
            Else
                varChamp = CDate(varStrChamp)
                FcDate = FcDate(iType, varChamp)
            End If
        Catch
            FcDate = "null"
        End Try
    End Function

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Fonction permettant de mettre en forme les Dates saisies
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Function FcDate(ByVal iType As Integer, ByVal VarChamp As Date) As String
        Try
            ' TypeBaseDeDonnees picks the literal syntax: 0 or below and 4 use Access #M/D/Y#, 1
            ' uses SQL Server CONVERT, and 2 uses Oracle TO_DATE. No branch assigns for 3 or
            ' values above 4, so the function then returns Nothing.
            If TypeBaseDeDonnees <= 0 Or TypeBaseDeDonnees = 4 Then 'ACCESS
                ' Type 1 is date only and type 2 is date and time; any other iType gives null. The
                ' parts are not zero-padded, so 9:05:00 is written 9:5:0.
                If iType = 1 Then FcDate = "#" & VarChamp.Month & "/" & VarChamp.Day & "/" & VarChamp.Year & "#"
                If iType = 2 Then FcDate = "#" & VarChamp.Month & "/" & VarChamp.Day & "/" & VarChamp.Year & " " & VarChamp.Hour & ":" & VarChamp.Minute & ":" & VarChamp.Second & "#"
                If iType <> 1 And iType <> 2 Then FcDate = "null"
            End If
            If TypeBaseDeDonnees = 1 Then 'SQLSERVER
                ' Style 103 reads day/month/year and style 120 reads year-month-day
                ' hours:minutes:seconds, matching the order each string is built in.
                If iType = 1 Then FcDate = "CONVERT(DATETIME,'" & VarChamp.Day & "/" & VarChamp.Month & "/" & VarChamp.Year & "',103)"
                If iType = 2 Then FcDate = "CONVERT(DATETIME,'" & VarChamp.Year & "-" & VarChamp.Month & "-" & VarChamp.Day & " " & VarChamp.Hour & ":" & VarChamp.Minute & ":" & VarChamp.Second & "',120)"
                If iType <> 1 And iType <> 2 Then FcDate = "null"
            End If
            If TypeBaseDeDonnees = 2 Then 'ORACLE
                'TO_DATE('10/01/2001','DD/MM/YYYY') ---> Ne gère pas les heures
                If iType = 1 Then FcDate = "TO_DATE('" & VarChamp.Day & "/" & VarChamp.Month & "/" & VarChamp.Year & "','DD/MM/YYYY')"
                ' The HH24 mask matches the 24-hour Hour value.
                If iType = 2 Then FcDate = "TO_DATE('" & VarChamp.Day & "/" & VarChamp.Month & "/" & VarChamp.Year & " " & VarChamp.Hour & ":" & VarChamp.Minute & ":" & VarChamp.Second & "','DD/MM/YYYY HH24:MI:SS')"
                If iType <> 1 And iType <> 2 Then
                    FcDate = "null"
                End If
            End If
        Catch
            FcDate = "null"
        End Try
    End Function

    ''' <summary>
    ''' A null date cell is written as SQL null.
    ''' </summary>
    Function FcDate(ByVal iType As Integer, ByVal VarChamp As DBNull) As String
        FcDate = "null"
    End Function


    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Fonction permettant de mettre en forme les Nombres saisis
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Function FcNum(ByVal VarChamp As String) As String
        Dim NumDec As Single
        Dim Posvirg As Short
        Try
            ' Text that is not numeric in the current culture is retried with its comma turned
            ' into a point, or else its point turned into a comma. Text with neither becomes
            ' "null", so CSng throws and the Catch returns null.
            If IsNumeric(VarChamp) = False Then
                Posvirg = InStr(1, VarChamp, ",")
                If Posvirg <> 0 Then
                    VarChamp = Replace(VarChamp, ",", ".")
                Else
                    Posvirg = InStr(1, VarChamp, ".")
                    If Posvirg <> 0 Then
                        VarChamp = Replace(VarChamp, ".", ",")
                    Else
                        VarChamp = "null"
                    End If
                End If
            End If
            ' The value passes through Single, so it keeps only about seven significant digits.
            NumDec = CSng(VarChamp)
            FcNum = NumDec.ToString()
            ' The SQL literal always uses a point. Example in a comma-decimal culture: "12.5"
            ' fails IsNumeric, becomes "12,5", converts to 12.5, prints "12,5" and is returned as
            ' 12.5.
            FcNum = FcNum.Replace(",", ".")
            FcNum = FcNum.Replace("'", "''")
        Catch
            FcNum = "null"
        End Try
    End Function

    ''' <summary>
    ''' No parsing is needed here; the Double is printed and its decimal comma turned into a point.
    ''' Unlike the String overload, a failure gives "0".
    ''' </summary>
    Function FcNum(ByVal VarChamp As Double) As String
        Dim NumDec As Double
        Try
            NumDec = VarChamp
            FcNum = NumDec.ToString()
            FcNum = FcNum.Replace(",", ".")
            FcNum = FcNum.Replace("'", "''")
        Catch
            FcNum = "0"
        End Try
    End Function

    ''' <summary>
    ''' A null cell becomes SQL null.
    ''' </summary>
    Function FcNum(ByVal VarChamp As DBNull) As String
        FcNum = "null"
    End Function

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Fonction d'ouverture des Recordsets à partir de requetes SQL
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Sub VerifierConnexionBDD()
        ' Run before every query and command. A closed connection is opened, and a broken one is
        ' closed and reopened; in every other state nothing is done.
        Select Case vgConnexion.State

            Case ConnectionState.Closed
                Try
                    vgConnexion.Open()
                Catch ex As Exception
                    ' If the open fails, message 375 is shown with the exception text and End
                    ' stops the whole application, so callers never receive an exception from
                    ' here.
                    Obj_Res_Dranotra.Message(375, "Connection closed : " & ex.Message)
                    End
                End Try

            Case ConnectionState.Broken
                Try
                    vgConnexion.Close()
                Catch ex As Exception
                    MsgBox("Connection broken (Erreur, Problème de fermeture) : " & ex.Message)
                    End
                End Try
                Try
                    vgConnexion.Open()
                Catch ex As Exception
                    Obj_Res_Dranotra.Message(375, "Connection broken : " & ex.Message)
                    End
                End Try

            Case ConnectionState.Connecting
            'Rien a faire On attend la connection

            Case ConnectionState.Executing
            'Il se connecte a qqch.

            Case ConnectionState.Fetching
            'Il cherche des données

            Case ConnectionState.Open
            'C'est bon la connection est ouverte

            Case ConnectionState.Connecting Or ConnectionState.Open
            'Une erreur ?

        End Select
    End Sub

    ''' <summary>
    ''' ODataSet is always replaced by a new DataSet, so callers can pass an unassigned variable. A
    ''' failure outside a transaction is retried once on a freshly reopened connection, and a second
    ''' failure goes back to the caller.
    ''' </summary>
    Sub OuvrirDataSet(ByVal strRequete As String, ByRef ODataSet As DataSet)
        ODataSet = New DataSet

        ' Makes sure the connection is usable before the adapter is built on it.
        VerifierConnexionBDD()

        Try
            Dim ODBCDataSet As OleDbDataAdapter = New OleDbDataAdapter(strRequete, vgConnexion)
            'Dans le cas d'une transaction en cours
            If vgBoolTransationEnCours = True Then
                ' Inside a transaction the select must join it, or the OleDb provider refuses the
                ' command.
                ODBCDataSet.SelectCommand.Transaction = vgTransaction
            End If
            ODBCDataSet.Fill(ODataSet)
            ODBCDataSet.Dispose()
        Catch ex As Exception
            ' Inside a transaction the error is rethrown rather than retried, because closing the
            ' connection would end the open transaction.
            If vgBoolTransationEnCours = True Then Throw
            ' Closing and reopening resets the connection before the single retry.
            vgConnexion.Close()
            vgConnexion.Open()
            Dim ODBCDataSet As OleDbDataAdapter = New OleDbDataAdapter(strRequete, vgConnexion)
            If vgBoolTransationEnCours = True Then
                ODBCDataSet.SelectCommand.Transaction = vgTransaction
            End If
            ODBCDataSet.Fill(ODataSet)
            ODBCDataSet.Dispose()

        End Try
        ' Outside a transaction the connection is closed after each read unless the single-station
        ' mode keeps it open.
        If (vgBoolTransationEnCours = False) And (vgBoolMonoposte = False) Then
            vgConnexion.Close()
        End If
    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '   Fonction d'executions de commandes SQL
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Sub ExecuteSQL(ByVal ordreSQL As String)
        ' Unlike OuvrirDataSet there is no retry: any error from the command reaches the caller
        ' after the Finally block runs.
        Dim Cmd As OleDbCommand
        VerifierConnexionBDD()
        Cmd = New OleDbCommand(ordreSQL)
        Try
            Cmd.Connection = vgConnexion
            'Dans le cas d'une transaction en cours
            If vgBoolTransationEnCours Then
                ' Commands join the open transaction so they commit or roll back with it.
                Cmd.Transaction = vgTransaction
            End If
            Cmd.ExecuteNonQuery()
        Finally
            ' The command is always disposed, and the connection is closed even after a failure
            ' unless a transaction or single-station mode needs it open.
            Cmd.Dispose()
            If vgBoolMonoposte = False Then
                If Not vgBoolTransationEnCours Then
                    vgConnexion.Close()
                End If
            End If
        End Try
    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '                       Transaction 
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Sub OuvertureTransaction()
        ' Opens the connection if needed and starts the transaction. Setting the flag makes every
        ' following OuvrirDataSet and ExecuteSQL attach vgTransaction and keep the connection open
        ' until FermetureTransaction.
        If vgConnexion.State <> ConnectionState.Open Then vgConnexion.Open()
        vgTransaction = vgConnexion.BeginTransaction
        vgBoolTransationEnCours = True
    End Sub

    ''' <summary>
    ''' Must be paired with OuvertureTransaction: commits when vBoolCommit is True and rolls back
    ''' otherwise. The flag is cleared last, after the connection has been closed outside
    ''' single-station mode.
    ''' </summary>
    Sub FermetureTransaction(ByVal vBoolCommit As Boolean)
        If vBoolCommit = True Then
            vgTransaction.Commit()
        Else
            vgTransaction.Rollback()
        End If
        If vgBoolMonoposte = False Then vgConnexion.Close()
        vgBoolTransationEnCours = False
    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Fonction d'initialisation des Combo Box à partir de tables de paramètres
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Sub RemplirCbo(ByVal vNomTable As String, ByVal vNomChamp As String, ByVal ClauseWhere As String, ByRef vCbo As ComboBox, ByVal Rien As Boolean, ByVal Tout As Boolean, ByVal Nouveau As Boolean)
        ' Fills a combo box with one field of a table, sorted by that field, after any of the
        ' optional leading entries.
        Dim Cpt As Integer
        Dim DS As DataSet

        ' Clearing first means a refill never keeps old entries.
        vCbo.Items.Clear()

        ' The optional entries come in a fixed order (resource strings 109, 55, then 56) and come
        ' before the table values. With Rien and Tout both set, the first table value is at index
        ' 2.
        If Rien = True Then
            vCbo.Items.Add(LireChaine(109))
        End If

        If Tout = True Then
            vCbo.Items.Add(LireChaine(55))
        End If

        If Nouveau = True Then
            vCbo.Items.Add(LireChaine(56))
        End If

        ' ClauseWhere is inserted as written, so it must contain its own where keyword or be
        ' empty.
        OuvrirDataSet("select " & vNomChamp & " from " & vNomTable & " " & ClauseWhere & " order by " & vNomChamp, DS)

        For Cpt = 0 To DS.Tables(0).Rows.Count - 1
            vCbo.Items.Add(DS.Tables(0).Rows(Cpt).Item(0))
        Next

        DS.Dispose()

    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Fonction d'initialisation des Combo Box Ch.Textes à partir de tables 
    'de paramètres
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Sub RemplirObjTextDropList(ByRef ObjTextDropList As TextDropList.TextDropList, ByVal strTitre As String, ByVal vNomTable As String, ByVal NbChamp As Short, ByVal strTitreCols As String, ByVal strLargeursCols() As Integer, ByVal strListeChamps As String, ByVal ClauseWhere As String, ByVal strOrderBy As String, ByVal Rien As Boolean, ByVal Tout As Boolean, ByVal Nouveau As Boolean, ByVal Chercher As Boolean)
        ' Sets up a multi-column drop list, adds optional leading entries, then adds one
        ' tab-separated line per row of the query.
        Dim strTitreUnChamp As String
        Dim strLigne As String

        Dim DS As DataSet
        Dim Cpt As Integer
        Dim iNumCol As Short
        'Variable builing du tableau

        Dim strFooBar As String

        With ObjTextDropList
            .Clear() ' Efface les objets de la liste
            .NbCols = NbChamp
            .Text = strTitre
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            'Ajout Colonne à la main
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            iNumCol = 0
            ' Column titles are split on ";", and the nth title takes the nth width, so
            ' strLargeursCols needs at least as many entries as there are titles.
            For Each strTitreUnChamp In strTitreCols.Split(CChar(";"))
                .AddCol(strTitreUnChamp, strLargeursCols(iNumCol))
                iNumCol += 1
            Next
            .BackColor = System.Drawing.Color.White
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            'Valeurs par Défaut
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            .MaxDropDownLstVItems = 10
            .vBoolHoverRect = True
            .LargeurListeView = 0
        End With

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        'Collection des éléments
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        If Rien = True Then
            ' Optional entries are added before the data in the order Rien, Tout, Nouveau,
            ' Chercher (resource strings 109, 55, 56, 45).
            ObjTextDropList.AddItem(LireChaine(109))
        End If

        If Tout = True Then
            ObjTextDropList.AddItem(LireChaine(55))
        End If

        If Nouveau = True Then
            ObjTextDropList.AddItem(LireChaine(56))
        End If

        If Chercher = True Then
            ObjTextDropList.AddItem(LireChaine(45))
        End If


        ' strListeChamps sets both the columns and their order in each line, with the first field
        ' as the line's leading text; strOrderBy sorts independently of it.
        OuvrirDataSet("select " & strListeChamps & " from " & vNomTable & " " & ClauseWhere & " order by " & strOrderBy, DS)

        For Cpt = 0 To DS.Tables(0).Rows.Count - 1
            ' The first field goes through CStr and the others through AfficheStr, so a null in a
            ' later column becomes empty text. Example: a row A12, Stock, null gives "A12", tab,
            ' "Stock", tab.
            strLigne = CStr(DS.Tables(0).Rows(Cpt).Item(0))
            'Ensuite construction des autres éléments de la ligne suivant les Champs passés dans la requète SQL
            For iNumCol = 1 To DS.Tables(0).Columns.Count - 1
                strFooBar = strLigne & vbTab
                strLigne = strFooBar & AfficheStr(DS.Tables(0).Rows(Cpt).Item(iNumCol)) ' Construction de la ligne
            Next
            'Ajout de la ligne au TextDroplist
            ObjTextDropList.AddItem(strLigne)
        Next
        'Liberation du DataSet
        DS.Dispose()
    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Initialisation des C1FlexGrid
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Sub Init_C1FG(ByRef vC1FG As C1.Win.C1FlexGrid.C1FlexGrid, ByRef vMode As Short)

        ' Mode 1 selects single cells, mode 2 whole rows and mode 3 column ranges. Each mode is
        ' read-only with dragging off, and any other mode value gets only the two common settings
        ' after the Select.
        Select Case vMode
            Case 1
                '2 Ajouts : Trier par colonne, Grisage des lignes sans le focus
                vC1FG.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Cell
                vC1FG.AllowEditing = False
                vC1FG.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
                vC1FG.ShowSortPosition = 3
                vC1FG.ShowThemedHeaders = C1.Win.C1FlexGrid.ShowThemedHeadersEnum.All
                vC1FG.VisualStyle = 5
            Case 2
                vC1FG.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
                vC1FG.AllowEditing = False
                vC1FG.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
                vC1FG.ShowSortPosition = 3
                vC1FG.ShowThemedHeaders = C1.Win.C1FlexGrid.ShowThemedHeadersEnum.All

                vC1FG.VisualStyle = 5
            Case 3
                vC1FG.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.ColumnRange
                vC1FG.AllowEditing = False
                vC1FG.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
                vC1FG.ShowSortPosition = 3
                vC1FG.ShowThemedHeaders = C1.Win.C1FlexGrid.ShowThemedHeadersEnum.All
                vC1FG.VisualStyle = 6
        End Select

        ' Applied in every mode: the area below the last row shows what is behind the grid, and
        ' the last column stretches to the right edge.
        vC1FG.Styles.EmptyArea.BackColor = System.Drawing.Color.Transparent
        vC1FG.ExtendLastCol = True
    End Sub

    ''' <summary>
    ''' Rebuilds the grid's data rows from table 0. TabChamps maps each grid position to a dataset
    ''' column, and TabTypes gives the display code per position.
    ''' </summary>
    Sub RemplirC1FG_DS(ByRef vC1FG As C1.Win.C1FlexGrid.C1FlexGrid, ByRef vDataset As DataSet, ByVal iStartRow As Short, ByVal iStartCol As Short, ByVal iNbCols As Short, ByVal TabChamps() As Short, ByVal TabTypes() As Char, ByVal vAutosizeColonnes As Boolean)
        Dim i As Short
        Dim Indexi As Short
        Dim CptLignes As Integer
        Dim StrLigne As String

        'Masquage de l'affichage du flexgrid
        vC1FG.Redraw = False
        ' Setting Rows.Count to iStartRow drops all previous data rows and keeps only the header
        ' rows.
        vC1FG.Rows.Count = iStartRow
        ' Any error stops the fill, keeps the rows already added and jumps to the label that turns
        ' drawing back on, without reporting the error.
        On Error GoTo L0
        'Parcours du Dataset pour remplir le flexgrid
        For CptLignes = 0 To vDataset.Tables(0).Rows.Count - 1
            'Remplissage première colonne pour ajout de ligne
            If iStartCol = 1 Then
                ' With iStartCol = 1 the leading tab leaves grid column 0 empty, so the first
                ' field lands in column 1.
                StrLigne = vbTab & vDataset.Tables(0).Rows(CptLignes).Item(TabChamps(0))
            Else
                StrLigne = vDataset.Tables(0).Rows(CptLignes).Item(TabChamps(0))
            End If

            ' Positions 1 and up are converted by their TabTypes code. The first field is always
            ' added raw, whatever TabTypes(0) holds.
            For i = 1 To iNbCols - 1
                ' T is text cut at the first carriage return, N two decimals, V vgNbDeci decimals,
                ' S raw number, D date, and any other code date and time.
                Select Case TabTypes(i)
                    Case "T"
                        If IsDBNull(vDataset.Tables(0).Rows(CptLignes).Item(TabChamps(i))) Then
                            Indexi = 0
                        Else
                            ' InStr gives the 1-based position of the first carriage return, so
                            ' "line1" followed by CR LF "line2" keeps only "line1".
                            Indexi = InStr(1, CType(vDataset.Tables(0).Rows(CptLignes).Item(TabChamps(i)), String), Chr(13))
                        End If
                        If Indexi <> 0 Then
                            StrLigne = StrLigne & vbTab & Left(CType(vDataset.Tables(0).Rows(CptLignes).Item(TabChamps(i)), String), Indexi - 1)
                        Else
                            StrLigne = StrLigne & vbTab & vDataset.Tables(0).Rows(CptLignes).Item(TabChamps(i))
                        End If
                    Case "N"
                        ' The cell is passed as Object, so the AfficheNum overload is picked from
                        ' its real type; a null cell shows as zero with two decimals.
                        StrLigne = StrLigne & vbTab & AfficheNum(5, vDataset.Tables(0).Rows(CptLignes).Item(TabChamps(i)))
                    Case "V"
                        StrLigne = StrLigne & vbTab & AfficheNum(7, vDataset.Tables(0).Rows(CptLignes).Item(TabChamps(i)))
                    Case "S"
                        StrLigne = StrLigne & vbTab & AfficheNum(4, vDataset.Tables(0).Rows(CptLignes).Item(TabChamps(i)))
                    Case "D"
                        ' A null date cell selects the DBNull overload and shows empty.
                        StrLigne = StrLigne & vbTab & AfficheDate(0, vDataset.Tables(0).Rows(CptLignes).Item(TabChamps(i)))
                    Case Else
                        StrLigne = StrLigne & vbTab & AfficheDate(1, vDataset.Tables(0).Rows(CptLignes).Item(TabChamps(i)))
                End Select
            Next i
            vC1FG.AddItem(StrLigne)
        Next CptLignes

        ' Alignment uses TabTypes shifted by iStartCol. With iStartCol = 1 and iNbCols = 4, grid
        ' columns 1 to 3 take codes 0 to 2. Codes other than T, N, S, V, D and H leave a column's
        ' alignment unchanged.
        For i = iStartCol To iNbCols - 1
            Select Case TabTypes(i - iStartCol)
                Case "T"
                    vC1FG.Cols.Item(i).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
                Case "N", "S", "V"
                    vC1FG.Cols.Item(i).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.RightCenter
                Case "D"
                    vC1FG.Cols.Item(i).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
                Case "H"
                    vC1FG.Cols.Item(i).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            End Select
        Next

        'Ajustement des colonnes
        If vAutosizeColonnes = True Then
            ' Column widths are fitted only on request; otherwise existing widths are kept.
            vC1FG.AutoSizeCols()
        End If

        'Réaffichage du flexgrid
        vC1FG.Redraw = True
        Exit Sub
' Reached only from an error; drawing is restored so the grid does not stay frozen.
L0:
        'En cas d'erreur, réaffichage du flexgrid
        vC1FG.Redraw = True

    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Initialisation des ListViews
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

    Sub RemplirLstV(ByRef ObjLstv As ListView, ByVal vDataset As DataSet, ByRef Cols As Short, ByVal TabChamps() As Short, ByVal TabTypes() As Char)
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        'Remplissage d'une LstV dans la forme
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Dim vItem As ListViewItem
        Dim Cpt As Integer
        Dim i As Short

        ' The list is cleared before error handling starts, so an error during the fill leaves
        ' only the items added so far.
        ObjLstv.Items.Clear() 'Initialisation de la liste

        On Error GoTo L0
        ' Removing any comparer left from an earlier column sort before rows are added.
        ObjLstv.ListViewItemSorter = Nothing
        For Cpt = 0 To vDataset.Tables(0).Rows.Count - 1
            ' The first mapped field becomes the item text without any conversion by type.
            vItem = ObjLstv.Items.Add(vDataset.Tables(0).Rows(Cpt).Item(TabChamps(0)))
            For i = 1 To Cols - 1
                'si champs null
                If IsDBNull(vDataset.Tables(0).Rows(Cpt).Item(TabChamps(i))) Then
                    ' A new item holds only its own text, so sub-item i is inserted. Count greater
                    ' than i covers an item that already has that slot, whose text is overwritten
                    ' instead.
                    If vItem.SubItems.Count > i Then
                        vItem.SubItems.Item(i).Text = ""
                    Else
                        vItem.SubItems.Insert(i, New ListViewItem.ListViewSubItem(Nothing, ""))
                    End If
                Else
                    ' T keeps the full text, S the raw number, N two decimals and D the date only;
                    ' every other code, including V, goes to the date-and-time branch.
                    Select Case TabTypes(i)
                        Case "T"
                            If vItem.SubItems.Count > i Then
                                vItem.SubItems.Item(i).Text = CType(vDataset.Tables(0).Rows(Cpt).Item(TabChamps(i)), String)
                            Else
                                vItem.SubItems.Insert(i, New ListViewItem.ListViewSubItem(Nothing, CType(vDataset.Tables(0).Rows(Cpt).Item(TabChamps(i)), String)))
                            End If
                        Case "S"
                            If vItem.SubItems.Count > i Then
                                vItem.SubItems.Item(i).Text = AfficheNum(4, vDataset.Tables(0).Rows(Cpt).Item(TabChamps(i)))
                            Else
                                vItem.SubItems.Insert(i, New ListViewItem.ListViewSubItem(Nothing, AfficheNum(4, vDataset.Tables(0).Rows(Cpt).Item(TabChamps(i)))))
                            End If
                        Case "N"
                            If vItem.SubItems.Count > i Then
                                vItem.SubItems.Item(i).Text = AfficheNum(5, vDataset.Tables(0).Rows(Cpt).Item(TabChamps(i)))
                            Else
                                vItem.SubItems.Insert(i, New ListViewItem.ListViewSubItem(Nothing, AfficheNum(5, vDataset.Tables(0).Rows(Cpt).Item(TabChamps(i)))))
                            End If
                        Case "D"
                            If vItem.SubItems.Count > i Then
                                vItem.SubItems.Item(i).Text = AfficheDate(0, vDataset.Tables(0).Rows(Cpt).Item(TabChamps(i)))
                            Else
                                vItem.SubItems.Insert(i, New ListViewItem.ListViewSubItem(Nothing, AfficheDate(0, vDataset.Tables(0).Rows(Cpt).Item(TabChamps(i)))))
                            End If
                        Case Else
                            If vItem.SubItems.Count > i Then
                                vItem.SubItems.Item(i).Text = AfficheDate(1, vDataset.Tables(0).Rows(Cpt).Item(TabChamps(i)))
                            Else
                                vItem.SubItems.Insert(i, New ListViewItem.ListViewSubItem(Nothing, AfficheDate(1, vDataset.Tables(0).Rows(Cpt).Item(TabChamps(i)))))
                            End If
                    End Select
                End If
            Next i
        Next Cpt
        Exit Sub
' An error ends the fill silently, keeping the items already added.
L0:
    End Sub '=> sub Remplir Initialisation des ListViews
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '++++++++++++++++++++++++++++     Fonctions   ++++++++++++++++++++++++++++++
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Fonction retournant l'Etat du prét suivant numéro de Prêt passé en parametre
    Function LireEtatPret(ByVal vNumPret As String) As Short
        ' Returns the stored state of the loan, or -1 when no loan has that number.
        Dim ds As DataSet

        OuvrirDataSet("select etat from prets where num_pr=" & FcStr(vNumPret), ds)

        If ds.Tables(0).Rows.Count > 0 Then
            ' The etat value is converted to Short on assignment.
            LireEtatPret = ds.Tables(0).Rows(0).Item(0)
        Else
            LireEtatPret = -1
        End If

        ds.Dispose()
    End Function

    ''' <summary>
    ''' Returns "name - first name" for a user, or an empty string when the id is not found.
    ''' </summary>
    Function LireNomPrenom(ByVal vIdUtil As String) As String
        Dim ds As DataSet
        OuvrirDataSet("select nom,prenom from utilisateurs where id_util=" & FcStr(vIdUtil), ds)
        If ds.Tables(0).Rows.Count > 0 Then
            ' The first name goes through AfficheStr, so a missing one gives "name - " with
            ' nothing after it.
            LireNomPrenom = ds.Tables(0).Rows(0).Item(0) & " - " & AfficheStr(ds.Tables(0).Rows(0).Item(1))
        Else
            LireNomPrenom = ""
        End If
        ds.Dispose()
    End Function

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Fonction retournant Le numéro suivant éventuellement mise à jour des paramètres
    Function ComposeNum() As String
        ' Builds the next loan number from the single configuration row. The counter restarts at 1
        ' on a new day; otherwise it is incremented in the table, and the number carries the
        ' stored day.
        Dim ds As DataSet

        OuvrirDataSet("select dd_pr,dnum_pr from configuration", ds)

        ' A stored date before today restarts the sequence with today's date. A date equal to or
        ' later than today keeps the stored date and continues the count.
        If ds.Tables(0).Rows(0).Item(0) < Today Then
            ComposeNum = "PR " & Format(Today, "dd/MM/yy") & "-" & 1
            ExecuteSQL("update configuration set dd_pr=" & FcDate(1, Today) & ",dnum_pr=1")
        Else
            ' Example: a stored date of today with counter 4 gives "PR " plus that date as
            ' dd/MM/yy plus "-5", and the table counter becomes 5.
            ComposeNum = "PR " & Format(ds.Tables(0).Rows(0).Item(0), "dd/MM/yy") & "-" & ds.Tables(0).Rows(0).Item(1) + 1
            ExecuteSQL("update configuration set dnum_pr=dnum_pr + 1")
        End If

        ds.Dispose()

    End Function

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Fonction retournant le prochain CodeBarres
    Function ProchainCBPiece() As String
        ' Reads the last used bar code number from configuration and returns the next one as at
        ' least five digits, starting again at zero after 99999.
        Dim ds As DataSet
        Try

            OuvrirDataSet("select incb from configuration", ds)

            ' After 99999 the sequence restarts at "0", which the padding turns into "00000".
            If ds.Tables(0).Rows(0).Item(0) = 99999 Then
                ProchainCBPiece = "0"
            Else
                ProchainCBPiece = ds.Tables(0).Rows(0).Item(0) + 1
            End If

            'Bouclage pour cbarres
            Do Until Len(ProchainCBPiece) >= 5
                ProchainCBPiece = "0" & ProchainCBPiece
            Loop
        Catch
            ' On any error the result is an unpadded "0".
            ProchainCBPiece = "0"
        End Try
        ds.Dispose()
    End Function

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Gestion de la disponibilité
    Function ControleDisponibilite(ByVal strPiece As String) As Short
        'Gestion de la disponibilité - intervient dans la création ligne de prêt
        '0 : Pas disponible
        '1 : De toute façon pas d'usage en cours - la piece est dispo
        '2 : La pièce est en prépa  - déjà sorties  - (Pas utilisé encore)
        Dim DsEtatSys As DataSet

        ' The piece must exist, since Rows(0) is read directly. An etatsys of 0 goes on to the
        ' period check and gives 0 or 1; any other etatsys gives -1.
        OuvrirDataSet("select etatsys from pieces where id_piece=" & FcStr(strPiece), DsEtatSys)

        'Si l'état sys est OK on balaie les prets si OK on balaie les lignes de prets
        If DsEtatSys.Tables(0).Rows(0).Item(0) = 0 Then
            ControleDisponibilite = DispoSurPeriode(strPiece)
        Else
            ControleDisponibilite = -1
        End If

        DsEtatSys.Dispose()
    End Function

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Fonction DispoSurPeriode => Gestion de la disponibilité affine surlignage couleur...

    Function DispoSurPeriode(ByVal strIdFormPiece As String) As Short
        'Gestion de la disponibilité - intervient dans la création ligne de prêt
        '0 : Pas disponible
        '1 : On peut toujours trouver une pièce de remplacement ... 
        '    Si l'id_piece fait partie de la pièce fille : autorisation directe

        DispoSurPeriode = 1

        'Recherche des prêts concernés pour la pièce
        Dim DsPretsIdForm As DataSet
        Dim Cpt As Integer

        'Disponibilité que sur la pièce or sur pièce de remp
        'Suppression de l'horaire lorsqu'une URI débute sur l'heure de rtr d'une précédente URI

        OuvrirDataSet("select dd_pr_dem,dr_pr_dem,num_pr from lignes_prets where etat<2 and id_piece=" & FcStr(strIdFormPiece) & " and num_pr<>" & FcStr(vgNumPret), DsPretsIdForm)

        ' Only lines of other loans with etat below 2 are considered. Two periods overlap unless
        ' ours starts at or after their return or ends at or before their start, so periods that
        ' only touch count as free. Example: theirs is 10:00 to 12:00 and ours starts at 12:00, so
        ' there is no conflict.
        For Cpt = 0 To DsPretsIdForm.Tables(0).Rows.Count - 1
            If Not (vgDateDepMvt >= DsPretsIdForm.Tables(0).Rows(Cpt).Item(1) Or vgDateRetMvt <= DsPretsIdForm.Tables(0).Rows(Cpt).Item(0)) Then
                ' Each conflict asks the user, with that loan's number appended. A refusal sets
                ' the result to 0, but the remaining conflicts are still asked; accepting them all
                ' leaves 1.
                If Obj_Res_Dranotra.Dialogue(380, 379, "", "", " : " & DsPretsIdForm.Tables(0).Rows(Cpt).Item(2)) = False Then
                    DispoSurPeriode = 0
                End If
            End If
        Next
        DsPretsIdForm.Dispose()

    End Function


    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Procédure de Sortie de prêt pièce  => Vers PA
    Sub SortirPieceMagAdr(ByVal strIdPiece As String, ByVal DateSortie As Date, ByVal strElement As String)
        ' Three separate statements run in order: the piece gets etatsys 1 (so
        ' ControleDisponibilite then returns -1), a movement is recorded, and the current loan
        ' gets etat 1 with its actual departure. They succeed or fail together only between
        ' OuvertureTransaction and FermetureTransaction.
        ExecuteSQL("update pieces set etatsys=1 where id_piece=" & FcStr(strIdPiece))
        ' The insert has no column list, so its values must follow the column order of
        ' mvts_pieces. The movement records resource text 308, the current time, the element, the
        ' current loan and 1.
        ExecuteSQL("insert into mvts_pieces values(" & FcStr(strIdPiece) & "," & FcStr(LireChaine(308)) & "," & FcDate(2, Now) & "," & FcStr(strElement) & "," & FcStr(vgNumPret) & ",1)")
        ExecuteSQL("update prets set etat=1,ddprreel=" & FcDate(2, DateSortie) & " where num_pr=" & FcStr(vgNumPret))
    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Procédure de contrôle de l'existance d'un cb dans la bdd
    Function CBExisteDeja(ByVal strCB As String) As Boolean
        ' strCB is added to the query without FcStr, so the caller must pass it as a ready SQL
        ' literal.
        Dim DS As DataSet

        OuvrirDataSet("select id_piece from pieces where cbarres=" & strCB, DS)

        ' True as soon as at least one piece carries that bar code.
        If DS.Tables(0).Rows.Count = 0 Then
            CBExisteDeja = False
        Else
            CBExisteDeja = True
        End If

        DS.Dispose()
    End Function

    ''' <summary>
    ''' Same check, but it ignores the piece strId, so a piece being edited does not match its own
    ''' code. strId is also added as written.
    ''' </summary>
    Function CBExisteDeja(ByVal strId As String, ByVal strCB As String) As Boolean
        Dim DS As DataSet

        OuvrirDataSet("select id_piece from pieces where id_piece <> " & strId & " and cbarres=" & strCB, DS)

        If DS.Tables(0).Rows.Count = 0 Then
            CBExisteDeja = False
        Else
            CBExisteDeja = True
        End If

        DS.Dispose()
    End Function

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    'Fonction gérant la saisie numérique - la Date en polonaise
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Function TesterNumerique_TxtBox(ByRef valATester As TextBox) As Boolean
        ' Accepts text that is already numeric as it stands and turns an empty box into "0".
        ' Otherwise the first comma, or failing that the first point, is replaced by
        ' vgStrSepDecimal, and the new text is kept only if it is then numeric.
        Dim IndexVirg As Short
        Dim TempStr As String
        'Teste une textbox et lui formate en fonction du paramétrage
        Try
            TesterNumerique_TxtBox = True
            If valATester.Text = "" Then valATester.Text = "0"
            If Not (IsNumeric(valATester.Text)) Then
                TempStr = valATester.Text
                IndexVirg = InStr(1, TempStr, ",")
                If IndexVirg <> 0 Then
                    ' Example: with vgStrSepDecimal "," and a culture where "3.5" is not numeric,
                    ' the point branch gives "3,5", which is written back to the box.
                    TempStr = Left(TempStr, IndexVirg - 1) & vgStrSepDecimal & Right(TempStr, Len(TempStr) - IndexVirg)
                    If Not (IsNumeric(TempStr)) Then
                        TesterNumerique_TxtBox = False
                    Else
                        valATester.Text = TempStr
                    End If
                Else
                    IndexVirg = InStr(1, TempStr, ".")
                    If IndexVirg <> 0 Then
                        TempStr = Left(TempStr, IndexVirg - 1) & vgStrSepDecimal & Right(TempStr, Len(TempStr) - IndexVirg)
                        If Not (IsNumeric(TempStr)) Then
                            TesterNumerique_TxtBox = False
                        Else
                            valATester.Text = TempStr
                        End If
                    Else
                        ' Text with neither a comma nor a point that is still not numeric returns
                        ' False and is left as typed.
                        TesterNumerique_TxtBox = False
                    End If
                End If
            End If
        Catch ex As Exception
            TesterNumerique_TxtBox = False
        End Try
    End Function


    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Sub PrepareExportImpressionPret(ByVal strNumPret As String, ByVal strIdElem As String)
        'Objet Messagerie vers un élément
        Dim StructMsg As classe_ObjImpression.Messagerie

        ' Looks up the borrower's email and puts the loan number as the subject, that address as
        ' the recipient, and an empty copy and body into the printing object's message settings.
        Dim strAdrElem As String

        Dim DS As DataSet

        strAdrElem = ""

        OuvrirDataSet("select email from emprunteurs where id_empr=" & FcStr(strIdElem), DS)

        ' The borrower row must exist, since Rows(0) is read directly; a null email leaves the
        ' recipient empty.
        If Not (IsDBNull(DS.Tables(0).Rows(0).Item(0))) Then
            strAdrElem = DS.Tables(0).Rows(0).Item(0)
        End If
        DS.Dispose()

        ' The settings are read into a local, changed and assigned back as a whole, so
        ' ObjImpression holds the new values afterwards.
        StructMsg = ObjImpression.StructMessagerie
        StructMsg.SujetMessage = strNumPret
        StructMsg.EnvoiaMessage = strAdrElem
        StructMsg.ccaMessage = ""
        StructMsg.CorpsMessage = ""
        ObjImpression.StructMessagerie = StructMsg
    End Sub


End Module
