Imports System.Data.OleDb

Public Class frmIssueCheqDtls
    ''' <summary>
    ''' Each method closes con if it is open and opens it again before its own queries, and getValue
    ''' does the same, so a method must be done with con before it calls getValue; in Save the party
    ''' insert's connection is closed by the getValue that follows it.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    Friend strIssueChqBkId As String = "" 'Issu_ChqID of the issue to edit; "" for a new one
    Friend strFrom As String = ""           '"issLst": frmIssueList opened it and is searched again after a save
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    ''' <summary>
    ''' Set when an account is picked, and read again from the combo text at save; BankBalance and
    ''' fillChqBook query by Val of it, so "" becomes Bank_ID 0.
    ''' </summary>
    Dim strBankID As String = ""
    Dim lstUsedNo As New List(Of Double)    'cheque numbers of the bank already issued (the edited issue's own left out)

#Region "Move Form "

    ''' <summary>
    ''' e.X and e.Y are relative to the pressed control, which moves with the form, so the grab
    ''' offset kept here holds for the whole drag.
    ''' </summary>
    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, PictureBox2.MouseDown, LabelNM.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = True

            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove, PictureBox2.MouseMove, LabelNM.MouseMove

        If IsFormBeingDragged Then
            Dim temp As Point = New Point()
            ' The form moves by the pointer's drift from the grab point: grabbed at (20, 5), a
            ' move to (27, 5) shifts the form 7 px right, which puts the control back under the
            ' pointer.
            temp.X = Me.Location.X + (e.X - MouseDownX)
            temp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = temp
            temp = Nothing
        End If

    End Sub

    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, PictureBox2.MouseUp, LabelNM.MouseUp

        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False
        End If

    End Sub

