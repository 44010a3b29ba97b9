Partial Class frmNewMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewMain))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pnlModeDetails = New System.Windows.Forms.Panel
        Me.pnlTagTrail = New System.Windows.Forms.Panel
        Me.lblTag = New System.Windows.Forms.Label
        Me.pnlTagLin = New System.Windows.Forms.Panel
        Me.pnlContTrial = New System.Windows.Forms.Panel
        Me.picPnlClose = New System.Windows.Forms.PictureBox
        Me.lblTrialDaysLeft = New System.Windows.Forms.Label
        Me.btnRegister = New System.Windows.Forms.Button
        Me.pnlAllCont = New System.Windows.Forms.Panel
        Me.flvMenuStyle = New System.Windows.Forms.FlowLayoutPanel
        Me.tlpMnuBnk = New System.Windows.Forms.TableLayoutPanel
        Me.pnlBnk = New System.Windows.Forms.Panel
        Me.picBnk = New System.Windows.Forms.PictureBox
        Me.lblBnk = New System.Windows.Forms.Label
        Me.flwBnk = New System.Windows.Forms.FlowLayoutPanel
        Me.mnuAddBnk = New System.Windows.Forms.LinkLabel
        Me.mnuBnkList = New System.Windows.Forms.LinkLabel
        Me.tlpMnuChqBk = New System.Windows.Forms.TableLayoutPanel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.picRcdBill = New System.Windows.Forms.PictureBox
        Me.lblChqBk = New System.Windows.Forms.Label
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.mnuNewChq = New System.Windows.Forms.LinkLabel
        Me.mnuChqList = New System.Windows.Forms.LinkLabel
        Me.tlpMnuCust = New System.Windows.Forms.TableLayoutPanel
        Me.pnlCust = New System.Windows.Forms.Panel
        Me.picCust = New System.Windows.Forms.PictureBox
        Me.lblCust = New System.Windows.Forms.Label
        Me.flwCust = New System.Windows.Forms.FlowLayoutPanel
        Me.mnuAddCust = New System.Windows.Forms.LinkLabel
        Me.mnuCustList = New System.Windows.Forms.LinkLabel
        Me.tlpMnuIssue = New System.Windows.Forms.TableLayoutPanel
        Me.pnlRcpt = New System.Windows.Forms.Panel
        Me.picRcpt = New System.Windows.Forms.PictureBox
        Me.lblRcpt = New System.Windows.Forms.Label
        Me.flwRcpt = New System.Windows.Forms.FlowLayoutPanel
        Me.mnuIssue = New System.Windows.Forms.LinkLabel
        Me.mnuIssueLst = New System.Windows.Forms.LinkLabel
        Me.tlpMnuDep = New System.Windows.Forms.TableLayoutPanel
        Me.pnlBill = New System.Windows.Forms.Panel
        Me.picBill = New System.Windows.Forms.PictureBox
        Me.lblBill = New System.Windows.Forms.Label
        Me.flwBill = New System.Windows.Forms.FlowLayoutPanel
        Me.mnuDeposite = New System.Windows.Forms.LinkLabel
        Me.mnuDepList = New System.Windows.Forms.LinkLabel
        Me.tlpMnuPDC = New System.Windows.Forms.TableLayoutPanel
        Me.pnlRtLoan = New System.Windows.Forms.Panel
        Me.picRtLoan = New System.Windows.Forms.PictureBox
        Me.lblRtLoan = New System.Windows.Forms.Label
        Me.flwRtLoan = New System.Windows.Forms.FlowLayoutPanel
        Me.mnuAddPDC = New System.Windows.Forms.LinkLabel
        Me.mnuRtLoanLst = New System.Windows.Forms.LinkLabel
        Me.tlpMnuWIth = New System.Windows.Forms.TableLayoutPanel
        Me.pnlAdjust = New System.Windows.Forms.Panel
        Me.picAdjust = New System.Windows.Forms.PictureBox
        Me.lblAdjust = New System.Windows.Forms.Label
        Me.flwAdjust = New System.Windows.Forms.FlowLayoutPanel
        Me.mnuNewWithdraw = New System.Windows.Forms.LinkLabel
        Me.mnuWithdrawList = New System.Windows.Forms.LinkLabel
        Me.tlpMnuRpt = New System.Windows.Forms.TableLayoutPanel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.lblRpt = New System.Windows.Forms.Label
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel
        Me.tlpMnuSetting = New System.Windows.Forms.TableLayoutPanel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.lblSetting = New System.Windows.Forms.Label
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel
        Me.pnlAllInnrCntrol = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblDate = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.lblLogNm = New System.Windows.Forms.Label
        Me.lblTime = New System.Windows.Forms.Label
        Me.lblDay = New System.Windows.Forms.Label
        Me.lblCompNm = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.FlowLayoutPanel8 = New System.Windows.Forms.FlowLayoutPanel
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.lblShowDlyClear = New System.Windows.Forms.Label
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.FlowLayoutPanel7 = New System.Windows.Forms.FlowLayoutPanel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.lblShowIssuedChq = New System.Windows.Forms.Label
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.FlowLayoutPanel6 = New System.Windows.Forms.FlowLayoutPanel
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.lblShowBounce = New System.Windows.Forms.Label
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.FlowLayoutPanel5 = New System.Windows.Forms.FlowLayoutPanel
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.lblShowTotalProcess = New System.Windows.Forms.Label
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.picRmdr = New System.Windows.Forms.PictureBox
        Me.lblReminder = New System.Windows.Forms.Label
        Me.FlowLayoutPanel4 = New System.Windows.Forms.FlowLayoutPanel
        Me.picChange = New System.Windows.Forms.PictureBox
        Me.picUser = New System.Windows.Forms.PictureBox
        Me.picSetting = New System.Windows.Forms.PictureBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lblVersion = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lblWorkYr = New System.Windows.Forms.Label
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.picClose = New System.Windows.Forms.PictureBox
        Me.picMin = New System.Windows.Forms.PictureBox
        Me.tim = New System.Windows.Forms.Timer(Me.components)
        Me.TimerProgressive = New System.Windows.Forms.Timer(Me.components)
        Me.TimerAutoHide = New System.Windows.Forms.Timer(Me.components)
        Me.TimerProgMinus = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.timAutoBk = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.CustomerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddNewCustMnu = New System.Windows.Forms.ToolStripMenuItem
        Me.custlistCustMnu = New System.Windows.Forms.ToolStripMenuItem
        Me.UserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.addnewUsrMnu = New System.Windows.Forms.ToolStripMenuItem
        Me.userlistUsrMnu = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.settingSetMnu = New System.Windows.Forms.ToolStripMenuItem
        Me.chanPasSetMnu = New System.Windows.Forms.ToolStripMenuItem
        Me.minimizeSetMnu = New System.Windows.Forms.ToolStripMenuItem
        Me.logSetMnu = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitSetMnu = New System.Windows.Forms.ToolStripMenuItem
        Me.ShortSetMnu = New System.Windows.Forms.ToolStripMenuItem
        Me.ChangeWrkSetMnu = New System.Windows.Forms.ToolStripMenuItem
        Me.DefaultBrokerageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DefaultInterstToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmailingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DefaultTDSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GetPathToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PathToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChqToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddChqToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChqLstToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IssueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddNewIssueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IssueListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DepToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddNewDepToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DepListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InterestInvoiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddNewIntToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IntListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReceivedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddNewRecvToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RecvListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PDCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddPDCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PDCListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PlanningToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewBankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BnkLstToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WithdToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewWithToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WithdListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TimerMenu = New System.Windows.Forms.Timer(Me.components)
        Me.timDateTime = New System.Windows.Forms.Timer(Me.components)
        Me.timRmder = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.pnlModeDetails.SuspendLayout()
        Me.pnlTagTrail.SuspendLayout()
        Me.pnlContTrial.SuspendLayout()
        CType(Me.picPnlClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAllCont.SuspendLayout()
        Me.flvMenuStyle.SuspendLayout()
        Me.tlpMnuBnk.SuspendLayout()
        Me.pnlBnk.SuspendLayout()
        CType(Me.picBnk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flwBnk.SuspendLayout()
        Me.tlpMnuChqBk.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.picRcdBill, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.tlpMnuCust.SuspendLayout()
        Me.pnlCust.SuspendLayout()
        CType(Me.picCust, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flwCust.SuspendLayout()
        Me.tlpMnuIssue.SuspendLayout()
        Me.pnlRcpt.SuspendLayout()
        CType(Me.picRcpt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flwRcpt.SuspendLayout()
        Me.tlpMnuDep.SuspendLayout()
        Me.pnlBill.SuspendLayout()
        CType(Me.picBill, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flwBill.SuspendLayout()
        Me.tlpMnuPDC.SuspendLayout()
        Me.pnlRtLoan.SuspendLayout()
        CType(Me.picRtLoan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flwRtLoan.SuspendLayout()
        Me.tlpMnuWIth.SuspendLayout()
        Me.pnlAdjust.SuspendLayout()
        CType(Me.picAdjust, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flwAdjust.SuspendLayout()
        Me.tlpMnuRpt.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.tlpMnuSetting.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.pnlAllInnrCntrol.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.FlowLayoutPanel8.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.FlowLayoutPanel7.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.FlowLayoutPanel6.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.FlowLayoutPanel5.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        CType(Me.picRmdr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel4.SuspendLayout()
        CType(Me.picChange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSetting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.pnlModeDetails)
        Me.Panel1.Controls.Add(Me.pnlAllCont)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.pnlTop)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(996, 663)
        Me.Panel1.TabIndex = 24
        '
        'pnlModeDetails
        '
        Me.pnlModeDetails.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlModeDetails.Controls.Add(Me.pnlTagTrail)
        Me.pnlModeDetails.Controls.Add(Me.pnlTagLin)
        Me.pnlModeDetails.Controls.Add(Me.pnlContTrial)
        Me.pnlModeDetails.Location = New System.Drawing.Point(0, -80)
        Me.pnlModeDetails.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlModeDetails.Name = "pnlModeDetails"
        Me.pnlModeDetails.Size = New System.Drawing.Size(996, 70)
        Me.pnlModeDetails.TabIndex = 1
        '
        'pnlTagTrail
        '
        Me.pnlTagTrail.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.pnlTagTrail.Controls.Add(Me.lblTag)
        Me.pnlTagTrail.Location = New System.Drawing.Point(61, 0)
        Me.pnlTagTrail.Name = "pnlTagTrail"
        Me.pnlTagTrail.Size = New System.Drawing.Size(103, 70)
        Me.pnlTagTrail.TabIndex = 3
        '
        'lblTag
        '
        Me.lblTag.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.lblTag.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTag.Font = New System.Drawing.Font("Gill Sans MT Condensed", 30.75!, System.Drawing.FontStyle.Bold)
        Me.lblTag.ForeColor = System.Drawing.Color.White
        Me.lblTag.Location = New System.Drawing.Point(0, 0)
        Me.lblTag.Name = "lblTag"
        Me.lblTag.Size = New System.Drawing.Size(103, 70)
        Me.lblTag.TabIndex = 0
        Me.lblTag.Text = "TRIAL"
        Me.lblTag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlTagLin
        '
        Me.pnlTagLin.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.pnlTagLin.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTagLin.Location = New System.Drawing.Point(0, 58)
        Me.pnlTagLin.Name = "pnlTagLin"
        Me.pnlTagLin.Size = New System.Drawing.Size(996, 4)
        Me.pnlTagLin.TabIndex = 7
        '
        'pnlContTrial
        '
        Me.pnlContTrial.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pnlContTrial.Controls.Add(Me.picPnlClose)
        Me.pnlContTrial.Controls.Add(Me.lblTrialDaysLeft)
        Me.pnlContTrial.Controls.Add(Me.btnRegister)
        Me.pnlContTrial.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.pnlContTrial.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlContTrial.Location = New System.Drawing.Point(0, 0)
        Me.pnlContTrial.Name = "pnlContTrial"
        Me.pnlContTrial.Size = New System.Drawing.Size(996, 58)
        Me.pnlContTrial.TabIndex = 3
        '
        'picPnlClose
        '
        Me.picPnlClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPnlClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picPnlClose.Image = My.Resources.Resources.Close1
        Me.picPnlClose.Location = New System.Drawing.Point(952, 14)
        Me.picPnlClose.Name = "picPnlClose"
        Me.picPnlClose.Size = New System.Drawing.Size(25, 25)
        Me.picPnlClose.TabIndex = 2
        Me.picPnlClose.TabStop = False
        '
        'lblTrialDaysLeft
        '
        Me.lblTrialDaysLeft.AutoSize = True
        Me.lblTrialDaysLeft.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.lblTrialDaysLeft.Font = New System.Drawing.Font("Gill Sans MT", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrialDaysLeft.ForeColor = System.Drawing.Color.White
        Me.lblTrialDaysLeft.Location = New System.Drawing.Point(176, 8)
        Me.lblTrialDaysLeft.Name = "lblTrialDaysLeft"
        Me.lblTrialDaysLeft.Size = New System.Drawing.Size(205, 40)
        Me.lblTrialDaysLeft.TabIndex = 0
        Me.lblTrialDaysLeft.Text = "13 Times Left"
        '
        'btnRegister
        '
        Me.btnRegister.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRegister.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnRegister.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRegister.FlatAppearance.BorderSize = 0
        Me.btnRegister.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRegister.Font = New System.Drawing.Font("Gill Sans MT", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegister.ForeColor = System.Drawing.Color.White
        Me.btnRegister.Location = New System.Drawing.Point(795, 12)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(104, 33)
        Me.btnRegister.TabIndex = 1
        Me.btnRegister.Text = "Buy Now"
        Me.btnRegister.UseVisualStyleBackColor = False
        '
        'pnlAllCont
        '
        Me.pnlAllCont.Controls.Add(Me.flvMenuStyle)
        Me.pnlAllCont.Controls.Add(Me.pnlAllInnrCntrol)
        Me.pnlAllCont.Location = New System.Drawing.Point(11, 104)
        Me.pnlAllCont.Name = "pnlAllCont"
        Me.pnlAllCont.Size = New System.Drawing.Size(971, 531)
        Me.pnlAllCont.TabIndex = 1200
        '
        'flvMenuStyle
        '
        Me.flvMenuStyle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.flvMenuStyle.BackColor = System.Drawing.Color.White
        Me.flvMenuStyle.Controls.Add(Me.tlpMnuBnk)
        Me.flvMenuStyle.Controls.Add(Me.tlpMnuChqBk)
        Me.flvMenuStyle.Controls.Add(Me.tlpMnuCust)
        Me.flvMenuStyle.Controls.Add(Me.tlpMnuIssue)
        Me.flvMenuStyle.Controls.Add(Me.tlpMnuDep)
        Me.flvMenuStyle.Controls.Add(Me.tlpMnuPDC)
        Me.flvMenuStyle.Controls.Add(Me.tlpMnuWIth)
        Me.flvMenuStyle.Controls.Add(Me.tlpMnuRpt)
        Me.flvMenuStyle.Controls.Add(Me.tlpMnuSetting)
        Me.flvMenuStyle.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.flvMenuStyle.Location = New System.Drawing.Point(730, 3)
        Me.flvMenuStyle.Name = "flvMenuStyle"
        Me.flvMenuStyle.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.flvMenuStyle.Size = New System.Drawing.Size(237, 516)
        Me.flvMenuStyle.TabIndex = 39
        '
        'tlpMnuBnk
        '
        Me.tlpMnuBnk.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpMnuBnk.ColumnCount = 1
        Me.tlpMnuBnk.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMnuBnk.Controls.Add(Me.pnlBnk, 0, 0)
        Me.tlpMnuBnk.Controls.Add(Me.flwBnk, 0, 1)
        Me.tlpMnuBnk.Location = New System.Drawing.Point(0, 0)
        Me.tlpMnuBnk.Margin = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.tlpMnuBnk.Name = "tlpMnuBnk"
        Me.tlpMnuBnk.RowCount = 2
        Me.tlpMnuBnk.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tlpMnuBnk.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 69.0!))
        Me.tlpMnuBnk.Size = New System.Drawing.Size(235, 46)
        Me.tlpMnuBnk.TabIndex = 19
        '
        'pnlBnk
        '
        Me.pnlBnk.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlBnk.Controls.Add(Me.picBnk)
        Me.pnlBnk.Controls.Add(Me.lblBnk)
        Me.pnlBnk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBnk.Location = New System.Drawing.Point(1, 1)
        Me.pnlBnk.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlBnk.Name = "pnlBnk"
        Me.pnlBnk.Size = New System.Drawing.Size(233, 36)
        Me.pnlBnk.TabIndex = 0
        '
        'picBnk
        '
        Me.picBnk.BackColor = System.Drawing.Color.Transparent
        Me.picBnk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picBnk.Image = My.Resources.Resources.DownArrow_N
        Me.picBnk.Location = New System.Drawing.Point(201, 4)
        Me.picBnk.Name = "picBnk"
        Me.picBnk.Size = New System.Drawing.Size(28, 28)
        Me.picBnk.TabIndex = 2
        Me.picBnk.TabStop = False
        '
        'lblBnk
        '
        Me.lblBnk.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.lblBnk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBnk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBnk.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBnk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblBnk.Location = New System.Drawing.Point(0, 0)
        Me.lblBnk.Name = "lblBnk"
        Me.lblBnk.Size = New System.Drawing.Size(233, 36)
        Me.lblBnk.TabIndex = 0
        Me.lblBnk.Text = "Bank"
        Me.lblBnk.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'flwBnk
        '
        Me.flwBnk.BackColor = System.Drawing.Color.White
        Me.flwBnk.Controls.Add(Me.mnuAddBnk)
        Me.flwBnk.Controls.Add(Me.mnuBnkList)
        Me.flwBnk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flwBnk.Location = New System.Drawing.Point(1, 38)
        Me.flwBnk.Margin = New System.Windows.Forms.Padding(0)
        Me.flwBnk.Name = "flwBnk"
        Me.flwBnk.Padding = New System.Windows.Forms.Padding(7)
        Me.flwBnk.Size = New System.Drawing.Size(233, 69)
        Me.flwBnk.TabIndex = 1
        '
        'mnuAddBnk
        '
        Me.mnuAddBnk.ActiveLinkColor = System.Drawing.Color.DarkGray
        Me.mnuAddBnk.AutoSize = True
        Me.mnuAddBnk.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuAddBnk.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.mnuAddBnk.LinkColor = System.Drawing.Color.Gray
        Me.mnuAddBnk.Location = New System.Drawing.Point(10, 7)
        Me.mnuAddBnk.Margin = New System.Windows.Forms.Padding(3, 0, 3, 8)
        Me.mnuAddBnk.Name = "mnuAddBnk"
        Me.mnuAddBnk.Size = New System.Drawing.Size(207, 21)
        Me.mnuAddBnk.TabIndex = 3
        Me.mnuAddBnk.TabStop = True
        Me.mnuAddBnk.Text = "New Bank                    Alt + B"
        '
        'mnuBnkList
        '
        Me.mnuBnkList.ActiveLinkColor = System.Drawing.Color.DarkGray
        Me.mnuBnkList.AutoSize = True
        Me.mnuBnkList.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuBnkList.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.mnuBnkList.LinkColor = System.Drawing.Color.Gray
        Me.mnuBnkList.Location = New System.Drawing.Point(10, 36)
        Me.mnuBnkList.Margin = New System.Windows.Forms.Padding(3, 0, 3, 8)
        Me.mnuBnkList.Name = "mnuBnkList"
        Me.mnuBnkList.Size = New System.Drawing.Size(210, 21)
        Me.mnuBnkList.TabIndex = 3
        Me.mnuBnkList.TabStop = True
        Me.mnuBnkList.Text = "Bank List          Alt + Shift + B"
        '
        'tlpMnuChqBk
        '
        Me.tlpMnuChqBk.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpMnuChqBk.ColumnCount = 1
        Me.tlpMnuChqBk.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMnuChqBk.Controls.Add(Me.Panel2, 0, 0)
        Me.tlpMnuChqBk.Controls.Add(Me.FlowLayoutPanel1, 0, 1)
        Me.tlpMnuChqBk.Location = New System.Drawing.Point(0, 51)
        Me.tlpMnuChqBk.Margin = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.tlpMnuChqBk.Name = "tlpMnuChqBk"
        Me.tlpMnuChqBk.RowCount = 2
        Me.tlpMnuChqBk.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tlpMnuChqBk.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 69.0!))
        Me.tlpMnuChqBk.Size = New System.Drawing.Size(235, 52)
        Me.tlpMnuChqBk.TabIndex = 21
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.Controls.Add(Me.picRcdBill)
        Me.Panel2.Controls.Add(Me.lblChqBk)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(1, 1)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(233, 36)
        Me.Panel2.TabIndex = 0
        '
        'picRcdBill
        '
        Me.picRcdBill.BackColor = System.Drawing.Color.Transparent
        Me.picRcdBill.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picRcdBill.Image = My.Resources.Resources.DownArrow_N
        Me.picRcdBill.Location = New System.Drawing.Point(201, 4)
        Me.picRcdBill.Name = "picRcdBill"
        Me.picRcdBill.Size = New System.Drawing.Size(28, 28)
        Me.picRcdBill.TabIndex = 2
        Me.picRcdBill.TabStop = False
        '
        'lblChqBk
        '
        Me.lblChqBk.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.lblChqBk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblChqBk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblChqBk.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChqBk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblChqBk.Location = New System.Drawing.Point(0, 0)
        Me.lblChqBk.Name = "lblChqBk"
        Me.lblChqBk.Size = New System.Drawing.Size(233, 36)
        Me.lblChqBk.TabIndex = 0
        Me.lblChqBk.Text = "Cheque Book"
        Me.lblChqBk.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.FlowLayoutPanel1.Controls.Add(Me.mnuNewChq)
        Me.FlowLayoutPanel1.Controls.Add(Me.mnuChqList)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(1, 38)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Padding = New System.Windows.Forms.Padding(7)
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(233, 69)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'mnuNewChq
        '
        Me.mnuNewChq.ActiveLinkColor = System.Drawing.Color.DarkGray
        Me.mnuNewChq.AutoSize = True
        Me.mnuNewChq.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuNewChq.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.mnuNewChq.LinkColor = System.Drawing.Color.Gray
        Me.mnuNewChq.Location = New System.Drawing.Point(10, 7)
        Me.mnuNewChq.Margin = New System.Windows.Forms.Padding(3, 0, 3, 8)
        Me.mnuNewChq.Name = "mnuNewChq"
        Me.mnuNewChq.Size = New System.Drawing.Size(211, 21)
        Me.mnuNewChq.TabIndex = 3
        Me.mnuNewChq.TabStop = True
        Me.mnuNewChq.Text = "New Cheque Book              F6"
        '
        'mnuChqList
        '
        Me.mnuChqList.ActiveLinkColor = System.Drawing.Color.DarkGray
        Me.mnuChqList.AutoSize = True
        Me.mnuChqList.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuChqList.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.mnuChqList.LinkColor = System.Drawing.Color.Gray
        Me.mnuChqList.Location = New System.Drawing.Point(10, 36)
        Me.mnuChqList.Margin = New System.Windows.Forms.Padding(3, 0, 3, 8)
        Me.mnuChqList.Name = "mnuChqList"
        Me.mnuChqList.Size = New System.Drawing.Size(212, 21)
        Me.mnuChqList.TabIndex = 3
        Me.mnuChqList.TabStop = True
        Me.mnuChqList.Text = "Chq. Book List         Shift + F6"
        '
        'tlpMnuCust
        '
        Me.tlpMnuCust.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpMnuCust.ColumnCount = 1
        Me.tlpMnuCust.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMnuCust.Controls.Add(Me.pnlCust, 0, 0)
        Me.tlpMnuCust.Controls.Add(Me.flwCust, 0, 1)
        Me.tlpMnuCust.Location = New System.Drawing.Point(0, 108)
        Me.tlpMnuCust.Margin = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.tlpMnuCust.Name = "tlpMnuCust"
        Me.tlpMnuCust.RowCount = 2
        Me.tlpMnuCust.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tlpMnuCust.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 69.0!))
        Me.tlpMnuCust.Size = New System.Drawing.Size(235, 119)
        Me.tlpMnuCust.TabIndex = 14
        '
        'pnlCust
        '
        Me.pnlCust.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlCust.Controls.Add(Me.picCust)
        Me.pnlCust.Controls.Add(Me.lblCust)
        Me.pnlCust.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCust.Location = New System.Drawing.Point(1, 1)
        Me.pnlCust.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlCust.Name = "pnlCust"
        Me.pnlCust.Size = New System.Drawing.Size(233, 36)
        Me.pnlCust.TabIndex = 0
        '
        'picCust
        '
        Me.picCust.BackColor = System.Drawing.Color.Transparent
        Me.picCust.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picCust.Image = My.Resources.Resources.DownArrow_N
        Me.picCust.Location = New System.Drawing.Point(201, 4)
        Me.picCust.Name = "picCust"
        Me.picCust.Size = New System.Drawing.Size(28, 28)
        Me.picCust.TabIndex = 2
        Me.picCust.TabStop = False
        '
        'lblCust
        '
        Me.lblCust.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.lblCust.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCust.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCust.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCust.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblCust.Location = New System.Drawing.Point(0, 0)
        Me.lblCust.Name = "lblCust"
        Me.lblCust.Size = New System.Drawing.Size(233, 36)
        Me.lblCust.TabIndex = 0
        Me.lblCust.Text = "Party Details"
        Me.lblCust.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'flwCust
        '
        Me.flwCust.BackColor = System.Drawing.Color.White
        Me.flwCust.Controls.Add(Me.mnuAddCust)
        Me.flwCust.Controls.Add(Me.mnuCustList)
        Me.flwCust.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flwCust.Location = New System.Drawing.Point(1, 38)
        Me.flwCust.Margin = New System.Windows.Forms.Padding(0)
        Me.flwCust.Name = "flwCust"
        Me.flwCust.Padding = New System.Windows.Forms.Padding(7)
        Me.flwCust.Size = New System.Drawing.Size(233, 80)
        Me.flwCust.TabIndex = 1
        '
        'mnuAddCust
        '
        Me.mnuAddCust.ActiveLinkColor = System.Drawing.Color.DarkGray
        Me.mnuAddCust.AutoSize = True
        Me.mnuAddCust.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuAddCust.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.mnuAddCust.LinkColor = System.Drawing.Color.Gray
        Me.mnuAddCust.Location = New System.Drawing.Point(10, 7)
        Me.mnuAddCust.Margin = New System.Windows.Forms.Padding(3, 0, 3, 8)
        Me.mnuAddCust.Name = "mnuAddCust"
        Me.mnuAddCust.Size = New System.Drawing.Size(206, 21)
        Me.mnuAddCust.TabIndex = 3
        Me.mnuAddCust.TabStop = True
        Me.mnuAddCust.Text = "New Party                           F3"
        '
        'mnuCustList
        '
        Me.mnuCustList.ActiveLinkColor = System.Drawing.Color.DarkGray
        Me.mnuCustList.AutoSize = True
        Me.mnuCustList.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuCustList.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.mnuCustList.LinkColor = System.Drawing.Color.Gray
        Me.mnuCustList.Location = New System.Drawing.Point(10, 36)
        Me.mnuCustList.Margin = New System.Windows.Forms.Padding(3, 0, 3, 8)
        Me.mnuCustList.Name = "mnuCustList"
        Me.mnuCustList.Size = New System.Drawing.Size(201, 21)
        Me.mnuCustList.TabIndex = 3
        Me.mnuCustList.TabStop = True
        Me.mnuCustList.Text = "Party List               Shift + F3"
        '
        'tlpMnuIssue
        '
        Me.tlpMnuIssue.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpMnuIssue.ColumnCount = 1
        Me.tlpMnuIssue.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMnuIssue.Controls.Add(Me.pnlRcpt, 0, 0)
        Me.tlpMnuIssue.Controls.Add(Me.flwRcpt, 0, 1)
        Me.tlpMnuIssue.Location = New System.Drawing.Point(0, 232)
        Me.tlpMnuIssue.Margin = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.tlpMnuIssue.Name = "tlpMnuIssue"
        Me.tlpMnuIssue.RowCount = 2
        Me.tlpMnuIssue.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tlpMnuIssue.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 69.0!))
        Me.tlpMnuIssue.Size = New System.Drawing.Size(235, 62)
        Me.tlpMnuIssue.TabIndex = 15
        '
        'pnlRcpt
        '
        Me.pnlRcpt.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlRcpt.Controls.Add(Me.picRcpt)
        Me.pnlRcpt.Controls.Add(Me.lblRcpt)
        Me.pnlRcpt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRcpt.Location = New System.Drawing.Point(1, 1)
        Me.pnlRcpt.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlRcpt.Name = "pnlRcpt"
        Me.pnlRcpt.Size = New System.Drawing.Size(233, 36)
        Me.pnlRcpt.TabIndex = 0
        '
        'picRcpt
        '
        Me.picRcpt.BackColor = System.Drawing.Color.Transparent
        Me.picRcpt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picRcpt.Image = My.Resources.Resources.DownArrow_N
        Me.picRcpt.Location = New System.Drawing.Point(201, 4)
        Me.picRcpt.Name = "picRcpt"
        Me.picRcpt.Size = New System.Drawing.Size(28, 28)
        Me.picRcpt.TabIndex = 2
        Me.picRcpt.TabStop = False
        '
        'lblRcpt
        '
        Me.lblRcpt.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.lblRcpt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRcpt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRcpt.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRcpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblRcpt.Location = New System.Drawing.Point(0, 0)
        Me.lblRcpt.Name = "lblRcpt"
        Me.lblRcpt.Size = New System.Drawing.Size(233, 36)
        Me.lblRcpt.TabIndex = 0
        Me.lblRcpt.Text = "Issue Details"
        Me.lblRcpt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'flwRcpt
        '
        Me.flwRcpt.BackColor = System.Drawing.Color.White
        Me.flwRcpt.Controls.Add(Me.mnuIssue)
        Me.flwRcpt.Controls.Add(Me.mnuIssueLst)
        Me.flwRcpt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flwRcpt.Location = New System.Drawing.Point(1, 38)
        Me.flwRcpt.Margin = New System.Windows.Forms.Padding(0)
        Me.flwRcpt.Name = "flwRcpt"
        Me.flwRcpt.Padding = New System.Windows.Forms.Padding(7)
        Me.flwRcpt.Size = New System.Drawing.Size(233, 69)
        Me.flwRcpt.TabIndex = 1
        '
        'mnuIssue
        '
        Me.mnuIssue.ActiveLinkColor = System.Drawing.Color.DarkGray
        Me.mnuIssue.AutoSize = True
        Me.mnuIssue.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuIssue.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.mnuIssue.LinkColor = System.Drawing.Color.Gray
        Me.mnuIssue.Location = New System.Drawing.Point(10, 7)
        Me.mnuIssue.Margin = New System.Windows.Forms.Padding(3, 0, 3, 8)
        Me.mnuIssue.Name = "mnuIssue"
        Me.mnuIssue.Size = New System.Drawing.Size(206, 21)
        Me.mnuIssue.TabIndex = 3
        Me.mnuIssue.TabStop = True
        Me.mnuIssue.Text = "New Issue                           F4"
        '
        'mnuIssueLst
        '
        Me.mnuIssueLst.ActiveLinkColor = System.Drawing.Color.DarkGray
        Me.mnuIssueLst.AutoSize = True
        Me.mnuIssueLst.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuIssueLst.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.mnuIssueLst.LinkColor = System.Drawing.Color.Gray
        Me.mnuIssueLst.Location = New System.Drawing.Point(10, 36)
        Me.mnuIssueLst.Margin = New System.Windows.Forms.Padding(3, 0, 3, 8)
        Me.mnuIssueLst.Name = "mnuIssueLst"
        Me.mnuIssueLst.Size = New System.Drawing.Size(209, 21)
        Me.mnuIssueLst.TabIndex = 3
        Me.mnuIssueLst.TabStop = True
        Me.mnuIssueLst.Text = "Issue List                 Shift + F4"
        '
        'tlpMnuDep
        '
        Me.tlpMnuDep.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpMnuDep.ColumnCount = 1
        Me.tlpMnuDep.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMnuDep.Controls.Add(Me.pnlBill, 0, 0)
        Me.tlpMnuDep.Controls.Add(Me.flwBill, 0, 1)
        Me.tlpMnuDep.Location = New System.Drawing.Point(0, 299)
        Me.tlpMnuDep.Margin = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.tlpMnuDep.Name = "tlpMnuDep"
        Me.tlpMnuDep.RowCount = 2
        Me.tlpMnuDep.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tlpMnuDep.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 69.0!))
        Me.tlpMnuDep.Size = New System.Drawing.Size(235, 54)
        Me.tlpMnuDep.TabIndex = 16
        '
        'pnlBill
        '
        Me.pnlBill.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlBill.Controls.Add(Me.picBill)
        Me.pnlBill.Controls.Add(Me.lblBill)
        Me.pnlBill.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBill.Location = New System.Drawing.Point(1, 1)
        Me.pnlBill.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlBill.Name = "pnlBill"
        Me.pnlBill.Size = New System.Drawing.Size(233, 36)
        Me.pnlBill.TabIndex = 0
        '
        'picBill
        '
        Me.picBill.BackColor = System.Drawing.Color.Transparent
        Me.picBill.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picBill.Image = My.Resources.Resources.DownArrow_N
        Me.picBill.Location = New System.Drawing.Point(201, 4)
        Me.picBill.Name = "picBill"
        Me.picBill.Size = New System.Drawing.Size(28, 28)
        Me.picBill.TabIndex = 2
        Me.picBill.TabStop = False
        '
        'lblBill
        '
        Me.lblBill.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.lblBill.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBill.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBill.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBill.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblBill.Location = New System.Drawing.Point(0, 0)
        Me.lblBill.Name = "lblBill"
        Me.lblBill.Size = New System.Drawing.Size(233, 36)
        Me.lblBill.TabIndex = 0
        Me.lblBill.Text = "Deposit Details"
        Me.lblBill.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'flwBill
        '
        Me.flwBill.BackColor = System.Drawing.Color.White
        Me.flwBill.Controls.Add(Me.mnuDeposite)
        Me.flwBill.Controls.Add(Me.mnuDepList)
        Me.flwBill.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flwBill.Location = New System.Drawing.Point(1, 38)
        Me.flwBill.Margin = New System.Windows.Forms.Padding(0)
        Me.flwBill.Name = "flwBill"
        Me.flwBill.Padding = New System.Windows.Forms.Padding(7)
        Me.flwBill.Size = New System.Drawing.Size(233, 69)
        Me.flwBill.TabIndex = 1
        '
        'mnuDeposite
        '
        Me.mnuDeposite.ActiveLinkColor = System.Drawing.Color.DarkGray
        Me.mnuDeposite.AutoSize = True
        Me.mnuDeposite.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuDeposite.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.mnuDeposite.LinkColor = System.Drawing.Color.Gray
        Me.mnuDeposite.Location = New System.Drawing.Point(10, 7)
        Me.mnuDeposite.Margin = New System.Windows.Forms.Padding(3, 0, 3, 8)
        Me.mnuDeposite.Name = "mnuDeposite"
        Me.mnuDeposite.Size = New System.Drawing.Size(204, 21)
        Me.mnuDeposite.TabIndex = 3
        Me.mnuDeposite.TabStop = True
        Me.mnuDeposite.Text = "New Deposit                      F5"
        '
        'mnuDepList
        '
        Me.mnuDepList.ActiveLinkColor = System.Drawing.Color.DarkGray
        Me.mnuDepList.AutoSize = True
        Me.mnuDepList.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuDepList.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.mnuDepList.LinkColor = System.Drawing.Color.Gray
        Me.mnuDepList.Location = New System.Drawing.Point(10, 36)
        Me.mnuDepList.Margin = New System.Windows.Forms.Padding(3, 0, 3, 8)
        Me.mnuDepList.Name = "mnuDepList"
        Me.mnuDepList.Size = New System.Drawing.Size(203, 21)
        Me.mnuDepList.TabIndex = 3
        Me.mnuDepList.TabStop = True
        Me.mnuDepList.Text = "Deposit List           Shift + F5"
        '
        'tlpMnuPDC
        '
        Me.tlpMnuPDC.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpMnuPDC.ColumnCount = 1
        Me.tlpMnuPDC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMnuPDC.Controls.Add(Me.pnlRtLoan, 0, 0)
        Me.tlpMnuPDC.Controls.Add(Me.flwRtLoan, 0, 1)
        Me.tlpMnuPDC.Location = New System.Drawing.Point(0, 358)
        Me.tlpMnuPDC.Margin = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.tlpMnuPDC.Name = "tlpMnuPDC"
        Me.tlpMnuPDC.RowCount = 2
        Me.tlpMnuPDC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tlpMnuPDC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 69.0!))
        Me.tlpMnuPDC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMnuPDC.Size = New System.Drawing.Size(235, 57)
        Me.tlpMnuPDC.TabIndex = 18
        '
        'pnlRtLoan
        '
        Me.pnlRtLoan.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlRtLoan.Controls.Add(Me.picRtLoan)
        Me.pnlRtLoan.Controls.Add(Me.lblRtLoan)
        Me.pnlRtLoan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRtLoan.Location = New System.Drawing.Point(1, 1)
        Me.pnlRtLoan.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlRtLoan.Name = "pnlRtLoan"
        Me.pnlRtLoan.Size = New System.Drawing.Size(233, 36)
        Me.pnlRtLoan.TabIndex = 0
        '
        'picRtLoan
        '
        Me.picRtLoan.BackColor = System.Drawing.Color.Transparent
        Me.picRtLoan.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picRtLoan.Image = My.Resources.Resources.DownArrow_N
        Me.picRtLoan.Location = New System.Drawing.Point(201, 4)
        Me.picRtLoan.Name = "picRtLoan"
        Me.picRtLoan.Size = New System.Drawing.Size(28, 28)
        Me.picRtLoan.TabIndex = 2
        Me.picRtLoan.TabStop = False
        '
        'lblRtLoan
        '
        Me.lblRtLoan.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.lblRtLoan.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRtLoan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRtLoan.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRtLoan.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblRtLoan.Location = New System.Drawing.Point(0, 0)
        Me.lblRtLoan.Name = "lblRtLoan"
        Me.lblRtLoan.Size = New System.Drawing.Size(233, 36)
        Me.lblRtLoan.TabIndex = 0
        Me.lblRtLoan.Text = "Issue PDC Details"
        Me.lblRtLoan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'flwRtLoan
        '
        Me.flwRtLoan.BackColor = System.Drawing.Color.White
        Me.flwRtLoan.Controls.Add(Me.mnuAddPDC)
        Me.flwRtLoan.Controls.Add(Me.mnuRtLoanLst)
        Me.flwRtLoan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flwRtLoan.Location = New System.Drawing.Point(1, 38)
        Me.flwRtLoan.Margin = New System.Windows.Forms.Padding(0)
        Me.flwRtLoan.Name = "flwRtLoan"
        Me.flwRtLoan.Padding = New System.Windows.Forms.Padding(7)
        Me.flwRtLoan.Size = New System.Drawing.Size(233, 69)
        Me.flwRtLoan.TabIndex = 1
        '
        'mnuAddPDC
        '
        Me.mnuAddPDC.ActiveLinkColor = System.Drawing.Color.DarkGray
        Me.mnuAddPDC.AutoSize = True
        Me.mnuAddPDC.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuAddPDC.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.mnuAddPDC.LinkColor = System.Drawing.Color.Gray
        Me.mnuAddPDC.Location = New System.Drawing.Point(10, 7)
        Me.mnuAddPDC.Margin = New System.Windows.Forms.Padding(3, 0, 3, 8)
        Me.mnuAddPDC.Name = "mnuAddPDC"
        Me.mnuAddPDC.Size = New System.Drawing.Size(209, 21)
        Me.mnuAddPDC.TabIndex = 3
        Me.mnuAddPDC.TabStop = True
        Me.mnuAddPDC.Text = "New PDC                             F8"
        '
        'mnuRtLoanLst
        '
        Me.mnuRtLoanLst.ActiveLinkColor = System.Drawing.Color.DarkGray
        Me.mnuRtLoanLst.AutoSize = True
        Me.mnuRtLoanLst.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuRtLoanLst.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.mnuRtLoanLst.LinkColor = System.Drawing.Color.Gray
        Me.mnuRtLoanLst.Location = New System.Drawing.Point(10, 36)
        Me.mnuRtLoanLst.Margin = New System.Windows.Forms.Padding(3, 0, 3, 8)
        Me.mnuRtLoanLst.Name = "mnuRtLoanLst"
        Me.mnuRtLoanLst.Size = New System.Drawing.Size(208, 21)
        Me.mnuRtLoanLst.TabIndex = 3
        Me.mnuRtLoanLst.TabStop = True
        Me.mnuRtLoanLst.Text = "PDC List                   Shift +F8"
        '
        'tlpMnuWIth
        '
        Me.tlpMnuWIth.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpMnuWIth.ColumnCount = 1
        Me.tlpMnuWIth.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMnuWIth.Controls.Add(Me.pnlAdjust, 0, 0)
        Me.tlpMnuWIth.Controls.Add(Me.flwAdjust, 0, 1)
        Me.tlpMnuWIth.Location = New System.Drawing.Point(0, 420)
        Me.tlpMnuWIth.Margin = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.tlpMnuWIth.Name = "tlpMnuWIth"
        Me.tlpMnuWIth.RowCount = 2
        Me.tlpMnuWIth.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tlpMnuWIth.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 69.0!))
        Me.tlpMnuWIth.Size = New System.Drawing.Size(235, 58)
        Me.tlpMnuWIth.TabIndex = 24
        '
        'pnlAdjust
        '
        Me.pnlAdjust.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlAdjust.Controls.Add(Me.picAdjust)
        Me.pnlAdjust.Controls.Add(Me.lblAdjust)
        Me.pnlAdjust.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAdjust.Location = New System.Drawing.Point(1, 1)
        Me.pnlAdjust.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlAdjust.Name = "pnlAdjust"
        Me.pnlAdjust.Size = New System.Drawing.Size(233, 36)
        Me.pnlAdjust.TabIndex = 0
        '
        'picAdjust
        '
        Me.picAdjust.BackColor = System.Drawing.Color.Transparent
        Me.picAdjust.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picAdjust.Image = My.Resources.Resources.DownArrow_N
        Me.picAdjust.Location = New System.Drawing.Point(201, 4)
        Me.picAdjust.Name = "picAdjust"
        Me.picAdjust.Size = New System.Drawing.Size(28, 28)
        Me.picAdjust.TabIndex = 2
        Me.picAdjust.TabStop = False
        '
        'lblAdjust
        '
        Me.lblAdjust.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.lblAdjust.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAdjust.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAdjust.Font = New System.Drawing.Font("Segoe UI", 15.75!)
        Me.lblAdjust.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblAdjust.Location = New System.Drawing.Point(0, 0)
        Me.lblAdjust.Name = "lblAdjust"
        Me.lblAdjust.Size = New System.Drawing.Size(233, 36)
        Me.lblAdjust.TabIndex = 0
        Me.lblAdjust.Text = "Withdraw Details"
        Me.lblAdjust.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'flwAdjust
        '
        Me.flwAdjust.BackColor = System.Drawing.Color.White
        Me.flwAdjust.Controls.Add(Me.mnuNewWithdraw)
        Me.flwAdjust.Controls.Add(Me.mnuWithdrawList)
        Me.flwAdjust.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flwAdjust.Location = New System.Drawing.Point(1, 38)
        Me.flwAdjust.Margin = New System.Windows.Forms.Padding(0)
        Me.flwAdjust.Name = "flwAdjust"
        Me.flwAdjust.Padding = New System.Windows.Forms.Padding(7)
        Me.flwAdjust.Size = New System.Drawing.Size(233, 69)
        Me.flwAdjust.TabIndex = 1
        '
        'mnuNewWithdraw
        '
        Me.mnuNewWithdraw.ActiveLinkColor = System.Drawing.Color.DarkGray
        Me.mnuNewWithdraw.AutoSize = True
        Me.mnuNewWithdraw.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuNewWithdraw.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.mnuNewWithdraw.LinkColor = System.Drawing.Color.Gray
        Me.mnuNewWithdraw.Location = New System.Drawing.Point(10, 7)
        Me.mnuNewWithdraw.Margin = New System.Windows.Forms.Padding(3, 0, 3, 8)
        Me.mnuNewWithdraw.Name = "mnuNewWithdraw"
        Me.mnuNewWithdraw.Size = New System.Drawing.Size(207, 21)
        Me.mnuNewWithdraw.TabIndex = 3
        Me.mnuNewWithdraw.TabStop = True
        Me.mnuNewWithdraw.Text = "New Entry                           F9"
        '
        'mnuWithdrawList
        '
        Me.mnuWithdrawList.ActiveLinkColor = System.Drawing.Color.DarkGray
        Me.mnuWithdrawList.AutoSize = True
        Me.mnuWithdrawList.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuWithdrawList.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.mnuWithdrawList.LinkColor = System.Drawing.Color.Gray
        Me.mnuWithdrawList.Location = New System.Drawing.Point(10, 36)
        Me.mnuWithdrawList.Margin = New System.Windows.Forms.Padding(3, 0, 3, 8)
        Me.mnuWithdrawList.Name = "mnuWithdrawList"
        Me.mnuWithdrawList.Size = New System.Drawing.Size(202, 21)
        Me.mnuWithdrawList.TabIndex = 3
        Me.mnuWithdrawList.TabStop = True
        Me.mnuWithdrawList.Text = "Withdraw List       Shift + F9"
        '
        'tlpMnuRpt
        '
        Me.tlpMnuRpt.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpMnuRpt.ColumnCount = 1
        Me.tlpMnuRpt.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMnuRpt.Controls.Add(Me.Panel8, 0, 0)
        Me.tlpMnuRpt.Controls.Add(Me.FlowLayoutPanel2, 0, 1)
        Me.tlpMnuRpt.Location = New System.Drawing.Point(0, 483)
        Me.tlpMnuRpt.Margin = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.tlpMnuRpt.Name = "tlpMnuRpt"
        Me.tlpMnuRpt.RowCount = 2
        Me.tlpMnuRpt.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tlpMnuRpt.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 69.0!))
        Me.tlpMnuRpt.Size = New System.Drawing.Size(235, 38)
        Me.tlpMnuRpt.TabIndex = 22
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel8.Controls.Add(Me.lblRpt)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(1, 1)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(233, 36)
        Me.Panel8.TabIndex = 0
        '
        'lblRpt
        '
        Me.lblRpt.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.lblRpt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRpt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRpt.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblRpt.Location = New System.Drawing.Point(0, 0)
        Me.lblRpt.Name = "lblRpt"
        Me.lblRpt.Size = New System.Drawing.Size(233, 36)
        Me.lblRpt.TabIndex = 0
        Me.lblRpt.Text = "Report                     F7    "
        Me.lblRpt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.BackColor = System.Drawing.Color.White
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(1, 38)
        Me.FlowLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Padding = New System.Windows.Forms.Padding(7)
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(233, 69)
        Me.FlowLayoutPanel2.TabIndex = 1
        '
        'tlpMnuSetting
        '
        Me.tlpMnuSetting.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlpMnuSetting.ColumnCount = 1
        Me.tlpMnuSetting.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMnuSetting.Controls.Add(Me.Panel9, 0, 0)
        Me.tlpMnuSetting.Controls.Add(Me.FlowLayoutPanel3, 0, 1)
        Me.tlpMnuSetting.Location = New System.Drawing.Point(0, 526)
        Me.tlpMnuSetting.Margin = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.tlpMnuSetting.Name = "tlpMnuSetting"
        Me.tlpMnuSetting.RowCount = 2
        Me.tlpMnuSetting.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.tlpMnuSetting.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 69.0!))
        Me.tlpMnuSetting.Size = New System.Drawing.Size(235, 38)
        Me.tlpMnuSetting.TabIndex = 23
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel9.Controls.Add(Me.lblSetting)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(1, 1)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(233, 36)
        Me.Panel9.TabIndex = 0
        '
        'lblSetting
        '
        Me.lblSetting.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.lblSetting.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSetting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSetting.Font = New System.Drawing.Font("Segoe UI", 14.75!)
        Me.lblSetting.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblSetting.Location = New System.Drawing.Point(0, 0)
        Me.lblSetting.Name = "lblSetting"
        Me.lblSetting.Size = New System.Drawing.Size(233, 36)
        Me.lblSetting.TabIndex = 0
        Me.lblSetting.Text = "Setting                Alt + S"
        Me.lblSetting.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.BackColor = System.Drawing.Color.White
        Me.FlowLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(1, 38)
        Me.FlowLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Padding = New System.Windows.Forms.Padding(7)
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(233, 69)
        Me.FlowLayoutPanel3.TabIndex = 1
        '
        'pnlAllInnrCntrol
        '
        Me.pnlAllInnrCntrol.Controls.Add(Me.Panel3)
        Me.pnlAllInnrCntrol.Controls.Add(Me.Panel10)
        Me.pnlAllInnrCntrol.Controls.Add(Me.picRmdr)
        Me.pnlAllInnrCntrol.Controls.Add(Me.lblReminder)
        Me.pnlAllInnrCntrol.Controls.Add(Me.FlowLayoutPanel4)
        Me.pnlAllInnrCntrol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAllInnrCntrol.Location = New System.Drawing.Point(0, 0)
        Me.pnlAllInnrCntrol.Name = "pnlAllInnrCntrol"
        Me.pnlAllInnrCntrol.Size = New System.Drawing.Size(971, 531)
        Me.pnlAllInnrCntrol.TabIndex = 40
        '
        'Panel3
        '
        Me.Panel3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel3.Controls.Add(Me.lblDate)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Panel6)
        Me.Panel3.Controls.Add(Me.lblLogNm)
        Me.Panel3.Controls.Add(Me.lblTime)
        Me.Panel3.Controls.Add(Me.lblDay)
        Me.Panel3.Controls.Add(Me.lblCompNm)
        Me.Panel3.Location = New System.Drawing.Point(7, 304)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(717, 215)
        Me.Panel3.TabIndex = 54
        '
        'lblDate
        '
        Me.lblDate.BackColor = System.Drawing.Color.Transparent
        Me.lblDate.Font = New System.Drawing.Font("Segoe UI", 20.25!)
        Me.lblDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.lblDate.Location = New System.Drawing.Point(27, 122)
        Me.lblDate.Margin = New System.Windows.Forms.Padding(0)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(304, 37)
        Me.lblDate.TabIndex = 41
        Me.lblDate.Text = "18/07/2014"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 20.25!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(40, 93)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(223, 37)
        Me.Label1.TabIndex = 50
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel6
        '
        Me.Panel6.BackgroundImage = My.Resources.Resources.Partition
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel6.Location = New System.Drawing.Point(338, 16)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(10, 191)
        Me.Panel6.TabIndex = 46
        '
        'lblLogNm
        '
        Me.lblLogNm.BackColor = System.Drawing.Color.Transparent
        Me.lblLogNm.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLogNm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.lblLogNm.Location = New System.Drawing.Point(351, 97)
        Me.lblLogNm.Margin = New System.Windows.Forms.Padding(0)
        Me.lblLogNm.Name = "lblLogNm"
        Me.lblLogNm.Size = New System.Drawing.Size(339, 37)
        Me.lblLogNm.TabIndex = 42
        Me.lblLogNm.Text = "Username"
        Me.lblLogNm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTime
        '
        Me.lblTime.BackColor = System.Drawing.Color.Transparent
        Me.lblTime.Font = New System.Drawing.Font("Segoe UI", 48.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.DarkGray
        Me.lblTime.Location = New System.Drawing.Point(27, 6)
        Me.lblTime.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(304, 108)
        Me.lblTime.TabIndex = 43
        Me.lblTime.Text = "10 : 45"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay
        '
        Me.lblDay.BackColor = System.Drawing.Color.Transparent
        Me.lblDay.Font = New System.Drawing.Font("Segoe UI", 24.75!)
        Me.lblDay.ForeColor = System.Drawing.Color.DarkGray
        Me.lblDay.Location = New System.Drawing.Point(27, 154)
        Me.lblDay.Margin = New System.Windows.Forms.Padding(0)
        Me.lblDay.Name = "lblDay"
        Me.lblDay.Size = New System.Drawing.Size(304, 43)
        Me.lblDay.TabIndex = 44
        Me.lblDay.Text = "Friday"
        Me.lblDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCompNm
        '
        Me.lblCompNm.BackColor = System.Drawing.Color.Transparent
        Me.lblCompNm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCompNm.Font = New System.Drawing.Font("Sansation", 20.0!, System.Drawing.FontStyle.Bold)
        Me.lblCompNm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblCompNm.Location = New System.Drawing.Point(351, 62)
        Me.lblCompNm.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCompNm.Name = "lblCompNm"
        Me.lblCompNm.Size = New System.Drawing.Size(339, 37)
        Me.lblCompNm.TabIndex = 45
        Me.lblCompNm.Text = "selretix solution"
        Me.lblCompNm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel10
        '
        Me.Panel10.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel10.Controls.Add(Me.FlowLayoutPanel8)
        Me.Panel10.Controls.Add(Me.FlowLayoutPanel7)
        Me.Panel10.Controls.Add(Me.FlowLayoutPanel6)
        Me.Panel10.Controls.Add(Me.FlowLayoutPanel5)
        Me.Panel10.Location = New System.Drawing.Point(7, 68)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(720, 192)
        Me.Panel10.TabIndex = 55
        '
        'FlowLayoutPanel8
        '
        Me.FlowLayoutPanel8.BackColor = System.Drawing.Color.White
        Me.FlowLayoutPanel8.Controls.Add(Me.Panel16)
        Me.FlowLayoutPanel8.Controls.Add(Me.Panel17)
        Me.FlowLayoutPanel8.Location = New System.Drawing.Point(539, 29)
        Me.FlowLayoutPanel8.Name = "FlowLayoutPanel8"
        Me.FlowLayoutPanel8.Size = New System.Drawing.Size(174, 135)
        Me.FlowLayoutPanel8.TabIndex = 3
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Panel16.Controls.Add(Me.lblShowDlyClear)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel16.Location = New System.Drawing.Point(0, 0)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(174, 96)
        Me.Panel16.TabIndex = 0
        '
        'lblShowDlyClear
        '
        Me.lblShowDlyClear.BackColor = System.Drawing.Color.Transparent
        Me.lblShowDlyClear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblShowDlyClear.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblShowDlyClear.Font = New System.Drawing.Font("Segoe UI Semibold", 45.25!, System.Drawing.FontStyle.Bold)
        Me.lblShowDlyClear.ForeColor = System.Drawing.Color.White
        Me.lblShowDlyClear.Location = New System.Drawing.Point(0, 0)
        Me.lblShowDlyClear.Name = "lblShowDlyClear"
        Me.lblShowDlyClear.Size = New System.Drawing.Size(174, 96)
        Me.lblShowDlyClear.TabIndex = 3
        Me.lblShowDlyClear.Text = "15"
        Me.lblShowDlyClear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.Panel17.Controls.Add(Me.Label5)
        Me.Panel17.Location = New System.Drawing.Point(0, 98)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(174, 37)
        Me.Panel17.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 14.75!)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(174, 37)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Daily Clearance"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel7
        '
        Me.FlowLayoutPanel7.BackColor = System.Drawing.Color.White
        Me.FlowLayoutPanel7.Controls.Add(Me.Panel7)
        Me.FlowLayoutPanel7.Controls.Add(Me.Panel15)
        Me.FlowLayoutPanel7.Location = New System.Drawing.Point(358, 28)
        Me.FlowLayoutPanel7.Name = "FlowLayoutPanel7"
        Me.FlowLayoutPanel7.Size = New System.Drawing.Size(174, 135)
        Me.FlowLayoutPanel7.TabIndex = 2
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.Panel7.Controls.Add(Me.lblShowIssuedChq)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(174, 96)
        Me.Panel7.TabIndex = 0
        '
        'lblShowIssuedChq
        '
        Me.lblShowIssuedChq.BackColor = System.Drawing.Color.Transparent
        Me.lblShowIssuedChq.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblShowIssuedChq.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblShowIssuedChq.Font = New System.Drawing.Font("Segoe UI Semibold", 45.25!, System.Drawing.FontStyle.Bold)
        Me.lblShowIssuedChq.ForeColor = System.Drawing.Color.White
        Me.lblShowIssuedChq.Location = New System.Drawing.Point(0, 0)
        Me.lblShowIssuedChq.Name = "lblShowIssuedChq"
        Me.lblShowIssuedChq.Size = New System.Drawing.Size(174, 96)
        Me.lblShowIssuedChq.TabIndex = 3
        Me.lblShowIssuedChq.Text = "2"
        Me.lblShowIssuedChq.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.Panel15.Controls.Add(Me.Label4)
        Me.Panel15.Location = New System.Drawing.Point(0, 98)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(174, 37)
        Me.Panel15.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 14.75!)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(174, 37)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Today(s) Issue"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel6
        '
        Me.FlowLayoutPanel6.BackColor = System.Drawing.Color.White
        Me.FlowLayoutPanel6.Controls.Add(Me.Panel13)
        Me.FlowLayoutPanel6.Controls.Add(Me.Panel14)
        Me.FlowLayoutPanel6.Location = New System.Drawing.Point(181, 27)
        Me.FlowLayoutPanel6.Name = "FlowLayoutPanel6"
        Me.FlowLayoutPanel6.Size = New System.Drawing.Size(174, 135)
        Me.FlowLayoutPanel6.TabIndex = 1
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer))
        Me.Panel13.Controls.Add(Me.lblShowBounce)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(0, 0)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(174, 96)
        Me.Panel13.TabIndex = 0
        '
        'lblShowBounce
        '
        Me.lblShowBounce.BackColor = System.Drawing.Color.Transparent
        Me.lblShowBounce.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblShowBounce.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblShowBounce.Font = New System.Drawing.Font("Segoe UI Semibold", 45.25!, System.Drawing.FontStyle.Bold)
        Me.lblShowBounce.ForeColor = System.Drawing.Color.White
        Me.lblShowBounce.Location = New System.Drawing.Point(0, 0)
        Me.lblShowBounce.Name = "lblShowBounce"
        Me.lblShowBounce.Size = New System.Drawing.Size(174, 96)
        Me.lblShowBounce.TabIndex = 3
        Me.lblShowBounce.Text = "0"
        Me.lblShowBounce.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(76, Byte), Integer))
        Me.Panel14.Controls.Add(Me.Label3)
        Me.Panel14.Location = New System.Drawing.Point(0, 98)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(174, 37)
        Me.Panel14.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 14.75!)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(174, 37)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Daily Bounce"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel5
        '
        Me.FlowLayoutPanel5.Controls.Add(Me.Panel11)
        Me.FlowLayoutPanel5.Controls.Add(Me.Panel12)
        Me.FlowLayoutPanel5.Location = New System.Drawing.Point(3, 27)
        Me.FlowLayoutPanel5.Name = "FlowLayoutPanel5"
        Me.FlowLayoutPanel5.Size = New System.Drawing.Size(174, 135)
        Me.FlowLayoutPanel5.TabIndex = 0
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Panel11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel11.Controls.Add(Me.lblShowTotalProcess)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(174, 96)
        Me.Panel11.TabIndex = 0
        '
        'lblShowTotalProcess
        '
        Me.lblShowTotalProcess.BackColor = System.Drawing.Color.Transparent
        Me.lblShowTotalProcess.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblShowTotalProcess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblShowTotalProcess.Font = New System.Drawing.Font("Segoe UI Semibold", 45.25!, System.Drawing.FontStyle.Bold)
        Me.lblShowTotalProcess.ForeColor = System.Drawing.Color.White
        Me.lblShowTotalProcess.Location = New System.Drawing.Point(0, 0)
        Me.lblShowTotalProcess.Name = "lblShowTotalProcess"
        Me.lblShowTotalProcess.Size = New System.Drawing.Size(174, 96)
        Me.lblShowTotalProcess.TabIndex = 2
        Me.lblShowTotalProcess.Text = "15"
        Me.lblShowTotalProcess.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Panel12.Controls.Add(Me.Label2)
        Me.Panel12.Location = New System.Drawing.Point(0, 98)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(174, 37)
        Me.Panel12.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 14.75!)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(174, 37)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Daily In Process"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picRmdr
        '
        Me.picRmdr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picRmdr.Image = My.Resources.Resources.PromptRminder
        Me.picRmdr.Location = New System.Drawing.Point(221, 4)
        Me.picRmdr.Name = "picRmdr"
        Me.picRmdr.Size = New System.Drawing.Size(45, 45)
        Me.picRmdr.TabIndex = 52
        Me.picRmdr.TabStop = False
        Me.picRmdr.Visible = False
        '
        'lblReminder
        '
        Me.lblReminder.AutoSize = True
        Me.lblReminder.Location = New System.Drawing.Point(453, 8)
        Me.lblReminder.Name = "lblReminder"
        Me.lblReminder.Size = New System.Drawing.Size(152, 15)
        Me.lblReminder.TabIndex = 51
        Me.lblReminder.Text = "For Reminder Purpose Only"
        Me.lblReminder.Visible = False
        '
        'FlowLayoutPanel4
        '
        Me.FlowLayoutPanel4.Controls.Add(Me.picChange)
        Me.FlowLayoutPanel4.Controls.Add(Me.picUser)
        Me.FlowLayoutPanel4.Controls.Add(Me.picSetting)
        Me.FlowLayoutPanel4.Location = New System.Drawing.Point(12, 0)
        Me.FlowLayoutPanel4.Name = "FlowLayoutPanel4"
        Me.FlowLayoutPanel4.Size = New System.Drawing.Size(203, 41)
        Me.FlowLayoutPanel4.TabIndex = 49
        '
        'picChange
        '
        Me.picChange.BackColor = System.Drawing.Color.Transparent
        Me.picChange.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picChange.Image = My.Resources.Resources.PassChng_N
        Me.picChange.Location = New System.Drawing.Point(3, 3)
        Me.picChange.Name = "picChange"
        Me.picChange.Size = New System.Drawing.Size(32, 32)
        Me.picChange.TabIndex = 48
        Me.picChange.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picChange, "Change Password [Alt + Ctrl +D]")
        '
        'picUser
        '
        Me.picUser.BackColor = System.Drawing.Color.Transparent
        Me.picUser.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picUser.Image = My.Resources.Resources.UserSetting_N
        Me.picUser.Location = New System.Drawing.Point(41, 3)
        Me.picUser.Name = "picUser"
        Me.picUser.Size = New System.Drawing.Size(32, 32)
        Me.picUser.TabIndex = 48
        Me.picUser.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picUser, "New User [F10] / User List [Shift + F10]")
        '
        'picSetting
        '
        Me.picSetting.BackColor = System.Drawing.Color.Transparent
        Me.picSetting.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picSetting.Image = My.Resources.Resources.Setting_N
        Me.picSetting.Location = New System.Drawing.Point(79, 3)
        Me.picSetting.Name = "picSetting"
        Me.picSetting.Size = New System.Drawing.Size(32, 32)
        Me.picSetting.TabIndex = 48
        Me.picSetting.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picSetting, "Setting  [Alt + S]")
        Me.picSetting.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BackgroundImage = My.Resources.Resources.Bottom996
        Me.Panel4.Controls.Add(Me.lblVersion)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.lblWorkYr)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 638)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(994, 23)
        Me.Panel4.TabIndex = 3
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Font = New System.Drawing.Font("Sansation", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblVersion.Location = New System.Drawing.Point(8, 2)
        Me.lblVersion.Margin = New System.Windows.Forms.Padding(0)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Padding = New System.Windows.Forms.Padding(9, 3, 0, 0)
        Me.lblVersion.Size = New System.Drawing.Size(68, 18)
        Me.lblVersion.TabIndex = 43
        Me.lblVersion.Text = "Version :"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Panel5.Location = New System.Drawing.Point(0, 653)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(996, 10)
        Me.Panel5.TabIndex = 2
        '
        'lblWorkYr
        '
        Me.lblWorkYr.AutoSize = True
        Me.lblWorkYr.BackColor = System.Drawing.Color.Transparent
        Me.lblWorkYr.Font = New System.Drawing.Font("Sansation", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWorkYr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblWorkYr.Location = New System.Drawing.Point(195, 2)
        Me.lblWorkYr.Margin = New System.Windows.Forms.Padding(0)
        Me.lblWorkYr.Name = "lblWorkYr"
        Me.lblWorkYr.Padding = New System.Windows.Forms.Padding(9, 3, 0, 0)
        Me.lblWorkYr.Size = New System.Drawing.Size(162, 18)
        Me.lblWorkYr.TabIndex = 42
        Me.lblWorkYr.Text = "Working On : 2014 - 2015"
        Me.lblWorkYr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblWorkYr.Visible = False
        '
        'pnlTop
        '
        Me.pnlTop.BackgroundImage = My.Resources.Resources.Top996
        Me.pnlTop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlTop.Controls.Add(Me.PictureBox1)
        Me.pnlTop.Controls.Add(Me.picClose)
        Me.pnlTop.Controls.Add(Me.picMin)
        Me.pnlTop.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.ForeColor = System.Drawing.Color.White
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(994, 85)
        Me.pnlTop.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.softName
        Me.PictureBox1.Location = New System.Drawing.Point(26, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(292, 63)
        Me.PictureBox1.TabIndex = 24
        Me.PictureBox1.TabStop = False
        '
        'picClose
        '
        Me.picClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picClose.Image = My.Resources.Resources.Close
        Me.picClose.Location = New System.Drawing.Point(953, 1)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(23, 23)
        Me.picClose.TabIndex = 0
        Me.picClose.TabStop = False
        '
        'picMin
        '
        Me.picMin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picMin.BackColor = System.Drawing.Color.Transparent
        Me.picMin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMin.Image = My.Resources.Resources.Minimize_N
        Me.picMin.Location = New System.Drawing.Point(928, 1)
        Me.picMin.Name = "picMin"
        Me.picMin.Size = New System.Drawing.Size(23, 23)
        Me.picMin.TabIndex = 23
        Me.picMin.TabStop = False
        '
        'tim
        '
        Me.tim.Interval = 1000
        '
        'TimerProgressive
        '
        Me.TimerProgressive.Interval = 10
        '
        'TimerAutoHide
        '
        Me.TimerAutoHide.Interval = 5000
        '
        'TimerProgMinus
        '
        Me.TimerProgMinus.Interval = 10
        '
        'Timer1
        '
        Me.Timer1.Interval = 3000
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CustomerToolStripMenuItem, Me.UserToolStripMenuItem, Me.SettingToolStripMenuItem, Me.GetPathToolStripMenuItem, Me.ChqToolStripMenuItem, Me.IssueToolStripMenuItem, Me.DepToolStripMenuItem, Me.InterestInvoiceToolStripMenuItem, Me.ReceivedToolStripMenuItem, Me.PDCToolStripMenuItem, Me.PlanningToolStripMenuItem, Me.BankToolStripMenuItem, Me.WithdToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(996, 24)
        Me.MenuStrip1.TabIndex = 25
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        'CustomerToolStripMenuItem
        '
        Me.CustomerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewCustMnu, Me.custlistCustMnu})
        Me.CustomerToolStripMenuItem.Name = "CustomerToolStripMenuItem"
        Me.CustomerToolStripMenuItem.Size = New System.Drawing.Size(71, 20)
        Me.CustomerToolStripMenuItem.Text = "Customer"
        '
        'AddNewCustMnu
        '
        Me.AddNewCustMnu.Name = "AddNewCustMnu"
        Me.AddNewCustMnu.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.AddNewCustMnu.Size = New System.Drawing.Size(170, 22)
        Me.AddNewCustMnu.Text = "Add New"
        '
        'custlistCustMnu
        '
        Me.custlistCustMnu.Name = "custlistCustMnu"
        Me.custlistCustMnu.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys)
        Me.custlistCustMnu.Size = New System.Drawing.Size(170, 22)
        Me.custlistCustMnu.Text = "Cust List"
        '
        'UserToolStripMenuItem
        '
        Me.UserToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.addnewUsrMnu, Me.userlistUsrMnu})
        Me.UserToolStripMenuItem.Name = "UserToolStripMenuItem"
        Me.UserToolStripMenuItem.Size = New System.Drawing.Size(42, 20)
        Me.UserToolStripMenuItem.Text = "User"
        '
        'addnewUsrMnu
        '
        Me.addnewUsrMnu.Name = "addnewUsrMnu"
        Me.addnewUsrMnu.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.addnewUsrMnu.Size = New System.Drawing.Size(175, 22)
        Me.addnewUsrMnu.Text = "Add New"
        '
        'userlistUsrMnu
        '
        Me.userlistUsrMnu.Name = "userlistUsrMnu"
        Me.userlistUsrMnu.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F10), System.Windows.Forms.Keys)
        Me.userlistUsrMnu.Size = New System.Drawing.Size(175, 22)
        Me.userlistUsrMnu.Text = "User List"
        '
        'SettingToolStripMenuItem
        '
        Me.SettingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.settingSetMnu, Me.chanPasSetMnu, Me.minimizeSetMnu, Me.logSetMnu, Me.ExitSetMnu, Me.ShortSetMnu, Me.ChangeWrkSetMnu, Me.DefaultBrokerageToolStripMenuItem, Me.DefaultInterstToolStripMenuItem, Me.EmailingToolStripMenuItem, Me.ReportsToolStripMenuItem, Me.DefaultTDSToolStripMenuItem})
        Me.SettingToolStripMenuItem.Name = "SettingToolStripMenuItem"
        Me.SettingToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.SettingToolStripMenuItem.Text = "Setting"
        '
        'settingSetMnu
        '
        Me.settingSetMnu.Name = "settingSetMnu"
        Me.settingSetMnu.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.settingSetMnu.Size = New System.Drawing.Size(244, 22)
        Me.settingSetMnu.Text = "setting"
        '
        'chanPasSetMnu
        '
        Me.chanPasSetMnu.Name = "chanPasSetMnu"
        Me.chanPasSetMnu.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.chanPasSetMnu.Size = New System.Drawing.Size(244, 22)
        Me.chanPasSetMnu.Text = "Change Passward"
        '
        'minimizeSetMnu
        '
        Me.minimizeSetMnu.Name = "minimizeSetMnu"
        Me.minimizeSetMnu.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.minimizeSetMnu.Size = New System.Drawing.Size(244, 22)
        Me.minimizeSetMnu.Text = "Minimize"
        '
        'logSetMnu
        '
        Me.logSetMnu.Name = "logSetMnu"
        Me.logSetMnu.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.logSetMnu.Size = New System.Drawing.Size(244, 22)
        Me.logSetMnu.Text = "Log Off"
        '
        'ExitSetMnu
        '
        Me.ExitSetMnu.Name = "ExitSetMnu"
        Me.ExitSetMnu.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.ExitSetMnu.Size = New System.Drawing.Size(244, 22)
        Me.ExitSetMnu.Text = "Exit"
        '
        'ShortSetMnu
        '
        Me.ShortSetMnu.Name = "ShortSetMnu"
        Me.ShortSetMnu.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.ShortSetMnu.Size = New System.Drawing.Size(244, 22)
        Me.ShortSetMnu.Text = "ShortCut key"
        '
        'ChangeWrkSetMnu
        '
        Me.ChangeWrkSetMnu.Name = "ChangeWrkSetMnu"
        Me.ChangeWrkSetMnu.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.ChangeWrkSetMnu.Size = New System.Drawing.Size(244, 22)
        Me.ChangeWrkSetMnu.Text = "ChangeWorking Year"
        '
        'DefaultBrokerageToolStripMenuItem
        '
        Me.DefaultBrokerageToolStripMenuItem.Name = "DefaultBrokerageToolStripMenuItem"
        Me.DefaultBrokerageToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.DefaultBrokerageToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.DefaultBrokerageToolStripMenuItem.Text = "Default Brokerage "
        '
        'DefaultInterstToolStripMenuItem
        '
        Me.DefaultInterstToolStripMenuItem.Name = "DefaultInterstToolStripMenuItem"
        Me.DefaultInterstToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.DefaultInterstToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.DefaultInterstToolStripMenuItem.Text = "Default Interst"
        '
        'EmailingToolStripMenuItem
        '
        Me.EmailingToolStripMenuItem.Name = "EmailingToolStripMenuItem"
        Me.EmailingToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.EmailingToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.EmailingToolStripMenuItem.Text = "Emailing"
        '
        'ReportsToolStripMenuItem
        '
        Me.ReportsToolStripMenuItem.Name = "ReportsToolStripMenuItem"
        Me.ReportsToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.ReportsToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.ReportsToolStripMenuItem.Text = "Reports"
        '
        'DefaultTDSToolStripMenuItem
        '
        Me.DefaultTDSToolStripMenuItem.Name = "DefaultTDSToolStripMenuItem"
        Me.DefaultTDSToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.DefaultTDSToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.DefaultTDSToolStripMenuItem.Text = "Default TDS"
        '
        'GetPathToolStripMenuItem
        '
        Me.GetPathToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PathToolStripMenuItem})
        Me.GetPathToolStripMenuItem.Name = "GetPathToolStripMenuItem"
        Me.GetPathToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.GetPathToolStripMenuItem.Text = "GetPath"
        '
        'PathToolStripMenuItem
        '
        Me.PathToolStripMenuItem.Name = "PathToolStripMenuItem"
        Me.PathToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.F9), System.Windows.Forms.Keys)
        Me.PathToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.PathToolStripMenuItem.Text = "Path"
        '
        'ChqToolStripMenuItem
        '
        Me.ChqToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddChqToolStripMenuItem, Me.ChqLstToolStripMenuItem})
        Me.ChqToolStripMenuItem.Name = "ChqToolStripMenuItem"
        Me.ChqToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.ChqToolStripMenuItem.Text = "Cheque"
        '
        'AddChqToolStripMenuItem
        '
        Me.AddChqToolStripMenuItem.Name = "AddChqToolStripMenuItem"
        Me.AddChqToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.AddChqToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.AddChqToolStripMenuItem.Text = "AddChq"
        '
        'ChqLstToolStripMenuItem
        '
        Me.ChqLstToolStripMenuItem.Name = "ChqLstToolStripMenuItem"
        Me.ChqLstToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.ChqLstToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ChqLstToolStripMenuItem.Text = "ChqLst"
        '
        'IssueToolStripMenuItem
        '
        Me.IssueToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewIssueToolStripMenuItem, Me.IssueListToolStripMenuItem})
        Me.IssueToolStripMenuItem.Name = "IssueToolStripMenuItem"
        Me.IssueToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.IssueToolStripMenuItem.Text = "Issue"
        '
        'AddNewIssueToolStripMenuItem
        '
        Me.AddNewIssueToolStripMenuItem.Name = "AddNewIssueToolStripMenuItem"
        Me.AddNewIssueToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.AddNewIssueToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.AddNewIssueToolStripMenuItem.Text = "Add New Issue"
        '
        'IssueListToolStripMenuItem
        '
        Me.IssueListToolStripMenuItem.Name = "IssueListToolStripMenuItem"
        Me.IssueListToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.IssueListToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.IssueListToolStripMenuItem.Text = "Receipt List"
        '
        'DepToolStripMenuItem
        '
        Me.DepToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewDepToolStripMenuItem, Me.DepListToolStripMenuItem})
        Me.DepToolStripMenuItem.Name = "DepToolStripMenuItem"
        Me.DepToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.DepToolStripMenuItem.Text = "Deposit"
        '
        'AddNewDepToolStripMenuItem
        '
        Me.AddNewDepToolStripMenuItem.Name = "AddNewDepToolStripMenuItem"
        Me.AddNewDepToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.AddNewDepToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.AddNewDepToolStripMenuItem.Text = "Add New Dep"
        '
        'DepListToolStripMenuItem
        '
        Me.DepListToolStripMenuItem.Name = "DepListToolStripMenuItem"
        Me.DepListToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.DepListToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DepListToolStripMenuItem.Text = "Dep List"
        '
        'InterestInvoiceToolStripMenuItem
        '
        Me.InterestInvoiceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewIntToolStripMenuItem, Me.IntListToolStripMenuItem})
        Me.InterestInvoiceToolStripMenuItem.Name = "InterestInvoiceToolStripMenuItem"
        Me.InterestInvoiceToolStripMenuItem.Size = New System.Drawing.Size(99, 20)
        Me.InterestInvoiceToolStripMenuItem.Text = "Interest Invoice"
        '
        'AddNewIntToolStripMenuItem
        '
        Me.AddNewIntToolStripMenuItem.Name = "AddNewIntToolStripMenuItem"
        Me.AddNewIntToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.AddNewIntToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.AddNewIntToolStripMenuItem.Text = "Add New Int"
        '
        'IntListToolStripMenuItem
        '
        Me.IntListToolStripMenuItem.Name = "IntListToolStripMenuItem"
        Me.IntListToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.IntListToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.IntListToolStripMenuItem.Text = "Int List"
        '
        'ReceivedToolStripMenuItem
        '
        Me.ReceivedToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewRecvToolStripMenuItem, Me.RecvListToolStripMenuItem})
        Me.ReceivedToolStripMenuItem.Name = "ReceivedToolStripMenuItem"
        Me.ReceivedToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.ReceivedToolStripMenuItem.Text = "Received"
        '
        'AddNewRecvToolStripMenuItem
        '
        Me.AddNewRecvToolStripMenuItem.Name = "AddNewRecvToolStripMenuItem"
        Me.AddNewRecvToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.AddNewRecvToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.AddNewRecvToolStripMenuItem.Text = "Add New Recv"
        '
        'RecvListToolStripMenuItem
        '
        Me.RecvListToolStripMenuItem.Name = "RecvListToolStripMenuItem"
        Me.RecvListToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.RecvListToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.RecvListToolStripMenuItem.Text = "Recv List"
        '
        'PDCToolStripMenuItem
        '
        Me.PDCToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddPDCToolStripMenuItem, Me.PDCListToolStripMenuItem})
        Me.PDCToolStripMenuItem.Name = "PDCToolStripMenuItem"
        Me.PDCToolStripMenuItem.Size = New System.Drawing.Size(42, 20)
        Me.PDCToolStripMenuItem.Text = "PDC"
        '
        'AddPDCToolStripMenuItem
        '
        Me.AddPDCToolStripMenuItem.Name = "AddPDCToolStripMenuItem"
        Me.AddPDCToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.AddPDCToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.AddPDCToolStripMenuItem.Text = "Add PDC"
        '
        'PDCListToolStripMenuItem
        '
        Me.PDCListToolStripMenuItem.Name = "PDCListToolStripMenuItem"
        Me.PDCListToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F8), System.Windows.Forms.Keys)
        Me.PDCListToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.PDCListToolStripMenuItem.Text = "PDC List"
        '
        'PlanningToolStripMenuItem
        '
        Me.PlanningToolStripMenuItem.Name = "PlanningToolStripMenuItem"
        Me.PlanningToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PlanningToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.PlanningToolStripMenuItem.Text = "Planning"
        '
        'BankToolStripMenuItem
        '
        Me.BankToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewBankToolStripMenuItem, Me.BnkLstToolStripMenuItem})
        Me.BankToolStripMenuItem.Name = "BankToolStripMenuItem"
        Me.BankToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.BankToolStripMenuItem.Text = "Bank "
        '
        'NewBankToolStripMenuItem
        '
        Me.NewBankToolStripMenuItem.Name = "NewBankToolStripMenuItem"
        Me.NewBankToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.NewBankToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.NewBankToolStripMenuItem.Text = "New Bank"
        '
        'BnkLstToolStripMenuItem
        '
        Me.BnkLstToolStripMenuItem.Name = "BnkLstToolStripMenuItem"
        Me.BnkLstToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.BnkLstToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.BnkLstToolStripMenuItem.Text = "Bank List"
        '
        'WithdToolStripMenuItem
        '
        Me.WithdToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewWithToolStripMenuItem, Me.WithdListToolStripMenuItem})
        Me.WithdToolStripMenuItem.Name = "WithdToolStripMenuItem"
        Me.WithdToolStripMenuItem.Size = New System.Drawing.Size(70, 20)
        Me.WithdToolStripMenuItem.Text = "Withdraw"
        '
        'NewWithToolStripMenuItem
        '
        Me.NewWithToolStripMenuItem.Name = "NewWithToolStripMenuItem"
        Me.NewWithToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.NewWithToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.NewWithToolStripMenuItem.Text = "New Withdraw"
        '
        'WithdListToolStripMenuItem
        '
        Me.WithdListToolStripMenuItem.Name = "WithdListToolStripMenuItem"
        Me.WithdListToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F9), System.Windows.Forms.Keys)
        Me.WithdListToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.WithdListToolStripMenuItem.Text = "Withdraw List"
        '
        'TimerMenu
        '
        Me.TimerMenu.Interval = 5
        '
        'timDateTime
        '
        Me.timDateTime.Interval = 500
        '
        'frmNewMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(996, 663)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmNewMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "techLoanAssist"
        Me.Panel1.ResumeLayout(False)
        Me.pnlModeDetails.ResumeLayout(False)
        Me.pnlTagTrail.ResumeLayout(False)
        Me.pnlContTrial.ResumeLayout(False)
        Me.pnlContTrial.PerformLayout()
        CType(Me.picPnlClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAllCont.ResumeLayout(False)
        Me.flvMenuStyle.ResumeLayout(False)
        Me.tlpMnuBnk.ResumeLayout(False)
        Me.pnlBnk.ResumeLayout(False)
        CType(Me.picBnk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flwBnk.ResumeLayout(False)
        Me.flwBnk.PerformLayout()
        Me.tlpMnuChqBk.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.picRcdBill, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.tlpMnuCust.ResumeLayout(False)
        Me.pnlCust.ResumeLayout(False)
        CType(Me.picCust, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flwCust.ResumeLayout(False)
        Me.flwCust.PerformLayout()
        Me.tlpMnuIssue.ResumeLayout(False)
        Me.pnlRcpt.ResumeLayout(False)
        CType(Me.picRcpt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flwRcpt.ResumeLayout(False)
        Me.flwRcpt.PerformLayout()
        Me.tlpMnuDep.ResumeLayout(False)
        Me.pnlBill.ResumeLayout(False)
        CType(Me.picBill, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flwBill.ResumeLayout(False)
        Me.flwBill.PerformLayout()
        Me.tlpMnuPDC.ResumeLayout(False)
        Me.pnlRtLoan.ResumeLayout(False)
        CType(Me.picRtLoan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flwRtLoan.ResumeLayout(False)
        Me.flwRtLoan.PerformLayout()
        Me.tlpMnuWIth.ResumeLayout(False)
        Me.pnlAdjust.ResumeLayout(False)
        CType(Me.picAdjust, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flwAdjust.ResumeLayout(False)
        Me.flwAdjust.PerformLayout()
        Me.tlpMnuRpt.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.tlpMnuSetting.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.pnlAllInnrCntrol.ResumeLayout(False)
        Me.pnlAllInnrCntrol.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.FlowLayoutPanel8.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.FlowLayoutPanel7.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.FlowLayoutPanel6.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.FlowLayoutPanel5.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        CType(Me.picRmdr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel4.ResumeLayout(False)
        CType(Me.picChange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSetting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.pnlTop.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
