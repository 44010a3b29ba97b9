Imports System.Data.OleDb
Public Class frmCmpDetails
    ''' <summary>
    ''' Opened and closed within Load and within picSave_Click.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    ''' <summary>
    ''' "wel" (frmWelcome's Add) makes a new company; any other caller edits the open one, strCmpId.
    ''' </summary>
    Friend strCmpFrom As String = ""

    Private Sub frmCmpDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCmpNm.Text = ""
        txtCmpAdd.Text = ""
        ' Both paper combos start on their first item, so a new company is saved with those values
        ' unless they are changed.
        cmbPortrait.SelectedIndex = 0
        cmbLandscap.SelectedIndex = 0
        If strCmpFrom <> "wel" Then
            Dim cmd As New OleDbCommand
            Dim da As New OleDbDataAdapter
            Dim ds As New DataSet
            Try
                If con.State <> ConnectionState.Closed Then con.Close()
                con.Open()
                cmd.Connection = con
                cmd.CommandText = "Select * from Company_Details_tb where CompId=?"
                ' strCmpId is the open company. A read that finds no row, or fails, leaves the
                ' blank name and address and the first items set above.
                cmd.Parameters.AddWithValue("?", strCmpId)
                da.SelectCommand = cmd
                da.Fill(ds, "Company")
                If ds.Tables("Company").Rows.Count > 0 Then
                    txtCmpNm.Text = ds.Tables("Company").Rows(0).Item("Company_Name").ToString
                    txtCmpAdd.Text = ds.Tables("Company").Rows(0).Item("Company_Address").ToString
                    cmbPortrait.SelectedItem = ds.Tables("Company").Rows(0).Item("PortraitCryNm").ToString
                    cmbLandscap.SelectedItem = ds.Tables("Company").Rows(0).Item("LandScapCryNm").ToString
                End If
                ds.Tables("Company").Rows.Clear()
                con.Close()
            Catch ex As Exception
            End Try
        End If
        txtCmpNm.Select()
    End Sub

    Private Sub picSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles picSave.Click
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        If isBlank(txtCmpNm.Text) Then
            frmMessgage.lblMessage.Text = "Please Enter Company Name"
            frmMessgage.ShowDialog(Me)
            txtCmpNm.Select()
            Exit Sub
        End If

        Dim cmd As New OleDbCommand
        ' This stays Nothing until BeginTransaction succeeds, so the catch rolls back only a
        ' transaction that exists.
        Dim trans As OleDbTransaction = Nothing
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            ' The company row, and for a new company its settings row, are written in one
            ' transaction. If any statement fails, the rollback undoes the others, so no company
            ' is left without its settings row.
            trans = con.BeginTransaction
            cmd.Connection = con
            cmd.Transaction = trans
            If strCmpFrom = "wel" Then
                cmd.CommandText = "Insert into Company_Details_tb(Company_Name,Company_Address,PortraitCryNm,LandScapCryNm) values(?,?,?,?)"
            Else
                cmd.CommandText = "Update Company_Details_tb set Company_Name=?,Company_Address=?,PortraitCryNm=?,LandScapCryNm=? where CompId=?"
            End If
            ' Placeholder order: name, address, portrait, landscape, and for an edit the CompId of
            ' the WHERE clause.
            cmd.Parameters.AddWithValue("?", Trim(txtCmpNm.Text))
            cmd.Parameters.AddWithValue("?", Trim(txtCmpAdd.Text))
            cmd.Parameters.AddWithValue("?", cmbPortrait.Text)
            cmd.Parameters.AddWithValue("?", cmbLandscap.Text)
            If strCmpFrom <> "wel" Then cmd.Parameters.AddWithValue("?", strCmpId)
            cmd.ExecuteNonQuery()
            If strCmpFrom = "wel" Then
                ' The largest CompId, read inside the same transaction, is taken as the new
                ' company's id.
                cmd.CommandText = "Select max(CompId) from Company_Details_tb"
                ' The four insert values are still attached and must be cleared before the
                ' settings insert binds its single value.
                cmd.Parameters.Clear()
                Dim dr As OleDbDataReader = cmd.ExecuteReader
                dr.Read()
                Dim strNewCmpId As String = dr(0).ToString
                dr.Close()
                ' GetcmpDtls joins the company with its settings row, so the new company gets one
                ' with the default flags.
                cmd.CommandText = "Insert into Comapany_General_Setting_tb(CompId,SaveAllow,EscapAllow,SignAllow,chq_text,ShowBal,PrintUpperCase,Auto_Create,PrintMode,PopUpNegative) values(?,'False','False','False','','False','False','False','','False')"
                cmd.Parameters.AddWithValue("?", strNewCmpId)
                cmd.ExecuteNonQuery()
            End If
            trans.Commit()
            con.Close()
        Catch ex As Exception
            If trans IsNot Nothing Then trans.Rollback()
            MsgBox(ex.Message)
            Exit Sub
        End Try
        ' This is reached only after a commit. A failure exits above and keeps the entries for
        ' another try.
        frmDone.ShowDialog(Me)
        ' frmWelcome reloads its company details so the new company appears there.
        If strCmpFrom = "wel" Then frmWelcome.loadCompanyDetails()
        Me.Close()
    End Sub

    Private Sub picClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles picClose.Click, btnClos.Click
        ' Closes at once, without the confirmation or the strAllwEsc check that frmChqBookDtls
        ' uses.
        Me.Close()
    End Sub

End Class
