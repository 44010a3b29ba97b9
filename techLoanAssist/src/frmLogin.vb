Imports System.Data.OleDb
Public Class frmLogin
    Dim con As New OleDbConnection(constr)

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only users whose User_Status is Active are listed, matching the status test at sign-in.
        comboFill(cmbUserNM, "User_Name", "User_List_tb", "User_Status='Active'")
        ' FrmLogOff reads the same flag: only the exact string "True" brings the saved pair back.
        If My.Settings.strLoanChkRem = "True" Then
            chkRem.Checked = True
            cmbUserNM.Text = My.Settings.strLoanLogNm
            txtPW.Text = My.Settings.strLoanPass
        End If
        lblError.Visible = False
    End Sub

    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        ' Both fields are required before the database is asked.
        If isBlank(cmbUserNM.Text) Or isBlank(txtPW.Text) Then
            lblError.Text = "Please Enter User Name and Password"
            lblError.Visible = True
            Exit Sub
        End If
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            ' A row needs the name, the password and the Active status to match; the ? marks take
            ' the name and then the password, in that order.
            cmd.CommandText = "select * from User_List_tb where User_Name=? and User_Password=? and User_Status='Active'"
            cmd.Parameters.AddWithValue("?", Trim(cmbUserNM.Text))
            ' The name is trimmed but the password is sent as typed, so its spaces count.
            cmd.Parameters.AddWithValue("?", txtPW.Text)
            da.SelectCommand = cmd
            da.Fill(ds, "User")
            con.Close()
            ' An unknown name, a wrong password and an inactive user all give this one message.
            If ds.Tables("User").Rows.Count = 0 Then
                lblError.Text = "Invalid User Name or Password"
                lblError.Visible = True
                txtPW.Select()
                Exit Sub
            End If
            ' These globals carry the user through the program; frmNewMain reads strLoginID for
            ' the user's working year and strLoginNm for its greeting.
            strLoginID = ds.Tables("User").Rows(0).Item("UserID").ToString
            strLoginNm = ds.Tables("User").Rows(0).Item("User_Name").ToString
            strLogType = ds.Tables("User").Rows(0).Item("User_Type").ToString
            strLogStatus = ds.Tables("User").Rows(0).Item("User_Status").ToString
            ds.Dispose()
            da.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
            ' A failed query leaves the saved settings and the windows as they were.
            Exit Sub
        End Try

        ' My.Application saves the settings on exit.
        If chkRem.Checked Then
            My.Settings.strLoanChkRem = "True"
            ' The name saved is the database's spelling, not the typed text.
            My.Settings.strLoanLogNm = strLoginNm
            My.Settings.strLoanPass = txtPW.Text
        Else
            My.Settings.strLoanChkRem = "False"
            My.Settings.strLoanLogNm = ""
            My.Settings.strLoanPass = ""
        End If
        lblError.Visible = False
        ' Hidden, not closed: this is the main form, and Log Off shows it again.
        Me.Hide()
        ' A sign-in after Log Off gets a new company list, whose Load applies this user's type.
        frmWelcome.Dispose()
        frmWelcome.Show()
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, btnClos.Click
        Me.Close()
    End Sub

End Class
