Imports System.Data.OleDb
Module mdlCmbFunction
    ''' <summary>
    ''' comboFill, comboFillManualData and combo share this one connection, and each closes it if it
    ''' is still open before reopening. A call that threw while the connection was open therefore
    ''' does not block the next one. Its string is taken from constr when the module initializes.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    ''' <summary>
    ''' Binds cmb to a BindingSource of distinct coloName values; condCol is a whole where-clause
    ''' expression, or "" for no filter. If anything fails, the combo keeps the empty source set
    ''' just below.
    ''' </summary>
    Public Sub comboFill(ByVal cmb As ComboBox, ByVal coloName As String, ByVal tablName As String, ByVal condCol As String)

        cmb.Text = ""
        Dim selCmd As New OleDbCommand
        ' Setting an empty source before the query clears the old list at once, so a failed query
        ' leaves an empty combo rather than stale values.
        cmb.DataSource = New BindingSource
        Dim bs As New BindingSource
        Dim intCount As Integer = 0
        Dim selDa As New OleDbDataAdapter
        Dim selDs As New DataSet

        Try

            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            selCmd.Connection = con
            If condCol = "" Then
                selCmd.CommandText = "select distinct(" & coloName & ") from " & tablName
            Else
                selCmd.CommandText = "select distinct(" & coloName & ") from " & tablName & " where " & condCol
            End If
            selDa.SelectCommand = selCmd
            selDa.Fill(selDs, "TableDtls")

            ' For these named combos "All" is added before any data, so it sits at index 0 and the
            ' database values start at index 1.
            If cmb.Name = "cmbBowRpt" Or cmb.Name = "cmbAdjRcptNo" Or cmb.Name = "cmbCustNm" Or cmb.Name = "cmbCust" Or cmb.Name = "cmbGrp" Or cmb.Name = "cmbEmailCompNm" Then
                bs.Add("All")
            End If

            While intCount <= selDs.Tables("TableDtls").Rows.Count - 1
                bs.Add(selDs.Tables("TableDtls").Rows(intCount)(coloName).ToString)
                intCount = intCount + 1
            End While
            selDs.Tables("TableDtls").Rows.Clear()

            cmb.DataSource = bs

            ' -1 leaves nothing selected, so the combo shows empty text instead of the first value
            ' or "All".
            cmb.SelectedIndex = -1
            selDs.Dispose()
            selDa.Dispose()
            con.Close()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Runs the same distinct query as comboFill, but puts the values straight into Items with no
    ''' "All" entry. It is for combos filled item by item rather than bound to a data source.
    ''' </summary>
    Public Sub comboFillManualData(ByVal cmb As ComboBox, ByVal coloName As String, ByVal tablName As String, ByVal condCol As String)

        cmb.Text = ""
        Dim selCmd As New OleDbCommand
        cmb.Items.Clear()
        cmb.SelectedIndex = -1
        cmb.Text = ""
        Dim intCount As Integer = 0
        Dim selDa As New OleDbDataAdapter
        Dim selDs As New DataSet

        Try

            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            selCmd.Connection = con
            If condCol = "" Then
                selCmd.CommandText = "select distinct(" & coloName & ") from " & tablName
            Else
                selCmd.CommandText = "select distinct(" & coloName & ") from " & tablName & " where " & condCol
            End If
            selDa.SelectCommand = selCmd
            selDa.Fill(selDs, "TableDtls")

            While intCount <= selDs.Tables("TableDtls").Rows.Count - 1
                cmb.Items.Add(selDs.Tables("TableDtls").Rows(intCount)(coloName).ToString)
                intCount = intCount + 1
            End While
            selDs.Tables("TableDtls").Rows.Clear()
            cmb.SelectedIndex = -1
            selDs.Dispose()
            selDa.Dispose()
            con.Close()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Doubles every single quote so text can sit inside a single-quoted SQL literal in a
    ''' hand-built condition; for example, it's becomes it''s. Because the parameter is untyped, the
    ''' result is Object.
    ''' </summary>
    Public Function StrQuoteReplace(ByVal strValue) As Object
        Return Replace(strValue, "'", "''")
    End Function
    ''' <summary>
    ''' Aliasing the requested column or expression to txt lets the value be read back by one fixed
    ''' name. Returns the first row's value as text, "" when no row matches, and Nothing if an
    ''' exception is raised. The local con declared here hides the module-level connection.
    ''' </summary>
    Public Function GetValuefromID(ByVal coloName As String, ByVal tablName As String, ByVal condCol As String) As String
        Dim con As New OleDbConnection(constr)
        Dim sCm As New OleDbCommand
        Dim da1 As New OleDbDataAdapter
        Dim ds1 As New DataSet
        Try
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            sCm.Connection = con
            If condCol = "" Then
                sCm.CommandText = "select " & coloName & " as txt from " & tablName
            Else
                sCm.CommandText = "select " & coloName & " as txt from " & tablName & " where " & condCol
            End If

            da1.SelectCommand = sCm
            da1.Fill(ds1, "Temp_tbls")
            ' At least one row is required, and only row 0 is read even if the condition matches
            ' several.
            If ds1.Tables("Temp_tbls").Rows.Count - 1 >= 0 Then
                GetValuefromID = ds1.Tables("Temp_tbls").Rows(0)("txt").ToString
            Else
                GetValuefromID = ""
            End If
            ds1.Tables("Temp_tbls").Rows.Clear()
            ds1.Dispose()
            da1.Dispose()
            con.Close()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Works like GetValuefromID, but against constrTemp, the local database, and through a data
    ''' reader that reads only the first row.
    ''' </summary>
    Public Function GetValuefromSerialID(ByVal coloName As String, ByVal tablName As String, ByVal condCol As String) As String
        Dim con As New OleDbConnection(constrTemp)
        Dim sCm As New OleDbCommand
        Dim selDa As OleDbDataReader
        Try
            ' State 0 is ConnectionState.Closed.
            If con.State <> 0 Then
                con.Close()
            End If
            con.Open()
            sCm.Connection = con
            If condCol = "" Then
                sCm.CommandText = "select " & coloName & " as txt from " & tablName & ""
            Else
                sCm.CommandText = "select " & coloName & " as txt from " & tablName & " where " & condCol
            End If
            selDa = sCm.ExecuteReader
            If selDa.Read Then
                GetValuefromSerialID = selDa("txt").ToString
            Else
                GetValuefromSerialID = ""
            End If
            selDa.Close()
            con.Close()
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Fills cmb with one entry per BankDetails_tb row. Each entry joins the three caller-named
    ''' columns, aliased to distCol, distCol1 and distCol2, with " | ", so values X, Y and Z give "X
    ''' | Y | Z".
    ''' </summary>
    Public Sub combo(ByVal cmb As ComboBox, ByVal strColNm As String, ByVal strColNm1 As String, ByVal strColNm2 As String)
        cmb.Items.Clear()
        cmb.Text = ""
        Dim selCmd As New OleDbCommand
        Dim selDa As New OleDbDataAdapter
        Dim selDs As New DataSet

        Dim intCount As Integer = 0
        Try
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            selCmd.Connection = con
            selCmd.CommandText = "select " & strColNm & " as distCol ," & strColNm1 & " as distCol1 ," & strColNm2 & " as distCol2 from BankDetails_tb "
            selDa.SelectCommand = selCmd
            selDa.Fill(selDs, "Bank")
            While intCount <= selDs.Tables("Bank").Rows.Count - 1
                ' "All" is inserted only while the first row is handled, so an empty table gives a
                ' completely empty combo with no "All" entry.
                If intCount = 0 Then
                    If cmb.Name = "cmbGrp" Or cmb.Name = "cmbCust" Then
                        cmb.Items.Add("All")
                    End If
                End If
                cmb.Items.Add(selDs.Tables("Bank").Rows(intCount)("distCol") & " | " & selDs.Tables("Bank").Rows(intCount)("distCol1") & " | " & selDs.Tables("Bank").Rows(intCount)("distCol2"))
                intCount = intCount + 1
            End While
            selDs.Tables("Bank").Rows.Clear()
            con.Close()
        Catch ex As Exception

        End Try
    End Sub
End Module
