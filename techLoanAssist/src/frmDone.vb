Public Class frmDone

    ''' <summary>
    ''' The "saved" confirmation: it closes itself after a moment, or at once on a key or a click.
    ''' </summary>
    Private Sub frmDone_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        timClose.Start()
    End Sub

    Private Sub timClose_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timClose.Tick
        timClose.Stop()
        Me.Close()
    End Sub

    Private Sub frmDone_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Me.Close()
    End Sub

    Private Sub picDone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picDone.Click, Me.Click
        Me.Close()
    End Sub

End Class
