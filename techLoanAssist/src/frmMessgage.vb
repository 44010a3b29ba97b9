Public Class frmMessgage

    Public strMsgType As String = ""        ' "Info" or "Warning": picks the image
    Public strMsgButton As String = ""      ' "Diff": the caller has set the buttons itself
    Public strClickbtn As String = ""       ' "Ok" when btnOk closed the dialog, kept after it closes

    Private Sub frmMessgage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If strMsgType = "Warning" Then
            picMsg.Image = My.Resources.Warning
        Else
            picMsg.Image = My.Resources.Information
        End If
        If strMsgButton <> "Diff" Then
            btnOk.Text = "Ok"
            btnOk.Visible = True
            btnClose.Visible = False
        End If
        strClickbtn = ""
        If btnOk.Visible Then btnOk.Select() Else btnClose.Select()
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        strClickbtn = "Ok"
        Me.Close()
    End Sub

    ''' <summary>
    ''' btnClose is also the form's CancelButton, so Esc gives the other answer.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        strClickbtn = btnClose.Text
        Me.Close()
    End Sub

End Class
