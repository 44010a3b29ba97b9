<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCreateCust
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCreateCust))
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.picClose = New System.Windows.Forms.PictureBox()
        Me.txtEmail1 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtTeleNo1 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtMobNo1 = New System.Windows.Forms.TextBox()
        Me.cmbCity1 = New System.Windows.Forms.ComboBox()
        Me.cmbState1 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtCustAddr1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.tblCust = New System.Windows.Forms.TabControl()
        Me.tblPers = New System.Windows.Forms.TabPage()
        Me.pnlBasic = New System.Windows.Forms.Panel()
        Me.cmbPartyNM = New System.Windows.Forms.ComboBox()
        Me.txtCustAddr2 = New System.Windows.Forms.TextBox()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.txtCustAddr3 = New System.Windows.Forms.TextBox()
        Me.txtPincode = New System.Windows.Forms.TextBox()
        Me.txtTeleNo2 = New System.Windows.Forms.TextBox()
        Me.txtMobNo2 = New System.Windows.Forms.TextBox()
        Me.txtRemarks = New System.Windows.Forms.TextBox()
        Me.txtEmail2 = New System.Windows.Forms.TextBox()
        Me.cmbCategory = New System.Windows.Forms.ComboBox()
        Me.cmbChqType = New System.Windows.Forms.ComboBox()
        Me.cmbType = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblMainMem = New System.Windows.Forms.Label()
        Me.lblCustDtls = New System.Windows.Forms.Label()
        Me.btnClos = New System.Windows.Forms.Button()
        Me.picSave = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ShortCutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BrkOptionvisibToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ofd = New System.Windows.Forms.OpenFileDialog()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlTop.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.tblCust.SuspendLayout()
        Me.tblPers.SuspendLayout()
        Me.pnlBasic.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.BackColor = System.Drawing.Color.Transparent
        Me.pnlTop.BackgroundImage = My.Resources.Resources.Top908
        Me.pnlTop.Controls.Add(Me.PictureBox2)
        Me.pnlTop.Controls.Add(Me.picClose)
        Me.pnlTop.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(898, 78)
        Me.pnlTop.TabIndex = 12
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.softName
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(31, 15)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(236, 49)
        Me.PictureBox2.TabIndex = 29
        Me.PictureBox2.TabStop = False
        '
        'picClose
        '
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picClose.Image = My.Resources.Resources.Close
        Me.picClose.Location = New System.Drawing.Point(874, 0)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(23, 22)
        Me.picClose.TabIndex = 0
        Me.picClose.TabStop = False
        '
        'txtEmail1
        '
        Me.txtEmail1.BackColor = System.Drawing.Color.White
        Me.txtEmail1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmail1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtEmail1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtEmail1.Location = New System.Drawing.Point(114, 213)
        Me.txtEmail1.MaxLength = 50
        Me.txtEmail1.Name = "txtEmail1"
        Me.txtEmail1.Size = New System.Drawing.Size(180, 25)
        Me.txtEmail1.TabIndex = 11
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.White
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(1, 216)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(78, 19)
        Me.Label28.TabIndex = 236
        Me.Label28.Text = "Email ID 1 :"
        '
        'txtTeleNo1
        '
        Me.txtTeleNo1.BackColor = System.Drawing.Color.White
        Me.txtTeleNo1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTeleNo1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtTeleNo1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtTeleNo1.Location = New System.Drawing.Point(114, 149)
        Me.txtTeleNo1.MaxLength = 15
        Me.txtTeleNo1.Name = "txtTeleNo1"
        Me.txtTeleNo1.Size = New System.Drawing.Size(180, 25)
        Me.txtTeleNo1.TabIndex = 7
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(1, 152)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 19)
        Me.Label12.TabIndex = 234
        Me.Label12.Text = "Tel. 1 :"
        '
        'txtMobNo1
        '
        Me.txtMobNo1.BackColor = System.Drawing.Color.White
        Me.txtMobNo1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMobNo1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtMobNo1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtMobNo1.Location = New System.Drawing.Point(114, 181)
        Me.txtMobNo1.MaxLength = 13
        Me.txtMobNo1.Name = "txtMobNo1"
        Me.txtMobNo1.Size = New System.Drawing.Size(180, 25)
        Me.txtMobNo1.TabIndex = 9
        '
        'cmbCity1
        '
        Me.cmbCity1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbCity1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCity1.BackColor = System.Drawing.Color.White
        Me.cmbCity1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbCity1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbCity1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbCity1.FormattingEnabled = True
        Me.cmbCity1.Location = New System.Drawing.Point(114, 118)
        Me.cmbCity1.Name = "cmbCity1"
        Me.cmbCity1.Size = New System.Drawing.Size(180, 25)
        Me.cmbCity1.TabIndex = 4
        '
        'cmbState1
        '
        Me.cmbState1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbState1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbState1.BackColor = System.Drawing.Color.White
        Me.cmbState1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbState1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbState1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbState1.FormattingEnabled = True
        Me.cmbState1.Location = New System.Drawing.Point(378, 118)
        Me.cmbState1.Name = "cmbState1"
        Me.cmbState1.Size = New System.Drawing.Size(180, 25)
        Me.cmbState1.TabIndex = 5
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(1, 120)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 19)
        Me.Label17.TabIndex = 233
        Me.Label17.Text = "City :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(299, 120)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(47, 19)
        Me.Label16.TabIndex = 232
        Me.Label16.Text = "State :"
        '
        'txtCustAddr1
        '
        Me.txtCustAddr1.BackColor = System.Drawing.Color.White
        Me.txtCustAddr1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCustAddr1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtCustAddr1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCustAddr1.Location = New System.Drawing.Point(114, 86)
        Me.txtCustAddr1.MaxLength = 200
        Me.txtCustAddr1.Name = "txtCustAddr1"
        Me.txtCustAddr1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtCustAddr1.Size = New System.Drawing.Size(180, 25)
        Me.txtCustAddr1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(1, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 19)
        Me.Label2.TabIndex = 231
        Me.Label2.Text = "Address : "
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(1, 10)
        Me.Label22.Margin = New System.Windows.Forms.Padding(0, 7, 0, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(115, 19)
        Me.Label22.TabIndex = 230
        Me.Label22.Text = "Company Name :"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Cancel
        '
        Me.Cancel.BackColor = System.Drawing.Color.White
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Cancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DeepSkyBlue
        Me.Cancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DodgerBlue
        Me.Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Cancel.Location = New System.Drawing.Point(593, 628)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(80, 25)
        Me.Cancel.TabIndex = 218
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(1, 184)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 19)
        Me.Label3.TabIndex = 208
        Me.Label3.Text = "Mobile 1 :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(299, 152)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(47, 19)
        Me.Label18.TabIndex = 212
        Me.Label18.Text = "Tel. 2 :"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.tblCust)
        Me.Panel1.Controls.Add(Me.pnlBottom)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.lblMainMem)
        Me.Panel1.Controls.Add(Me.lblCustDtls)
        Me.Panel1.Controls.Add(Me.btnClos)
        Me.Panel1.Controls.Add(Me.picSave)
        Me.Panel1.Controls.Add(Me.pnlTop)
        Me.Panel1.Controls.Add(Me.Cancel)
        Me.Panel1.Controls.Add(Me.MenuStrip1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(900, 623)
        Me.Panel1.TabIndex = 1
        '
        'tblCust
        '
        Me.tblCust.Controls.Add(Me.tblPers)
        Me.tblCust.Location = New System.Drawing.Point(38, 127)
        Me.tblCust.Name = "tblCust"
        Me.tblCust.SelectedIndex = 0
        Me.tblCust.Size = New System.Drawing.Size(827, 398)
        Me.tblCust.TabIndex = 1237
        '
        'tblPers
        '
        Me.tblPers.Controls.Add(Me.pnlBasic)
        Me.tblPers.Cursor = System.Windows.Forms.Cursors.Default
        Me.tblPers.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tblPers.Location = New System.Drawing.Point(4, 24)
        Me.tblPers.Name = "tblPers"
        Me.tblPers.Padding = New System.Windows.Forms.Padding(3)
        Me.tblPers.Size = New System.Drawing.Size(819, 370)
        Me.tblPers.TabIndex = 0
        Me.tblPers.Text = "Personal Details"
        Me.tblPers.UseVisualStyleBackColor = True
        '
        'pnlBasic
        '
        Me.pnlBasic.Controls.Add(Me.cmbPartyNM)
        Me.pnlBasic.Controls.Add(Me.txtCustAddr1)
        Me.pnlBasic.Controls.Add(Me.txtCustAddr2)
        Me.pnlBasic.Controls.Add(Me.txtCustAddr3)
        Me.pnlBasic.Controls.Add(Me.cmbCity1)
        Me.pnlBasic.Controls.Add(Me.cmbState1)
        Me.pnlBasic.Controls.Add(Me.txtPincode)
        Me.pnlBasic.Controls.Add(Me.txtTeleNo1)
        Me.pnlBasic.Controls.Add(Me.txtTeleNo2)
        Me.pnlBasic.Controls.Add(Me.txtMobNo1)
        Me.pnlBasic.Controls.Add(Me.txtMobNo2)
        Me.pnlBasic.Controls.Add(Me.txtEmail1)
        Me.pnlBasic.Controls.Add(Me.txtEmail2)
        Me.pnlBasic.Controls.Add(Me.cmbCategory)
        Me.pnlBasic.Controls.Add(Me.cmbChqType)
        Me.pnlBasic.Controls.Add(Me.cmbType)
        Me.pnlBasic.Controls.Add(Me.txtRemarks)
        Me.pnlBasic.Controls.Add(Me.Label13)
        Me.pnlBasic.Controls.Add(Me.Label20)
        Me.pnlBasic.Controls.Add(Me.Label43)
        Me.pnlBasic.Controls.Add(Me.txtCode)
        Me.pnlBasic.Controls.Add(Me.Label7)
        Me.pnlBasic.Controls.Add(Me.Label24)
        Me.pnlBasic.Controls.Add(Me.Label10)
        Me.pnlBasic.Controls.Add(Me.Label18)
        Me.pnlBasic.Controls.Add(Me.Label9)
        Me.pnlBasic.Controls.Add(Me.Label28)
        Me.pnlBasic.Controls.Add(Me.Label3)
        Me.pnlBasic.Controls.Add(Me.Label22)
        Me.pnlBasic.Controls.Add(Me.Label1)
        Me.pnlBasic.Controls.Add(Me.Label12)
        Me.pnlBasic.Controls.Add(Me.Label17)
        Me.pnlBasic.Controls.Add(Me.Label16)
        Me.pnlBasic.Controls.Add(Me.Label19)
        Me.pnlBasic.Controls.Add(Me.Label15)
        Me.pnlBasic.Controls.Add(Me.Label14)
        Me.pnlBasic.Controls.Add(Me.Label2)
        Me.pnlBasic.Location = New System.Drawing.Point(6, 6)
        Me.pnlBasic.Name = "pnlBasic"
        Me.pnlBasic.Size = New System.Drawing.Size(807, 358)
        Me.pnlBasic.TabIndex = 0
        '
        'cmbPartyNM
        '
        Me.cmbPartyNM.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbPartyNM.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbPartyNM.BackColor = System.Drawing.Color.White
        Me.cmbPartyNM.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbPartyNM.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbPartyNM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbPartyNM.FormattingEnabled = True
        Me.cmbPartyNM.Location = New System.Drawing.Point(114, 8)
        Me.cmbPartyNM.Name = "cmbPartyNM"
        Me.cmbPartyNM.Size = New System.Drawing.Size(444, 25)
        Me.cmbPartyNM.TabIndex = 0
        '
        'txtCustAddr2
        '
        Me.txtCustAddr2.BackColor = System.Drawing.Color.White
        Me.txtCustAddr2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCustAddr2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtCustAddr2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCustAddr2.Location = New System.Drawing.Point(378, 86)
        Me.txtCustAddr2.MaxLength = 200
        Me.txtCustAddr2.Name = "txtCustAddr2"
        Me.txtCustAddr2.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtCustAddr2.Size = New System.Drawing.Size(180, 25)
        Me.txtCustAddr2.TabIndex = 2
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.Color.White
        Me.txtCode.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCode.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtCode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCode.Location = New System.Drawing.Point(623, 8)
        Me.txtCode.MaxLength = 200
        Me.txtCode.Name = "txtCode"
        Me.txtCode.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtCode.Size = New System.Drawing.Size(180, 25)
        Me.txtCode.TabIndex = 1
        Me.txtCode.Visible = False
        '
        'txtCustAddr3
        '
        Me.txtCustAddr3.BackColor = System.Drawing.Color.White
        Me.txtCustAddr3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCustAddr3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtCustAddr3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCustAddr3.Location = New System.Drawing.Point(623, 86)
        Me.txtCustAddr3.MaxLength = 200
        Me.txtCustAddr3.Name = "txtCustAddr3"
        Me.txtCustAddr3.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtCustAddr3.Size = New System.Drawing.Size(180, 25)
        Me.txtCustAddr3.TabIndex = 3
        '
        'txtPincode
        '
        Me.txtPincode.BackColor = System.Drawing.Color.White
        Me.txtPincode.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPincode.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtPincode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPincode.Location = New System.Drawing.Point(623, 118)
        Me.txtPincode.MaxLength = 8
        Me.txtPincode.Name = "txtPincode"
        Me.txtPincode.Size = New System.Drawing.Size(77, 25)
        Me.txtPincode.TabIndex = 6
        '
        'txtTeleNo2
        '
        Me.txtTeleNo2.BackColor = System.Drawing.Color.White
        Me.txtTeleNo2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTeleNo2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtTeleNo2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtTeleNo2.Location = New System.Drawing.Point(378, 149)
        Me.txtTeleNo2.MaxLength = 15
        Me.txtTeleNo2.Name = "txtTeleNo2"
        Me.txtTeleNo2.Size = New System.Drawing.Size(180, 25)
        Me.txtTeleNo2.TabIndex = 8
        '
        'txtMobNo2
        '
        Me.txtMobNo2.BackColor = System.Drawing.Color.White
        Me.txtMobNo2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMobNo2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtMobNo2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtMobNo2.Location = New System.Drawing.Point(378, 181)
        Me.txtMobNo2.MaxLength = 13
        Me.txtMobNo2.Name = "txtMobNo2"
        Me.txtMobNo2.Size = New System.Drawing.Size(180, 25)
        Me.txtMobNo2.TabIndex = 10
        '
        'txtRemarks
        '
        Me.txtRemarks.BackColor = System.Drawing.Color.White
        Me.txtRemarks.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRemarks.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtRemarks.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtRemarks.Location = New System.Drawing.Point(114, 294)
        Me.txtRemarks.MaxLength = 50
        Me.txtRemarks.Multiline = True
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(444, 46)
        Me.txtRemarks.TabIndex = 16
        '
        'txtEmail2
        '
        Me.txtEmail2.BackColor = System.Drawing.Color.White
        Me.txtEmail2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmail2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtEmail2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtEmail2.Location = New System.Drawing.Point(378, 213)
        Me.txtEmail2.MaxLength = 50
        Me.txtEmail2.Name = "txtEmail2"
        Me.txtEmail2.Size = New System.Drawing.Size(180, 25)
        Me.txtEmail2.TabIndex = 12
        '
        'cmbCategory
        '
        Me.cmbCategory.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbCategory.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCategory.BackColor = System.Drawing.Color.White
        Me.cmbCategory.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbCategory.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbCategory.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbCategory.FormattingEnabled = True
        Me.cmbCategory.Items.AddRange(New Object() {"Payee", "Depositor", "Both"})
        Me.cmbCategory.Location = New System.Drawing.Point(114, 257)
        Me.cmbCategory.Name = "cmbCategory"
        Me.cmbCategory.Size = New System.Drawing.Size(180, 25)
        Me.cmbCategory.TabIndex = 13
        '
        'cmbChqType
        '
        Me.cmbChqType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbChqType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbChqType.BackColor = System.Drawing.Color.White
        Me.cmbChqType.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbChqType.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbChqType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbChqType.FormattingEnabled = True
        Me.cmbChqType.Items.AddRange(New Object() {"Account Only", "Barrer"})
        Me.cmbChqType.Location = New System.Drawing.Point(378, 257)
        Me.cmbChqType.Name = "cmbChqType"
        Me.cmbChqType.Size = New System.Drawing.Size(180, 25)
        Me.cmbChqType.TabIndex = 14
        '
        'cmbType
        '
        Me.cmbType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbType.BackColor = System.Drawing.Color.White
        Me.cmbType.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbType.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbType.FormattingEnabled = True
        Me.cmbType.Items.AddRange(New Object() {"Company", "Personal"})
        Me.cmbType.Location = New System.Drawing.Point(623, 257)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(180, 25)
        Me.cmbType.TabIndex = 15
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(1, 294)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(68, 19)
        Me.Label13.TabIndex = 240
        Me.Label13.Text = "Remarks :"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(564, 11)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(48, 19)
        Me.Label20.TabIndex = 240
        Me.Label20.Text = "Code :"
        Me.Label20.Visible = False
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.White
        Me.Label43.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(564, 260)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(44, 19)
        Me.Label43.TabIndex = 240
        Me.Label43.Text = "Type :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(299, 260)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 19)
        Me.Label7.TabIndex = 240
        Me.Label7.Text = "Chq. Type :"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.White
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(299, 216)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(78, 19)
        Me.Label24.TabIndex = 239
        Me.Label24.Text = "Email ID 2 :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(564, 120)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 19)
        Me.Label10.TabIndex = 210
        Me.Label10.Text = "Pin :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(299, 184)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 19)
        Me.Label9.TabIndex = 208
        Me.Label9.Text = "Mobile 2 :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(1, 260)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 19)
        Me.Label1.TabIndex = 233
        Me.Label1.Text = "Category :"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(564, 89)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(49, 19)
        Me.Label19.TabIndex = 231
        Me.Label19.Text = "Line3 :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(299, 89)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(49, 19)
        Me.Label15.TabIndex = 231
        Me.Label15.Text = "Line2 :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(1, 89)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(49, 19)
        Me.Label14.TabIndex = 231
        Me.Label14.Text = "Line1 :"
        '
        'pnlBottom
        '
        Me.pnlBottom.BackgroundImage = My.Resources.Resources.Bottom908
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 567)
        Me.pnlBottom.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(898, 54)
        Me.pnlBottom.TabIndex = 1236
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(31, 121)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(837, 1)
        Me.PictureBox1.TabIndex = 1179
        Me.PictureBox1.TabStop = False
        '
        'lblMainMem
        '
        Me.lblMainMem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMainMem.BackColor = System.Drawing.Color.Transparent
        Me.lblMainMem.Font = New System.Drawing.Font("Segoe UI", 11.75!)
        Me.lblMainMem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblMainMem.Location = New System.Drawing.Point(441, 97)
        Me.lblMainMem.Name = "lblMainMem"
        Me.lblMainMem.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblMainMem.Size = New System.Drawing.Size(414, 21)
        Me.lblMainMem.TabIndex = 0
        Me.lblMainMem.Text = "Add New Customer"
        '
        'lblCustDtls
        '
        Me.lblCustDtls.AutoSize = True
        Me.lblCustDtls.BackColor = System.Drawing.Color.Transparent
        Me.lblCustDtls.Font = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustDtls.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lblCustDtls.Location = New System.Drawing.Point(24, 81)
        Me.lblCustDtls.Name = "lblCustDtls"
        Me.lblCustDtls.Size = New System.Drawing.Size(267, 40)
        Me.lblCustDtls.TabIndex = 0
        Me.lblCustDtls.Text = "Add New Customer"
        '
        'btnClos
        '
        Me.btnClos.BackColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.btnClos.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClos.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnClos.ForeColor = System.Drawing.Color.White
        Me.btnClos.Location = New System.Drawing.Point(788, 531)
        Me.btnClos.Name = "btnClos"
        Me.btnClos.Size = New System.Drawing.Size(80, 30)
        Me.btnClos.TabIndex = 1
        Me.btnClos.Text = "Close"
        Me.btnClos.UseVisualStyleBackColor = False
        '
        'picSave
        '
        Me.picSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.picSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.picSave.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.picSave.ForeColor = System.Drawing.Color.White
        Me.picSave.Location = New System.Drawing.Point(699, 531)
        Me.picSave.Name = "picSave"
        Me.picSave.Size = New System.Drawing.Size(80, 30)
        Me.picSave.TabIndex = 0
        Me.picSave.Text = "Save"
        Me.picSave.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShortCutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(898, 24)
        Me.MenuStrip1.TabIndex = 1235
        Me.MenuStrip1.Text = "mnuShort"
        Me.MenuStrip1.Visible = False
        '
        'ShortCutToolStripMenuItem
        '
        Me.ShortCutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem, Me.BrkOptionvisibToolStripMenuItem})
        Me.ShortCutToolStripMenuItem.Name = "ShortCutToolStripMenuItem"
        Me.ShortCutToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.ShortCutToolStripMenuItem.Text = "ShortCut"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'BrkOptionvisibToolStripMenuItem
        '
        Me.BrkOptionvisibToolStripMenuItem.Name = "BrkOptionvisibToolStripMenuItem"
        Me.BrkOptionvisibToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.BrkOptionvisibToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.BrkOptionvisibToolStripMenuItem.Text = "BrkOptionvisib"
        '
        'ofd
        '
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Partner Name"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 130
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Bank Name"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 195
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Branch Name"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 165
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "IFSC Code"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 152
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Account No."
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 164
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = ""
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 25
        '
        'frmCreateCust
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClos
        Me.ClientSize = New System.Drawing.Size(900, 623)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCreateCust"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Customer Details"
        Me.pnlTop.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.tblCust.ResumeLayout(False)
        Me.tblPers.ResumeLayout(False)
        Me.pnlBasic.ResumeLayout(False)
        Me.pnlBasic.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents txtEmail1 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtTeleNo1 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtMobNo1 As System.Windows.Forms.TextBox
    Friend WithEvents cmbCity1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbState1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtCustAddr1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtTeleNo2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPincode As System.Windows.Forms.TextBox
    Friend WithEvents btnClos As System.Windows.Forms.Button
    Friend WithEvents picSave As System.Windows.Forms.Button
    Friend WithEvents lblCustDtls As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtCustAddr3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCustAddr2 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents pnlBasic As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ShortCutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents txtEmail2 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents tblCust As System.Windows.Forms.TabControl
    Friend WithEvents tblPers As System.Windows.Forms.TabPage
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbChqType As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMobNo2 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblMainMem As System.Windows.Forms.Label
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmbType As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BrkOptionvisibToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmbPartyNM As System.Windows.Forms.ComboBox
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents txtRemarks As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
