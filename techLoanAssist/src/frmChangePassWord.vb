Imports System.Data.OleDb
Imports WinJavaCompiler
Public Class frmChangePassWord
    ''' <summary>
    ''' One connection and one command serve both Load's read and the update in picSave_Click; each
    ''' use closes the connection if it is open, then reopens it.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    Dim sqlSelect As New OleDbCommand
    Dim readEdUser As OleDbDataReader
    ''' <summary>
    ''' The signed-in user's stored password, read at Load, which picSave_Click checks the old and
    ''' new entries against. It stays empty when the read fails or finds no row.
    ''' </summary>
    Dim strEditPW As String = ""

#Region "Variables Declartion"
    ''' <summary>
    ''' The pointer position within the pressed control at the moment the left button went down on
    ''' the title bar.
    ''' </summary>
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    Dim IsFormBeingDragged As Boolean = False
#End Region

    Public Sub New()
        InitializeComponent()
        ' Load is wired here rather than by Handles, so this handler runs each time the form
        ' loads.
        AddHandler Me.Load, AddressOf frmChangePassWord_Load
        ' Their DialogResult Cancel (btnClos's set by CancelButton) would close the window before
        ' picClose_Click has asked: they close through picClose_Click alone.
        btnClos.DialogResult = DialogResult.None
        Button1.DialogResult = DialogResult.None
    End Sub

    ''' <summary>
    ''' The signed-in user's name and id, and the stored password the old one is checked against.
    ''' </summary>
    Private Sub frmChangePassWord_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' clear runs first because it also blanks txtLoginNM, which the next line refills.
        clear()
        txtLoginNM.Text = strLoginNm
        lblUID.Text = strLoginID
        strEditPW = ""
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            sqlSelect.Connection = con
            sqlSelect.CommandText = "select User_Password from User_List_tb where UserID=?"
            sqlSelect.Parameters.Clear()
            sqlSelect.Parameters.AddWithValue("@UserID", strLoginID)
            readEdUser = sqlSelect.ExecuteReader
            ' Only the first matching row is read. With no row, strEditPW keeps the empty value
            ' set above, and then only a blank old password passes the check in picSave_Click.
            If readEdUser.Read Then strEditPW = readEdUser("User_Password").ToString
            readEdUser.Close()
            con.Close()
        Catch ex As Exception
        End Try
    End Sub

#Region "Events"
    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, _
PictureBox2.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub
    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove, _
PictureBox2.MouseMove
        If IsFormBeingDragged Then
            Dim temp As Point = New Point()
            ' The form moves by the pointer's offset from the grab point. For example, grabbed at
            ' X=10, a move event at X=25 shifts the form 15 pixels right, which puts the pointer
            ' back near X=10 within the control.
            temp.X = Me.Location.X + (e.X - MouseDownX)
            temp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = temp
            temp = Nothing
        End If
    End Sub
    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, _
