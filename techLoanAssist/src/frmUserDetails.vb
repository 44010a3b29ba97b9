Imports System.Data.OleDb
''' <summary>
''' Adds a user (strUserId "") or edits the user strUserId in User_List_tb. The password follows
''' frmChangePassWord's rules.
''' </summary>
Public Class frmUserDetails
    ''' <summary>
    ''' The form keeps one connection for its whole life, built from constr when the form is
    ''' created. Each handler below closes it if it is not closed and then opens it again.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    ''' <summary>
    ''' "" means a new user is being added; anything else is the UserID of the row to edit.
    ''' frmUserList sets it on this form's default instance before each ShowDialog.
    ''' </summary>
    Friend strUserId As String = ""

    ''' <summary>
    ''' Dragging the panel or its picture moves the window. Here the cursor position inside the
    ''' control is recorded when the left button goes down.
    ''' </summary>
    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, PictureBox2.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub
    ''' <summary>
    ''' The form moves by how far the cursor has travelled from the recorded point. For example,
    ''' pressed at X=10 and now at X=25, the form moves 15 pixels right.
    ''' </summary>
    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove, PictureBox2.MouseMove
        If IsFormBeingDragged Then
            Dim temp As Point = New Point()
            temp.X = Me.Location.X + (e.X - MouseDownX)
            temp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = temp
            temp = Nothing
        End If
    End Sub
    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, PictureBox2.MouseUp
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

    ''' <summary>
    ''' A new user starts as an active employee; an edit shows the stored password in both boxes.
    ''' </summary>
    Private Sub frmUserDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form is reused between showings, so every box is reset first. Without this, the
        ' values from the last add or edit would still be showing.
        txtUserNM.Text = ""
        txtPassWD.Text = ""
        txtRePW.Text = ""
        cmbType.SelectedIndex = 1
        cmbStatus.SelectedIndex = 0
        If strUserId <> "" Then
            Dim cmd As New OleDbCommand
            Dim da As New OleDbDataAdapter
            Dim ds As New DataSet
            ' Any failure while loading is ignored, and the form opens with the defaults set
            ' above.
            Try
                ' Closing first keeps Open from throwing when an earlier handler left the
                ' connection open.
                If con.State <> ConnectionState.Closed Then con.Close()
                con.Open()
                cmd.Connection = con
                cmd.CommandText = "Select * from User_List_tb where UserID=?"
                cmd.Parameters.AddWithValue("?", strUserId)
                da.SelectCommand = cmd
                da.Fill(ds, "User")
                ' When no row matches strUserId, the boxes keep the blank and default values.
                If ds.Tables("User").Rows.Count > 0 Then
                    txtUserNM.Text = ds.Tables("User").Rows(0).Item("User_Name").ToString
                    txtPassWD.Text = ds.Tables("User").Rows(0).Item("User_Password").ToString
                    txtRePW.Text = txtPassWD.Text
                    cmbType.SelectedItem = ds.Tables("User").Rows(0).Item("User_Type").ToString
                    cmbStatus.SelectedItem = ds.Tables("User").Rows(0).Item("User_Status").ToString
                End If
                ' The rows are cleared once the values have been copied into the controls.
                ds.Tables("User").Rows.Clear()
                con.Close()
            Catch ex As Exception
            End Try
        End If
        txtUserNM.Select()
    End Sub

    ''' <summary>
    ''' The checks run in this order: name, password, password length, retype, match. The first one
    ''' that fails shows the message and puts focus back on its box. After that come the
    ''' duplicate-name check and then the insert or update.
    ''' </summary>
    Private Sub picSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles picSave.Click, SaveToolStripMenuItem.Click
        ' frmMessgage is set up as a single Ok box, which every validation message below uses.
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        If isBlank(txtUserNM.Text) Then
            frmMessgage.lblMessage.Text = "Please Enter User Name"
            frmMessgage.ShowDialog(Me)
            txtUserNM.Select()
            Exit Sub
        End If
        If isBlank(txtPassWD.Text) Then
            frmMessgage.lblMessage.Text = "Please Enter Password"
            frmMessgage.ShowDialog(Me)
            txtPassWD.Select()
            Exit Sub
        End If
        ' frmChangePassWord's rules: six characters at least ("admin" excepted), typed twice.
        If Trim(txtPassWD.Text) <> "admin" And Trim(txtPassWD.Text).Length < 6 Then
            frmMessgage.lblMessage.Text = "Password should be greater than or equal to six character"
            frmMessgage.ShowDialog(Me)
            txtPassWD.Select()
            Exit Sub
        End If
        If isBlank(txtRePW.Text) Then
            frmMessgage.lblMessage.Text = "Please Retype the Password"
            frmMessgage.ShowDialog(Me)
            txtRePW.Select()
            Exit Sub
        ElseIf txtPassWD.Text <> txtRePW.Text Then
            ' The retype box is emptied so the user must type the password again.
            txtRePW.Text = ""
            frmMessgage.lblMessage.Text = "Retype password doesn't match with first one"
            frmMessgage.ShowDialog(Me)
            txtRePW.Select()
            Exit Sub
        End If

        Dim cmd As New OleDbCommand
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            ' Names compare without case (as Jet does); an edit does not match its own row.
            cmd.CommandText = "select UserID from User_List_tb where User_Name=? and UserID<>?"
            cmd.Parameters.AddWithValue("?", Trim(txtUserNM.Text))
            ' For a new user, Val("") is 0, so the name is checked against every row whose UserID
            ' is not 0.
            cmd.Parameters.AddWithValue("?", Val(strUserId))
            Dim dr As OleDbDataReader = cmd.ExecuteReader
            ' Read returns True when at least one other row has the name. The reader is closed
            ' before the same connection runs the next command.
            Dim bExist As Boolean = dr.Read
            dr.Close()
            If bExist Then
                con.Close()
                frmMessgage.lblMessage.Text = "Sorry this User Name already Exists !"
                frmMessgage.ShowDialog(Me)
                txtUserNM.Select()
                Exit Sub
            End If
            ' The same command object is reused, so the old two parameters must go before the new
            ' ones are bound.
            cmd.Parameters.Clear()
            If strUserId = "" Then
                cmd.CommandText = "Insert into User_List_tb(User_Name,User_Password,User_Type,User_Status,User_CreatedBy) values(?,?,?,?,?)"
            Else
                cmd.CommandText = "Update User_List_tb set User_Name=?,User_Password=?,User_Type=?,User_Status=?,User_Updatedby=?,User_UpdationDate=? where UserID=?"
            End If
            ' Parameters bind by position. Insert takes the first five: name, password, type,
            ' status, strLoginID. Update adds the date and then the UserID, which makes seven in
            ' the order of its placeholders.
            cmd.Parameters.AddWithValue("?", Trim(txtUserNM.Text))
            ' The password is taken from the retype box, which has just been checked to equal the
            ' first box, and it is trimmed.
            cmd.Parameters.AddWithValue("?", Trim(txtRePW.Text))
            cmd.Parameters.AddWithValue("?", cmbType.Text)
            cmd.Parameters.AddWithValue("?", cmbStatus.Text)
            ' strLoginID is stored as User_CreatedBy on insert and as User_Updatedby on update.
            cmd.Parameters.AddWithValue("?", strLoginID)
            If strUserId <> "" Then
                ' Today's date is sent as a short-date string in the current culture's format.
                cmd.Parameters.AddWithValue("?", DateTime.Today.ToShortDateString)
                cmd.Parameters.AddWithValue("?", strUserId)
            End If
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            ' On a database error the message is shown and the form stays open. A connection left
            ' open is closed by the next save before it reopens.
            MsgBox(ex.Message)
            Exit Sub
        End Try
        ' After a save, frmDone is shown and the form closes. frmUserList then searches again, so
        ' the list shows the change.
        frmDone.ShowDialog(Me)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without saving anything.
    ''' </summary>
    Private Sub picClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles picClose.Click, btnClos.Click
        Me.Close()
    End Sub

End Class
