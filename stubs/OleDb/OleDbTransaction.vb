' Stands in for System.Data.OleDb.OleDbTransaction (Jet / Access): hands on to SQLite (Mono.Data.Sqlite).
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbTransaction
        Friend trans As SqliteTransaction

        Friend Sub New(ByVal sqliteTrans As SqliteTransaction)
            trans = sqliteTrans
        End Sub

        Public Sub Commit()
            trans.Commit()
        End Sub

        Public Sub Rollback()
            trans.Rollback()
        End Sub

        Public Sub Dispose()
            trans.Dispose()
        End Sub
    End Class

End Namespace
