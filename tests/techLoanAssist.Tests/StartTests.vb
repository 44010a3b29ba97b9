Imports techLoanAssist

''' <summary>Sign-in, company choice and the main window, on a fresh database.</summary>
Public Class StartTests
    Implements IDisposable

    ''' <summary>Double-clicks a company in frmWelcome; the main window asks for the working year when it loads.</summary>
    Private Shared Sub OpenCompany(row As Integer)
        ' The year dialog is expected only while the main window has no handle. Once the window
        ' has loaded, a later open in the same test reuses it and shows no dialog. An answer
        ' registered then would keep its timer polling for a form that never appears.
        If Not Ui.Forms.frmNewMain.IsHandleCreated Then Ui.WhenShown("frmSelectDate", Sub(f) CType(f, frmSelectDate).btnOk.PerformClick())
        Dim grid = Ui.Forms.frmWelcome.dgvComp
        ' Raise finds the protected method by the exact type of the argument, so the event args
        ' must be a DataGridViewCellMouseEventArgs. Column 1 and the given row locate the company
        ' cell. The MouseEventArgs carries a click count of 2, as a real double-click does.
        Raise(grid, "OnCellMouseDoubleClick", New DataGridViewCellMouseEventArgs(1, row, 5, 5, New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)))
        ' The main window shows on the same thread, so its Load and first paint happen only when
        ' messages are pumped here.
        Ui.Pump()
    End Sub

    ''' <summary>
    ''' Polls until the menu animation timer stops, for at most five seconds, so that height checks
    ''' read the final sizes. On timeout it returns quietly, and the height assertions that follow
    ''' fail instead.
    ''' </summary>
    Private Shared Sub WaitMenu()
        Dim until = Now.AddSeconds(5)
        While Ui.Forms.frmNewMain.TimerMenu.Enabled AndAlso Now < until
            Application.DoEvents()
            ' The short sleep keeps the loop from spinning at full speed between rounds of message
            ' processing.
            Threading.Thread.Sleep(5)
        End While
    End Sub

    ' The sign-in globals and the remembered pair are process-wide: put the defaults back.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit disposes the test class after each test. A test that signs in as the clerk or
        ' opens another company would otherwise change the globals the next test starts from.
        strLoginID = "1" : strLoginNm = "admin" : strLogType = "Admin" : strLogStatus = ""
        strCmpId = "1" : strInvYear = "2014/15"
        ' Clearing the remembered values keeps the sign-in form of a later test from opening with
        ' a name and password already filled in.
        techLoanAssist.My.MySettings.Default.strLoanChkRem = ""
        techLoanAssist.My.MySettings.Default.strLoanLogNm = ""
        techLoanAssist.My.MySettings.Default.strLoanPass = ""
    End Sub

    <Fact>
    Public Sub SignInRejectsEmptyAndWrongPairsAndOpensTheCompanyList()
        Ui.Run(Sub()
                   ' The rows are inserted before frmLogin is first touched, so its Load lists
                   ' them. With the shipped admin as row 1, the clerk becomes UserID 2.
                   insertData("User_Name,User_Password,User_Type,User_Status", "User_List_tb", "'clerk','clerk1','Employee','Active'")
                   insertData("User_Name,User_Password,User_Type,User_Status", "User_List_tb", "'gone','gone12','Employee','InActive'")
                   Dim login = Ui.Forms.frmLogin
                   ' A name with an empty password is refused with the empty-field message, not
                   ' the wrong-pair one.
                   SignIn("admin", "")
                   Assert.True(login.lblError.Visible)
                   Assert.Equal("Please Enter User Name and Password", login.lblError.Text)
                   SignIn("admin", "wrong")
                   Assert.Equal("Invalid User Name or Password", login.lblError.Text)
                   ' Only active users sign in, and only active users are offered.
                   SignIn("gone", "gone12")
                   Assert.Equal("Invalid User Name or Password", login.lblError.Text)
                   ' The inactive user is missing from the list, and the two active names keep
                   ' this order.
                   Assert.Equal({"admin", "clerk"}, login.cmbUserNM.Items.Cast(Of Object).Select(Function(o) o.ToString()).ToArray())
                   Assert.True(login.Visible)

                   SignIn("clerk", "clerk1")
                   Assert.False(login.lblError.Visible)
                   ' After a good sign-in, the four globals are copied from the clerk's row.
                   Assert.Equal("2", strLoginID)
                   Assert.Equal("clerk", strLoginNm)
                   Assert.Equal("Employee", strLogType)
                   Assert.Equal("Active", strLogStatus)
                   ' A good sign-in hides the login form and shows the company list in its place.
                   Assert.False(login.Visible)
                   Assert.True(Ui.Forms.frmWelcome.Visible)
                   ' An employee may not add a company.
                   Assert.False(Ui.Forms.frmWelcome.btnAdd.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub RememberMeRestoresTheUserName()
        Ui.Run(Sub()
                   ' The box must be checked before the click, because sign-in decides then
                   ' whether to store the pair in the settings.
                   Ui.Forms.frmLogin.chkRem.Checked = True
                   SignIn("admin", "admin")
                   Assert.Equal("True", techLoanAssist.My.MySettings.Default.strLoanChkRem)
                   ' Disposing the default instance makes the next Forms.frmLogin access build a
                   ' new form. Its Load then runs again and reads the stored settings, as after a
                   ' restart.
                   Ui.Forms.frmLogin.Dispose()
                   Ui.Forms.frmLogin.Show()
                   Ui.Pump()
                   Assert.Equal("admin", Ui.Forms.frmLogin.cmbUserNM.Text)
                   ' The password is restored along with the name.
                   Assert.Equal("admin", Ui.Forms.frmLogin.txtPW.Text)
                   Assert.True(Ui.Forms.frmLogin.chkRem.Checked)

                   ' Unchecked, the next sign-in forgets the pair.
                   Ui.Forms.frmLogin.chkRem.Checked = False
                   ' The fields still hold the remembered pair, so this sign-in succeeds. Because
                   ' the box is now unchecked, it clears the stored values.
                   Ui.Forms.frmLogin.btnLogin.PerformClick()
                   Ui.Forms.frmLogin.Dispose()
                   Ui.Forms.frmLogin.Show()
                   Ui.Pump()
                   Assert.Equal("", Ui.Forms.frmLogin.cmbUserNM.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub OpeningACompanyShowsItAndItsNameCanBeEdited()
        Ui.Run(Sub()
                   SignIn("admin", "admin")
                   ' Clearing the company ID first proves that the double-click on row 0 sets it.
                   ' Row 0 is the shipped company, whose ID is 1.
                   strCmpId = ""
                   OpenCompany(0)
                   Dim main = Ui.Forms.frmNewMain
                   Assert.Equal("1", strCmpId)
                   Assert.True(main.Visible)
                   Assert.False(Ui.Forms.frmWelcome.Visible)
                   Assert.Equal("Sample Company", main.lblCompNm.Text)
                   Assert.Equal("Hi, admin", main.lblLogNm.Text)
                   Assert.True(main.tlpMnuBnk.Visible)
                   ' An admin has no User_Control rows, yet sees the bank and report sections.
                   Assert.True(main.tlpMnuRpt.Visible)

                   ' The details form is modal, so the click below does not return until it
                   ' closes. The answer is queued first and runs from its timer inside the modal
                   ' loop.
                   Ui.WhenShown("frmCmpDetails", Sub(f)
                                                    Dim cmp = CType(f, frmCmpDetails)
                                                    Assert.Equal("Sample Company", cmp.txtCmpNm.Text)
                                                    cmp.txtCmpNm.Text = "Sample Traders"
                                                    cmp.txtCmpAdd.Text = "5 Mill Lane"
                                                    cmp.picSave.PerformClick()
                                                End Sub)
                   Raise(main.lblCompNm, "OnClick", EventArgs.Empty)
                   ' The label, the address global and the single company row all reflect the
                   ' edit. A count of 1 shows that saving an existing company updates it rather
                   ' than adding a row.
                   Assert.Equal("Sample Traders", main.lblCompNm.Text)
                   Assert.Equal("5 Mill Lane", strCmpAdd)
                   Assert.Equal("1", GetValuefromID("count(*)", "Company_Details_tb", ""))
               End Sub)
    End Sub

    <Fact>
    Public Sub AddingACompanyGivesItSettingsAndListsIt()
        Ui.Run(Sub()
                   ' No sign-in happens here, so the default admin globals from Dispose apply. The
                   ' admin is shown the Add button.
                   Dim welcome = Ui.Forms.frmWelcome
                   welcome.Show()
                   Ui.Pump()
                   Ui.WhenShown("frmCmpDetails", Sub(f)
                                                    Dim cmp = CType(f, frmCmpDetails)
                                                    ' A name is required.
                                                    Ui.WhenShown("frmMessgage", Sub(m) CType(m, frmMessgage).btnOk.PerformClick())
                                                    cmp.picSave.PerformClick()
                                                    ' The default frmMessgage instance keeps its label
                                                    ' text after it closes, so the message can be
                                                    ' checked here.
                                                    Assert.Equal("Please Enter Company Name", Ui.Forms.frmMessgage.lblMessage.Text)
                                                    cmp.txtCmpNm.Text = "Hill Stores"
                                                    cmp.txtCmpAdd.Text = "9 Hill Road"
                                                    ' Only the portrait layout is chosen. The landscape
                                                    ' layout is left alone, so it is read back later as
                                                    ' the setting's default.
                                                    cmp.cmbPortrait.SelectedItem = "crystlPort_Sky"
                                                    cmp.picSave.PerformClick()
                                                End Sub)
                   welcome.btnAdd.PerformClick()
                   ' The grid is refilled after the dialog closes: the shipped company in row 0
                   ' and the new one in row 1.
                   Assert.Equal(2, welcome.dgvComp.Rows.Count)
                   Assert.Equal("Hill Stores", welcome.dgvComp.Item(1, 1).Value)
                   ' The main window reads the new company joined with its settings row.
                   strCmpId = welcome.dgvComp.Item(0, 1).Value.ToString
                   ' The method is called directly, without showing the main window, to check
                   ' which globals it fills from the company and settings rows.
                   Ui.Forms.frmNewMain.GetcmpDtls()
                   Assert.Equal("Hill Stores", strCmpName)
                   Assert.Equal("9 Hill Road", strCmpAdd)
                   Assert.Equal("crystlPort_Sky", strCryPortNm)
                   ' The landscape name, the escape flag "False" and an empty print mode are the
                   ' values a new settings row starts with.
                   Assert.Equal("cryChqLandscap", strCryLandNm)
                   Assert.Equal("False", strAllwEsc)
                   Assert.Equal("", strPrintMode)
               End Sub)
    End Sub

    <Fact>
    Public Sub AnEmployeeSeesOnlyTheSectionsTheRightsAllow()
        Ui.Run(Sub()
                   ' The clerk is active but has no User_Control rows yet.
                   insertData("User_Name,User_Password,User_Type,User_Status", "User_List_tb", "'clerk','clerk1','Employee','Active'")
                   SignIn("clerk", "clerk1")
                   ' Without rights, every section is hidden and both flags are False.
                   OpenCompany(0)
                   Dim main = Ui.Forms.frmNewMain
                   Assert.False(main.tlpMnuBnk.Visible)
                   Assert.False(main.tlpMnuCust.Visible)
                   Assert.False(main.tlpMnuWIth.Visible)
                   Assert.False(main.tlpMnuRpt.Visible)
                   Assert.False(bCust)
                   Assert.False(bIssueRpt)

                   ' Settings write the user's name in User_Control.User_Name.
                   insertData("User_Name,Cmp_ID,Form_Name,Desc_Control", "User_Control", "'clerk',1,'Select All','Form'")
                   ' Reopening reruns the rights check on the already loaded main window.
                   ' OpenCompany queues no year dialog this time.
                   OpenCompany(0)
                   Assert.True(main.tlpMnuBnk.Visible)
                   Assert.True(main.tlpMnuCust.Visible)
                   Assert.True(bCust)
                   Assert.False(main.tlpMnuRpt.Visible)
                   Assert.False(bIssueRpt)

                   ' An admin gets everything.
                   strLogType = "Admin"
                   OpenCompany(0)
                   Assert.True(main.tlpMnuRpt.Visible)
                   Assert.True(bIssueRpt)
               End Sub)
    End Sub

    <Fact>
    Public Sub DashboardCountsTodaysRows()
        Ui.Run(Sub()
                   ' The dates are written as M/d/yyyy literals into the insert SQL, so "today"
                   ' and "yesterday" here match what the dashboard compares against.
                   Dim today = "'" & Format(Date.Today, "M/d/yyyy") & "'"
                   Dim yesterday = "'" & Format(Date.Today.AddDays(-1), "M/d/yyyy") & "'"
                   Dim cols = "Status,Payment_type,ChequeDate,StatusDate"
                   insertData(cols, "Deposite_Entry_tb", "'In Process','Cheque'," & yesterday & ",Null")
                   insertData(cols, "Deposite_Entry_tb", "'In Process','Cheque'," & today & ",Null")
                   insertData(cols, "Deposite_Entry_tb", "'In Process','Cash'," & today & ",Null")
                   ' The two Clear rows differ only in StatusDate, so the daily-clear count of 1
                   ' comes from the one cleared today.
                   insertData(cols, "Deposite_Entry_tb", "'Clear','Cheque'," & yesterday & "," & today)
                   insertData(cols, "Deposite_Entry_tb", "'Clear','Cheque'," & yesterday & "," & yesterday)
                   insertData(cols, "Deposite_Entry_tb", "'Bounce','Cheque'," & yesterday & "," & today)
                   ' Of the two cheques issued today, only the 'Issued' one is counted; the
                   ' cancelled one is left out.
                   insertData("Status,Cheque_Date", "IssueCheque_Entry_tb", "'Issued'," & today)
                   insertData("Status,Cheque_Date", "IssueCheque_Entry_tb", "'Cancelled'," & today)
                   Ui.WhenShown("frmSelectDate", Sub(f) CType(f, frmSelectDate).btnOk.PerformClick())
                   Dim main = Ui.Forms.frmNewMain
                   main.Show()
                   Ui.Pump()
                   ' The three In Process rows give a total of 2.
                   Assert.Equal("2", main.lblShowTotalProcess.Text)
                   Assert.Equal("1", main.lblShowDlyClear.Text)
                   Assert.Equal("1", main.lblShowBounce.Text)
                   Assert.Equal("1", main.lblShowIssuedChq.Text)
                   ' The date label uses dd/MM/yyyy, unlike the stored format.
                   Assert.Equal(Format(Date.Today, "dd/MM/yyyy"), main.lblDate.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub AMenuSectionOpensAndCloses()
        Ui.Run(Sub()
                   Ui.WhenShown("frmSelectDate", Sub(f) CType(f, frmSelectDate).btnOk.PerformClick())
                   Dim main = Ui.Forms.frmNewMain
                   main.Show()
                   Ui.Pump()
                   ' Load opens the Party section.
                   WaitMenu()
                   ' A section measures 108 when open and 38 when closed. Load opens Party and
                   ' leaves Bank closed.
                   Assert.Equal(108, main.tlpMnuCust.Height)
                   Assert.Equal(38, main.tlpMnuBnk.Height)
                   ' Opening Bank closes Party, so at most one section is open at a time.
                   Raise(main.lblBnk, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                   WaitMenu()
                   Assert.Equal(108, main.tlpMnuBnk.Height)
                   Assert.Equal(38, main.tlpMnuCust.Height)
                   ' Clicking the icon of the section that is already open closes it.
                   Raise(main.picBnk, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                   WaitMenu()
                   Assert.Equal(38, main.tlpMnuBnk.Height)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheWorkingYearChoiceIsSavedForTheUser()
        Ui.Run(Sub()
                   Ui.WhenShown("frmSelectDate", Sub(f)
                                                    Dim dlg = CType(f, frmSelectDate)
                                                    ' The dialog preselects strInvYear, which is
                                                    ' "2014/15" by default.
                                                    Assert.Equal("2014/15", dlg.cmbWrkYr.Text)
                                                    dlg.cmbWrkYr.SelectedItem = "2016/17"
                                                    dlg.btnOk.PerformClick()
                                                End Sub)
                   Dim main = Ui.Forms.frmNewMain
                   main.Show()
                   Ui.Pump()
                   Assert.Equal("2016/17", GetValuefromID("wrk_dts", "Working_dates", "User_Id=1"))
                   Assert.Equal("2016/17", strInvYear)
                   ' The stored "2016/17" is shown as "Working On : 2016 to 2017".
                   Assert.Equal("Working On : 2016 to 2017", main.lblWorkYr.Text)

                   ' F2 changes it; the user keeps one row.
                   Ui.WhenShown("frmSelectDate", Sub(f)
                                                    CType(f, frmSelectDate).cmbWrkYr.SelectedItem = "2019/20"
                                                    CType(f, frmSelectDate).btnOk.PerformClick()
                                                End Sub)
                   ' Choosing a year again updates the user's row in place. The count of 1 shows
                   ' no second row was added.
                   main.ChangeWrkSetMnu.PerformClick()
                   Assert.Equal("2019/20", GetValuefromID("wrk_dts", "Working_dates", "User_Id=1"))
                   Assert.Equal("1", GetValuefromID("count(*)", "Working_dates", ""))
                   Assert.Equal("2019/20", strInvYear)

                   ' Read back for the user after a restart (strInvYear at its default); a past year is asked again.
                   main.Dispose()
                   strInvYear = "2014/15"
                   Dim strShownYear As String = ""
                   Dim strPreselected As String = ""
                   Ui.WhenShown("frmSelectDate", Sub(f)
                                                    ' The label is read while the dialog is still up.
                                                    ' This shows the window took the stored year before
                                                    ' asking.
                                                    strShownYear = Ui.Forms.frmNewMain.lblWorkYr.Text
                                                    strPreselected = CType(f, frmSelectDate).cmbWrkYr.Text
                                                    CType(f, frmSelectDate).btnOk.PerformClick()
                                                End Sub)
                   Ui.Forms.frmNewMain.Show()
                   Ui.Pump()
                   Assert.Equal("Working On : 2019 to 2020", strShownYear)
                   ' The dialog preselects the stored year, not the default global.
                   Assert.Equal("2019/20", strPreselected)
                   Assert.Equal("2019/20", strInvYear)

                   ' A year later than the list's is shown as well.
                   Ui.Forms.frmNewMain.Dispose()
                   deleData("Working_dates", "User_Id=1")
                   ' The stored year is later than any in the combo's list. It is written with ?
                   ' placeholders and separate values.
                   insertData("wrk_dts,wrk_Status,User_Id", "Working_dates", "?,?,?", "2021/22", "Enabled", 1)
                   Ui.WhenShown("frmSelectDate", Sub(f)
                                                    strShownYear = Ui.Forms.frmNewMain.lblWorkYr.Text
                                                    CType(f, frmSelectDate).cmbWrkYr.SelectedItem = "2019/20"
                                                    CType(f, frmSelectDate).btnOk.PerformClick()
                                                End Sub)
                   Ui.Forms.frmNewMain.Show()
                   Ui.Pump()
                   ' The label shows the stored year even though the list cannot select it.
                   Assert.Equal("Working On : 2021 to 2022", strShownYear)
               End Sub)
    End Sub

    <Fact>
    Public Sub LogOffReturnsToSignIn()
        Ui.Run(Sub()
                   SignIn("admin", "admin")
                   OpenCompany(0)
                   Dim main = Ui.Forms.frmNewMain
                   ' frmLogOff confirms through a click on its label, which is raised with
                   ' reflection.
                   Ui.WhenShown("frmLogOff", Sub(f) Raise(CType(f, frmLogOff).lblLogOff, "OnClick", EventArgs.Empty))
                   main.logSetMnu.PerformClick()
                   Ui.Pump()
                   Assert.False(main.Visible)
                   Assert.True(Ui.Forms.frmLogin.Visible)
                   ' Logging off clears the password but leaves the login form for reuse.
                   Assert.Equal("", Ui.Forms.frmLogin.txtPW.Text)
                   ' Signing in again shows the company list, then the same main window.
                   SignIn("admin", "admin")
                   Assert.True(Ui.Forms.frmWelcome.Visible)
                   ' The main window still has a handle after log-off, so no year dialog is
                   ' awaited. The same instance becomes visible again.
                   OpenCompany(0)
                   Assert.True(main.Visible)
               End Sub)
    End Sub

End Class
