' Drives the main window. On Load it sizes the form, upgrades an older database by adding missing
' columns, settles the working financial year, fills the dashboard tiles and starts a background
' licence check whose result slides down in a banner. Menu sections open and close through one
' animation that shares the PnlName and pnlSize fields with TimerMenu, and only one section stays
' open at a time. The add items clear the target form's id fields before showing it modally, and
' several items recount the tiles on return. Background threads hand results back through shared
' fields (strLicMsg, bTDSRMD) and reach the UI thread with Invoke or BeginInvoke.
Imports System.Data
Imports Microsoft.VisualBasic
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Partial Public Class frmNewMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the logged-in user's first Working_dates row (column 0 is the year text, column 1 its
    ''' status) and sets strInvYear and lblWorkYr from it. If the year is enabled but earlier than
    ''' the calendar year, frmSelectDate opens unless strChkedWrkDates is filled. A row that is not
    ''' enabled is overwritten with the current financial year, which starts in April. With no row,
    ''' or after the enabled path, the dialog opens while strEnableWorkIng is empty.
    ''' </summary>
    Public Sub WorkingDatesChecking()

        Dim cmd As OleDbCommand
        Dim adp As OleDbDataAdapter
        Dim ds As DataSet
        Dim strToYear As Integer
        Dim strWrkYrVal As String = ""
        Dim strWrkStatus As String = ""
        Dim strWorkingYrForApplication As String = ""
        Dim i As Integer
        cmd = New OleDbCommand
        adp = New OleDbDataAdapter
        ds = New DataSet
        i = 0
        Try
            ' Closes con first in case an earlier caller left it open, because opening an already
            ' open OleDbConnection throws.
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "Select * from Working_dates where User_Id=?"
            cmd.Parameters.AddWithValue("@User_Id", strLoginID)
            adp.SelectCommand = cmd
            adp.Fill(ds, "Working_dates")
            ' Only row 0 is read, since i stays 0, so any further rows for the same user are
            ' ignored.
            If i <= ds.Tables("Working_dates").Rows.Count - 1 Then
                strWrkYrVal = ds.Tables("Working_dates").Rows(i).Item(0)
                ' A later year of the same form is read from its first four digits.
                If strWrkYrVal = "2012/13" Then
                    strToYear = 2012
                    lblWorkYr.Text = "Working On : 2012 to 2013"
                ElseIf strWrkYrVal = "2013/14" Then
                    strToYear = 2013
                    lblWorkYr.Text = "Working On : 2013 to 2014"
                ElseIf strWrkYrVal = "2014/15" Then
                    strToYear = 2014
                    lblWorkYr.Text = "Working On : 2014 to 2015"
                ElseIf strWrkYrVal = "2015/16" Then
                    strToYear = 2015
                    lblWorkYr.Text = "Working On : 2015 to 2016"
                ElseIf strWrkYrVal = "2016/17" Then
                    strToYear = 2016
                    lblWorkYr.Text = "Working On : 2016 to 2017"
                ElseIf strWrkYrVal = "2017/18" Then
                    strToYear = 2017
                    lblWorkYr.Text = "Working On : 2017 to 2018"
                ElseIf strWrkYrVal = "2018/19" Then
                    strToYear = 2018
                    lblWorkYr.Text = "Working On : 2018 to 2019"
                ElseIf strWrkYrVal = "2019/20" Then
                    strToYear = 2019
                    lblWorkYr.Text = "Working On : 2019 to 2020"
                ElseIf strWrkYrVal Like "####/##" Then
                    strToYear = Val(strWrkYrVal.Substring(0, 4))
                    ' + binds tighter than &, so the year is added to before the text is joined.
                    ' "2021/22" gives 2021 and "Working On : 2021 to 2022".
                    lblWorkYr.Text = "Working On : " & strToYear & " to " & strToYear + 1
                End If


                strWrkStatus = ds.Tables("Working_dates").Rows(i).Item(1)

                If strWrkStatus = "Enabled" Then
                    strInvYear = strWrkYrVal
                    ' For example, "2022/23" gives 2022, which is earlier than the year in a 2024
                    ' run. The user is then asked to pick dates unless a choice is already
                    ' recorded in strChkedWrkDates.
                    If strToYear < Date.Today.Year Then

                        If strChkedWrkDates = "" Then
                            frmSelectDate.ShowDialog(Me)
                        End If

                    End If
                Else
                    ' Months 1 to 3 of year Y belong to the financial year that began in April of
                    ' Y-1. Any later month of Y starts year Y.
                    If Date.Today.Month <= 3 Then
                        strWorkingYrForApplication = Date.Today.Year - 1

                    Else
                        strWorkingYrForApplication = Date.Today.Year
                    End If

                    ' The integer year is held here as text, so Substring(2, 2) takes its last two
                    ' digits. For 2023 that is "23", Val adds 1, and the stored value becomes
                    ' "2023/24".
                    strWorkingYrForApplication = strWorkingYrForApplication & "/" & Val(strWorkingYrForApplication.Substring(2, 2)) + 1

                    ' cmd is reused from the select, so its old @User_Id parameter is cleared
                    ' first. OleDb binds ? placeholders by position, so wrk_dts must be added
                    ' before User_Id.
                    cmd.CommandText = "Update Working_dates set wrk_dts=? where User_Id=?"
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@wrk_dts", strWorkingYrForApplication)
                    cmd.Parameters.AddWithValue("@User_Id", strLoginID)
                    cmd.ExecuteNonQuery()
                    strInvYear = strWorkingYrForApplication
                    ' Marking strEnableWorkIng as "Updated" stops the check below from opening the
                    ' dialog right after the year has been written.
                    strEnableWorkIng = "Updated"

                End If

                ' Both branches reach this check. Only the update branch sets strEnableWorkIng, so
                ' the enabled path comes here whenever the flag is still empty.
                If strEnableWorkIng = "" Then
                    frmSelectDate.ShowDialog(Me)
                End If

            Else
                ' No Working_dates row for the user: strInvYear keeps its previous value, and the
                ' dialog opens unless the flag is already set.
                If strEnableWorkIng = "" Then
                    frmSelectDate.ShowDialog(Me)
                End If

            End If
        Catch ex As Exception
            ' The error is only reported. Execution continues to the Close below, so the
            ' connection is closed on failure as well.
            MsgBox("Error during Working Year : " & ex.Message)
        End Try
        con.Close()

    End Sub


#Region "show data"
    ''' <summary>
    ''' Fills the dashboard tiles with COUNT queries: three cheque counts from Deposite_Entry_tb and
    ''' the issued count from IssueCheque_Entry_tb. One command, adapter and DataSet are reused for
    ''' all of them. An exception ends the method quietly, and tiles not yet reached keep their old
    ''' text.
    ''' </summary>
    Sub showDataOnLables()
        Try
            Dim cmd As New OleDbCommand
            Dim ds As New DataSet
            Dim adp As New OleDbDataAdapter
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            Dim bounceCount, clearCount As Integer
            Dim cancelled, totPrcess As Integer
            bounceCount = 0
            clearCount = 0
            cancelled = 0
            totPrcess = 0

            cmd.Connection = con
            ' In Process counts cheques dated today or earlier, while the other statuses count
            ' only rows whose StatusDate is today. The date is written as an Access #...# literal
            ' with the month first.
            cmd.CommandText = "select count(DepositeID) as INProcess from Deposite_Entry_tb where Status='In Process' and Payment_type='Cheque' and ChequeDate<=#" & Format(Date.Today, "MM/dd/yyyy") & "# "
            adp.SelectCommand = cmd
            adp.Fill(ds, "LabelDtls")
            If ds.Tables("LabelDtls").Rows.Count - 1 >= 0 Then
                totPrcess = Val(ds.Tables("LabelDtls").Rows(0).Item("INProcess").ToString)
            End If
            ' Fill appends to an existing table of the same name. Clearing the rows after each
            ' read makes the next query's single count land in row 0.
            ds.Tables("LabelDtls").Rows.Clear()

            cmd.CommandText = "select count(DepositeID) as InClear from Deposite_Entry_tb where Status='Clear' and Payment_type='Cheque' and StatusDate=#" & Format(Date.Today, "MM/dd/yyyy") & "# "
            adp.SelectCommand = cmd
            adp.Fill(ds, "LabelDtls")
            If ds.Tables("LabelDtls").Rows.Count - 1 >= 0 Then
                clearCount = Val(ds.Tables("LabelDtls").Rows(0).Item("InClear").ToString)
            End If
            ds.Tables("LabelDtls").Rows.Clear()

            cmd.CommandText = "select count(DepositeID) as INCANCELLED from Deposite_Entry_tb where Status='Cancelled' and Payment_type='Cheque' and StatusDate=#" & Format(Date.Today, "MM/dd/yyyy") & "# "
            adp.SelectCommand = cmd
            adp.Fill(ds, "LabelDtls")
            If ds.Tables("LabelDtls").Rows.Count - 1 >= 0 Then
                cancelled = Val(ds.Tables("LabelDtls").Rows(0).Item("INCANCELLED").ToString)
            End If
            ds.Tables("LabelDtls").Rows.Clear()

            cmd.CommandText = "select count(DepositeID) as INBounce from Deposite_Entry_tb where Status='Bounce' and Payment_type='Cheque' and StatusDate=#" & Format(Date.Today, "MM/dd/yyyy") & "# "
            adp.SelectCommand = cmd
            adp.Fill(ds, "LabelDtls")
            If ds.Tables("LabelDtls").Rows.Count - 1 >= 0 Then
                bounceCount = Val(ds.Tables("LabelDtls").Rows(0).Item("INBounce").ToString)
            End If
            ds.Tables("LabelDtls").Rows.Clear()


            lblShowDlyClear.Text = clearCount
            lblShowTotalProcess.Text = totPrcess
            lblShowBounce.Text = bounceCount

            ' Issued cheques count when their Cheque_Date is today or earlier. Using a separate
            ' table name, "issued", keeps this result apart from LabelDtls.
            cmd.CommandText = "select count(Issu_ChqID) as issued from IssueCheque_Entry_tb where Status='Issued'  and Cheque_Date<=#" & Format(Date.Today, "MM/dd/yyyy") & "#"
            adp.SelectCommand = cmd
            adp.Fill(ds, "issued")
            If ds.Tables("issued").Rows.Count - 1 >= 0 Then
                lblShowIssuedChq.Text = ds.Tables("issued").Rows(0).Item("issued").ToString
            End If
            ds.Tables("issued").Rows.Clear()

            ds.Dispose()
            con.Close()
        Catch ex As Exception

        End Try


    End Sub
#End Region

    ''' <summary>
    ''' The steps run in a fixed order: size the window, read settings, upgrade the schema, settle
    ''' the working year, then start the licence thread and the timers and open the customer
    ''' section. WorkingDatesChecking may show a modal dialog, so everything after it waits for that
    ''' dialog to close.
    ''' </summary>
    Private Sub frmNewMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim wid, hi As Integer
        ' The window fills the primary screen less 10 px across and 40 px down, so a 1920×1080
        ' screen gives 1910×1040.
        wid = Screen.PrimaryScreen.Bounds.Width - 10
        hi = Screen.PrimaryScreen.Bounds.Height - 40

        Me.Size = New Size(wid, hi)
        Dim leftWid, hgt As Integer
        ' Half of any slack left after sizing becomes the offset. If the size was applied in full,
        ' leftWid is 10 and hgt is 5, placing the form at (5, 2), because the Double 2.5 rounds to
        ' the even 2 when converted to Integer.
        leftWid = wid + 10 - Me.Width
        hgt = hi + 5 - Me.Height
        Me.Location = New Point(leftWid / 2, hgt / 2)

        ' The content panel keeps an 80 px horizontal and 150 px vertical margin inside the
        ' window.
        pnlAllCont.Size = New Size(wid - 80, hi - 150)
        pnlModeDetails.Size = New Size(pnlTop.Width, pnlModeDetails.Height)

        lblVersion.Text = "Version : " & Application.ProductVersion
        lblLogNm.Text = "Hi, " & strLoginNm
        showDataOnLables()

        TodaysDay = DateTime.Now.DayOfWeek.ToString
        getSMTPSetting()
        ' These shared strings are set before timAutoBk starts, and its first tick comes 5 s
        ' later.
        strDateBKUP = Format(Date.Today, "dd")
        strMonthBKUP = Format(Date.Today, "MMM")
        strYearBKUP = Format(Date.Today, "yy")

        timAutoBk.Interval = 5000
        timAutoBk.Start()

        lblDate.Text = Format(Date.Today, "dd/MM/yyyy")
        lblDay.Text = Format(Date.Today, "dddd")


        Dim CmdDayChk As OleDbCommand
        CmdDayChk = New OleDbCommand
        ' The select probes for the IssueType column: it throws only when the column is missing,
        ' and only then does the catch add the four newer columns and fill in defaults. A database
        ' that already has IssueType skips the whole upgrade. If any step in the catch throws, the
        ' inner catch skips the remaining steps.
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            CmdDayChk.Connection = con
            CmdDayChk.CommandText = "Select IssueType from IssueCheque_Entry_tb"
            ' The reader's rows are never used; all that matters is whether the command throws.
            CmdDayChk.ExecuteReader()
            con.Close()
        Catch ex As Exception
            Try

                If con.State <> ConnectionState.Closed Then con.Close()
                con.Open()
                CmdDayChk.Connection = con
                CmdDayChk.CommandText = "ALTER TABLE IssueCheque_Entry_tb ADD COLUMN IssueType Text(100)"
                CmdDayChk.ExecuteNonQuery()
                CmdDayChk.CommandText = "ALTER TABLE Comapany_General_Setting_tb ADD COLUMN PopUpNegative Text(100)"
                CmdDayChk.ExecuteNonQuery()
                CmdDayChk.CommandText = "ALTER TABLE Company_Details_tb ADD COLUMN PortraitCryNm Text(100)"
                CmdDayChk.ExecuteNonQuery()
                CmdDayChk.CommandText = "ALTER TABLE Company_Details_tb ADD COLUMN LandScapCryNm Text(100)"
                CmdDayChk.ExecuteNonQuery()
                ' Existing rows are given 'Cheque', 'False' and the two report names, so the new
                ' columns hold values before GetcmpDtls reads them at the end of Load.
                CmdDayChk.CommandText = "Update IssueCheque_Entry_tb set IssueType='Cheque'"
                CmdDayChk.ExecuteNonQuery()
                CmdDayChk.CommandText = "Update Comapany_General_Setting_tb set PopUpNegative='False'"
                CmdDayChk.ExecuteNonQuery()
                CmdDayChk.CommandText = "Update Company_Details_tb set PortraitCryNm='cryChqPortrait',LandScapCryNm='cryChqLandscap'"
                CmdDayChk.ExecuteNonQuery()
                con.Close()
            Catch ex1 As Exception

            End Try


        End Try

        ' Asked before the licence check starts, so the banner comes down when the window is shown.
        WorkingDatesChecking()
        ' The banner starts hidden 80 px above its place. TimerProgressive slides it in once
        ' FillDelegateData runs.
        pnlModeDetails.Location = New Point(0, -80)
        ' Cleared before the thread starts, so the banner shows only the value the thread
        ' produces.
        strLicMsg = ""
        t1 = New Threading.Thread(AddressOf callFunOfFromThread)
        t1.Start()
        ' Re-centres the form on the working area, which excludes the taskbar, in place of the
        ' position set earlier.
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
        AddHandler picClose.MouseEnter, AddressOf picClose_MouseEnter
        AddHandler picClose.MouseLeave, AddressOf picClose_MouseLeave
        TimerMenu.Stop()
        lblTime.Text = Format(TimeOfDay, "HH:mm")
        lblTime.Font = New Font(lblTime.Font, FontStyle.Underline)
        timDateTime.Start()
        ' tlpMnuChqBk is not set here, but the call below collapses it along with every other
        ' section except the customer one.
        tlpMnuCust.Height = 38
        tlpMnuDep.Height = 38
        tlpMnuBnk.Height = 38
        tlpMnuIssue.Height = 38
        tlpMnuPDC.Height = 38
        tlpMnuWIth.Height = 38
        ' The event args are passed as Nothing, which the handler never reads. tlpMnuCust is 38 at
        ' this point, so it animates open to 108.
        picCust_MouseClick(sender, Nothing)
        ' Company settings are read last, after the upgrade above has added the columns GetcmpDtls
        ' reads.
        GetcmpDtls()
    End Sub

#Region "Menu panels"
    Private Sub picBnk_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBnk.MouseClick, lblBnk.MouseClick
        MenuOpenClose(tlpMnuBnk, picBnk)
    End Sub

    Private Sub picRcdBill_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picRcdBill.MouseClick, lblChqBk.MouseClick
        MenuOpenClose(tlpMnuChqBk, picRcdBill)
    End Sub

    Private Sub picCust_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCust.MouseClick, lblCust.MouseClick
        MenuOpenClose(tlpMnuCust, picCust)
    End Sub

    Private Sub picRcpt_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picRcpt.MouseClick, lblRcpt.MouseClick
        MenuOpenClose(tlpMnuIssue, picRcpt)
    End Sub

    Private Sub picBill_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBill.MouseClick, lblBill.MouseClick
        MenuOpenClose(tlpMnuDep, picBill)
    End Sub

    Private Sub picRtLoan_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picRtLoan.MouseClick, lblRtLoan.MouseClick
        MenuOpenClose(tlpMnuPDC, picRtLoan)
    End Sub

    Private Sub picAdjust_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picAdjust.MouseClick, lblAdjust.MouseClick
        MenuOpenClose(tlpMnuWIth, picAdjust)
    End Sub

    ''' <summary>
    ''' Opens the clicked section, or closes it when it is open; the other sections close at once.
    ''' TimerMenu then moves PnlName's height to pnlSize: 38 shows the header row, 108 both rows.
    ''' </summary>
    Private Sub MenuOpenClose(ByVal tlpMnu As TableLayoutPanel, ByVal picMnu As PictureBox)
        ' The two arrays pair by index: tlpAll(i) is the section whose arrow is picAll(i), so both
        ' must list their items in the same order.
        Dim tlpAll() As TableLayoutPanel = {tlpMnuBnk, tlpMnuChqBk, tlpMnuCust, tlpMnuIssue, tlpMnuDep, tlpMnuPDC, tlpMnuWIth}
        Dim picAll() As PictureBox = {picBnk, picRcdBill, picCust, picRcpt, picBill, picRtLoan, picAdjust}
        TimerMenu.Stop()
        For i As Integer = 0 To tlpAll.Length - 1
            ' Other sections snap shut with no animation, and every arrow resets to pointing down.
            ' The clicked section keeps its current height so the timer can animate from it.
            If tlpAll(i) IsNot tlpMnu Then tlpAll(i).Height = 38
            picAll(i).Image = My.Resources.DownArrow_N
        Next
        PnlName = tlpMnu
        ' Any height above 38 counts as open. Clicking a section while it is still growing toward
        ' 108 turns it back toward 38.
        If tlpMnu.Height > 38 Then
            pnlSize = 38
        Else
            pnlSize = 108
            picMnu.Image = My.Resources.UpArrow_N
        End If
        TimerMenu.Start()
    End Sub

    Private Sub TimerMenu_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerMenu.Tick
        ' Moves 10 px per tick and clamps at pnlSize. Going from 38 to 108 takes 7 ticks, and the
        ' timer stops on exact equality.
        If PnlName.Height < pnlSize Then
            PnlName.Height = Math.Min(PnlName.Height + 10, pnlSize)
        Else
            PnlName.Height = Math.Max(PnlName.Height - 10, pnlSize)
        End If
        If PnlName.Height = pnlSize Then TimerMenu.Stop()
    End Sub
#End Region

#Region "Window"
    ''' <summary>
    ''' The title bar and the banner parts share this handler, so pressing any of them starts a
    ''' drag. The press position is stored relative to the control that was pressed.
    ''' </summary>
    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, lblTag.MouseDown, lblTrialDaysLeft.MouseDown, pnlContTrial.MouseDown, pnlModeDetails.MouseDown, pnlTagTrail.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove, lblTag.MouseMove, lblTrialDaysLeft.MouseMove, pnlContTrial.MouseMove, pnlModeDetails.MouseMove, pnlTagTrail.MouseMove
        If IsFormBeingDragged Then
            Dim temp As Point = New Point()
            ' Windows Forms captures the mouse for the pressed control, which moves with the form.
            ' e.X - MouseDownX is therefore how far the pointer has moved since the press.
            temp.X = Me.Location.X + (e.X - MouseDownX)
            temp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = temp
            temp = Nothing
        End If
    End Sub

    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, lblTag.MouseUp, lblTrialDaysLeft.MouseUp, pnlContTrial.MouseUp, pnlModeDetails.MouseUp, pnlTagTrail.MouseUp
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

    Private Sub picMin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMin.Click, minimizeSetMnu.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub picClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picClose.Click, ExitSetMnu.Click
        ' frmMessgage is a shared form instance: its buttons and text are set every time before it
        ' is shown, and strClickbtn is read after the dialog returns.
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = True
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        frmMessgage.btnClose.Text = "Cancel"
        frmMessgage.lblMessage.Text = "Are You Sure You Want to Exit?"
        frmMessgage.ShowDialog(Me)
        ' Any other answer, including Cancel, leaves the application running.
        If frmMessgage.strClickbtn = "Ok" Then
            Application.Exit()
        End If
    End Sub

    ' Joined by AddHandler in Load.
    Private Sub picClose_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        picClose.Image = My.Resources.Close_O
    End Sub

    Private Sub picClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        picClose.Image = My.Resources.Close
    End Sub

    Private Sub picMin_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMin.MouseEnter
        picMin.Image = My.Resources.Minimize_O
    End Sub

    Private Sub picMin_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMin.MouseLeave
        picMin.Image = My.Resources.Minimize_N
    End Sub

    Private Sub picSetting_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picSetting.MouseEnter
        picSetting.Image = My.Resources.Setting_O
    End Sub

    Private Sub picSetting_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picSetting.MouseLeave
        picSetting.Image = My.Resources.Setting_N
    End Sub

    Private Sub picUser_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picUser.MouseEnter
        picUser.Image = My.Resources.UserSetting_O
    End Sub

    Private Sub picUser_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picUser.MouseLeave
        picUser.Image = My.Resources.UserSetting_N
    End Sub

    Private Sub picChange_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picChange.Enter, picChange.MouseEnter
        picChange.Image = My.Resources.PassChng_O
    End Sub

    Private Sub picChange_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picChange.Leave, picChange.MouseLeave
        picChange.Image = My.Resources.PassChng_N
    End Sub

    ''' <summary>
    ''' The date and day are refreshed as well, so both labels roll over at midnight without a
    ''' restart.
    ''' </summary>
    Private Sub timDateTime_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timDateTime.Tick
        lblTime.Text = Format(TimeOfDay, "HH:mm")
        lblDate.Text = Format(Date.Today, "dd/MM/yyyy")
        lblDay.Text = Format(Date.Today, "dddd")
    End Sub
#End Region

    Private Sub logSetMnu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles logSetMnu.Click
        ' Only an Abort result from the log-off dialog ends the application; any other result
        ' keeps this window open.
        If frmLogOff.ShowDialog(Me) = DialogResult.Abort Then Application.Exit()
    End Sub

    Private Sub ChangeWrkSetMnu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChangeWrkSetMnu.Click
        frmSelectDate.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' GetcmpDtls runs after the dialog closes, so the header label and the shared company settings
    ''' reflect any edits.
    ''' </summary>
    Private Sub lblCompNm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCompNm.Click
        frmCmpDetails.strCmpFrom = "main"
        frmCmpDetails.ShowDialog(Me)
        GetcmpDtls()
    End Sub

#Region "getSettingfromcompanyTable"

    ''' <summary>
    ''' Copies the mail server, port, sender and password from the first SMTPdata_tb row into shared
    ''' strings. With no row, Rows(0) throws and the empty catch leaves the strings as they were.
    ''' </summary>
    Friend Sub getSMTPSetting()
        Dim cmd As New OleDbCommand
        Dim ds As New DataSet
        Dim adp As New OleDbDataAdapter
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "select * from SMTPdata_tb"
            adp.SelectCommand = cmd
            adp.Fill(ds, "SMTPdata_tb")
            strSMTP = ds.Tables("SMTPdata_tb").Rows(0).Item("SMTP_Value").ToString
            strSMTPPortNo = ds.Tables("SMTPdata_tb").Rows(0).Item("Port_No").ToString
            strSMTPEmail = ds.Tables("SMTPdata_tb").Rows(0).Item("Email_From").ToString
            strSMTPPass = ds.Tables("SMTPdata_tb").Rows(0).Item("Email_Pass").ToString
            ds.Tables("SMTPdata_tb").Rows.Clear()
            con.Close()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' The timer stops itself before starting the worker. No second check begins until
    ''' RmndrDelgateData restarts it.
    ''' </summary>
    Private Sub timRmder_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timRmder.Tick
        timRmder.Stop()
        tRmdr = New Threading.Thread(AddressOf callFunOfForRmnder)
        tRmdr.Start()
    End Sub
    Private Sub callFunOfForRmnder()
        getTDSREminder()
        t1.Abort()
    End Sub
#Region "Forms"
    Private Sub AddNewCustMnu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddNewCustMnu.Click, mnuAddCust.Click
        ' A default form instance keeps its field values between openings, so the id is blanked
        ' each time before the dialog is shown.
        frmCreateCust.strPartyId = ""
        frmCreateCust.ShowDialog(Me)
    End Sub

    Private Sub custlistCustMnu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles custlistCustMnu.Click, mnuCustList.Click
        frmCustList.ShowDialog(Me)
    End Sub

    Private Sub NewBankToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewBankToolStripMenuItem.Click, mnuAddBnk.Click
        frmBankDetails.strBankId = ""
        frmBankDetails.ShowDialog(Me)
    End Sub

    Private Sub BnkLstToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BnkLstToolStripMenuItem.Click, mnuBnkList.Click
        frmBankList.ShowDialog(Me)
    End Sub

    Private Sub AddNewDepToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddNewDepToolStripMenuItem.Click, mnuDeposite.Click
        frmDepositeDetails.strFrom = ""
        frmDepositeDetails.strDepoId = ""
        frmDepositeDetails.ShowDialog(Me)
    End Sub

    Private Sub DepListToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DepListToolStripMenuItem.Click, mnuDepList.Click
        frmDepositList.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' The four dashboard tiles (count and caption) open the drill-down list in their mode.
    ''' </summary>
    Private Sub lblShowTotalProcess_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblShowTotalProcess.Click, Label2.Click
        ShowMainList("Inprocess")
    End Sub

    Private Sub lblShowBounce_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblShowBounce.Click, Label3.Click
        ShowMainList("bounce")
    End Sub

    Private Sub lblShowIssuedChq_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblShowIssuedChq.Click, Label4.Click
        ShowMainList("Issued")
    End Sub

    Private Sub lblShowDlyClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblShowDlyClear.Click, Label5.Click
        ShowMainList("Clear")
    End Sub

    ''' <summary>
    ''' strReportFrom is set before the modal list opens. The tiles are recounted after it closes so
    ''' they reflect anything changed while it was open.
    ''' </summary>
    Private Sub ShowMainList(ByVal strFrom As String)
        strReportFrom = strFrom
        frmDepositeMainList.ShowDialog(Me)
        showDataOnLables()
    End Sub

    Private Sub AddNewIssueToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddNewIssueToolStripMenuItem.Click, mnuIssue.Click
        frmIssueCheqDtls.strFrom = ""
        frmIssueCheqDtls.strIssueChqBkId = ""
        frmIssueCheqDtls.ShowDialog(Me)
    End Sub

    Private Sub IssueListToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IssueListToolStripMenuItem.Click, mnuIssueLst.Click
        frmIssueList.ShowDialog(Me)
        showDataOnLables()
    End Sub

    Private Sub AddChqToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddChqToolStripMenuItem.Click, mnuNewChq.Click
        frmChqBookDtls.strFrom = ""
        frmChqBookDtls.strChqBkId = ""
        frmChqBookDtls.ShowDialog(Me)
    End Sub

    Private Sub ChqLstToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChqLstToolStripMenuItem.Click, mnuChqList.Click
        frmChqBookList.ShowDialog(Me)
    End Sub

    Private Sub AddPDCToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddPDCToolStripMenuItem.Click, mnuAddPDC.Click
        frmPDCDetails.strFrom = ""
        frmPDCDetails.strPDCId = ""
        frmPDCDetails.ShowDialog(Me)
        showDataOnLables()
    End Sub

    Private Sub PDCListToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PDCListToolStripMenuItem.Click, mnuRtLoanLst.Click
        frmPDCList.ShowDialog(Me)
        showDataOnLables()
    End Sub

    Private Sub NewWithToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewWithToolStripMenuItem.Click
        frmCashWithdraw.strFrom = ""
        frmCashWithdraw.strCashId = ""
        frmCashWithdraw.ShowDialog(Me)
    End Sub

    Private Sub mnuNewWithdraw_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles mnuNewWithdraw.MouseDown
        ' This item reacts on MouseDown and reuses the click handler, passing the MouseEventArgs
        ' on as plain EventArgs.
        NewWithToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub WithdListToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WithdListToolStripMenuItem.Click
        frmCashWithdrawList.ShowDialog(Me)
    End Sub

    Private Sub mnuWithdrawList_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles mnuWithdrawList.MouseDown
        WithdListToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ReportsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportsToolStripMenuItem.Click, lblRpt.Click
        frmDesginRpt.rptId = "1"
        frmDesginRpt.ShowDialog(Me)
    End Sub
