' Stands in for System.Data.OleDb.OleDbConnection (Jet / Access): hands on to SQLite (Mono.Data.Sqlite).
' "Data Source=" names the file, an SQLite database under the .mdb name; provider and password are
' ignored. A missing file is created from the .sql script of the same name beside it.
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Private strFile As String = ""
        Friend con As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            For Each strPart As String In connectionString.Split(";"c)
                Dim iEq As Integer = strPart.IndexOf("="c)
                If iEq > 0 AndAlso strPart.Substring(0, iEq).Trim().ToLower() = "data source" Then
                    strFile = strPart.Substring(iEq + 1).Trim().Replace("\", "/")
                End If
            Next
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                If con Is Nothing Then Return ConnectionState.Closed
                Return con.State
            End Get
        End Property

        Public Sub Open()
            Dim strScript As String = Path.ChangeExtension(strFile, ".sql")
            Dim bCreate As Boolean = Not File.Exists(strFile) AndAlso File.Exists(strScript)
            con = New SqliteConnection("Data Source=" & strFile & ";FailIfMissing=" & (Not bCreate).ToString())
            con.Open()
            If bCreate Then
                Using cmd As New SqliteCommand(File.ReadAllText(strScript), con)
                    cmd.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            If con IsNot Nothing Then con.Close()
        End Sub

        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(con.BeginTransaction())
        End Function
    End Class

End Namespace
