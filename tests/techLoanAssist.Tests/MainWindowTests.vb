Imports techLoanAssist

''' <summary>The main window's menu shortcuts and their visible links open the forms of their jobs.</summary>
Public Class MainWindowTests

    ''' <summary>Runs the action and returns the name of the form it showed (closed again at once).</summary>
    Private Shared Function Opens(formName As String, action As Action) As String
        Dim shown As String = ""
        ' The handler records the shown form's name and closes it, so no case leaves a window open
        ' for the next; if the form never appears, the empty string comes back and the caller's
        ' equality check fails.
        Ui.WhenShown(formName, Sub(f)
                                   shown = f.Name
                                   f.Close()
                               End Sub)
        action()
        ' Pumping after the action lets the show and the handler run before the recorded name is
        ' returned.
        Ui.Pump()
        Return shown
    End Function

    <Fact>
    Public Sub EachMenuItemAndLinkOpensItsForm()
        Ui.Run(Sub()
                   Dim main = Ui.Forms.frmNewMain
                   ' Each tuple holds a menu item, the visible control that does the same job, and
                   ' the expected form name; the cast on the first control types that slot as
                   ' Control, so labels and pictures can share it.
                   Dim cases = {(main.AddNewCustMnu, CType(main.mnuAddCust, Control), "frmCreateCust"),
                                (main.custlistCustMnu, main.mnuCustList, "frmCustList"),
                                (main.NewBankToolStripMenuItem, main.mnuAddBnk, "frmBankDetails"),
                                (main.BnkLstToolStripMenuItem, main.mnuBnkList, "frmBankList"),
                                (main.AddChqToolStripMenuItem, main.mnuNewChq, "frmChqBookDtls"),
                                (main.ChqLstToolStripMenuItem, main.mnuChqList, "frmChqBookList"),
                                (main.AddNewIssueToolStripMenuItem, main.mnuIssue, "frmIssueCheqDtls"),
                                (main.IssueListToolStripMenuItem, main.mnuIssueLst, "frmIssueList"),
                                (main.AddNewDepToolStripMenuItem, main.mnuDeposite, "frmDepositeDetails"),
                                (main.DepListToolStripMenuItem, main.mnuDepList, "frmDepositList"),
                                (main.AddPDCToolStripMenuItem, main.mnuAddPDC, "frmPDCDetails"),
                                (main.PDCListToolStripMenuItem, main.mnuRtLoanLst, "frmPDCList"),
                                (main.NewWithToolStripMenuItem, main.mnuNewWithdraw, "frmCashWithdraw"),
                                (main.WithdListToolStripMenuItem, main.mnuWithdrawList, "frmCashWithdrawList"),
                                (main.ReportsToolStripMenuItem, main.lblRpt, "frmDesginRpt"),
                                (main.chanPasSetMnu, main.picChange, "frmChangePassWord")}
                   For Each c In cases
                       ' Each form is opened twice: first from the menu item, then from its linked
                       ' control.
                       Assert.Equal(c.Item3, Opens(c.Item3, Sub() c.Item1.PerformClick()))
                       ' The two withdraw links and the key picture answer a mouse press, the others a click.
                       If c.Item3.StartsWith("frmCashWithdraw") OrElse c.Item3 = "frmChangePassWord" Then
                           ' The press is the left button, one click, at point (1, 1), with no
                           ' wheel movement.
                           Assert.Equal(c.Item3, Opens(c.Item3, Sub() Raise(c.Item2, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))))
                       Else
                           Assert.Equal(c.Item3, Opens(c.Item3, Sub() Raise(c.Item2, "OnClick", EventArgs.Empty)))
                       End If
                   Next
                   ' Each dashboard tile, count or caption, opens the drill-down in its own mode.
                   Dim tiles = {(main.lblShowTotalProcess, main.Label2, "Inprocess"), (main.lblShowBounce, main.Label3, "bounce"),
                                (main.lblShowIssuedChq, main.Label4, "Issued"), (main.lblShowDlyClear, main.Label5, "Clear")}
                   For Each t In tiles
                       For Each lbl In {t.Item1, t.Item2}
                           ' Clearing the mode first means the check below proves this very click
                           ' set it, not a value left by the previous label.
                           main.strReportFrom = ""
                           Assert.Equal("frmDepositeMainList", Opens("frmDepositeMainList", Sub() Raise(lbl, "OnClick", EventArgs.Empty)))
                           ' The mode is read from the main window after the drill-down has been
                           ' shown and closed.
                           Assert.Equal(t.Item3, main.strReportFrom)
                       Next
                   Next
               End Sub)
    End Sub

End Class
