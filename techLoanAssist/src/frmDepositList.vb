' Lists deposit entries in a grid, with a search box and a page-size combo that sets how many rows
' the query returns. On load, TotalCount counts the deposits and fills the combo; choosing a size
' runs search, which builds the SQL into strqry, and fillGrid runs that query and adds one grid
' row per deposit. The edit and delete buttons read the deposit ID from grid column 0, and delete
' also reads the status from column 8. Every query method shares the one connection field, con,
' closing it if it is open and then reopening it. Dragging the top panel moves the borderless
' form, and confirmation prompts go through the shared frmMessgage dialog.
Imports System.Math
Imports System.Data
Imports System.Data.OleDb
Public Class frmDepositList
    ''' <summary>
    ''' Shared by TotalCount and fillGrid, each of which closes it if it is open, reopens it, and
    ''' closes it again when it finishes.
    ''' </summary>
    Dim con As OleDb.OleDbConnection = New OleDb.OleDbConnection(constr)
    ''' <summary>
    ''' Set on a left-button press over the top bar and cleared on release, so the form moves only
    ''' while that button is held.
    ''' </summary>
    Dim IsFormBeingDragged As Boolean = False
    ''' <summary>
    ''' Cursor position at the press, relative to the control that was pressed; MouseMove measures
    ''' the drag from here.
    ''' </summary>
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    ''' <summary>
    ''' The query that search builds and fillGrid runs; fillGrid must not run before search has set
    ''' it.
    ''' </summary>
    Dim strqry As String = ""
    Dim strFromDt As String = ""
    Dim strEndDt As String
    Public Sub New()
        InitializeComponent()
        ' Load is wired here by hand instead of with a Handles clause.
        AddHandler Me.Load, AddressOf frmDepositList_Load
    End Sub
    ''' <summary>
    ''' TotalCount ends by selecting the first page size, which runs search and loads the grid.
    ''' </summary>
    Private Sub frmDepositList_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        picLoading.Visible = False
        txtSearch.Text = ""
        TotalCount()
    End Sub
    ''' <summary>
    ''' The label, the panel and the picture in the title area all share these three handlers, so
    ''' the form can be dragged from any of them.
    ''' </summary>
    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseDown, pnlTop.MouseDown, PictureBox2.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub
    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseMove, pnlTop.MouseMove, PictureBox2.MouseMove
        If IsFormBeingDragged Then
            Dim temp As Point = New Point
            ' Moving the form by the cursor's offset from the press point keeps the grab point
            ' under the cursor. For example, a press at X=10 followed by a move to X=25 shifts the
            ' form 15 pixels right.
            temp.X = Me.Location.X + (e.X - MouseDownX)
            temp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = temp
            temp = Nothing
        End If
    End Sub
    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseUp, pnlTop.MouseUp, PictureBox2.MouseUp
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub
    ''' <summary>
    ''' Builds strqry and reloads the grid; it is reached from the page combo, Enter in the search
    ''' box, the Show button and a delete.
    ''' </summary>
    Friend Sub search()
        ' An empty search returns the newest deposits first, up to the chosen page size; Val turns
        ' the combo text into the number for TOP.
        If Validation.isBlank(txtSearch.Text) Then
            strqry = "Select Top " & Val(cmbPages.Text) & " * from  Deposite_Entry_tb order by DepositeID desc"
        Else
            ' A deposit matches when the text appears in its bank's account number or bank name,
            ' in its party's name, or in its own status or cheque number. Single quotes are
            ' doubled so that a typed quote stays inside the SQL string literal.
            strqry = "Select Top " & Val(cmbPages.Text) & " * from Deposite_Entry_tb where Bank_ID in (select Bank_ID from BankDetails_tb where Account_No like '%" & Replace(Trim(txtSearch.Text), "'", "''") & "%') or Bank_ID in (select Bank_ID from BankDetails_tb where Bank_Name like '%" & Replace(Trim(txtSearch.Text), "'", "''") & "%') or Party_ID in (select Party_ID from Party_Details_tb where Party_Name like '%" & Replace(Trim(txtSearch.Text), "'", "''") & "%') or Status like '%" & Replace(Trim(txtSearch.Text), "'", "''") & "%' or ChequeNo like '%" & Replace(Trim(txtSearch.Text), "'", "''") & "%'   order by DepositeID desc"
        End If
        fillGrid()
        ' Focus goes back to the search box so the user can type the next search straight away.
        txtSearch.Select()
    End Sub
    ''' <summary>
    ''' Also fires when TotalCount sets SelectedIndex to 0, and that is how the grid first loads.
    ''' </summary>
    Private Sub cmbPages_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPages.SelectedIndexChanged
        search()
    End Sub
    Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Searching runs on Enter and not on every keystroke.
        If e.KeyChar = ControlChars.Cr Then
            search()
        End If
    End Sub
    ''' <summary>
    ''' Fills the page-size combo from the total number of deposits. With 50 or fewer rows the only
    ''' choice is 50. Up to 499 rows, the choices are steps of 50 up to the next multiple: 120 rows
    ''' gives 50, 100, 150. From 500 rows, the steps are of 100: 1200 rows gives 100, 200, ... 1200.
    ''' The largest choice takes every row.
    ''' </summary>
    Private Sub TotalCount()
        Dim iCmdEmp As OleDbCommand = New OleDbCommand
        Dim iDastEmp As OleDbDataAdapter = New OleDbDataAdapter
        Dim iDsetEmp As DataSet = New DataSet
        Dim blnmore500 As Boolean = False
        Dim BndrCount As Integer = 0
        Try
            cmbPages.Items.Clear()
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            iCmdEmp.Connection = con
            iCmdEmp.CommandText = "select DepositeID from Deposite_Entry_tb "
            iDastEmp.SelectCommand = iCmdEmp
            ' Every deposit ID is fetched, and only the row count is used.
            iDastEmp.Fill(iDsetEmp, "Raw_count")
            If iDsetEmp.Tables("Raw_count").Rows.Count > 50 Then
                Dim newTot As Integer = iDsetEmp.Tables("Raw_count").Rows.Count
                ' A total of exactly 500 takes this branch: 500 falls to 0 in five steps, so the
                ' choices are 100 to 500.
                If newTot >= 500 Then

                    blnmore500 = True
                    ' The loop counts the page steps by subtracting until nothing is left, so it
                    ' rounds up, and a partial last step still gets its own choice.
                    Do
                        BndrCount = BndrCount + 1
                        newTot = newTot - 100
                    Loop While newTot > 0
                Else
                    Do
                        BndrCount = BndrCount + 1
                        newTot = newTot - 50
                    Loop While newTot > 0

                End If
                For i = 1 To BndrCount
                    If blnmore500 = True Then
                        cmbPages.Items.Add(i * 100)
                    Else
                        cmbPages.Items.Add(i * 50)
                    End If
                Next
            Else
                cmbPages.Items.Add(50)
            End If
            iDsetEmp.Tables("Raw_count").Rows.Clear()
            iDsetEmp.Dispose()
            iDastEmp.Dispose()
            ' The connection is closed before the selection below starts search, and fillGrid then
            ' reopens it.
            con.Close()
            ' Selecting the smallest size triggers SelectedIndexChanged, so the first load shows
            ' the newest rows of that size.
            cmbPages.SelectedIndex = 0
        Catch ex As Exception
            ' If the count fails, the combo may be left empty and no search runs.
            MsgBox("Error during Counting rows : " & ex.Message)
        End Try
        con.Close()
    End Sub

    Private Sub fillGrid()
        ' The grid is cleared before loading, so each search replaces the rows instead of adding
        ' to them.
        dgvRcpt.Rows.Clear()
        Dim iCmdEmp As OleDbCommand = New OleDbCommand
        Dim iDastEmp As OleDbDataAdapter = New OleDbDataAdapter
        Dim iDsetEmp As DataSet = New DataSet
        Dim iCount As Integer = 0
        Dim strPartyName As String = ""
        Dim Depo_AccountNo As String = ""
        Dim BankName As String = ""
        Dim ChqDate As String = ""
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            iCmdEmp.Connection = con
            iCmdEmp.CommandText = strqry
            iDastEmp.SelectCommand = iCmdEmp
            iDastEmp.Fill(iDsetEmp, "Depo")
            While iCount <= iDsetEmp.Tables("Depo").Rows.Count - 1
                ' The party name and account number are looked up one row at a time from the IDs
                ' stored on the deposit; Val turns a missing ID into 0.
                strPartyName = GetValuefromID("Party_Name", "Party_Details_tb", "Party_ID=" & Val(iDsetEmp.Tables("Depo").Rows(iCount).Item("Party_ID")) & "")
                Depo_AccountNo = GetValuefromID("Account_No", "BankDetails_tb", "Bank_ID=" & Val(iDsetEmp.Tables("Depo").Rows(iCount).Item("Bank_ID")) & "")
                ' The bank and branch names are read from the deposit row itself and not looked
                ' up.
                BankName = iDsetEmp.Tables("Depo").Rows(iCount).Item("Bank_Name").ToString + " - " + iDsetEmp.Tables("Depo").Rows(iCount).Item("Branch_Name").ToString
                ' A cash deposit has no cheque, so its cheque-date cell stays empty; any other
                ' payment type has its ChequeDate parsed.
                If iDsetEmp.Tables("Depo").Rows(iCount).Item("Payment_type").ToString = "Cash" Then
                    ChqDate = ""
                Else
                    ChqDate = Date.Parse(iDsetEmp.Tables("Depo").Rows(iCount).Item("ChequeDate"))
                End If
                ' Column order matters elsewhere: column 0 holds the deposit ID that edit and
                ' delete read, and column 8 holds the status that delete checks for "Clear". The
                ' deposit date is shown as day/month/year.
                dgvRcpt.Rows.Add(iDsetEmp.Tables("Depo").Rows(iCount).Item("DepositeID").ToString, Format(Date.Parse(iDsetEmp.Tables("Depo").Rows(iCount).Item("Deposite_Date")), "dd/MM/yyyy"), Trim(strPartyName), Trim(Depo_AccountNo), Trim(BankName), iDsetEmp.Tables("Depo").Rows(iCount).Item("ChequeNo"), Trim(ChqDate), iDsetEmp.Tables("Depo").Rows(iCount).Item("Deposite_Amt").ToString, iDsetEmp.Tables("Depo").Rows(iCount).Item("Status").ToString)
                iCount = iCount + 1
            End While
            iDsetEmp.Tables("Depo").Rows.Clear()
        Catch ex As Exception
            ' An error in any row stops the loop, and rows added before it stay in the grid.
            MsgBox("Error during Filling data : " & ex.Message)
        End Try
        con.Close()
    End Sub

    Private Sub dgvRcpt_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvRcpt.CellLeave

    End Sub

    ''' <summary>
    ''' The "no records" label follows the row count on every repaint, so it updates after each fill
    ''' without separate calls.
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
            ' An empty grid shows a prompt to add a deposit instead of opening the details form.
            If dgvRcpt.Rows.Count - 1 < 0 Then
                frmMessgage.btnClose.Visible = False
                frmMessgage.btnOk.Text = "Ok"
                frmMessgage.lblMessage.Text = "There is no Details in List." & vbNewLine & "Please make one Deposit."
                frmMessgage.ShowDialog(Me)
            Else
                frmDepositeDetails.strFrom = "DpList"
                ' If no row is current, CurrentRow is Nothing, and the exception that follows
                ' falls into the catch below, which asks the user to select a row.
                frmDepositeDetails.strDepoId = dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value
                frmDepositeDetails.ShowDialog(Me)
            End If

        Catch ex As Exception
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.btnClose.Visible = False
            frmMessgage.lblMessage.Text = "Please Select Atleast One Details."
            frmMessgage.ShowDialog(Me)
        End Try
    End Sub
    Private Sub picAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAdd.Click, AddToolStripMenuItem.Click
        frmDepositeDetails.strFrom = "DpList"
        ' Opens the same details form as edit, but with an empty ID instead of the selected row's
        ' ID.
        frmDepositeDetails.strDepoId = ""
        frmDepositeDetails.ShowDialog(Me)
    End Sub
    ''' <summary>
    ''' When strAllwEsc is "True", closing is cancelled unless the dialog's last answer was Ok.
    ''' strClickbtn holds the answer of whichever frmMessgage dialog ran last: picClose and Esc ask
    ''' just before they close.
    ''' </summary>
    Private Sub frmDepositList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If strAllwEsc = "True" Then
            If frmMessgage.strClickbtn = "Ok" Then
            Else
                e.Cancel = True
            End If
        Else
        End If
    End Sub
    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click
        ' When strAllwEsc is "True", the form closes only after Ok is confirmed, and FormClosing
        ' then sees that same Ok answer and lets the close go ahead.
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
            Me.Close()
        End If
    End Sub
    Private Sub picDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDelete.Click, DeleteToolStripMenuItem.Click
        ' The dialog is first set up as a Yes/No question; the branches below reset it for the
        ' empty-grid and cleared-cheque cases.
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
                frmMessgage.lblMessage.Text = "There is no Details in List." & vbNewLine & "Please make one Deposit."
                frmMessgage.ShowDialog(Me)
            Else
                ' A deposit whose status in column 8 is "Clear" cannot be deleted.
                If dgvRcpt.Item(8, dgvRcpt.CurrentRow.Index).Value = "Clear" Then
                    frmMessgage.strMsgType = "Warning"
                    frmMessgage.strMsgButton = "Diff"
                    frmMessgage.btnClose.Visible = False
                    frmMessgage.btnOk.Visible = True
                    frmMessgage.btnOk.Text = "Ok"
                    frmMessgage.lblMessage.Text = "Can't Delete this Deposit Entry" & vbNewLine & "Cheque Already Cleared."
                    frmMessgage.ShowDialog(Me)
                Else
                    frmMessgage.lblMessage.Text = "Are you sure you want to Delete this Deposit Entry?"
                    frmMessgage.ShowDialog(Me)
                    ' The Yes button's answer is recorded as "Ok", because its text was changed
                    ' while the answer it gives stays the same.
                    If frmMessgage.strClickbtn = "Ok" Then

                        ' The deposit is deleted by the ID in column 0 of the current row.
                        If deleData("Deposite_Entry_tb", "DepositeID=" & dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value) = True Then
                            frmDone.ShowDialog()
                            ' Clearing the search text before search reloads the unfiltered newest
                            ' rows at the current page size, and then frmNewMain.showDataOnLables
                            ' is called.
                            txtSearch.Text = ""
                            search()
                            frmNewMain.showDataOnLables()
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.btnClose.Visible = False
            frmMessgage.lblMessage.Text = "Please Select Atleast One Details."
            frmMessgage.ShowDialog(Me)
        End Try
    End Sub
    Private Sub picPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPrint.Click, PrintToolStripMenuItem.Click
    End Sub
    ''' <summary>
    ''' Button1 is the form's CancelButton, so Escape lands here and asks as picClose does.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        picClose_Click(sender, e)
    End Sub
    Friend Sub picPrint_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picPrint.MouseEnter
        ' Hovering swaps in the "_O" image, and leaving restores the "_N" image; the handlers
        ' below do the same for add, edit and delete.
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
        ' Runs the same search as pressing Enter in the search box.
        search()
    End Sub

End Class
