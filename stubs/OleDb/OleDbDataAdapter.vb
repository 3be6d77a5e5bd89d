' Stand-in for System.Data.OleDb.OleDbDataAdapter: fills a DataSet from MariaDB (MySqlConnector), columns in the order and types of the query.
Imports MySqlConnector

Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter

        Public ReadOnly Property SelectCommand As OleDbCommand
        Private Adaptateur As MySqlDataAdapter

        Public Sub New(ByVal strRequete As String, ByVal oConnexion As OleDbConnection)
            SelectCommand = New OleDbCommand(strRequete)
            SelectCommand.Connection = oConnexion
            Adaptateur = New MySqlDataAdapter(SelectCommand.Commande)
        End Sub

        Public Function Fill(ByVal oDataSet As DataSet) As Integer
            Return Adaptateur.Fill(oDataSet)
        End Function

        Public Sub Dispose()
            Adaptateur.Dispose()
        End Sub

    End Class

End Namespace
