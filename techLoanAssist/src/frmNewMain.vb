' Main window form that runs idle-time auto log-off and a timed daily database backup, and opens
' the settings and change-password dialogs. Each time the form becomes visible, getAutoLogOff
' reads the signed-in user's idle settings into iTimeMnu and strLogOffValue and starts tim only
' when the flag is "Yes"; tim_Tick then compares the Win32 last-input tick with GetTickCount.
' timAutoBk_Tick reads the schedule from AutoBackUp_db and the log in UserLog_BackUp_dtls, copies
' the database file, then logs the day. Both paths share the con connection and close it first if
' it is still open.
Imports System
Imports System.IO.Path
Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports System.Threading
Imports System.Diagnostics
Imports System.Drawing.Drawing2D
Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmNewMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if disposing the component container
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DepToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNewDepToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DepListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InterestInvoiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNewIntToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IntListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReceivedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNewRecvToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecvListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PDCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddPDCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PDCListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlanningToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BankToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewBankToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BnkLstToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WithdToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewWithToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WithdListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefaultBrokerageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefaultInterstToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlpMnuWIth As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlAdjust As System.Windows.Forms.Panel
    Friend WithEvents picAdjust As System.Windows.Forms.PictureBox
    Friend WithEvents lblAdjust As System.Windows.Forms.Label
    Friend WithEvents flwAdjust As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents mnuNewWithdraw As System.Windows.Forms.LinkLabel
    Friend WithEvents mnuWithdrawList As System.Windows.Forms.LinkLabel
    Friend WithEvents FlowLayoutPanel4 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents EmailingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefaultTDSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblWorkYr As System.Windows.Forms.Label
    Friend WithEvents timRmder As System.Windows.Forms.Timer
    Friend WithEvents lblReminder As System.Windows.Forms.Label
    Friend WithEvents picRmdr As System.Windows.Forms.PictureBox
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanel5 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanel6 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanel8 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanel7 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblShowDlyClear As System.Windows.Forms.Label
    Friend WithEvents lblShowIssuedChq As System.Windows.Forms.Label
    Friend WithEvents lblShowBounce As System.Windows.Forms.Label
    Friend WithEvents lblShowTotalProcess As System.Windows.Forms.Label
    Friend WithEvents tlpMnuSetting As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents lblSetting As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel3 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents IssueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNewIssueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IssueListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    Public strSerailActive As String = ""

    Const MAX_MINUTES As Integer = 1
    Dim CurrentMinute, CurrentSecond As Integer

    Public strChkedWrkDates As String = ""
    Public strEnableWorkIng As String = ""

    ''' <summary>
    ''' Shared by getAutoLogOff and timAutoBk_Tick; each closes it first if it is open, so a
    ''' connection left open by an earlier swallowed error does not make Open throw.
    ''' </summary>
    Dim con As New OleDb.OleDbConnection(mdlConnect.constr)
    Dim con1 As New OleDb.OleDbConnection(mdlConnect.constrTemp)

    Dim t1 As Thread
    Dim tRmdr As Thread

    Dim bTDSRMD As Boolean = False

    Dim strLicMsg As String = ""

    Dim strAutoHideCall As String = ""

    ' Global variables to capture the mouse-down-click coordinates:
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    Dim IsFormBeingDragged As Boolean = False

    Dim TodaysDay As String = ""

    ''' <summary>
    ''' Filled again on every backup tick; used to build the backup file name and the once-a-day log
    ''' key.
    ''' </summary>
    Dim strDateBKUP As String = ""
    Dim strMonthBKUP As String = ""
    Dim strYearBKUP As String = ""
    Dim yDate As String = ""

    ''' <summary>
    ''' Set to 1 when today already has a backup row, which blocks a second copy on the same day.
    ''' </summary>
    Dim iCountTotBack As Integer = 0
    Dim strBackPT As String = ""
    Dim strDrive As String = ""

    'For Taking backup
    Private Structure SYSTEMTIME
        ''' <summary>
        ''' Fields are eight 16-bit values in the order of the Win32 SYSTEMTIME layout, so the
        ''' structure can be passed by reference to kernel32.
        ''' </summary>
        Dim wYear As Int16
        Dim wMonth As Int16
        Dim wDayOfWeek As Int16
        Dim wDay As Int16
        Dim wHour As Int16
        Dim wMinute As Int16
        Dim wSecond As Int16
        Dim wMilliseconds As Int16
    End Structure
    'Declare the Signature of the runtime functions
    Private Declare Function SetSystemTime Lib "kernel32" (ByRef lpSystemTime As SYSTEMTIME) As Long
    ''' <summary>
    ''' Milliseconds since the system started, as a signed 32-bit value that wraps around; tim_Tick
    ''' masks the difference to handle this.
    ''' </summary>
    Private Declare Function GetTickCount Lib "kernel32" () As Integer

    'Declare Structure and Function for Autologoff
    Dim iTimeMnu As Integer

    ''' <summary>
    ''' Holds the user's auto log-off flag; only the exact text "Yes" starts the idle timer.
    ''' </summary>
    Dim strLogOffValue As String = ""

