' Stand-in for System.Data.OleDb.OleDbEnumerator: the OLE DB providers of this machine, that is OraOLEDB.Oracle alone.
Namespace Global.System.Data.OleDb

    Public Class OleDbEnumerator

        Public Function GetElements() As DataTable
            Dim Table As New DataTable

            Table.Columns.Add("SOURCES_NAME")
            Table.Rows.Add("OraOLEDB.Oracle")
            Return Table
        End Function

    End Class

End Namespace
