' Stand-in for the OLE DB client, which Mono lacks (its own OleDbConnection throws in the
' constructor). The program only creates a connection and hands it to sev.x.DBSelect, which reads
' the Data Source from ConnectionString.
Namespace System.Data.OleDb

    Public Class OleDbConnection

        Public Property ConnectionString As String

        Public Sub New(strCONNECTION As String)
            ConnectionString = strCONNECTION
        End Sub

    End Class

End Namespace
