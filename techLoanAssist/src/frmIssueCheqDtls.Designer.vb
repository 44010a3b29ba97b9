<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIssueCheqDtls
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlCntrl = New System.Windows.Forms.Panel()
        Me.cmbBnkName = New System.Windows.Forms.ComboBox()
        Me.cmbChqBook = New System.Windows.Forms.ComboBox()
        Me.cmbChqNo = New System.Windows.Forms.ComboBox()
        Me.cmbPartyNm = New System.Windows.Forms.ComboBox()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpChqDt = New System.Windows.Forms.DateTimePicker()
        Me.txtAmt = New System.Windows.Forms.TextBox()
        Me.cmbChqType = New System.Windows.Forms.ComboBox()
        Me.txtBckSideDtls = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.btnClos = New System.Windows.Forms.Button()
        Me.picSave = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LabelNM = New System.Windows.Forms.Label()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.picClose = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ShortCutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.pnlCntrl.Controls.Add(Me.cmbChqBook)
        Me.pnlCntrl.Controls.Add(Me.cmbChqNo)
        Me.pnlCntrl.Controls.Add(Me.cmbPartyNm)
        Me.pnlCntrl.Controls.Add(Me.dtpDate)
        Me.pnlCntrl.Controls.Add(Me.dtpChqDt)
        Me.pnlCntrl.Controls.Add(Me.txtAmt)
        Me.pnlCntrl.Controls.Add(Me.cmbChqType)
        Me.pnlCntrl.Controls.Add(Me.txtBckSideDtls)
        Me.pnlCntrl.Controls.Add(Me.Label2)
        Me.pnlCntrl.Controls.Add(Me.Label3)
        Me.pnlCntrl.Controls.Add(Me.Label4)
        Me.pnlCntrl.Controls.Add(Me.lblAddress)
        Me.pnlCntrl.Controls.Add(Me.Label5)
        Me.pnlCntrl.Controls.Add(Me.Label6)
        Me.pnlCntrl.Controls.Add(Me.Label7)
        Me.pnlCntrl.Controls.Add(Me.Label8)
        Me.pnlCntrl.Controls.Add(Me.Label1)
        Me.pnlCntrl.Location = New System.Drawing.Point(12, 122)
        Me.pnlCntrl.Name = "pnlCntrl"
        Me.pnlCntrl.Size = New System.Drawing.Size(589, 334)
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
        Me.cmbBnkName.Location = New System.Drawing.Point(149, 20)
        Me.cmbBnkName.Name = "cmbBnkName"
        Me.cmbBnkName.Size = New System.Drawing.Size(403, 25)
        Me.cmbBnkName.TabIndex = 0
        '
        'cmbChqBook
        '
        Me.cmbChqBook.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbChqBook.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbChqBook.BackColor = System.Drawing.Color.White
        Me.cmbChqBook.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbChqBook.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbChqBook.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbChqBook.FormattingEnabled = True
        Me.cmbChqBook.Location = New System.Drawing.Point(149, 53)
        Me.cmbChqBook.Name = "cmbChqBook"
        Me.cmbChqBook.Size = New System.Drawing.Size(185, 25)
        Me.cmbChqBook.TabIndex = 1
        '
        'cmbChqNo
        '
        Me.cmbChqNo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbChqNo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbChqNo.BackColor = System.Drawing.Color.White
        Me.cmbChqNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbChqNo.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbChqNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbChqNo.FormattingEnabled = True
        Me.cmbChqNo.Location = New System.Drawing.Point(440, 53)
        Me.cmbChqNo.Name = "cmbChqNo"
        Me.cmbChqNo.Size = New System.Drawing.Size(112, 25)
        Me.cmbChqNo.TabIndex = 2
        '
        'cmbPartyNm
        '
        Me.cmbPartyNm.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbPartyNm.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbPartyNm.BackColor = System.Drawing.Color.White
        Me.cmbPartyNm.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbPartyNm.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbPartyNm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbPartyNm.FormattingEnabled = True
        Me.cmbPartyNm.Location = New System.Drawing.Point(149, 86)
        Me.cmbPartyNm.Name = "cmbPartyNm"
        Me.cmbPartyNm.Size = New System.Drawing.Size(403, 25)
        Me.cmbPartyNm.TabIndex = 3
        '
        'dtpDate
        '
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDate.Location = New System.Drawing.Point(149, 119)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(112, 23)
        Me.dtpDate.TabIndex = 4
        '
        'dtpChqDt
        '
        Me.dtpChqDt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpChqDt.Location = New System.Drawing.Point(440, 119)
        Me.dtpChqDt.Name = "dtpChqDt"
        Me.dtpChqDt.Size = New System.Drawing.Size(112, 23)
        Me.dtpChqDt.TabIndex = 5
        '
        'txtAmt
        '
        Me.txtAmt.BackColor = System.Drawing.Color.White
        Me.txtAmt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAmt.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtAmt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtAmt.Location = New System.Drawing.Point(149, 152)
        Me.txtAmt.MaxLength = 20
        Me.txtAmt.Name = "txtAmt"
        Me.txtAmt.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtAmt.Size = New System.Drawing.Size(185, 25)
        Me.txtAmt.TabIndex = 6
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
        Me.cmbChqType.Location = New System.Drawing.Point(440, 152)
        Me.cmbChqType.Name = "cmbChqType"
        Me.cmbChqType.Size = New System.Drawing.Size(112, 25)
        Me.cmbChqType.TabIndex = 7
        '
        'txtBckSideDtls
        '
        Me.txtBckSideDtls.BackColor = System.Drawing.Color.White
        Me.txtBckSideDtls.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBckSideDtls.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtBckSideDtls.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtBckSideDtls.Location = New System.Drawing.Point(149, 185)
        Me.txtBckSideDtls.MaxLength = 255
        Me.txtBckSideDtls.Multiline = True
        Me.txtBckSideDtls.Name = "txtBckSideDtls"
        Me.txtBckSideDtls.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBckSideDtls.Size = New System.Drawing.Size(403, 90)
        Me.txtBckSideDtls.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(20, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 17)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Account :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(20, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 19)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Cheque Book :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(345, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 19)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Cheque No. :"
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.BackColor = System.Drawing.Color.White
        Me.lblAddress.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblAddress.ForeColor = System.Drawing.Color.DimGray
        Me.lblAddress.Location = New System.Drawing.Point(20, 89)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(92, 19)
        Me.lblAddress.TabIndex = 12
        Me.lblAddress.Text = "Party Name  :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(20, 121)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 19)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Issue Dt :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(345, 121)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 19)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Cheque Dt :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(20, 155)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 19)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Amount :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(345, 155)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 19)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Chq. Type :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(20, 188)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 19)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Back Side Details :"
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
        Me.LabelNM.Size = New System.Drawing.Size(236, 40)
        Me.LabelNM.TabIndex = 0
        Me.LabelNM.Text = "Issue Cheque Details"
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
        Me.PictureBox2.Location = New System.Drawing.Point(24, 13)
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
        'frmIssueCheqDtls
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClos
        Me.ClientSize = New System.Drawing.Size(613, 553)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmIssueCheqDtls"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Issue Cheque Details"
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
    Friend WithEvents cmbChqBook As System.Windows.Forms.ComboBox
    Friend WithEvents cmbChqNo As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPartyNm As System.Windows.Forms.ComboBox
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpChqDt As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtAmt As System.Windows.Forms.TextBox
    Friend WithEvents cmbChqType As System.Windows.Forms.ComboBox
    Friend WithEvents txtBckSideDtls As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
