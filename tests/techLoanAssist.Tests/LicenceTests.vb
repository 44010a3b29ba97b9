Imports System.Reflection
Imports techLoanAssist

''' <summary>
''' The licence / trial banner and Buy Now, from the main window's Load as the program starts it.
''' No test writes a valid key: every stored key here is one the check must refuse.
''' </summary>
Public Class LicenceTests

    ''' <summary>Pumps the UI until the condition holds (at most the given seconds).</summary>
    Private Shared Function WaitFor(cond As Func(Of Boolean), Optional seconds As Integer = 10) As Boolean
        Dim until = Now.AddSeconds(seconds)
        While Not cond() AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        End While
        Return cond()
    End Function

    ''' <summary>Opens the main window (its Load starts the licence check); the working-year question is answered (by the given answer, if any).</summary>
    Private Shared Function OpenMain(Optional answer As Action(Of Form) = Nothing) As frmNewMain
        Ui.WhenShown("frmSelectDate", If(answer, Sub(f) CType(f, frmSelectDate).btnOk.PerformClick()))
        Dim main = Ui.Forms.frmNewMain
        main.Show()
        Ui.Pump()
        Return main
    End Function

    Private Shared Function KeyRows() As String
        Return GetValuefromSerialID("count(*)", "SerialKey_tb", "CompId=1")
    End Function

    <Fact>
    Public Sub WithoutAKeyTheTrialBannerSlidesInAndOut()
        Ui.Run(Sub()
                   ' However long the working-year question stays open, the banner waits for the window.
                   Dim strTextWhileAsked As String = Nothing
                   Dim main = OpenMain(Sub(f)
                                           WaitFor(Function() False, 2)
                                           strTextWhileAsked = Ui.Forms.frmNewMain.lblTrialDaysLeft.Text
                                           CType(f, frmSelectDate).btnOk.PerformClick()
                                       End Sub)
                   Assert.NotEqual("Trial Version", strTextWhileAsked)
                   Assert.True(WaitFor(Function() main.pnlModeDetails.Top = 0))
                   Assert.Equal("Trial Version", main.lblTrialDaysLeft.Text)
                   ' It stays for TimerAutoHide's 5 s, then goes back up.
                   Assert.True(WaitFor(Function() main.pnlModeDetails.Top = -80))
                   Assert.False(main.TimerProgMinus.Enabled)
                   Assert.Equal("0", KeyRows())
               End Sub)
    End Sub

    <Fact>
    Public Sub BuyNowStoresTheTypedKeyAndTheNextStartFindsItInvalid()
        Ui.Run(Sub()
                   Dim main = OpenMain()
                   Assert.True(WaitFor(Function() main.lblTrialDaysLeft.Text = "Trial Version"))
                   Dim strShownKey As String = Nothing
                   Ui.WhenShown("frmRegistration", Sub(f)
                                                      Dim reg = CType(f, frmRegistration)
                                                      Assert.Equal("Sample Company", reg.lblCmpNm.Text)
                                                      ' An empty key is refused.
                                                      Ui.WhenShown("frmMessgage", Sub(m) CType(m, frmMessgage).btnOk.PerformClick())
                                                      reg.btnSave.PerformClick()
                                                      Assert.Equal("Please Enter Licence Key", Ui.Forms.frmMessgage.lblMessage.Text)
                                                      Assert.Equal("0", KeyRows())
                                                      strShownKey = reg.txtSystemKey.Text
                                                      reg.txtLicenceKey.Text = "TYPED-BY-USER-01"
                                                      reg.btnSave.PerformClick()
                                                  End Sub)
                   main.btnRegister.PerformClick()
                   Assert.Equal("1", KeyRows())
                   Assert.Equal("TYPED-BY-USER-01", GetValuefromSerialID("LicenceKey", "SerialKey_tb", "CompId=1"))
                   Assert.Equal(strShownKey, GetValuefromSerialID("SerialKey", "SerialKey_tb", "CompId=1"))
                   Assert.Equal(Date.Today, CDate(GetValuefromSerialID("BuyDate", "SerialKey_tb", "CompId=1")))

                   ' The next start checks it: "Invalid", the row is deleted, and the check runs again to the trial.
                   main.Dispose()
                   Dim strMsgShown As String = ""
                   Ui.WhenShown("frmMessgage", Sub(m)
                                                  strMsgShown = CType(m, frmMessgage).lblMessage.Text
                                                  CType(m, frmMessgage).btnOk.PerformClick()
                                              End Sub)
                   main = OpenMain()
                   Assert.True(WaitFor(Function() KeyRows() = "0" AndAlso main.lblTrialDaysLeft.Text = "Trial Version"))
                   Assert.Equal("Invalid Licence Key", strMsgShown)

                   ' The close picture hides the banner at once.
                   Assert.True(WaitFor(Function() main.pnlModeDetails.Top = 0))
                   main.picPnlClose.GetType().GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main.picPnlClose, {EventArgs.Empty})
                   Assert.Equal(-80, main.pnlModeDetails.Top)
                   Assert.False(main.TimerAutoHide.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub AKeyDatedAfterTodayAsksForTheSystemDate()
        Ui.Run(Sub()
                   insertData("CompId,SerialKey,LicenceKey,ProductCode,BuyDate", "SerialKey_tb",
                              "1,'abcdefghijklmnopqrstuvwxyz.456','NOT-A-KEY','PRODUCTCODE12345','" & Format(Date.Today.AddDays(1), "M/d/yyyy") & "'")
                   Dim strMsgShown As String = ""
                   Ui.WhenShown("frmMessgage", Sub(m)
                                                  strMsgShown = CType(m, frmMessgage).lblMessage.Text
                                                  CType(m, frmMessgage).btnOk.PerformClick()
                                              End Sub)
                   Dim main = OpenMain()
                   Assert.True(WaitFor(Function() main.lblTrialDaysLeft.Text = "SysDt"))
                   Assert.Equal("Please Change System Date", strMsgShown)
                   ' The clock is judged wrong, not the key: the row stays.
                   Assert.Equal("1", KeyRows())
               End Sub)
    End Sub

End Class
