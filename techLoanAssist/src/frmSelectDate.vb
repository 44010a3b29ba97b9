' Lets the signed-in user choose a working year and stores it in Working_dates for that user. Ok
' requires a selection, updates the user's row or inserts one when the update touched none, then
' copies the year to strInvYear and to the main window's label and flags. On a database error the
' message is shown and the form stays open with the globals unchanged.
Imports System.Data.OleDb
Public Class frmSelectDate
    Dim con As New OleDbConnection(constr)

    Private Sub frmSelectDate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A year outside the list (one set from the calendar) leaves nothing selected.
        cmbWrkYr.SelectedItem = strInvYear
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If cmbWrkYr.SelectedIndex = -1 Then
            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = False
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.lblMessage.Text = "Please Select Working Year"
            frmMessgage.ShowDialog(Me)
            cmbWrkYr.Select()
            Exit Sub
        End If
        Dim cmd As New OleDbCommand
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            ' "Enabled" keeps the chosen year: WorkingDatesChecking replaces any other status with
            ' the year of today's date.
            cmd.CommandText = "Update Working_dates set wrk_dts=?,wrk_Status='Enabled' where User_Id=?"
            ' Both statements reuse these two positional parameters, year first then user,
            ' matching the order of their "?" markers.
            cmd.Parameters.AddWithValue("@wrk_dts", cmbWrkYr.Text)
            cmd.Parameters.AddWithValue("@User_Id", strLoginID)
            ' Zero affected rows means this user has no Working_dates row yet.
            If cmd.ExecuteNonQuery() = 0 Then
                cmd.CommandText = "Insert into Working_dates(wrk_dts,wrk_Status,User_Id) values(?,'Enabled',?)"
                cmd.ExecuteNonQuery()
            End If
            con.Close()
            strInvYear = cmbWrkYr.Text
            ' A year text starting "2023" gives "Working On : 2023 to 2024"; Val plus 1 runs
            ' before the concatenation, and the text needs at least four characters.
            frmNewMain.lblWorkYr.Text = "Working On : " & strInvYear.Substring(0, 4) & " to " & Val(strInvYear.Substring(0, 4)) + 1
            frmNewMain.lblWorkYr.Visible = True
            ' Both are set so WorkingDatesChecking does not ask a second time.
            frmNewMain.strChkedWrkDates = "Checked"
            frmNewMain.strEnableWorkIng = "Updated"
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, btnClos.Click
        Me.Close()
    End Sub

End Class
