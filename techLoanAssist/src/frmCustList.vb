' Lists the parties stored in Party_Details_tb in a grid, with a text search, a cap on rows per
' page, and Add, Edit and Delete actions that open other forms. On load, TotalCount fills the
' page-size combo and selects its first entry; that selection runs search. search writes strqry
' and searchParams into fields, and fillGrid then reads both from those fields. The Enter key, the
' show button and a change of page size also rerun search, and so does each add, edit or delete.
' Pressing and moving the mouse over the top panel, its label or its picture drags the form.
Imports System.Data.OleDb
''' <summary>
''' Party list screen, on the pattern of the other lists. One connection is shared by every query
''' here, and each query reopens it before use.
''' </summary>
Public Class frmCustList
    Dim con As New OleDbConnection(constr)
    ''' <summary>
    ''' Drag state. The flag is set on a left press over the top panel, its label or its picture,
    ''' and cleared on a left release. MouseDownX and MouseDownY hold the press point relative to
    ''' that control.
    ''' </summary>
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    Dim strqry As String = ""
    Dim searchParams As New List(Of String)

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
            ' e.X is relative to the control under the mouse, which moves with the form, so the
            ' form is shifted by the offset from the press point. For example, a press at X 40 and
            ' a move to X 55 shift the form 15 pixels right.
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
    ''' TotalCount ends by selecting the first page size, which runs search and loads the grid.
    ''' </summary>
    Private Sub frmCustList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The box is cleared first so that the search TotalCount triggers takes the blank branch
        ' and lists every party.
        txtSearch.Text = ""
        TotalCount()
    End Sub
    ''' <summary>
    ''' A blank search box lists every party by name. Otherwise a row matches if its name, city,
    ''' mobile number, category or cheque type contains the text. The page-size combo caps the
    ''' row count.
    ''' </summary>
    Friend Sub search()
        ' The list is cleared on each call so that fillGrid, which binds one parameter per entry,
        ' never reuses values from an earlier text search.
        searchParams.Clear()
        If isBlank(txtSearch.Text) Then
            ' Val turns the combo text into the row cap; for example, "100" gives Select Top 100.
            strqry = "Select Top " & Val(cmbPages.Text) & " * from Party_Details_tb order by Party_Name"
        Else
            ' OleDb binds "?" by position: one value for each placeholder.
            strqry = "Select Top " & Val(cmbPages.Text) & " * from Party_Details_tb where Party_Name like ? or Master_ID in (select Master_ID from Master_City_info where Master_City like ?) or Party_Mob1 like ? or Party_Category like ? or Cheque_Type like ? order by Party_Name"
            ' This adds five copies of the trimmed text wrapped in %, one per placeholder in
            ' order. For example, typing " ram " binds "%ram%" to each placeholder.
            For i = 1 To 5
                searchParams.Add("%" & Trim(txtSearch.Text) & "%")
            Next
        End If
        ' fillGrid runs the strqry and searchParams set above.
        fillGrid()
        txtSearch.Select()
    End Sub
    Private Sub cmbPages_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPages.SelectedIndexChanged
        search()
    End Sub
    Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Only the Enter key starts a search; other keys just type into the box.
        If e.KeyChar = ControlChars.Cr Then
            search()
        End If
    End Sub
    ''' <summary>
    ''' Fills the page-size combo from the row count, as the other lists do: 50 when there are 50
    ''' rows or fewer, steps of 50 below 500 rows, steps of 100 (one per started 500) from 500.
    ''' </summary>
    Private Sub TotalCount()
        Dim iCmdEmp As New OleDbCommand
        Dim iDastEmp As New OleDbDataAdapter
        Dim iDsetEmp As New DataSet
        ' This flag switches the combo from steps of 50 to steps of 100 once the row count reaches
        ' 500.
        Dim blnmore500 As Boolean = False
        Dim BndrCount As Integer = 0
        Try
            cmbPages.Items.Clear()
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            iCmdEmp.Connection = con
            iCmdEmp.CommandText = "select Party_ID from Party_Details_tb "
            iDastEmp.SelectCommand = iCmdEmp
            iDastEmp.Fill(iDsetEmp, "Raw_count")
            ' The count is the number of rows returned when every Party_ID is read, not a SQL
            ' COUNT.
            If iDsetEmp.Tables("Raw_count").Rows.Count > 50 Then
                Dim newTot As Integer = iDsetEmp.Tables("Raw_count").Rows.Count
                ' Example: 1200 rows give 700, 200, then -300, so three passes, and the items are
                ' 100, 200 and 300.
                If newTot >= 500 Then
                    blnmore500 = True
                    Do
                        BndrCount = BndrCount + 1
                        newTot = newTot - 500
                    Loop While newTot > 0
                Else
                    ' Example: 120 rows give 70, 20, then -30, so three passes, and the items are
                    ' 50, 100 and 150.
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
                ' With 50 rows or fewer, the only page size offered is 50.
                cmbPages.Items.Add(50)
            End If
            iDsetEmp.Dispose()
            iDastEmp.Dispose()
            con.Close()
            ' If any step above throws, the Catch below swallows the exception, and this
            ' selection, along with the first search it starts, does not happen.
            cmbPages.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Cells are added in grid column order; index 0 is the hidden Party_ID that Edit and Delete read.
    ''' </summary>
    Private Sub fillGrid()
        ' Rows are cleared before the query runs, so a failed query leaves an empty grid, which
        ' dgvRcpt_Paint then shows as lblMsg.
        dgvRcpt.Rows.Clear()
        Dim iCmdEmp As New OleDbCommand
        Dim iDastEmp As New OleDbDataAdapter
        Dim iDsetEmp As New DataSet
        Dim iCount As Integer = 0
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            iCmdEmp.Connection = con
            iCmdEmp.CommandText = strqry
            ' The name "?" is ignored and values bind by position, so they must stay in the order
            ' of the placeholders. A blank search adds none.
            For Each searchParam As String In searchParams
                iCmdEmp.Parameters.AddWithValue("?", searchParam)
            Next
            iDastEmp.SelectCommand = iCmdEmp
            iDastEmp.Fill(iDsetEmp, "Party")
            While iCount <= iDsetEmp.Tables("Party").Rows.Count - 1
                ' Each cell is read through ToString, so a null field shows as an empty cell. Val
                ' gives 0 for an empty Master_ID.
                With iDsetEmp.Tables("Party").Rows(iCount)
                    ' The city is looked up through Master_ID.
                    dgvRcpt.Rows.Add(.Item("Party_ID").ToString, .Item("Party_Name").ToString, Trim(GetValuefromID("Master_City", "Master_City_info", "Master_ID=" & Val(.Item("Master_ID").ToString))), .Item("Party_Mob1").ToString, .Item("Party_Category").ToString, .Item("Cheque_Type").ToString)
                End With
                iCount = iCount + 1
            End While
            iDsetEmp.Tables("Party").Rows.Clear()
            con.Close()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub dgvRcpt_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles dgvRcpt.Paint
        ' The "no details" label is shown whenever the grid is repainted with no rows.
        If dgvRcpt.Rows.Count >= 1 Then
            lblMsg.Visible = False
        Else
            lblMsg.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Opens frmCreateCust for the selected row; the list is searched again when it closes.
    ''' </summary>
    Private Sub picEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picEdit.Click, EditToolStripMenuItem.Click
        ' Setting strMsgButton to "Diff" makes frmMessgage keep these button settings, so the
        ' dialog shows a single Ok button.
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        Try
            ' A row count minus one that is below zero means the grid is empty.
            If dgvRcpt.Rows.Count - 1 < 0 Then
                frmMessgage.lblMessage.Text = "There is no Details in List." & vbNewLine & "Please make one Party."
                frmMessgage.ShowDialog(Me)
            Else
                ' Column 0 holds the hidden Party_ID. If no row is current, CurrentRow is Nothing,
                ' and the resulting exception is caught below, which asks the user to select a
                ' row.
                frmCreateCust.strPartyId = dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value
                frmCreateCust.ShowDialog(Me)
                search()
            End If
        Catch ex As Exception
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.btnClose.Visible = False
            frmMessgage.lblMessage.Text = "Please Select Atleast One Details."
            frmMessgage.ShowDialog(Me)
        End Try
    End Sub
    Private Sub picAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAdd.Click, AddToolStripMenuItem.Click
        ' Unlike Edit, Add passes an empty party id before opening the same form.
        frmCreateCust.strPartyId = ""
        frmCreateCust.ShowDialog(Me)
        search()
    End Sub
    ''' <summary>
    ''' When strAllwEsc is "True", closing is cancelled unless the dialog's last answer was Ok.
    ''' </summary>
    Private Sub frmCustList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If strAllwEsc = "True" Then
            ' picClose leaves strClickbtn at "Ok" when the user confirms, so that exit goes
            ' through. A close from Button1 or the window itself is cancelled unless the last
            ' answer in frmMessgage was Ok.
            If frmMessgage.strClickbtn = "Ok" Then
            Else
                e.Cancel = True
            End If
        End If
    End Sub
    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click
        ' When strAllwEsc is "True", the user must confirm with Ok before the form closes.
        ' Otherwise it closes at once.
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
    ''' <summary>
    ''' Deletes the selected party after confirmation. A party that a deposit or an issued cheque
    ''' still uses cannot be deleted.
    ''' </summary>
    Private Sub picDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDelete.Click, DeleteToolStripMenuItem.Click
        ' The dialog starts as a Yes/No question. The branches below change it to a single Ok
        ' button when only a notice is shown.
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
                frmMessgage.lblMessage.Text = "There is no Details in List." & vbNewLine & "Please make one Party."
                frmMessgage.ShowDialog(Me)
            ElseIf isNoPresent("Party_ID", "Deposite_Entry_tb", "Party_ID=" & Val(dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value)) Or _
                   isNoPresent("Party_ID", "IssueCheque_Entry_tb", "Party_ID=" & Val(dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value)) Then
                ' Only this branch shows the warning image.
                frmMessgage.strMsgType = "Warning"
                frmMessgage.btnClose.Visible = False
                frmMessgage.btnOk.Text = "Ok"
                frmMessgage.lblMessage.Text = "Can't Delete this Party" & vbNewLine & "Deposits or Issued Cheques use it."
                frmMessgage.ShowDialog(Me)
            Else
                frmMessgage.lblMessage.Text = "Are you sure you want to Delete this Party?"
                frmMessgage.ShowDialog(Me)
                ' btnOk reads "Yes" here, but frmMessgage still records "Ok" when it is clicked.
                If frmMessgage.strClickbtn = "Ok" Then
                    ' The list is reset and refreshed only when deleData returns True.
                    If deleData("Party_Details_tb", "Party_ID=" & Val(dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value)) = True Then
                        frmDone.ShowDialog()
                        ' The search text is cleared first so that the refreshed list shows every
                        ' party again.
                        txtSearch.Text = ""
                        search()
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
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The close still goes through FormClosing, so it can be cancelled when strAllwEsc is
        ' "True".
        Me.Close()
    End Sub
    ''' <summary>
    ''' Each MouseEnter and MouseLeave pair swaps a button's image while the mouse is over it.
    ''' </summary>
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
        ' Reruns search with the current text and page size.
        search()
    End Sub

End Class
