Imports System.Data.OleDb
Module mdlInsertData
    Dim con As New OleDbConnection(constr)
    Public Sub insertData(ByVal colNM As String, ByVal tableNM As String, ByVal insertCols As String)
        Dim insCmd As New OleDbCommand
        Try
            If con.State <> 0 Then
                con.Close()
            End If
            con.Open()
            insCmd.Connection = con
            insCmd.CommandText = "insert into " & tableNM & " (" & colNM & ") values(" & insertCols & ")"
            insCmd.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub
End Module
