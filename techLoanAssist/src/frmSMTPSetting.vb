' Loads the stored SMTP server, port, sender address and password into four text boxes when the
' form opens, and on save checks them and writes them back as the table's only row. Load and save
' share the class-level connection, and each closes it first if a previous call left it open. The
' save checks the server, then the port, then the address, stopping at the first failure with a
' message and focus on that box. Only after the write succeeds does it have frmNewMain reload its
' SMTP settings, show frmDone and close.
Imports System.Data.OleDb
''' <summary>
''' The one SMTPdata_tb row that mdlEmail sends with (through frmNewMain.getSMTPSetting).
''' </summary>
Public Class frmSMTPSetting
    Dim con As New OleDbConnection(constr)

    Private Sub frmSMTPSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cmd As New OleDbCommand
        ' The boxes are cleared first, so an empty table or a failed read leaves them blank rather
        ' than holding stale text.
        txtSMTP.Text = ""
        txtPortNo.Text = ""
        txtEmail.Text = ""
        txtPass.Text = ""
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "select * from SMTPdata_tb"
            Dim dr As OleDbDataReader = cmd.ExecuteReader
            ' Only the first row is read; the save keeps the table at one row.
            If dr.Read Then
                txtSMTP.Text = dr("SMTP_Value").ToString
                txtPortNo.Text = dr("Port_No").ToString
                txtEmail.Text = dr("Email_From").ToString
                txtPass.Text = dr("Email_Pass").ToString
            End If
            dr.Close()
            con.Close()
        Catch ex As Exception
        End Try
        txtSMTP.Select()
    End Sub

    Private Sub txtPortNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPortNo.KeyPress
        ' Hands each key and its e to txtValidationNum_KeyPress, so that handler decides what the
        ' port box accepts.
        txtValidationNum_KeyPress(sender, e)
    End Sub

    Private Sub picSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles picSave.Click, SaveToolStripMenuItem.Click
        ' The message form is set up once as an info dialog with a single Ok button, shared by all
        ' three checks.
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        If isBlank(txtSMTP.Text) Then
            frmMessgage.lblMessage.Text = "Please Enter SMTP Server"
            frmMessgage.ShowDialog(Me)
            txtSMTP.Select()
            Exit Sub
        End If
        ' mdlEmail sends on CInt(Port_No).
        If Val(txtPortNo.Text) = 0 Then
            ' Val of "", "0" or text not starting with a digit is 0, so each stops here; "587"
            ' gives 587 and passes.
            frmMessgage.lblMessage.Text = "Please Enter Port No."
            frmMessgage.ShowDialog(Me)
            txtPortNo.Select()
            Exit Sub
        End If
        If Not EmailAddressCheck(Trim(txtEmail.Text)) Then
            frmMessgage.lblMessage.Text = "Please Enter Valid Email Address"
            frmMessgage.ShowDialog(Me)
            txtEmail.Select()
            Exit Sub
        End If

        Dim cmd As New OleDbCommand
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            ' Every existing row is removed before the insert, so the table ends with just the row
            ' Load reads back.
            cmd.CommandText = "delete from SMTPdata_tb"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "insert into SMTPdata_tb(SMTP_Value,Port_No,Email_From,Email_Pass) values(?,?,?,?)"
            ' OleDb binds "?" markers by position, so these four must stay in the column order of
            ' the insert; the password alone is stored untrimmed.
            cmd.Parameters.AddWithValue("?", Trim(txtSMTP.Text))
            cmd.Parameters.AddWithValue("?", Trim(txtPortNo.Text))
            cmd.Parameters.AddWithValue("?", Trim(txtEmail.Text))
            cmd.Parameters.AddWithValue("?", txtPass.Text)
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
        frmNewMain.getSMTPSetting()
        frmDone.ShowDialog(Me)
        Me.Close()
    End Sub

    Private Sub picClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles picClose.Click, btnClos.Click
        Me.Close()
    End Sub

End Class
