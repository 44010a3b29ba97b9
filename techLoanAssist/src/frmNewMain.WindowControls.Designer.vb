Partial Class frmNewMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents picMin As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tim As System.Windows.Forms.Timer
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents pnlAllCont As System.Windows.Forms.Panel
    Friend WithEvents pnlModeDetails As System.Windows.Forms.Panel
    Friend WithEvents lblTrialDaysLeft As System.Windows.Forms.Label
    Friend WithEvents lblTag As System.Windows.Forms.Label
    Friend WithEvents btnRegister As System.Windows.Forms.Button
    Friend WithEvents picPnlClose As System.Windows.Forms.PictureBox
    Friend WithEvents TimerProgressive As System.Windows.Forms.Timer
    Friend WithEvents TimerAutoHide As System.Windows.Forms.Timer
    Friend WithEvents TimerProgMinus As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents pnlContTrial As System.Windows.Forms.Panel
    Friend WithEvents pnlTagTrail As System.Windows.Forms.Panel
    Friend WithEvents pnlTagLin As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents timAutoBk As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents CustomerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNewCustMnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents custlistCustMnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents addnewUsrMnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents userlistUsrMnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents settingSetMnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chanPasSetMnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents minimizeSetMnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents logSetMnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitSetMnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShortSetMnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeWrkSetMnu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetPathToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PathToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents flvMenuStyle As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pnlAllInnrCntrol As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblLogNm As System.Windows.Forms.Label
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents lblDay As System.Windows.Forms.Label
    Friend WithEvents lblCompNm As System.Windows.Forms.Label
    Friend WithEvents tlpMnuCust As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlCust As System.Windows.Forms.Panel
    Friend WithEvents picCust As System.Windows.Forms.PictureBox

End Class
