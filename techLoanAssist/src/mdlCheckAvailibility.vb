Imports System.Data.OleDb
''' <summary>
''' Each function opens its own connection from constr and builds a select from caller-supplied
''' column and table text. It answers whether at least one row comes back. Any exception inside the
''' Try is caught without action, so the function returns its default of False.
''' </summary>
Module mdlCheckAvailibility
    ''' <summary>
    ''' condCol is a complete where-clause expression, not just a column name, because it is
    ''' appended after "where" unchanged. The rows are loaded into a DataSet only to be counted.
    ''' </summary>
    Public Function isNoPresent(ByVal coloName As String, ByVal tablName As String, ByVal condCol As String) As Boolean
        Dim con As New OleDbConnection(constr)
        Dim selCmd As New OleDbCommand
        Dim selDa As New OleDbDataAdapter
        Dim selDs As New DataSet
        Try
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            selCmd.Connection = con
            selCmd.CommandText = "select " & coloName & " from " & tablName & " where " & condCol
            selDa.SelectCommand = selCmd
            selDa.Fill(selDs, "Prsnt_tbls")
            ' Count - 1 >= 0 is the same test as Count >= 1: an empty result gives -1 and False,
            ' and one row gives 0 and True.
            If selDs.Tables("Prsnt_tbls").Rows.Count - 1 >= 0 Then
                isNoPresent = True
            Else
                isNoPresent = False
            End If
            selDs.Tables("Prsnt_tbls").Rows.Clear()
            selDs.Dispose()
            selDa.Dispose()
            con.Close()
        Catch ex As Exception

        End Try
    End Function
    Public Function isNothingPresent(ByVal coloName As String, ByVal tablName As String, ByVal condCol As String, ByVal match As String) As Boolean
        Dim con As New OleDbConnection(constr)
        Dim selCmd As New OleDbCommand
        Dim selDr As OleDbDataReader
        Try
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            selCmd.Connection = con
            ' With one bound value, "not in (?)" acts like "<> ?", so the result is True when some
            ' row has a condCol value other than match.
            selCmd.CommandText = "select " & coloName & " from " & tablName & " where " & condCol & " not in (?) "
            ' OLE DB binds parameters by position, so the "?" name is only a label, and this
            ' single parameter fills the single placeholder above.
            selCmd.Parameters.AddWithValue("?", match)
            selDr = selCmd.ExecuteReader
            If selDr.Read Then
                isNothingPresent = True
            Else
                isNothingPresent = False
            End If

        Catch ex As Exception

        End Try
        ' Close sits after the Try block, so the connection is closed whether the query succeeded
        ' or threw.
        con.Close()
    End Function
    Public Function isValuePresent(ByVal coloName As String, ByVal tablName As String, ByVal condCol As String, ByVal match As String) As Boolean
        Dim con As New OleDbConnection(constr)
        Dim selCmd As New OleDbCommand
        Dim selDr As OleDbDataReader
        Try
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            selCmd.Connection = con
            ' Only when both condCol and match are empty is the unfiltered form used, and it then
            ' reports whether the table holds any rows at all.
            If condCol = "" And match = "" Then
                selCmd.CommandText = "select " & coloName & " from " & tablName
            Else
                selCmd.CommandText = "select " & coloName & " from " & tablName & " where " & condCol & "=? "
                selCmd.Parameters.AddWithValue("?", match)
            End If

            selDr = selCmd.ExecuteReader
            If selDr.Read Then
                isValuePresent = True
            Else
                isValuePresent = False
            End If
        Catch ex As Exception

        End Try
        con.Close()
    End Function
End Module