#End Region

    Delegate Sub RmderMain()
    ''' <summary>
    ''' Runs on tRmdr. The condition looks for receipts in the company's own
    ''' strCmpId_Recpt_Details_tb whose Rcpt_Applicable is set (not 'None' or empty) and whose
    ''' Rcpt_No has no row in strCmpId_Applicable_tb. The result is stored in bTDSRMD.
    ''' </summary>
    Private Sub getTDSREminder()
        If isNoPresent("Rcpt_No", strCmpId & "_Recpt_Details_tb", "Rcpt_Applicable not in('None','') and Rcpt_No not in(select Rcpt_No from " & strCmpId & "_Applicable_tb)") Then
            bTDSRMD = True
        Else
            bTDSRMD = False
        End If
        ' Invoke runs RmndrDelgateData on the thread that owns lblReminder and waits for it to
        ' finish, because picRmdr and timRmder may only be touched there.
        lblReminder.Invoke(New RmderMain(AddressOf RmndrDelgateData))
    End Sub
    ''' <summary>
    ''' Shows or hides the reminder icon, then restarts the cycle so the next check runs 50 s after
    ''' this one ends.
    ''' </summary>
    Private Sub RmndrDelgateData()
        If bTDSRMD Then
            picRmdr.Visible = True
        Else
            picRmdr.Visible = False
        End If
        timRmder.Interval = 50000
        timRmder.Start()
    End Sub
#End Region

    ''' <summary>
    ''' Thread body for t1, started from Load and again from FillDelegateData.
    ''' </summary>
    Private Sub callFunOfFromThread()

        LicenceDtls()

        ' FillDelegateData may have put a new thread in t1 by now: this thread ends itself only.
        Threading.Thread.CurrentThread.Abort()

    End Sub
    ''' <summary>
    ''' Runs on t1: decides strLicMsg from the company's SerialKey_tb row (local database, con1) and
    ''' hands it to FillDelegateData on the UI thread. A clock earlier than the key's BuyDate gives
    ''' "SysDt", a stored key unlike getLicenceKey(SerialKey, ProductCode, company name) "Invalid",
    ''' a good key the expiry text of getExpireDtlsEssent; no row, or any exception, the trial text.
    ''' </summary>
    Private Sub LicenceDtls()
        Dim objSerial As New WinJavaCompiler.JKeyCompWin
        Dim cmd As New OleDbCommand
        Dim ds As New DataSet
        Dim adp As New OleDbDataAdapter
        Dim strLicenceKey As String = ""
        Dim dtBuy As Date
        ' The schema keeps nothing for a trial (no key row is the trial), so the trial is not counted
        ' and has no set length: every start without a key row shows this same text.
        Dim strTrialMsg As String = "Trial Version"
        Try
            If con1.State <> 0 Then con1.Close()
            con1.Open()
            cmd.Connection = con1
            cmd.CommandText = "select * from SerialKey_tb where CompId=?"
            cmd.Parameters.AddWithValue("@CompId", strCmpId)
            adp.SelectCommand = cmd
            adp.Fill(ds, "SerialKey_tb")
            con1.Close()
            If ds.Tables("SerialKey_tb").Rows.Count > 0 Then
                ' strCmpName is set only at the end of Load, so the name is read here.
                strLic_Cmp = GetValuefromID("Company_Name", "Company_Details_tb", "CompId=" & Val(strCmpId))
                strSerialKey = ds.Tables("SerialKey_tb").Rows(0).Item("SerialKey").ToString
                strLicenceKey = ds.Tables("SerialKey_tb").Rows(0).Item("LicenceKey").ToString
                strProductCode = ds.Tables("SerialKey_tb").Rows(0).Item("ProductCode").ToString
                ' CDate throws on a null or non-date BuyDate, which lands in the catch and gives
                ' the trial text.
                dtBuy = CDate(ds.Tables("SerialKey_tb").Rows(0).Item("BuyDate"))
                strBuyDt = Format(dtBuy, "dd/MM/yyyy")
                ' Only the date part is compared. A clock set to any day before the purchase gives
                ' "SysDt", even when the key is correct.
                If Date.Today < dtBuy.Date Then
                    strLicMsg = "SysDt"
                ElseIf strLicenceKey = "" Or strLicenceKey <> CStr(objSerial.getLicenceKey(strSerialKey, strProductCode, strLic_Cmp)) Then
                    strLicMsg = "Invalid"
                Else
                    ' The library names its marker files by company (strCmpId) and software (strMsg);
                    ' Nothing from it means more than 15 days are left.
                    strLicMsg = objSerial.getExpireDtlsEssent(dtBuy, strCmpId, strMsg)
                    ' VB's = treats Nothing and "" as equal, so a Nothing result also becomes
                    ' "Licensed".
                    If strLicMsg = "" Then strLicMsg = "Licensed"
                End If
            Else
                strLicMsg = strTrialMsg
            End If
        Catch ex As Exception
            ' The library's drive functions throw under Mono (Environment.SystemDirectory is empty):
            ' a failure is never a licence.
            strLicMsg = strTrialMsg
        End Try
        ' Posted with BeginInvoke, not waited for: under Mono an Invoke made while Load still runs
        ' runs on this thread, and a wait on a window closed meanwhile keeps the process alive.
        Try
            lblTrialDaysLeft.BeginInvoke(New RmderMain(AddressOf FillDelegateData))
        Catch ex As Exception
            ' The window was closed before the check ended.
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the UI thread after each licence check. It warns on "Invalid" or "SysDt", then
    ''' slides the banner down showing strLicMsg as it stands.
    ''' </summary>
    Private Sub FillDelegateData()
        frmMessgage.strMsgType = "Warning"
        frmMessgage.strMsgButton = "Diff"
        ' Only Ok is offered, and the application keeps running after either warning.
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        If strLicMsg = "Invalid" Then
            frmMessgage.lblMessage.Text = "Invalid Licence Key"

            frmMessgage.ShowDialog(Me)
            Dim cmd As New OleDbCommand
            Try
                If con1.State <> 0 Then con1.Close()
                con1.Open()
                cmd.Connection = con1
                ' Deleting the key row means the new t1 check started below finds no row and
                ' reports the trial text. That text then replaces "Invalid" on the banner.
                cmd.CommandText = "Delete From SerialKey_tb where CompId=?"
                cmd.Parameters.AddWithValue("@CompId", strCmpId)

                cmd.ExecuteNonQuery()
                t1 = New Threading.Thread(AddressOf callFunOfFromThread)
                t1.Start()
            Catch ex As Exception

            End Try


        ElseIf strLicMsg = "SysDt" Then
            frmMessgage.strMsgType = "Warning"
            frmMessgage.lblMessage.Text = "Please Change System Date"
            frmMessgage.ShowDialog(Me)

        End If
        ' An empty strLicMsg runs the check again on a fresh t1.
        If strLicMsg = "" Then
            t1 = New Threading.Thread(AddressOf callFunOfFromThread)
            t1.Start()
        End If
        ' The label is set after the timer starts, but the first tick cannot run until this method
        ' returns, so the banner slides in with its text already in place.
        TimerProgressive.Start()
        lblTrialDaysLeft.Text = strLicMsg

    End Sub

