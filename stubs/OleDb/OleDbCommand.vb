' Stand-in for System.Data.OleDb.OleDbCommand and its parameters: the SQL goes unchanged to MariaDB (MySqlConnector); parameters are positional (?).
Imports MySqlConnector

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand

        Friend Commande As New MySqlCommand
        Private oConnexion As OleDbConnection
        Private oTransaction As OleDbTransaction

        Public Sub New(ByVal strRequete As String)
            Commande.CommandText = strRequete
            Parameters = New OleDbParameterCollection(Commande.Parameters)
        End Sub

        Public ReadOnly Property Parameters As OleDbParameterCollection

        Public Property Connection As OleDbConnection
            Get
                Return oConnexion
            End Get
            Set(ByVal Value As OleDbConnection)
                oConnexion = Value
                ' Setting Nothing throws a NullReferenceException here, unlike OleDbCommand, which
                ' accepts a null connection.
                Commande.Connection = Value.Connexion
            End Set
        End Property

        Public Property Transaction As OleDbTransaction
            Get
                Return oTransaction
            End Get
            Set(ByVal Value As OleDbTransaction)
                oTransaction = Value
                Commande.Transaction = If(Value Is Nothing, Nothing, Value.Transaction)
            End Set
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return Commande.ExecuteNonQuery()
        End Function

        Public Sub Dispose()
            Commande.Dispose()
        End Sub

    End Class

    Public Class OleDbParameterCollection

        Private Parametres As MySqlParameterCollection

        Friend Sub New(ByVal oParametres As MySqlParameterCollection)
            Parametres = oParametres
        End Sub

        ' OLE DB ne lie les paramètres que par leur rang : le nom n'est pas transmis.
        Public Sub AddWithValue(ByVal strNom As String, ByVal Valeur As Object)
            ' Returns nothing, unlike OleDbParameterCollection.AddWithValue, which returns the new
            ' OleDbParameter.
            Parametres.AddWithValue("", Valeur)
        End Sub

    End Class

End Namespace
