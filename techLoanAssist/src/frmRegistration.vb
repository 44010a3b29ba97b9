Imports System.Data.OleDb
''' <summary>
''' Buy Now (frmNewMain.btnRegister): shows the system key for the current company and stores the
''' licence key the user types in SerialKey_tb; frmNewMain's LicenceDtls checks it at the next start.
''' </summary>
Public Class frmRegistration
    Dim con As New OleDbConnection(constrTemp)
    Dim strProdCode As String = ""

    Private Sub frmRegistration_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objSerial As New WinJavaCompiler.JKeyCompWin
        ' The library's product code is this machine's processor id; it is Nothing where WMI is
        ' missing (Mono), and the system key is then empty.
        strProdCode = objSerial.controlProdctcode() & ""
        lblCmpNm.Text = strCmpName
        txtSystemKey.Text = objSerial.getSerialKey(objSerial.getSystemKeyValue(strProdCode, strCmpName, strProdCode))
        txtLicenceKey.Text = ""
        txtLicenceKey.Select()
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If isBlank(txtLicenceKey.Text) Then
            frmMessgage.strMsgType = "Warning"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = False
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.lblMessage.Text = "Please Enter Licence Key"
            frmMessgage.ShowDialog(Me)
            txtLicenceKey.Select()
            Exit Sub
        End If
        Dim cmd As New OleDbCommand
        Try
            If con.State <> 0 Then con.Close()
            con.Open()
            cmd.Connection = con
            ' One key row per company: a key entered again takes the place of the last one.
            cmd.CommandText = "Delete From SerialKey_tb where CompId=?"
            cmd.Parameters.AddWithValue("@CompId", strCmpId)
            cmd.ExecuteNonQuery()
            cmd.CommandText = "Insert into SerialKey_tb (CompId,SerialKey,LicenceKey,ProductCode,BuyDate) values(?,?,?,?,?)"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@CompId", strCmpId)
            cmd.Parameters.AddWithValue("@SerialKey", txtSystemKey.Text)
            cmd.Parameters.AddWithValue("@LicenceKey", Trim(txtLicenceKey.Text))
            cmd.Parameters.AddWithValue("@ProductCode", strProdCode)
            cmd.Parameters.AddWithValue("@BuyDate", Date.Today)
            cmd.ExecuteNonQuery()
            con.Close()
            frmDone.ShowDialog()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' btnClose is also the form's CancelButton, so Esc reaches here too.
    ''' </summary>
    Private Sub picClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picClose.Click, btnClose.Click
        Me.Close()
    End Sub

End Class
