' Stands in for System.Data.OleDb.OleDbParameterCollection (Jet / Access): hands on to SQLite
' (Mono.Data.Sqlite). Parameters bind by position to the "?" placeholders; their names are ignored.

Namespace Global.System.Data.OleDb

    Public Class OleDbParameter
        Public ParameterName As String
        Public Value As Object
    End Class

    Public Class OleDbParameterCollection
        Friend lstParams As New List(Of OleDbParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim prm As New OleDbParameter
            prm.ParameterName = parameterName
            prm.Value = value
            lstParams.Add(prm)
            Return prm
        End Function

        Public Sub Clear()
            lstParams.Clear()
        End Sub
    End Class

End Namespace