#End Region

    Private Sub frmIssueCheqDtls_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ClearAll runs first: it fills the account and party lists that RefreshData selects from
        ' and resets the fields, which RefreshData then overwrites when an issue is being edited.
        ClearAll()
        RefreshData()
        EventHandler()
    End Sub

    Private Sub picSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSave.Click, SaveToolStripMenuItem.Click
        Call Save()
    End Sub

    Private Sub Save()
        ' strMsgButton "Diff" keeps the buttons set here, since frmMessgage's Load resets them
        ' only for other values; the balance question below changes them, so they are set again on
        ' each save.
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
        If Validation.isBlank(cmbChqNo.Text) Then
            frmMessgage.lblMessage.Text = "Please Select Cheque No."
            frmMessgage.ShowDialog(Me)
            cmbChqNo.Select()
            Exit Sub
        End If
        If Validation.chkCombo(cmbChqNo, "Cheque No.") Then
            cmbChqNo.Select()
            Exit Sub
        End If
        If Validation.isBlank(cmbPartyNm.Text) Then
            frmMessgage.lblMessage.Text = "Please Enter Party Name"
            frmMessgage.ShowDialog(Me)
            cmbPartyNm.Select()
            Exit Sub
        End If
        ' Without the auto-create setting the party must be one of the party master.
        If strChkSettParty <> "True" Then
            If Validation.chkCombo(cmbPartyNm, "Party Name") Then
                cmbPartyNm.Select()
                Exit Sub
            End If
        End If
        ' Val reads leading digits only, so a blank box, "0" or "abc" all stop here, while "12abc"
        ' passes as 12.
        If Val(txtAmt.Text) = 0 Then
            frmMessgage.lblMessage.Text = "Please Enter Cheque Amount."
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
        If Validation.chkCombo(cmbChqType, "Cheque Type") Then
            cmbChqType.Select()
            Exit Sub
        End If
        ' The account text is "bank | branch | account", as RefreshData builds it; part 2 is the
        ' account number, trimmed of the spaces around the bars, and its Bank_ID is looked up from
        ' this text rather than taken from the last selection.
        Dim strAccArr As Array = cmbBnkName.Text.Split("|")
        strBankID = getValue("select Bank_ID from BankDetails_tb where Account_No=?", Trim(strAccArr(2)))

        ' A cheque above the account's balance is refused, or only asked about when negative
        ' balance is allowed.
        If Val(txtAmt.Text) > BankBalance() Then
            If strChkAllowNegative = "True" Then
                frmMessgage.btnClose.Visible = True
                frmMessgage.btnOk.Text = "Yes"
                frmMessgage.btnClose.Text = "No"
                frmMessgage.lblMessage.Text = "Balance of this Account is less than the Cheque Amount." & vbNewLine & "Do you want to Issue this Cheque?"
                frmMessgage.ShowDialog(Me)
                ' Any other answer leaves strClickbtn as "No" (btnClose's text, also given by Esc)
                ' or "", so the save stops and the amount is selected.
                If frmMessgage.strClickbtn <> "Ok" Then
                    txtAmt.Select()
                    Exit Sub
                End If
            Else
                ' The Warning type shows the warning image; the single Ok button set at the top of
                ' Save still applies.
                frmMessgage.strMsgType = "Warning"
                frmMessgage.lblMessage.Text = "Balance of this Account is less than the Cheque Amount."
                frmMessgage.ShowDialog(Me)
                txtAmt.Select()
                Exit Sub
            End If
        End If

        Dim trn As OleDbTransaction = Nothing
        Dim strPartyID As String = ""
        Dim cmdSave As New OleDbCommand
        Try
            strPartyID = getValue("select Party_ID from Party_Details_tb where Party_Name=?", Trim(cmbPartyNm.Text))
            If strPartyID = "" Then
                ' Reached only with the auto-create setting: the name becomes a new payee.
                If con.State <> ConnectionState.Closed Then con.Close()
                con.Open()
                cmdSave.Connection = con
                cmdSave.CommandText = "Insert into Party_Details_tb(Party_Name,Party_Category,CreatedBy,CreationDate) values(?,'Payee',?,?)"
                cmdSave.Parameters.AddWithValue("@Party_Name", Trim(cmbPartyNm.Text))
                cmdSave.Parameters.AddWithValue("@CreatedBy", strLoginID)
                cmdSave.Parameters.AddWithValue("@CreationDate", Format(Date.Today, "MM/dd/yyyy"))
                cmdSave.ExecuteNonQuery()
                ' OleDb fills the ? marks by position, so the party's parameters are cleared
                ' before the same command takes the issue's parameters.
                cmdSave.Parameters.Clear()
                ' getValue reopens con and reads back the Party_ID the database gave the new row.
                strPartyID = getValue("select Party_ID from Party_Details_tb where Party_Name=?", Trim(cmbPartyNm.Text))
            End If
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            ' Only the issue row is inside the transaction; a party created above stays even when
            ' the issue is rolled back.
            trn = con.BeginTransaction
            cmdSave.Connection = con
            cmdSave.Transaction = trn
            ' A non-empty id means the edit of that issue; a new issue is inserted with Status
            ' 'Issued' and IssueType 'Cheque'.
            If strIssueChqBkId <> "" Then
                cmdSave.CommandText = "Update IssueCheque_Entry_tb set Bank_ID=?,Party_ID=?,Issue_On=?,Cheque_Date=?,ChequeNo=?,Cheque_Amt=?,Cheque_Type=?,BackSideDetails=?,UpdationDate=? where Issu_ChqID=?"
            Else
                cmdSave.CommandText = "Insert into IssueCheque_Entry_tb(Bank_ID,Party_ID,Issue_On,Cheque_Date,ChequeNo,Cheque_Amt,Cheque_Type,BackSideDetails,Status,IssueType,CreatedBy,CreationDate) values(?,?,?,?,?,?,?,?,'Issued','Cheque',?,?)"
            End If
            ' AddWithValue order must follow the ? order: these eight fit both statements, and the
            ' two below complete either the update (UpdationDate, then the id) or the insert
            ' (CreatedBy, then CreationDate).
            cmdSave.Parameters.AddWithValue("@Bank_ID", Val(strBankID))
            cmdSave.Parameters.AddWithValue("@Party_ID", Val(strPartyID))
            cmdSave.Parameters.AddWithValue("@Issue_On", Format(dtpDate.Value, "MM/dd/yyyy"))
            cmdSave.Parameters.AddWithValue("@Cheque_Date", Format(dtpChqDt.Value, "MM/dd/yyyy"))
            cmdSave.Parameters.AddWithValue("@ChequeNo", Val(cmbChqNo.Text))
            cmdSave.Parameters.AddWithValue("@Cheque_Amt", Val(txtAmt.Text))
            cmdSave.Parameters.AddWithValue("@Cheque_Type", Trim(cmbChqType.Text))
            cmdSave.Parameters.AddWithValue("@BackSideDetails", Trim(txtBckSideDtls.Text))
            If strIssueChqBkId <> "" Then
                cmdSave.Parameters.AddWithValue("@UpdationDate", Format(Date.Today, "MM/dd/yyyy"))
                cmdSave.Parameters.AddWithValue("@Issu_ChqID", strIssueChqBkId)
            Else
                cmdSave.Parameters.AddWithValue("@CreatedBy", strLoginID)
                cmdSave.Parameters.AddWithValue("@CreationDate", Format(Date.Today, "MM/dd/yyyy"))
            End If
            cmdSave.ExecuteNonQuery()
            trn.Commit()
            con.Close()
            ' The confirmation shows only after the commit has run.
            frmDone.ShowDialog()
        Catch ex As Exception
            ' trn is Nothing when the failure came before BeginTransaction, as in the party
            ' insert, so there is nothing to undo; the exception is not shown and the steps after
            ' End Try still run.
            If trn IsNot Nothing Then
                trn.Rollback()
            End If
        End Try
        ' Whether or not the save worked, the form returns to new-issue mode; clearing the id
        ' before ClearAll makes fillChqBook count the just-saved number as used.
        strIssueChqBkId = ""
        frmNewMain.showDataOnLables()
        Call ClearAll()
        If strFrom = "issLst" Then
            frmIssueList.search()
        End If
        ' With the SaveAllow setting "True" the form closes after a save; otherwise it stays open,
        ' cleared, for the next cheque.
        If strSave = "True" Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Opening balance and cleared deposits, less the other issued cheques and the withdrawals.
    ''' </summary>
    Private Function BankBalance() As Double
        ' Each term is Val of getValue's text, and a sum over no rows comes back as "" and counts
        ' 0; e.g. opening 10000 plus cleared deposits 5000, less other issues 12000 and
        ' withdrawals 1000, gives 2000, so a 2500 cheque is over. Issues are summed whatever their
        ' Status; for a new issue Val("") is 0, so only an Issu_ChqID of 0 is left out.
        BankBalance = Val(getValue("select Opening_Bal from BankDetails_tb where Bank_ID=?", Val(strBankID))) _
            + Val(getValue("select sum(Deposite_Amt) from Deposite_Entry_tb where Bank_ID=? and Status='Clear'", Val(strBankID))) _
            - Val(getValue("select sum(Cheque_Amt) from IssueCheque_Entry_tb where Bank_ID=? and Issu_ChqID<>?", Val(strBankID), Val(strIssueChqBkId))) _
            - Val(getValue("select sum(Cash_Amt) from Bank_Withdrawal_tb where Bank_ID=?", Val(strBankID)))
    End Function

    ''' <summary>
    ''' The first column of the first row, "" when there is none.
    ''' </summary>
    Private Function getValue(ByVal strQry As String, ByVal ParamArray values() As Object) As String
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        ' Set first so that a failure, or no row, returns ""; callers cannot tell an error from an
        ' empty result.
        getValue = ""
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            cmd.CommandText = strQry
            For Each objVal As Object In values
                ' The values fill the ? marks in the order given, so callers pass them in the
                ' order the query uses them.
                cmd.Parameters.AddWithValue("?", objVal)
            Next
            da.SelectCommand = cmd
            da.Fill(ds, "Val")
            ' At least one row is needed; a Null in the first column gives "" through ToString.
            If ds.Tables("Val").Rows.Count - 1 >= 0 Then
                getValue = ds.Tables("Val").Rows(0)(0).ToString
            End If
            con.Close()
        Catch ex As Exception
        End Try
    End Function

    Private Sub cmbBnkName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBnkName.SelectedIndexChanged
        strBankID = ""
        ' The item is split as in Save, account in part 2; with nothing selected, as after
        ' ClearAll, strBankID stays "" and fillChqBook queries Bank_ID 0.
        If cmbBnkName.SelectedIndex >= 0 Then
            Dim strAccArr As Array = cmbBnkName.SelectedItem.ToString.Split("|")
            strBankID = getValue("select Bank_ID from BankDetails_tb where Account_No=?", Trim(strAccArr(2)))
        End If
        fillChqBook()
    End Sub

    ''' <summary>
    ''' The bank's cheque books that still have a cheque not issued, as "first - last".
    ''' </summary>
    Private Sub fillChqBook()
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        ' Cleared first so that a failed query leaves empty lists and no numbers from the previous
        ' bank in lstUsedNo.
        cmbChqBook.Items.Clear()
        cmbChqBook.Text = ""
        cmbChqNo.Items.Clear()
        cmbChqNo.Text = ""
        lstUsedNo.Clear()
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            ' The edited issue is left out, so its own number stays on offer while it is edited.
            cmd.CommandText = "select ChequeNo from IssueCheque_Entry_tb where Bank_ID=? and Issu_ChqID<>?"
            cmd.Parameters.AddWithValue("@Bank_ID", Val(strBankID))
            cmd.Parameters.AddWithValue("@Issu_ChqID", Val(strIssueChqBkId))
            da.SelectCommand = cmd
            da.Fill(ds, "Used")
            For Each dr As DataRow In ds.Tables("Used").Rows
                lstUsedNo.Add(Val(dr("ChequeNo").ToString))
            Next
            ' The ? marks are positional, so the old parameter is cleared before the new one is
            ' added; da still holds cmd, so the next Fill runs the new text.
            cmd.Parameters.Clear()
            cmd.CommandText = "select StartChq_No,EndChq_No from ChequeBook_Details_tb where Bank_ID=? order by StartChq_No"
            cmd.Parameters.AddWithValue("@Bank_ID", Val(strBankID))
            da.Fill(ds, "Books")
            con.Close()
            For Each dr As DataRow In ds.Tables("Books").Rows
                ' A book is listed once it has a free number: for 1001 to 1050 with 1001 used and
                ' 1002 free, "1001 - 1050" is added and Exit For moves on to the next book; a book
                ' with every number used is left out.
                For dblNo As Double = Val(dr("StartChq_No").ToString) To Val(dr("EndChq_No").ToString)
                    If Not lstUsedNo.Contains(dblNo) Then
                        cmbChqBook.Items.Add(dr("StartChq_No").ToString & " - " & dr("EndChq_No").ToString)
                        Exit For
                    End If
                Next
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The cheque numbers of the chosen book that are not issued yet.
    ''' </summary>
    Private Sub cmbChqBook_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbChqBook.SelectedIndexChanged
        cmbChqNo.Items.Clear()
        cmbChqNo.Text = ""
        If cmbChqBook.SelectedIndex < 0 Then Exit Sub
        ' "1001 - 1050" splits into "1001 " and " 1050", and Val skips the spaces, so each number
        ' from 1001 to 1050 not in lstUsedNo is offered.
        Dim strBookArr As Array = cmbChqBook.SelectedItem.ToString.Split("-")
        For dblNo As Double = Val(strBookArr(0)) To Val(strBookArr(1))
            If Not lstUsedNo.Contains(dblNo) Then
                cmbChqNo.Items.Add(dblNo.ToString)
            End If
        Next
    End Sub

    Private Sub RefreshData()
        If strIssueChqBkId <> "" Then
            Dim cmd As New OleDbCommand
            Dim da As New OleDbDataAdapter
            Dim ds As New DataSet
            Try
                If con.State <> ConnectionState.Closed Then
                    con.Close()
                End If
                con.Open()
                cmd.Connection = con
                cmd.CommandText = "Select * from IssueCheque_Entry_tb where Issu_ChqID=?"
                cmd.Parameters.AddWithValue("@Issu_ChqID", strIssueChqBkId)
                da.SelectCommand = cmd
                da.Fill(ds, "Issue")
                cmd.Parameters.Clear()
                cmd.CommandText = "Select Bank_Name,Branch_Name,Account_No from BankDetails_tb where Bank_ID=?"
                ' Rows(0) throws when the id has no row; the Catch reports it and the fields keep
                ' ClearAll's blanks.
                cmd.Parameters.AddWithValue("@Bank_ID", Val(ds.Tables("Issue").Rows(0).Item("Bank_ID").ToString))
                da.Fill(ds, "Bank")
                con.Close()
                ' The account is picked as combo() lists it; that fills its cheque books.
                If ds.Tables("Bank").Rows.Count - 1 >= 0 Then
                    cmbBnkName.SelectedItem = ds.Tables("Bank").Rows(0).Item("Bank_Name") & " | " & ds.Tables("Bank").Rows(0).Item("Branch_Name") & " | " & ds.Tables("Bank").Rows(0).Item("Account_No")
                End If
                Dim dblChqNo As Double = Val(ds.Tables("Issue").Rows(0).Item("ChequeNo").ToString)
                ' With strIssueChqBkId set, fillChqBook kept this issue's number free, so its book
                ' is listed; e.g. cheque 1025 picks "1001 - 1050", whose selection fills the
                ' number list before the text is set.
                For Each strBook As String In cmbChqBook.Items
                    Dim strBookArr As Array = strBook.Split("-")
                    If dblChqNo >= Val(strBookArr(0)) And dblChqNo <= Val(strBookArr(1)) Then
                        cmbChqBook.SelectedItem = strBook
                        Exit For
                    End If
                Next
                cmbChqNo.Text = dblChqNo.ToString
                cmbPartyNm.Text = getValue("select Party_Name from Party_Details_tb where Party_ID=?", Val(ds.Tables("Issue").Rows(0).Item("Party_ID").ToString))
                dtpDate.Value = ds.Tables("Issue").Rows(0).Item("Issue_On")
                dtpChqDt.Value = ds.Tables("Issue").Rows(0).Item("Cheque_Date")
                txtAmt.Text = ds.Tables("Issue").Rows(0).Item("Cheque_Amt").ToString
                cmbChqType.Text = ds.Tables("Issue").Rows(0).Item("Cheque_Type").ToString
                txtBckSideDtls.Text = ds.Tables("Issue").Rows(0).Item("BackSideDetails").ToString
            Catch ex As Exception
                MsgBox("Error during Refreshing data : " & ex.Message)
            End Try
        End If
    End Sub

    Private Sub ClearAll()
        cmbBnkName.Select()
        combo(cmbBnkName, "Bank_Name", "Branch_Name", "Account_No")
        ' Setting an index that is already -1 raises no change event, so strBankID and the cheque
        ' lists are also reset directly below.
        cmbBnkName.SelectedIndex = -1
        strBankID = ""
        fillChqBook()
        ' Only parties whose category is Both or Payee are offered; a party created at save gets
        ' 'Payee', so it appears here afterwards.
        comboFill(cmbPartyNm, "Party_Name", "Party_Details_tb", " Party_Category in ('Both','Payee')")
        cmbPartyNm.SelectedIndex = -1
        dtpDate.Value = Date.Today
        dtpChqDt.Value = Date.Today
        txtAmt.Text = ""
        cmbChqType.SelectedIndex = 0
        txtBckSideDtls.Text = ""
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, btnClos.Click
        ' With EscapAllow "True" the user confirms first; FormClosing below tests the same
        ' setting.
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

    Private Sub frmIssueCheqDtls_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If strAllwEsc = "True" Then
            ' The test reads whatever answer the last frmMessgage dialog left, so with EscapAllow
            ' "True" any close, such as the one at the end of Save, goes through only when that
            ' answer was Ok.
            If frmMessgage.strClickbtn = "Ok" Then

            Else
                e.Cancel = True
            End If
        End If
    End Sub

