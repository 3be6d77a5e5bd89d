Option Strict Off
Option Explicit On

Imports System.Diagnostics
Imports System.Data
Imports System.Data.OleDb
Imports System.Math
Imports System.IO
Imports C1.Win.C1FlexGrid
Imports Avetech_ObjImpression64
Imports System.Globalization
Imports Microsoft.Win32

''' <summary>
''' Main window of the application: at load it reads Dranotra.ini for the database type and
''' connection parameters, and the first button then builds an OLE DB connection string for that
''' backend, runs a check on the configuration row, authenticates the user and sets up the toolbar,
''' mail settings and context menus from the user's rights string. Connection, user, mail and menu
''' state is kept in shared variables and objects declared outside this class. FrmPrincipale_Load
''' must run before CmdVa0_Click, since it fills the database name, server, credentials and the
''' password parts used there. The context-menu handlers act on the grid held in vgC1FGPrGrid and on
''' the ids in vgIdElem_Info and vgIdPiece_Info, which must be set before those menus are used.
''' </summary>
Friend Class FrmPrincipale
	Inherits System.Windows.Forms.Form
	Private NumFrameEnCours As Short
	Private IndicCoherence As Short
	
	''' <summary>
	''' Login handler: builds the connection string for TypeBaseDeDonnees, checks the configuration
	''' row, validates the user through ValiderConnexion, then loads user, date-format, mail and
	''' menu settings; on failure the login frame stays in place for another attempt.
	''' </summary>
	Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVA0.Click
        Dim T_Connexion As DataSet
        Dim T_NombrePrets As DataSet
        Dim MaStructMessagerie As classe_ObjImpression.Messagerie
        Dim StrConnexion As String

        ' The wait cursor is set back to Default on success, on a refused login and in the Catch.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' Captures the current culture's decimal, date and time separators into shared variables
        ' before any query is run.
        vgStrSepDecimal = NumberFormatInfo.CurrentInfo.NumberDecimalSeparator
        vgStrSepDate = DateTimeFormatInfo.CurrentInfo.DateSeparator
        vgStrSepHeure = DateTimeFormatInfo.CurrentInfo.TimeSeparator

        ' The login is upper-cased before ValiderConnexion queries utilisateurs with it, and the
        ' stored password is also compared with the upper-cased entry, so both are matched in
        ' upper case.
        TxtMdP0.Text = UCase(TxtMdP0.Text)

        ' Cases -2 and -1 use the newest ACE provider with a database password, 0 uses Jet 4.0
        ' with a password, 1 uses SQLOLEDB, 2 uses OraOLEDB, and 4 and 5 use ACE without a
        ' password; any other value leaves vgstrConnexionBdd as it already was.
        Select Case TypeBaseDeDonnees
            Case -2
                ObjImpression.CodeService = 4
                ' A name longer than 9 characters is taken as a full path; a shorter one such as
                ' "a.mdb" (5 characters) becomes the current directory plus "\a.mdb" for the print
                ' object only, while the connection string keeps vgNomBdD unchanged.
                If vgNomBdD.Length > 9 Then
                    ObjImpression.BaseDeDonnees = vgNomBdD
                Else
                    ObjImpression.BaseDeDonnees = System.IO.Directory.GetCurrentDirectory() & "\" & vgNomBdD
                End If
                ObjImpression.Serveur = ""
                ObjImpression.Utilisateur = ""
                ' The database password is assembled as MdPStr1, a space, MdPStr2, this part, then
                ' MdPStr4; MdPStr2 and MdPStr4 are set in FrmPrincipale_Load, so the login must
                ' follow the load.
                MdPStr3 = "<DB_PWD_PART3>"
                ' The resulting string has the form Provider=<ACE provider>;Data Source=<name>;Jet
                ' OLEDB:Database Password=<assembled password>.
                vgstrConnexionBdd = "Provider=" & strObtenirProviderACE() & ";"
                vgstrConnexionBdd = vgstrConnexionBdd & "Data Source="
                vgstrConnexionBdd = vgstrConnexionBdd & vgNomBdD
                vgstrConnexionBdd = vgstrConnexionBdd & ";Jet OLEDB"
                vgstrConnexionBdd = vgstrConnexionBdd & ":Database P"
                vgstrConnexionBdd = vgstrConnexionBdd & "as"
                ' MdPStr3 is overwritten with MdPStr2 prefixed to it, so this concatenation must
                ' come after the assignment above and before both uses of MdPStr3 below.
                MdPStr3 = MdPStr2 & MdPStr3
                vgstrConnexionBdd = vgstrConnexionBdd & "swo" & "rd="
                vgstrConnexionBdd = vgstrConnexionBdd & MdPStr1 & " " & MdPStr3 & MdPStr4
                ObjImpression.Password = MdPStr1 & " " & MdPStr3 & MdPStr4
            ' Same as case -2 apart from the casing of the Data Source keyword; OLE DB connection
            ' string keywords are not case-sensitive.
            Case -1
                ObjImpression.CodeService = 4
                If vgNomBdD.Length > 9 Then
                    ObjImpression.BaseDeDonnees = vgNomBdD
                Else
                    ObjImpression.BaseDeDonnees = System.IO.Directory.GetCurrentDirectory() & "\" & vgNomBdD
                End If
                ObjImpression.Serveur = ""
                ObjImpression.Utilisateur = ""
                MdPStr3 = "<DB_PWD_PART3>"
                vgstrConnexionBdd = "Provider=" & strObtenirProviderACE() & ";"
                vgstrConnexionBdd = vgstrConnexionBdd & "data Source="
                vgstrConnexionBdd = vgstrConnexionBdd & vgNomBdD
                vgstrConnexionBdd = vgstrConnexionBdd & ";Jet OLEDB"
                vgstrConnexionBdd = vgstrConnexionBdd & ":Database P"
                vgstrConnexionBdd = vgstrConnexionBdd & "as"
                MdPStr3 = MdPStr2 & MdPStr3
                vgstrConnexionBdd = vgstrConnexionBdd & "swo" & "rd="
                vgstrConnexionBdd = vgstrConnexionBdd & MdPStr1 & " " & MdPStr3 & MdPStr4
                ObjImpression.Password = MdPStr1 & " " & MdPStr3 & MdPStr4
            Case 0
                ' StrConnexion first holds only the password, which is handed to the print object
                ' before the variable is reused for the full Jet 4.0 connection string; swapping
                ' these steps would give the print object the whole connection string as its
                ' password.
                StrConnexion = "<ACCESS_DB_PASSWORD>"
                ObjImpression.CodeService = 3
                If vgNomBdD.Length > 9 Then
                    ObjImpression.BaseDeDonnees = vgNomBdD
                Else
                    ObjImpression.BaseDeDonnees = System.IO.Directory.GetCurrentDirectory() & "\" & vgNomBdD
                End If
                ObjImpression.Serveur = ""
                ObjImpression.Utilisateur = ""
                ObjImpression.Password = StrConnexion
                StrConnexion = "provider=Microsoft.Jet.OLEDB.4.0;data source=" & vgNomBdD & ";Jet OLEDB:Database Password=" & StrConnexion
                vgstrConnexionBdd = StrConnexion
            Case 1
                ' SQL Server through SQLOLEDB, with server, database, user and password all taken
                ' from the lines read from the ini file.
                ObjImpression.CodeService = 1
                ObjImpression.BaseDeDonnees = vgNomBdD
                ObjImpression.Serveur = vgNomServeur
                ObjImpression.Utilisateur = vgUserBdD
                ObjImpression.Password = vgPasswBdD
                vgstrConnexionBdd = "provider=SQLOLEDB;Server=" & vgNomServeur & ";database=" & vgNomBdD & ";UID=" & vgUserBdD & ";Password=" & vgPasswBdD
            Case 2
                ' For Oracle no database name is set on the print object; the server name from the
                ' ini file acts as the Data Source.
                ObjImpression.CodeService = 2
                ObjImpression.Serveur = vgNomServeur
                ObjImpression.Utilisateur = vgUserBdD
                ObjImpression.Password = vgPasswBdD
                vgstrConnexionBdd = "provider=OraOLEDB.Oracle;Data Source=" & vgNomServeur & ";User ID=" & vgUserBdD & ";Password=" & vgPasswBdD & ";OLEDB.NET=True;"
            Case 4
                ObjImpression.CodeService = 0
                ' Types 4 and 5 use an 11-character threshold instead of 9 before treating the
                ' name as a full path.
                If vgNomBdD.Length > 11 Then
                    ObjImpression.BaseDeDonnees = vgNomBdD
                Else
                    ObjImpression.BaseDeDonnees = System.IO.Directory.GetCurrentDirectory() & "\" & vgNomBdD
                End If
                ObjImpression.Serveur = ""
                ObjImpression.Utilisateur = ""
                ObjImpression.Password = ""
                ' OLE DB Services = -1 enables all provider services, pooling included.
                vgstrConnexionBdd = "Provider=" & strObtenirProviderACE() & ";Data Source=" & vgNomBdD & ";OLE DB Services = -1;Persist Security Info=False;"
            Case 5
                ObjImpression.CodeService = 0
                If vgNomBdD.Length > 11 Then
                    ObjImpression.BaseDeDonnees = vgNomBdD
                Else
                    ObjImpression.BaseDeDonnees = System.IO.Directory.GetCurrentDirectory() & "\" & vgNomBdD
                End If
                ObjImpression.Serveur = ""
                ObjImpression.Utilisateur = ""
                ObjImpression.Password = ""
                ' OLE DB Services = -2 is the same set without session pooling.
                vgstrConnexionBdd = "Provider=" & strObtenirProviderACE() & ";Data Source=" & vgNomBdD & ";OLE DB Services = -2;Persist Security Info=False;"
                ' Type 5 marks single-user mode and is then rewritten to 4, so anything testing
                ' TypeBaseDeDonnees afterwards sees 4.
                vgBoolMonoposte = True
                TypeBaseDeDonnees = 4
        End Select

        ' The print object gets the same connection string as vgConnexion.
        ObjImpression.ChaineConnexion = vgstrConnexionBdd

        ObjImpression.VoirNomFichier = False

        ' A new connection is created on each click; it is disposed on the refused-login and
        ' exception paths.
        vgConnexion = New OleDb.OleDbConnection
        vgConnexion.ConnectionString = vgstrConnexionBdd
        ' Any exception from the configuration check, the login or the setup below shows message 3
        ' with its text and disposes the connection.
        Try
            ' demandes des parametres de configuration.
            OuvrirDataSet("select * from configuration", T_Connexion)

            'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet T_Connexion.Tables().Rows(). Cliquez ici pour plus d'informations.
            If T_Connexion.Tables(0).Rows(0).Item(12) = 0 Then
                ' Column 12 equal to 0 with column 13 null: the update sets drpr to today minus 90
                ' days, horizon to 1 and ddal to today minus 140 days, so ddal is 50 days before
                ' drpr.
                If IsDBNull(T_Connexion.Tables(0).Rows(0).Item(13)) = True Then
                    ExecuteSQL("update configuration set drpr=" & FcDate(1, DateAdd("d", -90, Today())) & ",horizon=1,ddal=" & FcDate(1, DateAdd("d", -140, Today())))
                Else
                    ' Column 12 is 0 but column 13 is already filled: the application stops at
                    ' once through End, without a message.
                    T_Connexion.Dispose()
                    End
                End If
            Else
                If T_Connexion.Tables(0).Rows(0).Item(12) = 1 Then
                    ' With column 12 equal to 1, the check passes only when column 14 is at most
                    ' 120 days before today and column 13 is exactly 50 days earlier than column
                    ' 14; e.g. column 14 = today minus 30 and column 13 = that minus 50 passes,
                    ' while column 14 = today minus 121 fails, resets horizon to 0 and ends the
                    ' application.
                    If DateDiff("d", Today(), T_Connexion.Tables(0).Rows(0).Item(14)) < -120 Or DateDiff("d", T_Connexion.Tables(0).Rows(0).Item(14), T_Connexion.Tables(0).Rows(0).Item(13)) <> -50 Then
                        T_Connexion.Dispose()
                        ExecuteSQL("update configuration set horizon=0")
                        End
                    End If
                Else
                    ' Any column 12 value other than 0 or 1 ends the application without a
                    ' message.
                    T_Connexion.Dispose()
                    End
                End If
            End If
            ' The configuration dataset is released before ValiderConnexion fills the same
            ' variable, passed ByRef, with the user's row.
            T_Connexion.Dispose()

            If ValiderConnexion(T_Connexion) Then
                ' The user row supplies id (column 0), name (1), first name (2, null becomes ""),
                ' rights (4) and email (5).
                vgId_Util = T_Connexion.Tables(0).Rows(0).Item(0)
                vgNomUtil = T_Connexion.Tables(0).Rows(0).Item(1)
                If IsDBNull(T_Connexion.Tables(0).Rows(0).Item(2)) = True Then
                    vgPrenomUtil = ""
                Else
                    vgPrenomUtil = T_Connexion.Tables(0).Rows(0).Item(2)
                End If
                vgEmailUtil = AfficheStr(T_Connexion.Tables(0).Rows(0).Item(5))
                ObjImpression.Langue = 0
                ' Only the first 10 characters of the rights string are kept; characters 1 to 6
                ' drive the toolbar and quick-action frame below and character 10 drives the
                ' language switch, whose branches all set 0.
                DroitsUtilisateur = Mid(T_Connexion.Tables(0).Rows(0).Item(4), 1, 10)
                'langue de l'utilisateur.
                Select Case Mid(DroitsUtilisateur, 10, 1)
                    Case "0"
                        Obj_Res_Dranotra.Langage = 0
                    Case "1"
                        Obj_Res_Dranotra.Langage = 0
                    Case Else
                        Obj_Res_Dranotra.Langage = 0
                End Select

                T_Connexion.Dispose()

                FraMdp.Visible = False
                TlbDranotra.Visible = True

                'Initialisation du gestionnaire de ressources.
                Obj_Res_Dranotra.InitToolStrip(TlbDranotra, 6, New Short() {0, 2, 4, 6, 8, 10}, New Short() {13, 15, 17, 31, 54, 5}, New Short() {151, 48, 317, 200, 201, 27})
                TlbDranotra.Items(0).Text = LireChaine(151)
                TlbDranotra.Items(2).Text = LireChaine(48)
                TlbDranotra.Items(4).Text = LireChaine(317)
                TlbDranotra.Items(6).Text = LireChaine(200)
                TlbDranotra.Items(8).Text = LireChaine(206)
                TlbDranotra.Items(10).Text = LireChaine(306)

                ' FDH_Ecr adds the short time pattern to the short date and FDHBDD_Ecr adds the
                ' long time pattern, which includes seconds.
                FD_Ecr = DateTimeFormatInfo.CurrentInfo.ShortDatePattern
                FDH_Ecr = FD_Ecr & " " & DateTimeFormatInfo.CurrentInfo.ShortTimePattern
                FDHBDD_Ecr = FD_Ecr & " " & DateTimeFormatInfo.CurrentInfo.LongTimePattern

                Obj_Dates_Dranotra.AffichageDesDates = FD_Ecr
                Obj_Dates_Dranotra.AffichageDesHeures = DateTimeFormatInfo.CurrentInfo.ShortTimePattern

                vgNbDeci = 2

                ' recherche du type de la carte bleue
                OuvrirDataSet("select imal from configuration", T_Connexion)
                'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet T_Connexion.Tables().Rows(). Cliquez ici pour plus d'informations.
                vgGestCB = T_Connexion.Tables(0).Rows(0).Item(0)
                ' vgGestCB keeps the imal value read from the first configuration row.
                T_Connexion.Dispose()

                ' recherche des paramètres pour l'envoi de mail
                ' rappel : TypeEnvoiMail vaut 0 en cas de paramétrage d'un serveur SMTP,
                ' TypeEnvoiMail vaut 1 pour Outlook (version 97 ou supérieure) et 2 pour Outlook Express (version 5 ou supérieure).
                OuvrirDataSet("select * from conf_email", T_Connexion)
                ' Only the first row of conf_email is read; an empty table raises an exception
                ' that reaches the Catch after the login frame has already been hidden.
                vgMethEnvoiMail = T_Connexion.Tables(0).Rows(0).Item(0)
                ' Fields common to every sending method are set before the branch, so the branches
                ' only add method-specific values.
                MaStructMessagerie.MethEnvoi = vgMethEnvoiMail
                MaStructMessagerie.FormatFichier = 0
                MaStructMessagerie.SujetMessage = "Dranotra "
                MaStructMessagerie.EnvoiaMessage = ""
                MaStructMessagerie.ccaMessage = ""
                MaStructMessagerie.CorpsMessage = ""
                Select Case vgMethEnvoiMail
                    Case 0 'serveur SMTP
                        'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet T_Connexion.Tables().Rows(). Cliquez ici pour plus d'informations.
                        MaStructMessagerie.Serveur = T_Connexion.Tables(0).Rows(0).Item(1)
                        'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet T_Connexion.Tables().Rows(). Cliquez ici pour plus d'informations.
                        If IsDBNull(T_Connexion.Tables(0).Rows(0).Item(2)) = False Then
                            'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet T_Connexion.Tables().Rows(). Cliquez ici pour plus d'informations.
                            MaStructMessagerie.NumPortSMTP = T_Connexion.Tables(0).Rows(0).Item(2)
                        Else
                            ' Port 25 is used when the port column is null.
                            MaStructMessagerie.NumPortSMTP = 25
                        End If
                        MaStructMessagerie.UserSMTP = ""
                        MaStructMessagerie.PasswSMTP = ""
                        'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet T_Connexion.Tables().Rows(). Cliquez ici pour plus d'informations.
                        If IsDBNull(T_Connexion.Tables(0).Rows(0).Item(3)) = False Then
                            'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet T_Connexion.Tables().Rows(). Cliquez ici pour plus d'informations.
                            If T_Connexion.Tables(0).Rows(0).Item(3) = 1 Then
                                ' Authentication is turned on only when column 3 equals 1; the
                                ' user and password columns 4 and 5 are read only in that case and
                                ' otherwise stay "".
                                MaStructMessagerie.AuthentifSMTP = 1
                                'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet T_Connexion.Tables().Rows(). Cliquez ici pour plus d'informations.
                                If IsDBNull(T_Connexion.Tables(0).Rows(0).Item(4)) = False Then
                                    'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet T_Connexion.Tables().Rows(). Cliquez ici pour plus d'informations.
                                    MaStructMessagerie.UserSMTP = T_Connexion.Tables(0).Rows(0).Item(4)
                                End If
                                'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet T_Connexion.Tables().Rows(). Cliquez ici pour plus d'informations.
                                If IsDBNull(T_Connexion.Tables(0).Rows(0).Item(5)) = False Then
                                    'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet T_Connexion.Tables().Rows(). Cliquez ici pour plus d'informations.
                                    MaStructMessagerie.PasswSMTP = T_Connexion.Tables(0).Rows(0).Item(5)
                                End If
                            Else
                                MaStructMessagerie.AuthentifSMTP = 0
                            End If
                        Else
                            MaStructMessagerie.AuthentifSMTP = 0
                        End If
                        ' When the user has no email address, column 4, also the SMTP user,
                        ' becomes the sender address.
                        If vgEmailUtil = "" Then
                            'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet T_Connexion.Tables().Rows(). Cliquez ici pour plus d'informations.
                            If IsDBNull(T_Connexion.Tables(0).Rows(0).Item(4)) = False Then
                                'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet T_Connexion.Tables().Rows(). Cliquez ici pour plus d'informations.
                                vgEmailUtil = T_Connexion.Tables(0).Rows(0).Item(4)
                            End If
                        End If
                        MaStructMessagerie.ExpeditMessage = vgEmailUtil
                        ' The SMTP branch always uses "," as the address separator; the Outlook
                        ' branch takes it from column 15 only when that column is not null.
                        MaStructMessagerie.Separ = ","
                    Case 1, 2 'outlook
                        ' Each Outlook phrase column (6 to 12) is copied only when not null, so
                        ' null columns leave the matching field unset.
                        If IsDBNull(T_Connexion.Tables(0).Rows(0).Item(6)) = False Then
                            MaStructMessagerie.PhraseCde = T_Connexion.Tables(0).Rows(0).Item(6)
                        End If
                        If IsDBNull(T_Connexion.Tables(0).Rows(0).Item(7)) = False Then
                            MaStructMessagerie.PhraseExpa = T_Connexion.Tables(0).Rows(0).Item(7)
                        End If
                        If IsDBNull(T_Connexion.Tables(0).Rows(0).Item(8)) = False Then
                            MaStructMessagerie.PhraseSujet = T_Connexion.Tables(0).Rows(0).Item(8)
                        End If
                        If IsDBNull(T_Connexion.Tables(0).Rows(0).Item(9)) = False Then
                            MaStructMessagerie.PhraseCorps = T_Connexion.Tables(0).Rows(0).Item(9)
                        End If
                        If IsDBNull(T_Connexion.Tables(0).Rows(0).Item(10)) = False Then
                            MaStructMessagerie.PhrasePieceJ = T_Connexion.Tables(0).Rows(0).Item(10)
                        End If
                        If IsDBNull(T_Connexion.Tables(0).Rows(0).Item(11)) = False Then
                            MaStructMessagerie.PhraseFin = T_Connexion.Tables(0).Rows(0).Item(11)
                        End If
                        If IsDBNull(T_Connexion.Tables(0).Rows(0).Item(12)) = False Then
                            MaStructMessagerie.PhraseCC = T_Connexion.Tables(0).Rows(0).Item(12)
                        End If
                        If IsDBNull(T_Connexion.Tables(0).Rows(0).Item(15)) = False Then
                            MaStructMessagerie.Separ = T_Connexion.Tables(0).Rows(0).Item(15)
                        End If
                    ' Method 3 keeps only the common fields set before the branch.
                    Case 3 ' Lotus Note
                End Select
                ' The messaging structure is handed to the print object once, after every field
                ' for the chosen method is filled.
                ObjImpression.StructMessagerie = MaStructMessagerie

                T_Connexion.Dispose()

                System.Windows.Forms.Cursor.Current = Cursors.Default

                NumFrameEnCours = 0
                ' Shows the login label text followed by the user's name and first name.
                LblUtil.Text = LireChaine(8) & " : " & vgNomUtil & " " & vgPrenomUtil
                LblUtil.Visible = True

                'les droits sont stockes : 1er , 3e : iso ; 2 emp; 4 perso, 5 elements ; 6eme : rapide
                If Mid(DroitsUtilisateur, 1, 1) = "1" Then TlbDranotra.Items(0).Enabled = True Else TlbDranotra.Items(0).Enabled = False
                If Mid(DroitsUtilisateur, 2, 1) = "1" Then TlbDranotra.Items(2).Enabled = True Else TlbDranotra.Items(2).Enabled = False
                If Mid(DroitsUtilisateur, 3, 1) = "1" Then TlbDranotra.Items(4).Enabled = True Else TlbDranotra.Items(4).Enabled = False
                If Mid(DroitsUtilisateur, 4, 1) = "1" Then TlbDranotra.Items(6).Enabled = True Else TlbDranotra.Items(6).Enabled = False
                If Mid(DroitsUtilisateur, 5, 1) = "1" Then TlbDranotra.Items(8).Enabled = True Else TlbDranotra.Items(8).Enabled = False
                ' Character 6 equal to "1" shows the quick-action frame and initializes its three
                ' buttons.
                If Mid(DroitsUtilisateur, 6, 1) = "1" Then
                    FraRapide.Visible = True

                    Obj_Res_Dranotra.InitBouton(cmdSorties, 16, 319, 79)
                    Obj_Res_Dranotra.InitBouton(cmdRetours, 36, 320, 179)
                    Obj_Res_Dranotra.InitBouton(cmdRech, 46, 394, 170)

                    ' With rights such as "0000010000" none of the first five is granted, so
                    ' toolbar items 0 to 9 are hidden and only item 10 and the quick-action
                    ' buttons remain.
                    If Mid(DroitsUtilisateur, 1, 5) = "00000" Then
                        Dim IndicTlb As Short

                        For IndicTlb = 0 To 9
                            TlbDranotra.Items(IndicTlb).Visible = False
                        Next
                    End If
                End If

                ' demandes du nombre de prets en cours dont la date de depart est depassee
                OuvrirDataSet("select count(num_pr) from prets where etat<2 and drprdem <" & FcDate(1, Today()), T_NombrePrets)
                ' Counts loans with etat below 2 whose drprdem is before today; the label is shown
                ' only when the count is not zero.
                If T_NombrePrets.Tables(0).Rows.Count > 0 Then
                    If T_NombrePrets.Tables(0).Rows(0).Item(0) <> 0 Then
                        LblEtats0.Text = LireChaine(318) & " : " & T_NombrePrets.Tables(0).Rows(0).Item(0)
                        LblEtats0.Visible = True
                    End If
                End If
                T_NombrePrets.Dispose()

                ' Stores whatever the working directory is at this moment as the application
                ' directory.
                RepertoireApplication = System.IO.Directory.GetCurrentDirectory()

                vgIdElem = ""
                TypeSelEquip = 4 ' on ne veut pas du developpement de l'arborescence des zones

                ' Each context menu is captioned here and then published through a shared
                ' variable.
                MnuPiecesF1.Text = LireChaine(302)
                MnuPiecesF2.Text = LireChaine(303)
                MnuPiecesF3.Text = LireChaine(187) ' copier la selection
                MnuPiecesF4.Text = LireChaine(227) ' imprimer la grille
                MnuPiecesF5.Text = LireChaine(250) ' copier la cellule
                vgMenuPiece = MnuPieces

                MnuElementsF1.Text = LireChaine(228)
                MnuElementsF2.Text = LireChaine(303)
                MnuElementsF3.Text = LireChaine(187) ' copier la selection
                MnuElementsF4.Text = LireChaine(227) ' imprimer la grille
                MnuElementsF5.Text = LireChaine(250) ' copier la cellule
                vgMenuEquipement = MnuElements

                MnuBSF1.Text = LireChaine(228)
                MnuBSF3.Text = LireChaine(13) & " " & LireChaine(40)
                MnuBSF4.Text = LireChaine(187) ' copier la selection
                MnuBSF5.Text = LireChaine(227) ' imprimer la grille
                MnuBSF6.Text = LireChaine(250) ' copier la cellule
                vgMenuPretComplet = MnuBS

                ' MnuPretsF1 reuses MnuBSF3's caption; both click events are routed to
                ' MnuBSF3_Click.
                MnuPretsF1.Text = MnuBSF3.Text
                vgMenuPret = MnuPret

                MnuPGF1.Text = LireChaine(187) ' copier la selection
                MnuPGF2.Text = LireChaine(227) ' imprimer la grille
                MnuPGF3.Text = LireChaine(250) ' copier la cellule
                vgMenuPrGrid = MnuPrGrid

                ' adaptation de la taille de l'ecran.
                Width = LongueurTlb() + (Width - ClientRectangle.Width) + 10
            Else
                ' Refused login: the dataset and connection are released, message 11 is shown and
                ' focus returns to the password box while the login frame stays visible.
                T_Connexion.Dispose()
                vgConnexion.Dispose()
                System.Windows.Forms.Cursor.Current = Cursors.Default
                Obj_Res_Dranotra.Message(11, "")
                TxtMdP1.Focus()
            End If
        Catch ex As Exception
            ' Restores the cursor and shows message 3 with the exception text.
            System.Windows.Forms.Cursor.Current = Cursors.Default
            Obj_Res_Dranotra.Message(3, " : " & ex.Message)
            vgConnexion.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Enumerates the installed OLE DB providers and returns the Microsoft.ACE.OLEDB one with the
    ''' highest two-digit version at characters 21 and 22; e.g. with "Microsoft.ACE.OLEDB.12.0" and
    ''' "Microsoft.ACE.OLEDB.16.0", 12 and 16 are compared and the .16.0 name is returned.
    ''' </summary>
    Private Function strObtenirProviderACE() As String

        Dim Fournis As New OleDb.OleDbEnumerator
        Dim provider As DataRow
        Dim intEncore As Short = 0
        Dim strSourceNode As String

        'Récupère un DataTable contenant des infos sur les providers OleDb  disponibles
        For Each provider In Fournis.GetElements().Rows
            'Parcours de toute la liste
            'Si le provider commencé par "Microsoft.ACE.OLEDB" ...
            If Mid(provider(0), 1, 19) = "Microsoft.ACE.OLEDB" Then
                'Et que sa version est plus récent que précédemment.
                If intEncore < CInt(Mid(provider(0), 21, 2)) Then
                    ' The strict "<" keeps the first provider seen among equal versions; with no
                    ' ACE provider strSourceNode stays Nothing, which concatenates as an empty
                    ' provider name.
                    intEncore = CInt(Mid(provider(0), 21, 2))
                    'Alors voici le résultat :
                    strSourceNode = provider(0)
                End If
            End If
        Next

        strObtenirProviderACE = strSourceNode

    End Function

	''' <summary>
	''' Shifts each character code by 2 plus its position; e.g. "AB" gives 65+2+0 = 67 "C" and
	''' 66+2+1 = 69 "E", so "CE"; an empty input gives "" and any error from Chr gives "Erreur".
	''' </summary>
	Private Function CodagePhraseACK(ByVal strChampACoder As String) As String
		Dim shIndic As Short
		Dim chCarCode As Char
        Dim strPhraseCodee As String = ""

        Try
            'decoupage de la millisecondes en car. ascii.
            For shIndic = 0 To strChampACoder.Length - 1
                chCarCode = Chr(Asc((strChampACoder.Chars(shIndic))) + 2 + shIndic)
                strPhraseCodee = strPhraseCodee & chCarCode
            Next shIndic

            CodagePhraseACK = strPhraseCodee
        Catch ex As Exception
            CodagePhraseACK = "Erreur"
        End Try
    End Function

	''' <summary>
	''' Shows the key dialog for a 12-or-more-character code and, when shRegle is not 0 and
	''' shValidCle comes back as 2, stores dates in configuration derived from the phrase the dialog
	''' returns; there is no Try, so a shorter code raises an error to the caller.
	''' </summary>
	Private Sub DemandeCle(ByVal shRegle As Short, ByVal strChaineCodage As String)
        Dim objLireCle As FrmLireCle
        Dim datDate As Date
        Dim strChaineaConvertir As String

        objLireCle = New FrmLireCle
        ' shRegle 0 disables the dialog's save button and also skips the configuration update
        ' after it closes.
        If shRegle = 0 Then objLireCle.CmdEnregistrer.Enabled = False

        ' Interleaves characters 0 to 11 of the code with fixed characters into an 18-character
        ' key; e.g. "abcdefghijkl" gives "Aabg12hZcdk7lij2ef".
        objLireCle.txtCle.Text = "A" & strChaineCodage.Chars(0) & strChaineCodage.Chars(1) & strChaineCodage.Chars(6) & "12" & strChaineCodage.Chars(7) & "Z" & strChaineCodage.Chars(2) & strChaineCodage.Chars(3) & strChaineCodage.Chars(10) & "7" & strChaineCodage.Chars(11) & strChaineCodage.Chars(8) & strChaineCodage.Chars(9) & "2" & strChaineCodage.Chars(4) & strChaineCodage.Chars(5)
        objLireCle.shTypeValidation = shRegle
        objLireCle.strPhraseAck = strChaineCodage
        objLireCle.ShowDialog()
        If shRegle <> 0 Then
            If shValidCle = 2 Then
                ' The first six characters of the returned phrase are read as three two-character
                ' groups, "aabbcc" becoming "aa/bb/cc", and CDate parses that with the current
                ' culture's date order.
                strChaineaConvertir = objLireCle.strPhraseAck.Chars(0) & objLireCle.strPhraseAck.Chars(1) & "/" & objLireCle.strPhraseAck.Chars(2) & objLireCle.strPhraseAck.Chars(3) & "/" & objLireCle.strPhraseAck.Chars(4) & objLireCle.strPhraseAck.Chars(5)
                datDate = CDate(strChaineaConvertir)
                ' Sets drpr to the parsed date minus 33 days, horizon to -1 and ddal to today.
                ExecuteSQL("update configuration set drpr=" & FcDate(1, DateAdd("d", -33, datDate)) & ",horizon=-1,ddal=" & FcDate(1, Today()))
            End If
        End If
        ' The dialog is disposed only after strPhraseAck has been read from it.
        objLireCle.Dispose()
    End Sub

	''' <summary>
	''' Returns True when the login exists and either the stored password matches (column 6 equal to
	''' 1) or the directory login succeeds; the user row is left in oDataSet for the caller, and any
	''' exception shows message 375 and returns False.
	''' </summary>
	Private Function ValiderConnexion(ByRef oDataSet As DataSet) As Boolean
        Dim oDomaine As String
        Try
            OuvrirDataSet("select * from utilisateurs where login_u=" & FcStr(TxtMdP0.Text), oDataSet)
            ' An unknown login returns False without a message; the caller then shows message 11.
            If oDataSet.Tables(0).Rows.Count <> 0 Then
                'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet oDataSet.Tables().Rows(). Cliquez ici pour plus d'initation.
                If oDataSet.Tables(0).Rows(0).Item(6) = 1 Then
                    'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet oDataSet.Tables().Rows(). Cliquez ici pour plus d'initation.
                    If IsDBNull(oDataSet.Tables(0).Rows(0).Item(3)) = True Then
                        ValiderConnexion = False
                    Else
                        'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet oDataSet.Tables().Rows(). Cliquez ici pour plus d'initation.
                        If oDataSet.Tables(0).Rows(0).Item(3) = UCase(TxtMdP1.Text) Then
                            ValiderConnexion = True
                        Else
                            ValiderConnexion = False
                        End If
                    End If
                Else
                    'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet oDataSet.Tables().Rows(). Cliquez ici pour plus d'initation.
                    If IsDBNull(oDataSet.Tables(0).Rows(0).Item(7)) Then
                        ' With column 7 null the domain comes from LireDomaine; the directory
                        ' check receives the login as already upper-cased and the password as
                        ' typed.
                        oDomaine = LireDomaine()
                    Else
                        'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet oDataSet.Tables().Rows(). Cliquez ici pour plus d'initation.
                        oDomaine = oDataSet.Tables(0).Rows(0).Item(7)
                    End If
                    ValiderConnexion = ValidateActiveDirectoryLogin(oDomaine, TxtMdP0.Text, TxtMdP1.Text)
                End If
            Else
                ValiderConnexion = False
            End If
            ' Disposing a DataSet does not clear its tables, which is why the caller can still
            ' read the user row afterwards.
            oDataSet.Dispose()
        Catch ex As Exception
            Obj_Res_Dranotra.Message(375, ex.Message)
            ValiderConnexion = False
        End Try
    End Function

	''' <summary>
	''' Sums the widths of all toolbar items, used to size the form; e.g. items totalling 600 pixels
	''' and 16 pixels of window border give a width of 626 after the extra 10.
	''' </summary>
	Private Function LongueurTlb() As Integer
		Dim k As Short

		LongueurTlb = 0
		For k = 0 To TlbDranotra.Items.Count - 1
			LongueurTlb = LongueurTlb + (TlbDranotra.Items(k).Width)
		Next 

	End Function

    ''' <summary>
    ''' Sets the icon, buttons and labels, then reads Dranotra.ini to fill TypeBaseDeDonnees, the
    ''' database name and, for server backends, server, user and password; any failure shows message
    ''' 5 and ends the application.
    ''' </summary>
    Private Sub FrmPrincipale_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim StreamFichierIni As Object
        Dim oFileSystem As Object
        Dim StrParametre As String

        'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet Obj_Res_Dranotra.LireResIcone(). Cliquez ici pour plus d'informations.
        Me.Icon = Obj_Res_Dranotra.LireResIcone(1)

        Obj_Res_Dranotra.InitBouton(CmdVA0, 2, 0, 0)
        Obj_Res_Dranotra.InitBouton(CmdVA1, 3, 0, 0)

        'on met la langue par defaut a francais.
        Obj_Res_Dranotra.Langage = 0
        LblMdP0.Text = LireChaine(8)
        LblMdP1.Text = LireChaine(9)

        'le mot de passe est stocke decompose dans les 2 modules.
        'quand on accede a la BD, on recupere le nom de la BD.
        Try
            ' The FileSystemObject is late-bound (Option Strict Off); mode 1 opens the file for
            ' reading and the third argument 0 means it is not created, so a missing file raises
            ' the error caught below.
            oFileSystem = CreateObject("Scripting.FileSystemObject")
            StreamFichierIni = oFileSystem.OpenTextFile("Dranotra.ini", 1, 0)

            ' After an "[INFO]" line, the next line holds the type from its tenth character on,
            ' converted implicitly to the type variable; the following "NOMBDD =" line holds the
            ' name from its ninth character on, trimmed.
            While Not StreamFichierIni.AtEndOfStream()
                StrParametre = StreamFichierIni.ReadLine()
                If Mid(StrParametre, 1, 6) = "[INFO]" Then
                    StrParametre = StreamFichierIni.ReadLine()
                    TypeBaseDeDonnees = Mid(StrParametre, 10)
                    StrParametre = StreamFichierIni.ReadLine()

                    ' Arborator local ou a distance Access ou monoposte Access donc un seul parametre
                    If Mid(StrParametre, 1, 8) = "NOMBDD =" Then
                        ' File-based types 0, -1, 4 and 5 take only the name; every other type
                        ' reads three more lines, taking values from characters 13, 8 and 8 onward
                        ' as server, user and password.
                        If TypeBaseDeDonnees = 0 Or TypeBaseDeDonnees = -1 Or TypeBaseDeDonnees = 4 Or TypeBaseDeDonnees = 5 Then
                            vgNomBdD = Trim(Mid(StrParametre, 9))
                            MdPStr1 = "<DB_PWD_PART1>"
                        Else
                            vgNomBdD = Trim(Mid(StrParametre, 9))
                            StrParametre = StreamFichierIni.ReadLine()
                            vgNomServeur = Trim(Mid(StrParametre, 13))
                            StrParametre = StreamFichierIni.ReadLine()
                            vgUserBdD = Trim(Mid(StrParametre, 8))
                            StrParametre = StreamFichierIni.ReadLine()
                            vgPasswBdD = Trim(Mid(StrParametre, 8))
                        End If
                    End If
                End If
            End While

            ' The toolbar stays hidden until a login succeeds.
            StreamFichierIni.Close()
            TlbDranotra.Visible = False

            ' Both login fields are prefilled with the same default text.
            TxtMdP0.Text = "DRANOTRA"
            ' MdPStr2 and MdPStr4 are set here for the password assembled in CmdVa0_Click.
            MdPStr2 = "<DB_PWD_PART2>"
            TxtMdP1.Text = "DRANOTRA"
            MdPStr4 = "<DB_PWD_PART4>"

            ' The title shows the assembly version.
            Me.Text = "Dranotra - v" & My.Application.Info.Version.ToString

        Catch
            ' Any error while reading the file, including a type line that does not convert to a
            ' number, shows message 5 and stops the application.
            Obj_Res_Dranotra.Message(5, "")
            End
        End Try
    End Sub

    ''' <summary>
    ''' Opens the borrower summary form modally.
    ''' </summary>
    Public Sub MnuBSF1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBSF1.Click
        ' fiche recapitulative d'un emprunteur.
        Dim frm As FrmInformationEmprunteur

        frm = New FrmInformationEmprunteur
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Handles both MnuBSF3 and MnuPretsF1, which share the same caption.
    ''' </summary>
    Public Sub MnuBSF3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBSF3.Click, MnuPretsF1.Click
        ' fiche recapitulative d'un pret
        Dim frm As FrmInfoPret

        frm = New FrmInfoPret
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Errors are ignored, so a missing or empty grid in vgC1FGPrGrid does nothing.
    ''' </summary>
    Public Sub MnuCopierSelection_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuBSF4.Click, MnuPGF1.Click, MnuPiecesF3.Click, MnuElementsF3.Click
        ' copier la selection.
        On Error Resume Next
        vgC1FGPrGrid.Copy()
    End Sub

    Private Sub MnuCopierCellule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBSF6.Click, MnuPGF3.Click, MnuPiecesF5.Click, MnuElementsF5.Click
        ' copier la celoule.
        On Error Resume Next
        ' Copies the current cell of vgC1FGPrGrid; an empty or missing value makes SetText raise
        ' an error, which On Error Resume Next ignores.
        Clipboard.SetText(vgC1FGPrGrid(vgC1FGPrGrid.Row, vgC1FGPrGrid.Col))
    End Sub

    ''' <summary>
    ''' Opens the borrower summary form modally, like MnuBSF1_Click.
    ''' </summary>
    Public Sub MnuelementsF1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuElementsF1.Click
        ' fiche recapitulative d'un emprunteur.
        Dim frmInfoEmpr As FrmInformationEmprunteur

        frmInfoEmpr = New FrmInformationEmprunteur
        frmInfoEmpr.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the image path stored for borrower vgIdElem_Info through xdg-open; a null path shows
    ''' message 290 and any other error, including a missing row, is ignored.
    ''' </summary>
    Public Sub MnuelementsF2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuElementsF2.Click
        ' positionnement sur la photo.
        Dim DSDernPhoto As DataSet
        Dim pInfo As System.Diagnostics.ProcessStartInfo

        Try
            OuvrirDataSet("select f_image from emprunteurs where id_empr=" & FcStr(vgIdElem_Info), DSDernPhoto)
            'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet DSDernPhoto.Tables().Rows(). Cliquez ici pour plus d'informations.
            If IsDBNull(DSDernPhoto.Tables(0).Rows(0).Item(0)) = False Then
                pInfo = New ProcessStartInfo
                pInfo.CreateNoWindow = True
                pInfo.WindowStyle = ProcessWindowStyle.Normal
                'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet DSDernPhoto.Tables().Rows(). Cliquez ici pour plus d'informations.
                pInfo.FileName = "xdg-open" : pInfo.Arguments = ArgumentXdgOpen(DSDernPhoto.Tables(0).Rows(0).Item(0))
                pInfo.UseShellExecute = True
                'Démarre le processus explorer.exe.
                System.Diagnostics.Process.Start(pInfo)
            Else
                Obj_Res_Dranotra.Message(290, "")
            End If
        Catch ex As Exception
        End Try
        DSDernPhoto.Dispose()
    End Sub

    Public Sub MnuImprimerGrille_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuPGF2.Click, MnuBSF5.Click, MnuPiecesF4.Click, MnuElementsF4.Click
        ' impression de la grille.
        On Error Resume Next
        ' Prints vgC1FGPrGrid with vgTitrePrGrid as title through the preview dialog; errors are
        ' ignored.
        vgC1FGPrGrid.PrintGrid(vgTitrePrGrid, PrintGridFlags.ShowPreviewDialog)
    End Sub

    ''' <summary>
    ''' The piece summary form is opened modeless, unlike the borrower and loan summaries.
    ''' </summary>
    Public Sub MnuPiecesF1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuPiecesF1.Click
        ' fiche recapitulative d'une piece.
        Dim frmInfoPiece As FrmInformationPiece

        frmInfoPiece = New FrmInformationPiece
        frmInfoPiece.Show()
    End Sub

    ''' <summary>
    ''' Same as MnuelementsF2_Click but reads f_image from pieces for vgIdPiece_Info.
    ''' </summary>
    Public Sub MnuPiecesF2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuPiecesF2.Click
        ' positionnement sur la photo.
        Dim DSDernPhoto As DataSet
        Dim pInfo As System.Diagnostics.ProcessStartInfo

        Try
            OuvrirDataSet("select f_image from pieces where id_piece=" & FcStr(vgIdPiece_Info), DSDernPhoto)
            'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet DSDernPhoto.Tables().Rows(). Cliquez ici pour plus d'informations.
            If IsDBNull(DSDernPhoto.Tables(0).Rows(0).Item(0)) = False Then
                pInfo = New ProcessStartInfo
                pInfo.CreateNoWindow = True
                pInfo.WindowStyle = ProcessWindowStyle.Normal
                'UPGRADE_WARNING: Impossible de résoudre la propriété par défaut de l'objet DSDernPhoto.Tables().Rows(). Cliquez ici pour plus d'informations.
                pInfo.FileName = "xdg-open" : pInfo.Arguments = ArgumentXdgOpen(DSDernPhoto.Tables(0).Rows(0).Item(0))
                pInfo.UseShellExecute = True
                'Démarre le processus explorer.exe.
                System.Diagnostics.Process.Start(pInfo)
            Else
                Obj_Res_Dranotra.Message(290, "")
            End If
        Catch ex As Exception
        End Try
        DSDernPhoto.Dispose()
    End Sub

	''' <summary>
	''' Each toolbar click creates and shows a new modeless form, so repeated clicks open several
	''' instances.
	''' </summary>
	Private Sub TSBAdm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBAdm.Click
        Dim frmVariables As FrmAdministration

        frmVariables = New FrmAdministration
        frmVariables.Show()
    End Sub

	Private Sub _TlbPieces_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBParam.Click
		Dim frmParam As FrmParametres
		
		frmParam = New FrmParametres
		frmParam.Show()
		
	End Sub
	Private Sub _TlbPieces_Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBEmpr.Click
        Dim frmEmpr As FrmEmprunteurs

        frmEmpr = New FrmEmprunteurs
        frmEmpr.Show()
    End Sub
	Private Sub _TlbPieces_Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBArticles.Click
        Dim FrmPiec As FrmPieces


        FrmPiec = New FrmPieces
        FrmPiec.Show()
    End Sub
	''' <summary>
	''' Hides the overdue-loan label once the loan management form is opened.
	''' </summary>
	Private Sub _TlbPieces_Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBPrets.Click
        Dim frmPret As FrmGestionPrets

        LblEtats0.Visible = False
        frmPret = New FrmGestionPrets
        frmPret.Show()
	End Sub
    ''' <summary>
    ''' Closes the main form, as CmdVA1 does.
    ''' </summary>
    Private Sub TSBFin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBFin.Click
        Me.Close()
	End Sub

    Private Sub CmdVA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVA1.Click
        Me.Close()
    End Sub

    Private Sub FrmPrincipale_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Centers the quick-action frame; e.g. width 800 and frame 300 give Left 250, and an odd
        ' difference is rounded by the implicit conversion.
        FraRapide.Left = (Me.Width - FraRapide.Width) / 2
    End Sub

    Private Sub cmdSorties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSorties.Click
        Dim frmSortie As FrmMvtsRapides

        frmSortie = New FrmMvtsRapides
        ' shTypeMvtRapide 0 opens the quick form for exits; cmdRetours_Click uses 1 for returns.
        frmSortie.shTypeMvtRapide = 0
        frmSortie.ShowDialog()
    End Sub

    Private Sub cmdRetours_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRetours.Click
        Dim frmSortie As FrmMvtsRapides

        frmSortie = New FrmMvtsRapides
        frmSortie.shTypeMvtRapide = 1
        frmSortie.ShowDialog()
    End Sub

    Private Sub cmdRech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRech.Click
        Dim xFrmDemandePiece As FrmCherchePiece
        Dim MaFrmInfoPiece As FrmInformationPiece

        xFrmDemandePiece = New FrmCherchePiece
        xFrmDemandePiece.ShowDialog()
        xFrmDemandePiece.Dispose()

        'selection de la/les piece(s).
        If RetourValide = True Then
            vgIdPiece_Info = vgIdPiece

            MaFrmInfoPiece = New FrmInformationPiece
            MaFrmInfoPiece.Show()
        End If
    End Sub
End Class
