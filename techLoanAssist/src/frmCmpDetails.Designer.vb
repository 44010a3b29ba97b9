<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCmpDetails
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pnlCntrl = New System.Windows.Forms.Panel
        Me.txtCmpNm = New System.Windows.Forms.TextBox
        Me.txtCmpAdd = New System.Windows.Forms.TextBox
        Me.cmbPortrait = New System.Windows.Forms.ComboBox
        Me.cmbLandscap = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.pnlBottom = New System.Windows.Forms.Panel
        Me.btnClos = New System.Windows.Forms.Button
        Me.picSave = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LabelNM = New System.Windows.Forms.Label
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.picClose = New System.Windows.Forms.PictureBox
        Me.Panel1.SuspendLayout()
        Me.pnlCntrl.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.ForeColor = System.Drawing.Color.Gray
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(613, 400)
        Me.Panel1.TabIndex = 0
        '
        'pnlCntrl
        '
        Me.pnlCntrl.Controls.Add(Me.txtCmpNm)
        Me.pnlCntrl.Controls.Add(Me.txtCmpAdd)
        Me.pnlCntrl.Controls.Add(Me.cmbPortrait)
        Me.pnlCntrl.Controls.Add(Me.cmbLandscap)
        Me.pnlCntrl.Controls.Add(Me.Label2)
        Me.pnlCntrl.Controls.Add(Me.Label1)
        Me.pnlCntrl.Controls.Add(Me.Label3)
        Me.pnlCntrl.Controls.Add(Me.Label4)
        Me.pnlCntrl.Location = New System.Drawing.Point(12, 121)
        Me.pnlCntrl.Name = "pnlCntrl"
        Me.pnlCntrl.Size = New System.Drawing.Size(589, 180)
        Me.pnlCntrl.TabIndex = 1298
        '
        'txtCmpNm
        '
        Me.txtCmpNm.BackColor = System.Drawing.Color.White
        Me.txtCmpNm.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtCmpNm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCmpNm.Location = New System.Drawing.Point(160, 18)
        Me.txtCmpNm.MaxLength = 255
        Me.txtCmpNm.Name = "txtCmpNm"
        Me.txtCmpNm.Size = New System.Drawing.Size(410, 25)
        Me.txtCmpNm.TabIndex = 0
        '
        'txtCmpAdd
        '
        Me.txtCmpAdd.BackColor = System.Drawing.Color.White
        Me.txtCmpAdd.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtCmpAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.txtCmpAdd.Location = New System.Drawing.Point(160, 50)
        Me.txtCmpAdd.MaxLength = 255
        Me.txtCmpAdd.Multiline = True
        Me.txtCmpAdd.Name = "txtCmpAdd"
        Me.txtCmpAdd.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCmpAdd.Size = New System.Drawing.Size(410, 55)
        Me.txtCmpAdd.TabIndex = 1
        '
        'cmbPortrait
        '
        Me.cmbPortrait.BackColor = System.Drawing.Color.White
        Me.cmbPortrait.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPortrait.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbPortrait.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbPortrait.FormattingEnabled = True
        Me.cmbPortrait.Items.AddRange(New Object() {"cryChqPortrait", "crystlPort_Sky"})
        Me.cmbPortrait.Location = New System.Drawing.Point(160, 112)
        Me.cmbPortrait.Name = "cmbPortrait"
        Me.cmbPortrait.Size = New System.Drawing.Size(176, 25)
        Me.cmbPortrait.TabIndex = 2
        '
        'cmbLandscap
        '
        Me.cmbLandscap.BackColor = System.Drawing.Color.White
        Me.cmbLandscap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLandscap.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cmbLandscap.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmbLandscap.FormattingEnabled = True
        Me.cmbLandscap.Items.AddRange(New Object() {"cryChqLandscap"})
        Me.cmbLandscap.Location = New System.Drawing.Point(160, 144)
        Me.cmbLandscap.Name = "cmbLandscap"
        Me.cmbLandscap.Size = New System.Drawing.Size(176, 25)
        Me.cmbLandscap.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(10, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(118, 19)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Company Name :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(10, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 19)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Address :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(10, 115)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(124, 19)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Portrait Cheque :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(10, 147)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(138, 19)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Landscape Cheque :"
        '
        'pnlBottom
        '
        Me.pnlBottom.BackgroundImage = My.Resources.Resources.Bottom613
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.ForeColor = System.Drawing.Color.White
        Me.pnlBottom.Location = New System.Drawing.Point(0, 344)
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
        Me.btnClos.Location = New System.Drawing.Point(502, 308)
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
        Me.picSave.Location = New System.Drawing.Point(416, 308)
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
        Me.LabelNM.Size = New System.Drawing.Size(232, 40)
        Me.LabelNM.TabIndex = 0
        Me.LabelNM.Text = "Company Details"
        '
        'pnlTop
        '
        Me.pnlTop.BackColor = System.Drawing.Color.Transparent
        Me.pnlTop.BackgroundImage = My.Resources.Resources.Top613
        Me.pnlTop.Controls.Add(Me.PictureBox2)
        Me.pnlTop.Controls.Add(Me.picClose)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.ForeColor = System.Drawing.Color.Transparent
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(611, 72)
        Me.pnlTop.TabIndex = 2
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
        'frmCmpDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClos
        Me.ClientSize = New System.Drawing.Size(613, 400)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmCmpDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Company Details"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlCntrl.ResumeLayout(False)
        Me.pnlCntrl.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlCntrl As System.Windows.Forms.Panel
    Friend WithEvents txtCmpNm As System.Windows.Forms.TextBox
    Friend WithEvents txtCmpAdd As System.Windows.Forms.TextBox
    Friend WithEvents cmbPortrait As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLandscap As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents btnClos As System.Windows.Forms.Button
    Friend WithEvents picSave As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelNM As System.Windows.Forms.Label
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
End Class
