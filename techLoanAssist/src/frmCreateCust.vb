' A Windows Forms dialog for creating or editing a party record in Party_Details_tb through OleDb,
' using one connection that each data method closes, reopens and closes again. On load the fields
' are cleared and the combo lists refilled. If strPartyId was set, the form is then filled from
' that party. Save validates the input, resolves the city and state to a Master_ID in
' Master_City_info, and then runs an update or an insert. The title bar can be dragged to move the
' form. Closing can require an Ok in frmMessgage when strAllwEsc is "True".
Imports System.Data.OleDb
Imports System.IO
Public Class frmCreateCust

    ''' <summary>
    ''' Set by the caller before the form loads. Empty means create mode, and any other value is the
    ''' Party_ID to edit and update.
    ''' </summary>
    Friend strPartyId As String = ""
    ''' <summary>
    ''' One connection is shared by refreshData, save and the party-name handler, so each of them
    ''' closes it before opening it.
    ''' </summary>
    Dim con As New OleDbConnection(constr)


    ''' <summary>
    ''' Drag state shared by the three mouse handlers on pnlTop, Label2 and PictureBox2: MouseDown
    ''' sets it and MouseUp clears it.
    ''' </summary>
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer

    Private Sub pnlTop_MouseDown(sender As Object, e As MouseEventArgs) Handles pnlTop.MouseDown, Label2.MouseDown, PictureBox2.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True

            ' This offset is relative to the control that was pressed, not to the screen.
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub pnlTop_MouseMove(sender As Object, e As MouseEventArgs) Handles pnlTop.MouseMove, Label2.MouseMove, PictureBox2.MouseMove
        If IsFormBeingDragged = True Then
            Dim point As Point = New Point()
            ' The form moves by the cursor's shift since the press. For example, a press at e.X=10
            ' followed by a move event at e.X=25 moves the form 15 pixels right. Because the form
            ' moves with the cursor, later events again measure from about the same offset.
            point.X = Me.Location.X + (e.X - MouseDownX)
            point.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = point
            point = Nothing
        End If
    End Sub

    Private Sub pnlTop_MouseUp(sender As Object, e As MouseEventArgs) Handles pnlTop.MouseUp, Label2.MouseUp, PictureBox2.MouseUp
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub
    ''' <summary>
    ''' Resets every input and reloads the party, city and state lists. It runs on load before
    ''' refreshData, so in edit mode the loaded values land on lists that are already filled.
    ''' </summary>
    Private Sub ClearAll()
        cmbPartyNM.Select()
        ' Party names load with an empty condition. City and state use "<>''" conditions so that
        ' blank entries are left out of the lists.
        comboFill(cmbPartyNM, "Party_Name", "Party_Details_tb", "")
        cmbPartyNM.SelectedIndex = -1
        txtCode.Text = ""
        txtCustAddr1.Text = ""
        txtCustAddr2.Text = ""
        txtCustAddr3.Text = ""
        comboFill(cmbCity1, "Master_City", "Master_City_info", "Master_City<>''")
        comboFill(cmbState1, "Master_State", "Master_City_info", "Master_State<>''")
        txtTeleNo1.Text = ""
        txtTeleNo2.Text = ""
        txtMobNo1.Text = ""
        txtMobNo2.Text = ""
        txtEmail1.Text = ""
        txtEmail2.Text = ""
        txtPincode.Text = ""
        cmbType.SelectedIndex = -1
        cmbCategory.SelectedIndex = -1
        ' The default cheque type is index 0, 1 or 2, taken from the first of these flags that is
        ' "True". If none is "True", the cheque type keeps its current index.
        If strRAcc = "True" Then
            cmbChqType.SelectedIndex = 0
        ElseIf strRBarr = "True" Then
            cmbChqType.SelectedIndex = 1
        ElseIf strRNonNego = "True" Then
            cmbChqType.SelectedIndex = 2
        End If
        txtRemarks.Text = ""
    End Sub

    ''' <summary>
    ''' The name loaded in edit mode. save compares against it so that an unchanged name skips the
    ''' duplicate check.
    ''' </summary>
    Dim strExistCustNm As String = ""

    ''' <summary>
    ''' In edit mode this loads the customer whose ID is strPartyId. An empty ID leaves the cleared
    ''' fields as they are. An error is shown.
    ''' </summary>
    Private Sub refreshData()
        strExistCustNm = ""
        If strPartyId <> "" Then
            Dim cmd As New OleDbCommand, da As New OleDbDataAdapter, ds As New DataSet, i As Integer = 0, strCity As String = "", strState As String = ""
            Try
                If con.State <> ConnectionState.Closed Then con.Close()
                con.Open()
                cmd.Connection = con
                cmd.CommandText = "Select * from Party_Details_tb where Party_ID=?"
                cmd.Parameters.AddWithValue("@Party_ID", strPartyId)
                da.SelectCommand = cmd
                da.Fill(ds, "Party")
                ' At most the first row is used, because of the Exit For. A Party_ID that matches
                ' nothing leaves the cleared fields as they are.
                For i = 0 To ds.Tables("Party").Rows.Count - 1
                    cmbPartyNM.Text = ds.Tables("Party").Rows(i).Item("Party_Name").ToString
                    strExistCustNm = ds.Tables("Party").Rows(i).Item("Party_Name").ToString
                    txtCode.Text = ds.Tables("Party").Rows(i).Item("Party_Code").ToString
                    txtCustAddr1.Text = ds.Tables("Party").Rows(i).Item("Party_AddressB1").ToString
                    txtCustAddr2.Text = ds.Tables("Party").Rows(i).Item("Party_AddressB2").ToString
                    txtCustAddr3.Text = ds.Tables("Party").Rows(i).Item("Party_AddressB3").ToString
                    ' City and state are two separate lookups on the same Master_ID. Val turns an
                    ' empty or null ID into 0.
                    strCity = GetValuefromID("Master_City", "Master_City_info", "Master_ID=" & Val(ds.Tables("Party").Rows(i).Item("Master_ID").ToString) & "")
                    strState = GetValuefromID("Master_State", "Master_City_info", "Master_ID=" & Val(ds.Tables("Party").Rows(i).Item("Master_ID").ToString) & "")
                    cmbCity1.Text = StrQuoteReplace(Trim(strCity))
                    cmbState1.Text = StrQuoteReplace(Trim(strState))
                    txtPincode.Text = ds.Tables("Party").Rows(i).Item("Party_Pincode").ToString
                    txtTeleNo1.Text = ds.Tables("Party").Rows(i).Item("Party_Tele1").ToString
                    txtTeleNo2.Text = ds.Tables("Party").Rows(i).Item("Party_Tele2").ToString
                    txtMobNo1.Text = ds.Tables("Party").Rows(i).Item("Party_Mob1").ToString
                    txtMobNo2.Text = ds.Tables("Party").Rows(i).Item("Party_Mob2").ToString
                    txtEmail1.Text = ds.Tables("Party").Rows(i).Item("Party_Email1").ToString
                    txtEmail2.Text = ds.Tables("Party").Rows(i).Item("Party_Email2").ToString
                    ' Setting cmbType.Text can raise cmbType_SelectedIndexChanged, which resets
                    ' the cheque type. cmbChqType is set after cmbType, so the stored cheque type
                    ' is the one that stays.
                    cmbType.Text = ds.Tables("Party").Rows(i).Item("Party_Type").ToString
                    cmbCategory.Text = ds.Tables("Party").Rows(i).Item("Party_Category").ToString
                    cmbChqType.Text = ds.Tables("Party").Rows(i).Item("Cheque_Type").ToString
                    txtRemarks.Text = ds.Tables("Party").Rows(i).Item("Remarks").ToString
                    Exit For
                Next
                ds.Tables("Party").Rows.Clear()
            Catch ex As Exception
                MsgBox("Error during Refreshing data : " & ex.Message)
            End Try
            con.Close()
        End If
    End Sub

    ''' <summary>
    ''' Returns the stored file name for a picture. If the box has no image the name is
    ''' "NoPics.png". Otherwise the name is the company ID, an underscore and str, and the file is
    ''' copied into plugins\Assist Image under that name. The copy is skipped when the picture is
    ''' already that file, and any existing copy is overwritten.
    ''' </summary>
    Private Function ImageCopy(ByVal pic As PictureBox, ByVal str As String) As String
        Dim strImageFile As String = "", strImageCopy As String
        Try
            If pic.Image Is Nothing Then
                strImageCopy = "NoPics.png"
            Else
                strImageFile = pic.ImageLocation.Substring(pic.ImageLocation.LastIndexOf("."))
                If pic.ImageLocation = Application.StartupPath & "\plugins\Assist Image\" & strCmpId & "_" & str Then
                Else
                    System.IO.File.Copy(pic.ImageLocation, Application.StartupPath & "\plugins\Assist Image\" & strCmpId & "_" & str, True)
                End If
                strImageCopy = strCmpId & "_" & str
            End If
        Catch ex As Exception
        End Try

        Return strImageCopy
    End Function

    ''' <summary>
    ''' Saves the party: an insert when strPartyId is empty, otherwise an update of that party. An edit
    ''' that keeps the loaded name (strExistCustNm) is not checked for a duplicate, so a party never
    ''' matches itself. City and state are stored as the Master_ID of their pair in Master_City_info;
    ''' a pair not there yet is added. The form has no picture, so ImageCopy is not used.
    ''' </summary>
    Private Sub save()
        ' The message dialog is set up once with only an Ok button, and each validation failure
        ' below just sets the text and shows it.
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"

        If isBlank(cmbPartyNM.Text) Then
            frmMessgage.lblMessage.Text = "Please Enter Party Name"
            frmMessgage.ShowDialog(Me)
            cmbPartyNM.Select()
            Exit Sub
        End If
        ' Or evaluates both sides. A new party, or an edited party whose trimmed name differs from
        ' the loaded one, must not share its name with an existing row.
        If strPartyId = "" Or Trim(cmbPartyNM.Text) <> strExistCustNm Then
            If isValuePresent("Party_ID", "Party_Details_tb", "Party_Name", Trim(cmbPartyNM.Text)) Then
                frmMessgage.lblMessage.Text = "Sorry this Party Name already Exists !"
                frmMessgage.ShowDialog(Me)
                cmbPartyNM.Select()
                Exit Sub
            End If
        End If
        ' A True result from chkCombo stops the save and puts focus on that combo. The checks run
        ' in the order category, cheque type, then type.
        If chkCombo(cmbCategory, "Category") Then
            cmbCategory.Select()
            Exit Sub
        End If
        If chkCombo(cmbChqType, "Cheque Type") Then
            cmbChqType.Select()
            Exit Sub
        End If
        If chkCombo(cmbType, "Type") Then
            cmbType.Select()
            Exit Sub
        End If
        ' An email box is checked only when it is not blank, so empty addresses are allowed.
        If Not isBlank(txtEmail1.Text) And Not EmailAddressCheck(txtEmail1.Text) Then
            frmMessgage.lblMessage.Text = "Please Enter Valid Email Address 1"
            frmMessgage.ShowDialog(Me)
            txtEmail1.Select()
            Exit Sub
        End If
        If Not isBlank(txtEmail2.Text) And Not EmailAddressCheck(txtEmail2.Text) Then
            frmMessgage.lblMessage.Text = "Please Enter Valid Email Address 2"
            frmMessgage.ShowDialog(Me)
            txtEmail2.Select()
            Exit Sub
        End If

        ' strMasterId stays "0" when both city and state are blank, and that 0 is stored as the
        ' party's Master_ID.
        Dim cmd As New OleDbCommand, da As New OleDbDataAdapter, ds As New DataSet, strMasterId As String = "0"
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            ' The lookup runs if either field is filled, so a city with a blank state matches or
            ' creates a row whose state is empty.
            If Not isBlank(cmbCity1.Text) Or Not isBlank(cmbState1.Text) Then
                cmd.CommandText = "select Master_ID from Master_City_info where Master_City=? and Master_State=?"
                cmd.Parameters.AddWithValue("@Master_City", Trim(cmbCity1.Text))
                cmd.Parameters.AddWithValue("@Master_State", Trim(cmbState1.Text))
                da.SelectCommand = cmd
                da.Fill(ds, "City")
                If ds.Tables("City").Rows.Count = 0 Then
                    ' The insert reuses the city and state parameters already on cmd, in the same
                    ' order. Refilling "City" through the same adapter, with the select text
                    ' restored, then gives the new row's Master_ID.
                    cmd.CommandText = "insert into Master_City_info(Master_City,Master_State) values(?,?)"
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "select Master_ID from Master_City_info where Master_City=? and Master_State=?"
                    da.Fill(ds, "City")
                End If
                strMasterId = ds.Tables("City").Rows(0).Item("Master_ID").ToString
                ' The city parameters must be cleared here. OleDb placeholders are positional, and
                ' the party statement's values have to start at the first ?.
                cmd.Parameters.Clear()
            End If

            ' The update has 18 placeholders: the 17 shared values, then Party_ID for the WHERE
            ' clause. The insert has 19: the 17 shared values, then CreatedBy and CreationDate.
            If strPartyId <> "" Then
                cmd.CommandText = "Update Party_Details_tb set Party_Name=?,Party_Code=?,Party_AddressB1=?,Party_AddressB2=?,Party_AddressB3=?,Master_ID=?,Party_Pincode=?,Party_Tele1=?,Party_Tele2=?,Party_Mob1=?,Party_Mob2=?,Party_Email1=?,Party_Email2=?,Party_Type=?,Party_Category=?,Cheque_Type=?,Remarks=? where Party_ID=?"
                AddPartyParameters(cmd, strMasterId)
                cmd.Parameters.AddWithValue("@Party_ID", strPartyId)
            Else
                cmd.CommandText = "Insert into Party_Details_tb(Party_Name,Party_Code,Party_AddressB1,Party_AddressB2,Party_AddressB3,Master_ID,Party_Pincode,Party_Tele1,Party_Tele2,Party_Mob1,Party_Mob2,Party_Email1,Party_Email2,Party_Type,Party_Category,Cheque_Type,Remarks,CreatedBy,CreationDate) values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
                AddPartyParameters(cmd, strMasterId)
                cmd.Parameters.AddWithValue("@CreatedBy", strLoginID)
                ' The creation date is stored as today's short date string in the current
                ' culture's format.
                cmd.Parameters.AddWithValue("@CreationDate", Date.Today.ToShortDateString)
            End If
            cmd.ExecuteNonQuery()
            con.Close()
            frmDone.Show()
            ClearAll()
        Catch ex As Exception
        End Try
        ' The Catch is empty, so this Close runs whether or not the statements succeeded. It also
        ' passes through the FormClosing gate.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the first 17 placeholders of both statements, in their column order.
    ''' </summary>
    Private Sub AddPartyParameters(ByVal cmd As OleDbCommand, ByVal strMasterId As String)
        ' The order of these parameters must match the column order in both the update and the
        ' insert text.
        cmd.Parameters.AddWithValue("@Party_Name", Trim(cmbPartyNM.Text))
        cmd.Parameters.AddWithValue("@Party_Code", Trim(txtCode.Text))
        cmd.Parameters.AddWithValue("@Party_AddressB1", Trim(txtCustAddr1.Text))
        cmd.Parameters.AddWithValue("@Party_AddressB2", Trim(txtCustAddr2.Text))
        cmd.Parameters.AddWithValue("@Party_AddressB3", Trim(txtCustAddr3.Text))
        ' Val turns a non-numeric ID into 0.
        cmd.Parameters.AddWithValue("@Master_ID", Val(strMasterId))
        cmd.Parameters.AddWithValue("@Party_Pincode", Trim(txtPincode.Text))
        cmd.Parameters.AddWithValue("@Party_Tele1", Trim(txtTeleNo1.Text))
        cmd.Parameters.AddWithValue("@Party_Tele2", Trim(txtTeleNo2.Text))
        cmd.Parameters.AddWithValue("@Party_Mob1", Trim(txtMobNo1.Text))
        cmd.Parameters.AddWithValue("@Party_Mob2", Trim(txtMobNo2.Text))
        cmd.Parameters.AddWithValue("@Party_Email1", Trim(txtEmail1.Text))
        cmd.Parameters.AddWithValue("@Party_Email2", Trim(txtEmail2.Text))
        cmd.Parameters.AddWithValue("@Party_Type", Trim(cmbType.Text))
        cmd.Parameters.AddWithValue("@Party_Category", Trim(cmbCategory.Text))
        cmd.Parameters.AddWithValue("@Cheque_Type", Trim(cmbChqType.Text))
        cmd.Parameters.AddWithValue("@Remarks", Trim(txtRemarks.Text))
    End Sub

    Private Sub picSave_Click(sender As System.Object, e As System.EventArgs) Handles picSave.Click, SaveToolStripMenuItem.Click
        save()
    End Sub

    Private Sub frmCreateCust_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' When strAllwEsc is "True", every close is cancelled unless the last frmMessgage click
        ' was "Ok". This covers the close buttons, the Close in save and any other way of closing
        ' the form.
        If strAllwEsc = "True" Then
            If frmMessgage.strClickbtn = "Ok" Then

            Else
                e.Cancel = True
            End If
        End If

    End Sub

    Private Sub frmCreateCust_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ClearAll()
        refreshData()
        ' These boxes get the numeric key filter from Validation, which is set up in this handler.
        AddHandler txtTeleNo1.KeyPress, AddressOf Validation.txtValidationNum_KeyPress
        AddHandler txtTeleNo2.KeyPress, AddressOf Validation.txtValidationNum_KeyPress
        AddHandler txtMobNo1.KeyPress, AddressOf Validation.txtValidationNum_KeyPress
        AddHandler txtMobNo2.KeyPress, AddressOf Validation.txtValidationNum_KeyPress
        AddHandler txtPincode.KeyPress, AddressOf Validation.txtValidationNum_KeyPress
        AddHandler txtCode.KeyPress, AddressOf Validation.txtValidationNum_KeyPress
        EventHandler()
    End Sub

    Private Sub EventHandler()
        ' Every control in pnlBasic gets Enter-key navigation and the shared focus handlers from
        ' Validation.
        For i As Integer = 0 To pnlBasic.Controls.Count - 1
            AddHandler pnlBasic.Controls(i).KeyDown, AddressOf txtCustTab_KeyDown
            AddHandler pnlBasic.Controls(i).GotFocus, AddressOf Validation.txt_GotFocus
            AddHandler pnlBasic.Controls(i).LostFocus, AddressOf Validation.txt_LostFocus
        Next
    End Sub

    ''' <summary>
    ''' Moves focus to the next visible, enabled control when Enter is pressed. This relies on each
    ''' control's TabIndex being equal to its index in pnlBasic.Controls. For example, Enter on
    ''' index 3 tries index 4 first. If index 4 is hidden or disabled, x becomes 2 and index 5 is
    ''' tried. An index past the end throws an exception, which is swallowed.
    ''' </summary>
    Private Sub txtCustTab_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Try
                Dim a As Integer, x As Integer = 1
Allw:
                ' The check is on the sender, not on the candidate, so Enter in txtRemarks does
                ' nothing.
                If pnlBasic.Controls.Item(sender.TabIndex).Name.ToString = "txtRemarks" Then
                    Exit Sub
                End If
                a = Val(sender.TabIndex) + x
                If pnlBasic.Controls(a).Visible = True Then
                    If pnlBasic.Controls(a).Enabled = True Then
                        pnlBasic.Controls(a).Select()
                    Else
                        x += 1
                        GoTo Allw
                    End If
                Else
                    x += 1
                    GoTo Allw
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click
        ' When strAllwEsc is "True", Ok in the confirmation dialog sets the strClickbtn that
        ' FormClosing reads, so the close goes through. With Cancel, the form stays open.
        ' btnClos_Click below does the same.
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

    Private Sub btnClos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClos.Click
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

    Private Sub cmbType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbType.SelectedIndexChanged
        ' A "Company" party is fixed to "Account Only" and cannot change its cheque type. For
        ' other types, the box is enabled again and reset to the default chosen by the strRAcc,
        ' strRBarr and strRNonNego flags.
        If cmbType.Text = "Company" Then
            cmbChqType.Enabled = False
            cmbChqType.Text = "Account Only"
        Else
            cmbChqType.Enabled = True
            If strRAcc = "True" Then
                cmbChqType.SelectedIndex = 0
            ElseIf strRBarr = "True" Then
                cmbChqType.SelectedIndex = 1
            ElseIf strRNonNego = "True" Then
                cmbChqType.SelectedIndex = 2
            End If
        End If
    End Sub

    ''' <summary>
    ''' Picking an existing name from the list fills the other fields from the first row with that
    ''' Party_ID. strPartyId and strExistCustNm are left unchanged, so a later save still follows
    ''' the mode the form was opened in.
    ''' </summary>
    Private Sub cmbPartyNM_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPartyNM.SelectedIndexChanged
        ' The name goes into the condition text with StrQuoteReplace rather than as a parameter.
        ' An empty result means no match, and then no field changes.
        Dim partyId As String = GetValuefromID("Party_ID", "Party_Details_tb", "Party_Name='" & StrQuoteReplace(Trim(cmbPartyNM.Text)) & "'")
        If partyId <> "" Then
            Dim cmd As New OleDbCommand, da As New OleDbDataAdapter, ds As New DataSet, i As Integer = 0, strCity As String = "", strState As String = ""
            Try
                If con.State <> ConnectionState.Closed Then con.Close()
                con.Open()
                cmd.Connection = con
                cmd.CommandText = "Select * from Party_Details_tb where Party_ID=?"
                cmd.Parameters.AddWithValue("@Party_ID", partyId)
                da.SelectCommand = cmd
                da.Fill(ds, "Party")
                For i = 0 To ds.Tables("Party").Rows.Count - 1
                    txtCode.Text = ds.Tables("Party").Rows(i).Item("Party_Code").ToString
                    txtCustAddr1.Text = ds.Tables("Party").Rows(i).Item("Party_AddressB1").ToString
                    txtCustAddr2.Text = ds.Tables("Party").Rows(i).Item("Party_AddressB2").ToString
                    txtCustAddr3.Text = ds.Tables("Party").Rows(i).Item("Party_AddressB3").ToString
                    strCity = GetValuefromID("Master_City", "Master_City_info", "Master_ID=" & Val(ds.Tables("Party").Rows(i).Item("Master_ID").ToString) & "")
                    strState = GetValuefromID("Master_State", "Master_City_info", "Master_ID=" & Val(ds.Tables("Party").Rows(i).Item("Master_ID").ToString) & "")
                    cmbCity1.Text = StrQuoteReplace(Trim(strCity))
                    cmbState1.Text = StrQuoteReplace(Trim(strState))
                    txtPincode.Text = ds.Tables("Party").Rows(i).Item("Party_Pincode").ToString
                    txtTeleNo1.Text = ds.Tables("Party").Rows(i).Item("Party_Tele1").ToString
                    txtTeleNo2.Text = ds.Tables("Party").Rows(i).Item("Party_Tele2").ToString
                    txtMobNo1.Text = ds.Tables("Party").Rows(i).Item("Party_Mob1").ToString
                    txtMobNo2.Text = ds.Tables("Party").Rows(i).Item("Party_Mob2").ToString
                    txtEmail1.Text = ds.Tables("Party").Rows(i).Item("Party_Email1").ToString
                    txtEmail2.Text = ds.Tables("Party").Rows(i).Item("Party_Email2").ToString
                    cmbType.Text = ds.Tables("Party").Rows(i).Item("Party_Type").ToString
                    cmbCategory.Text = ds.Tables("Party").Rows(i).Item("Party_Category").ToString
                    cmbChqType.Text = ds.Tables("Party").Rows(i).Item("Cheque_Type").ToString
                    ' A party stored with no type gets the cheque box enabled and set to "Account
                    ' Only". This replaces any cheque type that was loaded for it.
                    If cmbType.Text = "" Then
                        cmbChqType.Enabled = True
                        cmbChqType.Text = "Account Only"
                    End If
                    txtRemarks.Text = ds.Tables("Party").Rows(i).Item("Remarks").ToString
                    Exit For
                Next
                ds.Tables("Party").Rows.Clear()
            Catch ex As Exception
                MsgBox("Error during Refreshing data : " & ex.Message)
            End Try
            con.Close()
        End If
    End Sub

End Class
