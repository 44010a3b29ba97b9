Imports System.IO
Imports System.Reflection
Imports techLoanAssist

''' <summary>Cheque books, post-dated cheques and withdrawals, through their list and detail forms.</summary>
Public Class ChqBookPdcWithdrawTests

    ''' <summary>
    ''' Text of the last message AnswerOk answered. It is Shared, so it keeps its value from an
    ''' earlier action or test; a check on it only means something when AnswerOk was registered
    ''' before the action that shows the message.
    ''' </summary>
    Private Shared strLastMsg As String = ""

    ''' <summary>The lists' edit pictures are PictureBoxes, which have no PerformClick.</summary>
    Private Shared Sub ClickPicture(pic As PictureBox)
        ' OnClick is protected on Control, so it is reached by reflection and invoked on this
        ' PictureBox; it raises the Click event, which runs the list's handler as a real click
        ' would.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(pic, {EventArgs.Empty})
    End Sub

    ''' <summary>Selects the first row, as the user's click on it does.</summary>
    Private Shared Sub PickFirstRow(dgv As DataGridView)
        ' Column 1 rather than 0: column 0 holds the record id, which the tests read from it as
        ' strId.
        dgv.CurrentCell = dgv.Item(1, 0)
    End Sub

    ''' <summary>Answers the next frmMessgage with its Ok/Yes button and keeps its text.</summary>
    Private Shared Sub AnswerOk()
        ' The label text is kept before btnOk is clicked, so assertions made after the action
        ' returns can still compare it.
        Ui.WhenShown("frmMessgage", Sub(f)
                                        strLastMsg = CType(f, frmMessgage).lblMessage.Text
                                        CType(f, frmMessgage).btnOk.PerformClick()
                                    End Sub)
    End Sub

    ''' <summary>
    ''' open is the action that shows frmChqBookDtls, and the handler is registered before it runs
    ''' so it is in place when the form appears. account is the bank combo text in the form "Bank |
    ''' Branch | Account No". The form is saved and then closed with btnClos before the test goes
    ''' on.
    ''' </summary>
    Private Shared Sub SaveBook(open As Action, account As String, startNo As String, endNo As String)
        Ui.WhenShown("frmChqBookDtls", Sub(f)
                                           Dim d = CType(f, frmChqBookDtls)
                                           d.cmbBnkName.Text = account
                                           d.txtStartNo.Text = startNo
                                           d.txtEndNo.Text = endNo
                                           d.picSave.PerformClick()
                                           d.btnClos.PerformClick()
                                       End Sub)
        open()
    End Sub

    ''' <summary>
    ''' Inserts with literal SQL values and no bound parameters, so text values carry their own
    ''' quotes. Later statements use Bank_ID 1 and 2 and Party_ID 1 for these rows, which holds only
    ''' if they go in this order into empty tables.
    ''' </summary>
    Private Shared Sub AddBanksAndParty()
        insertData("Bank_Name,Branch_Name,Account_No", "BankDetails_tb", "'State Bank','Fort','1001'")
        insertData("Bank_Name,Branch_Name,Account_No", "BankDetails_tb", "'City Bank','Park','2002'")
        insertData("Party_Name,Party_Category", "Party_Details_tb", "'Acme Traders','Payee'")
    End Sub

    <Fact>
    Public Sub ChequeBookIsAddedEditedFoundAndDeleted()
        Ui.Run(Sub()
                   AddBanksAndParty()
                   Dim lst = Ui.Forms.frmChqBookList
                   lst.Show()
                   Ui.Pump()
                   SaveBook(Sub() lst.AddToolStripMenuItem.PerformClick(), "State Bank | Fort | 1001", "101", "150")
                   ' After the save the list has one row: column 1 is the account number, 3 and 4
                   ' the bank and branch, and 5 and 6 the start and end numbers.
                   Assert.Equal(1, lst.dgvRcpt.Rows.Count)
                   Assert.Equal({"1001", "State Bank", "Fort", "101", "150"}, {lst.dgvRcpt.Item(1, 0).Value, lst.dgvRcpt.Item(3, 0).Value, lst.dgvRcpt.Item(4, 0).Value, lst.dgvRcpt.Item(5, 0).Value, lst.dgvRcpt.Item(6, 0).Value})
                   Dim strId As String = lst.dgvRcpt.Item(0, 0).Value
                   ' The save also stamps CreatedBy with user 1 and CreationDate with today's
                   ' date.
                   Assert.Equal("1", GetValuefromID("CreatedBy", "ChequeBook_Details_tb", "ChequeID=" & strId))
                   Assert.Equal(Date.Today, CDate(GetValuefromID("CreationDate", "ChequeBook_Details_tb", "ChequeID=" & strId)))

                   ' The edit opens with the book's values; its new range overlaps only its own old one.
                   Dim strLoaded As String = ""
                   ' strLoaded captures the form's fields before they are changed, which shows
                   ' that the edit opens with the stored book.
                   Ui.WhenShown("frmChqBookDtls", Sub(f)
                                                      Dim d = CType(f, frmChqBookDtls)
                                                      strLoaded = d.cmbBnkName.Text & "/" & d.txtStartNo.Text & "/" & d.txtEndNo.Text
                                                      d.txtStartNo.Text = "120"
                                                      d.txtEndNo.Text = "170"
                                                      d.picSave.PerformClick()
                                                      d.btnClos.PerformClick()
                                                  End Sub)
                   PickFirstRow(lst.dgvRcpt)
                   ' The edit picture opens the details form for the selected row, and the handler
                   ' above runs while that form is shown.
                   ClickPicture(lst.picEdit)
                   Assert.Equal("State Bank | Fort | 1001/101/150", strLoaded)
                   ' The new numbers in the same row show that the overlap with the book's own old
                   ' range was allowed and that the row was updated, not added.
                   Assert.Equal({"120", "170"}, {lst.dgvRcpt.Item(5, 0).Value, lst.dgvRcpt.Item(6, 0).Value})
                   Assert.Equal(Date.Today, CDate(GetValuefromID("UpdationDate", "ChequeBook_Details_tb", "ChequeID=" & strId)))

                   ' search filters on the text box. Fort is the branch of the only book, while
                   ' Park belongs to City Bank, which has no book.
                   lst.txtSearch.Text = "Fort"
                   lst.search()
                   Assert.Equal(1, lst.dgvRcpt.Rows.Count)
                   lst.txtSearch.Text = "Park"
                   lst.search()
                   Assert.Equal(0, lst.dgvRcpt.Rows.Count)

                   ' An empty search brings all rows back before one is picked for delete.
                   lst.txtSearch.Text = ""
                   lst.search()
                   PickFirstRow(lst.dgvRcpt)
                   ' AnswerOk confirms the delete question, so the row leaves both the grid and
                   ' ChequeBook_Details_tb.
                   AnswerOk()
                   lst.DeleteToolStripMenuItem.PerformClick()
                   Assert.Equal(0, lst.dgvRcpt.Rows.Count)
                   Assert.False(isNoPresent("ChequeID", "ChequeBook_Details_tb", "ChequeID=" & strId))
               End Sub)
    End Sub

    <Fact>
    Public Sub ChequeBookRangeMustNotOverlapAnotherBookOfTheBankNorBeEmpty()
        Ui.Run(Sub()
                   AddBanksAndParty()
                   Dim lst = Ui.Forms.frmChqBookList
                   lst.Show()
                   Ui.Pump()
                   Dim add As Action = Sub() lst.AddToolStripMenuItem.PerformClick()
                   SaveBook(add, "State Bank | Fort | 1001", "101", "150")
                   ' Each save expected to raise a message gets AnswerOk first. The range 140 to
                   ' 160 shares 140 through 150 with the book saved before it.
                   AnswerOk()
                   SaveBook(add, "State Bank | Fort | 1001", "140", "160")
                   Assert.Equal("This Cheque range is already in another Cheque Book of this Bank.", strLastMsg)
                   AnswerOk()
                   ' An empty end number gives a message of its own.
                   SaveBook(add, "State Bank | Fort | 1001", "151", "")
                   Assert.Equal("Please Enter End Cheque No.", strLastMsg)
                   ' 151 to 200 starts just after 150, so it touches the first book without
                   ' overlapping. 140 to 160 on City Bank is allowed because only books of the
                   ' same bank are compared. Three rows result, since neither refused save added
                   ' one.
                   SaveBook(add, "State Bank | Fort | 1001", "151", "200")
                   SaveBook(add, "City Bank | Park | 2002", "140", "160")
                   Assert.Equal(3, lst.dgvRcpt.Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChequeBookWithAChequeIssuedInsideItsRangeIsInUse()
        Ui.Run(Sub()
                   AddBanksAndParty()
                   ' A book 101 to 150 on bank 1 and an issued cheque numbered 120 on the same
                   ' bank are inserted directly. The cheque falls inside the range, so the book
                   ' counts as used.
                   insertData("Bank_ID,StartChq_No,EndChq_No", "ChequeBook_Details_tb", "1,101,150")
                   insertData("Bank_ID,Party_ID,ChequeNo,Status", "IssueCheque_Entry_tb", "1,1,120,'Issued'")
                   Dim lst = Ui.Forms.frmChqBookList
                   lst.Show()
                   Ui.Pump()
                   PickFirstRow(lst.dgvRcpt)
                   AnswerOk()
                   lst.DeleteToolStripMenuItem.PerformClick()
                   ' The refusal is the message that was answered, and the book stays listed.
                   Assert.Equal("This Cheque Book is Already in Used", strLastMsg)
                   Assert.Equal(1, lst.dgvRcpt.Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub PdcIssuesItsChequesFromTheBookAndIsDeletedWithThem()
        Ui.Run(Sub()
                   AddBanksAndParty()
                   ' The book has only five cheques, 101 to 105, so a second PDC of three cannot
                   ' be covered.
                   insertData("Bank_ID,StartChq_No,EndChq_No", "ChequeBook_Details_tb", "1,101,105")
                   Dim lst = Ui.Forms.frmPDCList
                   lst.Show()
                   Ui.Pump()
                   ' addPdc fills the PDC form with a total of count cheques. SelectedIndex 0 of
                   ' the cheque type is Account Only, as the list row shows.
                   Dim addPdc = Sub(count As String)
                                    Ui.WhenShown("frmPDCDetails", Sub(f)
                                                                      Dim d = CType(f, frmPDCDetails)
                                                                      d.cmbBnkName.Text = "State Bank | Fort | 1001"
                                                                      d.cmbPartyNm.Text = "Acme Traders"
                                                                      d.txtAmt.Text = "2500"
                                                                      d.cmbChqType.SelectedIndex = 0
                                                                      d.txtTotChq.Text = count
                                                                      d.picSave.PerformClick()
                                                                      d.btnClos.PerformClick()
                                                                  End Sub)
                                    lst.AddToolStripMenuItem.PerformClick()
                                End Sub
                   addPdc("3")
                   Assert.Equal(1, lst.dgvRcpt.Rows.Count)
                   ' Columns 2, 3, 6, 7 and 8 hold the party, the account number, the amount, the
                   ' cheque type and the number of cheques.
                   Assert.Equal({"Acme Traders", "1001", "2500", "Account Only", "3"}, {lst.dgvRcpt.Item(2, 0).Value, lst.dgvRcpt.Item(3, 0).Value, lst.dgvRcpt.Item(6, 0).Value, lst.dgvRcpt.Item(7, 0).Value, lst.dgvRcpt.Item(8, 0).Value})
                   Dim strPdc As String = lst.dgvRcpt.Item(0, 0).Value

                   ' The issue list's search terms (cheque no., party) find the three cheques, a month apart.
                   For i = 0 To 2
                       ' Dates go into # literals in month-first order. Cheque i takes number
                       ' 101+i from the book and is dated today plus i months; for example, i = 2
                       ' gives 103, dated two months on.
                       Assert.True(isNoPresent("Issu_ChqID", "IssueCheque_Entry_tb", "ChequeNo like '%" & (101 + i) & "%' and PDC_ID=" & strPdc & " and Bank_ID=1 and Status='Issued' and IssueType='PDC' and Cheque_Amt=2500 and Cheque_Type='Account Only' and Issue_On=#" & Format(Date.Today, "MM/dd/yyyy") & "# and Cheque_Date=#" & Format(Date.Today.AddMonths(i), "MM/dd/yyyy") & "#"))
                   Next
                   ' The same three cheques are found through the party name, so all of them
                   ' belong to Acme Traders.
                   Assert.Equal("3", GetValuefromID("count(Issu_ChqID)", "IssueCheque_Entry_tb", "Party_ID in (select Party_ID from Party_Details_tb where Party_Name like '%Acme%')"))
                   ' The dashboard counts the issued cheques already due.
                   Assert.Equal("1", GetValuefromID("count(Issu_ChqID)", "IssueCheque_Entry_tb", "Status='Issued'  and Cheque_Date<=#" & Format(Date.Today, "MM/dd/yyyy") & "#"))

                   ' Only 104 and 105 are left in the book.
                   AnswerOk()
                   ' Three cheques are needed and two are left, so the save is refused and the
                   ' list keeps its one row.
                   addPdc("3")
                   Assert.Equal("The Cheque Books of this Bank have not enough unused Cheques.", strLastMsg)
                   Assert.Equal(1, lst.dgvRcpt.Rows.Count)

                   ' The book's range holds the PDC's issued cheques, so deleting the book is
                   ' refused.
                   Dim books = Ui.Forms.frmChqBookList
                   books.Show()
                   Ui.Pump()
                   PickFirstRow(books.dgvRcpt)
                   AnswerOk()
                   books.DeleteToolStripMenuItem.PerformClick()
                   Assert.Equal("This Cheque Book is Already in Used", strLastMsg)
                   Assert.Equal(1, books.dgvRcpt.Rows.Count)

                   ' Deleting the PDC removes its issued cheques as well, so none with its PDC_ID
                   ' remain.
                   PickFirstRow(lst.dgvRcpt)
                   AnswerOk()
                   lst.DeleteToolStripMenuItem.PerformClick()
                   Assert.Equal(0, lst.dgvRcpt.Rows.Count)
                   Assert.False(isNoPresent("Issu_ChqID", "IssueCheque_Entry_tb", "PDC_ID=" & strPdc))
               End Sub)
    End Sub

    <Fact>
    Public Sub PdcWithoutChequesIsDeleted()
        Ui.Run(Sub()
                   ' The PDC row is inserted directly, with no issued cheques and no bank or party
                   ' rows behind its ids. It is still listed, and deleting it leaves no row with a
                   ' positive PDC_ID.
                   insertData("Bank_ID,Party_ID,PDC_StartDate,PDCAmount,ChequeType,PDCTotalChequs", "PDC_Details_tb", "1,1,'" & Date.Today.ToShortDateString & "',100,'Barrer',1")
                   Dim lst = Ui.Forms.frmPDCList
                   lst.Show()
                   Ui.Pump()
                   Assert.Equal(1, lst.dgvRcpt.Rows.Count)
                   PickFirstRow(lst.dgvRcpt)
                   AnswerOk()
                   lst.DeleteToolStripMenuItem.PerformClick()
                   Assert.Equal(0, lst.dgvRcpt.Rows.Count)
                   Assert.False(isNoPresent("PDC_ID", "PDC_Details_tb", "PDC_ID>0"))
               End Sub)
    End Sub

    <Fact>
    Public Sub PdcWhoseBankWasRemovedShowsNoBankOfTheRowBefore()
        Ui.Run(Sub()
                   AddBanksAndParty()
                   insertData("Bank_ID,Party_ID,PDC_StartDate,PDCAmount,ChequeType,PDCTotalChequs", "PDC_Details_tb", "1,1,'" & Date.Today.ToShortDateString & "',100,'Barrer',1")
                   insertData("Bank_ID,Party_ID,PDC_StartDate,PDCAmount,ChequeType,PDCTotalChequs", "PDC_Details_tb", "2,1,'" & Date.Today.ToShortDateString & "',200,'Barrer',1")
                   deleData("BankDetails_tb", "Bank_ID=1")
                   Dim lst = Ui.Forms.frmPDCList
                   lst.Show()
                   Ui.Pump()
                   ' The later PDC, on bank 2, is listed first. The earlier PDC's bank no longer
                   ' exists, so its account, bank and branch cells must be empty rather than
                   ' repeat the City Bank values of the row above.
                   Assert.Equal({"2002", "City Bank", "Park"}, {lst.dgvRcpt.Item(3, 0).Value, lst.dgvRcpt.Item(4, 0).Value, lst.dgvRcpt.Item(5, 0).Value})
                   Assert.Equal({"", "", ""}, {lst.dgvRcpt.Item(3, 1).Value, lst.dgvRcpt.Item(4, 1).Value, lst.dgvRcpt.Item(5, 1).Value})
               End Sub)
    End Sub

    <Fact>
    Public Sub PdcListTellsThatTheDatabaseCannotBeRead()
        Ui.Run(Sub()
                   ' The database is spoiled before the list first loads. The failure must reach
                   ' the user in a message box, which Answer closes with OK.
                   SpoilDatabase()
                   Dim shown = Answer("MessageBoxForm", DialogResult.OK)
                   Ui.Forms.frmPDCList.Show()
                   Ui.Pump()
                   Assert.True(shown())
               End Sub)
    End Sub

    <Fact>
    Public Sub WithdrawalIsAddedEditedSearchedAndDeleted()
        Ui.Run(Sub()
                   AddBanksAndParty()
                   Dim lst = Ui.Forms.frmCashWithdrawList
                   lst.Show()
                   Ui.Pump()
                   ' cmbChqType index 1 is the type that is loaded back as Barrer, and the date is
                   ' 5 March 2025.
                   Ui.WhenShown("frmCashWithdraw", Sub(f)
                                                       Dim d = CType(f, frmCashWithdraw)
                                                       d.cmbBnkName.Text = "State Bank | Fort | 1001"
                                                       d.cmbPartyNm.Text = "Acme Traders"
                                                       d.dtpDate.Value = New Date(2025, 3, 5)
                                                       d.txtAmt.Text = "5000"
                                                       d.cmbChqType.SelectedIndex = 1
                                                       d.txtChqNo.Text = "445566"
                                                       d.picSave.PerformClick()
                                                       d.btnClos.PerformClick()
                                                   End Sub)
                   lst.AddToolStripMenuItem.PerformClick()
                   Assert.Equal(1, lst.dgvRcpt.Rows.Count)
                   ' The date column reads 05/03/2025, day first, so day 5 and month 3 are not
                   ' swapped.
                   Assert.Equal({"05/03/2025", "Acme Traders", "1001", "State Bank", "5000"}, {lst.dgvRcpt.Item(1, 0).Value, lst.dgvRcpt.Item(2, 0).Value, lst.dgvRcpt.Item(3, 0).Value, lst.dgvRcpt.Item(4, 0).Value, lst.dgvRcpt.Item(6, 0).Value})

                   Dim strLoaded As String = ""
                   ' The edit form must load every field saved above; only the amount is changed.
                   Ui.WhenShown("frmCashWithdraw", Sub(f)
                                                       Dim d = CType(f, frmCashWithdraw)
                                                       strLoaded = d.cmbBnkName.Text & "/" & d.cmbPartyNm.Text & "/" & d.dtpDate.Value.ToString("dd/MM/yyyy") & "/" & d.txtAmt.Text & "/" & d.cmbChqType.Text & "/" & d.txtChqNo.Text
                                                       d.txtAmt.Text = "6000"
                                                       d.picSave.PerformClick()
                                                       d.btnClos.PerformClick()
                                                   End Sub)
                   PickFirstRow(lst.dgvRcpt)
                   ClickPicture(lst.picEdit)
                   Assert.Equal("State Bank | Fort | 1001/Acme Traders/05/03/2025/5000/Barrer/445566", strLoaded)
                   ' There is still one row, now showing 6000, so the edit updated the withdrawal
                   ' instead of adding a new one.
                   Assert.Equal(1, lst.dgvRcpt.Rows.Count)
                   Assert.Equal("6000", lst.dgvRcpt.Item(6, 0).Value)

                   ' The cheque number, the party and the branch each find the row, while Park, a
                   ' branch with no withdrawal, finds nothing.
                   For Each strFind In {"445566", "Acme", "Fort"}
                       lst.txtSearch.Text = strFind
                       lst.search()
                       Assert.Equal(1, lst.dgvRcpt.Rows.Count)
                   Next
                   lst.txtSearch.Text = "Park"
                   lst.search()
                   Assert.Equal(0, lst.dgvRcpt.Rows.Count)

                   lst.txtSearch.Text = ""
                   lst.search()
                   PickFirstRow(lst.dgvRcpt)
                   ' AnswerOk confirms the delete, after which no withdrawal row is left in
                   ' Bank_Withdrawal_tb.
                   AnswerOk()
                   lst.DeleteToolStripMenuItem.PerformClick()
                   Assert.Equal(0, lst.dgvRcpt.Rows.Count)
                   Assert.False(isNoPresent("Cash_Id", "Bank_Withdrawal_tb", "Cash_Id>0"))
               End Sub)
    End Sub

    <Fact>
    Public Sub WithdrawalListTellsThatTheDatabaseCannotBeRead()
        Ui.Run(Sub()
                   Dim lst = Ui.Forms.frmCashWithdrawList
                   lst.Show()
                   Ui.Pump()
                   ' Here the list loads first and the database is spoiled afterwards, so it is
                   ' the later search that must fail and show the message.
                   SpoilDatabase()
                   Dim shown = Answer("MessageBoxForm", DialogResult.OK)
                   lst.search()
                   Ui.Pump()
                   Assert.True(shown())
               End Sub)
    End Sub

End Class
