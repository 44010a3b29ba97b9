Imports techLoanAssist

''' <summary>Users, the shared database path, SMTP settings and the shortcut-key list, opened from frmNewMain.</summary>
Public Class UserPathSmtpTests
    Implements IDisposable

    ''' <summary>
    ''' Fills the three fields and saves. A refused save leaves the dialog open, so one dialog can
    ''' be filled several times in a row.
    ''' </summary>
    Private Shared Sub FillUser(f As Form, strName As String, strPass As String, strRetype As String)
        Dim u = CType(f, frmUserDetails)
        u.txtUserNM.Text = strName
        u.txtPassWD.Text = strPass
        u.txtRePW.Text = strRetype
        u.picSave.PerformClick()
    End Sub

    ''' <summary>
    ''' Runs the body on the UI thread with the main window (never shown here). Its handle is made as the
    ''' owner of the dialogs, so it is disposed afterwards: a later test must find it new and unloaded.
    ''' </summary>
    Private Shared Sub RunWithMain(body As Action(Of frmNewMain))
        Ui.Run(Sub()
                   Try
                       ' The main window is passed in as the owner of the menu commands. Its
                       ' Dispose in Finally runs even when an assertion throws.
                       body(Ui.Forms.frmNewMain)
                   Finally
                       Ui.Forms.frmNewMain.Dispose()
                   End Try
               End Sub)
    End Sub

    ' The sign-in and SMTP globals are process-wide: put the defaults back.
    Public Sub Dispose() Implements IDisposable.Dispose
        strLoginID = "1" : strLoginNm = "admin" : strLogType = "Admin" : strLogStatus = ""
        ' The SMTP globals are reset because one test saves values into them.
        strSMTP = "" : strSMTPPortNo = "" : strSMTPEmail = "" : strSMTPPass = ""
    End Sub

    <Fact>
    Public Sub NewEmployeeIsOfferedAtSignInAndSignsIn()
        RunWithMain(Sub(main)
                        SignIn("admin", "admin")
                        ' No type or status is chosen, so the user is saved with the defaults
                        ' asserted below: Employee and Active.
                        Ui.WhenShown("frmUserDetails", Sub(f) FillUser(f, "clerk", "clerk1", "clerk1"))
                        main.addnewUsrMnu.PerformClick()
                        ' The User Rights tab of frmSettings lists users by this condition.
                        Assert.Equal("clerk", GetValuefromID("User_Name", "User_List_tb", "User_Status='Active' and User_Type<>'Admin'"))
                        Dim login = Ui.Forms.frmLogin
                        ' The list is checked before the sign-in form is shown again. It already
                        ' holds the user saved through the menu.
                        Assert.Equal({"admin", "clerk"}, login.cmbUserNM.Items.Cast(Of Object).Select(Function(o) o.ToString()).ToArray())
                        SignIn("clerk", "clerk1")
                        Assert.False(login.lblError.Visible)
                        Assert.Equal("clerk", strLoginNm)
                        Assert.Equal("Employee", strLogType)
                        Assert.Equal("Active", strLogStatus)
                    End Sub)
    End Sub

    <Fact>
    Public Sub UserFormRefusesADuplicateNameAndBadPasswords()
        RunWithMain(Sub(main)
                        Dim strRetype As String = Nothing
                        Using msgs As New Messages
                            Ui.WhenShown("frmUserDetails", Sub(f)
                                                               ' "ADMIN " with a trailing space is taken as the
                                                               ' existing admin. The duplicate check ignores both
                                                               ' letter case and trailing spaces.
                                                               FillUser(f, "ADMIN ", "secret1", "secret1")
                                                               ' "abc" followed by three spaces is six characters
                                                               ' long, yet it is refused as too short, so the
                                                               ' spaces do not count.
                                                               FillUser(f, "clerk", "abc   ", "abc   ")
                                                               ' The two passwords differ only in their last
                                                               ' letter.
                                                               FillUser(f, "clerk", "abcdef", "abcdeg")
                                                               ' After the mismatch the retype field is read back,
                                                               ' and it has been emptied.
                                                               strRetype = CType(f, frmUserDetails).txtRePW.Text
                                                               ' Every save was refused, so the dialog is still
                                                               ' open. Without Close, the menu click would never
                                                               ' return.
                                                               f.Close()
                                                           End Sub)
                            main.addnewUsrMnu.PerformClick()
                            ' The order of Seen is the order in which the messages appeared: one
                            ' for each refused save.
                            Assert.Equal({"Sorry this User Name already Exists !", "Password should be greater than or equal to six character", "Retype password doesn't match with first one"}, msgs.Seen)
                        End Using
                        Assert.Equal("", strRetype)
                        ' Only the shipped admin remains.
                        Assert.Equal("1", GetValuefromID("count(*)", "User_List_tb", ""))
                    End Sub)
    End Sub

    <Fact>
    Public Sub UserIsEditedAndDeletedButNotTheSignedInUserOrTheLastAdmin()
        ' The user list is opened on its own, so no main window is needed.
        Ui.Run(Sub()
                   insertData("User_Name,User_Password,User_Type,User_Status", "User_List_tb", "'clerk','clerk1','Employee','Active'")
                   ' The clerk's ID is read rather than assumed, to address the row in later
                   ' queries.
                   Dim strClerkId = GetValuefromID("UserID", "User_List_tb", "User_Name='clerk'")
                   Dim lst = Ui.Forms.frmUserList
                   lst.Show()
                   Ui.Pump()
                   Assert.Equal(2, lst.dgvRcpt.Rows.Count)

                   ' The clerk becomes an inactive admin.
                   lst.txtSearch.Text = "clerk"
                   ' search is called directly to filter the grid by the text, so the edit acts on
                   ' the clerk's row.
                   lst.search()
                   Dim strLoaded As String = ""
                   Ui.WhenShown("frmUserDetails", Sub(f)
                                                      Dim u = CType(f, frmUserDetails)
                                                      ' The loaded values are joined with "|" so one
                                                      ' assertion checks them all. The retype field is
                                                      ' loaded with the stored password.
                                                      strLoaded = u.txtUserNM.Text & "|" & u.txtRePW.Text & "|" & u.cmbType.Text & "|" & u.cmbStatus.Text
                                                      u.cmbType.SelectedItem = "Admin"
                                                      u.cmbStatus.SelectedItem = "InActive"
                                                      u.picSave.PerformClick()
                                                  End Sub)
                   lst.EditToolStripMenuItem.PerformClick()
                   Assert.Equal("clerk|clerk1|Employee|Active", strLoaded)
                   ' Column 2 holds the type, and the grid is refreshed after the save.
                   Assert.Equal("Admin", lst.dgvRcpt.Item(2, 0).Value)
                   Assert.Equal("InActive", GetValuefromID("User_Status", "User_List_tb", "UserID=" & strClerkId))
                   ' User_Updatedby takes strLoginID, which is "1" here.
                   Assert.Equal("1", GetValuefromID("User_Updatedby", "User_List_tb", "UserID=" & strClerkId))

                   lst.txtSearch.Text = "admin"
                   lst.search()
                   ' The clerk is listed too now (type Admin); admin sorts first.
                   lst.dgvRcpt.CurrentCell = lst.dgvRcpt.Item(1, 0)
                   Assert.Equal("admin", lst.dgvRcpt.Item(1, 0).Value)
                   Using msgs As New Messages
                       ' The first delete is refused because strLoginID is admin's ID 1.
                       lst.DeleteToolStripMenuItem.PerformClick()
                       ' Signed in as the clerk, admin is still the only active admin.
                       strLoginID = strClerkId
                       lst.DeleteToolStripMenuItem.PerformClick()
                       Assert.Equal({"Can't Delete this User" & vbNewLine & "You are signed in as this User.", "Can't Delete this User" & vbNewLine & "It is the last Admin."}, msgs.Seen)
                   End Using
                   strLoginID = "1"
                   lst.txtSearch.Text = "clerk"
                   lst.search()
                   ' Messages answers OK by default, so the question is confirmed and the delete
                   ' proceeds.
                   Using msgs As New Messages
                       lst.DeleteToolStripMenuItem.PerformClick()
                       Assert.Equal({"Are you sure you want to Delete this User?"}, msgs.Seen)
                   End Using
                   Assert.Equal(1, lst.dgvRcpt.Rows.Count)
                   Assert.Equal("admin", GetValuefromID("User_Name", "User_List_tb", ""))
               End Sub)
    End Sub

    <Fact>
    Public Sub SharedPathIsSavedReadByConnectionAndCleared()
        RunWithMain(Sub(main)
                        Ui.WhenShown("frmMultiUserPath", Sub(f)
                                                             CType(f, frmMultiUserPath).txtPath.Text = "/srv/share/Cheques.mdb"
                                                             CType(f, frmMultiUserPath).picSave.PerformClick()
                                                         End Sub)
                        main.PathToolStripMenuItem.PerformClick()
                        ' The saved path becomes the Data Source of the connection string.
                        ' Contains is used because the string holds other parts too.
                        Assert.Contains("Data Source=/srv/share/Cheques.mdb;", connection())

                        Dim strShown As String = ""
                        Ui.WhenShown("frmMultiUserPath", Sub(f)
                                                             strShown = CType(f, frmMultiUserPath).txtPath.Text
                                                             ' The dialog first shows the saved path. Clear then
                                                             ' drops it, so connection() falls back to constrTemp
                                                             ' exactly.
                                                             CType(f, frmMultiUserPath).btnClear.PerformClick()
                                                         End Sub)
                        main.PathToolStripMenuItem.PerformClick()
                        Assert.Equal("/srv/share/Cheques.mdb", strShown)
                        Assert.Equal(constrTemp, connection())
                    End Sub)
    End Sub

    <Fact>
    Public Sub SmtpSettingsAreSavedAsOneRowAndLoaded()
        RunWithMain(Sub(main)
                        Ui.WhenShown("frmSMTPSetting", Sub(f)
                                                           Dim s = CType(f, frmSMTPSetting)
                                                           s.txtSMTP.Text = "smtp.example.com"
                                                           s.txtPortNo.Text = "587"
                                                           s.txtEmail.Text = "office@example.com"
                                                           s.txtPass.Text = "pw"
                                                           s.picSave.PerformClick()
                                                       End Sub)
                        main.EmailingToolStripMenuItem.PerformClick()
                        ' Saving copies all four fields into the globals.
                        Assert.Equal({"smtp.example.com", "587", "office@example.com", "pw"}, {strSMTP, strSMTPPortNo, strSMTPEmail, strSMTPPass})

                        Dim strLoaded As String = ""
                        Ui.WhenShown("frmSMTPSetting", Sub(f)
                                                           Dim s = CType(f, frmSMTPSetting)
                                                           ' The loaded text proves the dialog is filled from
                                                           ' the stored row. The password is not part of this
                                                           ' check.
                                                           strLoaded = s.txtSMTP.Text & "|" & s.txtPortNo.Text & "|" & s.txtEmail.Text
                                                           s.txtPortNo.Text = "465"
                                                           s.picSave.PerformClick()
                                                       End Sub)
                        main.EmailingToolStripMenuItem.PerformClick()
                        Assert.Equal("smtp.example.com|587|office@example.com", strLoaded)
                        Assert.Equal("465", strSMTPPortNo)
                        ' The second save rewrites the one SMTPdata_tb row instead of adding
                        ' another.
                        Assert.Equal("1", GetValuefromID("count(*)", "SMTPdata_tb", ""))
                    End Sub)
    End Sub

    <Fact>
    Public Sub ShortcutListHoldsTheMainWindowKeys()
        RunWithMain(Sub(main)
                        Dim msg = Ui.Forms.frmMessgage
                        ' The height is read before the message first shows, to tell whether
                        ' showing the long shortcut text resizes the dialog.
                        Dim iHeight = msg.Height
                        Dim strLines As String() = Nothing
                        Dim bFits As Boolean
                        Ui.WhenShown("frmMessgage", Sub(f)
                                                        ' The message is split on vbNewLine so each shortcut
                                                        ' can be looked up as a whole line.
                                                        strLines = msg.lblMessage.Text.Split({vbNewLine}, StringSplitOptions.None)
                                                        ' The text fits when the OK button sits wholly below
                                                        ' the label and inside the client area.
                                                        bFits = msg.btnOk.Top >= msg.lblMessage.Bottom AndAlso msg.btnOk.Bottom <= msg.ClientSize.Height
                                                        msg.btnOk.PerformClick()
                                                    End Sub)
                        main.ShortSetMnu.PerformClick()
                        Assert.Contains("F3 : Add New (Customer)", strLines)
                        Assert.Contains("Alt+B : New Bank (Bank)", strLines)
                        Assert.True(bFits)
                        ' The height read after closing matches the one read before showing.
                        Assert.Equal(iHeight, msg.Height)
                    End Sub)
    End Sub

End Class
