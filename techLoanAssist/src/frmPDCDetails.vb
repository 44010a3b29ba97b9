Imports System.Data.OleDb

''' <summary>
''' Entry form for a series of post-dated cheques: it checks the bank, party, amount, type and
''' count, then writes one PDC row and its monthly cheques inside one transaction.
''' </summary>
Public Class frmPDCDetails
    ''' <summary>
    ''' Built from constr when the form is created; Save opens and closes it itself.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    ''' <summary>
    ''' When set to "PDCList", a successful save refreshes frmPDCList's results through its search
    ''' method.
    ''' </summary>
    Friend strFrom As String = ""
    Friend strPDCId As String = "" 'Callers set only "": a PDC is added or deleted, never edited

    ''' <summary>
    ''' ClearAll fills both combos again on each load, so banks and parties added elsewhere appear.
    ''' </summary>
    Private Sub frmPDCDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ClearAll()
    End Sub

    Private Sub picSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSave.Click, SaveToolStripMenuItem.Click
        Call Save()
    End Sub

    ''' <summary>
    ''' Saves the PDC row and one issued cheque per month from the start date. Each cheque is for
    ''' the PDC amount and takes the next number of the bank's cheque books that is not yet issued.
    ''' </summary>
    Private Sub Save()
        ' frmMessgage is shared, so the one-button Info setup is made here and reused by every
        ' validation message below.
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
        ' A True result from chkCombo stops the save and puts the focus back on the combo.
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
            frmMessgage.lblMessage.Text = "Please Enter PDC Amount."
            frmMessgage.ShowDialog(Me)
            txtAmt.Select()
            Exit Sub
        End If
        If Validation.isBlank(cmbChqType.Text) Then
            frmMessgage.lblMessage.Text = "Please Select Cheque Type"
            frmMessgage.ShowDialog(Me)
            cmbChqType.Select()
            Exit Sub
        End If
        ' Val gives 0 for blank or non-numeric text, so both "" and "abc" stop here.
        If Val(txtTotChq.Text) < 1 Then
            frmMessgage.lblMessage.Text = "Please Enter No. of Cheques"
            frmMessgage.ShowDialog(Me)
            txtTotChq.Select()
            Exit Sub
        End If
        ' After splitting on "|", item 2 is taken as the account number, trimmed, and used to find
        ' Bank_ID.
        Dim strAccArr As Array = cmbBnkName.Text.Split("|")
        Dim strBankID As String = ""
        Dim strPartyID As String = ""
        Dim strNewPDCId As String = ""
        ' lstUsed holds each cheque number already issued on this bank; lstChqNo collects, in
        ' order, the numbers this save will use.
        Dim lstUsed As New List(Of Long)
        Dim lstChqNo As New List(Of Long)
        Dim cmd As New OleDbCommand
        Dim dr As OleDbDataReader
        Dim trn As OleDbTransaction = Nothing
        Try
            ' Closed first so that a connection left open by an earlier failure does not make Open
            ' throw.
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "select Bank_ID from BankDetails_tb where Account_No=?"
            cmd.Parameters.AddWithValue("?", Trim(strAccArr(2)))
            dr = cmd.ExecuteReader
            If dr.Read Then strBankID = dr("Bank_ID").ToString
            dr.Close()
            ' OleDb binds "?" by position, so parameters are cleared between queries to keep an
            ' old value from binding to the next one.
            cmd.Parameters.Clear()
            cmd.CommandText = "select Party_ID from Party_Details_tb where Party_Name=?"
            cmd.Parameters.AddWithValue("?", Trim(cmbPartyNm.Text))
            dr = cmd.ExecuteReader
            If dr.Read Then strPartyID = dr("Party_ID").ToString
            dr.Close()
            cmd.Parameters.Clear()
            cmd.CommandText = "select ChequeNo from IssueCheque_Entry_tb where Bank_ID=?"
            cmd.Parameters.AddWithValue("?", Val(strBankID))
            dr = cmd.ExecuteReader
            While dr.Read
                lstUsed.Add(Val(dr("ChequeNo").ToString))
            End While
            dr.Close()
            ' The Bank_ID parameter from the issued-cheque query is still attached and is reused
            ' here, because this query needs the same single value.
            cmd.CommandText = "select StartChq_No,EndChq_No from ChequeBook_Details_tb where Bank_ID=? order by ChequeID"
            dr = cmd.ExecuteReader
            While dr.Read
                ' Books are walked in ChequeID order, each from start to end inclusive; books
                ' 101–105 and 201–210 with 102 and 103 issued and 4 cheques wanted give 101, 104,
                ' 105, 201.
                For lngNo As Long = Val(dr("StartChq_No").ToString) To Val(dr("EndChq_No").ToString)
                    If lstChqNo.Count < Val(txtTotChq.Text) And Not lstUsed.Contains(lngNo) Then lstChqNo.Add(lngNo)
                Next
            End While
            dr.Close()
            ' Checked before the transaction begins, so a shortfall writes nothing to the
            ' database.
            If lstChqNo.Count < Val(txtTotChq.Text) Then
                con.Close()
                frmMessgage.lblMessage.Text = "The Cheque Books of this Bank have not enough unused Cheques."
                frmMessgage.ShowDialog(Me)
                txtTotChq.Select()
                Exit Sub
            End If
            ' From here every command runs under trn, so the PDC row and all of its cheques are
            ' committed or rolled back together.
            trn = con.BeginTransaction
            cmd.Transaction = trn
            cmd.Parameters.Clear()
            cmd.CommandText = "Insert into PDC_Details_tb(Bank_ID,Party_ID,PDC_StartDate,PDCAmount,ChequeType,PDCTotalChequs) values(?,?,?,?,?,?)"
            cmd.Parameters.AddWithValue("?", Val(strBankID))
            cmd.Parameters.AddWithValue("?", Val(strPartyID))
            cmd.Parameters.AddWithValue("?", dtpDate.Value.Date)
            cmd.Parameters.AddWithValue("?", Val(txtAmt.Text))
            cmd.Parameters.AddWithValue("?", Trim(cmbChqType.Text))
            ' Stores the number of cheque numbers found; once the check above passes, this equals
            ' the requested count.
            cmd.Parameters.AddWithValue("?", lstChqNo.Count)
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
            ' The new PDC's ID is read as the table's highest PDC_ID, on the same transaction, so
            ' the uncommitted row is visible.
            cmd.CommandText = "select max(PDC_ID) as NewID from PDC_Details_tb"
            dr = cmd.ExecuteReader
            If dr.Read Then strNewPDCId = dr("NewID").ToString
            dr.Close()
            cmd.CommandText = "Insert into IssueCheque_Entry_tb(Bank_ID,Party_ID,PDC_ID,Issue_On,Cheque_Date,ChequeNo,Cheque_Amt,Cheque_Type,Status,IssueType,CreatedBy,CreationDate) values(?,?,?,?,?,?,?,?,?,?,?,?)"
            ' Cheque i is dated i months after the start; DateAdd clamps to the month's end, so a
            ' start of 31 Jan gives 31 Jan, then 28 or 29 Feb, then 31 Mar.
            For i As Integer = 0 To lstChqNo.Count - 1
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("?", Val(strBankID))
                cmd.Parameters.AddWithValue("?", Val(strPartyID))
                cmd.Parameters.AddWithValue("?", Val(strNewPDCId))
                cmd.Parameters.AddWithValue("?", Date.Today)
                cmd.Parameters.AddWithValue("?", DateAdd(DateInterval.Month, i, dtpDate.Value.Date))
                cmd.Parameters.AddWithValue("?", lstChqNo(i))
                cmd.Parameters.AddWithValue("?", Val(txtAmt.Text))
                cmd.Parameters.AddWithValue("?", Trim(cmbChqType.Text))
                cmd.Parameters.AddWithValue("?", "Issued")
                cmd.Parameters.AddWithValue("?", "PDC")
                cmd.Parameters.AddWithValue("?", Val(strLoginID))
                cmd.Parameters.AddWithValue("?", Date.Today)
                cmd.ExecuteNonQuery()
            Next
            trn.Commit()
            con.Close()
            frmDone.ShowDialog(Me)
        Catch ex As Exception
            ' trn is still Nothing when the failure came before BeginTransaction, so there is
            ' nothing to roll back then.
            If trn IsNot Nothing Then
                trn.Rollback()
            End If
            MsgBox("Error during Saving data : " & ex.Message)
            Exit Sub
        End Try
        ' Reached only after a successful commit, because the Catch exits the method.
        Call ClearAll()
        If strFrom = "PDCList" Then
            frmPDCList.search()
        End If
        ' strSave decides whether the form closes after each save or stays open for another entry.
        If strSave = "True" Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Reloads the bank and party lists and blanks every input, leaving the focus on the bank
    ''' combo.
    ''' </summary>
    Private Sub ClearAll()
        cmbBnkName.Select()
        combo(cmbBnkName, "Bank_Name", "Branch_Name", "Account_No")
        cmbBnkName.SelectedIndex = -1
        comboFill(cmbPartyNm, "Party_Name", "Party_Details_tb", " Party_Category in ('Both','Payee')")
        cmbPartyNm.SelectedIndex = -1
        dtpDate.Value = Date.Today
        txtAmt.Text = ""
        cmbChqType.SelectedIndex = -1
        txtTotChq.Text = ""
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, btnClos.Click
        ' When strAllwEsc is "True", closing needs confirmation; frmMessgage's strClickbtn tells
        ' which button was pressed.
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
