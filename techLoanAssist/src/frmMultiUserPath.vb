Imports System.Data.OleDb
''' <summary>
''' The shared database's path: MultiUser_Path.Path in the database on this computer (constrTemp),
''' which mdlConnect.connection() reads once, when the program starts. No row means this computer's
''' own database.
''' </summary>
Public Class frmMultiUserPath
    Dim con As New OleDbConnection(constrTemp)

    Private Sub frmMultiUserPath_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cmd As New OleDbCommand
        txtPath.Text = ""
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            ' Only the first row is read; with none, or when the query fails, the box stays blank.
            cmd.CommandText = "select Path from MultiUser_Path"
            Dim dr As OleDbDataReader = cmd.ExecuteReader
            If dr.Read Then txtPath.Text = dr("Path").ToString
            dr.Close()
            con.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBrowse.Click
        If OpenFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            txtPath.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub picSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles picSave.Click
        ' A blank path is refused here; removing the path is btnClear's job.
        If isBlank(txtPath.Text) Then
            frmMessgage.strMsgType = "Info"
            frmMessgage.strMsgButton = "Diff"
            frmMessgage.btnClose.Visible = False
            frmMessgage.btnOk.Visible = True
            frmMessgage.btnOk.Text = "Ok"
            frmMessgage.lblMessage.Text = "Please Select the Shared Database"
            frmMessgage.ShowDialog(Me)
            btnBrowse.Select()
            Exit Sub
        End If
        ' Spaces around the chosen path are trimmed before it is stored.
        savePath(Trim(txtPath.Text))
    End Sub

    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClear.Click
        savePath("")
    End Sub

    ''' <summary>
    ''' The table keeps one row at most: connection() takes the first row's path, even a blank one,
    ''' so clearing deletes the row.
    ''' </summary>
    Private Sub savePath(ByVal strPath As String)
        Dim cmd As New OleDbCommand
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            ' The old row is deleted first, so the table never holds more than one row.
            cmd.CommandText = "delete from MultiUser_Path"
            cmd.ExecuteNonQuery()
            ' An empty path stops after the delete and leaves no row, which means this computer's
            ' own database.
            If strPath <> "" Then
                cmd.CommandText = "insert into MultiUser_Path(Path) values(?)"
                cmd.Parameters.AddWithValue("?", strPath)
                cmd.ExecuteNonQuery()
            End If
            con.Close()
        Catch ex As Exception
            ' On failure the message shows and the form stays open without the confirmation.
            MsgBox(ex.Message)
            Exit Sub
        End Try
        frmDone.ShowDialog(Me)
        Me.Close()
    End Sub

    Private Sub picClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles picClose.Click, btnClos.Click
        Me.Close()
    End Sub

End Class
