' Stand-in for System.Data.OleDb.OleDbTransaction: a MariaDB transaction (MySqlConnector).
Imports MySqlConnector

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Unlike OleDbTransaction, this offers no Dispose, Connection or IsolationLevel.
    ''' </summary>
    Public Class OleDbTransaction

        Friend Transaction As MySqlTransaction

        Friend Sub New(ByVal oTransaction As MySqlTransaction)
            Transaction = oTransaction
        End Sub

        Public Sub Commit()
            Transaction.Commit()
        End Sub

        Public Sub Rollback()
            Transaction.Rollback()
        End Sub

    End Class

End Namespace
