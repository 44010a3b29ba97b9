Imports System.Data.OleDb

''' <summary>
''' Adds or edits one row of Bank_Withdrawal_tb. An empty strCashId makes Save insert a new row; a
''' set strCashId makes Load fill the fields from that row and makes Save update it.
''' </summary>
Public Class frmCashWithdraw
    Dim con As New OleDbConnection(constr)
    ''' <summary>
    ''' When this is "WithList", Save runs frmCashWithdrawList.search after a successful save so the
    ''' list shows the change.
    ''' </summary>
    Friend strFrom As String = ""
    Friend strCashId As String = "" 'Cash_Id of the withdrawal to edit, "" for a new one

    Private Sub frmCashWithdraw_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ClearAll runs first because it refills and resets the combos; RefreshData then writes
        ' the edit values over the empty fields instead of having them cleared.
        ClearAll()
        RefreshData()
    End Sub

    Private Sub picSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSave.Click, SaveToolStripMenuItem.Click
        Call Save()
    End Sub

    ''' <summary>
    ''' Checks run in the order bank, party, amount. The first failure shows frmMessgage (or only
    ''' refocuses, after chkCombo), puts focus on that field and stops the save.
    ''' </summary>
    Private Sub Save()
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        If Validation.isBlank(cmbBnkName.Text) Then
            frmMessgage.lblMessage.Text = "Please Select Bank | Branch | A/C No."
            frmMessgage.ShowDialog(Me)
            cmbBnkName.Select()
            Exit Sub
        End If
        If Validation.chkCombo(cmbBnkName, "Account") Then
            cmbBnkName.Select()
            Exit Sub
        End If
        If Validation.isBlank(cmbPartyNm.Text) Then
            frmMessgage.lblMessage.Text = "Please Select Party Name"
            frmMessgage.ShowDialog(Me)
            cmbPartyNm.Select()
            Exit Sub
        End If
        If Validation.chkCombo(cmbPartyNm, "Party Name") Then
            cmbPartyNm.Select()
            Exit Sub
        End If
        If Validation.isBlank(txtAmt.Text) Then
            frmMessgage.lblMessage.Text = "Please Enter Withdrawal Amount."
            frmMessgage.ShowDialog(Me)
            txtAmt.Select()
            Exit Sub
        End If
        ' The bank combo holds "Bank | Branch | Account", the form RefreshData writes, so piece 2
        ' is the account number. Trim drops the spaces around each "|". Text with fewer than three
        ' pieces throws inside the Try and is reported as a saving error.
        Dim strAccArr As Array = cmbBnkName.Text.Split("|")
        Dim strBankID As String = ""
        Dim strPartyID As String = ""
        Dim cmd As New OleDbCommand
        Dim dr As OleDbDataReader
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "select Bank_ID from BankDetails_tb where Account_No=?"
            cmd.Parameters.AddWithValue("?", Trim(strAccArr(2)))
            dr = cmd.ExecuteReader
            ' With no matching account the ID stays "", and Val turns that into 0 when it is bound
            ' below.
            If dr.Read Then strBankID = dr("Bank_ID").ToString
            dr.Close()
            ' Placeholders bind by position, so the previous query's value must be cleared before
            ' the command is reused.
            cmd.Parameters.Clear()
            cmd.CommandText = "select Party_ID from Party_Details_tb where Party_Name=?"
            cmd.Parameters.AddWithValue("?", Trim(cmbPartyNm.Text))
            dr = cmd.ExecuteReader
            If dr.Read Then strPartyID = dr("Party_ID").ToString
            dr.Close()
            cmd.Parameters.Clear()
            If strCashId <> "" Then
                cmd.CommandText = "Update Bank_Withdrawal_tb set Bank_ID=?,Party_ID=?,Cash_Dt=?,Cash_Amt=?,Cheque_Type=?,Cheque_No=? where Cash_Id=?"
            Else
                cmd.CommandText = "Insert into Bank_Withdrawal_tb(Bank_ID,Party_ID,Cash_Dt,Cash_Amt,Cheque_Type,Cheque_No) values(?,?,?,?,?,?)"
            End If
            ' The values are added in the column order of both statements. Cash_Id is added last,
            ' and only for the update, to match its where clause.
            cmd.Parameters.AddWithValue("?", Val(strBankID))
            cmd.Parameters.AddWithValue("?", Val(strPartyID))
            ' Only the date part is kept. The SQLite-backed OleDbCommand stores a Date with no
            ' time as 'yyyy-MM-dd'.
            cmd.Parameters.AddWithValue("?", dtpDate.Value.Date)
            ' Val reads the leading number: "12.5" gives 12.5, "12abc" gives 12 and "abc" gives 0.
            cmd.Parameters.AddWithValue("?", Val(txtAmt.Text))
            cmd.Parameters.AddWithValue("?", Trim(cmbChqType.Text))
            cmd.Parameters.AddWithValue("?", Trim(txtChqNo.Text))
            If strCashId <> "" Then
                cmd.Parameters.AddWithValue("?", Val(strCashId))
            End If
            cmd.ExecuteNonQuery()
            con.Close()
            ' An exception skips this and everything after the Try, so the entered values stay on
            ' screen for another attempt.
            frmDone.ShowDialog(Me)
        Catch ex As Exception
            MsgBox("Error during Saving data : " & ex.Message)
            Exit Sub
        End Try
        ' Resets the key so the next save from this form inserts a new row.
        strCashId = ""
        Call ClearAll()
        If strFrom = "WithList" Then
            frmCashWithdrawList.search()
        End If
        ' With strSave "True" the form closes after each save; otherwise it stays open, cleared,
        ' for the next entry.
        If strSave = "True" Then
            Me.Close()
        End If
    End Sub

    Private Sub RefreshData()
        ' A new withdrawal has nothing to load, so the fields keep ClearAll's values.
        If strCashId <> "" Then
            Dim cmd As New OleDbCommand
            Dim dr As OleDbDataReader
            Try
                If con.State <> ConnectionState.Closed Then con.Close()
                con.Open()
                cmd.Connection = con
                ' The where clause joins all three tables. If the bank or party row no longer
                ' exists, no row comes back and the fields stay cleared.
                cmd.CommandText = "select b.Bank_Name,b.Branch_Name,b.Account_No,p.Party_Name,w.Cash_Dt,w.Cash_Amt,w.Cheque_Type,w.Cheque_No from Bank_Withdrawal_tb w,BankDetails_tb b,Party_Details_tb p where w.Bank_ID=b.Bank_ID and w.Party_ID=p.Party_ID and w.Cash_Id=?"
                cmd.Parameters.AddWithValue("?", Val(strCashId))
                dr = cmd.ExecuteReader
                If dr.Read Then
                    ' Rebuilds the same "Bank | Branch | Account" text that Save splits to find
                    ' the account number.
                    cmbBnkName.Text = dr("Bank_Name") & " | " & dr("Branch_Name") & " | " & dr("Account_No")
                    cmbPartyNm.Text = dr("Party_Name").ToString
                    dtpDate.Value = dr("Cash_Dt")
                    txtAmt.Text = dr("Cash_Amt").ToString
                    cmbChqType.Text = dr("Cheque_Type").ToString
                    txtChqNo.Text = dr("Cheque_No").ToString
                End If
                dr.Close()
                con.Close()
            Catch ex As Exception
                MsgBox("Error during Refreshing data : " & ex.Message)
            End Try
        End If
    End Sub

    Private Sub ClearAll()
        cmbBnkName.Select()
        combo(cmbBnkName, "Bank_Name", "Branch_Name", "Account_No")
        ' No bank or party is preselected, so Save's blank checks catch an untouched combo.
        cmbBnkName.SelectedIndex = -1
        comboFill(cmbPartyNm, "Party_Name", "Party_Details_tb", "")
        cmbPartyNm.SelectedIndex = -1
        dtpDate.Value = Date.Today
        txtAmt.Text = ""
        cmbChqType.SelectedIndex = -1
        txtChqNo.Text = ""
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, btnClos.Click
        ' When strAllwEsc is "True", the form only closes after Ok in the confirmation dialog.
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

End Class
