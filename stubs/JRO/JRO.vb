' Stand-in for JRO.JetEngine (Jet and Replication Objects), which compacts an Access database. The databases here
' are SQLite files (see stubs/OleDb): CompactDatabase writes a compacted copy of the source file to the destination
' with VACUUM INTO. Both arguments are OLE DB connection strings; as with Jet, the destination must not exist yet.
Imports Mono.Data.Sqlite

Namespace Global.JRO

    Public Class JetEngine

        Public Sub CompactDatabase(SourceConnection As String, DestConnection As String)
            Dim destination As String = System.Data.OleDb.OleDbConnection.DataSourcePath(DestConnection)
            Using c As SqliteConnection = System.Data.OleDb.OleDbConnection.OpenFile(SourceConnection)
                Using cmd As New SqliteCommand("VACUUM INTO ?", c)
                    cmd.Parameters.Add(New SqliteParameter() With {.Value = destination})
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub

    End Class

End Namespace
