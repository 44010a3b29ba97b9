<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBankDetails
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBankDetails))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pnlCntrl = New System.Windows.Forms.Panel
        Me.cmbBnkName = New System.Windows.Forms.ComboBox
        Me.cmbBranchName = New System.Windows.Forms.ComboBox
        Me.cmbAccNo = New System.Windows.Forms.ComboBox
        Me.txtIFSC = New System.Windows.Forms.TextBox
        Me.txtMICR = New System.Windows.Forms.TextBox
        Me.txtBSR = New System.Windows.Forms.TextBox
        Me.txtAcHolder = New System.Windows.Forms.TextBox
        Me.txtPh1 = New System.Windows.Forms.TextBox
        Me.txtPh2 = New System.Windows.Forms.TextBox
        Me.txtEmail1 = New System.Windows.Forms.TextBox
        Me.txtEmail2 = New System.Windows.Forms.TextBox
        Me.txtOpenBal = New System.Windows.Forms.TextBox
        Me.cmbStatus = New System.Windows.Forms.ComboBox
        Me.txtaddress = New System.Windows.Forms.TextBox
        Me.txtRemark = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblAddress = New System.Windows.Forms.Label
        Me.lblGrpdescrip = New System.Windows.Forms.Label
        Me.lblSupId = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.pnlBottom = New System.Windows.Forms.Panel
        Me.btnClos = New System.Windows.Forms.Button
        Me.picSave = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LabelNM = New System.Windows.Forms.Label
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.picClose = New System.Windows.Forms.PictureBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ShortCutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel1.SuspendLayout()
        Me.pnlCntrl.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.pnlCntrl)
        Me.Panel1.Controls.Add(Me.pnlBottom)
        Me.Panel1.Controls.Add(Me.btnClos)
        Me.Panel1.Controls.Add(Me.picSave)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.LabelNM)
        Me.Panel1.Controls.Add(Me.pnlTop)
        Me.Panel1.Controls.Add(Me.MenuStrip1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.ForeColor = System.Drawing.Color.Gray
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(613, 553)
        Me.Panel1.TabIndex = 0
        '
        'pnlCntrl
        '
        Me.pnlCntrl.Controls.Add(Me.cmbBnkName)
        Me.pnlCntrl.Controls.Add(Me.cmbBranchName)
        Me.pnlCntrl.Controls.Add(Me.txtIFSC)
        Me.pnlCntrl.Controls.Add(Me.txtMICR)
        Me.pnlCntrl.Controls.Add(Me.cmbAccNo)
        Me.pnlCntrl.Controls.Add(Me.txtBSR)
        Me.pnlCntrl.Controls.Add(Me.txtAcHolder)
        Me.pnlCntrl.Controls.Add(Me.txtPh1)
        Me.pnlCntrl.Controls.Add(Me.txtPh2)
        Me.pnlCntrl.Controls.Add(Me.txtEmail1)
        Me.pnlCntrl.Controls.Add(Me.txtEmail2)
        Me.pnlCntrl.Controls.Add(Me.txtOpenBal)
        Me.pnlCntrl.Controls.Add(Me.cmbStatus)
        Me.pnlCntrl.Controls.Add(Me.txtaddress)
        Me.pnlCntrl.Controls.Add(Me.txtRemark)
        Me.pnlCntrl.Controls.Add(Me.Label12)
        Me.pnlCntrl.Controls.Add(Me.Label1)
        Me.pnlCntrl.Controls.Add(Me.Label6)
        Me.pnlCntrl.Controls.Add(Me.Label4)
        Me.pnlCntrl.Controls.Add(Me.Label9)
        Me.pnlCntrl.Controls.Add(Me.Label11)
        Me.pnlCntrl.Controls.Add(Me.Label10)
        Me.pnlCntrl.Controls.Add(Me.Label5)
        Me.pnlCntrl.Controls.Add(Me.Label13)
        Me.pnlCntrl.Controls.Add(Me.Label8)
        Me.pnlCntrl.Controls.Add(Me.Label3)
        Me.pnlCntrl.Controls.Add(Me.Label7)
        Me.pnlCntrl.Controls.Add(Me.lblAddress)
        Me.pnlCntrl.Controls.Add(Me.lblGrpdescrip)
        Me.pnlCntrl.Controls.Add(Me.lblSupId)
        Me.pnlCntrl.Controls.Add(Me.Label2)
        Me.pnlCntrl.Location = New System.Drawing.Point(12, 121)
        Me.pnlCntrl.Name = "pnlCntrl"
        Me.pnlCntrl.Size = New System.Drawing.Size(589, 327)
        Me.pnlCntrl.TabIndex = 1298
        '
        'cmbBnkName
        '
        Me.cmbBnkName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbBnkName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbBnkName.BackColor = System.Drawing.Color.White
        Me.cmbBnkName.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbBnkName.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbBnkName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbBnkName.FormattingEnabled = True
        Me.cmbBnkName.Location = New System.Drawing.Point(110, 18)
        Me.cmbBnkName.MaxLength = 255
        Me.cmbBnkName.Name = "cmbBnkName"
        Me.cmbBnkName.Size = New System.Drawing.Size(185, 25)
        Me.cmbBnkName.TabIndex = 0
        '
        'cmbBranchName
        '
        Me.cmbBranchName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbBranchName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbBranchName.BackColor = System.Drawing.Color.White
        Me.cmbBranchName.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbBranchName.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbBranchName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbBranchName.FormattingEnabled = True
        Me.cmbBranchName.Location = New System.Drawing.Point(110, 50)
        Me.cmbBranchName.MaxLength = 255
        Me.cmbBranchName.Name = "cmbBranchName"
        Me.cmbBranchName.Size = New System.Drawing.Size(185, 25)
        Me.cmbBranchName.TabIndex = 1
        '
        'cmbAccNo
        '
        Me.cmbAccNo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbAccNo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbAccNo.BackColor = System.Drawing.Color.White
        Me.cmbAccNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbAccNo.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbAccNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbAccNo.FormattingEnabled = True
        Me.cmbAccNo.Location = New System.Drawing.Point(110, 82)
        Me.cmbAccNo.MaxLength = 20
        Me.cmbAccNo.Name = "cmbAccNo"
        Me.cmbAccNo.Size = New System.Drawing.Size(185, 25)
        Me.cmbAccNo.TabIndex = 4
        '
        'txtIFSC
        '
        Me.txtIFSC.BackColor = System.Drawing.Color.White
        Me.txtIFSC.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtIFSC.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtIFSC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtIFSC.Location = New System.Drawing.Point(401, 18)
        Me.txtIFSC.MaxLength = 20
        Me.txtIFSC.Name = "txtIFSC"
        Me.txtIFSC.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtIFSC.Size = New System.Drawing.Size(176, 25)
        Me.txtIFSC.TabIndex = 2
        '
        'txtMICR
        '
        Me.txtMICR.BackColor = System.Drawing.Color.White
        Me.txtMICR.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMICR.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtMICR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtMICR.Location = New System.Drawing.Point(401, 50)
        Me.txtMICR.MaxLength = 20
        Me.txtMICR.Name = "txtMICR"
        Me.txtMICR.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtMICR.Size = New System.Drawing.Size(176, 25)
        Me.txtMICR.TabIndex = 3
        '
        'txtBSR
        '
        Me.txtBSR.BackColor = System.Drawing.Color.White
        Me.txtBSR.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBSR.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtBSR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtBSR.Location = New System.Drawing.Point(401, 82)
        Me.txtBSR.MaxLength = 20
        Me.txtBSR.Name = "txtBSR"
        Me.txtBSR.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtBSR.Size = New System.Drawing.Size(176, 25)
        Me.txtBSR.TabIndex = 5
        '
        'txtAcHolder
        '
        Me.txtAcHolder.BackColor = System.Drawing.Color.White
        Me.txtAcHolder.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAcHolder.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtAcHolder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtAcHolder.Location = New System.Drawing.Point(110, 114)
        Me.txtAcHolder.MaxLength = 150
        Me.txtAcHolder.Name = "txtAcHolder"
        Me.txtAcHolder.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtAcHolder.Size = New System.Drawing.Size(467, 25)
        Me.txtAcHolder.TabIndex = 6
        '
        'txtPh1
        '
        Me.txtPh1.BackColor = System.Drawing.Color.White
        Me.txtPh1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPh1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtPh1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPh1.Location = New System.Drawing.Point(110, 146)
        Me.txtPh1.MaxLength = 20
        Me.txtPh1.Name = "txtPh1"
        Me.txtPh1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtPh1.Size = New System.Drawing.Size(185, 25)
        Me.txtPh1.TabIndex = 7
        '
        'txtPh2
        '
        Me.txtPh2.BackColor = System.Drawing.Color.White
        Me.txtPh2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPh2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtPh2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtPh2.Location = New System.Drawing.Point(401, 146)
        Me.txtPh2.MaxLength = 20
        Me.txtPh2.Name = "txtPh2"
        Me.txtPh2.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtPh2.Size = New System.Drawing.Size(176, 25)
        Me.txtPh2.TabIndex = 8
        '
        'txtEmail1
        '
        Me.txtEmail1.BackColor = System.Drawing.Color.White
        Me.txtEmail1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmail1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtEmail1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtEmail1.Location = New System.Drawing.Point(110, 178)
        Me.txtEmail1.MaxLength = 50
        Me.txtEmail1.Name = "txtEmail1"
        Me.txtEmail1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtEmail1.Size = New System.Drawing.Size(185, 25)
        Me.txtEmail1.TabIndex = 9
        '
        'txtEmail2
        '
        Me.txtEmail2.BackColor = System.Drawing.Color.White
        Me.txtEmail2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmail2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtEmail2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtEmail2.Location = New System.Drawing.Point(401, 178)
        Me.txtEmail2.MaxLength = 50
        Me.txtEmail2.Name = "txtEmail2"
        Me.txtEmail2.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtEmail2.Size = New System.Drawing.Size(176, 25)
        Me.txtEmail2.TabIndex = 10
        '
        'txtOpenBal
        '
        Me.txtOpenBal.BackColor = System.Drawing.Color.White
        Me.txtOpenBal.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOpenBal.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtOpenBal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtOpenBal.Location = New System.Drawing.Point(110, 210)
        Me.txtOpenBal.MaxLength = 20
        Me.txtOpenBal.Name = "txtOpenBal"
        Me.txtOpenBal.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtOpenBal.Size = New System.Drawing.Size(185, 25)
        Me.txtOpenBal.TabIndex = 11
        '
        'cmbStatus
        '
        Me.cmbStatus.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbStatus.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbStatus.BackColor = System.Drawing.Color.White
        Me.cmbStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbStatus.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbStatus.FormattingEnabled = True
        Me.cmbStatus.Items.AddRange(New Object() {"Active", "InActive"})
        Me.cmbStatus.Location = New System.Drawing.Point(401, 210)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(176, 25)
        Me.cmbStatus.TabIndex = 12
        '
        'txtaddress
        '
        Me.txtaddress.BackColor = System.Drawing.Color.White
        Me.txtaddress.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtaddress.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtaddress.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtaddress.Location = New System.Drawing.Point(110, 242)
        Me.txtaddress.MaxLength = 255
        Me.txtaddress.Multiline = True
        Me.txtaddress.Name = "txtaddress"
        Me.txtaddress.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtaddress.Size = New System.Drawing.Size(185, 45)
        Me.txtaddress.TabIndex = 13
        '
        'txtRemark
        '
        Me.txtRemark.BackColor = System.Drawing.Color.White
        Me.txtRemark.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRemark.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtRemark.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtRemark.Location = New System.Drawing.Point(401, 242)
        Me.txtRemark.MaxLength = 255
        Me.txtRemark.Multiline = True
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtRemark.Size = New System.Drawing.Size(176, 45)
        Me.txtRemark.TabIndex = 14
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.Location = New System.Drawing.Point(301, 242)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(62, 19)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Remark :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(10, 242)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 19)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Address :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(301, 181)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 19)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Email Id 2 :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(301, 149)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 19)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Phone No. 2 :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(301, 85)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(71, 19)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "BSR Code:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.Location = New System.Drawing.Point(301, 213)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(54, 19)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Status :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.Location = New System.Drawing.Point(10, 213)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(91, 19)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Opening Bal :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(10, 181)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 19)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Email Id 1 :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.Location = New System.Drawing.Point(10, 116)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(83, 19)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "A/C Name : "
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(301, 53)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(86, 19)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "MICR Code :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(10, 149)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 19)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Phone No. 1 :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(301, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 19)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "IFSC Code :"
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.BackColor = System.Drawing.Color.White
        Me.lblAddress.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblAddress.ForeColor = System.Drawing.Color.DimGray
        Me.lblAddress.Location = New System.Drawing.Point(10, 85)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(64, 19)
        Me.lblAddress.TabIndex = 2
        Me.lblAddress.Text = "A/C No. :"
        '
        'lblGrpdescrip
        '
        Me.lblGrpdescrip.AutoSize = True
        Me.lblGrpdescrip.BackColor = System.Drawing.Color.White
        Me.lblGrpdescrip.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblGrpdescrip.ForeColor = System.Drawing.Color.DimGray
        Me.lblGrpdescrip.Location = New System.Drawing.Point(10, 53)
        Me.lblGrpdescrip.Name = "lblGrpdescrip"
        Me.lblGrpdescrip.Size = New System.Drawing.Size(58, 19)
        Me.lblGrpdescrip.TabIndex = 1
        Me.lblGrpdescrip.Text = "Branch :"
        '
        'lblSupId
        '
        Me.lblSupId.AutoSize = True
        Me.lblSupId.BackColor = System.Drawing.Color.White
        Me.lblSupId.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblSupId.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblSupId.Location = New System.Drawing.Point(442, 34)
        Me.lblSupId.Name = "lblSupId"
        Me.lblSupId.Size = New System.Drawing.Size(0, 19)
        Me.lblSupId.TabIndex = 5
        Me.lblSupId.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(10, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 19)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Bank Name :"
        '
        'pnlBottom
        '
        Me.pnlBottom.BackgroundImage = My.Resources.Resources.Bottom613
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.ForeColor = System.Drawing.Color.White
        Me.pnlBottom.Location = New System.Drawing.Point(0, 497)
        Me.pnlBottom.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(611, 54)
        Me.pnlBottom.TabIndex = 1182
        '
        'btnClos
        '
        Me.btnClos.BackColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.btnClos.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClos.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.btnClos.ForeColor = System.Drawing.Color.White
        Me.btnClos.Location = New System.Drawing.Point(502, 462)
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
        Me.picSave.Location = New System.Drawing.Point(416, 462)
        Me.picSave.Name = "picSave"
        Me.picSave.Size = New System.Drawing.Size(80, 30)
        Me.picSave.TabIndex = 0
        Me.picSave.Text = "Save"
        Me.picSave.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(29, 118)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(553, 1)
        Me.PictureBox1.TabIndex = 1181
        Me.PictureBox1.TabStop = False
        '
        'LabelNM
        '
        Me.LabelNM.AutoSize = True
        Me.LabelNM.BackColor = System.Drawing.Color.Transparent
        Me.LabelNM.Font = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.LabelNM.Location = New System.Drawing.Point(20, 78)
        Me.LabelNM.Name = "LabelNM"
        Me.LabelNM.Size = New System.Drawing.Size(173, 40)
        Me.LabelNM.TabIndex = 0
        Me.LabelNM.Text = "Bank Details"
        '
        'pnlTop
        '
        Me.pnlTop.BackColor = System.Drawing.Color.Transparent
        Me.pnlTop.BackgroundImage = My.Resources.Resources.Top613
        Me.pnlTop.Controls.Add(Me.PictureBox2)
        Me.pnlTop.Controls.Add(Me.picClose)
        Me.pnlTop.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.ForeColor = System.Drawing.Color.Transparent
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(611, 72)
        Me.pnlTop.TabIndex = 0
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.softName
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(29, 12)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(236, 49)
        Me.PictureBox2.TabIndex = 26
        Me.PictureBox2.TabStop = False
        '
        'picClose
        '
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picClose.Image = My.Resources.Resources.Close
        Me.picClose.Location = New System.Drawing.Point(586, 1)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(24, 24)
        Me.picClose.TabIndex = 0
        Me.picClose.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShortCutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 72)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(611, 24)
        Me.MenuStrip1.TabIndex = 1297
        Me.MenuStrip1.Text = "mnuShort"
        Me.MenuStrip1.Visible = False
        '
        'ShortCutToolStripMenuItem
        '
        Me.ShortCutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem})
        Me.ShortCutToolStripMenuItem.Name = "ShortCutToolStripMenuItem"
        Me.ShortCutToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.ShortCutToolStripMenuItem.Text = "ShortCut"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'frmBankDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClos
        Me.ClientSize = New System.Drawing.Size(613, 553)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmBankDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bank Details"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlCntrl.ResumeLayout(False)
        Me.pnlCntrl.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnClos As System.Windows.Forms.Button
    Friend WithEvents picSave As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelNM As System.Windows.Forms.Label
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ShortCutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlCntrl As System.Windows.Forms.Panel
    Friend WithEvents cmbBnkName As System.Windows.Forms.ComboBox
    Friend WithEvents cmbBranchName As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAccNo As System.Windows.Forms.ComboBox
    Friend WithEvents txtIFSC As System.Windows.Forms.TextBox
    Friend WithEvents txtMICR As System.Windows.Forms.TextBox
    Friend WithEvents txtBSR As System.Windows.Forms.TextBox
    Friend WithEvents txtPh1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPh2 As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail1 As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail2 As System.Windows.Forms.TextBox
    Friend WithEvents txtOpenBal As System.Windows.Forms.TextBox
    Friend WithEvents cmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents txtaddress As System.Windows.Forms.TextBox
    Friend WithEvents txtRemark As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents lblGrpdescrip As System.Windows.Forms.Label
    Friend WithEvents lblSupId As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtAcHolder As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
