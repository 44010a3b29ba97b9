' Stands in for System.Data.OleDb.OleDbDataReader (Jet / Access): hands on to SQLite (Mono.Data.Sqlite).
' All rows are read when the command runs, so a reader left open holds no lock on the database.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbDataReader
        Private strNames() As String
        Private lstRows As New List(Of Object())
        Private iRow As Integer = -1

        Friend Sub New(ByVal rdr As SqliteDataReader)
            ReDim strNames(rdr.FieldCount - 1)
            For i As Integer = 0 To rdr.FieldCount - 1
                strNames(i) = rdr.GetName(i)
            Next
            While rdr.Read()
                Dim values(rdr.FieldCount - 1) As Object
                rdr.GetValues(values)
                lstRows.Add(values)
            End While
        End Sub

        Public Function Read() As Boolean
            iRow += 1
            Return iRow < lstRows.Count
        End Function

        Default Public ReadOnly Property Item(ByVal index As Integer) As Object
            Get
                Return lstRows(iRow)(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                For i As Integer = 0 To strNames.Length - 1
                    If String.Compare(strNames(i), name, True) = 0 Then Return lstRows(iRow)(i)
                Next
                Throw New IndexOutOfRangeException(name)
            End Get
        End Property

        Public Sub Close()
        End Sub
    End Class

End Namespace