PictureBox2.MouseUp
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub
#End Region


    Private Sub picSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSave.Click, SaveToolStripMenuItem.Click
        Dim JCWin As New JKeyCompWin()
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        ' The checks stop at the first failure, in this order: new equals stored, old differs from
        ' stored, new is blank, then length and retype. When strEditPW is empty, a blank new
        ' password equals it and gets the "Cannot Be Same" message instead.
        If Trim(txtPassWD.Text) = strEditPW Then
            txtPassWD.Text = ""
            txtRePW.Text = ""
            frmMessgage.lblMessage.Text = "Old Password and New Password Cannot Be Same"
            frmMessgage.ShowDialog(Me)
            txtPassWD.Select()
        ElseIf Trim(txtOldPW.Text) <> strEditPW Then
            txtOldPW.Text = ""
            frmMessgage.lblMessage.Text = "Please Enter Valid Password"
            frmMessgage.ShowDialog(Me)
            txtOldPW.Select()
        ElseIf isBlank(txtPassWD.Text) Then
            frmMessgage.lblMessage.Text = "Please Enter Password"
            frmMessgage.ShowDialog(Me)
            txtPassWD.Select()
        Else
            ' The literal password admin is exempt from the six-character minimum. The minimum is
            ' counted after trimming, so " ab12 " has length 4 and is refused.
            If Trim(txtPassWD.Text) <> "admin" Then
                If Trim(txtPassWD.Text).Length < 6 Then
                    frmMessgage.lblMessage.Text = "Password should be greater than or equal to six character"
                    frmMessgage.ShowDialog(Me)
                    txtPassWD.Select()
                    Exit Sub
                End If
            End If
            If isBlank(txtRePW.Text) Then
                frmMessgage.lblMessage.Text = "Please Retype the Password"
                frmMessgage.ShowDialog(Me)
                txtRePW.Select()
            ElseIf txtPassWD.Text <> txtRePW.Text Then
                txtRePW.Text = ""
                frmMessgage.lblMessage.Text = "Retype password doesn't match with first one"
                frmMessgage.ShowDialog(Me)
                txtRePW.Select()
            Else
                Try
                    If Not con.State = ConnectionState.Closed Then con.Close()
                    con.Open()
                    sqlSelect.Connection = con
                    ' Values go in placeholder order: password, date, updating user, then the
                    ' UserID of the WHERE clause. The date is today's short date string in the
                    ' current culture's format.
                    sqlSelect.CommandText = "update  User_List_tb set User_Password = ? , User_UpdationDate =  ? ,  User_Updatedby = ?  where UserID = ? "
                    sqlSelect.Parameters.Clear()
                    sqlSelect.Parameters.AddWithValue("@User_Password", Trim(txtRePW.Text))
                    sqlSelect.Parameters.AddWithValue("@User_UpdationDate", DateTime.Today.ToShortDateString)
                    sqlSelect.Parameters.AddWithValue("@User_Updatedby", strLoginID)
                    ' lblUID holds strLoginID from Load, so the row changed is the signed-in
                    ' user's own.
                    sqlSelect.Parameters.AddWithValue("@UserID", lblUID.Text)
                    sqlSelect.ExecuteNonQuery()
                    ' Only a successful update reaches the success log line, the confirmation and
                    ' the close. An exception skips them, logs its message instead and leaves the
                    ' form open with its entries.
                    JCWin.LogFileDetails(System.Windows.Forms.Application.StartupPath & "\plugins\tech\LogFile.tes", DateTime.Now.ToString & " - Password Changed By  : " & strLoginNm & "[" & strLoginID & "]")
                    frmDone.ShowDialog(Me)
                    clear()
                    ' This close still passes through frmChangePassWord_FormClosing below.
                    Me.Close()

                Catch ex As Exception
                    JCWin.LogFileDetails(System.Windows.Forms.Application.StartupPath & "\plugins\tech\LogFile.tes", DateTime.Now.ToString & " - Password Changed Problem  : Error " & ex.Message)
                    MsgBox("Error during Changing password : " & ex.Message)
                End Try
                con.Close()
            End If
        End If

    End Sub

    Private Sub frmChangePassWord_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' While strAllwEsc is "True", every close, including the one after a save, is cancelled
        ' unless frmMessgage.strClickbtn reads "Ok".
        If strAllwEsc = "True" Then
            If frmMessgage.strClickbtn = "Ok" Then
            Else
                e.Cancel = True
            End If
        Else

        End If
    End Sub

    Private Sub picClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picClose.Click, btnClos.Click, Button1.Click
        ' When strAllwEsc is "True", the user confirms first. An Ok answer both closes the form
        ' here and satisfies the FormClosing check, which reads the same strClickbtn.
        If strAllwEsc = "True" Then
            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = True
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.btnClose.Text = "Cancel"
            frmMessgage.lblMessage.Text = "Are You Sure You Want to Exit?"
            frmMessgage.ShowDialog(Me)
            If frmMessgage.strClickbtn = "Ok" Then
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub


#Region "Methods"
    ''' <summary>
    ''' To clear data
    ''' </summary>
    Private Sub clear()
        ' Empties all four text boxes and puts the focus on the old-password box, where entry
        ' starts.
        txtLoginNM.Text = ""
        txtOldPW.Text = ""
        txtPassWD.Text = ""
        txtRePW.Text = ""
        txtOldPW.Select()
    End Sub
#End Region
End Class
