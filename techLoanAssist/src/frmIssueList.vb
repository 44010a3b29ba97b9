' Shows issued cheques in a grid, with search, page-size choice, add, edit, delete and print, on a
' borderless form that is dragged by its top panel. Load runs TotalCount, which builds the page
' sizes and selects the first one; that selection runs search, which builds strqry, and fillGrid
' then runs strqry and adds one grid row per cheque. Grid column 0 holds Issu_ChqID, and edit,
' delete and print all read the current row's key from there. Every database method shares the
' single connection con and opens it, after closing it if it was left open, then closes it again
' when done. Dialogs are driven through the default instance of frmMessgage: its fields are set,
' ShowDialog runs, and its strClickbtn is read once it closes.
Imports System.Data.OleDb

Public Class frmIssueList
#Region "Veriable"
    ''' <summary>
    ''' Shared by TotalCount and fillGrid, and therefore by search. Neither keeps it open across
    ''' calls.
    ''' </summary>
    Dim con As OleDbConnection = New OleDbConnection(constr)
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer

    ''' <summary>
    ''' Built only by search and run only by fillGrid, so search must set it before any grid fill.
    ''' </summary>
    Dim strqry As String = ""
    Dim strFromDt As String = ""
    Dim strEndDt As String
    ''' <summary>
    ''' Left empty when the print popup path is taken; otherwise holds the print mode used for the
    ''' front, so the back side matches it.
    ''' </summary>
    Friend strTempPrintMode As String = ""
#End Region

    Public Sub New()
        InitializeComponent()
        ' frmIssueList_Load has no Handles clause, so this line is the only thing that wires it.
        ' Adding Handles Me.Load as well would run the load twice.
        AddHandler Me.Load, AddressOf frmIssueList_Load
    End Sub

    ''' <summary>
    ''' TotalCount fills the page sizes, and selecting the first one runs the first search.
    ''' </summary>
    Private Sub frmIssueList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        picLoading.Visible = False
        txtSearch.Text = ""
        TotalCount()
    End Sub

    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, PictureBox2.MouseDown, Label2.MouseDown
        ' Only the left button starts a drag. The press point is stored in the pressed control's
        ' own coordinates.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove, PictureBox2.MouseMove, Label2.MouseMove
        ' The form moves by how far the pointer has moved from the press point. The control moves
        ' with the form, so the grab point stays under the cursor. Pressing at (10,5) and moving
        ' to (25,8) shifts the form by (15,3).
        If IsFormBeingDragged Then
            Dim temp As Point = New Point
            temp.X = Me.Location.X + (e.X - MouseDownX)
            temp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = temp
            temp = Nothing
        End If
    End Sub

    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, PictureBox2.MouseUp, Label2.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

#Region "search"
    Friend Sub search()
        ' A blank box lists the newest cheques first, up to the chosen page size.
        If Validation.isBlank(txtSearch.Text) = True Then
            strqry = "Select Top " & Val(cmbPages.Text) & " * from  IssueCheque_Entry_tb   order by Issu_ChqID desc"
        Else

            ' The text matches account number, bank name or branch name (through BankDetails_tb),
            ' cheque type, cheque number, or party name (through Party_Details_tb). Quotes are
            ' doubled so the text stays inside the SQL literal: it's becomes it''s. Only the bank
            ' and party conditions trim the text; the cheque type and number conditions keep any
            ' leading or trailing spaces. Entering 45 with page size 100 gives Select Top 100 *
            ' ... like '%45%'.
            strqry = "Select Top " & Val(cmbPages.Text) & " * from IssueCheque_Entry_tb where Bank_ID in (select Bank_ID from BankDetails_tb where Account_No like '%" & Replace(Trim(txtSearch.Text), "'", "''") & "%') or Bank_ID" & _
            " in (select Bank_ID from BankDetails_tb where Bank_Name like '%" & Replace(Trim(txtSearch.Text), "'", "''") & "%') or Bank_ID in (select " & _
            "Bank_ID from BankDetails_tb where Branch_Name like '%" & Replace(Trim(txtSearch.Text), "'", "''") & "%') or Cheque_Type like '%" & Replace(txtSearch.Text, "'", "''") & "%' or ChequeNo like '%" & Replace(txtSearch.Text, "'", "''") & "%' or Party_ID" & _
            " in (select Party_ID from Party_Details_tb where Party_Name like '%" & Replace(Trim(txtSearch.Text), "'", "''") & "%') order by Issu_ChqID desc"
        End If

        fillGrid()
        ' Focus goes back to the search box, so the next search can be typed at once.
        txtSearch.Select()
    End Sub
