Imports techLoanAssist

''' <summary>Deposits: frmDepositList, frmDepositeDetails, and the dashboard drill-down frmDepositeMainList with frmDepoMsg.</summary>
Public Class DepositTests

    ''' <summary>
    ''' Today as a quoted month-first date in the same form as the literal dates the tests pass,
    ''' such as '03/25/2024' for 25 March 2024. It is used as SQL text, not bound.
    ''' </summary>
    Private Shared Function SqlToday() As String
        Return "'" & Format(Date.Today, "MM/dd/yyyy") & "'"
    End Function

    Private Shared Sub AddBank()
        ' Account 1001 is how AddDeposit finds this bank's Bank_ID.
        insertData("Bank_Name,Branch_Name,Account_No", "BankDetails_tb", "'State Bank','Fort','1001'")
    End Sub

    ''' <summary>A cheque deposit on the bank of AddBank, for the party given (made when missing).</summary>
    Private Shared Sub AddDeposit(party As String, chqNo As String, status As String, statusDate As String, Optional depoDate As String = Nothing, Optional chqDate As String = Nothing)
        ' A party is added only when the name lookup returns empty text, so repeated calls for one
        ' name share a single party row.
        If GetValuefromID("Party_ID", "Party_Details_tb", "Party_Name='" & party & "'") = "" Then insertData("Party_Name", "Party_Details_tb", "'" & party & "'")
        ' statusDate, depoDate and chqDate are SQL text placed as they stand, either "Null" or a
        ' quoted date. The two optional dates fall back to today through If(x, SqlToday()), which
        ' takes the second value only when the first is Nothing. The amount of 500 and the payer
        ' bank City Bank, Park are fixed.
        insertData("Bank_ID,Deposite_Date,Party_ID,Payment_type,Deposite_Amt,Bank_Name,Branch_Name,ChequeNo,ChequeDate,Status,StatusDate,CreatedBy,CreationDate", "Deposite_Entry_tb",
                   GetValuefromID("Bank_ID", "BankDetails_tb", "Account_No='1001'") & "," & If(depoDate, SqlToday()) & "," & GetValuefromID("Party_ID", "Party_Details_tb", "Party_Name='" & party & "'") &
                   ",'Cheque',500,'City Bank','Park','" & chqNo & "'," & If(chqDate, SqlToday()) & ",'" & status & "'," & statusDate & ",1," & SqlToday())
    End Sub

    ''' <summary>Opens the drill-down as a dashboard tile does, runs the body while it shows, then closes it.</summary>
    Private Shared Sub ShowTile(mode As String, body As Action(Of frmDepositeMainList))
        ' The mode goes into frmNewMain.strReportFrom before the drill-down opens, as a tile click
        ' would leave it.
        Ui.Forms.frmNewMain.strReportFrom = mode
        ' The handler runs body and then closes the form in Finally. A failed assertion inside
        ' therefore still ends ShowDialog, which blocks until the form closes.
        Ui.WhenShown("frmDepositeMainList", Sub(f)
                                                Try
                                                    body(CType(f, frmDepositeMainList))
                                                Finally
                                                    f.Close()
                                                End Try
                                            End Sub)
        Ui.Forms.frmDepositeMainList.ShowDialog()
    End Sub

    Private Shared Function Column(grid As DataGridView, col As Integer) As String
        ' Collects the values of one column over all rows in grid order, joined by commas; an
        ' empty grid gives "". Assertions on the result therefore check the row order as well.
        Dim values As New List(Of String)
        For Each r As DataGridViewRow In grid.Rows
            values.Add(r.Cells(col).Value.ToString)
        Next
        Return String.Join(",", values)
    End Function

    ''' <summary>Runs one statement on the database through the program's OleDb stand-in (late bound: its
    ''' names are also System.Data's).</summary>
    Private Shared Sub Execute(strSql As String)
        ' The connection and command types are looked up by name in the program's own assembly and
        ' used late bound through Object, so the statement reaches the same database the forms
        ' use.
        Dim asm = GetType(frmDepositeDetails).Assembly
        Dim con As Object = Activator.CreateInstance(asm.GetType("System.Data.OleDb.OleDbConnection"), constr)
        Dim cmd As Object = Activator.CreateInstance(asm.GetType("System.Data.OleDb.OleDbCommand"))
        con.Open()
        cmd.Connection = con
        cmd.CommandText = strSql
        cmd.ExecuteNonQuery()
        con.Close()
    End Sub

    ''' <summary>Fills the details form for a cheque deposit and saves it.</summary>
    Private Shared Sub SaveDeposit(d As frmDepositeDetails, party As String, chqNo As String)
        ' The bank text matches AddBank's account, and City Bank and Park fill the payer bank
        ' fields of the cheque.
        d.cmbBnkName.Text = "State Bank | Fort | 1001"
        d.cmbPartyNm.Text = party
        d.cmbPayType.Text = "Cheque"
        d.txtDepoAmt.Text = "2500"
        d.cmbPayBank.Text = "City Bank"
        d.cmbPayBrnch.Text = "Park"
        d.txtChqNo.Text = chqNo
        d.picSave.PerformClick()
        ' The form is closed after the save, before the test continues.
        d.Close()
    End Sub

    <Fact>
    Public Sub DepositsAreAddedForANewAndAnExistingPartyWithoutADuplicateParty()
        Ui.Run(Sub()
                   AddBank()
                   Dim lst = Ui.Forms.frmDepositList
                   lst.Show()
                   Ui.Pump()
                   ' Once the list has loaded, its loading picture is hidden.
                   Assert.False(lst.picLoading.Visible)
                   ' Messages gathers the messages shown inside the Using block, and none may
                   ' appear for either save.
                   Using msgs As New Messages
                       Ui.WhenShown("frmDepositeDetails", Sub(f) SaveDeposit(CType(f, frmDepositeDetails), "Acme Traders", "111111"))
                       lst.AddToolStripMenuItem.PerformClick()
                       ' The second deposit types the existing party in upper case, and it must
                       ' reuse Acme Traders instead of adding a new party.
                       Ui.WhenShown("frmDepositeDetails", Sub(f) SaveDeposit(CType(f, frmDepositeDetails), "ACME TRADERS", "222222"))
                       lst.AddToolStripMenuItem.PerformClick()
                       Assert.Empty(msgs.Seen)
                   End Using
                   Assert.Equal("1", GetValuefromID("count(*)", "Party_Details_tb", ""))
                   Assert.Equal("2", GetValuefromID("count(*)", "Deposite_Entry_tb", "Party_ID=" & GetValuefromID("Party_ID", "Party_Details_tb", "")))
                   ' Column 5 is the cheque number, and the later deposit is listed first. Row 0
                   ' still shows the stored spelling, Acme Traders.
                   Assert.Equal("222222,111111", Column(lst.dgvRcpt, 5))
                   Assert.Equal("Acme Traders", lst.dgvRcpt.Item(2, 0).Value)
                   Assert.Equal("1001", lst.dgvRcpt.Item(3, 0).Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub ADepositLoadsForEditWithItsDatesAndIsSaved()
        Ui.Run(Sub()
                   AddBank()
                   ' Day above 12 and day at most 12: neither may fail nor swap day and month.
                   AddDeposit("Acme Traders", "111111", "In Process", "Null", "'03/25/2024'", "'03/05/2024'")
                   ' A second party for the edit to switch to; the party count stays at 2
                   ' afterwards, so no party is added.
                   insertData("Party_Name", "Party_Details_tb", "'Bharat Steel'")
                   Dim lst = Ui.Forms.frmDepositList
                   lst.Show()
                   Ui.Pump()
                   Dim strLoaded As String = ""
                   Using msgs As New Messages
                       Ui.WhenShown("frmDepositeDetails", Sub(f)
                                                              Dim d = CType(f, frmDepositeDetails)
                                                              strLoaded = d.cmbBnkName.Text & "|" & d.cmbPartyNm.Text & "|" & d.txtChqNo.Text & "|" & d.txtDepoAmt.Text & "|" &
                                                                          Format(d.dtpDate.Value, "yyyy-MM-dd") & "|" & Format(d.dtpChqDt.Value, "yyyy-MM-dd") & "|" & d.cmbStatus.Text
                                                              d.cmbPartyNm.Text = "Bharat Steel"
                                                              d.txtDepoAmt.Text = "750"
                                                              d.picSave.PerformClick()
                                                              d.Close()
                                                          End Sub)
                       ' Raise is given the edit picture and OnClick, as ClickPicture does in the
                       ' cheque book tests.
                       Raise(lst.picEdit, "OnClick", EventArgs.Empty)
                       Assert.Empty(msgs.Seen)
                   End Using
                   ' The loaded dates come back as stored, 25 March and 5 March, and the status
                   ' comes back as In Process.
                   Assert.Equal("State Bank | Fort | 1001|Acme Traders|111111|500|2024-03-25|2024-03-05|In Process", strLoaded)
                   ' After the save the row keeps both dates and holds 750; the # literals are
                   ' month first.
                   Assert.Equal("1", GetValuefromID("count(*)", "Deposite_Entry_tb", "Deposite_Amt=750 and Deposite_Date=#03/25/2024# and ChequeDate=#03/05/2024#"))
                   Assert.Equal("Bharat Steel", lst.dgvRcpt.Item(2, 0).Value)
                   Assert.Equal("2", GetValuefromID("count(*)", "Party_Details_tb", ""))
               End Sub)
    End Sub

    <Fact>
    Public Sub AFailedSaveIsShownAndKeepsTheEntry()
        Ui.Run(Sub()
                   AddBank()
                   insertData("Party_Name", "Party_Details_tb", "'Acme Traders'")
                   Dim d = Ui.Forms.frmDepositeDetails
                   d.Show()
                   Ui.Pump()
                   d.cmbBnkName.Text = "State Bank | Fort | 1001"
                   d.cmbPartyNm.Text = "Acme Traders"
                   d.cmbPayType.Text = "Cash"
                   d.txtDepoAmt.Text = "2500"
                   ' The deposit table is out of reach for the save.
                   Execute("alter table Deposite_Entry_tb rename to Deposite_Held_tb")
                   ' Answer stands ready to close the error box with OK. The save must report the
                   ' failure and leave the typed values in the form.
                   Dim shown = Answer("MessageBoxForm", DialogResult.OK)
                   d.picSave.PerformClick()
                   Assert.True(shown())
                   Assert.Equal("Acme Traders|Cash|2500", d.cmbPartyNm.Text & "|" & d.cmbPayType.Text & "|" & d.txtDepoAmt.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub AListFailureIsShown()
        Ui.Run(Sub()
                   AddBank()
                   ' A cheque deposit with no cheque date; loading the list with it must end in a
                   ' message box.
                   AddDeposit("Acme Traders", "111111", "In Process", "Null", chqDate:="Null")
                   Dim shown = Answer("MessageBoxForm", DialogResult.OK)
                   Dim lst = Ui.Forms.frmDepositList
                   lst.Show()
                   Ui.Pump()
                   Assert.True(shown())
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRefusesAClearedDepositAndDeletesAnother()
        Ui.Run(Sub()
                   AddBank()
                   AddDeposit("Acme Traders", "111111", "Clear", SqlToday())
                   AddDeposit("Acme Traders", "222222", "In Process", "Null")
                   Dim lst = Ui.Forms.frmDepositList
                   lst.Show()
                   Ui.Pump()
                   ' The list shows the later deposit first, so row 1 is the cleared cheque
                   ' 111111, and its delete is refused without a confirmation.
                   lst.dgvRcpt.CurrentCell = lst.dgvRcpt.Item(1, 1)
                   Using msgs As New Messages
                       lst.DeleteToolStripMenuItem.PerformClick()
                       Assert.Equal({"Can't Delete this Deposit Entry" & vbNewLine & "Cheque Already Cleared."}, msgs.Seen)
                   End Using
                   ' Row 0, the in-process cheque 222222, only asks for confirmation and the
                   ' delete goes through, so only 111111 remains in the grid and the table.
                   lst.dgvRcpt.CurrentCell = lst.dgvRcpt.Item(1, 0)
                   Using msgs As New Messages
                       lst.DeleteToolStripMenuItem.PerformClick()
                       Assert.Equal({"Are you sure you want to Delete this Deposit Entry?"}, msgs.Seen)
                   End Using
                   Assert.Equal("111111", Column(lst.dgvRcpt, 5))
                   Assert.Equal("111111", GetValuefromID("ChequeNo", "Deposite_Entry_tb", ""))
               End Sub)
    End Sub

    <Fact>
    Public Sub EachTileListsTheRowsOfItsModeAndNoOthers()
        Ui.Run(Sub()
                   AddBank()
                   ' Dates for the day before and the day after today, in SqlToday's form.
                   Dim yesterday = "'" & Format(Date.Today.AddDays(-1), "MM/dd/yyyy") & "'"
                   Dim tomorrow = "'" & Format(Date.Today.AddDays(1), "MM/dd/yyyy") & "'"
                   ' Five deposits, one for each status and date, and two issued cheques dated
                   ' today and tomorrow.
                   AddDeposit("Acme Traders", "100001", "In Process", "Null")
                   AddDeposit("Acme Traders", "100002", "Bounce", SqlToday())
                   AddDeposit("Acme Traders", "100003", "Bounce", yesterday)
                   AddDeposit("Acme Traders", "100004", "Clear", yesterday)
                   AddDeposit("Acme Traders", "100005", "Cancelled", SqlToday())
                   insertData("Bank_ID,Party_ID,Issue_On,Cheque_Date,ChequeNo,Status,CreatedBy,CreationDate", "IssueCheque_Entry_tb", "1,1," & SqlToday() & "," & SqlToday() & ",200001,'Issued',1," & SqlToday())
                   insertData("Bank_ID,Party_ID,Issue_On,Cheque_Date,ChequeNo,Status,CreatedBy,CreationDate", "IssueCheque_Entry_tb", "1,1," & SqlToday() & "," & tomorrow & ",200002,'Issued',1," & SqlToday())
                   Dim shown As New List(Of String)
                   ' The mode keys are passed exactly as written, including the lower-case bounce.
                   ' Column 11 tells the source table, depo or issue.
                   For Each mode In {"Inprocess", "bounce", "Clear", "Issued"}
                       ShowTile(mode, Sub(l) shown.Add(l.lblshowReportType.Text & ":" & Column(l.dgvRcpt, 5) & ":" & Column(l.dgvRcpt, 11)))
                   Next
                   ' Each tile shows one row. In Process shows 100001, Bounce shows only today's
                   ' bounce 100002 and not yesterday's, Clear shows 100004 from yesterday, and
                   ' Issued shows the cheque dated today but not tomorrow's. The cancelled deposit
                   ' appears in none of them.
                   Assert.Equal({"Deposited Cheque(s):100001:depo", "Bounce Cheque(s):100002:depo", "Clear Cheque(s):100004:depo", "Issued and Cleared Cheques:200001:issue"}, shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClearingAndBouncingThroughDepoMsgMovesTheChequesAndTheCounts()
        Ui.Run(Sub()
                   AddBank()
                   AddDeposit("Acme Traders", "100001", "In Process", "Null")
                   AddDeposit("Acme Traders", "100002", "In Process", "Null")
                   insertData("Bank_ID,Party_ID,Issue_On,Cheque_Date,ChequeNo,Status,CreatedBy,CreationDate", "IssueCheque_Entry_tb", "1,1," & SqlToday() & "," & SqlToday() & ",200001,'Issued',1," & SqlToday())
                   Dim main = Ui.Forms.frmNewMain
                   ' Counts before any change: two in process, none cleared today or bounced, and
                   ' one issued.
                   main.showDataOnLables()
                   Assert.Equal("2|0|0|1", main.lblShowTotalProcess.Text & "|" & main.lblShowDlyClear.Text & "|" & main.lblShowBounce.Text & "|" & main.lblShowIssuedChq.Text)

                   ' Ticking a row's check box asks for its new status.
                   Dim offered As New List(Of String)
                   ' tick records the statuses frmDepoMsg offers, picks one, and raises a content
                   ' click on row 0, column 1, as a click on the row's check box would.
                   Dim tick = Sub(l As frmDepositeMainList, status As String)
                                  Ui.WhenShown("frmDepoMsg", Sub(f)
                                                                 Dim m = CType(f, frmDepoMsg)
                                                                 offered.Add(String.Join(",", m.cmbStatus.Items.Cast(Of String)()))
                                                                 m.cmbStatus.Text = status
                                                                 m.btnOk.PerformClick()
                                                             End Sub)
                                  l.dgvRcpt.CurrentCell = l.dgvRcpt.Item(1, 0)
                                  Raise(l.dgvRcpt, "OnCellContentClick", New DataGridViewCellEventArgs(1, 0))
                              End Sub
                   Dim left As String = ""
                   ' Row 0 is ticked twice. 100001 is cleared first, then 100002 becomes row 0 and
                   ' is bounced, which leaves the in-process list empty.
                   ShowTile("Inprocess", Sub(l)
                                             tick(l, "Clear")
                                             tick(l, "Bounce")
                                             left = Column(l.dgvRcpt, 5)
                                         End Sub)
                   Assert.Equal("", left)
                   ShowTile("Issued", Sub(l) tick(l, "Cancelled"))
                   ' Deposited cheques are offered Clear, Bounce and Cancelled, while an issued
                   ' cheque is offered only Clear and Cancelled.
                   Assert.Equal({"Clear,Bounce,Cancelled", "Clear,Bounce,Cancelled", "Clear,Cancelled"}, offered)
                   ' showDataOnLables is not called again, so the changes made through frmDepoMsg
                   ' must have updated the dashboard counts themselves.
                   Assert.Equal("0|1|1|0", main.lblShowTotalProcess.Text & "|" & main.lblShowDlyClear.Text & "|" & main.lblShowBounce.Text & "|" & main.lblShowIssuedChq.Text)
                   ShowTile("Clear", Sub(l) left = Column(l.dgvRcpt, 5))
                   Assert.Equal("100001", left)
                   ShowTile("bounce", Sub(l) left = Column(l.dgvRcpt, 5))
                   Assert.Equal("100002", left)
                   ' Cancelling the issued cheque stamps its StatusDate with today's date.
                   Assert.Equal("1", GetValuefromID("count(*)", "IssueCheque_Entry_tb", "Status='Cancelled' and StatusDate=#" & Format(Date.Today, "MM/dd/yyyy") & "#"))
               End Sub)
    End Sub

    <Fact>
    Public Sub TheDrillDownKeepsARowThatABillNames()
        Ui.Run(Sub()
                   ' strCmpId is shared state, so it is saved here and put back in Finally.
                   ' Company 1 makes the bill table 1_Brk_BillOth_Details_tb.
                   Dim strCmp = strCmpId
                   Try
                       strCmpId = "1"
                       AddBank()
                       AddDeposit("Acme Traders", "100001", "In Process", "Null")
                       ' Bill B1 names receipt 1, the deposit just added, so the drill-down must
                       ' refuse to delete it and keep the row.
                       insertData("Bill_No,Rcpt_No", "1_Brk_BillOth_Details_tb", "'B1','1'")
                       Dim seen As New List(Of String)
                       ShowTile("Inprocess", Sub(l)
                                                 l.dgvRcpt.CurrentCell = l.dgvRcpt.Item(2, 0)
                                                 Using msgs As New Messages
                                                     l.DeleteToolStripMenuItem.PerformClick()
                                                     seen.AddRange(msgs.Seen)
                                                 End Using
                                             End Sub)
                       Assert.Equal({"Can't Delete this Receipt" & vbNewLine & "Bill has Already made."}, seen)
                       Assert.Equal("1", GetValuefromID("count(*)", "Deposite_Entry_tb", ""))
                   Finally
                       strCmpId = strCmp
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub TheDrillDownDeletesTheRowFromTheTableItShows()
        Ui.Run(Sub()
                   AddBank()
                   AddDeposit("Acme Traders", "100001", "In Process", "Null")
                   insertData("Bank_ID,Party_ID,Issue_On,Cheque_Date,ChequeNo,Status,CreatedBy,CreationDate", "IssueCheque_Entry_tb", "1,1," & SqlToday() & "," & SqlToday() & ",200001,'Issued',1," & SqlToday())
                   ' Both rows have id 1: only the issued cheque may go.
                   Dim seen As New List(Of String)
                   ' The Issued tile must delete from IssueCheque_Entry_tb: one confirmation, then
                   ' an empty grid, with the deposit of the same id left untouched.
                   ShowTile("Issued", Sub(l)
                                          l.dgvRcpt.CurrentCell = l.dgvRcpt.Item(2, 0)
                                          Using msgs As New Messages
                                              l.DeleteToolStripMenuItem.PerformClick()
                                              seen.AddRange(msgs.Seen)
                                          End Using
                                          seen.Add(l.dgvRcpt.Rows.Count.ToString)
                                      End Sub)
                   Assert.Equal({"Are you sure you want to Delete this Receipt?", "0"}, seen)
                   Assert.Equal("0", GetValuefromID("count(*)", "IssueCheque_Entry_tb", ""))
                   Assert.Equal("1", GetValuefromID("count(*)", "Deposite_Entry_tb", ""))
               End Sub)
    End Sub

End Class