#Region "Check User Idle Time"
    ''' <summary>
    ''' Matches the Win32 LASTINPUTINFO layout; dwTime is the tick count of the last keyboard or
    ''' mouse input.
    ''' </summary>
    Private Structure LASTINPUTINFO
        Public cbSize As Int32
        Public dwTime As Int32
    End Structure

    Private Declare Function GetLastInputInfo Lib "user32" (ByRef plii As LASTINPUTINFO) As Boolean

    ''' <summary>
    ''' Each time the main window is shown: Load runs only the first time, and after a log off the
    ''' hidden window is shown again for the new sign-in. Shows that user and company, and starts the
    ''' idle check (getAutoLogOff).
    ''' </summary>
    Private Sub frmNewMain_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Stopping first means a hidden form, for example after tim_Tick hides it, never keeps
        ' checking idle time while the login window is up.
        tim.Stop()
        If Not Me.Visible Then Exit Sub
        lblLogNm.Text = "Hi, " & strLoginNm
        GetcmpDtls()
        showDataOnLables()
        getAutoLogOff()
    End Sub

    ''' <summary>
    ''' Reads the user's IdealTime_tb row and starts the idle check when it says Yes; also called by
    ''' Settings after its auto log-off values are saved.
    ''' </summary>
    Friend Sub getAutoLogOff()
        ' The old timer is stopped and the values reset before the lookup, so a user with no
        ' IdealTime_tb row ends with the timer off.
        tim.Stop()
        Dim cmd As New OleDbCommand
        Try
            iTimeMnu = 0
            strLogOffValue = ""
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "select * from IdealTime_tb where UserID=?"
            cmd.Parameters.AddWithValue("@UserID", strLoginID)
            Dim dr As OleDbDataReader = cmd.ExecuteReader
            If dr.Read Then
                ' Read by position from select *, so column 1 must be the minutes and column 2 the
                ' Yes/No flag in the table's column order.
                iTimeMnu = dr(1)
                strLogOffValue = dr(2).ToString
            End If
            dr.Close()
            con.Close()
        Catch ex As Exception
        End Try
        ' If an error is swallowed before the row is read, strLogOffValue stays empty and the
        ' timer is not restarted.
        If strLogOffValue = "Yes" Then tim.Start()
    End Sub

    ''' <summary>
    ''' Idle milliseconds are the ticks since the last input (taken as unsigned 32-bit, so the wrap
    ''' of the tick count does not matter). Past the user's minutes it logs off as FrmLogOff does.
    ''' </summary>
    Private Sub tim_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tim.Tick
        Dim lii As New LASTINPUTINFO
        ' GetLastInputInfo needs cbSize set to the structure size (8 bytes) before the call, or it
        ' fails.
        lii.cbSize = Marshal.SizeOf(lii)
        If GetLastInputInfo(lii) = False Then Exit Sub
        ' Example: with iTimeMnu = 5 the limit is 300000 ms, so five idle minutes trigger the log
        ' off; with 0 and the flag on, the first tick logs off.
        If ((CLng(GetTickCount()) - lii.dwTime) And &HFFFFFFFFL) >= iTimeMnu * 60000L Then
            ' When the remember setting is "True", the user name and password are left in the
            ' login form.
            If My.Settings.strLoanChkRem <> "True" Then
                frmLogin.txtPW.Text = ""
                frmLogin.cmbUserNM.Text = ""
            End If
            frmLogin.cmbUserNM.Select()
            frmLogin.lblError.Visible = False
            frmLogin.Show()
            ' Hiding fires VisibleChanged, which stops tim; showing the form again later re-reads
            ' the settings for whoever signs in.
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' The automatic backup, the steps of frmSettings' chkDaysForAutoBakup / getAutoBackUp: on the
    ''' day of AutoBackUp_db (or "All") at its hour, once a day as UserLog_BackUp_dtls records, the
    ''' database the program uses is copied to &lt;path&gt;\AutoBackUP; the day is recorded once the copy is made.
    ''' </summary>
    Private Sub timAutoBk_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timAutoBk.Tick
        Dim cmd As New OleDbCommand
        Dim dr As OleDbDataReader
        Dim strAutoBakDay As String = ""
        Dim iAutoBakTime As Integer = -1
        ' This text must match how BackUpDate values are stored, because the once-a-day check
        ' compares strings exactly.
        yDate = Format(Date.Today, "dd/MM/yyyy")
        ' The English day name, such as "Monday", is compared with BackUp_Day.
        TodaysDay = DateTime.Now.DayOfWeek.ToString
        strDateBKUP = Format(Date.Today, "dd")
        strMonthBKUP = Format(Date.Today, "MMM")
        strYearBKUP = Format(Date.Today, "yy")
        iCountTotBack = 0
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "select BackUp_Day,BackUp_Time,BackUp_Path from AutoBackUp_db"
            dr = cmd.ExecuteReader
            ' Only the first schedule row is used; an empty BackUp_Time leaves iAutoBakTime at -1,
            ' which never equals an hour from 0 to 23, so no backup runs.
            If dr.Read AndAlso dr("BackUp_Time").ToString <> "" Then
                iAutoBakTime = dr("BackUp_Time")
                strAutoBakDay = dr("BackUp_Day").ToString
                strBackPT = dr("BackUp_Path") & "\"
            End If
            dr.Close()
            cmd.CommandText = "select BackUpDate from UserLog_BackUp_dtls"
            dr = cmd.ExecuteReader
            ' Every log row is scanned, and any row dated today marks the backup as already done.
            While dr.Read
                If dr("BackUpDate").ToString = yDate Then iCountTotBack = 1
            End While
            dr.Close()
            ' The time test compares hours only, so the timer may pass here several times within
            ' that hour; the log row written below stops any copy after the first.
            If iCountTotBack = 0 AndAlso (strAutoBakDay = TodaysDay Or strAutoBakDay = "All") AndAlso iAutoBakTime = DateTime.Now.Hour Then
                ' CreateDirectory does nothing when the folder already exists.
                IO.Directory.CreateDirectory(strBackPT & "AutoBackUP")
                ' The source file is the text after "Data Source=" up to the next ";" in constr.
                ' Example: month Mar, day 05 and year 24 give the name
                ' "Mar,0524,MasterAutoBackUP.mdb". The final True overwrites a file with the same
                ' name.
                IO.File.Copy(Split(Split(constr, "Data Source=")(1), ";")(0), strBackPT & "AutoBackUP\" & strMonthBKUP & "," & strDateBKUP & strYearBKUP & ",MasterAutoBackUP.mdb", True)
                ' The log row is written only after the copy succeeds; a failed copy jumps to the
                ' Catch, so the next tick in the same hour tries again.
                cmd.CommandText = "Insert into UserLog_BackUp_dtls(BackUpDate,BackUpTime,BackupPath) values(?,?,?)"
                cmd.Parameters.AddWithValue("@BackUpDate", yDate)
                cmd.Parameters.AddWithValue("@BackUpTime", CStr(TimeOfDay))
                cmd.Parameters.AddWithValue("@BackupPath", strBackPT & "AutoBackUP\" & strMonthBKUP & "," & strDateBKUP & strYearBKUP & ",MasterAutoBackUP.mdb")
                cmd.ExecuteNonQuery()
            End If
            con.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves the menu items, label and picture; ShowDialog(Me) opens settings as a
    ''' modal dialog owned by this form.
    ''' </summary>
    Private Sub settingSetMnu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles settingSetMnu.Click, SettingToolStripMenuItem.Click, lblSetting.Click, picSetting.Click
        frmSettings.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' This is wired to the picture's MouseDown rather than its Click, so the dialog opens as soon
    ''' as the button is pressed.
    ''' </summary>
    Private Sub chanPasSetMnu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chanPasSetMnu.Click, picChange.MouseDown
        frmChangePassWord.ShowDialog(Me)
    End Sub


#End Region

    'PNL NAME FOR SHOW CLICKED
    Dim PnlName As Panel
    Dim pnlSize As Integer
    Public strReportFrom As String = ""

    ''' <summary>
    ''' InitializeComponent must run first, so the controls and WithEvents handlers exist before any
    ''' event can fire.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
