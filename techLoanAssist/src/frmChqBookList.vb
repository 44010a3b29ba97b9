' Lists cheque book records in a grid, with a search box, a page-size combo and add, edit and
' delete actions. On load, TotalCount fills cmbPages from the table's row count and selects its
' first entry, which fires search; search builds strqry and searchParams, and fillGrid runs that
' query and looks up each row's bank details one at a time. TotalCount and fillGrid share the
' single connection con, closing it if it is open before reopening it. Edit and delete first ask
' isNoPresent whether any cheque number in the book's range has been issued, and stop with a
' warning if so. Dragging the top panel, label or picture moves the borderless form.
Imports System.Data.OleDb
Public Class frmChqBookList
    ''' <summary>
    ''' One connection built from constr is shared by every query in the form; each method closes it
    ''' if it is open, opens it, and closes it again after its Try block.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    ''' <summary>
    ''' Written by search and read by fillGrid, so search must always run before fillGrid.
    ''' </summary>
    Dim strqry As String = ""
    Dim strFromDt As String = ""
    Dim strEndDt As String
    ''' <summary>
    ''' Holds one value per ? placeholder in strqry, in placeholder order, because OLE DB binds
    ''' parameters by position, not by name.
    ''' </summary>
    Dim searchParams As New List(Of String)

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf frmChqBookList_Load
    End Sub
    ''' <summary>
    ''' TotalCount fills cmbPages and sets its index, which runs the first search.
    ''' </summary>
    Private Sub frmChqBookList_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        picLoading.Visible = False
        ' Clearing the box before TotalCount makes the first search take the unfiltered branch.
        txtSearch.Text = ""
        TotalCount()
    End Sub
    '////////////////////////////////////////////////////////////////////////////
    Private Sub pnlTop_MouseDown(ByVal sender As Object, _
     ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, Label2.MouseDown, _
     PictureBox2.MouseDown
        ' Only the left button starts a drag; the recorded point is the grab offset inside the
        ' control that was pressed.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = True

            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    '////////////////////////////////////////////////////////////////////////////
    Private Sub pnlTop_MouseMove(ByVal sender As Object, _
     ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove, Label2.MouseMove, PictureBox2.MouseMove
        If IsFormBeingDragged Then
            Dim temp As Point = New Point()
            ' The form moves by how far the cursor has travelled from the grab point: grabbed at
            ' X=10, a move event at X=25 shifts the form 15 pixels right. Because the control
            ' moves with the form, the offset stays stable.
            temp.X = Me.Location.X + (e.X - MouseDownX)
            temp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = temp
            temp = Nothing
        End If
    End Sub

    '/////////////////////////////////////////////////////////////////////////////

    Private Sub pnlTop_MouseUp(ByVal sender As Object, _
     ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, Label2.MouseUp, PictureBox2.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub
    '//////////////////////////////////Search Function/////////////////////////////////////////////////////////////////////////////////////////////////
    Friend Sub search()
        ' Cleared first so parameters from an earlier search are not bound to the new query.
        searchParams.Clear()
        If isBlank(txtSearch.Text) Then
            ' Val turns the combo text into the TOP count, for example "100" gives Top 100.
            strqry = "Select Top " & Val(cmbPages.Text) & " * from  ChequeBook_Details_tb order by ChequeID"
        Else
            ' A row matches if the search text appears in its bank's account number, bank name,
            ' branch or account name, in its creator's user name, or in either date; there are
            ' seven placeholders.
            strqry = "Select Top " & Val(cmbPages.Text) & " * from ChequeBook_Details_tb " & _
                " where Bank_ID in (select Bank_ID from BankDetails_tb where Account_No like ?)" & _
                " or Bank_ID in (select Bank_ID from BankDetails_tb where Bank_Name like ?)" & _
                " or Bank_ID in (select Bank_ID from BankDetails_tb where Branch_Name like ?)" & _
                " or Bank_ID in (select Bank_ID from BankDetails_tb where Account_Name like ?)" & _
                " or CreatedBy in (select User_CreatedBy from User_List_tb where User_Name like ?)" & _
                " or CreationDate like ?" & _
                " or UpdationDate like ?"
            ' The trimmed text is wrapped in % for LIKE, so "main" becomes "%main%". There is one
            ' Add per placeholder, so adding or removing a condition means changing this count
            ' too.
            searchParams.Add("%" & Trim(txtSearch.Text) & "%")
            searchParams.Add("%" & Trim(txtSearch.Text) & "%")
            searchParams.Add("%" & Trim(txtSearch.Text) & "%")
            searchParams.Add("%" & Trim(txtSearch.Text) & "%")
            searchParams.Add("%" & Trim(txtSearch.Text) & "%")
            searchParams.Add("%" & Trim(txtSearch.Text) & "%")
            searchParams.Add("%" & Trim(txtSearch.Text) & "%")
        End If
        fillGrid()
        ' Returns focus to the search box so the user can type the next search straight away.
        txtSearch.Select()
    End Sub
    ''' <summary>
    ''' Setting SelectedIndex in TotalCount raises this event, so the grid's first fill happens
    ''' here.
    ''' </summary>
    Private Sub cmbPages_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPages.SelectedIndexChanged
        search()
    End Sub
    Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Enter searches, matching the "Search on Enter" tooltip.
        If e.KeyChar = ControlChars.Cr Then
            search()
        End If
    End Sub
    ''' <summary>
    ''' Builds the page-size choices from the number of cheque book rows. For 1200 rows (500 or
    ''' more), the pages are counted in 500s: 700, 200, -300 gives 3, and the entries become 100,
    ''' 200, 300. For 120 rows, the pages are counted in 50s: 70, 20, -30 gives 3, and the entries
    ''' are 50, 100, 150. For 50 rows or fewer, the only entry is 50.
    ''' </summary>
    Friend Sub TotalCount()
        Dim localCommand As New OleDbCommand
        Dim locaddapter As New OleDbDataAdapter
        Dim localdataset As New DataSet
        Dim localrowcount As Integer = 0
        Dim blnmore500 As Boolean = False
        Dim no_of_pages As Integer = 0
        Try
            ' Cleared first so repeated calls do not pile up duplicate entries.
            cmbPages.Items.Clear()
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            localCommand.Connection = con
            localCommand.CommandText = "select ChequeID from ChequeBook_Details_tb "
            locaddapter.SelectCommand = localCommand
            locaddapter.Fill(localdataset, "Raw_count")
            If localdataset.Tables("Raw_count").Rows.Count > 50 Then
                localrowcount = localdataset.Tables("Raw_count").Rows.Count
                If localrowcount >= 500 Then
                    blnmore500 = True
                    Do
                        no_of_pages = no_of_pages + 1
                        localrowcount = localrowcount - 500
                    Loop Until localrowcount <= 0
                Else
                    Do
                        no_of_pages = no_of_pages + 1
                        localrowcount = localrowcount - 50
                    Loop Until localrowcount <= 0
                End If
                For a = 1 To no_of_pages
                    If blnmore500 = True Then
                        ' In the 500-or-more case, each entry is the page number times 100, not
                        ' times 500.
                        cmbPages.Items.Add(a * 100)
                    Else
                        cmbPages.Items.Add(a * 50)
                    End If
                Next
            Else
                cmbPages.Items.Add(50)
            End If

            localdataset.Tables("Raw_count").Rows.Clear()
            localdataset.Dispose()
            locaddapter.Dispose()
            con.Close()
            ' Selecting index 0 raises SelectedIndexChanged, which runs search and fillGrid. This
            ' is why con is closed just before this line.
            cmbPages.SelectedIndex = 0
        Catch ex As Exception
            ' On any error the combo may stay empty and no search runs.
            MsgBox("Error during Counting data : " & ex.Message)
        End Try
        con.Close()
    End Sub
    ''' <summary>
    ''' Clears the grid and runs strqry with searchParams. For each cheque book row it queries
    ''' BankDetails_tb by Bank_ID and adds a grid row with seven values: ChequeID, account number,
    ''' account name, bank name, branch, start cheque and end cheque. Edit and delete read columns
    ''' 0, 5 and 6.
    ''' </summary>
    Private Sub fillGrid()
        dgvRcpt.Rows.Clear()
        Dim localCommand As New OleDbCommand
        Dim locaddapter As New OleDbDataAdapter
        Dim localdataset As New DataSet
        Dim i As Integer = 0
        Dim strBankNm As String
        Dim strBranchNm As String
        Dim strAccNo As String
        Dim strAccName As String
        strBankNm = ""
        strBranchNm = ""
        strAccNo = ""
        strAccName = ""
        Dim tmpCmd As New OleDbCommand
        Dim tmpAdtr As New OleDbDataAdapter
        Dim tmpDst As New DataSet
        Try
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            localCommand.Connection = con
            tmpCmd.Connection = con
            localCommand.CommandText = strqry
            ' All parameters are named "?" and added in list order, so their position alone ties
            ' each one to a placeholder.
            For Each searchParam As String In searchParams
                localCommand.Parameters.AddWithValue("?", searchParam)
            Next
            locaddapter.SelectCommand = localCommand
            locaddapter.Fill(localdataset, "Chq")
            Do Until i > localdataset.Tables("Chq").Rows.Count - 1
                ' Reset for each row so that a cheque book with no matching bank row shows blanks
                ' instead of the previous row's bank.
                strBankNm = ""
                strBranchNm = ""
                strAccNo = ""
                strAccName = ""
                ' Val turns Bank_ID into a number placed directly in the SQL; this runs one extra
                ' query for every listed row.
                tmpCmd.CommandText = "select * from BankDetails_tb where Bank_ID=" & Val(localdataset.Tables("Chq").Rows(i).Item("Bank_ID"))
                tmpAdtr.SelectCommand = tmpCmd
                tmpAdtr.Fill(tmpDst, "Bnk_Dtls")
                ' The bank details are set only when a bank row is found; otherwise they stay
                ' empty.
                If tmpDst.Tables("Bnk_Dtls").Rows.Count - 1 >= 0 Then
                    strBankNm = tmpDst.Tables("Bnk_Dtls").Rows(0).Item("Bank_Name").ToString
                    strBranchNm = tmpDst.Tables("Bnk_Dtls").Rows(0).Item("Branch_Name").ToString
                    strAccNo = tmpDst.Tables("Bnk_Dtls").Rows(0).Item("Account_No").ToString
                    strAccName = tmpDst.Tables("Bnk_Dtls").Rows(0).Item("Account_Name").ToString
                End If
                ' tmpDst is reused across rows, and Fill appends to the existing table. Clearing
                ' it here keeps Rows(0) pointing at the current row's bank.
                tmpDst.Tables("Bnk_Dtls").Rows.Clear()
                dgvRcpt.Rows.Add(localdataset.Tables("Chq").Rows(i).Item("ChequeID").ToString, Trim(strAccNo), strAccName, Trim(strBankNm), Trim(strBranchNm), localdataset.Tables("Chq").Rows(i).Item("StartChq_No").ToString, localdataset.Tables("Chq").Rows(i).Item("EndChq_No").ToString)
                i = i + 1
            Loop
            localdataset.Tables("Chq").Rows.Clear()

        Catch ex As Exception
            MsgBox("Error during Refreshing data : " & ex.Message)
        End Try
        con.Close()
    End Sub
    Private Sub dgvRcpt_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvRcpt.CellLeave
    End Sub
    Private Sub dgvRcpt_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles dgvRcpt.Paint
        ' Paint shows lblMsg only while the grid has no rows.
        If dgvRcpt.Rows.Count >= 1 Then
            lblMsg.Visible = False
        Else
            lblMsg.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Prepares frmMessgage as a single-OK info box. With an empty grid it reports that and stops.
    ''' Otherwise it blocks books with issued cheques, then opens frmChqBookDtls for the selected
    ''' ChequeID. Any exception, such as having no current row, shows the "select" message.
    ''' </summary>
    Private Sub picEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picEdit.Click
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        Try
            If dgvRcpt.Rows.Count - 1 < 0 Then
                frmMessgage.btnClose.Visible = False
                frmMessgage.btnOk.Text = "Ok"
                frmMessgage.lblMessage.Text = "There is no Details in List."
                frmMessgage.ShowDialog(Me)
                Exit Sub
            End If
            ' A book counts as in use if any cheque number from its first to its last is issued
            ' on its bank in IssueCheque_Entry_tb.
            If isNoPresent("ChequeNo", "IssueCheque_Entry_tb", "Bank_ID in (select Bank_ID from ChequeBook_Details_tb where ChequeID=" & Val(dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value) & ") and ChequeNo>=" & Val(dgvRcpt.Item(5, dgvRcpt.CurrentRow.Index).Value) & " and ChequeNo<=" & Val(dgvRcpt.Item(6, dgvRcpt.CurrentRow.Index).Value) & "") Then
                frmMessgage.strMsgType = "Warning"
                frmMessgage.strMsgButton = "Diff"
                frmMessgage.btnClose.Visible = False
                frmMessgage.btnOk.Visible = True
                frmMessgage.btnOk.Text = "Ok"
                frmMessgage.lblMessage.Text = "This Cheque Book is Already in Used"
                frmMessgage.ShowDialog(Me)
                Exit Sub
            End If
            ' strFrom "ChqList" together with a non-empty strChqBkId is what the edit path passes;
            ' picAdd passes an empty id instead.
            frmChqBookDtls.strFrom = "ChqList"
            frmChqBookDtls.strChqBkId = dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value
            frmChqBookDtls.ShowDialog(Me)
        Catch ex As Exception
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.btnClose.Visible = False
            frmMessgage.lblMessage.Text = "Please Select Atleast One Details."
            frmMessgage.ShowDialog(Me)
        End Try
    End Sub

    Private Sub picAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAdd.Click, AddToolStripMenuItem.Click
        ' Add opens the same details form with an empty id.
        frmChqBookDtls.strFrom = "ChqList"
        frmChqBookDtls.strChqBkId = ""
        frmChqBookDtls.ShowDialog(Me)
    End Sub
    ''' <summary>
    ''' When strAllwEsc is "True", a close is cancelled unless frmMessgage's last click was "Ok".
    ''' picClose sets that through its confirmation, and Button1's Me.Close goes through the same
    ''' check.
    ''' </summary>
    Private Sub frmChqBookList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If strAllwEsc = "True" Then
            If (frmMessgage.strClickbtn = "Ok") Then
            Else
                e.Cancel = True
            End If
        Else
        End If
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click
        ' With strAllwEsc "True", the user must confirm before closing; otherwise the form closes
        ' at once.
        If strAllwEsc = "True" Then
            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = True
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.btnClose.Text = "Cancel"
            frmMessgage.lblMessage.Text = "Are You Sure You Want to Exit?"
            frmMessgage.ShowDialog(Me)
            If (frmMessgage.strClickbtn = "Ok") Then
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub

    Private Sub picDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDelete.Click, DeleteToolStripMenuItem.Click
        Call Delete()
    End Sub
    ''' <summary>
    ''' Sets up a Yes/No confirmation, refuses books that already have issued cheques, and then asks
    ''' before deleting. It goes ahead only when strClickbtn is "Ok". Any exception, such as having
    ''' no current row, ends the method silently.
    ''' </summary>
    Private Sub Delete()
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = True
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Yes"
        frmMessgage.btnClose.Text = "No"
        frmMessgage.strMsgType = "Info"
        Try

            If isNoPresent("ChequeNo", "IssueCheque_Entry_tb", "Bank_ID in (select Bank_ID from ChequeBook_Details_tb where ChequeID=" & Val(dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value) & ") and ChequeNo>=" & Val(dgvRcpt.Item(5, dgvRcpt.CurrentRow.Index).Value) & " and ChequeNo<=" & Val(dgvRcpt.Item(6, dgvRcpt.CurrentRow.Index).Value) & "") Then
                frmMessgage.strMsgType = "Warning"
                frmMessgage.strMsgButton = "Diff"
                frmMessgage.btnClose.Visible = False
                frmMessgage.btnOk.Visible = True
                frmMessgage.btnOk.Text = "Ok"
                frmMessgage.lblMessage.Text = "This Cheque Book is Already in Used"
                frmMessgage.ShowDialog(Me)
                Exit Sub
            End If
            frmMessgage.lblMessage.Text = "Are you sure you want to Delete this Cheque Book Details?"
            frmMessgage.ShowDialog(Me)
            If (frmMessgage.strClickbtn = "Ok") Then
                ' The ChequeID from column 0 is joined directly into the delete condition.
                If deleData("ChequeBook_Details_tb", "ChequeID=" & dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value) Then
                    frmDone.ShowDialog()
                    ' After a successful delete the search box is cleared and search reruns, so
                    ' the grid reloads with all rows.
                    txtSearch.Text = ""
                    search()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub DetailsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailsToolStripMenuItem.Click
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    Friend Sub picPrint_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPrint.MouseEnter
        ' Each hover pair swaps between the _O image on enter and the _N image on leave.
        picPrint.Image = My.Resources.Print_O
    End Sub
    Friend Sub picPrint_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPrint.MouseLeave
        picPrint.Image = My.Resources.Print_N
    End Sub
    Friend Sub picAdd_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAdd.MouseEnter
        picAdd.Image = My.Resources.Add_O
    End Sub
    Friend Sub picAdd_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAdd.MouseLeave
        picAdd.Image = My.Resources.Add_N
    End Sub
    Friend Sub picEdit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picEdit.MouseEnter
        picEdit.Image = My.Resources.Edit_New_O
    End Sub
    Friend Sub picEdit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picEdit.MouseLeave
        picEdit.Image = My.Resources.Edit_New
    End Sub
    Friend Sub picDelete_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDelete.MouseEnter
        picDelete.Image = My.Resources.Delete_O
    End Sub
    Friend Sub picDelete_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDelete.MouseLeave
        picDelete.Image = My.Resources.Delete_N
    End Sub
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        ' Reruns search with the current text and page size.
        search()
    End Sub

End Class
