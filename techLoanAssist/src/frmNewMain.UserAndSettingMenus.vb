Partial Public Class frmNewMain
    Inherits System.Windows.Forms.Form

#Region "Users, shared path, SMTP, shortcut keys"
    Private Sub addnewUsrMnu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles addnewUsrMnu.Click
        frmUserDetails.strUserId = ""
        frmUserDetails.ShowDialog(Me)
        fillLoginUsers()
    End Sub

    Private Sub userlistUsrMnu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles userlistUsrMnu.Click
        frmUserList.ShowDialog(Me)
        fillLoginUsers()
    End Sub

    ''' <summary>
    ''' The tooltip names both: the left button opens a new user, the right button the user list.
    ''' </summary>
    Private Sub picUser_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picUser.MouseDown
        If e.Button = MouseButtons.Right Then
            userlistUsrMnu_Click(sender, e)
        Else
            addnewUsrMnu_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' frmLogin fills its user list once, when it loads; Log Off shows it again, so the list is
    ''' filled anew (keeping the name typed in it) after the users change.
    ''' </summary>
    Private Sub fillLoginUsers()
        Dim strNm As String = frmLogin.cmbUserNM.Text
        comboFill(frmLogin.cmbUserNM, "User_Name", "User_List_tb", "User_Status='Active'")
        frmLogin.cmbUserNM.Text = strNm
    End Sub

    Private Sub PathToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PathToolStripMenuItem.Click
        frmMultiUserPath.ShowDialog(Me)
    End Sub

    Private Sub EmailingToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmailingToolStripMenuItem.Click
        frmSMTPSetting.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' One line per item of the hidden MenuStrip1 that has a shortcut key. frmMessgage is made taller
    ''' for the list, and back to its size afterwards.
    ''' </summary>
    Private Sub ShortSetMnu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShortSetMnu.Click
        Dim strKeys As String = ""
        Dim kc As New KeysConverter
        For Each mnu As ToolStripMenuItem In MenuStrip1.Items
            If mnu.ShortcutKeys <> Keys.None Then strKeys = strKeys & kc.ConvertToString(mnu.ShortcutKeys) & " : " & Trim(mnu.Text) & vbNewLine
            For Each itm As ToolStripMenuItem In mnu.DropDownItems
                If itm.ShortcutKeys <> Keys.None Then strKeys = strKeys & kc.ConvertToString(itm.ShortcutKeys) & " : " & Trim(itm.Text) & " (" & Trim(mnu.Text) & ")" & vbNewLine
            Next
        Next
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        frmMessgage.lblMessage.Text = strKeys.TrimEnd()
        Dim iGrow As Integer = TextRenderer.MeasureText(frmMessgage.lblMessage.Text, frmMessgage.lblMessage.Font).Height - frmMessgage.lblMessage.Height
        frmMessgage.lblMessage.Height += iGrow
        frmMessgage.btnOk.Top += iGrow
        frmMessgage.btnClose.Top += iGrow
        frmMessgage.Height += iGrow
        frmMessgage.ShowDialog(Me)
        frmMessgage.lblMessage.Height -= iGrow
        frmMessgage.btnOk.Top -= iGrow
        frmMessgage.btnClose.Top -= iGrow
        frmMessgage.Height -= iGrow
    End Sub
#End Region

End Class
