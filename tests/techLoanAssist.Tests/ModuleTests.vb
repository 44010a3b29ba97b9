Imports techLoanAssist

''' <summary>The shared data helpers of the modules, on a fresh database made from the shipped schema.</summary>
Public Class ModuleTests

    <Fact>
    Public Sub SeededDatabaseIsCreatedOnFirstOpen()
        Ui.Run(Sub()
                   Assert.Equal("admin", GetValuefromID("User_Name", "User_List_tb", "UserID=1"))
                   ' An empty condition is accepted and still yields the seeded company name.
                   Assert.Equal("Sample Company", GetValuefromID("Company_Name", "Company_Details_tb", ""))
                   Assert.True(IO.File.Exists(Ui.DbFile))
               End Sub)
    End Sub

    <Fact>
    Public Sub InsertFindAndDeleteRows()
        Ui.Run(Sub()
                   insertData("Bank_Name,Branch_Name,Account_No", "BankDetails_tb", "'State Bank','Fort','1001'")
                   ' The two banks have different account numbers, so each lookup below has one
                   ' match and one miss.
                   insertData("Bank_Name,Branch_Name,Account_No", "BankDetails_tb", "'City Bank','Park','2002'")
                   ' isNoPresent takes a whole condition, while isValuePresent takes the column
                   ' and the value separately.
                   Assert.True(isNoPresent("Bank_ID", "BankDetails_tb", "Account_No='1001'"))
                   Assert.False(isNoPresent("Bank_ID", "BankDetails_tb", "Account_No='9999'"))
                   Assert.True(isValuePresent("Bank_ID", "BankDetails_tb", "Account_No", "2002"))
                   Assert.False(isValuePresent("Bank_ID", "BankDetails_tb", "Account_No", "3003"))
                   Assert.True(isNothingPresent("Bank_ID", "BankDetails_tb", "Account_No", "1001"))
                   Assert.Equal("City Bank", GetValuefromID("Bank_Name", "BankDetails_tb", "Account_No='2002'"))
                   ' A lookup that finds no row returns an empty string, not Nothing.
                   Assert.Equal("", GetValuefromID("Bank_Name", "BankDetails_tb", "Account_No='3003'"))
                   Assert.True(deleData("BankDetails_tb", "Account_No='1001'"))
                   ' The same condition now matches no row, so deleData reports False; its result
                   ' follows whether a row was removed.
                   Assert.False(deleData("BankDetails_tb", "Account_No='1001'"))
                   Assert.False(isNothingPresent("Bank_ID", "BankDetails_tb", "Account_No", "2002"))
               End Sub)
    End Sub

    <Fact>
    Public Sub SerialLookupReadsTheLocalFile()
        Ui.Run(Sub()
                   ' No key is stored yet, so the serial lookup comes back empty; the next line
                   ' shows it reads tables other than SerialKey_tb too.
                   Assert.Equal("", GetValuefromSerialID("CompId", "SerialKey_tb", "CompId=1"))
                   Assert.Equal("Sample Company", GetValuefromSerialID("Company_Name", "Company_Details_tb", "CompId=1"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ComboFillsDistinctValuesAndBankTriples()
        Ui.Run(Sub()
                   insertData("Bank_Name,Branch_Name,Account_No", "BankDetails_tb", "'State Bank','Fort','1001'")
                   ' Both rows share the bank name but not the branch, so the distinct fill gives
                   ' one item while the three-column fill gives two.
                   insertData("Bank_Name,Branch_Name,Account_No", "BankDetails_tb", "'State Bank','Park','2002'")
                   Dim frm As New Form
                   Dim cmb As New ComboBox With {.Name = "cmbBank"}
                   Dim cmbCust As New ComboBox With {.Name = "cmbCust"}
                   frm.Controls.AddRange({cmb, cmbCust})
                   frm.Show()
                   ' With no condition the one distinct name is loaded and nothing is selected, as
                   ' the SelectedIndex of -1 shows.
                   comboFill(cmb, "Bank_Name", "BankDetails_tb", "")
                   Assert.Equal(1, cmb.Items.Count)
                   Assert.Equal(-1, cmb.SelectedIndex)
                   ' This box is named cmbCust, and its expected list starts with "All" ahead of
                   ' the filtered name.
                   comboFill(cmbCust, "Bank_Name", "BankDetails_tb", "Branch_Name='Park'")
                   Assert.Equal({"All", "State Bank"}, cmbCust.Items.Cast(Of Object).Select(Function(o) o.ToString()).ToArray())
                   Dim cmb3 As New ComboBox
                   combo(cmb3, "Bank_Name", "Branch_Name", "Account_No")
                   ' The three columns are joined with " | ", and index 1 holds the Park row.
                   Assert.Equal("State Bank | Park | 2002", cmb3.Items(1).ToString())
               End Sub)
    End Sub

    <Fact>
    Public Sub JetDateLiteralsAndTopN()
        Ui.Run(Sub()
                   ' Dates go in as the machine's short date text; the conditions below read them
                   ' back through Jet date literals.
                   insertData("Party_Name,CreationDate", "Party_Details_tb", "'Old Party','" & New Date(2024, 3, 5).ToShortDateString & "'")
                   insertData("Party_Name,CreationDate", "Party_Details_tb", "'New Party','" & Date.Today.ToShortDateString & "'")
                   ' The two Jet forms of a date literal, month first.
                   Assert.True(isNoPresent("Party_ID", "Party_Details_tb", "Party_Name='Old Party' and CreationDate<=#" & Format(New Date(2024, 3, 5), "MM/dd/yyyy") & "#"))
                   ' New Party is dated today, so this bound leaves it out; with the format used
                   ' above, 5 March 2024 gives this same 03/05/2024.
                   Assert.False(isNoPresent("Party_ID", "Party_Details_tb", "Party_Name='New Party' and CreationDate<=#03/05/2024#"))
                   ' The dashed form gives, for 5 March 2024, the text 03-05-2024.
                   Assert.True(isNoPresent("Party_ID", "Party_Details_tb", "Party_Name='New Party' and CreationDate=#" & Format(Date.Today, "MM-dd-yyyy") & "#"))
                   ' Putting "top 1" in the column and an order by after the condition makes the
                   ' lookup return the newest row by Party_ID here and the oldest on the next
                   ' line.
                   Assert.Equal("New Party", GetValuefromID("top 1 Party_Name", "Party_Details_tb", "Party_ID>0 order by Party_ID desc"))
                   Assert.Equal("Old Party", GetValuefromID("top 1 Party_Name", "Party_Details_tb", "Party_ID>0 order by Party_ID"))
               End Sub)
    End Sub

    <Fact>
    Public Sub MessageDialogReportsTheButtonClicked()
        Ui.Run(Sub()
                   Dim msg = Ui.Forms.frmMessgage
                   msg.strMsgType = "Warning"
                   msg.strMsgButton = "Diff"
                   msg.btnOk.Text = "Ok"
                   msg.btnClose.Text = "Cancel"
                   msg.btnOk.Visible = True
                   msg.btnClose.Visible = True
                   msg.lblMessage.Text = "Are You Sure?"
                   ' The registered handler presses Ok as soon as the dialog is shown, so
                   ' ShowDialog returns with no user present.
                   Ui.WhenShown("frmMessgage", Sub(f) CType(f, frmMessgage).btnOk.PerformClick())
                   msg.ShowDialog()
                   ' strClickbtn is expected to carry the caption set on the pressed button: Ok
                   ' here, Cancel after the second showing of the same instance.
                   Assert.Equal("Ok", msg.strClickbtn)
                   Ui.WhenShown("frmMessgage", Sub(f) CType(f, frmMessgage).btnClose.PerformClick())
                   msg.ShowDialog()
                   Assert.Equal("Cancel", msg.strClickbtn)
               End Sub)
    End Sub

End Class
