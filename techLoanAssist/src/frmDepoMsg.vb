Imports System.Data.OleDb
Public Class frmDepoMsg
    Dim con As New OleDbConnection(constr)
    Dim strId As String = ""
    Dim strFrom As String = ""

    ''' <summary>
    ''' frmDepositeMainList passes nothing: the row whose check box was ticked is its current row,
    ''' with the id in column 0 and "depo" or "issue" (the table it came from) in column 11.
    ''' </summary>
    Private Sub frmDepoMsg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim iRow As Integer = frmDepositeMainList.dgvRcpt.CurrentRow.Index
        strId = frmDepositeMainList.dgvRcpt.Item(0, iRow).Value
        strFrom = frmDepositeMainList.dgvRcpt.Item(11, iRow).Value
        lblChqNo.Text = "Cheque No. : " & frmDepositeMainList.dgvRcpt.Item(5, iRow).Value & "    " & frmDepositeMainList.dgvRcpt.Item(2, iRow).Value
        cmbStatus.Items.Clear()
        If strFrom = "issue" Then
            cmbStatus.Items.AddRange(New Object() {"Clear", "Cancelled"})
        Else
            cmbStatus.Items.AddRange(New Object() {"Clear", "Bounce", "Cancelled"})
        End If
        cmbStatus.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' StatusDate is today's date alone: the dashboard counts compare it with today by equality.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim cmd As New OleDbCommand
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            If strFrom = "issue" Then
                cmd.CommandText = "Update IssueCheque_Entry_tb set Status=?,StatusDate=? where Issu_ChqID=?"
            Else
                cmd.CommandText = "Update Deposite_Entry_tb set Status=?,StatusDate=? where DepositeID=?"
            End If
            cmd.Parameters.AddWithValue("@Status", cmbStatus.Text)
            cmd.Parameters.AddWithValue("@StatusDate", Date.Today)
            cmd.Parameters.AddWithValue("@ID", Val(strId))
            cmd.ExecuteNonQuery()
            con.Close()
            frmDone.ShowDialog()
            frmNewMain.showDataOnLables()
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, btnClos.Click
        Me.Close()
    End Sub

End Class
