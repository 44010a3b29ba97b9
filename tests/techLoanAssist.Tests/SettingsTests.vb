Imports System.IO
Imports System.Reflection
Imports techLoanAssist

''' <summary>Settings, backups, auto log-off and change password, on a fresh database.</summary>
Public Class SettingsTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own temporary backup folder, made unique with a GUID and deleted
    ''' again in Dispose.
    ''' </summary>
    Private ReadOnly strDir As String = Path.Combine(Path.GetTempPath(), "tlaBackup" & Guid.NewGuid().ToString("N"))

    ''' <summary>Ui.Run, then frees the Settings and main windows so their timers do not run on in later tests.</summary>
    Private Shared Sub Run(body As Action)
        Ui.Run(Sub()
                   Try
                       body()
                   Finally
                       ' Because the disposal sits in Finally, a failed assertion in body still
                       ' releases both forms.
                       Ui.Forms.frmSettings.Dispose()
                       Ui.Forms.frmNewMain.Dispose()
                   End Try
               End Sub)
    End Sub

    ''' <summary>The main window asks for the working year when it loads.</summary>
    Private Shared Sub AnswerWorkingYear()
        ' Checking IsHandleCreated means a main window that has already loaded gets no pending
        ' answer for a prompt it will not show again.
        If Not Ui.Forms.frmNewMain.IsHandleCreated Then Ui.WhenShown("frmSelectDate", Sub(f) CType(f, frmSelectDate).btnOk.PerformClick())
    End Sub

    Private Shared Function ShowMain() As frmNewMain
        ' The working-year prompt is answered before Show, so the main window's load can finish.
        AnswerWorkingYear()
        Ui.Forms.frmNewMain.Show()
        Ui.Pump()
        Return Ui.Forms.frmNewMain
    End Function

    Private Shared Sub AnswerOk()
        ' Tests call this before the click that raises the message, so the Ok answer is already
        ' waiting.
        Ui.WhenShown("frmMessgage", Sub(m) CType(m, frmMessgage).btnOk.PerformClick())
    End Sub

    Private Shared Function Count(table As String) As String
        ' The empty condition counts every row of the table.
        Return GetValuefromID("count(*)", table, "")
    End Function

    Private ReadOnly Property BackupFile As String
        Get
            ' The expected name is the month as three letters, a comma, then day and two-digit
            ' year run together (ddyy), and then the fixed file name, all inside an AutoBackUP
            ' subfolder.
            Return Path.Combine(strDir, "AutoBackUP", Format(Date.Today, "MMM") & "," & Format(Date.Today, "dd") & Format(Date.Today, "yy") & ",MasterAutoBackUP.mdb")
        End Get
    End Property

    ' The sign-in and company globals are process-wide: put the defaults back.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' These are shared globals, so restoring them after each test keeps one test's sign-in,
        ' company and general settings out of the next.
        strLoginID = "1" : strLoginNm = "admin" : strLogType = "Admin" : strLogStatus = ""
        strCmpId = "1" : strInvYear = "2014/15"
        strAllwEsc = "" : strSave = "" : strChkSettSign = "" : strSignOnCheque = "" : strChkUpper = "" : strPrintMode = "" : strChkBalAmt = ""
        techLoanAssist.My.MySettings.Default.strLoanChkRem = ""
        ' The recursive delete removes the AutoBackUP folder and any backup files in one call.
        If Directory.Exists(strDir) Then Directory.Delete(strDir, True)
    End Sub

    <Fact>
    Public Sub TheGeneralTabSavesAndReachesTheMainWindow()
        Run(Sub()
                Dim main = ShowMain()
                ' As before any company is read: an empty setting must not stop Settings from opening.
                strChkBalAmt = ""
                Dim strBefore As String = ""
                Ui.WhenShown("frmSettings", Sub(f)
                                                Dim s = CType(f, frmSettings)
                                                ' Records the state before any change: four tabs,
                                                ' escape unchecked, and the signature text box
                                                ' disabled.
                                                strBefore = s.tbSetting.TabPages.Count & "|" & s.chkEsc.Checked & "|" & s.txtTextSign.Enabled
                                                s.tbSetting.SelectedTab = s.tbGen
                                                s.chkSettSign.Checked = True
                                                ' Ticking chkSettSign enables txtTextSign, which
                                                ' gives the last True in "4|False|False|True".
                                                strBefore &= "|" & s.txtTextSign.Enabled
                                                s.txtTextSign.Text = "#"
                                                s.chkEsc.Checked = True
                                                s.chkUpper.Checked = True
                                                ' A checked default print mode is saved as
                                                ' "Portrait". chkSv is never touched, so strSave is
                                                ' saved as "False".
                                                s.chkDefPrintMode.Checked = True
                                                s.btnGenSave.PerformClick()
                                                ' Closing now asks first.
                                                AnswerOk()
                                                s.btnClos.PerformClick()
                                            End Sub)
                main.settingSetMnu.PerformClick()
                Assert.Equal("4|False|False|True", strBefore)
                ' The label of the last confirmation can still be read after the form closed.
                Assert.Equal("Are You Sure You Want to Exit?", Ui.Forms.frmMessgage.lblMessage.Text)
                Assert.False(Ui.Forms.frmSettings.Visible)
                Assert.Equal("True", strAllwEsc)
                Assert.Equal("True", strChkSettSign)
                Assert.Equal("#", strSignOnCheque)
                Assert.Equal("True", strChkUpper)
                Assert.Equal("Portrait", strPrintMode)
                Assert.Equal("False", strSave)

                Dim strLoaded As String = ""
                Ui.WhenShown("frmSettings", Sub(f)
                                                Dim s = CType(f, frmSettings)
                                                ' Records six values in order: escape, upper case,
                                                ' print mode, sign text, whether the sign box is
                                                ' enabled, and save. The close count is appended
                                                ' later.
                                                strLoaded = s.chkEsc.Checked & "|" & s.chkUpper.Checked & "|" & s.chkDefPrintMode.Checked & "|" & s.txtTextSign.Text & "|" & s.txtTextSign.Enabled & "|" & s.chkSv.Checked
                                                ' Cancel in the confirmation keeps the window, though the last answer was Ok.
                                                Dim iClosed As Integer = 0
                                                AddHandler s.FormClosed, Sub() iClosed += 1
                                                Ui.WhenShown("frmMessgage", Sub(m) CType(m, frmMessgage).btnClose.PerformClick())
                                                s.btnClos.PerformClick()
                                                strLoaded &= "|" & iClosed
                                                ' The second close, answered Ok, does close the
                                                ' form, which lets the menu click return.
                                                AnswerOk()
                                                s.btnClos.PerformClick()
                                            End Sub)
                main.settingSetMnu.PerformClick()
                ' The trailing 0 shows no FormClosed fired when Cancel was chosen.
                Assert.Equal("True|True|True|#|True|False|0", strLoaded)
            End Sub)
    End Sub

    <Fact>
    Public Sub RightsRowsLetAnEmployeeSeeOnlyWhatTheyAllow()
        Run(Sub()
                insertData("User_Name,User_Password,User_Type,User_Status", "User_List_tb", "'clerk','clerk1','Employee','Active'")
                Dim strRefused As String = ""
                Ui.WhenShown("frmSettings", Sub(f)
                                                Dim s = CType(f, frmSettings)
                                                s.tbSetting.SelectedTab = s.tbGen
                                                s.cmbUserNM.Text = "nobody"
                                                AnswerOk()
                                                s.picSave.PerformClick()
                                                ' The refusal also leaves the rights tab selected,
                                                ' and the tab name is recorded with the message.
                                                strRefused = Ui.Forms.frmMessgage.lblMessage.Text & "|" & s.tbSetting.SelectedTab.Name
                                                s.cmbUserNM.Text = "clerk"
                                                s.cmbChekFrm.Text = "Select All"
                                                s.tbSetting.SelectedTab = s.tbRights
                                                s.btnUserRightSave.PerformClick()
                                                ' Saving twice still leaves one User_Control row, so
                                                ' a repeat save for the same user does not add
                                                ' another.
                                                s.btnUserRightSave.PerformClick()
                                                s.btnClos.PerformClick()
                                            End Sub)
                Ui.Forms.frmSettings.ShowDialog()
                Assert.Equal("Please Select Valid User|tbRights", strRefused)
                Assert.Equal("1", Count("User_Control"))

                SignIn("clerk", "clerk1")
                AnswerWorkingYear()
                ' Double-clicks cell (1,0) of the company grid with a two-click left-button event
                ' to open the first company for the employee.
                Raise(Ui.Forms.frmWelcome.dgvComp, "OnCellMouseDoubleClick", New DataGridViewCellMouseEventArgs(1, 0, 5, 5, New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)))
                Ui.Pump()
                Assert.True(Ui.Forms.frmNewMain.tlpMnuBnk.Visible)
                Assert.True(Ui.Forms.frmNewMain.tlpMnuDep.Visible)
                ' Each menu group's visibility follows the rights saved above for this user.
                Assert.False(Ui.Forms.frmNewMain.tlpMnuRpt.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub AutoLogOffMinutesAndSwitchSaveAndLoadBack()
        Run(Sub()
                Dim main = ShowMain()
                ' A fresh database has no IdealTime_tb row, so the idle timer starts disabled.
                Assert.False(main.tim.Enabled)
                ' The main window's idle check follows the saved values at once.
                Dim bTimOn As Boolean = False
                Ui.WhenShown("frmSettings", Sub(f)
                                                Dim s = CType(f, frmSettings)
                                                ' Index 4 is stored as 5 minutes, as the IdleMinutes
                                                ' check shows.
                                                s.txtMinute.SelectedIndex = 4
                                                s.rdnYes.Checked = True
                                                s.picSave.PerformClick()
                                                ' Read right after the save and before closing, so
                                                ' the timer is shown to change on save rather than
                                                ' on close.
                                                bTimOn = main.tim.Enabled
                                                s.btnClos.PerformClick()
                                            End Sub)
                Ui.Forms.frmSettings.ShowDialog()
                Assert.True(bTimOn)
                Assert.Equal("5", GetValuefromID("IdleMinutes", "IdealTime_tb", "UserID=1"))
                Assert.Equal("Yes", GetValuefromID("AutoLogOff", "IdealTime_tb", "UserID=1"))

                Dim strLoaded As String = ""
                Ui.WhenShown("frmSettings", Sub(f)
                                                Dim s = CType(f, frmSettings)
                                                strLoaded = s.txtMinute.Text & "|" & s.rdnYes.Checked
                                                s.rdnNo.Checked = True
                                                s.tbSetting.SelectedTab = s.tbAut
                                                ' The auto log-off tab has its own save button; here
                                                ' it stores No, and the timer goes off.
                                                s.btnAutoLogOffSave.PerformClick()
                                                s.btnClos.PerformClick()
                                            End Sub)
                Ui.Forms.frmSettings.ShowDialog()
                Assert.Equal("5|True", strLoaded)
                Assert.False(main.tim.Enabled)
                Assert.Equal("No", GetValuefromID("AutoLogOff", "IdealTime_tb", "UserID=1"))
                ' One row after two saves shows the second save updated user 1's row.
                Assert.Equal("1", Count("IdealTime_tb"))
            End Sub)
    End Sub

    <Fact>
    Public Sub BackupNowCopiesTheDatabaseAndAnInvalidDayIsRefused()
        Run(Sub()
                Directory.CreateDirectory(strDir)
                Dim bSame As Boolean = False
                Dim strRefused As String = ""
                ' A weekday other than today, so the schedule saved below is not due today.
                Dim strOtherDay = If(Date.Today.DayOfWeek = DayOfWeek.Monday, "Tuesday", "Monday")
                Dim bFailTold As Boolean = False
                Dim strFailLog As String = ""
                Ui.WhenShown("frmSettings", Sub(f)
                                                Dim s = CType(f, frmSettings)
                                                ' lblPath holds the folder that both backup and save
                                                ' use.
                                                s.lblPath.Text = strDir
                                                ' A file where the AutoBackUP folder goes: the copy fails, is told, and today is not logged.
                                                File.WriteAllText(Path.Combine(strDir, "AutoBackUP"), "")
                                                Dim shown = Answer("MessageBoxForm", DialogResult.OK)
                                                s.btnBackupNow.PerformClick()
                                                bFailTold = shown()
                                                ' Counted before the successful backup, so this zero
                                                ' belongs to the failed attempt.
                                                strFailLog = Count("UserLog_BackUp_dtls")
                                                File.Delete(Path.Combine(strDir, "AutoBackUP"))
                                                ' The copy is made before its log row is written.
                                                Dim bytDb = File.ReadAllBytes(Ui.DbFile)
                                                s.btnBackupNow.PerformClick()
                                                bSame = File.Exists(BackupFile) AndAlso File.ReadAllBytes(BackupFile).SequenceEqual(bytDb)

                                                s.tbSetting.SelectedTab = s.tbGen
                                                s.cmbDays.Text = "Funday"
                                                AnswerOk()
                                                s.picSave.PerformClick()
                                                ' The refused day leaves AutoBackUp_db empty and the
                                                ' backup tab selected.
                                                strRefused = Ui.Forms.frmMessgage.lblMessage.Text & "|" & s.tbSetting.SelectedTab.Name & "|" & Count("AutoBackUp_db")
                                                s.cmbDays.Text = strOtherDay
                                                s.txtTime.Text = "3"
                                                s.picSave.PerformClick()
                                                s.btnClos.PerformClick()
                                            End Sub)
                Ui.Forms.frmSettings.ShowDialog()
                Assert.True(bFailTold)
                Assert.Equal("0", strFailLog)
                Assert.True(bSame)
                Assert.Equal("1", Count("UserLog_BackUp_dtls"))
                Assert.Equal(Format(Date.Today, "dd/MM/yyyy"), GetValuefromID("BackUpDate", "UserLog_BackUp_dtls", ""))
                Assert.Equal("Please Select Valid Backup Day|tbBkUp|0", strRefused)
                ' The SQL || operator joins day, hour and path into one string, so a single lookup
                ' checks all three.
                Assert.Equal(strOtherDay & "|3|" & strDir, GetValuefromID("BackUp_Day || '|' || BackUp_Time || '|' || BackUp_Path", "AutoBackUp_db", ""))
            End Sub)
    End Sub

    <Fact>
    Public Sub TheAutomaticBackupRunsOnceAtTheSetDayAndHour()
        Run(Sub()
                Directory.CreateDirectory(strDir)
                Dim main = ShowMain()
                ' The current hour with a day other than today: the first tick must not back up
                ' because the day doesn't match.
                Dim strHour As String = CStr(Date.Now.Hour)
                Dim strOtherDay = If(Date.Today.DayOfWeek = DayOfWeek.Monday, "Tuesday", "Monday")
                insertData("BackUp_Day,BackUp_Time,BackUp_Path", "AutoBackUp_db", "'" & strOtherDay & "','" & strHour & "','" & strDir & "'")
                Raise(main.timAutoBk, "OnTick", EventArgs.Empty)
                Assert.Equal("0", Count("UserLog_BackUp_dtls"))

                ' Every day at this hour, applied on the backup tab: it runs at once, and once only.
                Dim strCounts As String = ""
                Dim strHours As String = ""
                Ui.WhenShown("frmSettings", Sub(f)
                                                Dim s = CType(f, frmSettings)
                                                ' Records the hour choices offered; they are checked
                                                ' after the form closes.
                                                strHours = String.Join(",", s.txtTime.Items.Cast(Of Object))
                                                s.cmbDays.Text = "All"
                                                s.txtTime.Text = strHour
                                                s.btnBackupSave.PerformClick()
                                                ' The first save with All and the current hour backs
                                                ' up at once, writing the file and one log row.
                                                strCounts = Count("UserLog_BackUp_dtls") & "|" & File.Exists(BackupFile)
                                                s.btnBackupSave.PerformClick()
                                                ' A second save on the same day adds no row, because
                                                ' today is already logged.
                                                strCounts &= "|" & Count("UserLog_BackUp_dtls")
                                                ' The log is compared as dd/MM/yyyy text, whatever today's day number: a day 1-12 date.
                                                insertData("BackUpDate", "UserLog_BackUp_dtls", "'05/01/2026'")
                                                ' Pointing the private yDate at the inserted row's
                                                ' date makes that row count as today's log. The
                                                ' count stays at 2 (that row plus the real backup),
                                                ' showing no further backup ran.
                                                GetType(frmSettings).GetField("yDate", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(s, "05/01/2026")
                                                s.btnBackupSave.PerformClick()
                                                strCounts &= "|" & Count("UserLog_BackUp_dtls")
                                                s.btnClos.PerformClick()
                                            End Sub)
                main.settingSetMnu.PerformClick()
                ' The hours offered are those of the clock, 0 to 23.
                Assert.Equal(String.Join(",", Enumerable.Range(0, 24)), strHours)
                Assert.Equal("1|True|1|2", strCounts)
                ' The main window's tick finds today's real log row and does not back up again, so
                ' the count stays at 2.
                Raise(main.timAutoBk, "OnTick", EventArgs.Empty)
                Assert.Equal("2", Count("UserLog_BackUp_dtls"))
            End Sub)
    End Sub

    <Fact>
    Public Sub AnUnreadableDatabaseStopsTheSaveWithAMessage()
        Run(Sub()
                Directory.CreateDirectory(strDir)
                Dim s = Ui.Forms.frmSettings
                s.Show()
                Ui.Pump()
                ' The timed backup check is not this step.
                s.timAutoBk.Stop()
                Dim bDone As Boolean = False
                ' frmDone showing would mean a save was reported as finished; neither pass may
                ' show it.
                AddHandler Ui.Forms.frmDone.Shown, Sub() bDone = True
                SpoilDatabase()

                ' With a backup path the backup row is saved first; without one, the auto log-off row.
                For Each strPath In {strDir, "Path"}
                    s.lblPath.Text = strPath
                    ' Each pass expects exactly one failure message box.
                    Dim shown = Answer("MessageBoxForm", DialogResult.OK)
                    s.picSave.PerformClick()
                    Assert.True(shown())
                Next
                Assert.False(bDone)
            End Sub)
    End Sub

    <Fact>
    Public Sub ThePasswordChangesAndTheOldOneNoLongerSignsIn()
        Run(Sub()
                Dim main = ShowMain()
                Dim lstMsg As New List(Of String)
                Dim strName As String = ""
                Ui.WhenShown("frmChangePassWord", Sub(f)
                                                      Dim p = CType(f, frmChangePassWord)
                                                      strName = p.txtLoginNM.Text
                                                      ' Three attempts written as old|new: a wrong old
                                                      ' password, a new one shorter than six characters,
                                                      ' and then a valid change.
                                                      For Each strPass In {"wrong|secret1", "admin|abc", "admin|secret1"}
                                                          p.txtOldPW.Text = strPass.Split("|"c)(0)
                                                          p.txtPassWD.Text = strPass.Split("|"c)(1)
                                                          ' The confirmation field repeats the new password,
                                                          ' so only the old-password and length rules are
                                                          ' exercised.
                                                          p.txtRePW.Text = p.txtPassWD.Text
                                                          If strPass = "admin|secret1" Then
                                                              ' With confirmation on, Cancel in it keeps the window, though the last answer was Ok.
                                                              strAllwEsc = "True"
                                                              AddHandler p.FormClosed, Sub() lstMsg.Add("closed")
                                                              Ui.WhenShown("frmMessgage", Sub(m) CType(m, frmMessgage).btnClose.PerformClick())
                                                              p.btnClos.PerformClick()
                                                              lstMsg.Add("asked")
                                                              strAllwEsc = "False"
                                                          Else
                                                              Ui.WhenShown("frmMessgage", Sub(m)
                                                                                              lstMsg.Add(CType(m, frmMessgage).lblMessage.Text)
                                                                                              CType(m, frmMessgage).btnOk.PerformClick()
                                                                                          End Sub)
                                                          End If
                                                          ' The last one is saved: no message.
                                                          p.picSave.PerformClick()
                                                      Next
                                                  End Sub)
                main.chanPasSetMnu.PerformClick()
                Assert.Equal("admin", strName)
                ' The two refusals come in order, then "asked" before "closed": the window closes
                ' only after the successful save, not at the cancelled close.
                Assert.Equal({"Please Enter Valid Password", "Password should be greater than or equal to six character", "asked", "closed"}, lstMsg.ToArray())
                Assert.False(Ui.Forms.frmChangePassWord.Visible)
                ' The change is appended as the last line of the log under the application's
                ' plugins folder, naming the user with its id in brackets.
                Assert.EndsWith(" - Password Changed By  : admin[1]", File.ReadAllLines(Path.Combine(Application.StartupPath, "plugins", "tech", "LogFile.tes")).Last())

                SignIn("admin", "admin")
                ' The old password is refused through the login form's error label.
                Assert.Equal("Invalid User Name or Password", Ui.Forms.frmLogin.lblError.Text)
                SignIn("admin", "secret1")
                Assert.True(Ui.Forms.frmWelcome.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub IdleTimePastTheLimitLogsOff()
        Run(Sub()
                ' A one-minute limit with auto log-off on for user 1, so the timer is running once
                ' the main window loads.
                insertData("UserID,IdleMinutes,AutoLogOff", "IdealTime_tb", "1,1,'Yes'")
                Dim main = ShowMain()
                Assert.True(main.tim.Enabled)
                ' Nothing gives the X server input here, so its idle time passes the minute.
                Dim until = Now.AddSeconds(100)
                While main.Visible AndAlso Now < until
                    Application.DoEvents()
                    Threading.Thread.Sleep(50)
                End While
                Assert.False(main.Visible)
                Assert.False(main.tim.Enabled)
                ' Logging off hides the main window, stops its timer and shows the login form.
                Assert.True(Ui.Forms.frmLogin.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ANewSignInShowsTheNewUserAndCompany()
        Run(Sub()
                insertData("User_Name,User_Password,User_Type,User_Status", "User_List_tb", "'clerk','clerk1','Employee','Active'")
                insertData("CompId,Company_Name,Company_Address", "Company_Details_tb", "2,'Hill Stores','9 Hill Road'")
                ' Company 2's general settings with escape allowed, read when that company is
                ' opened.
                insertData("CompId,SaveAllow,EscapAllow,SignAllow,chq_text,ShowBal,PrintUpperCase,Auto_Create,PrintMode,PopUpNegative", "Comapany_General_Setting_tb", "2,'False','True','False','','False','False','False','','False'")
                ' Only user 1 has an auto log-off row; the clerk has none.
                insertData("UserID,IdleMinutes,AutoLogOff", "IdealTime_tb", "1,15,'Yes'")
                SignIn("admin", "admin")
                AnswerWorkingYear()
                Raise(Ui.Forms.frmWelcome.dgvComp, "OnCellMouseDoubleClick", New DataGridViewCellMouseEventArgs(1, 0, 5, 5, New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)))
                Ui.Pump()
                Dim main = Ui.Forms.frmNewMain
                ' Opening grid row 0 loads the first company's name into the main window.
                Assert.Equal("Sample Company", main.lblCompNm.Text)
                Assert.True(main.tim.Enabled)

                ' F12, Log Off, and another user opens another company by key.
                Ui.WhenShown("frmLogOff", Sub(f) Raise(CType(f, frmLogOff).lblLogOff, "OnClick", EventArgs.Empty))
                ' The menu opens frmLogOff, and clicking its label logs off, which stops the
                ' timer.
                main.logSetMnu.PerformClick()
                Ui.Pump()
                Assert.False(main.tim.Enabled)
                SignIn("clerk", "clerk1")
                ' For an employee, the welcome form hides the Add button.
                Assert.False(Ui.Forms.frmWelcome.btnAdd.Visible)
                Dim grid = Ui.Forms.frmWelcome.dgvComp
                ' Selecting row 1 and pressing a key opens that company, just as a double-click
                ' does.
                grid.CurrentCell = grid.Item(1, 1)
                Raise(grid, "OnKeyDown", New KeyEventArgs(Keys.A))
                Ui.Pump()
                Assert.True(main.Visible)
                Assert.Equal("Hi, clerk", main.lblLogNm.Text)
                Assert.Equal("Hill Stores", main.lblCompNm.Text)
                ' Company 2's address and escape setting are loaded into the globals.
                Assert.Equal("9 Hill Road", strCmpAdd)
                Assert.Equal("True", strAllwEsc)
                ' The clerk has no IdealTime_tb row, so the timer the admin had stays off.
                Assert.False(main.tim.Enabled)
            End Sub)
    End Sub

End Class
