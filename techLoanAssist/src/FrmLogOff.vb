''' <summary>
''' Shows a log-off dialog with log off, exit and a hidden switch option, each built from a panel,
''' picture and label that share one set of hover and click handlers. Hovering enlarges the label
''' and swaps in the highlighted image, and leaving restores both. Log off returns control to the
''' login form, while exit ends the dialog with Abort for the caller.
''' </summary>
Public Class frmLogOff

    ''' <summary>
    ''' Because panel, picture and label all share these handlers, moving between them just
    ''' reapplies the 18 point font and the _O image, and the matching leave handlers restore 17
    ''' point and the _N image.
    ''' </summary>
    Private Sub picSwitch_MouseEnter(sender As Object, e As EventArgs) Handles pnlSwitch.MouseEnter, picSwitch.MouseEnter, lblSwitch.MouseEnter
        lblSwitch.Font = New Font("Segoe UI", 18, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        picSwitch.BackgroundImage = My.Resources.Switch_O
    End Sub

    Private Sub picSwitch_MouseLeave(sender As Object, e As EventArgs) Handles pnlSwitch.MouseLeave, picSwitch.MouseLeave, lblSwitch.MouseLeave
        lblSwitch.Font = New Font("Segoe UI", 17, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        picSwitch.BackgroundImage = My.Resources.Switch_N
    End Sub

    Private Sub picLogOff_MouseEnter(sender As Object, e As EventArgs) Handles pnlLogOff.MouseEnter, picLogOff.MouseEnter, lblLogOff.MouseEnter
        lblLogOff.Font = New Font("Segoe UI", 18, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        picLogOff.BackgroundImage = My.Resources.LogOff_O
    End Sub

    Private Sub picLogOff_MouseLeave(sender As Object, e As EventArgs) Handles pnlLogOff.MouseLeave, picLogOff.MouseLeave, lblLogOff.MouseLeave
        lblLogOff.Font = New Font("Segoe UI", 17, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        picLogOff.BackgroundImage = My.Resources.LogOff_N
    End Sub

    Private Sub picExit_MouseEnter(sender As Object, e As EventArgs) Handles pnlExit.MouseEnter, picExit.MouseEnter, lblExit.MouseEnter
        lblExit.Font = New Font("Segoe UI", 18, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        picExit.BackgroundImage = My.Resources.Exit_O
    End Sub

    Private Sub picExit_MouseLeave(sender As Object, e As EventArgs) Handles pnlExit.MouseLeave, picExit.MouseLeave, lblExit.MouseLeave
        lblExit.Font = New Font("Segoe UI", 17, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        picExit.BackgroundImage = My.Resources.Exit_N
    End Sub

    Private Sub picClose_Click(sender As Object, e As EventArgs) Handles picClose.Click, btnClose.Click
        Me.Close()
    End Sub

    Private Sub picSwitch_Click(sender As Object, e As EventArgs) Handles pnlSwitch.Click, picSwitch.Click, lblSwitch.Click
        frmNewMain.Close()
    End Sub

    Private Sub frmLogOff_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Switch is hidden on every load, and log off gets a 30 pixel top margin instead.
        pnlLogOff.Margin = New Padding(3, 30, 3, 3)
        pnlSwitch.Visible = False
    End Sub

    Private Sub picLogOff_Click(sender As Object, e As EventArgs) Handles pnlLogOff.Click, picLogOff.Click, lblLogOff.Click

        ' The remember setting is stored as text, so only the exact string "True" keeps the user
        ' name and password, and any other value clears both.
        If My.Settings.strLoanChkRem = "True" Then

        Else
            frmLogin.txtPW.Text = ""
            frmLogin.cmbUserNM.Text = ""
        End If
        frmLogin.cmbUserNM.Select()
        frmLogin.lblError.Visible = False
        ' The main form is hidden rather than closed, so it is not disposed while login is shown.
        Me.Close()
        frmLogin.Show()
        frmNewMain.Hide()

    End Sub

    ''' <summary>
    ''' The caller exits once this dialog has closed: Mono's Application.Exit called inside a
    ''' modal dialog closes every form but leaves the program running.
    ''' </summary>
    Private Sub picExit_Click(sender As Object, e As EventArgs) Handles pnlExit.Click, picExit.Click, lblExit.Click
        ' Setting a DialogResult other than None closes this modal form, and ShowDialog returns
        ' Abort.
        Me.DialogResult = DialogResult.Abort
    End Sub

End Class
