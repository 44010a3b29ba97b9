''' <summary>
''' Windows form for entering a new bank deposit or editing an existing one in Deposite_Entry_tb. On
''' load, ClearAll fills the combos and resets every input, RefreshData then copies the row keyed by
''' strDepoId into the controls, and EventHandler wires up key and focus handling. Save checks the
''' inputs in a fixed order and resolves bank and party IDs, adding the party first if the name is
''' new. It then runs one INSERT or UPDATE inside a transaction, resets the form and notifies the
''' main and list forms. The deposit status text is derived from the deposit date by two handlers,
''' and strDepoId decides insert versus update.
''' </summary>
Public Class frmDepositeDetails
    Dim con As New OleDb.OleDbConnection(constr)
    ''' <summary>
    ''' An empty value makes Save insert. A caller sets it before Load so that RefreshData loads
    ''' that row, and Save clears it after a successful write.
    ''' </summary>
    Friend strDepoId As String = "" 'Unique key for Edit/Update Operation
    ''' <summary>
    ''' Drag state shared by the three mouse handlers below. MouseDownX/Y hold the grab point in the
    ''' coordinates of whichever control was pressed.
    ''' </summary>
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    ''' <summary>
    ''' Only the value "DpList" is tested, in Save, to refresh frmDepositList after a save.
    ''' </summary>
    Friend strFrom As String = ""
    ''' <summary>
    ''' These four are filled by Save from the "|"-separated text of cmbBnkName.
    ''' </summary>
    Dim strBankNM As String = ""
    Dim strBranchNm As String = ""
    Dim strAccNo As String = ""
    Dim strBankID As String = ""


#Region "Move Form "

    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, PictureBox2.MouseDown, Label2.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = True

            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove, PictureBox2.MouseMove, Label2.MouseMove

        If IsFormBeingDragged Then
            Dim temp As Point = New Point()
            ' e.X is measured against a control that moves with the form, so e.X minus the grab
            ' point is how far the pointer has moved. For example, grabbed at 10 and now at 25
            ' moves the form 15 pixels right.
            temp.X = Me.Location.X + (e.X - MouseDownX)
            temp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = temp
            temp = Nothing
        End If

    End Sub

    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, PictureBox2.MouseUp, Label2.MouseUp

        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False
        End If

    End Sub

#End Region

    Private Sub cmbPayType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPayType.SelectedIndexChanged
        ' Converting through the short date string drops the time part, so DateDiff counts whole
        ' calendar days.
        Dim CurDt As Date = Date.Today.ToShortDateString
        ' The result is positive when the deposit date is in the past. A deposit 5 days ago gives
        ' 5, so "Clear"; today gives 0, so "In Process".
        Dim DateDifference As Integer = DateDiff(DateInterval.Day, dtpDate.Value, CurDt)
        ' Cash disables the cheque fields and is marked "Clear" whatever the date.
        If cmbPayType.Text = "Cash" Then
            cmbPayBank.Enabled = False
            cmbPayBrnch.Enabled = False
            txtChqNo.Enabled = False
            dtpChqDt.Enabled = False
            cmbStatus.Text = "Clear"
        Else
            cmbPayBank.Enabled = True
            cmbPayBrnch.Enabled = True
            txtChqNo.Enabled = True
            dtpChqDt.Enabled = True
            If DateDifference >= 3 Then
                cmbStatus.Text = "Clear"
            Else
                cmbStatus.Text = "In Process"
            End If

        End If
    End Sub

    Private Sub picSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSave.Click, SaveToolStripMenuItem.Click
        Call Save()
    End Sub

    Private Sub Save()
        ' Configures the shared message form once, so every validation message below shows only an
        ' Ok button.
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        ' Each check that fails shows its message, focuses the offending control and returns
        ' before any database work. A True result from Validation.chkCombo also aborts, with no
        ' message shown here.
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
            frmMessgage.lblMessage.Text = "Please Enter Party Name"
            frmMessgage.ShowDialog(Me)
            cmbPartyNm.Select()
            Exit Sub
        End If
        If Validation.isBlank(cmbPayType.Text) Then
            frmMessgage.lblMessage.Text = "Please Select Payment Option"
            frmMessgage.ShowDialog(Me)
            cmbPayType.Select()
            Exit Sub
        End If
        If Validation.chkCombo(cmbPayType, "Payment Option") Then
            cmbPayType.Select()
            Exit Sub
        End If
        If Validation.isBlank(txtDepoAmt.Text) Then
            frmMessgage.lblMessage.Text = "Please Enter Deposit Amount."
            frmMessgage.ShowDialog(Me)
            txtDepoAmt.Select()
            Exit Sub
        End If
        ' Cheque bank, branch and number are required only for non-Cash payments.
        If Trim(cmbPayType.Text) <> "Cash" Then
            If Validation.isBlank(cmbPayBank.Text) Then
                frmMessgage.lblMessage.Text = "Please Select Bank Name"
                frmMessgage.ShowDialog(Me)
                cmbPayBank.Select()
                Exit Sub
            End If
            If Validation.isBlank(cmbPayBrnch.Text) Then
                frmMessgage.lblMessage.Text = "Please Select Branch Name"
                frmMessgage.ShowDialog(Me)
                cmbPayBrnch.Select()
                Exit Sub
            End If
            If Validation.isBlank(txtChqNo.Text) Then
                frmMessgage.lblMessage.Text = "Please Enter Cheque No."
                frmMessgage.ShowDialog(Me)
                txtChqNo.Select()
                Exit Sub
            End If
        End If
        ' Text like "Bank | Branch | 123" splits into three parts that keep the spaces around each
        ' "|". That is why the account number is trimmed before being used to look up Bank_ID.
        Dim strAccArr As Array = cmbBnkName.Text.Split("|")
        strBankNM = strAccArr(0)
        strBranchNm = strAccArr(1)
        strAccNo = strAccArr(2)
        strBankID = GetValuefromID("Bank_ID", "BankDetails_tb", "Account_No='" & StrQuoteReplace(Trim(strAccNo)) & "'")
        Dim trn As OleDb.OleDbTransaction = Nothing
        Dim strPartyID As String = ""
        Dim cmdSave As New OleDb.OleDbCommand
        Try
            ' A party name not yet in Party_Details_tb is inserted first with the login ID and
            ' today's date. If insertData returns False, the save stops.
            If Trim(cmbPartyNm.Text) <> "" Then
                If Not isNoPresent("Party_Name", "Party_Details_tb", "Party_Name='" & StrQuoteReplace(Trim(cmbPartyNm.Text)) & "'") Then
                    If Not insertData("Party_Name,CreatedBy,CreationDate", "Party_Details_tb", "?,?,?", Trim(cmbPartyNm.Text), strLoginID, Date.Today.ToShortDateString) Then Exit Sub
                End If
' The sno label repeats the lookup until it yields an ID other than empty or "0".
sno:            strPartyID = GetValuefromID("Party_ID", "Party_Details_tb", "Party_Name='" & StrQuoteReplace(Trim(cmbPartyNm.Text)) & "'")
                If strPartyID = "" Or strPartyID = "0" Then
                    GoTo sno
                End If
            End If
            ' The shared connection is closed if open and then reopened, so the transaction starts
            ' on a freshly opened connection.
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            trn = con.BeginTransaction
            cmdSave.Connection = con
            cmdSave.Transaction = trn
            ' OleDb binds "?" placeholders by position, not by name, so the AddWithValue calls
            ' must follow the order of the "?" marks in each statement. Numbers go through Val,
            ' which turns non-numeric text into 0, and dates are embedded as MM/dd/yyyy literals.
            If strDepoId <> "" Then
                cmdSave.CommandText = "Update Deposite_Entry_tb set Bank_ID=" & Val(strBankID) & ",Deposite_Date='" & Format(dtpDate.Value, "MM/dd/yyyy") & "',Party_ID=" & Val(strPartyID) & ",Payment_type=?,Deposite_Amt=" & Val(txtDepoAmt.Text) & ",Bank_Name=?,Branch_Name=?,ChequeNo=?,ChequeDate='" & Format(dtpChqDt.Value, "MM/dd/yyyy") & "',Remarks=?,Status=?,UpdatedBy=" & strLoginID & ",UpdationDate='" & Format(Date.Today, "MM/dd/yyyy") & "',BackSideDetails=? where DepositeID=" & strDepoId
                cmdSave.Parameters.AddWithValue("@Payment_type", Trim(cmbPayType.Text))
                cmdSave.Parameters.AddWithValue("@Bank_Name", Trim(cmbPayBank.Text))
                cmdSave.Parameters.AddWithValue("@Branch_Name", Trim(cmbPayBrnch.Text))
                cmdSave.Parameters.AddWithValue("@ChequeNo", Trim(txtChqNo.Text))
                cmdSave.Parameters.AddWithValue("@Remarks", Trim(txtRemark.Text))
                cmdSave.Parameters.AddWithValue("@Status", Trim(cmbStatus.Text))
                cmdSave.Parameters.AddWithValue("@BackSideDetails", txtBckSideDtls.Text)
            Else
                ' The column list here puts BackSideDetails before Remarks and Status, so the
                ' parameters below are added in that order, unlike in the UPDATE.
                cmdSave.CommandText = "Insert into Deposite_Entry_tb(Bank_ID,Deposite_Date,Party_ID,Payment_type,Deposite_Amt,Bank_Name,Branch_Name,ChequeNo,ChequeDate,BackSideDetails,Remarks,Status,CreatedBy,CreationDate) values(" & Val(strBankID) & ",'" & Format(dtpDate.Value, "MM/dd/yyyy") & "'," & Val(strPartyID) & ",?," & Val(txtDepoAmt.Text) & ",?,?,?,'" & Format(dtpChqDt.Value, "MM/dd/yyyy") & "',?,?,?, " & strLoginID & ",'" & Format(Date.Today, "MM/dd/yyyy") & "')"
                cmdSave.Parameters.AddWithValue("@Payment_type", Trim(cmbPayType.Text))
                cmdSave.Parameters.AddWithValue("@Bank_Name", Trim(cmbPayBank.Text))
                cmdSave.Parameters.AddWithValue("@Branch_Name", Trim(cmbPayBrnch.Text))
                cmdSave.Parameters.AddWithValue("@ChequeNo", Trim(txtChqNo.Text))
                cmdSave.Parameters.AddWithValue("@BackSideDetails", Trim(txtBckSideDtls.Text))
                cmdSave.Parameters.AddWithValue("@Remarks", Trim(txtRemark.Text))
                cmdSave.Parameters.AddWithValue("@Status", Trim(cmbStatus.Text))
            End If
            cmdSave.ExecuteNonQuery()
            trn.Commit()
            frmDone.Show()
        Catch ex As Exception
            ' trn is still Nothing if the failure happened before BeginTransaction, for example
            ' while adding the party or opening the connection. Exiting leaves the entered values
            ' on screen.
            If trn IsNot Nothing Then
                trn.Rollback()
            End If
            MsgBox("Error during Saving data : " & ex.Message)
            Exit Sub
        End Try
        ' After a commit, the key is cleared so the next save inserts, the main form's labels are
        ' refreshed and the inputs are reset. The list is refreshed when opened from it, and the
        ' form closes when strSave is "True".
        strDepoId = ""
        frmNewMain.showDataOnLables()
        Call ClearAll()
        If strFrom = "DpList" Then
            frmDepositList.search()
        End If
        If strSave = "True" Then
            Me.Close()
        End If
    End Sub

    Private Sub RefreshData()
        ' Does nothing in insert mode. Only the first matching row is used because of Exit For,
        ' and no row leaves the defaults set by ClearAll.
        If strDepoId <> "" Then
            Dim cmd As New OleDb.OleDbCommand
            Dim da As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim i As Integer = 0
            Dim strBnkNm As String = ""
            Dim strBrnchNm As String = ""
            Dim strAccNo As String = ""
            Dim strPartyNm As String = ""
            Try
                If con.State <> ConnectionState.Closed Then
                    con.Close()
                End If
                con.Open()
                cmd.Connection = con
                cmd.CommandText = "Select * from Deposite_Entry_tb where DepositeID=" & strDepoId
                da.SelectCommand = cmd
                da.Fill(ds, "Depo")
                For i = 0 To ds.Tables("Depo").Rows.Count - 1
                    ' Bank, branch and account are fetched by Bank_ID in three separate lookups.
                    strBnkNm = GetValuefromID("Bank_Name", "BankDetails_tb", "Bank_ID=" & Val(ds.Tables("Depo").Rows(i).Item("Bank_ID")) & "")
                    strBrnchNm = GetValuefromID("Branch_Name", "BankDetails_tb", "Bank_ID=" & Val(ds.Tables("Depo").Rows(i).Item("Bank_ID")) & "")
                    strAccNo = GetValuefromID("Account_No", "BankDetails_tb", "Bank_ID=" & Val(ds.Tables("Depo").Rows(i).Item("Bank_ID")) & "")
                    ' Rebuilt with " | " so that Save splits it back into the same three parts.
                    cmbBnkName.Text = Trim(strBnkNm) & " | " & Trim(strBrnchNm) & " | " & Trim(strAccNo)
                    txtBckSideDtls.Text = ds.Tables("Depo").Rows(i).Item("BackSideDetails").ToString
                    strPartyNm = GetValuefromID("Party_Name", "Party_Details_tb", "Party_ID=" & Val(ds.Tables("Depo").Rows(i).Item("Party_ID")) & "")
                    cmbPartyNm.Text = Trim(strPartyNm)
                    ' Assigning Text here and setting dtpDate below can fire the handlers that
                    ' rewrite cmbStatus. Status is therefore assigned last, so the stored value
                    ' wins.
                    cmbPayType.Text = ds.Tables("Depo").Rows(i).Item("Payment_type").ToString
                    txtDepoAmt.Text = ds.Tables("Depo").Rows(i).Item("Deposite_Amt").ToString
                    cmbPayBank.Text = ds.Tables("Depo").Rows(i).Item("Bank_Name").ToString
                    cmbPayBrnch.Text = ds.Tables("Depo").Rows(i).Item("Branch_Name").ToString
                    txtChqNo.Text = ds.Tables("Depo").Rows(i).Item("ChequeNo").ToString
                    dtpChqDt.Value = ds.Tables("Depo").Rows(i).Item("ChequeDate")
                    dtpDate.Value = ds.Tables("Depo").Rows(i).Item("Deposite_Date")
                    txtRemark.Text = ds.Tables("Depo").Rows(i).Item("Remarks").ToString
                    cmbStatus.Text = ds.Tables("Depo").Rows(i).Item("Status").ToString
                    Exit For
                Next
                ds.Tables("Depo").Rows.Clear()
            Catch ex As Exception
                MsgBox("Error during Refreshing data : " & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Assigning dtpDate fires dtpDate_ValueChanged, which gives a zero day difference and so "In
    ''' Process".
    ''' </summary>
    Private Sub ClearAll()
        cmbBnkName.Select()
        combo(cmbBnkName, "Bank_Name", "Branch_Name", "Account_No")
        cmbBnkName.SelectedIndex = -1
        comboFill(cmbPayBank, "Bank_Name", "BankDetails_tb", "")
        comboFill(cmbPayBrnch, "Branch_Name", "BankDetails_tb", "")
        dtpDate.Value = Date.Today.ToShortDateString
        dtpChqDt.Value = Date.Today.ToShortDateString
        ' The party list holds only parties whose category is 'Both' or 'Depositor'.
        comboFill(cmbPartyNm, "Party_Name", "Party_Details_tb", " Party_Category in ('Both','Depositor')")
        cmbPartyNm.SelectedIndex = -1
        ' Clearing the payment type can run cmbPayType_SelectedIndexChanged through its non-Cash
        ' branch, which enables the cheque fields. The lines below disable them again, so they
        ' must stay after this one.
        cmbPayType.SelectedIndex = -1
        cmbPayBank.Enabled = False
        cmbPayBrnch.Enabled = False
        txtChqNo.Enabled = False
        dtpChqDt.Enabled = False
        cmbPayBank.Text = ""
        cmbPayBrnch.Text = ""
        txtChqNo.Text = ""
        txtRemark.Text = ""
        txtDepoAmt.Text = ""
        txtBckSideDtls.Text = ""

    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, btnClos.Click
        ' When strAllwEsc is "True", the form closes only after the user confirms with Ok.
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

    Private Sub frmDepositeDetails_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Every close path is checked here, including Save's Me.Close, and it is cancelled unless
        ' the last answer stored in frmMessgage.strClickbtn was "Ok".
        If strAllwEsc = "True" Then
            If frmMessgage.strClickbtn = "Ok" Then

            Else
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub frmDepositeDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ClearAll runs first so that RefreshData's values overwrite the defaults. EventHandler is
        ' called once, since a second call would attach every handler twice.
        ClearAll()
        RefreshData()
        EventHandler()
    End Sub

    Private Sub dtpDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpDate.ValueChanged
        ' Same three-day rule as for the payment type. It also runs whenever code assigns dtpDate.
        Dim CurDt As Date = Date.Today.ToShortDateString
        Dim DateDifference As Integer = DateDiff(DateInterval.Day, dtpDate.Value, CurDt)
        If DateDifference >= 3 Then
            cmbStatus.Text = "Clear"
        Else
            cmbStatus.Text = "In Process"
        End If
    End Sub

#Region "Event Handlers"

    Private Sub EventHandler()
        ' Cheque number and amount get the numeric key filter. The loop then gives each control
        ' directly inside pnlCntrl Enter navigation and the focus handlers.
        AddHandler txtChqNo.KeyPress, AddressOf Validation.txtValidationNum_KeyPress
        AddHandler txtDepoAmt.KeyPress, AddressOf Validation.txtValidationNum_KeyPress
        Dim i As Integer
        For i = 0 To pnlCntrl.Controls.Count - 1
            AddHandler pnlCntrl.Controls(i).KeyDown, AddressOf txtCustTab_KeyDown
            AddHandler pnlCntrl.Controls(i).GotFocus, AddressOf Validation.txt_GotFocus
            AddHandler pnlCntrl.Controls(i).LostFocus, AddressOf Validation.txt_LostFocus
        Next
    End Sub

    ''' <summary>
    ''' Enter moves focus to the next visible, enabled control, using the sender's TabIndex as its
    ''' position in pnlCntrl.Controls. This relies on each TabIndex matching the control's index
    ''' there. For example, from TabIndex 3 with control 4 disabled, i becomes 2 and control 5 is
    ''' selected.
    ''' </summary>
    Private Sub txtCustTab_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Try
                Dim index As Integer
                Dim i As Integer = 1
                While True
                    ' Navigation stops at txtRemark. Running past the end of the collection
                    ' throws, and the empty Catch turns Enter into a no-op.
                    If pnlCntrl.Controls.Item(sender.TabIndex).Name.ToString = "txtRemark" Then
                        Exit While
                    End If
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