#Region "Licence banner"
    ' The banner slides down to 0, stays TimerAutoHide's 5 s, then slides back up to -80.
    Private Sub TimerProgressive_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerProgressive.Tick
        ' Moving 4 px per tick from -80 reaches 0 in 20 ticks. Math.Min stops a start position
        ' that is not a multiple of 4 from overshooting.
        pnlModeDetails.Top = Math.Min(pnlModeDetails.Top + 4, 0)
        If pnlModeDetails.Top = 0 Then
            TimerProgressive.Stop()
            TimerAutoHide.Start()
        End If
    End Sub

    Private Sub TimerAutoHide_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerAutoHide.Tick
        ' Stopping first makes the wait a single interval.
        TimerAutoHide.Stop()
        TimerProgMinus.Start()
    End Sub

    Private Sub TimerProgMinus_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerProgMinus.Tick
        ' Uses the same 4 px step upward, clamped at -80, where Load first placed the banner.
        pnlModeDetails.Top = Math.Max(pnlModeDetails.Top - 4, -80)
        If pnlModeDetails.Top = -80 Then TimerProgMinus.Stop()
    End Sub

    Private Sub picPnlClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picPnlClose.Click
        ' All three timers are stopped so none of them moves the banner back after it is closed.
        TimerProgressive.Stop()
        TimerAutoHide.Stop()
        TimerProgMinus.Stop()
        pnlModeDetails.Top = -80
    End Sub

    Private Sub btnRegister_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        frmRegistration.ShowDialog(Me)
    End Sub
