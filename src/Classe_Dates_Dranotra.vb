''' <summary>
''' Keeps the last dates read, so each call proposes them again when the caller passes no valid
''' date.
''' </summary>
Public Class Classe_Dates_Dranotra
    ' Classe de saisie de date et heure pour Dranotra

    Dim vdDate1 As Date         ' La date lue est stockée ici
    Dim vdDate2 As Date
    Dim vdHeure As Date

    ' Lecture d'une date
    Public Function LireDate(ByVal TypeLecture As Short, ByVal vPremDate As String) As Boolean
        ' TypeLecture = 0 Il y a la date et l'heure
        ' ValeursPassées : Date, Heure
        ' ValeursRendues : Date, Heure

        Dim FrmSaisDate As FrmSaisieDate
        Dim vdDateLue As Date

        FrmSaisDate = New FrmSaisieDate
        ' A string that is not a date falls back to the previous Date1.
        If IsDate(vPremDate) Then
            vdDateLue = vPremDate
        Else
            vdDateLue = vdDate1
        End If
        ' Single-date layout: the second picker and the separator are hidden, the buttons moved
        ' and the form narrowed to 214.
        FrmSaisDate.DateTimePicker2.Visible = False
        FrmSaisDate.LblBarre.Visible = False
        FrmSaisDate.cmdVA.Left = 80
        FrmSaisDate.CmdAN.Left = 140
        FrmSaisDate.Width = 214
        FrmSaisDate.DateTimePicker1.Value = vdDateLue
        ' The time picker is shown only for TypeLecture 0, and only then is Heure updated.
        If TypeLecture = 0 Then
            FrmSaisDate.DateTimePicker3.Visible = True
            FrmSaisDate.DateTimePicker3.CustomFormat = FormatDesHeures
            FrmSaisDate.DateTimePicker3.Value = vdDateLue
        End If
        FrmSaisDate.ShowDialog()
        ' The result comes from ValidDialogue, not from ShowDialog. On cancel the stored dates are
        ' left unchanged.
        If ValidDialogue Then
            vdDate1 = FrmSaisDate.DateTimePicker1.Value
            If TypeLecture = 0 Then vdHeure = FrmSaisDate.DateTimePicker3.Value
            LireDate = True
        Else
            LireDate = False
        End If
        FrmSaisDate.Close()
        FrmSaisDate.Dispose()

    End Function

    ' Lecture d'une plage
    Public Function LirePlage(ByVal vPremDate As String, ByVal vDeuxDate As String) As Boolean
        ' Affiche Les deux composant sur une même ligne 
        Dim FrmSaisDate As FrmSaisieDate
        Dim vdDateLue As Date

        FrmSaisDate = New FrmSaisieDate
        If IsDate(vPremDate) Then
            vdDateLue = vPremDate
        Else
            vdDateLue = vdDate1
        End If
        FrmSaisDate.DateTimePicker1.Value = vdDateLue
        ' The end of the range falls back to Date2 independently of the start.
        If IsDate(vDeuxDate) Then
            vdDateLue = vDeuxDate
        Else
            vdDateLue = vdDate2
        End If
        FrmSaisDate.DateTimePicker2.Value = vdDateLue
        FrmSaisDate.ShowDialog()
        If ValidDialogue Then
            vdDate1 = FrmSaisDate.DateTimePicker1.Value
            vdDate2 = FrmSaisDate.DateTimePicker2.Value
            LirePlage = True
        Else
            LirePlage = False
        End If
        FrmSaisDate.Close()
        FrmSaisDate.Dispose()

    End Function


    ' Propriétés
    Public Property Date1() As Date         ' La date de début de lu ou installée ici
        Get
            Date1 = vdDate1
        End Get
        Set(ByVal Value As Date)
            vdDate1 = Value
        End Set
    End Property

    Public Property Date2() As Date         ' La date de fin de plage
        Get
            Date2 = vdDate2
        End Get
        Set(ByVal Value As Date)
            vdDate2 = Value
        End Set
    End Property

    Public Property Heure() As Date             ' L'heure de date1
        Get
            Heure = vdHeure
        End Get
        Set(ByVal Value As Date)
            vdHeure = Value
        End Set
    End Property

    Public WriteOnly Property Caption() As String     ' Titre de la boite
        Set(ByVal Value As String)
            CaptionFenetre = Value
        End Set
    End Property

    Public WriteOnly Property AffichageDesDates() As String  ' Format adopté pour les dates
        Set(ByVal Value As String)
            FormatDesDates = Value
        End Set
    End Property

    Public WriteOnly Property AffichageDesHeures() As String  ' Format adopté pour les heures
        Set(ByVal Value As String)
            ' FormatDesHeures is the custom format LireDate gives the time picker.
            FormatDesHeures = Value
        End Set
    End Property

End Class
