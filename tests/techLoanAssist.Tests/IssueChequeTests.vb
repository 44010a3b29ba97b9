Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports techLoanAssist

''' <summary>Issued cheques: frmIssueCheqDtls from frmIssueList, printing through frmPrintPopUp and rptReporting.</summary>
Public Class IssueChequeTests

    ''' <summary>Closes every print preview shown while it lives and keeps the report it showed.</summary>
    Private Class Previews
        Implements IDisposable
        ''' <summary>
        ''' Reports taken from each preview, in the order they were shown.
        ''' </summary>
        Public ReadOnly Shown As New List(Of ReportDocument)
        ''' <summary>
        ''' A Windows Forms timer ticks on the UI thread through the message loop, including any
        ''' loop that runs while a preview is up.
        ''' </summary>
        Private ReadOnly tim As New Windows.Forms.Timer With {.Interval = 50}

        ''' <summary>
        ''' On each tick, a visible preview has its ReportSource kept and is then closed. This lets
        ''' the print code that showed it carry on. A hidden preview is ignored, so each report is
        ''' kept only once.
        ''' </summary>
        Public Sub New()
            AddHandler tim.Tick, Sub()
                                     Dim prv = Ui.Forms.rptReporting
                                     If Not prv.Visible Then Return
                                     Shown.Add(prv.CrystalReportViewer1.ReportSource)
                                     prv.Close()
                                 End Sub
            tim.Start()
        End Sub

        ''' <summary>
        ''' Stops the ticks; the reports already in Shown stay available to the test's assertions.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            tim.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' Returns the first discrete current value of the parameter as text. First throws if the
    ''' parameter was never given a value.
    ''' </summary>
    Private Shared Function Param(rpt As ReportDocument, name As String) As String
        Return rpt.DataDefinition.ParameterFields(name).CurrentValues.Cast(Of ParameterDiscreteValue)().First().Value.ToString
    End Function

    ''' <summary>A bank (balance 20000) with one cheque book 100001-100005, and a payee.</summary>
    Private Shared Sub Seed()
        ' Later rows refer to bank 1 and party 1, which holds when these are the first rows of an
        ' empty database.
        insertData("Bank_Name,Branch_Name,Account_No,Opening_Bal", "BankDetails_tb", "'State Bank','Fort','1001',20000")
        insertData("Bank_ID,StartChq_No,EndChq_No", "ChequeBook_Details_tb", "1,100001,100005")
        insertData("Party_Name,Party_Category", "Party_Details_tb", "'Acme Traders','Payee'")
    End Sub

    ''' <summary>An issued cheque row as frmIssueCheqDtls writes it.</summary>
    Private Shared Sub SeedIssue(strBack As String)
        Seed()
        ' Dates are month first: Cheque_Date '03/07/2026' is 7 March 2026. The print test reads it
        ' back as day 07, month 03, year 2026. The amount 150000.25 gives the words and grouping
        ' checked there.
        insertData("Bank_ID,Party_ID,Issue_On,Cheque_Date,ChequeNo,Cheque_Amt,Cheque_Type,Status,IssueType,BackSideDetails", "IssueCheque_Entry_tb",
                   "1,1,'03/01/2026','03/07/2026',100001,150000.25,'Account Only','Issued','Cheque','" & strBack & "'")
    End Sub

    Private Shared Sub ResetSettings()
        ' These settings are shared fields. Tests that set them clear them in Finally so later
        ' tests start with every option off.
        strChkSettSign = "" : strSignOnCheque = "" : strChkUpper = "" : strPrintMode = ""
        strChkAllowNegative = "" : strChkSettParty = ""
    End Sub

    Private Shared Function OpenList() As frmIssueList
        Dim lst = Ui.Forms.frmIssueList
        lst.Show()
        Ui.Pump()
        Return lst
    End Function

    Private Shared Sub ClickEdit(lst As frmIssueList)
        ' The edit image has no PerformClick, so its protected OnClick is invoked by reflection to
        ' raise the Click handlers.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lst.picEdit, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub ChequeIsIssuedListedEditedAndDeleted()
        Ui.Run(Sub()
                   Seed()
                   Dim lst = OpenList()
                   Assert.Equal(0, lst.dgvRcpt.Rows.Count)
                   Dim strBooks As String = ""
                   ' The handler runs when the detail form appears. It fills the form and saves
                   ' from inside it, and closing the form lets the menu click return.
                   Ui.WhenShown("frmIssueCheqDtls", Sub(f)
                                                        Dim c = CType(f, frmIssueCheqDtls)
                                                        c.cmbBnkName.SelectedIndex = 0
                                                        ' The book list is read right after the bank is
                                                        ' chosen. Each book shows as "start - end".
                                                        strBooks = String.Join(",", c.cmbChqBook.Items.Cast(Of String))
                                                        c.cmbChqBook.SelectedIndex = 0
                                                        c.cmbChqNo.Text = "100002"
                                                        c.cmbPartyNm.Text = "Acme Traders"
                                                        c.dtpChqDt.Value = New Date(2026, 3, 7)
                                                        c.txtAmt.Text = "12500.50"
                                                        c.txtBckSideDtls.Text = "A/c 77"
                                                        c.picSave.PerformClick()
                                                        c.Close()
                                                    End Sub)
                   lst.AddToolStripMenuItem.PerformClick()
                   Assert.Equal("100001 - 100005", strBooks)
                   Assert.Equal(1, lst.dgvRcpt.Rows.Count)
                   ' Grid columns 2 to 8: the amount shows as 12500.5 without its trailing zero,
                   ' and the cheque date as day/month/year.
                   Assert.Equal({"Acme Traders", "1001", "State Bank", "Fort", "12500.5", "100002", "07/03/2026"},
                                Enumerable.Range(2, 7).Select(Function(i) lst.dgvRcpt.Item(i, 0).Value.ToString).ToArray())
                   ' Column 0 holds the row's Issu_ChqID, used to read the saved row back.
                   Dim strId = lst.dgvRcpt.Item(0, 0).Value.ToString
                   ' The test never set the status, type or crossing, so these are what the form
                   ' saves when they are left alone. CreatedBy is "1".
                   Assert.Equal({"Issued", "Cheque", "Account Only", "A/c 77", "1"},
                                {"Status", "IssueType", "Cheque_Type", "BackSideDetails", "CreatedBy"}.Select(Function(col) GetValuefromID(col, "IssueCheque_Entry_tb", "Issu_ChqID=" & strId)).ToArray())
                   ' The dashboard tile counts issued cheques dated up to today.
                   Assert.Equal("1", Ui.Forms.frmNewMain.lblShowIssuedChq.Text)

                   Dim strLoaded As String = ""
                   Ui.WhenShown("frmIssueCheqDtls", Sub(f)
                                                        Dim c = CType(f, frmIssueCheqDtls)
                                                        strLoaded = c.cmbBnkName.Text & "|" & c.cmbChqBook.Text & "|" & c.cmbChqNo.Text & "|" & c.cmbPartyNm.Text & "|" & c.txtAmt.Text
                                                        c.txtAmt.Text = "15000"
                                                        c.picSave.PerformClick()
                                                        c.Close()
                                                    End Sub)
                   ' Making a cell of row 0 current is how Edit knows which cheque to open.
                   lst.dgvRcpt.CurrentCell = lst.dgvRcpt.Item(1, 0)
                   ClickEdit(lst)
                   ' The bank combo shows bank, branch and account joined by " | ", and the loaded
                   ' values are the ones saved above.
                   Assert.Equal("State Bank | Fort | 1001|100001 - 100005|100002|Acme Traders|12500.5", strLoaded)
                   Assert.Equal("15000", GetValuefromID("Cheque_Amt", "IssueCheque_Entry_tb", "Issu_ChqID=" & strId))
                   ' The grid is reloaded after the edit, so the new amount shows in column 6.
                   Assert.Equal("15000", lst.dgvRcpt.Item(6, 0).Value)

                   ' Messages records each message text shown while it lives and answers OK by
                   ' default, so the delete goes ahead.
                   Using msgs As New Messages
                       lst.DeleteToolStripMenuItem.PerformClick()
                       Assert.Equal({"Are you sure you want to Delete this Issue Cheque?"}, msgs.Seen)
                   End Using
                   Assert.Equal(0, lst.dgvRcpt.Rows.Count)
                   Assert.Equal("0", GetValuefromID("count(*)", "IssueCheque_Entry_tb", ""))
               End Sub)
    End Sub

    <Fact>
    Public Sub IssuedNumbersAreNotOfferedAndAUsedUpBookIsLeftOut()
        Ui.Run(Sub()
                   Seed()
                   ' The second book 200001-200002 has both of its numbers issued, so it is not
                   ' offered. In the first book 100001 is issued, so numbering starts at 100002.
                   insertData("Bank_ID,StartChq_No,EndChq_No", "ChequeBook_Details_tb", "1,200001,200002")
                   insertData("Bank_ID,ChequeNo,Cheque_Amt", "IssueCheque_Entry_tb", "1,100001,10")
                   insertData("Bank_ID,ChequeNo,Cheque_Amt", "IssueCheque_Entry_tb", "1,200001,10")
                   insertData("Bank_ID,ChequeNo,Cheque_Amt", "IssueCheque_Entry_tb", "1,200002,10")
                   Dim c = Ui.Forms.frmIssueCheqDtls
                   c.strIssueChqBkId = ""
                   c.Show()
                   Ui.Pump()
                   c.cmbBnkName.SelectedIndex = 0
                   Assert.Equal({"100001 - 100005"}, c.cmbChqBook.Items.Cast(Of String).ToArray())
                   c.cmbChqBook.SelectedIndex = 0
                   Assert.Equal({"100002", "100003", "100004", "100005"}, c.cmbChqNo.Items.Cast(Of String).ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveFollowsTheBalanceAndPartySettings()
        Ui.Run(Sub()
                   Try
                       Seed()
                       Dim c = Ui.Forms.frmIssueCheqDtls
                       c.strIssueChqBkId = ""
                       c.Show()
                       Ui.Pump()
                       ' Each attempt picks the first bank, book and number again before setting
                       ' the party and amount.
                       Dim fill = Sub(strParty As String, strAmt As String)
                                      c.cmbBnkName.SelectedIndex = 0
                                      c.cmbChqBook.SelectedIndex = 0
                                      c.cmbChqNo.SelectedIndex = 0
                                      c.cmbPartyNm.Text = strParty
                                      c.txtAmt.Text = strAmt
                                  End Sub

                       ' A party not in the master is refused unless the setting creates it.
                       fill("New Payee", "100")
                       Using msgs As New Messages
                           c.picSave.PerformClick()
                           Assert.Equal({"Please Select Valid Party Name"}, msgs.Seen)
                       End Using
                       ' With the party setting on, the same save creates the party with category
                       ' Payee and then saves the cheque.
                       strChkSettParty = "True"
                       c.picSave.PerformClick()
                       Assert.Equal("Payee", GetValuefromID("Party_Category", "Party_Details_tb", "Party_Name='New Payee'"))
                       Assert.Equal("1", GetValuefromID("count(*)", "IssueCheque_Entry_tb", ""))

                       ' 20000 - 100 is left: more is refused, or asked about when negative balance is allowed.
                       fill("Acme Traders", "19901")
                       Using msgs As New Messages
                           c.picSave.PerformClick()
                           Assert.Equal({"Balance of this Account is less than the Cheque Amount."}, msgs.Seen)
                       End Using
                       strChkAllowNegative = "True"
                       ' With ok:=False the question is declined, so nothing is saved and the
                       ' count stays 1. The next save, answered OK, makes it 2.
                       Using msgs As New Messages(ok:=False)
                           c.picSave.PerformClick()
                           Assert.Equal({"Balance of this Account is less than the Cheque Amount." & vbNewLine & "Do you want to Issue this Cheque?"}, msgs.Seen)
                       End Using
                       Assert.Equal("1", GetValuefromID("count(*)", "IssueCheque_Entry_tb", ""))
                       Using msgs As New Messages
                           c.picSave.PerformClick()
                       End Using
                       Assert.Equal("2", GetValuefromID("count(*)", "IssueCheque_Entry_tb", ""))
                   Finally
                       ResetSettings()
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' Indian words: 100000 is a lakh and 10000000 a crore, and the two decimals are said as paise
    ''' after "and". 250000019.07 is 25 crore plus 19 with 7 paise. 0.75 has no rupee part. 150000
    ''' has no paise, so there is no "and".
    ''' </summary>
    <Theory>
    <InlineData(12500.5, "Twelve Thousand Five Hundred and Fifty Paise Only")>
    <InlineData(150000, "One Lakh Fifty Thousand Only")>
    <InlineData(250000019.07, "Twenty Five Crore Nineteen and Seven Paise Only")>
    <InlineData(0.75, "Seventy Five Paise Only")>
    Public Sub AmountInWordsIsIndian(dblAmt As Double, strWords As String)
        Ui.Run(Sub() Assert.Equal(strWords, Ui.Forms.rptReporting.AmtInWords(dblAmt)))
    End Sub

    <Fact>
    Public Sub PrintFillsTheChequeInPortraitAndLandscape()
        Ui.Run(Sub()
                   Try
                       SeedIssue("")
                       Dim lst = OpenList()

                       ' Portrait as set, with the sign characters and in upper case.
                       strPrintMode = "Portrait"
                       ' The sign text "**" wraps both the payee and the amount in words, and the
                       ' upper-case setting capitalises them.
                       strChkSettSign = "True" : strSignOnCheque = "**" : strChkUpper = "True"
                       Using prv As New Previews
                           lst.PrintToolStripMenuItem.PerformClick()
                           Dim rpt = Assert.IsType(Of cryChqPortrait)(prv.Shown.Single())
                           Assert.Equal("**ACME TRADERS**", Param(rpt, "paramPayName"))
                           Assert.Equal("**ONE LAKH FIFTY THOUSAND AND TWENTY FIVE PAISE ONLY**", Param(rpt, "paramAmtInWords"))
                           ' Indian digit grouping: 150000.25 becomes 1,50,000.25.
                           Assert.Equal("1,50,000.25", Param(rpt, "paramAmt"))
                           ' The crossing "Account Only" prints as "A/C Payee".
                           Assert.Equal("A/C Payee", Param(rpt, "paramCross"))
                           ' Each date digit is its own parameter: D1 and D2 for the day, M1 and
                           ' M2 for the month, Y1 to Y4 for the year. Together they give 07, 03
                           ' and 2026.
                           Assert.Equal("07032026", String.Concat({"paramD1", "paramD2", "paramM1", "paramM2", "paramY1", "paramY2", "paramY3", "paramY4"}.Select(Function(p) Param(rpt, p))))
                       End Using
                       ' The list keeps the mode last used to print.
                       Assert.Equal("Portrait", lst.strTempPrintMode)

                       ' No mode set: the popup asks, and Landscape prints the landscape layout as entered.
                       strPrintMode = ""
                       strChkSettSign = "" : strChkUpper = ""
                       Using prv As New Previews
                           ' With no mode set, the popup is answered by clicking its landscape
                           ' button. The list stores that choice as "Lanscap".
                           Ui.WhenShown("frmPrintPopUp", Sub(f) CType(f, frmPrintPopUp).btnLanscap.PerformClick())
                           lst.PrintToolStripMenuItem.PerformClick()
                           Dim rpt = Assert.IsType(Of cryChqLandscap)(prv.Shown.Single())
                           Assert.Equal("Acme Traders", Param(rpt, "paramPayName"))
                           Assert.Equal("One Lakh Fifty Thousand and Twenty Five Paise Only", Param(rpt, "paramAmtInWords"))
                           Assert.Equal("07032026", String.Concat({"paramD1", "paramD2", "paramM1", "paramM2", "paramY1", "paramY2", "paramY3", "paramY4"}.Select(Function(p) Param(rpt, p))))
                       End Using
                       Assert.Equal("Lanscap", lst.strTempPrintMode)
                   Finally
                       ResetSettings()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub BackSidePrintsWhenTheChequeHasBackSideDetails()
        Ui.Run(Sub()
                   Try
                       SeedIssue("Pay to order of the bank")
                       ' A newer bearer cheque with no back-side details. Being newer, it is
                       ' listed first, as row 0.
                       insertData("Bank_ID,Party_ID,Issue_On,Cheque_Date,ChequeNo,Cheque_Amt,Cheque_Type,Status", "IssueCheque_Entry_tb", "1,1,'03/01/2026','03/07/2026',100002,10,'Barrer','Issued'")
                       Dim lst = OpenList()
                       Assert.Equal(2, lst.dgvRcpt.Rows.Count)
                       strPrintMode = "Portrait"
                       Using msgs As New Messages, prv As New Previews
                           ' Newest first: the bearer cheque has no back side and no crossing.
                           lst.PrintToolStripMenuItem.PerformClick()
                           Assert.Empty(msgs.Seen)
                           ' A bearer cheque gets an empty crossing, and the crossing line is
                           ' suppressed as well.
                           Assert.Equal("", Param(prv.Shown(0), "paramCross"))
                           Assert.True(prv.Shown(0).ReportDefinition.ReportObjects("lnCross1").ObjectFormat.EnableSuppress)

                           ' Row 1 is the older cheque, which has back-side details. Its front
                           ' prints, then the question is answered OK, so its back prints too.
                           ' That gives three reports: bearer front, this front, and this back.
                           lst.dgvRcpt.CurrentCell = lst.dgvRcpt.Item(1, 1)
                           lst.PrintToolStripMenuItem.PerformClick()
                           Assert.Equal({"Do You want to Print Backside in Cheque" & vbNewLine & "Make sure before click yes cheque is in a tray."}, msgs.Seen)
                           Assert.Equal(3, prv.Shown.Count)
                           Dim back = Assert.IsType(Of cryChqPortraitBack)(prv.Shown(2))
                           Assert.Equal("Pay to order of the bank", Param(back, "paramBack"))
                       End Using
                   Finally
                       ResetSettings()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub DesignerChangesMoveAndHideFieldsOnThePrintedCheque()
        Ui.Run(Sub()
                   Try
                       SeedIssue("")
                       Dim d = Ui.Forms.frmDesginRpt
                       d.rptId = "1"
                       d.Show()
                       Ui.Pump()
                       ' The same reflection call on OnKeyUp that the designer tests use to press
                       ' Enter.
                       Dim enter = Sub(ctl As Control) GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctl, {New KeyEventArgs(Keys.Enter)})
                       d.cmbFieldNm.SelectedItem = "paramAmt"
                       d.txtLeft.Text = "9000"
                       enter(d.txtLeft)
                       d.cmbFieldNm.SelectedItem = "paramCross"
                       d.cmbVisible.Text = "False"
                       enter(d.cmbVisible)
                       ' The designer is closed before printing. The print then builds its layout
                       ' from the rows just saved.
                       d.Close()

                       strPrintMode = "Portrait"
                       Dim lst = OpenList()
                       Using prv As New Previews
                           lst.PrintToolStripMenuItem.PerformClick()
                           Dim objects = prv.Shown.Single().ReportDefinition.ReportObjects
                           ' Left is the designer's 9000, while Top keeps the seeded 2100.
                           Assert.Equal({9000, 2100}, {objects("paramAmt").Left, objects("paramAmt").Top})
                           Assert.True(objects("paramCross").ObjectFormat.EnableSuppress)
                           ' Only the field hidden in the designer is suppressed.
                           Assert.False(objects("paramPayName").ObjectFormat.EnableSuppress)
                       End Using
                   Finally
                       ResetSettings()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub EveryChequeCanBeListed()
        Ui.Run(Sub()
                   Seed()
                   For i = 1 To 500
                       insertData("Bank_ID,Party_ID,Issue_On,Cheque_Date,ChequeNo,Cheque_Amt", "IssueCheque_Entry_tb", "1,1,'03/01/2026','03/07/2026'," & i & ",10")
                   Next
                   Dim lst = OpenList()
                   ' The list first shows a page of 100.
                   Assert.Equal(100, lst.dgvRcpt.Rows.Count)
                   ' The largest page size takes every cheque.
                   lst.cmbPages.SelectedIndex = lst.cmbPages.Items.Count - 1
                   Assert.Equal(500, lst.dgvRcpt.Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub AFailedListOrPrintIsShown()
        Ui.Run(Sub()
                   Seed()
                   ' A cheque with no dates cannot be listed; the newer one is.
                   insertData("Bank_ID,Party_ID,ChequeNo,Cheque_Amt", "IssueCheque_Entry_tb", "1,1,100001,10")
                   insertData("Bank_ID,Party_ID,Issue_On,Cheque_Date,ChequeNo,Cheque_Amt", "IssueCheque_Entry_tb", "1,1,'03/01/2026','03/07/2026',100002,10")
                   ' The answer is queued before the list opens, because the error for the undated
                   ' cheque is shown while the list loads.
                   Dim shown = Answer("MessageBoxForm", DialogResult.OK)
                   Dim lst = OpenList()
                   Assert.True(shown())
                   Assert.Equal(1, lst.dgvRcpt.Rows.Count)

                   ' Print with no row selected.
                   lst.dgvRcpt.CurrentCell = Nothing
                   shown = Answer("MessageBoxForm", DialogResult.OK)
                   lst.PrintToolStripMenuItem.PerformClick()
                   Assert.True(shown())
                   ' After the failed print the loading image is hidden again.
                   Assert.False(lst.picLoading.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub EmptyListRefusesEditAndPrint()
        Ui.Run(Sub()
                   Dim lst = OpenList()
                   Using msgs As New Messages
                       ClickEdit(lst)
                       lst.PrintToolStripMenuItem.PerformClick()
                       ' Edit and Print each show their own message; Edit's has a second line
                       ' asking for a receipt.
                       Assert.Equal({"There is no Details in List." & vbCrLf & "Please make one Receipt.", "There is no Details in List."}, msgs.Seen)
                   End Using
               End Sub)
    End Sub

End Class
