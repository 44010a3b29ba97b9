<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDone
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.picDone = New System.Windows.Forms.PictureBox()
        Me.timClose = New System.Windows.Forms.Timer(Me.components)
        CType(Me.picDone, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picDone
        '
        Me.picDone.BackColor = System.Drawing.Color.Transparent
        Me.picDone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picDone.Image = My.Resources.Done
        Me.picDone.Name = "picDone"
        Me.picDone.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picDone.TabIndex = 0
        Me.picDone.TabStop = False
        '
        'timClose
        '
        Me.timClose.Interval = 800
        '
        'frmDone
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Done_BG
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(150, 150)
        Me.Controls.Add(Me.picDone)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmDone"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        CType(Me.picDone, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picDone As System.Windows.Forms.PictureBox
    Friend WithEvents timClose As System.Windows.Forms.Timer
End Class
