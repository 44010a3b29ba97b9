' Stands in for System.Data.OleDb.OleDbCommand (Jet / Access): hands on to SQLite (Mono.Data.Sqlite).
' The Jet syntax the program uses is turned into SQLite's: #MM/dd/yyyy# to 'yyyy-MM-dd',
' "select top N ..." to "select ... limit N", table names that start with a digit quoted. Dates are
' stored as ISO text: a Date value, or a string or quoted literal in M/d/yyyy form in a statement that
' names a table declaring a DATETIME column (elsewhere such a string is text, kept as given).
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Public Connection As OleDbConnection
        Public CommandText As String = ""
        Public Transaction As OleDbTransaction
        Public ReadOnly Parameters As New OleDbParameterCollection

        Private Shared strUsDates() As String = {"M/d/yyyy", "M/d/yyyy H:mm:ss"}

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = ToSqlite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Using cmd As SqliteCommand = ToSqlite()
                Using rdr As SqliteDataReader = cmd.ExecuteReader()
                    Return New OleDbDataReader(rdr)
                End Using
            End Using
        End Function

        Friend Function ToSqlite() As SqliteCommand
            Dim bDates As Boolean = NamesDateTable()
            Dim cmd As New SqliteCommand(ToSqliteSql(CommandText, bDates), Connection.con)
            If Transaction IsNot Nothing Then cmd.Transaction = Transaction.trans
            For Each prm As OleDbParameter In Parameters.lstParams
                Dim sqlPrm As New SqliteParameter
                sqlPrm.Value = ToSqliteValue(prm.Value, bDates)
                cmd.Parameters.Add(sqlPrm)
            Next
            Return cmd
        End Function

        Private Function NamesDateTable() As Boolean
            Using cmd As New SqliteCommand("select name from sqlite_master where type='table' and sql like '%DATETIME%'", Connection.con)
                Using rdr As SqliteDataReader = cmd.ExecuteReader()
                    While rdr.Read()
                        If Regex.IsMatch(CommandText, "\b" & Regex.Escape(rdr.GetString(0)) & "\b", RegexOptions.IgnoreCase) Then Return True
                    End While
                End Using
            End Using
            Return False
        End Function

        Private Shared Function ToSqliteSql(ByVal strSql As String, ByVal bDates As Boolean) As String
            Dim strLimit As String = ""
            Dim mTop As Match = Regex.Match(strSql, "^\s*select\s+top\s+(\d+)\s", RegexOptions.IgnoreCase)
            If mTop.Success Then
                strLimit = " limit " & mTop.Groups(1).Value
                strSql = "select " & strSql.Substring(mTop.Length)
            End If
            ' Even pieces lie outside quoted literals, odd pieces inside them.
            Dim strPieces() As String = strSql.Split("'"c)
            For i As Integer = 0 To strPieces.Length - 1
                If i Mod 2 = 0 Then
                    strPieces(i) = Regex.Replace(strPieces(i), "#(\d{1,2})[/-](\d{1,2})[/-](\d{4})#", AddressOf JetDate)
                    strPieces(i) = Regex.Replace(strPieces(i), "\b(\d+_\w+)", """$1""")
                Else
                    strPieces(i) = CStr(ToSqliteValue(strPieces(i), bDates))
                End If
            Next
            Return String.Join("'", strPieces) & strLimit
        End Function

        Private Shared Function JetDate(ByVal m As Match) As String
            Return "'" & IsoDate(New Date(CInt(m.Groups(3).Value), CInt(m.Groups(1).Value), CInt(m.Groups(2).Value))) & "'"
        End Function

        Private Shared Function ToSqliteValue(ByVal value As Object, ByVal bDates As Boolean) As Object
            Dim dt As Date
            If TypeOf value Is Date Then
                Return IsoDate(CDate(value))
            ElseIf bDates AndAlso TypeOf value Is String AndAlso Date.TryParseExact(CStr(value), strUsDates, CultureInfo.InvariantCulture, DateTimeStyles.None, dt) Then
                Return IsoDate(dt)
            End If
            Return value
        End Function

        Private Shared Function IsoDate(ByVal dt As Date) As String
            If dt.TimeOfDay = TimeSpan.Zero Then Return dt.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
            Return dt.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End Function
    End Class

End Namespace
