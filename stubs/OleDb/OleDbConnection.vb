' Stand-in for System.Data.OleDb.OleDbConnection: the provider OraOLEDB.Oracle is served by the MariaDB server named in Data Source (MySqlConnector); other providers are not registered.
Imports System.Data.Common
Imports MySqlConnector

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend Connexion As New MySqlConnection
        Public Property ConnectionString As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal strConnexion As String)
            ConnectionString = strConnexion
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Connexion.State
            End Get
        End Property

        ' Data Source = serveur[:port]. Comme un utilisateur Oracle possède son schéma, la base est celle qui porte
        ' le nom de l'utilisateur (un nom d'utilisateur Oracle ne tient pas compte de la casse).
        Public Sub Open()
            Dim Chaine As New DbConnectionStringBuilder
            Dim Cible As New MySqlConnectionStringBuilder
            Dim Fournisseur As String = ""
            Dim Serveur() As String

            Chaine.ConnectionString = ConnectionString
            If Chaine.ContainsKey("Provider") Then Fournisseur = Chaine("Provider")
            If Fournisseur = "" Then
                Throw New ArgumentException("An OLE DB Provider was not specified in the ConnectionString.  An example would be, 'Provider=SQLOLEDB;'.")
            End If
            If String.Compare(Fournisseur, "OraOLEDB.Oracle", True) <> 0 Then
                Throw New InvalidOperationException("The '" & Fournisseur & "' provider is not registered on the local machine.")
            End If
            Serveur = CStr(Chaine("Data Source")).Split(":"c)
            Cible.Server = Serveur(0)
            If Serveur.Length > 1 Then Cible.Port = CUInt(Serveur(1))
            Cible.UserID = LCase(Chaine("User ID"))
            Cible.Password = Chaine("Password")
            Cible.Database = Cible.UserID
            ' Le serveur tourne en NO_BACKSLASH_ESCAPES : les paramètres sont écrits de même.
            Cible.NoBackslashEscapes = True
            Connexion.ConnectionString = Cible.ConnectionString
            Connexion.Open()
        End Sub

        Public Sub Close()
            Connexion.Close()
        End Sub

        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Connexion.BeginTransaction())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Connexion.Dispose()
        End Sub

    End Class

End Namespace
