' Stands in for System.Data.OleDb.OleDbDataAdapter (Jet / Access): hands on to SQLite (Mono.Data.Sqlite).
' Fill is the real DbDataAdapter's: it appends to an existing table, adds new columns, creates the
' table for zero rows and renames duplicate column names.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter
        Public SelectCommand As OleDbCommand

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Using cmd As SqliteCommand = SelectCommand.ToSqlite()
                Using adp As New SqliteDataAdapter(cmd)
                    Return adp.Fill(dataSet, srcTable)
                End Using
            End Using
        End Function

        Public Sub Dispose()
        End Sub
    End Class

End Namespace
