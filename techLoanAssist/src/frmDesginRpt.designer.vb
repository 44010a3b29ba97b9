<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDesginRpt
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.cmbFieldNm = New System.Windows.Forms.ComboBox
        Me.cmbSection = New System.Windows.Forms.ComboBox
        Me.txtInvExp = New System.Windows.Forms.TextBox
        Me.btnConcat = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tblProperty = New System.Windows.Forms.TabPage
        Me.cmbColor = New System.Windows.Forms.ComboBox
        Me.pnlFont = New System.Windows.Forms.Panel
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.btnFont = New System.Windows.Forms.Button
        Me.lblStyle = New System.Windows.Forms.Label
        Me.lblSize = New System.Windows.Forms.Label
        Me.lblFontNm = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtDefaultText = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtLeft = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtH = New System.Windows.Forms.TextBox
        Me.txtRight = New System.Windows.Forms.TextBox
        Me.txtW = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtTop = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmbAlign = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtBtm = New System.Windows.Forms.TextBox
        Me.cmbVisible = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.tblOrder = New System.Windows.Forms.TabPage
        Me.btnExport = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.pnlLoad = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.picClose = New System.Windows.Forms.PictureBox
        Me.fntDg = New System.Windows.Forms.FontDialog
        Me.fld = New System.Windows.Forms.FolderBrowserDialog
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tblProperty.SuspendLayout()
        Me.pnlFont.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnlLoad.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Controls.Add(Me.pnlTop)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1224, 733)
        Me.Panel1.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 76.26841!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.73159!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 25)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1222, 706)
        Me.TableLayoutPanel1.TabIndex = 16
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.cmbFieldNm)
        Me.Panel3.Controls.Add(Me.cmbSection)
        Me.Panel3.Controls.Add(Me.txtInvExp)
        Me.Panel3.Controls.Add(Me.btnConcat)
        Me.Panel3.Controls.Add(Me.btnCancel)
        Me.Panel3.Controls.Add(Me.TabControl1)
        Me.Panel3.Controls.Add(Me.btnExport)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(934, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(284, 698)
        Me.Panel3.TabIndex = 1
        '
        'cmbFieldNm
        '
        Me.cmbFieldNm.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbFieldNm.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbFieldNm.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmbFieldNm.FormattingEnabled = True
        Me.cmbFieldNm.Items.AddRange(New Object() {"paramD1", "paramD2"})
        Me.cmbFieldNm.Location = New System.Drawing.Point(0, 49)
        Me.cmbFieldNm.Name = "cmbFieldNm"
        Me.cmbFieldNm.Size = New System.Drawing.Size(284, 23)
        Me.cmbFieldNm.TabIndex = 1275
        '
        'cmbSection
        '
        Me.cmbSection.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmbSection.FormattingEnabled = True
        Me.cmbSection.Items.AddRange(New Object() {"Section3"})
        Me.cmbSection.Location = New System.Drawing.Point(0, 26)
        Me.cmbSection.Name = "cmbSection"
        Me.cmbSection.Size = New System.Drawing.Size(284, 23)
        Me.cmbSection.TabIndex = 1291
        '
        'txtInvExp
        '
        Me.txtInvExp.Location = New System.Drawing.Point(36, 671)
        Me.txtInvExp.Name = "txtInvExp"
        Me.txtInvExp.Size = New System.Drawing.Size(241, 23)
        Me.txtInvExp.TabIndex = 1290
        Me.txtInvExp.WordWrap = False
        '
        'btnConcat
        '
        Me.btnConcat.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnConcat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConcat.ForeColor = System.Drawing.Color.White
        Me.btnConcat.Location = New System.Drawing.Point(223, -1)
        Me.btnConcat.Name = "btnConcat"
        Me.btnConcat.Size = New System.Drawing.Size(57, 25)
        Me.btnConcat.TabIndex = 1289
        Me.btnConcat.Text = "Concat"
        Me.btnConcat.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.ForeColor = System.Drawing.Color.White
        Me.btnCancel.Location = New System.Drawing.Point(163, 611)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 33)
        Me.btnCancel.TabIndex = 1273
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tblProperty)
        Me.TabControl1.Controls.Add(Me.tblOrder)
        Me.TabControl1.Location = New System.Drawing.Point(0, 94)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(284, 492)
        Me.TabControl1.TabIndex = 0
        '
        'tblProperty
        '
        Me.tblProperty.Controls.Add(Me.cmbColor)
        Me.tblProperty.Controls.Add(Me.pnlFont)
        Me.tblProperty.Controls.Add(Me.Label13)
        Me.tblProperty.Controls.Add(Me.txtDefaultText)
        Me.tblProperty.Controls.Add(Me.Label12)
        Me.tblProperty.Controls.Add(Me.txtLeft)
        Me.tblProperty.Controls.Add(Me.Label2)
        Me.tblProperty.Controls.Add(Me.txtH)
        Me.tblProperty.Controls.Add(Me.txtRight)
        Me.tblProperty.Controls.Add(Me.txtW)
        Me.tblProperty.Controls.Add(Me.Label9)
        Me.tblProperty.Controls.Add(Me.Label3)
        Me.tblProperty.Controls.Add(Me.Label10)
        Me.tblProperty.Controls.Add(Me.txtTop)
        Me.tblProperty.Controls.Add(Me.Label6)
        Me.tblProperty.Controls.Add(Me.cmbAlign)
        Me.tblProperty.Controls.Add(Me.Label5)
        Me.tblProperty.Controls.Add(Me.Label8)
        Me.tblProperty.Controls.Add(Me.txtBtm)
        Me.tblProperty.Controls.Add(Me.cmbVisible)
        Me.tblProperty.Controls.Add(Me.Label4)
        Me.tblProperty.Location = New System.Drawing.Point(4, 24)
        Me.tblProperty.Name = "tblProperty"
        Me.tblProperty.Padding = New System.Windows.Forms.Padding(3)
        Me.tblProperty.Size = New System.Drawing.Size(276, 464)
        Me.tblProperty.TabIndex = 0
        Me.tblProperty.Text = "Properties"
        Me.tblProperty.UseVisualStyleBackColor = True
        '
        'cmbColor
        '
        Me.cmbColor.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbColor.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbColor.FormattingEnabled = True
        Me.cmbColor.Location = New System.Drawing.Point(91, 305)
        Me.cmbColor.Name = "cmbColor"
        Me.cmbColor.Size = New System.Drawing.Size(173, 26)
        Me.cmbColor.TabIndex = 1296
        '
        'pnlFont
        '
        Me.pnlFont.Controls.Add(Me.Label16)
        Me.pnlFont.Controls.Add(Me.Label15)
        Me.pnlFont.Controls.Add(Me.btnFont)
        Me.pnlFont.Controls.Add(Me.lblStyle)
        Me.pnlFont.Controls.Add(Me.lblSize)
        Me.pnlFont.Controls.Add(Me.lblFontNm)
        Me.pnlFont.Controls.Add(Me.Label14)
        Me.pnlFont.Location = New System.Drawing.Point(8, 337)
        Me.pnlFont.Name = "pnlFont"
        Me.pnlFont.Size = New System.Drawing.Size(262, 91)
        Me.pnlFont.TabIndex = 1295
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(3, 44)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 15)
        Me.Label16.TabIndex = 1285
        Me.Label16.Text = "Style : "
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(1, 23)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(36, 15)
        Me.Label15.TabIndex = 1285
        Me.Label15.Text = "Size : "
        '
        'btnFont
        '
        Me.btnFont.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnFont.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFont.ForeColor = System.Drawing.Color.White
        Me.btnFont.Location = New System.Drawing.Point(232, 4)
        Me.btnFont.Name = "btnFont"
        Me.btnFont.Size = New System.Drawing.Size(33, 24)
        Me.btnFont.TabIndex = 1289
        Me.btnFont.Text = "..."
        Me.btnFont.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFont.UseVisualStyleBackColor = False
        '
        'lblStyle
        '
        Me.lblStyle.AutoSize = True
        Me.lblStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblStyle.Location = New System.Drawing.Point(80, 44)
        Me.lblStyle.Name = "lblStyle"
        Me.lblStyle.Size = New System.Drawing.Size(75, 15)
        Me.lblStyle.TabIndex = 1285
        Me.lblStyle.Text = "Font Name : "
        '
        'lblSize
        '
        Me.lblSize.AutoSize = True
        Me.lblSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblSize.Location = New System.Drawing.Point(80, 23)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(75, 15)
        Me.lblSize.TabIndex = 1285
        Me.lblSize.Text = "Font Name : "
        '
        'lblFontNm
        '
        Me.lblFontNm.AutoSize = True
        Me.lblFontNm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblFontNm.Location = New System.Drawing.Point(80, 2)
        Me.lblFontNm.Name = "lblFontNm"
        Me.lblFontNm.Size = New System.Drawing.Size(75, 15)
        Me.lblFontNm.TabIndex = 1285
        Me.lblFontNm.Text = "Font Name : "
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(1, 2)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(75, 15)
        Me.Label14.TabIndex = 1285
        Me.Label14.Text = "Font Name : "
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(8, 309)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 15)
        Me.Label13.TabIndex = 1293
        Me.Label13.Text = "Color :"
        '
        'txtDefaultText
        '
        Me.txtDefaultText.Location = New System.Drawing.Point(91, 21)
        Me.txtDefaultText.Multiline = True
        Me.txtDefaultText.Name = "txtDefaultText"
        Me.txtDefaultText.Size = New System.Drawing.Size(179, 46)
        Me.txtDefaultText.TabIndex = 1292
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(8, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 15)
        Me.Label12.TabIndex = 1274
        Me.Label12.Text = "Default Text : "
        '
        'txtLeft
        '
        Me.txtLeft.Location = New System.Drawing.Point(91, 73)
        Me.txtLeft.Name = "txtLeft"
        Me.txtLeft.Size = New System.Drawing.Size(95, 23)
        Me.txtLeft.TabIndex = 1278
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(8, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 15)
        Me.Label2.TabIndex = 1276
        Me.Label2.Text = "Left : "
        '
        'txtH
        '
        Me.txtH.Location = New System.Drawing.Point(91, 276)
        Me.txtH.Name = "txtH"
        Me.txtH.Size = New System.Drawing.Size(95, 23)
        Me.txtH.TabIndex = 1287
        '
        'txtRight
        '
        Me.txtRight.Location = New System.Drawing.Point(91, 102)
        Me.txtRight.Name = "txtRight"
        Me.txtRight.Size = New System.Drawing.Size(95, 23)
        Me.txtRight.TabIndex = 1278
        '
        'txtW
        '
        Me.txtW.Location = New System.Drawing.Point(91, 247)
        Me.txtW.Name = "txtW"
        Me.txtW.Size = New System.Drawing.Size(95, 23)
        Me.txtW.TabIndex = 1288
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(8, 280)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 15)
        Me.Label9.TabIndex = 1285
        Me.Label9.Text = "Height :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(8, 106)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 15)
        Me.Label3.TabIndex = 1276
        Me.Label3.Text = "Right : "
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(8, 251)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 15)
        Me.Label10.TabIndex = 1286
        Me.Label10.Text = "Width : "
        '
        'txtTop
        '
        Me.txtTop.Location = New System.Drawing.Point(91, 131)
        Me.txtTop.Name = "txtTop"
        Me.txtTop.Size = New System.Drawing.Size(95, 23)
        Me.txtTop.TabIndex = 1282
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(8, 135)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 15)
        Me.Label6.TabIndex = 1280
        Me.Label6.Text = "Top : "
        '
        'cmbAlign
        '
        Me.cmbAlign.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbAlign.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbAlign.FormattingEnabled = True
        Me.cmbAlign.Items.AddRange(New Object() {"Left", "Right", "Center", "Justified"})
        Me.cmbAlign.Location = New System.Drawing.Point(91, 218)
        Me.cmbAlign.Name = "cmbAlign"
        Me.cmbAlign.Size = New System.Drawing.Size(95, 23)
        Me.cmbAlign.TabIndex = 1284
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(8, 164)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 15)
        Me.Label5.TabIndex = 1279
        Me.Label5.Text = "Bottom :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(8, 222)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 15)
        Me.Label8.TabIndex = 1283
        Me.Label8.Text = "Align : "
        '
        'txtBtm
        '
        Me.txtBtm.Location = New System.Drawing.Point(91, 160)
        Me.txtBtm.Name = "txtBtm"
        Me.txtBtm.Size = New System.Drawing.Size(95, 23)
        Me.txtBtm.TabIndex = 1281
        '
        'cmbVisible
        '
        Me.cmbVisible.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbVisible.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbVisible.FormattingEnabled = True
        Me.cmbVisible.Items.AddRange(New Object() {"True", "False"})
        Me.cmbVisible.Location = New System.Drawing.Point(91, 189)
        Me.cmbVisible.Name = "cmbVisible"
        Me.cmbVisible.Size = New System.Drawing.Size(95, 23)
        Me.cmbVisible.TabIndex = 1277
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(8, 193)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 15)
        Me.Label4.TabIndex = 1276
        Me.Label4.Text = "Visible : "
        '
        'tblOrder
        '
        Me.tblOrder.Location = New System.Drawing.Point(4, 24)
        Me.tblOrder.Name = "tblOrder"
        Me.tblOrder.Padding = New System.Windows.Forms.Padding(3)
        Me.tblOrder.Size = New System.Drawing.Size(276, 464)
        Me.tblOrder.TabIndex = 1
        Me.tblOrder.Text = "Order"
        Me.tblOrder.UseVisualStyleBackColor = True
        '
        'btnExport
        '
        Me.btnExport.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnExport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExport.ForeColor = System.Drawing.Color.White
        Me.btnExport.Location = New System.Drawing.Point(60, 611)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(75, 33)
        Me.btnExport.TabIndex = 1273
        Me.btnExport.Text = "Export"
        Me.btnExport.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(284, 26)
        Me.Label1.TabIndex = 1274
        Me.Label1.Text = "Properties"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.pnlLoad)
        Me.Panel4.Controls.Add(Me.CrystalReportViewer1)
        Me.Panel4.Controls.Add(Me.MenuStrip1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(4, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(923, 698)
        Me.Panel4.TabIndex = 2
        '
        'pnlLoad
        '
        Me.pnlLoad.Controls.Add(Me.PictureBox1)
        Me.pnlLoad.Controls.Add(Me.Label11)
        Me.pnlLoad.Location = New System.Drawing.Point(267, 321)
        Me.pnlLoad.Name = "pnlLoad"
        Me.pnlLoad.Size = New System.Drawing.Size(388, 76)
        Me.pnlLoad.TabIndex = 1291
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Processing_GIF
        Me.PictureBox1.Location = New System.Drawing.Point(168, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(42, 42)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1291
        Me.PictureBox1.TabStop = False
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(0, 51)
        Me.Label11.Margin = New System.Windows.Forms.Padding(0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(388, 25)
        Me.Label11.TabIndex = 1290
        Me.Label11.Text = "Please Wait While Report Loading....."
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CrystalReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.SelectionFormula = ""
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(923, 698)
        Me.CrystalReportViewer1.TabIndex = 0
        Me.CrystalReportViewer1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        Me.CrystalReportViewer1.ViewTimeSelectionFormula = ""
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(923, 24)
        Me.MenuStrip1.TabIndex = 1292
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'pnlTop
        '
        Me.pnlTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.pnlTop.Controls.Add(Me.Label7)
        Me.pnlTop.Controls.Add(Me.picClose)
        Me.pnlTop.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1222, 25)
        Me.pnlTop.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(3, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(91, 15)
        Me.Label7.TabIndex = 1268
        Me.Label7.Text = "Report Designer"
        '
        'picClose
        '
        Me.picClose.BackgroundImage = My.Resources.Resources.Close
        Me.picClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picClose.Location = New System.Drawing.Point(1196, 1)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(23, 22)
        Me.picClose.TabIndex = 0
        Me.picClose.TabStop = False
        '
        'frmDesginRpt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1224, 733)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmDesginRpt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Design Your Repot"
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tblProperty.ResumeLayout(False)
        Me.tblProperty.PerformLayout()
        Me.pnlFont.ResumeLayout(False)
        Me.pnlFont.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.pnlLoad.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents cmbFieldNm As System.Windows.Forms.ComboBox
    Friend WithEvents cmbVisible As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtBtm As System.Windows.Forms.TextBox
    Friend WithEvents txtTop As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtRight As System.Windows.Forms.TextBox
    Friend WithEvents txtLeft As System.Windows.Forms.TextBox
    Friend WithEvents cmbAlign As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnFont As System.Windows.Forms.Button
    Friend WithEvents txtH As System.Windows.Forms.TextBox
    Friend WithEvents txtW As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents pnlLoad As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents fntDg As System.Windows.Forms.FontDialog
    Friend WithEvents txtDefaultText As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnConcat As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tblProperty As System.Windows.Forms.TabPage
    Friend WithEvents tblOrder As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblStyle As System.Windows.Forms.Label
    Friend WithEvents lblSize As System.Windows.Forms.Label
    Friend WithEvents lblFontNm As System.Windows.Forms.Label
    Friend WithEvents pnlFont As System.Windows.Forms.Panel
    Friend WithEvents cmbColor As System.Windows.Forms.ComboBox
    Friend WithEvents fld As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents txtInvExp As System.Windows.Forms.TextBox
    Friend WithEvents cmbSection As System.Windows.Forms.ComboBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
