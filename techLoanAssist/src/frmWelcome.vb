' Lists the companies stored in Company_Details_tb in a grid and opens the main form for the
' company the user picks. Picking a row by double-click or key press stores its id in the shared
' strCmpId and shows its name on frmNewMain, then sets which menus and permission flags are on for
' that company, then hides this form. All menus and flags are first switched off; an active
' Employee gets back only what its User_Control rows grant, and any other login gets everything.
' One connection is reused by both queries, each closing it before opening.
Imports System.Data.OleDb
Public Class frmWelcome
    ''' <summary>
    ''' Shared by loadCompanyDetails and UserRights; each closes it if needed, opens it, and closes
    ''' it after a successful read.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    Private Sub frmWelcome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Employee logins cannot add companies; every other log type sees the Add button.
        If strLogType = "Employee" Then
            btnAdd.Visible = False
        Else
            btnAdd.Visible = True
        End If

        loadCompanyDetails()
        dgvComp.Select()
    End Sub
    Dim strLocalVersonChck As String = ""
    Public Sub loadCompanyDetails()
        ' The grid is cleared first, so calling this public method again replaces the rows instead
        ' of appending duplicates.
        dgvComp.Rows.Clear()
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim i As Integer = 0
        Try
            ' Closing the shared connection first, unless it is Closed, keeps Open from failing on
            ' a connection that is already open.
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "select CompId,Company_Name from Company_Details_tb"
            da.SelectCommand = cmd
            da.Fill(ds, "Company_Details_tb")
            ' Copies each fetched row into the grid, id in column 0 and name in column 1; with 3
            ' rows, i runs 0 to 2, and an empty table adds nothing.
            Do While i <= ds.Tables("Company_Details_tb").Rows.Count - 1
                Me.dgvComp.Rows.Add(ds.Tables("Company_Details_tb").Rows(i)("CompId"),
ds.Tables("Company_Details_tb").Rows(i)("Company_Name"))
                i = i + 1
            Loop
            ds.Tables("Company_Details_tb").Rows.Clear()
            da.Dispose()
            ds.Dispose()
            con.Close()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Serves both the close picture and Button1; the application exits only when the message
    ''' dialog reports "Ok", so Cancel leaves this form open.
    ''' </summary>
    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, Button1.Click
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = True
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        frmMessgage.btnClose.Text = "Cancel"
        frmMessgage.lblMessage.Text = "Are You Sure You Want to Exit?"
        frmMessgage.ShowDialog(Me)
        If frmMessgage.strClickbtn = "Ok" Then
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' The id must be stored in strCmpId before UserRights runs, because the rights query filters
    ''' on Cmp_ID.
    ''' </summary>
    Private Sub dgvComp_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvComp.CellMouseDoubleClick
        Try
            frmNewMain.lblCompNm.Text = dgvComp.Item(1, e.RowIndex).Value
            strCmpId = dgvComp.Item(0, e.RowIndex).Value
            frmNewMain.lblLogNm.Text = strLoginNm
            UserRights()
            Me.Hide()
            frmNewMain.Show()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the menu panels and every per-group add, edit, delete and list flag to the same value,
    ''' so one call grants or removes all form rights together.
    ''' </summary>
    Private Sub FormVisibleValue(ByVal strEnable As Boolean)
        frmNewMain.tlpMnuBnk.Visible = strEnable
        frmNewMain.tlpMnuChqBk.Visible = strEnable
        frmNewMain.tlpMnuCust.Visible = strEnable
        frmNewMain.tlpMnuIssue.Visible = strEnable
        frmNewMain.tlpMnuDep.Visible = strEnable
        frmNewMain.tlpMnuPDC.Visible = strEnable
        frmNewMain.tlpMnuWIth.Visible = strEnable
        bCust = strEnable : bCustEdit = strEnable : bCustDel = strEnable : bCustList = strEnable : bSubCust = strEnable
        bBank = strEnable : bBankEdit = strEnable : bBankDel = strEnable : bBankList = strEnable
        bIssue = strEnable : bIssueEdit = strEnable : bIssueDel = strEnable : bIssueList = strEnable
        bWithd = strEnable : bWithdEdit = strEnable : bWithdDel = strEnable : bWithdList = strEnable
        bDepo = strEnable : bDepoEdit = strEnable : bDepoDel = strEnable : bDepoList = strEnable
        bChq = strEnable : bChqEdit = strEnable : bChqDel = strEnable : bChqList = strEnable
        bPDC = strEnable : bPDCDel = strEnable : bPDCList = strEnable
        bUser = strEnable : bUserEdit = strEnable : bUserDel = strEnable : bUserLst = strEnable
    End Sub
#Region "Report Visible"
    ''' <summary>
    ''' The report menu and its three flags switch as one group, apart from the form rights.
    ''' </summary>
    Private Sub RptVisibleValue(ByVal strEnable As Boolean)
        frmNewMain.tlpMnuRpt.Visible = strEnable
        bIssueRpt = strEnable : bDepoRpt = strEnable : bRegRpt = strEnable
    End Sub