#End Region

    Private Sub cmbPages_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPages.SelectedIndexChanged
        ' Changing the page size reruns the current search with the new Top value.
        search()
    End Sub

    Private Sub txtSearch_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Only Enter starts a search; other keys just edit the text.
        If e.KeyChar = ControlChars.Cr Then
            ' --- Do Search.
            search()

        End If

    End Sub

    Private Sub TotalCount()
        Dim cmd As OleDbCommand = New OleDbCommand
        Dim da As OleDbDataAdapter = New OleDbDataAdapter
        Dim ds As New DataSet()

        Dim blnCountarise100 As Boolean = False
        Dim intCount As Integer = 0



        Try
            cmbPages.Items.Clear()
            ' The connection may have been left open by an earlier failure, so it is closed before
            ' it is reopened.
            If Not con.State = ConnectionState.Closed Then con.Close()
            con.Open()

            cmd.Connection = con
            ' Only the key column is fetched; the number of rows returned is the total count.
            cmd.CommandText = "select Issu_ChqID from IssueCheque_Entry_tb "
            da.SelectCommand = cmd
            da.Fill(ds, "Raw_count")

            ' Page sizes come from the total row count. From 51 to 499 rows there is one step of
            ' 50 per started 50, so 120 rows gives 50, 100, 150. From 500 rows up there is one
            ' step of 100 per started 100, so 1200 rows gives 100, 200, ... 1200. The largest
            ' size takes every row. At 50 rows or fewer only 50 is offered.
            If ds.Tables("Raw_count").Rows.Count > 50 Then
                Dim RecodeCount As Integer = ds.Tables("Raw_count").Rows.Count
                If RecodeCount >= 500 Then
                    blnCountarise100 = True
                    Do
                        intCount = intCount + 1
                        RecodeCount = RecodeCount - 100
                    Loop While RecodeCount > 0
                Else
                    Do
                        intCount = intCount + 1
                        RecodeCount = RecodeCount - 50
                    Loop While RecodeCount > 0
                End If
                For i% = 1 To intCount
                    If blnCountarise100 = True Then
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
            da.Dispose()
            con.Close()


            ' Setting the index raises SelectedIndexChanged, which runs search and fills the grid.
            ' On an error the combo can be left empty, so Val(cmbPages.Text) becomes 0.
            cmbPages.SelectedIndex = 0
        Catch ex As Exception
            MsgBox("Error during Counting rows : " & ex.Message)
        End Try
        ' Runs on both paths, so the connection is closed even when the Catch branch was taken.
        con.Close()

    End Sub


#Region "fillGrid for data fetch on Grid"
    Private Sub fillGrid()
        ' The grid is emptied first, so a query that fails at once leaves an empty grid and not
        ' stale rows.
        dgvRcpt.Rows.Clear()

        Dim cmd As OleDbCommand = New OleDbCommand
        Dim da As OleDbDataAdapter = New OleDbDataAdapter
        Dim ds As New DataSet()
        Dim r As Integer = 0

        Dim strBankname As String = ""
        Dim strbranch As String = ""
        Dim StrParty As String = ""
        Dim strAcNO As String = ""

        Dim cmd1 As OleDbCommand = New OleDbCommand
        Dim da1 As OleDbDataAdapter = New OleDbDataAdapter
        Dim ds1 As New DataSet()
        Try
            If Not con.State = ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            ' Both commands share con: cmd reads the cheque list and cmd1 looks up one bank per
            ' cheque.
            cmd1.Connection = con
            cmd.CommandText = strqry
            da.SelectCommand = cmd
            da.Fill(ds, "IssChq")

            While r <= ds.Tables("IssChq").Rows.Count - 1
                strBankname = ""
                strbranch = ""
                strAcNO = ""
                cmd1.CommandText = "select * from BankDetails_tb where Bank_ID=" & Val(ds.Tables("IssChq").Rows(r)("Bank_ID"))
                da1.SelectCommand = cmd1
                ' Fill appends to Bnk_Dtls, which the loop clears further down, so Rows(0) is
                ' always the bank for the current cheque.
                da1.Fill(ds1, "Bnk_Dtls")

                ' When no bank row is found, the bank, branch and account stay empty.
                If ds1.Tables("Bnk_Dtls").Rows.Count - 1 >= 0 Then
                    strBankname = ds1.Tables("Bnk_Dtls").Rows(0)("Bank_Name").ToString
                    strbranch = ds1.Tables("Bnk_Dtls").Rows(0)("Branch_Name").ToString
                    strAcNO = ds1.Tables("Bnk_Dtls").Rows(0)("Account_No").ToString

                End If
                ' Without this clear, later cheques would read the first cheque's bank from
                ' Rows(0).
                ds1.Tables("Bnk_Dtls").Rows.Clear()

                ' The party name is looked up separately for each cheque, so each grid row costs
                ' two extra lookups.
                StrParty = GetValuefromID("Party_Name", "Party_Details_tb", "Party_ID=" & Val(ds.Tables("IssChq").Rows(r)("Party_ID")))

                ' Issu_ChqID goes first because column 0 is the key that edit, delete and print
                ' read. Both dates are shown as dd/MM/yyyy.
                dgvRcpt.Rows.Add(ds.Tables("IssChq").Rows(r)("Issu_ChqID").ToString, Format(ds.Tables("IssChq").Rows(r)("Issue_On"), "dd/MM/yyyy"), _
                                 Trim(StrParty), Trim(strAcNO), Trim(strBankname), Trim(strbranch), _
                                 ds.Tables("IssChq").Rows(r)("Cheque_Amt").ToString, _
                                 ds.Tables("IssChq").Rows(r)("ChequeNo").ToString, Format(ds.Tables("IssChq").Rows(r)("Cheque_Date"), "dd/MM/yyyy"))
                r = r + 1
            End While
            ' A failure partway through leaves the rows added so far and shows the error.
            ds.Tables("IssChq").Rows.Clear()

        Catch ex As Exception
            MsgBox("Error during Filling data : " & ex.Message)
        End Try
        con.Close()
    End Sub

