' Lists cheque records for one of four reports chosen by frmNewMain.strReportFrom: deposited
' cheques in process, bounced, cleared, or issued cheques. search builds the SQL text into the
' strqry and strSearchText fields, and fillGrid runs that query, resolves each row's IDs to names
' and fills dgvRcpt. The grid's last column records which table each row came from, and the delete
' handler reads it to choose the table and key. Dragging the top panel or PictureBox2 with the
' left button moves the form. Closing is confirmed through the shared frmMessgage dialog when
' strAllwEsc is "True".
Imports System.Data.OleDb
Public Class frmDepositeMainList
    ''' <summary>
    ''' The search, fillGrid and delete paths share one connection. Each query method closes it if
    ''' it is open and then opens it again, so a connection left open by an earlier run does not
    ''' block the next one.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    ''' <summary>
    ''' A left press starts the drag and saves where the cursor sits inside the pressed control.
    ''' MouseMove measures movement from that point.
    ''' </summary>
    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, PictureBox2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub
    ''' <summary>
    ''' Set by a left press and cleared by a left release. MouseMove moves the form only while it is
    ''' True.
    ''' </summary>
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer

    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove, PictureBox2.MouseMove
        If IsFormBeingDragged Then
            Dim temp As Point = New Point
            ' The new location is the current location plus how far the cursor has moved from the
            ' press point. For example, a press at X=10 and a move event at X=25 shift the form
            ' right by 15. The form then moves under the cursor, so the cursor is back near X=10
            ' inside the control, and the next event measures only new movement.
            temp.X = Me.Location.X + (e.X - MouseDownX)
            temp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = temp
            temp = Nothing
        End If
    End Sub
    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, PictureBox2.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

    ''' <summary>
    ''' A new page selection reruns the query with whatever text is in the search box.
    ''' </summary>
    Private Sub cmbPages_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPages.SelectedIndexChanged
        search()
    End Sub

    Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Only Enter starts a search. Other keys just edit the text.
        If e.KeyChar = ControlChars.Cr Then
            search()
        End If
    End Sub
    Private Sub TotalCount()
        Dim cmdCount As New OleDbCommand
        Dim daCount As New OleDbDataAdapter
        Dim dsCount As New DataSet
        Dim raw_Count As Integer = 0
        Dim is500 As Boolean = False
        Dim tFor500 As Integer = 0
        Dim v As Integer

        Try
            cmbPages.Items.Clear()

            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            cmdCount.Connection = con
            cmdCount.CommandText = "select Issu_ChqID from IssueCheque_Entry_tb "
            daCount.SelectCommand = cmdCount
            daCount.Fill(dsCount, "Raw_count")
            If dsCount.Tables("Raw_count").Rows.Count > 50 Then
                raw_Count = dsCount.Tables("Raw_count").Rows.Count
                If raw_Count >= 500 Then
                    is500 = True
                    Do
                        tFor500 = tFor500 + 1
                        raw_Count = raw_Count - 500
                    Loop While raw_Count > 0
                Else
                    Do
                        tFor500 = tFor500 + 1
                        raw_Count = raw_Count - 50
                    Loop While raw_Count > 0
                End If
                For v = 1 To tFor500
                    If is500 = True Then
                        cmbPages.Items.Add(v * 100)
                    Else
                        cmbPages.Items.Add(v * 50)
                    End If
                Next v
            Else
                cmbPages.Items.Add(50)
            End If
            dsCount.Tables("Raw_count").Rows.Clear()
            dsCount.Dispose()
            daCount.Dispose()
            con.Close()
            cmbPages.SelectedIndex = 0

        Catch ex As Exception

        End Try
    End Sub

    Private Sub picEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        Try
            If dgvRcpt.Rows.Count - 1 < 0 Then
                frmMessgage.btnClose.Visible = False
                frmMessgage.btnOk.Text = "Ok"
                frmMessgage.lblMessage.Text = "There is no Details in List." & vbNewLine & "Please make one Receipt."
                frmMessgage.ShowDialog(Me)
            Else
                frmIssueCheqDtls.strIssueChqBkId = dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value
                frmIssueCheqDtls.ShowDialog(Me)
            End If
        Catch ex As Exception
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.btnClose.Visible = False
            frmMessgage.lblMessage.Text = "Please Select Atleast One Details."
            frmMessgage.ShowDialog(Me)
        End Try
    End Sub

    Private Sub picAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem.Click
        frmIssueCheqDtls.strIssueChqBkId = ""
        frmIssueCheqDtls.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' When strAllwEsc is "True", closing goes ahead only if the last message-box click was "Ok".
    ''' Esc through Button1 and picClose ask just before they close, so their answer is read here.
    ''' </summary>
    Private Sub frmDepositeMainList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If strAllwEsc = "True" Then
            If frmMessgage.strClickbtn = "Ok" Then
                Return
            Else
                e.Cancel = True
            End If
        Else
            ' When strAllwEsc is not "True", closing is never cancelled here.
            Return
        End If
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click
        If strAllwEsc = "True" Then
            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = True
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.btnClose.Text = "Cancel"
            frmMessgage.lblMessage.Text = "Are You Sure You Want to Exit?"
            frmMessgage.ShowDialog(Me)
            ' The form closes only when strClickbtn is "Ok". Any other answer leaves it open.
            ' Me.Close then raises FormClosing, which reads the same answer and lets the close go
            ' ahead.
            If frmMessgage.strClickbtn = "Ok" Then
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub

    Private Sub picDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        ' The dialog is first set up as a Yes/No confirmation. The empty-grid and already-billed
        ' branches below change it to a single Ok button before showing it.
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = True
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Yes"
        frmMessgage.btnClose.Text = "No"

        frmMessgage.strMsgType = "Info"
        Try
            ' Rows.Count - 1 < 0 means the grid has no rows at all.
            If dgvRcpt.Rows.Count - 1 < 0 Then
                frmMessgage.btnClose.Visible = False
                frmMessgage.btnOk.Text = "Ok"
                frmMessgage.lblMessage.Text = "There is no Details in List." & vbNewLine & "Please make one Receipt."
                frmMessgage.ShowDialog(Me)
                Exit Sub
            End If
            ' The receipt is not deleted if a matching row exists in either the Brk or the Int
            ' bill table. Column 0 holds its number.
            If isNoPresent("Bill_No", strCmpId & "_Brk_BillOth_Details_tb", "Rcpt_No='" & dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value & "'") Or _
                 isNoPresent("Bill_No", strCmpId & "_Int_BillOth_Details_tb", "Rcpt_No='" & dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value & "'") Then
                frmMessgage.strMsgType = "Warning"
                frmMessgage.strMsgButton = "Diff"
                frmMessgage.btnClose.Visible = False
                frmMessgage.btnOk.Visible = True
                frmMessgage.btnOk.Text = "Ok"
                frmMessgage.lblMessage.Text = "Can't Delete this Receipt" & vbNewLine & "Bill has Already made."
                frmMessgage.ShowDialog(Me)
                Exit Sub
            End If

            ' This reuses the Yes/No setup from the top. btnOk carries the "Yes" label, and the
            ' answer is compared with "Ok".
            frmMessgage.lblMessage.Text = "Are you sure you want to Delete this Receipt?"
            frmMessgage.ShowDialog(Me)
            ' Worked example: if column 11 is "issue" and column 0 is 7, the row is deleted from
            ' IssueCheque_Entry_tb with "Issu_ChqID=7". Any other column 11 value deletes from
            ' Deposite_Entry_tb with "DepositeID=7". The ID is appended without quotes, so it must
            ' be numeric text.
            If frmMessgage.strClickbtn = "Ok" Then
                ' Column 11 tells which table the row came from, and the list is refreshed only
                ' when the row was deleted.
                If deleData(IIf(dgvRcpt.Item(11, dgvRcpt.CurrentRow.Index).Value = "issue", "IssueCheque_Entry_tb", "Deposite_Entry_tb"), IIf(dgvRcpt.Item(11, dgvRcpt.CurrentRow.Index).Value = "issue", "Issu_ChqID=", "DepositeID=") & dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value) Then
                    frmDone.ShowDialog()
                    txtSearch.Text = ""
                    ' The search text is cleared first, so the refreshed list uses the unfiltered
                    ' query for the current report.
                    search()
                End If
            End If
        Catch ex As Exception
            ' Any exception in the block ends up here, including the case where the grid has rows
            ' but no current row, so dgvRcpt.CurrentRow is Nothing.
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.btnClose.Visible = False
            frmMessgage.lblMessage.Text = "Please Select Atleast One Details."
            frmMessgage.ShowDialog(Me)
        End Try
    End Sub

    Private Sub DetailsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailsToolStripMenuItem.Click
    End Sub


    Private Sub picPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = True
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Yes"
        frmMessgage.btnClose.Text = "No"
        frmMessgage.strMsgType = "Info"
        Try
            If dgvRcpt.Rows.Count - 1 < 0 Then
                frmMessgage.btnClose.Visible = False
                frmMessgage.btnOk.Text = "Ok"
                frmMessgage.lblMessage.Text = "There is no Details in List." & vbNewLine & "Please make one Receipt."
                frmMessgage.ShowDialog(Me)
                Exit Sub
            End If
            picLoading.Visible = True
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Button1 is the form's CancelButton, so pressing Esc also comes here and asks as picClose does.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        picClose_Click(sender, e)
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        search()
    End Sub
    ''' <summary>
    ''' Holds the last query built by search. fillGrid, which also runs after a cell click, always
    ''' executes whatever is stored here.
    ''' </summary>
    Dim strqry As String = ""
    Dim strFromDt As String = ""
    Dim strEndDt As String
    ''' <summary>
    ''' Keeps its previous value when the search box is blank. fillGrid reads it only when strqry
    ''' contains "?" placeholders, and only the non-blank branch of search builds those.
    ''' </summary>
    Dim strSearchText As String = ""
    Friend Sub search()

        ' Column 1 is shown by default, and the bounce and clear reports hide it again. If
        ' strReportFrom matches none of the four values, strqry is left unchanged, so the previous
        ' query runs, or an empty one on first load, which fillGrid's Catch reports.
        dgvRcpt.Columns(1).Visible = True
        If Validation.isBlank(txtSearch.Text) Then
            If frmNewMain.strReportFrom = "Inprocess" Then
                lblshowReportType.Text = "Deposited Cheque(s)"
                ' Today's date is written month first inside # delimiters, the date literal form
                ' that Access SQL reads. In-process cheques are those dated today or earlier whose
                ' status is still In Process. TOP 50 limits the list to the first 50 rows in ID
                ' order.
                strqry = "Select top 50 * from  Deposite_Entry_tb where  Payment_type='Cheque' and  ChequeDate<=#" & Format(Date.Today, "MM/dd/yyyy") & "# and Status='In Process'  order by DepositeID asc"

            ElseIf frmNewMain.strReportFrom = "bounce" Then
                dgvRcpt.Columns(1).Visible = False
                lblshowReportType.Text = "Bounce Cheque(s)"
                ' Bounced cheques are matched on a status date equal to today only. The clear
                ' report below uses today or earlier.
                strqry = "Select top 50 * from  Deposite_Entry_tb where  Payment_type='Cheque' and  StatusDate=#" & Format(Date.Today, "MM/dd/yyyy") & "# and (Status='Bounce')  order by DepositeID"

            ElseIf frmNewMain.strReportFrom = "Clear" Then
                dgvRcpt.Columns(1).Visible = False
                lblshowReportType.Text = "Clear Cheque(s)"
                strqry = "Select top 50 * from  Deposite_Entry_tb where  Payment_type='Cheque' and  StatusDate<=#" & Format(Date.Today, "MM/dd/yyyy") & "# and Status='Clear'  order by DepositeID asc"

            ElseIf frmNewMain.strReportFrom = "Issued" Then
                lblshowReportType.Text = "Issued and Cleared Cheques"
                ' Issued cheques come from a different table, keyed by Issu_ChqID, and are
                ' filtered on Cheque_Date rather than ChequeDate.
                strqry = "Select top 50 * from  IssueCheque_Entry_tb where Cheque_Date<=#" & Format(Date.Today, "MM/dd/yyyy") & "# and (Status='Issued' )  order by Issu_ChqID"

            End If

        Else
            ' Trimming keeps leading and trailing spaces out of the LIKE pattern that fillGrid
            ' builds from this value.
            strSearchText = Trim(txtSearch.Text)

            If frmNewMain.strReportFrom = "Inprocess" Then
                lblshowReportType.Text = "Deposited Cheque(s)"
                ' The four ? placeholders are bound by position. fillGrid adds four equal values,
                ' so a row matches when its account number, bank name, party name or cheque number
                ' contains the text. For example, "12" becomes "%12%" for all four.
                strqry = "Select top 50 * from  Deposite_Entry_tb where  Payment_type='Cheque' and  ChequeDate<=#" & Format(Date.Today, "MM/dd/yyyy") & "# and Status='In Process'" & _
                                        " and (Bank_ID in (select Bank_ID from BankDetails_tb where Account_No like ?)" & _
                                        " or Bank_ID in (select Bank_ID from BankDetails_tb where Bank_Name like ?)" & _
                                        " or Party_ID in (select Party_ID from Party_Details_tb where Party_Name like ?)" & _
                                        " or ChequeNo like ?)" & _
                                        "   order by DepositeID asc"

            ElseIf frmNewMain.strReportFrom = "bounce" Then
                dgvRcpt.Columns(1).Visible = False
                lblshowReportType.Text = "Bounce Cheque(s)"
                ' Same filter as the blank-text bounce report plus the four-way text match. Like
                ' the other search branches, it sorts ascending explicitly.
                strqry = "Select top 50 * from  Deposite_Entry_tb where  Payment_type='Cheque' and  StatusDate=#" & Format(Date.Today, "MM/dd/yyyy") & "# and (Status='Bounce') " & _
                                             " and (Bank_ID in (select Bank_ID from BankDetails_tb where Account_No like ?)" & _
                                        " or Bank_ID in (select Bank_ID from BankDetails_tb where Bank_Name like ?)" & _
                                        " or Party_ID in (select Party_ID from Party_Details_tb where Party_Name like ?)" & _
                                        " or ChequeNo like ?)" & _
                                        "   order by DepositeID asc"

            ElseIf frmNewMain.strReportFrom = "Clear" Then
                dgvRcpt.Columns(1).Visible = False
                lblshowReportType.Text = "Clear Cheque(s)"
                strqry = "Select top 50 * from  Deposite_Entry_tb where  Payment_type='Cheque' and  StatusDate<=#" & Format(Date.Today, "MM/dd/yyyy") & "# and Status='Clear' " & _
                                             " and (Bank_ID in (select Bank_ID from BankDetails_tb where Account_No like ?)" & _
                                        " or Bank_ID in (select Bank_ID from BankDetails_tb where Bank_Name like ?)" & _
                                        " or Party_ID in (select Party_ID from Party_Details_tb where Party_Name like ?)" & _
                                        " or ChequeNo like ?)" & _
                                        "   order by DepositeID asc"

            ElseIf frmNewMain.strReportFrom = "Issued" Then
                lblshowReportType.Text = "Issued and Cleared Cheques"
                ' Same four-way match as the deposit reports, applied to the issued-cheque table
                ' and ordered by Issu_ChqID.
                strqry = "Select top 50 * from  IssueCheque_Entry_tb where Cheque_Date<=#" & Format(Date.Today, "MM/dd/yyyy") & "# and (Status='Issued')" & _
                                             " and (Bank_ID in (select Bank_ID from BankDetails_tb where Account_No like ?)" & _
                                        " or Bank_ID in (select Bank_ID from BankDetails_tb where Bank_Name like ?)" & _
                                        " or Party_ID in (select Party_ID from Party_Details_tb where Party_Name like ?)" & _
                                        " or ChequeNo like ?)" & _
                                        "   order by Issu_ChqID asc"

            End If


        End If

        fillGrid()

    End Sub
    ''' <summary>
    ''' The grid is cleared before the query runs. If anything fails, the Catch stops the fill and
    ''' shows the error, and only the rows added so far remain.
    ''' </summary>
    Private Sub fillGrid()
        dgvRcpt.Rows.Clear()
        Dim cmdCount As New OleDbCommand
        Dim daCount As New OleDbDataAdapter
        Dim dsCount As New DataSet
        Dim pName As String = ""
        Dim strAcnt As String = ""
        Dim strBank As String = ""
        Dim strChqDate As String = ""
        Dim strStat As String = ""
        Dim strUpdationDt As String = ""
        Dim userName As String = ""
        Dim strRcptID As String = ""
        Dim strFromData As String = ""

        Try
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            cmdCount.Connection = con
            cmdCount.CommandText = strqry
            ' A "?" appears only in the queries built for non-blank search text, so this check
            ' decides whether the four LIKE values are needed.
            If strqry.Contains("?") Then
                ' One value per placeholder in the search queries, added in order because OleDb
                ' parameters are matched by position, not by name.
                For p As Integer = 1 To 4
                    cmdCount.Parameters.AddWithValue("?", "%" & strSearchText & "%")
                Next
            End If
            daCount.SelectCommand = cmdCount
            daCount.Fill(dsCount, "Depo")
            Dim i As Integer = 0
            ' Each row makes four GetValuefromID calls: party name, account number, bank name and
            ' user name. A full page of 50 rows therefore makes 200 calls.
            Do While i <= dsCount.Tables("Depo").Rows.Count - 1
                strFromData = ""
                ' Val turns a non-numeric ID into 0, so the lookup is still run with that value. A
                ' null ID throws.
                pName = GetValuefromID("Party_Name", "Party_Details_tb", "Party_ID=" & Val(dsCount.Tables("Depo").Rows(i).Item("Party_ID")) & "")
                strAcnt = GetValuefromID("Account_No", "BankDetails_tb", "Bank_ID=" & Val(dsCount.Tables("Depo").Rows(i).Item("Bank_ID")) & "")
                strBank = GetValuefromID("Bank_Name", "BankDetails_tb", "Bank_ID=" & Val(dsCount.Tables("Depo").Rows(i).Item("Bank_ID")) & "")
                ' Issued rows take their date from Issue_On and their ID from Issu_ChqID, and are
                ' tagged "issue". Deposit rows use DepositeID and are tagged "depo". Cash deposits
                ' get a blank date, and others use ChequeDate.
                If frmNewMain.strReportFrom = "Issued" Then
                    strFromData = "issue"
                    ' Date.Parse returns a Date, which is turned back into a String on assignment
                    ' to strChqDate, so the displayed form follows the current culture.
                    strChqDate = Date.Parse(dsCount.Tables("Depo").Rows(i).Item("Issue_On"))
                    strRcptID = dsCount.Tables("Depo").Rows(i).Item("Issu_ChqID").ToString
                Else
                    strFromData = "depo"
                    strRcptID = dsCount.Tables("Depo").Rows(i).Item("DepositeID").ToString
                    If dsCount.Tables("Depo").Rows(i).Item("Payment_type").ToString = "Cash" Then
                        strChqDate = ""
                    Else
                        strChqDate = Date.Parse(dsCount.Tables("Depo").Rows(i).Item("ChequeDate"))
                    End If
                End If


                If dsCount.Tables("Depo").Rows(i).Item("Status").ToString = "Clear" Then
                    ' strStat is a String, so the Boolean is stored as the text "True" or "False".
                    ' Only rows whose Status is exactly "Clear" get "True".
                    strStat = True
                Else
                    strStat = False
                End If

                ' A null UpdationDate gives "" from ToString and is shown blank. Any other value
                ' is formatted day first.
                If dsCount.Tables("Depo").Rows(i).Item("UpdationDate").ToString = "" Then
                    strUpdationDt = ""
                Else
                    strUpdationDt = Format(dsCount.Tables("Depo").Rows(i).Item("UpdationDate"), "dd/MM/yyyy")
                End If
                ' The creator ID is matched against User_CreatedBy in the user list to get the
                ' displayed user name.
                userName = GetValuefromID("User_Name", "User_List_tb", "User_CreatedBy=" & Val(dsCount.Tables("Depo").Rows(i).Item("CreatedBy")))

                ' Column order: 0 ID, 1 clear flag, 2 party, 3 account, 4 bank, 5 cheque number, 6
                ' cheque or issue date, 7 status, 8 user, 9 creation date, 10 updation date, 11
                ' source tag. picDelete depends on columns 0 and 11 keeping these positions.
                dgvRcpt.Rows.Add(strRcptID, Trim(strStat), Trim(pName), Trim(strAcnt), Trim(strBank), dsCount.Tables("Depo").Rows(i).Item("ChequeNo").ToString, Trim(strChqDate), dsCount.Tables("Depo").Rows(i).Item("Status").ToString, Trim(userName), Format(dsCount.Tables("Depo").Rows(i).Item("CreationDate"), "dd/MM/yyyy"), strUpdationDt, strFromData)
                i = i + 1
            Loop
            dsCount.Tables("Depo").Rows.Clear()

        Catch ex As Exception
            MsgBox("Error during Filling data : " & ex.Message)
        End Try
        ' Placed after the Try block, so the connection is closed whether the fill succeeded or
        ' failed.
        con.Close()
    End Sub

    Private Sub dgvRcpt_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvRcpt.CellContentClick
        ' Only clicks on column 1 are handled. When that cell is not already True, frmDepoMsg
        ' opens modally first. In both cases the grid is then reloaded from the last stored query.
        If e.ColumnIndex = 1 Then
            If dgvRcpt.Item(1, e.RowIndex).Value = True Then
                dgvRcpt.Item(1, e.RowIndex).Value = True
            Else
                dgvRcpt.Item(1, e.RowIndex).Value = True

                frmDepoMsg.ShowDialog(Me)
            End If
            fillGrid()
        End If


    End Sub

    Private Sub dgvRcpt_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles dgvRcpt.Paint
        ' Runs on every repaint, so lblMsg appears whenever the grid is empty, whether that comes
        ' from a clear, a failed fill or no matching rows.
        If dgvRcpt.Rows.Count >= 1 Then
            lblMsg.Visible = False
        Else
            lblMsg.Visible = True
        End If
    End Sub

    Private Sub frmDepositeMainList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        picLoading.Visible = False
        ' The search box is blanked first, so the first load always uses the unfiltered query for
        ' the selected report.
        txtSearch.Text = ""
        search()
    End Sub
End Class
