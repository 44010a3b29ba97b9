Imports System.Data.OleDb
Module mdlInsertData
    Dim con As New OleDbConnection(constr)
    ''' <summary>insertCols holds a ? for each of the values, which are bound in order. True when the row was inserted.</summary>
    Public Function insertData(ByVal colNM As String, ByVal tableNM As String, ByVal insertCols As String, ByVal ParamArray values() As Object) As Boolean
        Dim insCmd As New OleDbCommand
        Try
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            insCmd.Connection = con
            insCmd.CommandText = "insert into " & tableNM & " (" & colNM & ") values(" & insertCols & ")"
            For Each value In values
                insCmd.Parameters.AddWithValue("?", value)
            Next
            insCmd.ExecuteNonQuery()
            insertData = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
        End Try
        con.Close()
    End Function
End Module
