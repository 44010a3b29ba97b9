Imports System.Data.OleDb
''' <summary>
''' User list screen, on the pattern of the other lists. One connection is shared by every query
''' here, and each query reopens it before use.
''' </summary>
Public Class frmUserList
    ''' <summary>
    ''' The connection is built from constr when the form is created.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    ''' <summary>
    ''' search sets strqry and searchParams, and fillGrid reads them. There must be exactly one
    ''' entry in searchParams for each "?" in strqry.
    ''' </summary>
    Dim strqry As String = ""
    Dim searchParams As New List(Of String)

    ''' <summary>
    ''' Dragging the title label, the panel or its picture moves the window by the cursor's offset
    ''' from where the left button went down.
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
    Private Sub frmUserList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clearing the box makes the first search list every user.
        txtSearch.Text = ""
        TotalCount()
    End Sub
    ''' <summary>
    ''' A blank search box lists every user by name. Otherwise a row matches if its name, type or
    ''' status contains the text. The page-size combo caps the row count.
    ''' </summary>
    Friend Sub search()
        ' Values left from an earlier search must not be bound to a query that has no
        ' placeholders.
        searchParams.Clear()
        If isBlank(txtSearch.Text) Then
            ' Val turns the combo text into a number, so only a number reaches the TOP clause. For
            ' example, "100" gives "Select Top 100 *".
            strqry = "Select Top " & Val(cmbPages.Text) & " * from User_List_tb order by User_Name"
        Else
            ' OleDb binds "?" by position: one value for each placeholder.
            strqry = "Select Top " & Val(cmbPages.Text) & " * from User_List_tb where User_Name like ? or User_Type like ? or User_Status like ? order by User_Name"
            ' The same pattern is added three times, once for each like placeholder. For example,
            ' typing "ad" gives "%ad%" for name, type and status.
            For i = 1 To 3
                searchParams.Add("%" & Trim(txtSearch.Text) & "%")
            Next
        End If
        fillGrid()
        txtSearch.Select()
    End Sub
    ''' <summary>
    ''' Also fires when TotalCount sets SelectedIndex, which is how the grid gets its first fill.
    ''' </summary>
    Private Sub cmbPages_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPages.SelectedIndexChanged
        search()
    End Sub
    Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Pressing Enter in the search box runs the search.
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
        Dim blnmore500 As Boolean = False
        Dim BndrCount As Integer = 0
        Try
            ' The combo is cleared first so a second call does not add the sizes twice.
            cmbPages.Items.Clear()
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            iCmdEmp.Connection = con
            iCmdEmp.CommandText = "select UserID from User_List_tb "
            iDastEmp.SelectCommand = iCmdEmp
            iDastEmp.Fill(iDsetEmp, "Raw_count")
            ' With 50 or fewer users the only choice is 50.
            If iDsetEmp.Tables("Raw_count").Rows.Count > 50 Then
                Dim newTot As Integer = iDsetEmp.Tables("Raw_count").Rows.Count
                If newTot >= 500 Then
                    blnmore500 = True
                    ' Do...Loop While always runs at least once, so BndrCount ends as the number
                    ' of started blocks. For example, 1200 rows go 700, 200, -300, which gives 3
                    ' and the sizes 100, 200, 300.
                    Do
                        BndrCount = BndrCount + 1
                        newTot = newTot - 500
                    Loop While newTot > 0
                Else
                    ' For example, 120 rows go 70, 20, -30, which gives BndrCount 3 and the sizes
                    ' 50, 100, 150.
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
            iDsetEmp.Dispose()
            iDastEmp.Dispose()
            con.Close()
            ' Setting the index raises SelectedIndexChanged, which runs search and fills the grid.
            ' If an error stops the method before this point, the grid is not loaded.
            cmbPages.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Cells are added in grid column order; index 0 is the hidden UserID that Edit and Delete read.
    ''' </summary>
    Private Sub fillGrid()
        ' The grid is emptied first. If the query fails, the error is ignored and the grid stays
        ' empty.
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
            ' Parameters are bound in list order, which matches the order of the "?" placeholders
            ' in strqry.
            For Each searchParam As String In searchParams
                iCmdEmp.Parameters.AddWithValue("?", searchParam)
            Next
            iDastEmp.SelectCommand = iCmdEmp
            iDastEmp.Fill(iDsetEmp, "User")
            While iCount <= iDsetEmp.Tables("User").Rows.Count - 1
                With iDsetEmp.Tables("User").Rows(iCount)
                    ' Column 2 holds User_Type, which picDelete compares with "Admin".
                    dgvRcpt.Rows.Add(.Item("UserID").ToString, .Item("User_Name").ToString, .Item("User_Type").ToString, .Item("User_Status").ToString)
                End With
                iCount = iCount + 1
            End While
            iDsetEmp.Tables("User").Rows.Clear()
            con.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The "No Data Exist" label covers the grid whenever it has no rows.
    ''' </summary>
    Private Sub dgvRcpt_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles dgvRcpt.Paint
        If dgvRcpt.Rows.Count >= 1 Then
            lblMsg.Visible = False
        Else
            lblMsg.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Opens frmUserDetails for the selected row; the list is searched again when it closes.
    ''' </summary>
    Private Sub picEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picEdit.Click, EditToolStripMenuItem.Click
        ' frmMessgage is set up as a single Ok box for the messages below.
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        Try
            ' A count below 1 means the grid has no rows.
            If dgvRcpt.Rows.Count - 1 < 0 Then
                frmMessgage.lblMessage.Text = "There is no Details in List." & vbNewLine & "Please make one User."
                frmMessgage.ShowDialog(Me)
            Else
                ' When there is no current row, CurrentRow is Nothing. The exception that follows
                ' lands in the Catch, which asks the user to select a row.
                frmUserDetails.strUserId = dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value
                ' ShowDialog waits until the details form closes, so the search afterwards shows
                ' the saved changes.
                frmUserDetails.ShowDialog(Me)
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
        ' An empty UserID tells frmUserDetails to add a new user.
        frmUserDetails.strUserId = ""
        frmUserDetails.ShowDialog(Me)
        search()
    End Sub
    ''' <summary>
    ''' When strAllwEsc is "True", closing is cancelled unless the dialog's last answer was Ok.
    ''' </summary>
    Private Sub frmUserList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' strClickbtn holds the answer from whichever frmMessgage dialog was shown last. A close
        ' from Escape or Button1 is cancelled unless that answer was "Ok".
        If strAllwEsc = "True" Then
            If frmMessgage.strClickbtn = "Ok" Then
            Else
                e.Cancel = True
            End If
        End If
    End Sub
    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click
        ' When strAllwEsc is "True", the user is asked first. Otherwise the form closes straight
        ' away.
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
                ' strClickbtn is now "Ok", so this Close gets past the FormClosing check.
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Deletes the selected user after confirmation. The signed-in user cannot be deleted, nor an
    ''' admin when no other active admin is left.
    ''' </summary>
    Private Sub picDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDelete.Click, DeleteToolStripMenuItem.Click
        ' The box starts as Yes/No for the confirmation. The branches that only inform the user
        ' switch it back to a single Ok.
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
                frmMessgage.lblMessage.Text = "There is no Details in List." & vbNewLine & "Please make one User."
                frmMessgage.ShowDialog(Me)
            ElseIf dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value = strLoginID Then
                frmMessgage.strMsgType = "Warning"
                frmMessgage.btnClose.Visible = False
                frmMessgage.btnOk.Text = "Ok"
                frmMessgage.lblMessage.Text = "Can't Delete this User" & vbNewLine & "You are signed in as this User."
                frmMessgage.ShowDialog(Me)
            ElseIf dgvRcpt.Item(2, dgvRcpt.CurrentRow.Index).Value = "Admin" And otherAdmins() = 0 Then
                frmMessgage.strMsgType = "Warning"
                frmMessgage.btnClose.Visible = False
                frmMessgage.btnOk.Text = "Ok"
                frmMessgage.lblMessage.Text = "Can't Delete this User" & vbNewLine & "It is the last Admin."
                frmMessgage.ShowDialog(Me)
            Else
                frmMessgage.lblMessage.Text = "Are you sure you want to Delete this User?"
                frmMessgage.ShowDialog(Me)
                ' The Yes button is the dialog's Ok button, so Yes reports as "Ok".
                If frmMessgage.strClickbtn = "Ok" Then
                    ' Only when a row was actually removed do the done message and the refresh
                    ' follow.
                    If deleteUser() Then
                        frmDone.ShowDialog()
                        ' The search box is emptied so the reload lists every user.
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
    ''' <summary>
    ''' Button1 is the form's CancelButton, so Escape lands here and goes through the FormClosing
    ''' check.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' The hover handlers swap each picture to its "_O" image on enter and back to the normal image
    ''' on leave.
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
    ''' <summary>
    ''' How many active admins there are besides the selected row.
    ''' </summary>
    Private Function otherAdmins() As Integer
        ' If the query fails, the function returns its default of 0. That blocks deleting an admin
        ' as if it were the last one.
        Dim cmd As New OleDbCommand
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "select count(*) from User_List_tb where User_Type='Admin' and User_Status='Active' and UserID<>?"
            ' Val turns the grid's UserID text into a number for the comparison.
            cmd.Parameters.AddWithValue("?", Val(dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value))
            Dim dr As OleDbDataReader = cmd.ExecuteReader
            ' count(*) always returns exactly one row, so Read is not checked.
            dr.Read()
            otherAdmins = CInt(dr(0))
            dr.Close()
            con.Close()
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Deletes the selected row by UserID. It returns False when the query fails or no row was
    ''' removed.
    ''' </summary>
    Private Function deleteUser() As Boolean
        Dim cmd As New OleDbCommand
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "delete from User_List_tb where UserID=?"
            cmd.Parameters.AddWithValue("?", Val(dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value))
            ' ExecuteNonQuery returns the number of rows deleted, so 0 means the UserID no longer
            ' exists.
            deleteUser = cmd.ExecuteNonQuery() > 0
            con.Close()
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' The Show button runs the same search as pressing Enter.
    ''' </summary>
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        search()
    End Sub

End Class
