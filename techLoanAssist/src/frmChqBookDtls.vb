Imports System.Data.OleDb

Public Class frmChqBookDtls
    ''' <summary>
    ''' Save and RefreshData share this connection; each closes it if it is open before reopening
    ''' it.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    ''' <summary>
    ''' "ChqList" makes Save refresh frmChqBookList after a successful save.
    ''' </summary>
    Friend strFrom As String = ""
    Friend strChqBkId As String = "" 'ChequeID of the book to edit, "" for a new book

    ''' <summary>
    ''' The default instance is shown again for every add and edit, and Load runs on each showing,
    ''' so the fields follow the strChqBkId set by the caller.
    ''' </summary>
    Private Sub frmChqBookDtls_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ClearAll must run before RefreshData. It reloads the combo and resets its selection and
        ' the numbers, so running it afterwards would wipe the values of the book being edited.
        ClearAll()
        RefreshData()
    End Sub

    Private Sub picSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSave.Click, SaveToolStripMenuItem.Click
        Call Save()
    End Sub

    Private Sub Save()
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        ' The checks run in order and stop at the first failure. A True result from
        ' Validation.chkCombo also ends the save.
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
        If Validation.isBlank(txtStartNo.Text) Then
            frmMessgage.lblMessage.Text = "Please Enter Start Cheque No."
            frmMessgage.ShowDialog(Me)
            txtStartNo.Select()
            Exit Sub
        End If
        If Validation.isBlank(txtEndNo.Text) Then
            frmMessgage.lblMessage.Text = "Please Enter End Cheque No."
            frmMessgage.ShowDialog(Me)
            txtEndNo.Select()
            Exit Sub
        End If
        ' The combo text has the form "Bank | Branch | A/C No.", so element 2 is the account
        ' number. For example, "X | Y | 12345" gives " 12345", which is trimmed to "12345". Text
        ' with fewer than two "|" makes the index throw, and the catch reports it.
        Dim strAccArr As Array = cmbBnkName.Text.Split("|")
        Dim strBankID As String = ""
        Dim cmd As New OleDbCommand
        Dim dr As OleDbDataReader
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "select Bank_ID from BankDetails_tb where Account_No=?"
            cmd.Parameters.AddWithValue("?", Trim(strAccArr(2)))
            dr = cmd.ExecuteReader
            ' With no matching account, strBankID stays empty, and Val turns it into 0 below.
            If dr.Read Then strBankID = dr("Bank_ID").ToString
            dr.Close()
            ' Two ranges overlap when each starts before the other ends. The book being edited is
            ' left out, so it may keep or move within its own numbers.
            cmd.Parameters.Clear()
            cmd.CommandText = "select ChequeID from ChequeBook_Details_tb where Bank_ID=? and StartChq_No<=? and EndChq_No>=? and ChequeID<>?"
            ' The parameters follow the placeholders: bank, new end number against StartChq_No,
            ' new start number against EndChq_No, then the book to leave out. An existing 101–150
            ' and a new 140–200 clash, since 101<=200 and 150>=140. A new 151–200 fails 150>=151
            ' and passes.
            cmd.Parameters.AddWithValue("?", Val(strBankID))
            cmd.Parameters.AddWithValue("?", Val(txtEndNo.Text))
            cmd.Parameters.AddWithValue("?", Val(txtStartNo.Text))
            ' For a new book, Val("") is 0, so the last condition reads ChequeID<>0.
            cmd.Parameters.AddWithValue("?", Val(strChqBkId))
            dr = cmd.ExecuteReader
            If dr.Read Then
                con.Close()
                frmMessgage.lblMessage.Text = "This Cheque range is already in another Cheque Book of this Bank."
                frmMessgage.ShowDialog(Me)
                txtStartNo.Select()
                Exit Sub
            End If
            dr.Close()
            cmd.Parameters.Clear()
            ' A non-empty strChqBkId means an edit, so the row is updated in place; otherwise a
            ' new row is inserted.
            If strChqBkId <> "" Then
                cmd.CommandText = "Update ChequeBook_Details_tb set Bank_ID=?,StartChq_No=?,EndChq_No=?,UpdationDate=? where ChequeID=?"
            Else
                cmd.CommandText = "Insert into ChequeBook_Details_tb(Bank_ID,StartChq_No,EndChq_No,CreationDate,CreatedBy) values(?,?,?,?,?)"
            End If
            ' Both statements take the date fourth (UpdationDate or CreationDate); the fifth value
            ' is the ChequeID to update or the creating user.
            cmd.Parameters.AddWithValue("?", Val(strBankID))
            ' Val reads the leading number of the text, so "12a" is stored as 12, and text with no
            ' leading digits is stored as 0.
            cmd.Parameters.AddWithValue("?", Val(txtStartNo.Text))
            cmd.Parameters.AddWithValue("?", Val(txtEndNo.Text))
            cmd.Parameters.AddWithValue("?", Date.Today)
            If strChqBkId <> "" Then
                cmd.Parameters.AddWithValue("?", Val(strChqBkId))
            Else
                cmd.Parameters.AddWithValue("?", Val(strLoginID))
            End If
            cmd.ExecuteNonQuery()
            con.Close()
            frmDone.ShowDialog(Me)
        Catch ex As Exception
            MsgBox("Error during Saving data : " & ex.Message)
            ' On failure the form keeps its entries and strChqBkId, so saving again still targets
            ' the same book.
            Exit Sub
        End Try
        ' The reset makes the next add or showing start a new book rather than update this one.
        strChqBkId = ""
        Call ClearAll()
        If strFrom = "ChqList" Then
            frmChqBookList.search()
        End If
        ' When strSave is not "True", the form stays open and cleared for the next book.
        If strSave = "True" Then
            Me.Close()
        End If
    End Sub

    Private Sub RefreshData()
        ' Only an edit loads data. The text is built in the same " | " format that Save splits.
        If strChqBkId <> "" Then
            Dim cmd As New OleDbCommand
            Dim dr As OleDbDataReader
            Try
                If con.State <> ConnectionState.Closed Then con.Close()
                con.Open()
                cmd.Connection = con
                cmd.CommandText = "select b.Bank_Name,b.Branch_Name,b.Account_No,c.StartChq_No,c.EndChq_No from ChequeBook_Details_tb c,BankDetails_tb b where c.Bank_ID=b.Bank_ID and c.ChequeID=?"
                cmd.Parameters.AddWithValue("?", Val(strChqBkId))
                dr = cmd.ExecuteReader
                If dr.Read Then
                    cmbBnkName.Text = dr("Bank_Name") & " | " & dr("Branch_Name") & " | " & dr("Account_No")
                    txtStartNo.Text = dr("StartChq_No").ToString
                    txtEndNo.Text = dr("EndChq_No").ToString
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
        ' combo is given the three columns that the combo text is made of. SelectedIndex -1 then
        ' leaves no row chosen.
        combo(cmbBnkName, "Bank_Name", "Branch_Name", "Account_No")
        cmbBnkName.SelectedIndex = -1
        txtStartNo.Text = ""
        txtEndNo.Text = ""
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, btnClos.Click
        ' When strAllwEsc is "True", the close waits for Ok in the confirmation dialog; otherwise
        ' it happens at once.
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
