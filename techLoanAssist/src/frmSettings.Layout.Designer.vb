Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.tbSetting = New System.Windows.Forms.TabControl
        Me.tbBkUp = New System.Windows.Forms.TabPage
        Me.btnBackupSave = New System.Windows.Forms.Button
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.btnBackupNow = New System.Windows.Forms.Button
        Me.Label104 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.cmbDays = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.btnPath = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblPath = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtTime = New System.Windows.Forms.DomainUpDown
        Me.tbRights = New System.Windows.Forms.TabPage
        Me.btnUserRightSave = New System.Windows.Forms.Button
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.CheckedListBox2 = New System.Windows.Forms.CheckedListBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox
        Me.cmbChekFrm = New System.Windows.Forms.ComboBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.cmbChekRpt = New System.Windows.Forms.ComboBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.cmbUserNM = New System.Windows.Forms.ComboBox
        Me.tbAut = New System.Windows.Forms.TabPage
        Me.btnAutoLogOffSave = New System.Windows.Forms.Button
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtMinute = New System.Windows.Forms.DomainUpDown
        Me.Label27 = New System.Windows.Forms.Label
        Me.rdnNo = New System.Windows.Forms.RadioButton
        Me.Label14 = New System.Windows.Forms.Label
        Me.rdnYes = New System.Windows.Forms.RadioButton
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.tbGen = New System.Windows.Forms.TabPage
        Me.btnGenSave = New System.Windows.Forms.Button
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.chkSettParty = New System.Windows.Forms.CheckBox
        Me.chkDefPrintMode = New System.Windows.Forms.CheckBox
        Me.chkBalAmt = New System.Windows.Forms.CheckBox
        Me.chkUpper = New System.Windows.Forms.CheckBox
        Me.chkSettSign = New System.Windows.Forms.CheckBox
        Me.txtTextSign = New System.Windows.Forms.TextBox
        Me.chkSv = New System.Windows.Forms.CheckBox
        Me.lblCmpFont = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.chkEsc = New System.Windows.Forms.CheckBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.ofd = New System.Windows.Forms.OpenFileDialog
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label62 = New System.Windows.Forms.Label
        Me.pnlBottom = New System.Windows.Forms.Panel
        Me.btnClos = New System.Windows.Forms.Button
        Me.picSave = New System.Windows.Forms.Button
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.picClose = New System.Windows.Forms.PictureBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ShortCutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveCloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.fld = New System.Windows.Forms.FolderBrowserDialog
        Me.timAutoBk = New System.Windows.Forms.Timer(Me.components)
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.Label70 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.CheckedListBox3 = New System.Windows.Forms.CheckedListBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.CheckedListBox4 = New System.Windows.Forms.CheckedListBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label105 = New System.Windows.Forms.Label
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.cmbTax = New System.Windows.Forms.ComboBox
        Me.txtTaxRt = New System.Windows.Forms.TextBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.rdbTaxYes = New System.Windows.Forms.RadioButton
        Me.Label94 = New System.Windows.Forms.Label
        Me.rdbTaxNo = New System.Windows.Forms.RadioButton
        Me.txtDetails = New System.Windows.Forms.TextBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.rdVat = New System.Windows.Forms.RadioButton
        Me.rdCST = New System.Windows.Forms.RadioButton
        Me.rdLBT = New System.Windows.Forms.RadioButton
        Me.rdSerTx = New System.Windows.Forms.RadioButton
        Me.lblTaxId = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.FontD = New System.Windows.Forms.FontDialog
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.timAutoLogOff = New System.Windows.Forms.Timer(Me.components)
        Me.timRpt = New System.Windows.Forms.Timer(Me.components)
        Me.chkAllowNegative = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbSetting.SuspendLayout()
        Me.tbBkUp.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbRights.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.tbAut.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.tbGen.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbSetting
        '
        Me.tbSetting.Controls.Add(Me.tbBkUp)
        Me.tbSetting.Controls.Add(Me.tbRights)
        Me.tbSetting.Controls.Add(Me.tbAut)
        Me.tbSetting.Controls.Add(Me.tbGen)
        Me.tbSetting.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tbSetting.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSetting.Location = New System.Drawing.Point(27, 124)
        Me.tbSetting.Name = "tbSetting"
        Me.tbSetting.SelectedIndex = 0
        Me.tbSetting.Size = New System.Drawing.Size(811, 412)
        Me.tbSetting.TabIndex = 0
        '
        'tbBkUp
        '
        Me.tbBkUp.BackColor = System.Drawing.Color.White
        Me.tbBkUp.Controls.Add(Me.btnBackupSave)
        Me.tbBkUp.Controls.Add(Me.GroupBox25)
        Me.tbBkUp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.tbBkUp.Location = New System.Drawing.Point(4, 24)
        Me.tbBkUp.Name = "tbBkUp"
        Me.tbBkUp.Padding = New System.Windows.Forms.Padding(3)
        Me.tbBkUp.Size = New System.Drawing.Size(803, 384)
        Me.tbBkUp.TabIndex = 3
        Me.tbBkUp.Text = "Backup Settings"
        Me.tbBkUp.UseVisualStyleBackColor = True
        '
        'btnBackupSave
        '
        Me.btnBackupSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.btnBackupSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBackupSave.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnBackupSave.ForeColor = System.Drawing.Color.White
        Me.btnBackupSave.Location = New System.Drawing.Point(643, 344)
        Me.btnBackupSave.Name = "btnBackupSave"
        Me.btnBackupSave.Size = New System.Drawing.Size(135, 30)
        Me.btnBackupSave.TabIndex = 0
        Me.btnBackupSave.Text = "Apply Changes"
        Me.btnBackupSave.UseVisualStyleBackColor = False
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.btnBackupNow)
        Me.GroupBox25.Controls.Add(Me.Label104)
        Me.GroupBox25.Controls.Add(Me.PictureBox3)
        Me.GroupBox25.Controls.Add(Me.Label22)
        Me.GroupBox25.Controls.Add(Me.PictureBox2)
        Me.GroupBox25.Controls.Add(Me.cmbDays)
        Me.GroupBox25.Controls.Add(Me.Label20)
        Me.GroupBox25.Controls.Add(Me.Label12)
        Me.GroupBox25.Controls.Add(Me.Label10)
        Me.GroupBox25.Controls.Add(Me.btnPath)
        Me.GroupBox25.Controls.Add(Me.Label11)
        Me.GroupBox25.Controls.Add(Me.lblPath)
        Me.GroupBox25.Controls.Add(Me.Label23)
        Me.GroupBox25.Controls.Add(Me.txtTime)
        Me.GroupBox25.Location = New System.Drawing.Point(34, 31)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(744, 297)
        Me.GroupBox25.TabIndex = 1183
        Me.GroupBox25.TabStop = False
        '
        'btnBackupNow
        '
        Me.btnBackupNow.BackColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.btnBackupNow.FlatAppearance.BorderSize = 0
        Me.btnBackupNow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBackupNow.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.btnBackupNow.ForeColor = System.Drawing.Color.White
        Me.btnBackupNow.Location = New System.Drawing.Point(609, 22)
        Me.btnBackupNow.Name = "btnBackupNow"
        Me.btnBackupNow.Size = New System.Drawing.Size(126, 32)
        Me.btnBackupNow.TabIndex = 3
        Me.btnBackupNow.Text = "Backup Now"
        Me.btnBackupNow.UseVisualStyleBackColor = False
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.BackColor = System.Drawing.Color.White
        Me.Label104.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label104.Location = New System.Drawing.Point(10, -2)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(222, 20)
        Me.Label104.TabIndex = 1278
        Me.Label104.Text = "Set your backup options here : "
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.PictureBox3.Location = New System.Drawing.Point(42, 197)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(408, 1)
        Me.PictureBox3.TabIndex = 1182
        Me.PictureBox3.TabStop = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(42, 173)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(262, 20)
        Me.Label22.TabIndex = 98
        Me.Label22.Text = "Change or Select Backup Path Below "
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.PictureBox2.Location = New System.Drawing.Point(39, 82)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(408, 1)
        Me.PictureBox2.TabIndex = 1182
        Me.PictureBox2.TabStop = False
        '
        'cmbDays
        '
        Me.cmbDays.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDays.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbDays.FormattingEnabled = True
        Me.cmbDays.Location = New System.Drawing.Point(86, 95)
        Me.cmbDays.Name = "cmbDays"
        Me.cmbDays.Size = New System.Drawing.Size(139, 23)
        Me.cmbDays.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(43, 99)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(33, 15)
        Me.Label20.TabIndex = 95
        Me.Label20.Text = "Day :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(238, 99)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 15)
        Me.Label12.TabIndex = 96
        Me.Label12.Text = "Time :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(365, 99)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 15)
        Me.Label10.TabIndex = 101
        Me.Label10.Text = "O'Clock"
        '
        'btnPath
        '
        Me.btnPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.btnPath.FlatAppearance.BorderSize = 0
        Me.btnPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPath.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.btnPath.ForeColor = System.Drawing.Color.White
        Me.btnPath.Location = New System.Drawing.Point(485, 203)
        Me.btnPath.Name = "btnPath"
        Me.btnPath.Size = New System.Drawing.Size(126, 32)
        Me.btnPath.TabIndex = 2
        Me.btnPath.Text = "Change Path"
        Me.btnPath.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(53, 213)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(79, 15)
        Me.Label11.TabIndex = 97
        Me.Label11.Text = "Backup Path :"
        '
        'lblPath
        '
        Me.lblPath.AutoSize = True
        Me.lblPath.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPath.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblPath.Location = New System.Drawing.Point(143, 213)
        Me.lblPath.Name = "lblPath"
        Me.lblPath.Size = New System.Drawing.Size(31, 15)
        Me.lblPath.TabIndex = 100
        Me.lblPath.Text = "Path"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(39, 57)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(229, 20)
        Me.Label23.TabIndex = 99
        Me.Label23.Text = "Select Backup Days && Time Here"
        '
        'txtTime
        '
        Me.txtTime.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtTime.Location = New System.Drawing.Point(295, 95)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.Size = New System.Drawing.Size(63, 23)
        Me.txtTime.TabIndex = 1
        Me.txtTime.Text = "1"
        Me.txtTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbRights
        '
        Me.tbRights.BackColor = System.Drawing.Color.White
        Me.tbRights.Controls.Add(Me.btnUserRightSave)
        Me.tbRights.Controls.Add(Me.GroupBox26)
        Me.tbRights.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.tbRights.Location = New System.Drawing.Point(4, 24)
        Me.tbRights.Name = "tbRights"
        Me.tbRights.Size = New System.Drawing.Size(803, 384)
        Me.tbRights.TabIndex = 2
        Me.tbRights.Text = "User Rights"
        Me.tbRights.UseVisualStyleBackColor = True
        '
        'btnUserRightSave
        '
        Me.btnUserRightSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.btnUserRightSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUserRightSave.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnUserRightSave.ForeColor = System.Drawing.Color.White
        Me.btnUserRightSave.Location = New System.Drawing.Point(643, 344)
        Me.btnUserRightSave.Name = "btnUserRightSave"
        Me.btnUserRightSave.Size = New System.Drawing.Size(135, 30)
        Me.btnUserRightSave.TabIndex = 0
        Me.btnUserRightSave.Text = "Apply Changes"
        Me.btnUserRightSave.UseVisualStyleBackColor = False
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.CheckedListBox2)
        Me.GroupBox26.Controls.Add(Me.Label33)
        Me.GroupBox26.Controls.Add(Me.CheckedListBox1)
        Me.GroupBox26.Controls.Add(Me.cmbChekFrm)
        Me.GroupBox26.Controls.Add(Me.Label36)
        Me.GroupBox26.Controls.Add(Me.cmbChekRpt)
        Me.GroupBox26.Controls.Add(Me.Label37)
        Me.GroupBox26.Controls.Add(Me.Label38)
        Me.GroupBox26.Controls.Add(Me.cmbUserNM)
        Me.GroupBox26.Location = New System.Drawing.Point(34, 31)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(744, 297)
        Me.GroupBox26.TabIndex = 1183
        Me.GroupBox26.TabStop = False
        '
        'CheckedListBox2
        '
        Me.CheckedListBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CheckedListBox2.CheckOnClick = True
        Me.CheckedListBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckedListBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.CheckedListBox2.FormattingEnabled = True
        Me.CheckedListBox2.Location = New System.Drawing.Point(272, 117)
        Me.CheckedListBox2.Name = "CheckedListBox2"
        Me.CheckedListBox2.Size = New System.Drawing.Size(222, 146)
        Me.CheckedListBox2.TabIndex = 4
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.White
        Me.Label33.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(10, -2)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(181, 20)
        Me.Label33.TabIndex = 1181
        Me.Label33.Text = "User Rights Management"
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CheckedListBox1.CheckOnClick = True
        Me.CheckedListBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckedListBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.CheckedListBox1.FormattingEnabled = True
        Me.CheckedListBox1.Location = New System.Drawing.Point(30, 117)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(222, 146)
        Me.CheckedListBox1.TabIndex = 2
        '
        'cmbChekFrm
        '
        Me.cmbChekFrm.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbChekFrm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbChekFrm.FormattingEnabled = True
        Me.cmbChekFrm.Items.AddRange(New Object() {"Select All", "Unselect All", "None"})
        Me.cmbChekFrm.Location = New System.Drawing.Point(30, 87)
        Me.cmbChekFrm.Name = "cmbChekFrm"
        Me.cmbChekFrm.Size = New System.Drawing.Size(222, 23)
        Me.cmbChekFrm.TabIndex = 1
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(269, 63)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(132, 15)
        Me.Label36.TabIndex = 84
        Me.Label36.Text = "Select && Permit Reports"
        '
        'cmbChekRpt
        '
        Me.cmbChekRpt.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbChekRpt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbChekRpt.FormattingEnabled = True
        Me.cmbChekRpt.Items.AddRange(New Object() {"Select All", "Unselect All", "None"})
        Me.cmbChekRpt.Location = New System.Drawing.Point(272, 87)
        Me.cmbChekRpt.Name = "cmbChekRpt"
        Me.cmbChekRpt.Size = New System.Drawing.Size(222, 23)
        Me.cmbChekRpt.TabIndex = 3
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(28, 63)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(125, 15)
        Me.Label37.TabIndex = 86
        Me.Label37.Text = "Select && Permit Forms"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(28, 34)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(124, 15)
        Me.Label38.TabIndex = 88
        Me.Label38.Text = "Select User to Manage"
        '
        'cmbUserNM
        '
        Me.cmbUserNM.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUserNM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbUserNM.FormattingEnabled = True
        Me.cmbUserNM.Location = New System.Drawing.Point(160, 30)
        Me.cmbUserNM.Name = "cmbUserNM"
        Me.cmbUserNM.Size = New System.Drawing.Size(194, 23)
        Me.cmbUserNM.TabIndex = 0
        '
        'tbAut
        '
        Me.tbAut.BackColor = System.Drawing.Color.White
        Me.tbAut.Controls.Add(Me.btnAutoLogOffSave)
        Me.tbAut.Controls.Add(Me.GroupBox27)
        Me.tbAut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.tbAut.Location = New System.Drawing.Point(4, 24)
        Me.tbAut.Name = "tbAut"
        Me.tbAut.Padding = New System.Windows.Forms.Padding(3)
        Me.tbAut.Size = New System.Drawing.Size(803, 384)
        Me.tbAut.TabIndex = 1
        Me.tbAut.Text = "Auto Log Off"
        Me.tbAut.UseVisualStyleBackColor = True
        '
        'btnAutoLogOffSave
        '
        Me.btnAutoLogOffSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.btnAutoLogOffSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAutoLogOffSave.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnAutoLogOffSave.ForeColor = System.Drawing.Color.White
        Me.btnAutoLogOffSave.Location = New System.Drawing.Point(643, 344)
        Me.btnAutoLogOffSave.Name = "btnAutoLogOffSave"
        Me.btnAutoLogOffSave.Size = New System.Drawing.Size(135, 30)
        Me.btnAutoLogOffSave.TabIndex = 0
        Me.btnAutoLogOffSave.Text = "Apply Changes"
        Me.btnAutoLogOffSave.UseVisualStyleBackColor = False
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.Label13)
        Me.GroupBox27.Controls.Add(Me.txtMinute)
        Me.GroupBox27.Controls.Add(Me.Label27)
        Me.GroupBox27.Controls.Add(Me.rdnNo)
        Me.GroupBox27.Controls.Add(Me.Label14)
        Me.GroupBox27.Controls.Add(Me.rdnYes)
        Me.GroupBox27.Controls.Add(Me.Label24)
        Me.GroupBox27.Controls.Add(Me.Label25)
        Me.GroupBox27.Location = New System.Drawing.Point(34, 31)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(744, 297)
        Me.GroupBox27.TabIndex = 1181
        Me.GroupBox27.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(28, 34)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(441, 30)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "Log Off Timer is very useful when you leave your computer without Log out it will " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automatically Log Off Our" & _
            " Software and no one can access or change your data."
        '
        'txtMinute
        '
        Me.txtMinute.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinute.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtMinute.Items.Add("1")
        Me.txtMinute.Items.Add("2")
        Me.txtMinute.Items.Add("3")
        Me.txtMinute.Items.Add("4")
        Me.txtMinute.Items.Add("5")
        Me.txtMinute.Items.Add("6")
        Me.txtMinute.Items.Add("7")
        Me.txtMinute.Items.Add("8")
        Me.txtMinute.Items.Add("9")
        Me.txtMinute.Items.Add("10")
        Me.txtMinute.Items.Add("11")
        Me.txtMinute.Items.Add("12")
        Me.txtMinute.Items.Add("13")
        Me.txtMinute.Items.Add("14")
        Me.txtMinute.Items.Add("15")
        Me.txtMinute.Location = New System.Drawing.Point(225, 142)
        Me.txtMinute.Name = "txtMinute"
        Me.txtMinute.Size = New System.Drawing.Size(63, 23)
        Me.txtMinute.TabIndex = 2
        Me.txtMinute.Text = "1"
        Me.txtMinute.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.White
        Me.Label27.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(10, -2)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(205, 20)
        Me.Label27.TabIndex = 19
        Me.Label27.Text = "Auto Log Off Timer Settings :"
        '
        'rdnNo
        '
        Me.rdnNo.AutoSize = True
        Me.rdnNo.Checked = True
        Me.rdnNo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdnNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdnNo.Location = New System.Drawing.Point(295, 104)
        Me.rdnNo.Name = "rdnNo"
        Me.rdnNo.Size = New System.Drawing.Size(41, 19)
        Me.rdnNo.TabIndex = 1
        Me.rdnNo.TabStop = True
        Me.rdnNo.Text = "No"
        Me.rdnNo.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(67, 146)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(132, 15)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "Log Off Time (Minute) :"
        '
        'rdnYes
        '
        Me.rdnYes.AutoSize = True
        Me.rdnYes.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdnYes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rdnYes.Location = New System.Drawing.Point(225, 104)
        Me.rdnYes.Name = "rdnYes"
        Me.rdnYes.Size = New System.Drawing.Size(42, 19)
        Me.rdnYes.TabIndex = 0
        Me.rdnYes.Text = "Yes"
        Me.rdnYes.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(294, 146)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(58, 15)
        Me.Label24.TabIndex = 16
        Me.Label24.Text = "Minute(s)"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(66, 106)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(135, 15)
        Me.Label25.TabIndex = 17
        Me.Label25.Text = "Switch on auto Log off ?"
        '
        'tbGen
        '
        Me.tbGen.BackColor = System.Drawing.Color.White
        Me.tbGen.Controls.Add(Me.btnGenSave)
        Me.tbGen.Controls.Add(Me.GroupBox23)
        Me.tbGen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.tbGen.Location = New System.Drawing.Point(4, 24)
        Me.tbGen.Name = "tbGen"
        Me.tbGen.Size = New System.Drawing.Size(803, 384)
        Me.tbGen.TabIndex = 12
        Me.tbGen.Text = "General"
        Me.tbGen.UseVisualStyleBackColor = True
        '
        'btnGenSave
        '
        Me.btnGenSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.btnGenSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGenSave.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnGenSave.ForeColor = System.Drawing.Color.White
        Me.btnGenSave.Location = New System.Drawing.Point(643, 344)
        Me.btnGenSave.Name = "btnGenSave"
        Me.btnGenSave.Size = New System.Drawing.Size(135, 30)
        Me.btnGenSave.TabIndex = 1
        Me.btnGenSave.Text = "Apply Changes"
        Me.btnGenSave.UseVisualStyleBackColor = False
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Label2)
        Me.GroupBox23.Controls.Add(Me.chkSettParty)
        Me.GroupBox23.Controls.Add(Me.chkAllowNegative)
        Me.GroupBox23.Controls.Add(Me.chkDefPrintMode)
        Me.GroupBox23.Controls.Add(Me.chkBalAmt)
        Me.GroupBox23.Controls.Add(Me.chkUpper)
        Me.GroupBox23.Controls.Add(Me.chkSettSign)
        Me.GroupBox23.Controls.Add(Me.txtTextSign)
        Me.GroupBox23.Controls.Add(Me.chkSv)
        Me.GroupBox23.Controls.Add(Me.lblCmpFont)
        Me.GroupBox23.Controls.Add(Me.Label1)
        Me.GroupBox23.Controls.Add(Me.Label19)
        Me.GroupBox23.Controls.Add(Me.chkEsc)
        Me.GroupBox23.Controls.Add(Me.Label18)
        Me.GroupBox23.Location = New System.Drawing.Point(34, 15)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(744, 324)
        Me.GroupBox23.TabIndex = 0
        Me.GroupBox23.TabStop = False
        '
        'chkSettParty
        '
        Me.chkSettParty.AutoSize = True
        Me.chkSettParty.Location = New System.Drawing.Point(87, 208)
        Me.chkSettParty.Name = "chkSettParty"
        Me.chkSettParty.Size = New System.Drawing.Size(265, 19)
        Me.chkSettParty.TabIndex = 1246
        Me.chkSettParty.Text = "Auto create party if not found in party master"
        Me.chkSettParty.UseVisualStyleBackColor = True
        '
        'chkDefPrintMode
        '
        Me.chkDefPrintMode.AutoSize = True
        Me.chkDefPrintMode.Location = New System.Drawing.Point(86, 259)
        Me.chkDefPrintMode.Name = "chkDefPrintMode"
        Me.chkDefPrintMode.Size = New System.Drawing.Size(290, 19)
        Me.chkDefPrintMode.TabIndex = 1246
        Me.chkDefPrintMode.Text = "Don't ask for printing mode while printing cheque"
        Me.chkDefPrintMode.UseVisualStyleBackColor = True
        '
        'chkBalAmt
        '
        Me.chkBalAmt.AutoSize = True
        Me.chkBalAmt.Location = New System.Drawing.Point(86, 234)
        Me.chkBalAmt.Name = "chkBalAmt"
        Me.chkBalAmt.Size = New System.Drawing.Size(190, 19)
        Me.chkBalAmt.TabIndex = 1246
        Me.chkBalAmt.Text = "Show account balance amount"
        Me.chkBalAmt.UseVisualStyleBackColor = True
        '
        'chkUpper
        '
        Me.chkUpper.AutoSize = True
        Me.chkUpper.Location = New System.Drawing.Point(87, 183)
        Me.chkUpper.Name = "chkUpper"
        Me.chkUpper.Size = New System.Drawing.Size(159, 19)
        Me.chkUpper.TabIndex = 1246
        Me.chkUpper.Text = "Print text with upper case"
        Me.chkUpper.UseVisualStyleBackColor = True
        '
        'chkSettSign
        '
        Me.chkSettSign.AutoSize = True
        Me.chkSettSign.Location = New System.Drawing.Point(86, 126)
        Me.chkSettSign.Name = "chkSettSign"
        Me.chkSettSign.Size = New System.Drawing.Size(273, 19)
        Me.chkSettSign.TabIndex = 1246
        Me.chkSettSign.Text = "Add sign before && after text while print cheque"
        Me.chkSettSign.UseVisualStyleBackColor = True
        '
        'txtTextSign
        '
        Me.txtTextSign.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTextSign.Font = New System.Drawing.Font("Segoe UI", 10.25!)
        Me.txtTextSign.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtTextSign.Location = New System.Drawing.Point(109, 151)
        Me.txtTextSign.MaxLength = 15
        Me.txtTextSign.Name = "txtTextSign"
        Me.txtTextSign.Size = New System.Drawing.Size(40, 26)
        Me.txtTextSign.TabIndex = 1245
        Me.txtTextSign.Text = "*"
        '
        'chkSv
        '
        Me.chkSv.AutoSize = True
        Me.chkSv.Location = New System.Drawing.Point(86, 79)
        Me.chkSv.Name = "chkSv"
        Me.chkSv.Size = New System.Drawing.Size(170, 19)
        Me.chkSv.TabIndex = 1243
        Me.chkSv.Text = "Close form after data saved"
        Me.chkSv.UseVisualStyleBackColor = True
        '
        'lblCmpFont
        '
        Me.lblCmpFont.AutoSize = True
        Me.lblCmpFont.BackColor = System.Drawing.Color.Transparent
        Me.lblCmpFont.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCmpFont.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblCmpFont.Location = New System.Drawing.Point(32, 179)
        Me.lblCmpFont.Name = "lblCmpFont"
        Me.lblCmpFont.Size = New System.Drawing.Size(0, 15)
        Me.lblCmpFont.TabIndex = 1241
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(243, 186)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(285, 13)
        Me.Label1.TabIndex = 1241
        Me.Label1.Text = "For Both TO WHOM YOU PAY &&  AMOUNT IN WORDS"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(83, 23)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(260, 21)
        Me.Label19.TabIndex = 1241
        Me.Label19.Text = "How you will prefer to open Invoice "
        '
        'chkEsc
        '
        Me.chkEsc.AutoSize = True
        Me.chkEsc.Location = New System.Drawing.Point(86, 101)
        Me.chkEsc.Name = "chkEsc"
        Me.chkEsc.Size = New System.Drawing.Size(244, 19)
        Me.chkEsc.TabIndex = 0
        Me.chkEsc.Text = "Ask for confirmation before closing Form"
        Me.chkEsc.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(10, -2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(120, 20)
        Me.Label18.TabIndex = 19
        Me.Label18.Text = "General Settings"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label62)
        Me.Panel1.Controls.Add(Me.pnlBottom)
        Me.Panel1.Controls.Add(Me.btnClos)
        Me.Panel1.Controls.Add(Me.picSave)
        Me.Panel1.Controls.Add(Me.pnlTop)
        Me.Panel1.Controls.Add(Me.tbSetting)
        Me.Panel1.Controls.Add(Me.MenuStrip1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(870, 638)
        Me.Panel1.TabIndex = 216
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(24, 80)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(127, 40)
        Me.Label62.TabIndex = 1178
        Me.Label62.Text = "Settings "
        '
        'pnlBottom
        '
        Me.pnlBottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.pnlBottom.BackgroundImage = My.Resources.Resources.Bottom908
        Me.pnlBottom.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 588)
        Me.pnlBottom.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(868, 48)
        Me.pnlBottom.TabIndex = 1179
        '
        'btnClos
        '
        Me.btnClos.BackColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.btnClos.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClos.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnClos.ForeColor = System.Drawing.Color.White
        Me.btnClos.Location = New System.Drawing.Point(739, 542)
        Me.btnClos.Name = "btnClos"
        Me.btnClos.Size = New System.Drawing.Size(80, 30)
        Me.btnClos.TabIndex = 1178
        Me.btnClos.Text = "Cancel"
        Me.btnClos.UseVisualStyleBackColor = False
        '
        'picSave
        '
        Me.picSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.picSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.picSave.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.picSave.ForeColor = System.Drawing.Color.White
        Me.picSave.Location = New System.Drawing.Point(650, 542)
        Me.picSave.Name = "picSave"
        Me.picSave.Size = New System.Drawing.Size(80, 30)
        Me.picSave.TabIndex = 1177
        Me.picSave.Text = "Save"
        Me.picSave.UseVisualStyleBackColor = False
        '
        'pnlTop
        '
        Me.pnlTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.pnlTop.BackgroundImage = My.Resources.Resources.Top908
        Me.pnlTop.Controls.Add(Me.PictureBox1)
        Me.pnlTop.Controls.Add(Me.picClose)
        Me.pnlTop.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(868, 72)
        Me.pnlTop.TabIndex = 1175
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.softName
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(27, 14)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(200, 43)
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        '
        'picClose
        '
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.BackgroundImage = My.Resources.Resources.Close
        Me.picClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picClose.Location = New System.Drawing.Point(845, 0)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(23, 23)
        Me.picClose.TabIndex = 0
        Me.picClose.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShortCutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(854, 24)
        Me.MenuStrip1.TabIndex = 1234
        Me.MenuStrip1.Text = "mnuShort"
        Me.MenuStrip1.Visible = False
        '
        'ShortCutToolStripMenuItem
        '
        Me.ShortCutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem, Me.SaveCloseToolStripMenuItem})
        Me.ShortCutToolStripMenuItem.Name = "ShortCutToolStripMenuItem"
        Me.ShortCutToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.ShortCutToolStripMenuItem.Text = "ShortCut"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'SaveCloseToolStripMenuItem
        '
        Me.SaveCloseToolStripMenuItem.Name = "SaveCloseToolStripMenuItem"
        Me.SaveCloseToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.SaveCloseToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.SaveCloseToolStripMenuItem.Text = "SaveClose"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(9, 314)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(59, 15)
        Me.Label30.TabIndex = 1253
        Me.Label30.Text = "Web Site :"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(9, 286)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(56, 15)
        Me.Label31.TabIndex = 1253
        Me.Label31.Text = "Email ID :"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label132.Location = New System.Drawing.Point(24, 47)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(198, 15)
        Me.Label132.TabIndex = 1259
        Me.Label132.Text = "Please Select Location for Export File"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.RadioButton1)
        Me.Panel10.Controls.Add(Me.RadioButton2)
        Me.Panel10.Location = New System.Drawing.Point(172, 51)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(165, 26)
        Me.Panel10.TabIndex = 1275
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(8, 3)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(60, 17)
        Me.RadioButton1.TabIndex = 1187
        Me.RadioButton1.Text = "Manual"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(79, 3)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(72, 17)
        Me.RadioButton2.TabIndex = 5
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Automatic"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label70.Location = New System.Drawing.Point(416, 50)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(128, 30)
        Me.Label70.TabIndex = 1244
        Me.Label70.Text = "Enter Starting" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Number of Quotation :"
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(174, 16)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(219, 23)
        Me.ComboBox1.TabIndex = 1241
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label71.Location = New System.Drawing.Point(12, 19)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(120, 15)
        Me.Label71.TabIndex = 1242
        Me.Label71.Text = "Select Financial Year :"
        '
        'TextBox1
        '
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(550, 54)
        Me.TextBox1.MaxLength = 3
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(139, 22)
        Me.TextBox1.TabIndex = 1237
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label72.Location = New System.Drawing.Point(12, 49)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(154, 30)
        Me.Label72.TabIndex = 1238
        Me.Label72.Text = "How you will prefer to enter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Quotation No ?"
        '
        'CheckedListBox3
        '
        Me.CheckedListBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CheckedListBox3.CheckOnClick = True
        Me.CheckedListBox3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckedListBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.CheckedListBox3.FormattingEnabled = True
        Me.CheckedListBox3.Location = New System.Drawing.Point(272, 117)
        Me.CheckedListBox3.Name = "CheckedListBox3"
        Me.CheckedListBox3.Size = New System.Drawing.Size(222, 146)
        Me.CheckedListBox3.TabIndex = 4
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.White
        Me.Label29.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(10, -2)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(181, 20)
        Me.Label29.TabIndex = 1181
        Me.Label29.Text = "User Rights Management"
        '
        'CheckedListBox4
        '
        Me.CheckedListBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CheckedListBox4.CheckOnClick = True
        Me.CheckedListBox4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckedListBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.CheckedListBox4.FormattingEnabled = True
        Me.CheckedListBox4.Location = New System.Drawing.Point(30, 117)
        Me.CheckedListBox4.Name = "CheckedListBox4"
        Me.CheckedListBox4.Size = New System.Drawing.Size(222, 146)
        Me.CheckedListBox4.TabIndex = 2
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Select All", "Unselect All", "None"})
        Me.ComboBox2.Location = New System.Drawing.Point(30, 87)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(222, 23)
        Me.ComboBox2.TabIndex = 1
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label105.Location = New System.Drawing.Point(269, 63)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(132, 15)
        Me.Label105.TabIndex = 84
        Me.Label105.Text = "Select && Permit Reports"
        '
        'ComboBox3
        '
        Me.ComboBox3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"Select All", "Unselect All", "None"})
        Me.ComboBox3.Location = New System.Drawing.Point(272, 87)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(222, 23)
        Me.ComboBox3.TabIndex = 3
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label106.Location = New System.Drawing.Point(28, 63)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(125, 15)
        Me.Label106.TabIndex = 86
        Me.Label106.Text = "Select && Permit Forms"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label107.Location = New System.Drawing.Point(28, 34)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(124, 15)
        Me.Label107.TabIndex = 88
        Me.Label107.Text = "Select User to Manage"
        '
        'ComboBox4
        '
        Me.ComboBox4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(160, 30)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(194, 23)
        Me.ComboBox4.TabIndex = 0
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label92.Location = New System.Drawing.Point(38, 108)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(61, 15)
        Me.Label92.TabIndex = 200
        '
        'cmbTax
        '
        Me.cmbTax.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbTax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.cmbTax.FormattingEnabled = True
        Me.cmbTax.Location = New System.Drawing.Point(173, 75)
        Me.cmbTax.Name = "cmbTax"
        Me.cmbTax.Size = New System.Drawing.Size(173, 21)
        Me.cmbTax.TabIndex = 0
        '
        'txtTaxRt
        '
        Me.txtTaxRt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTaxRt.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxRt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.txtTaxRt.Location = New System.Drawing.Point(173, 104)
        Me.txtTaxRt.MaxLength = 5
        Me.txtTaxRt.Name = "txtTaxRt"
        Me.txtTaxRt.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtTaxRt.Size = New System.Drawing.Size(60, 23)
        Me.txtTaxRt.TabIndex = 1
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label90.Location = New System.Drawing.Point(38, 230)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(97, 30)
        Me.Label90.TabIndex = 203
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label93.Location = New System.Drawing.Point(38, 78)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(70, 15)
        Me.Label93.TabIndex = 199
        '
        'rdbTaxYes
        '
        Me.rdbTaxYes.AutoSize = True
        Me.rdbTaxYes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.rdbTaxYes.Location = New System.Drawing.Point(173, 236)
        Me.rdbTaxYes.Name = "rdbTaxYes"
        Me.rdbTaxYes.Size = New System.Drawing.Size(43, 19)
        Me.rdbTaxYes.TabIndex = 4
        Me.rdbTaxYes.Text = "Yes"
        Me.rdbTaxYes.UseVisualStyleBackColor = True
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label94.Location = New System.Drawing.Point(38, 133)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(73, 15)
        Me.Label94.TabIndex = 198
        '
        'rdbTaxNo
        '
        Me.rdbTaxNo.AutoSize = True
        Me.rdbTaxNo.Checked = True
        Me.rdbTaxNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.rdbTaxNo.Location = New System.Drawing.Point(228, 236)
        Me.rdbTaxNo.Name = "rdbTaxNo"
        Me.rdbTaxNo.Size = New System.Drawing.Size(41, 19)
        Me.rdbTaxNo.TabIndex = 3
        Me.rdbTaxNo.TabStop = True
        Me.rdbTaxNo.Text = "No"
        Me.rdbTaxNo.UseVisualStyleBackColor = True
        '
        'txtDetails
        '
        Me.txtDetails.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDetails.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDetails.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.txtDetails.Location = New System.Drawing.Point(173, 133)
        Me.txtDetails.MaxLength = 200
        Me.txtDetails.Multiline = True
        Me.txtDetails.Name = "txtDetails"
        Me.txtDetails.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtDetails.Size = New System.Drawing.Size(365, 87)
        Me.txtDetails.TabIndex = 2
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label91.Location = New System.Drawing.Point(239, 107)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(17, 15)
        Me.Label91.TabIndex = 201
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.BackColor = System.Drawing.Color.White
        Me.Label100.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label100.Location = New System.Drawing.Point(10, -2)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(237, 20)
        Me.Label100.TabIndex = 1276
        '
        'Panel9
        '
        Me.Panel9.Location = New System.Drawing.Point(173, 38)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(307, 31)
        Me.Panel9.TabIndex = 1178
        '
        'rdVat
        '
        Me.rdVat.AutoSize = True
        Me.rdVat.Checked = True
        Me.rdVat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.rdVat.Location = New System.Drawing.Point(9, 6)
        Me.rdVat.Name = "rdVat"
        Me.rdVat.Size = New System.Drawing.Size(47, 19)
        Me.rdVat.TabIndex = 4
        Me.rdVat.TabStop = True
        Me.rdVat.Text = "VAT"
        Me.rdVat.UseVisualStyleBackColor = True
        '
        'rdCST
        '
        Me.rdCST.AutoSize = True
        Me.rdCST.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.rdCST.Location = New System.Drawing.Point(62, 6)
        Me.rdCST.Name = "rdCST"
        Me.rdCST.Size = New System.Drawing.Size(46, 19)
        Me.rdCST.TabIndex = 3
        Me.rdCST.Text = "CST"
        Me.rdCST.UseVisualStyleBackColor = True
        '
        'rdLBT
        '
        Me.rdLBT.AutoSize = True
        Me.rdLBT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.rdLBT.Location = New System.Drawing.Point(114, 6)
        Me.rdLBT.Name = "rdLBT"
        Me.rdLBT.Size = New System.Drawing.Size(45, 19)
        Me.rdLBT.TabIndex = 3
        Me.rdLBT.Text = "LBT"
        Me.rdLBT.UseVisualStyleBackColor = True
        '
        'rdSerTx
        '
        Me.rdSerTx.AutoSize = True
        Me.rdSerTx.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.rdSerTx.Location = New System.Drawing.Point(165, 6)
        Me.rdSerTx.Name = "rdSerTx"
        Me.rdSerTx.Size = New System.Drawing.Size(93, 19)
        Me.rdSerTx.TabIndex = 3
        Me.rdSerTx.Text = "SERVICE TAX"
        Me.rdSerTx.UseVisualStyleBackColor = True
        '
        'lblTaxId
        '
        Me.lblTaxId.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxId.ForeColor = System.Drawing.Color.Gray
        Me.lblTaxId.Location = New System.Drawing.Point(456, 102)
        Me.lblTaxId.Name = "lblTaxId"
        Me.lblTaxId.Size = New System.Drawing.Size(82, 24)
        Me.lblTaxId.TabIndex = 218
        Me.lblTaxId.Visible = False
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label101.Location = New System.Drawing.Point(38, 47)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(120, 15)
        Me.Label101.TabIndex = 1277
        '
        'chkAllowNegative
        '
        Me.chkAllowNegative.AutoSize = True
        Me.chkAllowNegative.Location = New System.Drawing.Point(86, 284)
        Me.chkAllowNegative.Name = "chkAllowNegative"
        Me.chkAllowNegative.Size = New System.Drawing.Size(150, 19)
        Me.chkAllowNegative.TabIndex = 1246
        Me.chkAllowNegative.Text = "Allow Negative Balance"
        Me.chkAllowNegative.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(233, 286)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(426, 13)
        Me.Label2.TabIndex = 1247
        Me.Label2.Text = "- If You Allow this then software will not showing popup while you issue cheuqe"
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClos
        Me.ClientSize = New System.Drawing.Size(870, 638)
        Me.Controls.Add(Me.Panel1)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSettings"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.tbSetting.ResumeLayout(False)
        Me.tbBkUp.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbRights.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.tbAut.ResumeLayout(False)
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.tbGen.ResumeLayout(False)
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlTop.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