#Region "Event Handlers"

    Private Sub EventHandler()
        AddHandler txtAmt.KeyPress, AddressOf Validation.txtValidationNum_KeyPress
        Dim i As Integer
        For i = 0 To pnlCntrl.Controls.Count - 1
            ' Handlers go only on the direct children of pnlCntrl; controls nested deeper get
            ' none.
            AddHandler pnlCntrl.Controls(i).KeyDown, AddressOf txtCustTab_KeyDown
            AddHandler pnlCntrl.Controls(i).GotFocus, AddressOf Validation.txt_GotFocus
            AddHandler pnlCntrl.Controls(i).LostFocus, AddressOf Validation.txt_LostFocus
        Next
    End Sub

    ''' <summary>
    ''' Enter moves to the next visible, enabled input: pnlCntrl.Controls holds the inputs in
    ''' TabIndex order, and txtBckSideDtls is the last.
    ''' </summary>
    Private Sub txtCustTab_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Enter moves to the next input: from TabIndex 3, with Controls(4) hidden and Controls(5)
        ' enabled, Controls(5) is selected.
        If e.KeyCode = Keys.Enter Then
            Try
                Dim index As Integer
                Dim i As Integer = 1
                While True
                    ' sender is late bound; its TabIndex doubles as its index in
                    ' pnlCntrl.Controls, and the last input ends the search with the focus
                    ' unchanged.
                    If pnlCntrl.Controls.Item(sender.TabIndex).Name.ToString = "txtBckSideDtls" Then
                        Exit While
                    End If
                    ' An index past the last control throws, and the empty Catch leaves the focus
                    ' where it was.
                    index = Val(sender.TabIndex) + i
                    If pnlCntrl.Controls(index).Visible = True Then
                        If pnlCntrl.Controls(index).Enabled = True Then
                            pnlCntrl.Controls(index).Select()
                            Exit While
                        Else
                            i = i + 1
                        End If
                    Else
                        i = i + 1
                    End If
                End While
            Catch ex As Exception
            End Try
        End If
    End Sub

#End Region

End Class