#End Region

    ''' <summary>
    ''' Loads the company name, address and print and entry settings for strCmpId from the two
    ''' joined company tables into shared fields, and shows the name in lblCompNm. The join needs a
    ''' Comapany_General_Setting_tb row with the same CompId. Without one, Rows(0) throws and the
    ''' previous values stay.
    ''' </summary>
    Friend Sub GetcmpDtls()
        Dim cmd As New OleDbCommand
        Dim ds As New DataSet
        Dim adp As New OleDbDataAdapter
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "select * from Company_Details_tb c,Comapany_General_Setting_tb cg where c.CompId= cg.CompId and c.CompId=?"
            cmd.Parameters.AddWithValue("@CompId", strCmpId)
            adp.SelectCommand = cmd
            adp.Fill(ds, "Comp_dtls")
            strCmpName = ds.Tables("Comp_dtls").Rows(0).Item("Company_Name").ToString
            lblCompNm.Text = strCmpName
            strCmpAdd = ds.Tables("Comp_dtls").Rows(0).Item("Company_Address").ToString
            ' PortraitCryNm, LandScapCryNm and PopUpNegative are the columns Load adds to older
            ' databases. Without them these lookups throw, and the fields after them are not read.
            strCryPortNm = ds.Tables("Comp_dtls").Rows(0).Item("PortraitCryNm").ToString
            strCryLandNm = ds.Tables("Comp_dtls").Rows(0).Item("LandScapCryNm").ToString
            strSave = ds.Tables("Comp_dtls").Rows(0).Item("SaveAllow").ToString
            strAllwEsc = ds.Tables("Comp_dtls").Rows(0).Item("EscapAllow").ToString
            strChkSettSign = ds.Tables("Comp_dtls").Rows(0).Item("SignAllow").ToString
            strSignOnCheque = ds.Tables("Comp_dtls").Rows(0).Item("chq_text").ToString
            strChkBalAmt = ds.Tables("Comp_dtls").Rows(0).Item("ShowBal").ToString
            strChkUpper = ds.Tables("Comp_dtls").Rows(0).Item("PrintUpperCase").ToString
            strChkSettParty = ds.Tables("Comp_dtls").Rows(0).Item("Auto_Create").ToString
            strPrintMode = ds.Tables("Comp_dtls").Rows(0).Item("PrintMode").ToString
            strChkAllowNegative = ds.Tables("Comp_dtls").Rows(0).Item("PopUpNegative").ToString


            ds.Tables("Comp_dtls").Rows.Clear()
            ds.Dispose()
            adp.Dispose()
            con.Close()
        Catch ex As Exception

        End Try



    End Sub

End Class
