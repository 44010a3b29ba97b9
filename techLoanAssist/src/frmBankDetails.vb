' Edits one bank account record in BankDetails_tb: a new record when strBankId is empty, or the
' record with that Bank_ID otherwise. On load the fields are cleared and the combos are refilled
' from the table. RefreshData then copies in the stored row and remembers its account number in
' strExistAccNo. Save checks the fields in order, showing the shared frmMessgage dialog and
' stopping at the first failure, then writes an insert or update inside a transaction and closes
' the form. Closing depends on the shared strAllwEsc flag and the button last clicked in
' frmMessgage.
Imports System.Data
Imports System.Data.OleDb

Public Class frmBankDetails
    ''' <summary>
    ''' RefreshData and Save share this one connection; each closes it before opening and closes it
    ''' again after use, so it is not left open between calls.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    ''' <summary>
    ''' True only while the left button is held on the top panel, its label or its picture;
    ''' MouseMove moves the form only while it is set.
    ''' </summary>
    Dim IsFormBeingDragged As Boolean = False
    ''' <summary>
    ''' Pointer position inside the pressed control at press time, in that control's own
    ''' coordinates.
    ''' </summary>
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    ''' <summary>
    ''' Empty for a new bank, or a Bank_ID to edit an existing one; Load reads it, so it must be set
    ''' before the form loads.
    ''' </summary>
    Friend strBankId As String
    ''' <summary>
    ''' Account number shown after RefreshData; an edit that keeps this number skips the duplicate
    ''' check.
    ''' </summary>
    Dim strExistAccNo As String = ""

    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf frmBankDetails_Load
    End Sub

    Private Sub pnlTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseDown, Label2.MouseDown, PictureBox2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub pnlTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseMove, Label2.MouseMove, PictureBox2.MouseMove
        Dim objpoint As New Point
        If IsFormBeingDragged Then
            ' The pointer's movement since the press is added to the form's position, for example
            ' a press at X 40 and a pointer at X 55 moves the form 15 pixels right. Because the
            ' pressed control moves with the form, e.X comes back to MouseDownX after each step.
            objpoint.X = Me.Location.X + (e.X - MouseDownX)
            objpoint.Y = Me.Location.Y + (e.Y - MouseDownY)
            Location = objpoint
            objpoint = Nothing
        End If
    End Sub

    Private Sub pnlTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTop.MouseUp, Label2.MouseUp, PictureBox2.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

    Private Sub picSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveToolStripMenuItem.Click, picSave.Click
        Save()
    End Sub

    Private Sub Save()

        ' The dialog is set up once with a single Ok button; each failed check below only sets the
        ' message, shows it, focuses the field and leaves.
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"

        If isBlank(cmbBnkName.Text) Then

            frmMessgage.lblMessage.Text = "Please Enter Bank Name"
            frmMessgage.ShowDialog(Me)
            cmbBnkName.Select()
            Exit Sub
        End If

        If isBlank(cmbBranchName.Text) Then

            frmMessgage.lblMessage.Text = "Please Enter Branch Name"
            frmMessgage.ShowDialog(Me)
            cmbBranchName.Select()
            Exit Sub
        End If

        If isBlank(cmbAccNo.Text) Then

            frmMessgage.lblMessage.Text = "Please Enter A/c No. "
            frmMessgage.ShowDialog(Me)
            cmbAccNo.Select()
            Exit Sub
        Else
            ' For a new bank, any existing row with this trimmed account number blocks the save.
            If strBankId = "" Then
                If isNoPresent("Bank_ID", "BankDetails_tb", "Account_No='" & StrQuoteReplace(Trim(cmbAccNo.Text)) & "'") Then
                    frmMessgage.lblMessage.Text = "Sorry this A/C No. already Exists !"
                    frmMessgage.ShowDialog(Me)
                    cmbAccNo.Select()
                    Exit Sub
                End If
            ElseIf strBankId <> "" Then
                ' For an edit, the lookup runs only when the number has changed; otherwise the
                ' record's own row would count as a duplicate.
                If Not Trim(cmbAccNo.Text) = strExistAccNo Then

                    If isNoPresent("Bank_ID", "BankDetails_tb", "Account_No='" & StrQuoteReplace(Trim(cmbAccNo.Text)) & "'") Then
                        frmMessgage.lblMessage.Text = "Sorry this A/C No. already Exists !"
                        frmMessgage.ShowDialog(Me)
                        cmbAccNo.Select()
                        Exit Sub
                    End If
                End If
            End If
        End If

        If isBlank(cmbStatus.Text) Then
            frmMessgage.lblMessage.Text = "Please Select Status"
            frmMessgage.ShowDialog(Me)
            cmbStatus.Select()
            Exit Sub
        End If

        ' A True result from chkCombo stops the save with focus on Status.
        If chkCombo(cmbStatus, "Status") Then
            cmbStatus.Select()
            Exit Sub
        End If

        ' The e-mail fields are optional, but a filled one must pass EmailAddressCheck.
        If isBlank(txtEmail1.Text) Then
        Else
            If Not EmailAddressCheck(txtEmail1.Text) Then
                frmMessgage.lblMessage.Text = "Please Enter Valid Email Address 1"
                frmMessgage.ShowDialog(Me)
                txtEmail1.Select()
                Exit Sub
            End If
        End If
        If isBlank(txtEmail2.Text) Then
        Else
            If Not EmailAddressCheck(txtEmail2.Text) Then
                frmMessgage.lblMessage.Text = "Please Enter Valid Email Address 2"
                frmMessgage.ShowDialog(Me)
                txtEmail2.Select()
                Exit Sub
            End If
        End If

        ' The opening balance must be non-zero. Blank text, or text that Val reads as 0 such as
        ' "abc" or "0.00", shows the message and skips the write, which lives only in the Else
        ' branch.
        If isBlank(txtOpenBal.Text) Then
            frmMessgage.lblMessage.Text = "Your Opening Balance is Zero" & vbCrLf & "Please Deposite Some Amount."
            frmMessgage.ShowDialog(Me)
            txtOpenBal.Select()
        ElseIf Val(txtOpenBal.Text) = 0 Then
            frmMessgage.lblMessage.Text = "Your Opening Balance is Zero" & vbCrLf & "Please Deposite Some Amount."
            frmMessgage.ShowDialog(Me)
            txtOpenBal.Select()
        Else

            Dim cmd As New OleDbCommand
            Dim trans As OleDbTransaction

            Try
                ' Any state but Closed is closed first, so Open never runs on a connection that is
                ' already open.
                If con.State <> ConnectionState.Closed Then con.Close()

                con.Open()
                ' The write and the commit run in one transaction; on any exception the Catch
                ' rolls it back and leaves before the form is closed.
                trans = con.BeginTransaction

                cmd.Connection = con
                cmd.Transaction = trans

                If strBankId <> "" Then
                    ' OleDb binds ? parameters by position: AddBankParameters supplies the 17 SET
                    ' values in this order, ending with UpdatedBy and UpdationDate, and Bank_ID is
                    ' then added last for the WHERE.
                    cmd.CommandText = "Update BankDetails_tb set Bank_Name=?,Branch_Name=?,Bnk_Address=?,Account_Name=?,Account_No=?,IFSC_Code=?,MICR_Code=?,BSR_Code=?,Opening_Bal=?,Status=?,Bnk_Phone1=?,Bnk_Phone2=?,Bnk_Email1=?,Bnk_Email2=?,Remark=?,UpdatedBy=?,UpdationDate=? where Bank_ID=?"
                    AddBankParameters(cmd)
                    cmd.Parameters.AddWithValue("?", strBankId)
                Else
                    ' The 17 columns match the order of AddBankParameters, whose last two values
                    ' fill CreatedBy and CreationDate.
                    cmd.CommandText = "Insert into BankDetails_tb(Bank_Name,Branch_Name,Bnk_Address,Account_Name,Account_No,IFSC_Code,MICR_Code,BSR_Code,Opening_Bal,Status,Bnk_Phone1,Bnk_Phone2,Bnk_Email1,Bnk_Email2,Remark,CreatedBy,CreationDate) values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
                    AddBankParameters(cmd)
                End If


                cmd.ExecuteNonQuery()
                trans.Commit()

                frmDone.Show()
                ClearAll()
            Catch ex As Exception
                If trans IsNot Nothing Then trans.Rollback()
                MsgBox("Error during Saving data : " & ex.Message)
                Exit Sub
            Finally
                con.Close()
            End Try
            ' The form is closed once the save succeeded; a failed save keeps it open with its entries.
            ' The close still passes through the FormClosing check.
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Adds the 17 shared values in the positional order that both the insert and the update
    ''' expect, so changing the order or count here changes both statements.
    ''' </summary>
    Private Sub AddBankParameters(ByVal cmd As OleDbCommand)
        cmd.Parameters.AddWithValue("?", Trim(cmbBnkName.Text))
        cmd.Parameters.AddWithValue("?", Trim(cmbBranchName.Text))
        cmd.Parameters.AddWithValue("?", Trim(txtaddress.Text))
        cmd.Parameters.AddWithValue("?", Trim(txtAcHolder.Text))
        cmd.Parameters.AddWithValue("?", Trim(cmbAccNo.Text))
        cmd.Parameters.AddWithValue("?", Trim(txtIFSC.Text))
        cmd.Parameters.AddWithValue("?", Trim(txtMICR.Text))
        cmd.Parameters.AddWithValue("?", Trim(txtBSR.Text))
        ' Val takes the leading number of the text, so "1500.50" gives 1500.5 and "12abc" gives
        ' 12.
        cmd.Parameters.AddWithValue("?", Val(txtOpenBal.Text))
        cmd.Parameters.AddWithValue("?", Trim(cmbStatus.Text))
        cmd.Parameters.AddWithValue("?", Trim(txtPh1.Text))
        cmd.Parameters.AddWithValue("?", Trim(txtPh2.Text))
        cmd.Parameters.AddWithValue("?", Trim(txtEmail1.Text))
        cmd.Parameters.AddWithValue("?", Trim(txtEmail2.Text))
        cmd.Parameters.AddWithValue("?", Trim(txtRemark.Text))
        cmd.Parameters.AddWithValue("?", strLoginID)
        ' The date is passed as text in the current culture's short date format.
        cmd.Parameters.AddWithValue("?", Date.Today.ToShortDateString)
    End Sub

    ''' <summary>
    ''' Only the first returned row is shown. If no row is returned the fields keep their current
    ''' text; if the query fails, the error is shown.
    ''' </summary>
    Private Sub RefreshData()
        ' Without an id nothing is loaded, but strExistAccNo is still taken from the current text
        ' at the end.
        If strBankId <> "" Then
            Dim cmd9 As New OleDbCommand
            Dim da9 As New OleDbDataAdapter
            Dim ds9 As New DataSet
            Dim i As Integer = 0
            Try
                If con.State <> ConnectionState.Closed Then con.Close()
                con.Open()

                cmd9.Connection = con
                cmd9.CommandText = "Select * from BankDetails_tb where Bank_ID=?"
                cmd9.Parameters.AddWithValue("?", strBankId)
                da9.SelectCommand = cmd9
                da9.Fill(ds9, "Bank")
                ' i stays 0, so this only tests that at least one row came back.
                If i <= ds9.Tables("Bank").Rows.Count - 1 Then
                    cmbBnkName.Text = ds9.Tables("Bank").Rows(i).Item("Bank_Name").ToString
                    cmbBranchName.Text = ds9.Tables("Bank").Rows(i).Item("Branch_Name").ToString
                    cmbAccNo.Text = ds9.Tables("Bank").Rows(i).Item("Account_No").ToString
                    txtAcHolder.Text = ds9.Tables("Bank").Rows(i).Item("Account_Name").ToString
                    txtaddress.Text = ds9.Tables("Bank").Rows(i).Item("Bnk_Address").ToString
                    txtIFSC.Text = ds9.Tables("Bank").Rows(i).Item("IFSC_Code").ToString
                    txtMICR.Text = ds9.Tables("Bank").Rows(i).Item("MICR_Code").ToString
                    txtBSR.Text = ds9.Tables("Bank").Rows(i).Item("BSR_Code").ToString
                    txtPh1.Text = ds9.Tables("Bank").Rows(i).Item("Bnk_Phone1").ToString
                    txtPh2.Text = ds9.Tables("Bank").Rows(i).Item("Bnk_Phone2").ToString
                    txtOpenBal.Text = ds9.Tables("Bank").Rows(i).Item("Opening_Bal").ToString
                    cmbStatus.Text = ds9.Tables("Bank").Rows(i).Item("Status").ToString
                    txtRemark.Text = ds9.Tables("Bank").Rows(i).Item("Remark").ToString
                    txtEmail1.Text = ds9.Tables("Bank").Rows(i).Item("Bnk_Email1").ToString
                    txtEmail2.Text = ds9.Tables("Bank").Rows(i).Item("Bnk_Email2").ToString

                End If
                ds9.Tables("Bank").Rows.Clear()
            Catch ex As Exception
                MsgBox("Error during Refreshing data : " & ex.Message)
            End Try
            ' This sits outside the Try, so it also runs after a failed query.
            con.Close()
        End If
        strExistAccNo = cmbAccNo.Text
    End Sub

    Private Sub ClearAll()
        cmbBnkName.Select()
        ' Each combo is refilled with the values already stored in BankDetails_tb and left with
        ' nothing selected.
        comboFill(cmbBnkName, "Bank_Name", "BankDetails_tb", "")
        cmbBnkName.SelectedIndex = -1
        comboFill(cmbBranchName, "Branch_Name", "BankDetails_tb", "")
        cmbBranchName.SelectedIndex = -1
        comboFill(cmbAccNo, "Account_No", "BankDetails_tb", "")
        cmbAccNo.SelectedIndex = -1
        txtIFSC.Text = ""
        txtMICR.Text = ""
        txtBSR.Text = ""
        txtPh1.Text = ""
        txtPh2.Text = ""
        txtEmail1.Text = ""
        txtEmail2.Text = ""
        txtOpenBal.Text = ""
        ' Status resets to its first entry, so cmbStatus needs at least one item.
        cmbStatus.SelectedIndex = 0
        txtRemark.Text = ""
        txtaddress.Text = ""
        txtAcHolder.Text = ""
    End Sub

    Private Sub picClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClos.Click, picClose.Click
        ' When strAllwEsc is "True", exiting asks for confirmation and closes only on Ok;
        ' otherwise the form closes at once.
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

    Private Sub frmBankDetails_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If strAllwEsc = "True" Then
            ' With strAllwEsc "True", any close is cancelled unless the last frmMessgage click was
            ' Ok, so the Me.Close after a save also depends on that value.
            If frmMessgage.strClickbtn = "Ok" Then
            Else
                e.Cancel = True
            End If
        Else

        End If
    End Sub

    ''' <summary>
    ''' Fields are cleared before RefreshData, so a new bank starts blank and an edit (strBankId set)
    ''' fills them with the stored bank.
    ''' </summary>
    Private Sub frmBankDetails_Load(ByVal sender As Object, ByVal e As EventArgs)
        ClearAll()
        RefreshData()
        EventHandler()
    End Sub

    ''' <summary>
    ''' Runs on each Load; the loop hooks every control placed directly in pnlCntrl to Enter
    ''' navigation and to the focus handlers.
    ''' </summary>
    Private Sub EventHandler()
        AddHandler txtPh1.KeyPress, AddressOf txtValidationNum_KeyPress
        AddHandler txtPh2.KeyPress, AddressOf txtValidationNum_KeyPress
        ' The two phone fields and the account number share the txtValidationNum_KeyPress handler.
        AddHandler cmbAccNo.KeyPress, AddressOf txtValidationNum_KeyPress


        For i = 0 To pnlCntrl.Controls.Count - 1
            AddHandler pnlCntrl.Controls(i).KeyDown, AddressOf txtCustTab_KeyDown
            AddHandler pnlCntrl.Controls(i).GotFocus, AddressOf txt_GotFocus
            AddHandler pnlCntrl.Controls(i).LostFocus, AddressOf txt_LostFocus
        Next
    End Sub

    ''' <summary>
    ''' Enter moves focus forward using TabIndex as the index into pnlCntrl.Controls, so each
    ''' control's TabIndex must equal its position in that collection.
    ''' </summary>
    Private Sub txtCustTab_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Try
                Dim i As Integer
                Dim j As Integer = 1
                While True
                    ' txtRemark is the last stop, and Enter there does nothing.
                    If pnlCntrl.Controls.Item(sender.TabIndex).Name.ToString = "txtRemark" Then Exit While
                    ' Hidden or disabled controls are skipped by raising j: from TabIndex 3, with
                    ' control 4 hidden and control 5 disabled, control 6 is selected. Going past
                    ' the last control raises an error that the empty Catch ends without any
                    ' message.
                    i = Val(sender.TabIndex) + j

                    If pnlCntrl.Controls.Item(i).Visible = True Then
                        If pnlCntrl.Controls.Item(i).Enabled = True Then
                            pnlCntrl.Controls.Item(i).Select()
                        Else
                            j = j + 1
                            Continue While
                        End If
                        Exit While
                    Else
                        j = j + 1
                    End If
                End While
            Catch ex As Exception

            End Try
        End If
    End Sub


End Class
