' Stands in for JRO (Jet and Replication Objects): JetEngine.CompactDatabase, done with SQLite's
' VACUUM INTO through the OleDb stand-in. The target file must not exist yet.
Imports System.Data.OleDb

Namespace Global.JRO

    Public Class JetEngine
        Public Sub CompactDatabase(ByVal SourceConnection As String, ByVal Destconnection As String)
            Dim cnn As New OleDbConnection(SourceConnection)
            cnn.Open()
            Try
                Dim cmd As New OleDbCommand("VACUUM INTO '" & JetSql.FileOf(Destconnection).Replace("'", "''") & "'", cnn)
                cmd.ExecuteNonQuery()
            Finally
                cnn.Close()
            End Try
        End Sub
    End Class

End Namespace
