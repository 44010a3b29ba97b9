' Lists post-dated cheque records from PDC_Details_tb in a grid, with bank and party details
' looked up for each row, plus a page-size combo, a text search, add and delete actions, and a
' title bar that drags the form. On load, TotalCount fills cmbPages from the record count, and
' selecting its first entry triggers search. search writes strqry and searchParams, and fillGrid
' then runs that query on the shared connection con and adds one grid row per record. Dialogs are
' driven through the default instances frmMessgage and frmPDCDetails, whose fields are set before
' ShowDialog and read afterwards.
Imports System.Data.OleDb
Imports System.io
Public Class frmPDCList
    ''' <summary>
    ''' Shared by TotalCount and fillGrid. Each closes it if it is open, reopens it, and closes it
    ''' again after its Try block, so it is closed between calls.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    ''' <summary>
    ''' Drag state: set on left-button press and cleared on release. MouseDownX and MouseDownY hold
    ''' the cursor position inside the pressed control at that moment.
    ''' </summary>
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    ''' <summary>
    ''' Written by search and read by fillGrid. OleDb binds ? placeholders by position, so the
    ''' number and order of entries in searchParams must match the ? marks in strqry.
    ''' </summary>
    Dim strqry As String = ""
    Dim strFromDt As String = ""
    Dim strEndDt As String
    Dim searchParams As New List(Of String)

    Public Sub New()
        InitializeComponent()
        ' frmPDCList_Load has no Handles clause, so this line is what wires it. Without it the
        ' page sizes would never be filled and no first search would run.
        AddHandler Me.Load, AddressOf frmPDCList_Load
    End Sub
    ''' <summary>
    ''' TotalCount fills cmbPages and sets its index, which runs the first search.
    ''' </summary>
    Private Sub frmPDCList_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        picLoading.Visible = False
        txtSearch.Text = ""
        TotalCount()
    End Sub

    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, Label2.MouseDown, PictureBox2.MouseDown

        ' Only the left button starts a drag. Other buttons leave the drag state as it was.
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub

        IsFormBeingDragged = True

        MouseDownX = e.X
        MouseDownY = e.Y
    End Sub

    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove, Label2.MouseMove, PictureBox2.MouseMove

        If IsFormBeingDragged Then
            Dim temp As Point = New Point()
            ' The new location is the current location plus how far the cursor has moved from its
            ' press point. For example, a press at X=10 and a move to X=15 shift the form 5 pixels
            ' right. The cursor then sits at X=10 in the control again, so each move adds only the
            ' latest step.
            temp.X = Me.Location.X + (e.X - MouseDownX)
            temp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = temp
            temp = Nothing
        End If

    End Sub

    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, Label2.MouseUp, PictureBox2.MouseUp

        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub

        IsFormBeingDragged = False

    End Sub
    ''' <summary>
    ''' Rebuilds the query from cmbPages and txtSearch, then refills the grid. Val turns the combo
    ''' text into the row limit, so selecting 500 gives "Select Top 500".
    ''' </summary>
    Friend Sub search()
        ' Cleared first so that a blank search does not carry old values into a query that has no
        ' placeholders.
        searchParams.Clear()
        ' A blank box lists the newest records first by PDC_ID. Otherwise a row matches if the
        ' text occurs in its account number, bank name, branch name, cheque type or party name.
        If Validation.isBlank(txtSearch.Text) = True Then
            strqry = "Select Top " & Val(cmbPages.Text) & " * from  PDC_Details_tb   order by PDC_ID desc"
        Else

            strqry = "Select Top " & Val(cmbPages.Text) & " * from PDC_Details_tb where Bank_ID in (select Bank_ID from BankDetails_tb where Account_No like ?) or Bank_ID in (select Bank_ID from BankDetails_tb where Bank_Name like ?) or Bank_ID in (select Bank_ID from BankDetails_tb where Branch_Name like ?) or ChequeType like ? or Party_ID in (select Party_ID from Party_Details_tb where Party_Name like ?) order by PDC_ID desc"
            ' Five identical values are added, one for each ? in the query above, in order. Adding
            ' or removing a condition means changing this count to match. The % signs make it a
            ' contains match: "abc" becomes "%abc%".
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
    Private Sub cmbPages_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPages.SelectedIndexChanged
        search()
    End Sub
    Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        ' A search runs only when Enter is pressed, not on each keystroke.
        If e.KeyChar = ControlChars.Cr Then
            search()
        End If
    End Sub
    ''' <summary>
    ''' Builds the page-size choices from the total row count. Up to 50 rows gives only 50. Fewer
    ''' than 500 gives steps of 50 up to the count rounded up, and 500 or more gives steps of 500.
    ''' </summary>
    Private Sub TotalCount()
        Dim drConversionCount As New OleDbCommand
        Dim ConversionCountDap As New OleDbDataAdapter
        Dim ConversionCountDs As New DataSet
        Dim _ValuesExceed As Boolean = False
        Dim Times500 As Integer = 0
        Try
            cmbPages.Items.Clear()

            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            drConversionCount.Connection = con
            drConversionCount.CommandText = "select PDC_ID from PDC_Details_tb "
            ConversionCountDap.SelectCommand = drConversionCount
            ConversionCountDap.Fill(ConversionCountDs, "Raw_count")
            If (ConversionCountDs.Tables("Raw_count").Rows.Count > 50) Then
                Dim _Temp1 As Integer = ConversionCountDs.Tables("Raw_count").Rows.Count
                If (_Temp1 >= 500) Then
                    _ValuesExceed = True
                    ' Counts how many steps cover the total. For 1200 rows: 1200 → 700 → 200 →
                    ' -300 gives three entries, 500, 1000 and 1500. Exactly 500 stops at 0 after
                    ' one step, giving only 500.
                    Do
                        Times500 += 1
                        _Temp1 = _Temp1 - 500
                    Loop While (_Temp1 > 0)
                Else
                    ' For 120 rows: 120 → 70 → 20 → -30 gives three entries, 50, 100 and 150.
                    Do
                        Times500 += 1
                        _Temp1 = _Temp1 - 50
                    Loop While (_Temp1 > 0)
                End If

                For count As Integer = 1 To Times500
                    If (_ValuesExceed = True) Then
                        cmbPages.Items.Add(count * 500)
                    Else
                        cmbPages.Items.Add(count * 50)
                    End If
                Next
            Else
                cmbPages.Items.Add(50)
            End If
            ConversionCountDs.Tables("Raw_count").Rows.Clear()
            ConversionCountDs.Dispose()
            ConversionCountDap.Dispose()
            con.Close()
            ' Setting the index raises SelectedIndexChanged, which runs search. Any exception
            ' before this line leaves cmbPages empty, and the Catch shows it.
            cmbPages.SelectedIndex = 0
        Catch ex As Exception
            MsgBox("Error during Counting data : " & ex.Message)
        End Try
        con.Close()
    End Sub
    ''' <summary>
    ''' Clears the grid, runs strqry with searchParams, then for each result row looks up the bank
    ''' details on the same connection and the party name through GetValuefromID before adding a
    ''' grid row.
    ''' </summary>
    Private Sub fillGrid()
        dgvRcpt.Rows.Clear()
        Dim drSup As New OleDbCommand
        Dim daSup As New OleDbDataAdapter
        Dim dsSup As New DataSet
        Dim i As Integer = 0
        Dim BankName As String = ""
        Dim BranchName As String = ""
        Dim partyName As String = ""
        Dim AccNo As String = ""
        Dim drBn As New OleDbCommand
        Dim daBn As New OleDbDataAdapter
        Dim dsBn As New DataSet

        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            drSup.Connection = con
            drBn.Connection = con
            drSup.CommandText = strqry
            ' Each value is added under the name "?". Only their order matters for binding.
            For Each searchValue As String In searchParams
                drSup.Parameters.AddWithValue("?", searchValue)
            Next
            daSup.SelectCommand = drSup
            daSup.Fill(dsSup, "IssChq")

            While i <= dsSup.Tables("IssChq").Rows.Count - 1
                ' Reset on each row so that a row with no matching bank shows blanks instead of
                ' the previous row's bank.
                BankName = ""
                BranchName = ""
                AccNo = ""

                drBn.CommandText = "select * from BankDetails_tb where Bank_ID=" & Val(dsSup.Tables("IssChq").Rows(i).Item("Bank_ID"))
                daBn.SelectCommand = drBn
                ' Fill appends to the same Bnk_Dtls table on every row, so Rows(0) only refers to
                ' the current bank because of the Rows.Clear below.
                daBn.Fill(dsBn, "Bnk_Dtls")

                If dsBn.Tables("Bnk_Dtls").Rows.Count - 1 >= 0 Then
                    BankName = dsBn.Tables("Bnk_Dtls").Rows(0).Item("Bank_Name").ToString
                    BranchName = dsBn.Tables("Bnk_Dtls").Rows(0).Item("Branch_Name").ToString
                    AccNo = dsBn.Tables("Bnk_Dtls").Rows(0).Item("Account_No").ToString
                End If
                ' Empties the bank table before the next row's lookup. Without this, later rows
                ' would show the first bank's details.
                dsBn.Tables("Bnk_Dtls").Rows.Clear()

                partyName = GetValuefromID("Party_Name", "Party_Details_tb", "Party_ID=" & Val(dsSup.Tables("IssChq").Rows(i).Item("Party_ID")) & "")


                ' Column 0 holds PDC_ID, which picDelete_Click reads from the current row. The
                ' start date is shown as dd/MM/yyyy.
                dgvRcpt.Rows.Add(dsSup.Tables("IssChq").Rows(i).Item("PDC_ID").ToString, Format(dsSup.Tables("IssChq").Rows(i).Item("PDC_StartDate"), "dd/MM/yyyy"), Trim(partyName), Trim(AccNo), Trim(BankName), Trim(BranchName), dsSup.Tables("IssChq").Rows(i).Item("PDCAmount").ToString, dsSup.Tables("IssChq").Rows(i).Item("ChequeType").ToString, dsSup.Tables("IssChq").Rows(i).Item("PDCTotalChequs").ToString)

                i = i + 1
            End While

            dsSup.Tables("IssChq").Rows.Clear()
        Catch ex As Exception

            ' Rows added before the error stay in the grid, because rows are added one at a time
            ' inside the loop.
            MsgBox("Error Here : " & ex.Message)

        End Try
        con.Close()
    End Sub
    Private Sub dgvRcpt_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvRcpt.CellLeave

    End Sub

    Private Sub dgvRcpt_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles dgvRcpt.Paint
        ' Runs on every paint, so lblMsg follows the grid: it is visible only when the grid has no
        ' rows.
        If dgvRcpt.Rows.Count >= 1 Then lblMsg.Visible = False Else lblMsg.Visible = True
    End Sub

    Private Sub picAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAdd.Click, AddToolStripMenuItem.Click
        ' Sets fields on the default frmPDCDetails instance before showing it modally, with this
        ' form as owner.
        frmPDCDetails.strFrom = "PDCList"
        frmPDCDetails.strPDCId = ""
        frmPDCDetails.ShowDialog(Me)
    End Sub

    Private Sub frmPDCList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' When strAllwEsc is "True", closing goes ahead only if the last frmMessgage dialog left
        ' strClickbtn as "Ok". Otherwise the close is cancelled. picClose_Click sets that value
        ' through its confirmation.
        If strAllwEsc = "True" Then
            If frmMessgage.strClickbtn = "Ok" Then

            Else
                e.Cancel = True
            End If
        End If

    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click

        ' Asks for confirmation only when strAllwEsc is "True". Otherwise it closes at once.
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
        ' The dialog is set up as a two-button prompt first. The empty-grid branch then hides
        ' Close and relabels the other button as a single Ok.
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = True
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Yes"
        frmMessgage.btnClose.Text = "No"
        frmMessgage.strMsgType = "Info"
        Try


            If dgvRcpt.Rows.Count - 1 < 0 Then
                frmMessgage.btnClose.Visible = False : frmMessgage.btnOk.Text = "Ok"
                frmMessgage.lblMessage.Text = "There is no Details in List."
                frmMessgage.ShowDialog(Me)
                Exit Sub
            Else
                frmMessgage.lblMessage.Text = "Are you sure you want to delete all PDC Cheques?"
                frmMessgage.ShowDialog(Me)
                If frmMessgage.strClickbtn = "Ok" Then
                    ' The issued cheques are deleted first (a PDC may have none left), then the PDC
                    ' row. Both use the hidden id in column 0 of the current row.
                    deleData("IssueCheque_Entry_tb", "PDC_ID in(" & dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value & ")")
                        ' The grid is refreshed, with the search box cleared, only when the PDC
                        ' row delete returns True.
                        If deleData("PDC_Details_tb", "PDC_ID=" & dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value & "") = True Then
                            frmDone.ShowDialog()
                            txtSearch.Text = ""
                            search()
                        End If
                Else
                    Exit Sub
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

    ''' <summary>
    ''' Uses the same dialog setup as delete. With no rows it shows a message and exits. With rows
    ''' present it only makes picLoading visible.
    ''' </summary>
    Private Sub picPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPrint.Click, PrintToolStripMenuItem.Click
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = True
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Yes"
        frmMessgage.btnClose.Text = "No"
        frmMessgage.strMsgType = "Info"
        Try


            If dgvRcpt.Rows.Count - 1 < 0 Then
                frmMessgage.btnClose.Visible = False : frmMessgage.btnOk.Text = "Ok"
                frmMessgage.lblMessage.Text = "There is no Details in List." & vbCrLf & "Please make one Receipt."
                frmMessgage.ShowDialog(Me)
                Exit Sub
            Else
                picLoading.Visible = True

            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Each hover handler swaps the button image: _O resources on enter, _N or plain resources on
    ''' leave.
    ''' </summary>
    Friend Sub picPrint_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPrint.MouseEnter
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

    ''' <summary>
    ''' Runs the same search as pressing Enter in txtSearch.
    ''' </summary>
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        search()
    End Sub
End Class