#End Region

    Private Sub dgvRcpt_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvRcpt.CellLeave

    End Sub


    Private Sub dgvRcpt_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles dgvRcpt.Paint
        ' Checked on every repaint, so the empty-list label follows the grid whenever rows are
        ' added or cleared.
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
            ' An empty grid gets its own message before any row is read.
            If dgvRcpt.Rows.Count() - 1 < 0 Then
                frmMessgage.btnClose.Visible = False
                frmMessgage.btnOk.Text = "Ok"
                frmMessgage.lblMessage.Text = "There is no Details in List." & vbCrLf & "Please make one Receipt."
                frmMessgage.ShowDialog(Me)
                Exit Sub
            End If

            frmIssueCheqDtls.strFrom = "issLst"
            ' When no row is current, CurrentRow is Nothing and reading its Index throws; the
            ' Catch then asks the user to select a row.
            frmIssueCheqDtls.strIssueChqBkId = dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value
            frmIssueCheqDtls.ShowDialog(Me)
        Catch ex As Exception
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.btnClose.Visible = False
            frmMessgage.lblMessage.Text = "Please Select Atleast One Details."
            frmMessgage.ShowDialog(Me)
        End Try
    End Sub

    Private Sub picAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAdd.Click, AddToolStripMenuItem.Click
        frmIssueCheqDtls.strFrom = "issLst"
        ' An empty id, in place of a row's key, is what this form passes when adding rather than
        ' editing.
        frmIssueCheqDtls.strIssueChqBkId = ""

        frmIssueCheqDtls.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' When strAllwEsc is "True", closing is cancelled unless the last frmMessgage result was "Ok".
    ''' picClose and Esc ask just before they close, so it is their answer that is read here.
    ''' </summary>
    Private Sub frmIssueList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If strAllwEsc = "True" Then
            ' An empty If branch means "allow closing". Every other value of strClickbtn cancels
            ' the close.
            If frmMessgage.strClickbtn = "Ok" Then
            Else
                e.Cancel = True

            End If
        Else
        End If
    End Sub

    Private Sub picClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picClose.Click
        ' When strAllwEsc is not "True", the form closes with no question, and FormClosing does
        ' not block it.
        If strAllwEsc = "True" Then
            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = True
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.btnClose.Text = "Cancel"
            frmMessgage.lblMessage.Text = "Are You Sure You Want to Exit?"
            frmMessgage.ShowDialog(Me)
            ' Me.Close raises FormClosing, which reads this same strClickbtn value, so an Ok here
            ' lets the close go through.
            If frmMessgage.strClickbtn = "Ok" Then
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub

    Private Sub picDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picDelete.Click, DeleteToolStripMenuItem.Click
        ' The captions are Yes and No, but the answer is still tested as strClickbtn = "Ok".
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = True
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Yes"
        frmMessgage.btnClose.Text = "No"
        frmMessgage.strMsgType = "Info"
        Try
            If dgvRcpt.Rows.Count() - 1 < 0 Then
                frmMessgage.btnClose.Visible = False
                frmMessgage.btnOk.Text = "Ok"
                frmMessgage.lblMessage.Text = "There is no Details in List."
                frmMessgage.ShowDialog(Me)
                Exit Sub
            End If

            frmMessgage.lblMessage.Text = "Are you sure you want to Delete this Issue Cheque?"
            frmMessgage.ShowDialog(Me)
            If frmMessgage.strClickbtn = "Ok" Then


                ' The key comes from grid column 0. Only when deleData returns True does the list
                ' refresh.
                If deleData("IssueCheque_Entry_tb", "Issu_ChqID=" & dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value) = True Then

                    frmDone.ShowDialog()
                    ' The search text is cleared before search runs, so the refreshed list is
                    ' unfiltered and starts from the newest cheques.
                    txtSearch.Text = ""
                    search()
                    ' Lets the main form update its labels after a delete.
                    frmNewMain.showDataOnLables()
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

    Private Sub picPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picPrint.Click, PrintToolStripMenuItem.Click
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = True
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Yes"
        frmMessgage.btnClose.Text = "No"
        frmMessgage.strMsgType = "Info"
        Try
            If dgvRcpt.Rows.Count() - 1 < 0 Then
                frmMessgage.btnClose.Visible = False
                frmMessgage.btnOk.Text = "Ok"
                frmMessgage.lblMessage.Text = "There is no Details in List."
                frmMessgage.ShowDialog(Me)
                Exit Sub
            End If
            strTempPrintMode = ""
            picLoading.Visible = True

            ' An empty strPrintMode hands the chosen cheque to frmPrintPopUp. "Portrait" and
            ' "Lanscap" print the front directly. Any other value prints no front, but the
            ' back-side question below can still appear.
            If strPrintMode = "" Then
                frmPrintPopUp.strIssueId = dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value
                frmPrintPopUp.ShowDialog(Me)
            ElseIf strPrintMode = "Portrait" Then
                strTempPrintMode = strPrintMode
                rptReporting.strID = dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value
                picLoading.Visible = True
                rptReporting.strExport = "Print"
                rptReporting.lblChqMode.Text = "Portrait"
                ' Portrait picks its report class from strCryPortNm.
                If strCryPortNm = "crystlPort_Sky" Then
                    rptReporting.rpt = New crystlPort_Sky
                Else
                    rptReporting.rpt = New cryChqPortrait
                End If
                rptReporting.rptChqPrint()
                picLoading.Visible = False
            ElseIf strPrintMode = "Lanscap" Then
                strTempPrintMode = strPrintMode
                rptReporting.strID = dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value
                picLoading.Visible = True
                rptReporting.strExport = "Print"
                rptReporting.lblChqMode.Text = "Landscap"
                ' The landscape path uses cryChqLandscap whatever strCryPortNm holds.
                rptReporting.rpt = New cryChqLandscap
                If strCryPortNm = "cryChqLandscap" Then
                    rptReporting.rpt = New cryChqLandscap
                Else
                    rptReporting.rpt = New cryChqLandscap
                End If
                rptReporting.rptChqPrint()
                picLoading.Visible = False
            End If


            ' The dialog is set up again right before it is shown, so its Yes/No captions do not
            ' depend on the calls made in between.
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = True
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Yes"
            frmMessgage.btnClose.Text = "No"
            frmMessgage.strMsgType = "Info"


            ' The back-side question appears only when the cheque has non-empty BackSideDetails.
            Dim strback As String = GetValuefromID("BackSideDetails", "IssueCheque_Entry_tb", "Issu_ChqID=" & dgvRcpt.Item(0, dgvRcpt.CurrentRow.Index).Value)
            If strback <> "" Then
                frmMessgage.lblMessage.Text = "Do You want to Print Backside in Cheque" & vbNewLine & "Make sure before click yes cheque is in a tray."
                frmMessgage.ShowDialog(Me)
                If frmMessgage.strClickbtn = "Ok" Then
                    picLoading.Visible = True
                    ' strTempPrintMode passes on the front's mode, or an empty string when the
                    ' popup path was taken.
                    rptReporting.rptChqPrintBack(strTempPrintMode)
                    picLoading.Visible = False
                End If
            End If
            ' Runs on every path that ends without an error, so the loading image never stays
            ' visible after printing.
            picLoading.Visible = False

        Catch ex As Exception
            ' An error partway through printing also hides the loading image before the message
            ' box shows.
            picLoading.Visible = False
            MsgBox("Error during Printing : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Button1 is the form's CancelButton, so Esc closes through here, asking as picClose does.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        picClose_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Each MouseEnter/MouseLeave pair swaps a button between its hover image and its normal image,
    ''' so it highlights while the pointer is over it.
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

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        ' Reruns the search with the current text and page size, the same as pressing Enter in the
        ' box.
        search()
    End Sub

End Class
