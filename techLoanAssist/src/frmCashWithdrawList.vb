' Shows cash withdrawal rows from Bank_Withdrawal_tb in a grid and lets the user search, pick a
' row limit, add, edit, delete and close with a confirmation. On load, TotalCount counts the table
' and fills cmbPages with row limits. Setting its index runs search, which builds strqry and
' searchParams for fillGrid. fillGrid runs the query on the shared connection con and looks up
' bank and party details for each row before adding it. Edit and delete read Cash_Id from column 0
' of the current grid row, and confirmations go through frmMessgage, whose strClickbtn is read
' after ShowDialog returns.
Imports System.Data.OleDb

Public Class frmCashWithdrawList
    ''' <summary>
    ''' TotalCount and fillGrid share this one connection; each closes it if open, reopens it, and
    ''' closes it again when done.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    ''' <summary>
    ''' Drag state for the borderless title area: the flag is set by a left press and cleared by a
    ''' left release, and MouseDownX/MouseDownY keep the cursor position inside the pressed control.
    ''' </summary>
    Private IsFormBeingDragged As Boolean = False
    Private MouseDownX As Integer
    Private MouseDownY As Integer

    Public Sub New()
        InitializeComponent()
        ' The Load handler is wired here instead of through a Handles clause.
        AddHandler Load, AddressOf frmCashWithdrawList_Load
    End Sub
    ''' <summary>
    ''' TotalCount fills cmbPages and sets its index, which runs the first search.
    ''' </summary>
    Private Sub frmCashWithdrawList_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        picLoading.Visible = False
        txtSearch.Text = ""
        TotalCount()
    End Sub

    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseDown, pnlTop.MouseDown, Label2.MouseDown
        ' Only the left button starts a drag; other buttons leave the form where it is.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub
    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseMove, pnlTop.MouseMove, Label2.MouseMove
        If IsFormBeingDragged Then
            Dim temp As System.Drawing.Point
            temp = Me.Location
            ' The cursor's offset from the press point is added to the form location; pressing at
            ' (10,5) and moving to (15,7) shifts the form by (5,2), which brings the cursor back
            ' near the press point, so each move event applies only the new delta.
            temp.X += (e.X - MouseDownX)
            temp.Y += (e.Y - MouseDownY)
            Me.Location = temp
            temp = Nothing
        End If
    End Sub

    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseUp, pnlTop.MouseUp, Label2.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub
    ''' <summary>
    ''' search fills strqry and searchParams and fillGrid consumes them, so the number of parameters
    ''' must match the number of ? placeholders in the query.
    ''' </summary>
    Dim strqry As String = ""
    Dim searchParams As New List(Of String)
    Friend Sub search()
        searchParams.Clear()
        If (isBlank(txtSearch.Text)) Then
            ' Val turns the selected limit into the TOP count, and text that is not a number gives
            ' 0; newest Cash_Id comes first.
            strqry = "Select Top " & Val(cmbPages.Text) & " * from  Bank_Withdrawal_tb   order by Cash_Id desc"
        Else
            ' OleDb binds ? placeholders by position, so the six values added below fill
            ' Account_No, Bank_Name, Branch_Name, Cheque_Type, Cheque_No and Party_Name in that
            ' order.
            strqry = "Select Top " & Val(cmbPages.Text) & " * from Bank_Withdrawal_tb where Bank_ID in (select Bank_ID from BankDetails_tb where Account_No like ?) or Bank_ID in (select Bank_ID from BankDetails_tb where Bank_Name like ?) or Bank_ID in (select Bank_ID from BankDetails_tb where Branch_Name like ?) or Cheque_Type like ? or Cheque_No like ? or Party_ID in (select Party_ID from Party_Details_tb where Party_Name like ?) order by Cash_Id desc"
            ' Wrapping the trimmed text in % makes a contains match; "SBI" becomes "%SBI%".
            searchParams.Add("%" & Trim(txtSearch.Text) & "%")
            searchParams.Add("%" & Trim(txtSearch.Text) & "%")
            searchParams.Add("%" & Trim(txtSearch.Text) & "%")
            searchParams.Add("%" & Trim(txtSearch.Text) & "%")
            searchParams.Add("%" & Trim(txtSearch.Text) & "%")
            searchParams.Add("%" & Trim(txtSearch.Text) & "%")
        End If
        fillGrid()
        ' Focus returns to the search box so the user can type the next search at once.
        txtSearch.Select()
    End Sub

    ''' <summary>
    ''' Changing the row limit reruns the query with the new TOP count.
    ''' </summary>
    Private Sub cmbPages_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPages.SelectedIndexChanged
        search()
    End Sub
    Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Enter in the search box runs the search.
        If e.KeyChar = ControlChars.Cr Then
            search()
        End If
    End Sub
    Dim strFromDt As String = ""
    Dim strEndDt As String
    ''' <summary>
    ''' Fetches Bank_ID for every withdrawal row just to count them, then offers row limits. At 50
    ''' rows or fewer the only option is 50. From 51 to 499 rows it offers steps of 50 up to the
    ''' count rounded up, so 120 rows gives 50, 100, 150. From 500 rows up it counts blocks of 500
    ''' but offers steps of 100, so 1200 rows gives 3 blocks and the options 100, 200, 300.
    ''' </summary>
    Private Sub TotalCount()
        Dim cmd As New OleDbCommand
        Dim adp As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim RawCount As Integer = 0
        Dim blnmore500 As Boolean = False
        Dim total As Integer = 0
        Try
            cmbPages.Items.Clear()
            ' The shared connection is closed before it is reopened.
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "select Bank_ID from Bank_Withdrawal_tb "
            adp.SelectCommand = cmd
            adp.Fill(ds, "Raw_count")
            If (ds.Tables("Raw_count").Rows.Count > 50) Then

                RawCount = ds.Tables("Raw_count").Rows.Count

                If (RawCount >= 500) Then
                    blnmore500 = True
                    ' Do...Loop While runs at least once and stops when the remainder reaches 0 or
                    ' below, so total is the count divided by the step and rounded up.
                    Do
                        total = total + 1
                        RawCount = RawCount - 500
                    Loop While (RawCount > 0)

                Else
                    Do
                        total = total + 1
                        RawCount = RawCount - 50
                    Loop While (RawCount > 0)
                End If


                For i As Integer = 1 To total
                    If (blnmore500 = True) Then
                        cmbPages.Items.Add(i * 100)
                    Else

                        cmbPages.Items.Add(i * 50)
                    End If
                Next
            Else
                cmbPages.Items.Add(50)
            End If

            ds.Tables("Raw_count").Rows.Clear()
            ds.Dispose()
            adp.Dispose()
            con.Close()
            ' This is set after the connection is closed because it fires SelectedIndexChanged,
            ' and the search it runs opens the connection itself.
            cmbPages.SelectedIndex = 0
        Catch ex As Exception
            ' If counting fails, cmbPages may stay empty and no first search runs.
            MsgBox("Error during Counting data : " & ex.Message)
        End Try
        con.Close()
    End Sub
    ''' <summary>
    ''' Runs strqry with searchParams and adds one grid row per result. Columns are Cash_Id, date,
    ''' party name, account number, bank name, branch and amount. Column 0 must stay Cash_Id because
    ''' edit and delete read it.
    ''' </summary>
    Private Sub fillGrid()

        ' The grid is cleared first, so a failed query leaves it empty rather than stale.
        dgvRcpt.Rows.Clear()
        Dim cmd As New OleDbCommand
        Dim adp As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim rowCount As Integer = 0
        Dim bnkName As String = ""
        Dim bnkBrnch As String = ""
        Dim prtName As String = ""
        Dim bnkAccNo As String = ""

        ' These bank lookup objects are reused for every result row.
        Dim cmdBnk As New OleDbCommand
        Dim adpBnk As New OleDbDataAdapter
        Dim dsBnk As New DataSet

        Try
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            cmd.Connection = con
            cmdBnk.Connection = con


            cmd.CommandText = strqry
            For Each prm As String In searchParams
                ' The parameter name is ignored; only the order of adding matters.
                cmd.Parameters.AddWithValue("?", prm)
            Next
            adp.SelectCommand = cmd
            adp.Fill(ds, "IssChq")
            ' An empty result adds no rows and the grid stays cleared.
            While (rowCount <= ds.Tables("IssChq").Rows.Count - 1)
                ' Bank fields are reset so a row with no matching bank shows blanks instead of the
                ' previous row's values.
                bnkName = ""
                bnkBrnch = ""
                bnkAccNo = ""
                ' Bank_ID is passed through Val and concatenated into the lookup, one query per
                ' result row.
                cmdBnk.CommandText = "select * from BankDetails_tb where Bank_ID=" & Val(ds.Tables("IssChq").Rows(rowCount)("Bank_ID"))
                adpBnk.SelectCommand = cmdBnk
                adpBnk.Fill(dsBnk, "Bnk_Dtls")
                ' Only the first matching bank row is used.
                If (dsBnk.Tables("Bnk_Dtls").Rows.Count - 1 >= 0) Then
                    bnkName = dsBnk.Tables("Bnk_Dtls").Rows(0)("Bank_Name").ToString
                    bnkBrnch = dsBnk.Tables("Bnk_Dtls").Rows(0)("Branch_Name").ToString
                    bnkAccNo = dsBnk.Tables("Bnk_Dtls").Rows(0)("Account_No").ToString

                End If
                ' Fill appends to an existing table, so without this clear Rows(0) would always be
                ' the first bank fetched.
                dsBnk.Tables("Bnk_Dtls").Rows.Clear()

                ' Gets the party name for this row's Party_ID; it is set on every pass, so it
                ' needs no reset.
                prtName = GetValuefromID("Party_Name", "Party_Details_tb", "Party_ID=" & Val(ds.Tables("IssChq").Rows(rowCount)("Party_ID")) & "")
                ' Dates are shown as dd/MM/yyyy and text fields are trimmed.
                dgvRcpt.Rows.Add(ds.Tables("IssChq").Rows(rowCount)("Cash_Id").ToString, Format(ds.Tables("IssChq").Rows(rowCount)("Cash_Dt"), "dd/MM/yyyy"), Trim(prtName), Trim(bnkAccNo), Trim(bnkName), Trim(bnkBrnch), ds.Tables("IssChq").Rows(rowCount)("Cash_Amt").ToString)
                rowCount = rowCount + 1

            End While
            ds.Tables("IssChq").Rows.Clear()

        Catch ex As Exception
            MsgBox("Error during Refreshing data : " & ex.Message)
        End Try
        con.Close()
    End Sub
    Private Sub dgvRcpt_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvRcpt.CellLeave

    End Sub

    ''' <summary>
    ''' Checked on every repaint, so the empty-list label follows each clear and refill of the grid.
    ''' </summary>
    Private Sub dgvRcpt_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles dgvRcpt.Paint
        If dgvRcpt.Rows.Count >= 1 Then
            lblMsg.Visible = False
        Else
            lblMsg.Visible = True
        End If
    End Sub

    Private Sub picEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picEdit.Click
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        Try
            ' An empty grid shows a message and stops before any row is read.
            If (dgvRcpt.Rows.Count - 1 < 0) Then
                frmMessgage.btnClose.Visible = False
                frmMessgage.btnOk.Text = "Ok"
                frmMessgage.lblMessage.Text = "There is no Details in List."
                frmMessgage.ShowDialog(Me)
                Exit Sub
            End If
            ' strFrom and strCashId tell frmCashWithdraw where it was opened from and which
            ' Cash_Id to load.
            frmCashWithdraw.strFrom = "WithList"
            ' If no row is current, CurrentRow is Nothing and .Index throws, which lands in the
            ' Catch below.
            frmCashWithdraw.strCashId = dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value
            frmCashWithdraw.ShowDialog(Me)
        Catch ex As Exception
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.btnClose.Visible = False
            frmMessgage.lblMessage.Text = "Please Select Atleast One Details."
            frmMessgage.ShowDialog(Me)
        End Try
    End Sub

    Private Sub picAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAdd.Click, AddToolStripMenuItem.Click
        frmCashWithdraw.strFrom = "WithList"
        ' strCashId is left blank, so no existing Cash_Id is passed.
        frmCashWithdraw.strCashId = ""
        frmCashWithdraw.ShowDialog(Me)
    End Sub

    Private Sub frmCashWithdrawList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' When strAllwEsc is "True", closing goes ahead only if frmMessgage.strClickbtn holds
        ' "Ok"; otherwise the close is cancelled, so picClose sets it through its confirmation
        ' before calling Close.
        If strAllwEsc = "True" Then
            If frmMessgage.strClickbtn = "Ok" Then
            Else
                e.Cancel = True
            End If
        End If
    End Sub
    Private Sub picClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picClose.Click
        If strAllwEsc = "True" Then
            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = True
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.btnClose.Text = "Cancel"
            frmMessgage.lblMessage.Text = "Are You Sure You Want to Exit?"
            frmMessgage.ShowDialog(Me)
            If frmMessgage.strClickbtn = "Ok" Then
                Me.Close()
            End If
        Else
            ' When strAllwEsc is not "True", the form closes without asking and FormClosing does
            ' not cancel.
            Me.Close()
        End If
    End Sub


    Private Sub picDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDelete.Click, DeleteToolStripMenuItem.Click
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = True
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Yes"
        frmMessgage.btnClose.Text = "No"
        frmMessgage.strMsgType = "Info"
        Try
            If (dgvRcpt.Rows.Count - 1 < 0) Then
                frmMessgage.btnClose.Visible = False
                frmMessgage.btnOk.Text = "Ok"
                frmMessgage.lblMessage.Text = "There is no Details in List."
                frmMessgage.ShowDialog(Me)
                Exit Sub
            End If
            ' The confirm button reads "Yes", but the check below compares strClickbtn with "Ok".
            frmMessgage.lblMessage.Text = "Are you sure you want to Delete ?"
            frmMessgage.ShowDialog(Me)
            If (frmMessgage.strClickbtn = "Ok") Then
                ' Deletes by the Cash_Id in column 0 of the current row; on success the search box
                ' is cleared and search reruns, so the list shows the latest rows again.
                If (deleData("Bank_Withdrawal_tb", "Cash_Id=" & dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value)) Then
                    frmDone.ShowDialog()
                    txtSearch.Text = ""
                    search()
                End If
            End If

        Catch ex As Exception
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.btnClose.Visible = False
            frmMessgage.lblMessage.Text = "Please Select Atleast One Details."
            frmMessgage.ShowDialog(Me)
        End Try
    End Sub
    Private Sub DetailsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailsToolStripMenuItem.Click

    End Sub


    Private Sub picPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPrint.Click, PrintToolStripMenuItem.Click
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = True
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Yes"
        frmMessgage.btnClose.Text = "No"
        frmMessgage.strMsgType = "Info"
        Try
            ' Printing stops with a message when the grid is empty; otherwise only picLoading is
            ' made visible.
            If (dgvRcpt.Rows.Count - 1 < 0) Then
                frmMessgage.btnClose.Visible = False
                frmMessgage.btnOk.Text = "Ok"
                frmMessgage.lblMessage.Text = "There is no Details in List." & vbCrLf & "Please make one Receipt."

                frmMessgage.ShowDialog(Me)
                Exit Sub

            End If
            picLoading.Visible = True
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Closing here still goes through the FormClosing rule.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Each hover pair swaps a button image between its _O and _N resources on mouse enter and
    ''' leave.
    ''' </summary>
    Friend Sub picPrint_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picPrint.MouseEnter
        picPrint.Image = My.Resources.Print_O
    End Sub

    Friend Sub picPrint_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picPrint.MouseLeave
        picPrint.Image = My.Resources.Print_N
    End Sub
    Friend Sub picAdd_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picAdd.MouseEnter
        picAdd.Image = My.Resources.Add_O
    End Sub
    Friend Sub picAdd_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picAdd.MouseLeave
        picAdd.Image = My.Resources.Add_N
    End Sub
    Friend Sub picEdit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picEdit.MouseEnter
        picEdit.Image = My.Resources.Edit_New_O
    End Sub
    Friend Sub picEdit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picEdit.MouseLeave
        picEdit.Image = My.Resources.Edit_New
    End Sub
    Friend Sub picDelete_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picDelete.MouseEnter
        picDelete.Image = My.Resources.Delete_O
    End Sub
    Friend Sub picDelete_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picDelete.MouseLeave
        picDelete.Image = My.Resources.Delete_N
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        ' Reruns the search with the current text and row limit.
        search()
    End Sub
End Class
