Public Class frmPrintPopUp
    Friend strIssueId As String = ""    'Issu_ChqID of the cheque to print

    ''' <summary>
    ''' Prints the front of the cheque in the chosen mode, as frmIssueList does when the print mode
    ''' is set, and leaves the mode in frmIssueList.strTempPrintMode for the back side.
    ''' </summary>
    Private Sub btnPortrait_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPortrait.Click
        frmIssueList.strTempPrintMode = "Portrait"
        rptReporting.strID = strIssueId
        rptReporting.strExport = "Print"
        rptReporting.lblChqMode.Text = "Portrait"
        If strCryPortNm = "crystlPort_Sky" Then
            rptReporting.rpt = New crystlPort_Sky
        Else
            rptReporting.rpt = New cryChqPortrait
        End If
        Me.Close()
        rptReporting.rptChqPrint()
    End Sub

    Private Sub btnLanscap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLanscap.Click
        frmIssueList.strTempPrintMode = "Lanscap"
        rptReporting.strID = strIssueId
        rptReporting.strExport = "Print"
        rptReporting.lblChqMode.Text = "Landscap"
        rptReporting.rpt = New cryChqLandscap
        Me.Close()
        rptReporting.rptChqPrint()
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, btnClos.Click
        Me.Close()
    End Sub

End Class
