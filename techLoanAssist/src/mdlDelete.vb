Imports System.Data.OleDb
Module mdlDelete
    Public Function deleData(ByVal tableNM As String, ByVal ColumnNM As String) As Boolean
        Dim delCmd As New OleDbCommand
        Dim con As New OleDbConnection(constr)
        Try
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            delCmd.Connection = con
            ' ColumnNM is the whole condition placed after where, such as "Bank_ID=1", joined into
            ' the text as given.
            delCmd.CommandText = "delete from " & tableNM & " where " & ColumnNM
            ' An exception leaves the result unset, so the function returns False, the same as
            ' when no row matched.
            If delCmd.ExecuteNonQuery > 0 Then
                deleData = True
            Else
                deleData = False
            End If
        Catch ex As Exception

        End Try
        con.Close()
    End Function
End Module