#End Region

    ''' <summary>
    ''' Fires for any key, arrows included, and opens the current row; unlike the double-click path
    ''' it leaves lblLogNm unchanged.
    ''' </summary>
    Private Sub dgvComp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvComp.KeyDown
        Try
            frmNewMain.lblCompNm.Text = dgvComp.Item(1, dgvComp.CurrentRow.Index).Value
            strCmpId = dgvComp.Item(0, dgvComp.CurrentRow.Index).Value
            UserRights()
            Me.Hide()
            frmNewMain.Show()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub UserRights()

        ' Everything is switched off first, so an employee ends up with only the groups its rows
        ' turn back on.
        FormVisibleValue(False)
        RptVisibleValue(False)
        Try
            Dim cmd1 As New OleDbCommand
            Dim da1 As New OleDbDataAdapter
            Dim ds1 As New DataSet
            Dim strFormNm As String = ""
            Dim strDescCon As String = ""
            Dim i As Integer = 0
            ' Only a login that is both Employee and Active is filtered; any other type or status
            ' falls to the Else branch and gets every right.
            If strLogType = "Employee" And strLogStatus = "Active" Then
                If con.State <> ConnectionState.Closed Then
                    con.Close()
                End If
                con.Open()
                cmd1.Connection = con
                cmd1.CommandText = "select * from User_Control where User_Name=? and Cmp_ID=?"
                ' OleDb binds parameters by position, so they must be added in the order of the ?
                ' marks: user name, then company id.
                cmd1.Parameters.AddWithValue("?", strLoginNm)
                cmd1.Parameters.AddWithValue("?", strCmpId)
                da1.SelectCommand = cmd1
                da1.Fill(ds1, "UserRights")

                Do While i <= ds1.Tables("UserRights").Rows.Count - 1
                    strFormNm = ds1.Tables("UserRights").Rows(i)("Form_Name").ToString
                    strDescCon = ds1.Tables("UserRights").Rows(i)("Desc_Control").ToString
                    ' Matching uses Contains, so a row with Form_Name "Select All" and
                    ' Desc_Control "Form" turns on all form rights, and a "Select All" row whose
                    ' Desc_Control contains "Report" turns on the reports.
                    If strFormNm.Contains("Select All") And strDescCon.Contains("Form") Then
                        FormVisibleValue(True)
                    End If
                    If strFormNm.Contains("Select All") And strDescCon.Contains("Report") Then
                        RptVisibleValue(True)
                    End If

                    If strDescCon = "Form" Then

                    End If
                    If strDescCon = "Report" Then

                    End If
                    i = i + 1
                Loop
                ds1.Tables("UserRights").Rows.Clear()
                ds1.Dispose()
                da1.Dispose()
                con.Close()
            Else
                FormVisibleValue(True)
                RptVisibleValue(True)
            End If

        Catch ex As Exception
            MsgBox("Rights Problem : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' "wel" tells frmCmpDetails it was opened from this form; ShowDialog keeps this form blocked
    ''' until that dialog closes.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        frmCmpDetails.strCmpFrom = "wel"
        frmCmpDetails.ShowDialog(Me)

    End Sub

    Private Sub dgvComp_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvComp.CellContentClick

    End Sub
End Class
