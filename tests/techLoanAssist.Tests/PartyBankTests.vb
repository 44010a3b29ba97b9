Imports techLoanAssist

''' <summary>Parties and banks: frmCreateCust and frmBankDetails opened from frmCustList and frmBankList.</summary>
Public Class PartyBankTests

    ''' <summary>
    ''' Walks one party through an add, a refused second add under the same name, and an edit. Each
    ''' step starts from the list form's menu, so both the list grid and Party_Details_tb are
    ''' checked.
    ''' </summary>
    <Fact>
    Public Sub PartyIsAddedRefusedUnderTheSameNameAndEdited()
        Ui.Run(Sub()
                   Dim lst = Ui.Forms.frmCustList
                   lst.Show()
                   Ui.Pump()
                   ' The handler is registered before the Add click that opens frmCreateCust, so
                   ' it fills the fields and saves while that form is showing. The city and state
                   ' typed here produce the one Master_City_info row counted at the end.
                   Ui.WhenShown("frmCreateCust", Sub(f)
                                                     Dim c = CType(f, frmCreateCust)
                                                     c.cmbPartyNM.Text = "Acme Traders"
                                                     c.cmbCity1.Text = "Pune"
                                                     c.cmbState1.Text = "Maharashtra"
                                                     c.txtMobNo1.Text = "9800000001"
                                                     c.cmbCategory.Text = "Payee"
                                                     c.picSave.PerformClick()
                                                 End Sub)
                   lst.AddToolStripMenuItem.PerformClick()
                   ' After the save the grid holds exactly the new row. Column 0 is kept as the
                   ' party id and column 2 is the city, so later database lookups use the id the
                   ' grid shows.
                   Assert.Equal(1, lst.dgvRcpt.Rows.Count)
                   Assert.Equal("Pune", lst.dgvRcpt.Item(2, 0).Value)
                   Dim strId = lst.dgvRcpt.Item(0, 0).Value.ToString

                   ' The Using scope limits the collected messages to this add, so only the
                   ' duplicate-name refusal is expected.
                   Using msgs As New Messages
                       Ui.WhenShown("frmCreateCust", Sub(f)
                                                         Dim c = CType(f, frmCreateCust)
                                                         ' This differs from the saved name only in letter
                                                         ' case and a trailing space, so the refusal shows
                                                         ' the name check treats both as the same party. The
                                                         ' form is closed by hand after the refused save.
                                                         c.cmbPartyNM.Text = "ACME TRADERS "
                                                         c.picSave.PerformClick()
                                                         c.Close()
                                                     End Sub)
                       lst.AddToolStripMenuItem.PerformClick()
                       Assert.Equal({"Sorry this Party Name already Exists !"}, msgs.Seen)
                   End Using
                   ' The refused add inserted nothing: count(*) over the whole table, with an
                   ' empty condition, is still 1.
                   Assert.Equal("1", GetValuefromID("count(*)", "Party_Details_tb", ""))

                   Dim strLoaded As String = ""
                   Using msgs As New Messages
                       Ui.WhenShown("frmCreateCust", Sub(f)
                                                         Dim c = CType(f, frmCreateCust)
                                                         ' Captures what the edit form loaded before anything
                                                         ' is changed, showing that Edit reopens the selected
                                                         ' row with name, city and mobile filled in.
                                                         strLoaded = c.cmbPartyNM.Text & "|" & c.cmbCity1.Text & "|" & c.txtMobNo1.Text
                                                         c.txtMobNo1.Text = "9800000002"
                                                         c.picSave.PerformClick()
                                                     End Sub)
                       lst.EditToolStripMenuItem.PerformClick()
                       ' No message at all means saving the edit is not mistaken for a duplicate
                       ' of its own name.
                       Assert.Empty(msgs.Seen)
                   End Using
                   Assert.Equal("Acme Traders|Pune|9800000001", strLoaded)
                   Assert.Equal("9800000002", GetValuefromID("Party_Mob1", "Party_Details_tb", "Party_ID=" & strId))
                   ' The state is reached through the party's Master_ID, so the edited party still
                   ' points at the city row from the first save. A count of one shows the edit
                   ' reused that row rather than adding another.
                   Assert.Equal("Maharashtra", GetValuefromID("Master_State", "Master_City_info", "Master_ID=" & GetValuefromID("Master_ID", "Party_Details_tb", "Party_ID=" & strId)))
                   Assert.Equal("1", GetValuefromID("count(*)", "Master_City_info", ""))
               End Sub)
    End Sub

    ''' <summary>
    ''' The same add, edit and duplicate sequence for bank accounts, where uniqueness goes by
    ''' account number.
    ''' </summary>
    <Fact>
    Public Sub BankIsAddedEditedAndRefusedUnderTheSameAccountNo()
        Ui.Run(Sub()
                   Dim lst = Ui.Forms.frmBankList
                   lst.Show()
                   Ui.Pump()
                   Ui.WhenShown("frmBankDetails", Sub(f)
                                                      Dim b = CType(f, frmBankDetails)
                                                      b.cmbBnkName.Text = "State Bank"
                                                      b.cmbBranchName.Text = "Fort"
                                                      b.cmbAccNo.Text = "1001"
                                                      b.txtAcHolder.Text = "Sample Company"
                                                      b.txtOpenBal.Text = "5000"
                                                      b.picSave.PerformClick()
                                                  End Sub)
                   lst.AddToolStripMenuItem.PerformClick()
                   Assert.Equal(1, lst.dgvRcpt.Rows.Count)
                   Dim strId = lst.dgvRcpt.Item(0, 0).Value.ToString

                   Dim strLoaded As String = ""
                   Using msgs As New Messages
                       Ui.WhenShown("frmBankDetails", Sub(f)
                                                          Dim b = CType(f, frmBankDetails)
                                                          ' The loaded bank name, account number and opening
                                                          ' balance show that Edit reopens the saved row; only
                                                          ' the branch is changed.
                                                          strLoaded = b.cmbBnkName.Text & "|" & b.cmbAccNo.Text & "|" & b.txtOpenBal.Text
                                                          b.cmbBranchName.Text = "Park"
                                                          b.picSave.PerformClick()
                                                      End Sub)
                       lst.EditToolStripMenuItem.PerformClick()
                       Assert.Empty(msgs.Seen)
                   End Using
                   Assert.Equal("State Bank|1001|5000", strLoaded)
                   Assert.Equal("Park", GetValuefromID("Branch_Name", "BankDetails_tb", "Bank_ID=" & strId))
                   ' Grid column 2 shows the new branch without reopening the list, so the list
                   ' refreshes after the edit.
                   Assert.Equal("Park", lst.dgvRcpt.Item(2, 0).Value)

                   Using msgs As New Messages
                       Ui.WhenShown("frmBankDetails", Sub(f)
                                                          Dim b = CType(f, frmBankDetails)
                                                          ' Bank, branch and balance all differ from the saved
                                                          ' row and only the account number matches, so the
                                                          ' refusal is by account number alone.
                                                          b.cmbBnkName.Text = "City Bank"
                                                          b.cmbBranchName.Text = "Park"
                                                          b.cmbAccNo.Text = "1001"
                                                          b.txtOpenBal.Text = "100"
                                                          b.picSave.PerformClick()
                                                          b.Close()
                                                      End Sub)
                       lst.AddToolStripMenuItem.PerformClick()
                       Assert.Equal({"Sorry this A/C No. already Exists !"}, msgs.Seen)
                   End Using
                   Assert.Equal("1", GetValuefromID("count(*)", "BankDetails_tb", ""))
               End Sub)
    End Sub

    ''' <summary>
    ''' Spoils the database after the forms are open, so both a save and an edit load fail. Each
    ''' failure is reported in a message box, and the form keeps what was typed.
    ''' </summary>
    <Fact>
    Public Sub AnUnreadableDatabaseIsReportedAndTheEntriesStay()
        Ui.Run(Sub()
                   ' A party is stored before the database is spoiled; the party form is later
                   ' opened with id 1.
                   insertData("Party_Name", "Party_Details_tb", "?", "Acme Traders")
                   Dim b = Ui.Forms.frmBankDetails
                   b.Show()
                   Ui.Pump()
                   b.cmbBnkName.Text = "State Bank"
                   b.cmbBranchName.Text = "Fort"
                   b.cmbAccNo.Text = "1001"
                   b.txtOpenBal.Text = "5000"
                   SpoilDatabase()
                   ' The OK answer is set up before the click because the box appears during the
                   ' save; the returned check is read after the save.
                   Dim shown = Answer("MessageBoxForm", DialogResult.OK)
                   b.picSave.PerformClick()
                   Ui.Pump()
                   Assert.True(shown())
                   ' The failed save leaves the bank form open with the typed account number
                   ' intact.
                   Assert.True(b.Visible)
                   Assert.Equal("1001", b.cmbAccNo.Text)

                   ' A party opened for editing: the failed load is told.
                   shown = Answer("MessageBoxForm", DialogResult.OK)
                   Dim c = Ui.Forms.frmCreateCust
                   ' Setting strPartyId before Show makes the form load that party for editing,
                   ' which reads the spoiled database.
                   c.strPartyId = "1"
                   c.Show()
                   Ui.Pump()
                   Assert.True(shown())
               End Sub)
    End Sub

    ''' <summary>
    ''' Seeds two parties and a deposit for the first one. It then searches the list by mobile
    ''' digits and by name, and tries to delete each party.
    ''' </summary>
    <Fact>
    Public Sub PartyListFindsDeletesAndRefusesAPartyInUse()
        Ui.Run(Sub()
                   insertData("Party_Name,Party_Mob1", "Party_Details_tb", "'Acme Traders','9800000001'")
                   insertData("Party_Name,Party_Mob1", "Party_Details_tb", "'Bharat Steel','9800000002'")
                   ' The deposit's Party_ID is looked up by name, so the deposit belongs to the
                   ' first party whatever id it received.
                   insertData("Party_ID,Deposite_Amt", "Deposite_Entry_tb", GetValuefromID("Party_ID", "Party_Details_tb", "Party_Name='Acme Traders'") & ",500")
                   Dim lst = Ui.Forms.frmCustList
                   lst.Show()
                   Ui.Pump()
                   Assert.Equal(2, lst.dgvRcpt.Rows.Count)
                   ' This fragment matches only the second mobile number, so search covers the
                   ' mobile column; grid column 1 holds the name.
                   lst.txtSearch.Text = "0002"
                   lst.search()
                   Assert.Equal(1, lst.dgvRcpt.Rows.Count)
                   Assert.Equal("Bharat Steel", lst.dgvRcpt.Item(1, 0).Value)

                   ' Lower-case text finds the mixed-case name, so search ignores case. Delete
                   ' then acts on the single row left in the grid.
                   lst.txtSearch.Text = "acme"
                   lst.search()
                   Using msgs As New Messages
                       lst.DeleteToolStripMenuItem.PerformClick()
                       ' The deposit blocks the delete, and the refusal comes without any
                       ' confirmation question first.
                       Assert.Equal({"Can't Delete this Party" & vbNewLine & "Deposits or Issued Cheques use it."}, msgs.Seen)
                   End Using
                   lst.txtSearch.Text = "bharat"
                   lst.search()
                   Using msgs As New Messages
                       lst.DeleteToolStripMenuItem.PerformClick()
                       ' The unused party gets only the confirmation question. The grid and table
                       ' dropping to one row show the delete went ahead.
                       Assert.Equal({"Are you sure you want to Delete this Party?"}, msgs.Seen)
                   End Using
                   Assert.Equal(1, lst.dgvRcpt.Rows.Count)
                   Assert.Equal("Acme Traders", GetValuefromID("Party_Name", "Party_Details_tb", ""))

                   ' A party saved without a city (as the deposit form makes one) still loads whole.
                   Dim strMob As String = ""
                   ' The grid now holds only the first party, which was inserted with no city, and
                   ' Edit must still fill its mobile number.
                   Ui.WhenShown("frmCreateCust", Sub(f)
                                                     strMob = CType(f, frmCreateCust).txtMobNo1.Text
                                                     f.Close()
                                                 End Sub)
                   lst.EditToolStripMenuItem.PerformClick()
                   Assert.Equal("9800000001", strMob)
               End Sub)
    End Sub

    ''' <summary>
    ''' The bank version of the list test: an issued cheque ties the first account to a use, so that
    ''' account can't be deleted while the second can.
    ''' </summary>
    <Fact>
    Public Sub BankListFindsDeletesAndRefusesABankInUse()
        Ui.Run(Sub()
                   insertData("Bank_Name,Branch_Name,Account_No", "BankDetails_tb", "'State Bank','Fort','1001'")
                   insertData("Bank_Name,Branch_Name,Account_No", "BankDetails_tb", "'City Bank','Park','2002'")
                   insertData("Bank_ID,ChequeNo", "IssueCheque_Entry_tb", GetValuefromID("Bank_ID", "BankDetails_tb", "Account_No='1001'") & ",11")
                   Dim lst = Ui.Forms.frmBankList
                   lst.Show()
                   Ui.Pump()
                   Assert.Equal(2, lst.dgvRcpt.Rows.Count)
                   ' Lower-case branch text finds one row, and grid column 3 holds the account
                   ' number.
                   lst.txtSearch.Text = "park"
                   lst.search()
                   Assert.Equal(1, lst.dgvRcpt.Rows.Count)
                   Assert.Equal("2002", lst.dgvRcpt.Item(3, 0).Value)

                   lst.txtSearch.Text = "1001"
                   lst.search()
                   Using msgs As New Messages
                       lst.DeleteToolStripMenuItem.PerformClick()
                       ' The refusal wording matches the party one, naming deposits and issued
                       ' cheques.
                       Assert.Equal({"Can't Delete this Bank" & vbNewLine & "Deposits or Issued Cheques use it."}, msgs.Seen)
                   End Using
                   lst.txtSearch.Text = "2002"
                   lst.search()
                   Using msgs As New Messages
                       lst.DeleteToolStripMenuItem.PerformClick()
                       Assert.Equal({"Are you sure you want to Delete this Bank?"}, msgs.Seen)
                   End Using
                   Assert.Equal(1, lst.dgvRcpt.Rows.Count)
                   ' With one row left, the empty condition returns that row's account, showing
                   ' the unused bank was removed.
                   Assert.Equal("1001", GetValuefromID("Account_No", "BankDetails_tb", ""))
               End Sub)
    End Sub

End Class
