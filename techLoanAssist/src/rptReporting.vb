Imports System.Data.OleDb
Imports System.IO

Public Class rptReporting
    Dim con As New OleDbConnection(constr)
    Friend rpt As Object                'the cheque report, set by the caller before rptChqPrint
    Friend strID As String = ""         'Issu_ChqID of the cheque, kept for the back side
    Friend strExport As String = ""     '"Print": the report is shown to be printed

    ''' <summary>
    ''' Fills rpt from the IssueCheque_Entry_tb row strID and shows it. Only cryChqPortrait takes the
    ''' changes saved by the cheque designer (frmDesginRpt works on that report alone).
    ''' </summary>
    Friend Sub rptChqPrint()
        setImage()
        If TypeOf rpt Is cryChqPortrait Then
            applyDesign(rpt)
        End If
        fillCheque()
        CrystalReportViewer1.ReportSource = rpt
        Me.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows the back side report of the cheque strID with its BackSideDetails: strMode is the mode
    ''' the front was printed in ("Portrait" or "Lanscap").
    ''' </summary>
    Friend Sub rptChqPrintBack(ByVal strMode As String)
        If strMode = "Lanscap" Then
            rpt = New cryCheqLandscapBack
            setImage()
        Else
            rpt = New cryChqPortraitBack
            setImage()
            ' The portrait back holds the front's fields too (suppressed), so they are filled alike.
            fillCheque()
        End If
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "select BackSideDetails from IssueCheque_Entry_tb where Issu_ChqID=?"
            cmd.Parameters.AddWithValue("@Issu_ChqID", strID)
            da.SelectCommand = cmd
            da.Fill(ds, "Back")
            con.Close()
            If ds.Tables("Back").Rows.Count - 1 >= 0 Then
                rpt.SetParameterValue("paramBack", ds.Tables("Back").Rows(0).Item("BackSideDetails").ToString)
            End If
        Catch ex As Exception
        End Try
        CrystalReportViewer1.ReportSource = rpt
        Me.ShowDialog()
    End Sub

    ''' <summary>
    ''' The blob field's data source: a one-row table with the image bytes, as the designer's
    ''' preview gives it.
    ''' </summary>
    Private Sub setImage()
        Dim dt As New DataTable("Reporting")
        dt.Columns.Add("bkImage", Type.GetType("System.Byte[]"))
        Dim dr As DataRow = dt.NewRow
        dr("bkImage") = File.ReadAllBytes(Application.StartupPath & "\plugins\Assist Image\" & "NoPics.png")
        dt.Rows.Add(dr)
        rpt.SetDataSource(dt)
    End Sub

    ''' <summary>
    ''' Sets the cheque's parameters: payee and words with the sign characters and in upper case
    ''' as the general settings say, the amount, the cheque date digit by digit (DDMMYYYY) and the
    ''' crossing from the cheque type.
    ''' </summary>
    Private Sub fillCheque()
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "select c.Cheque_Date,c.Cheque_Amt,c.Cheque_Type,p.Party_Name from IssueCheque_Entry_tb c left join Party_Details_tb p on c.Party_ID=p.Party_ID where c.Issu_ChqID=?"
            cmd.Parameters.AddWithValue("@Issu_ChqID", strID)
            da.SelectCommand = cmd
            da.Fill(ds, "Chq")
            con.Close()
            If ds.Tables("Chq").Rows.Count - 1 < 0 Then Exit Sub

            Dim strPayName As String = ds.Tables("Chq").Rows(0).Item("Party_Name").ToString
            Dim strAmtInWords As String = AmtInWords(Val(ds.Tables("Chq").Rows(0).Item("Cheque_Amt").ToString))
            If strChkSettSign = "True" Then
                strPayName = strSignOnCheque & strPayName & strSignOnCheque
                strAmtInWords = strSignOnCheque & strAmtInWords & strSignOnCheque
            End If
            If strChkUpper = "True" Then
                strPayName = strPayName.ToUpper
                strAmtInWords = strAmtInWords.ToUpper
            End If
            rpt.SetParameterValue("paramPayName", strPayName)
            rpt.SetParameterValue("paramAmtInWords", strAmtInWords)
            rpt.SetParameterValue("paramAmt", applyRuppeesformat(Val(ds.Tables("Chq").Rows(0).Item("Cheque_Amt").ToString)))

            Dim strDt As String = Format(ds.Tables("Chq").Rows(0).Item("Cheque_Date"), "ddMMyyyy")
            rpt.SetParameterValue("paramD1", strDt.Substring(0, 1))
            rpt.SetParameterValue("paramD2", strDt.Substring(1, 1))
            rpt.SetParameterValue("paramM1", strDt.Substring(2, 1))
            rpt.SetParameterValue("paramM2", strDt.Substring(3, 1))
            rpt.SetParameterValue("paramY1", strDt.Substring(4, 1))
            rpt.SetParameterValue("paramY2", strDt.Substring(5, 1))
            rpt.SetParameterValue("paramY3", strDt.Substring(6, 1))
            rpt.SetParameterValue("paramY4", strDt.Substring(7, 1))

            ' An "Account Only" cheque is crossed A/C Payee; a bearer cheque has no crossing lines.
            If ds.Tables("Chq").Rows(0).Item("Cheque_Type").ToString = "Account Only" Then
                rpt.SetParameterValue("paramCross", "A/C Payee")
            Else
                rpt.SetParameterValue("paramCross", "")
                rpt.ReportDefinition.ReportObjects("lnCross1").ObjectFormat.EnableSuppress = True
                rpt.ReportDefinition.ReportObjects("lnCross2").ObjectFormat.EnableSuppress = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Applies the layout rows the cheque designer saved (RepID 1, Align_Status 'Changed') to the
    ''' report objects of the same name, per kind as frmDesginRpt.ChangesONEnterCrystl does. A field
    ''' object's Default_Text is the preview's sample value, so only a text object takes it. The
    ''' designer applies them too, each time it builds its report.
    ''' </summary>
    Friend Shared Sub applyDesign(ByVal rpt As Object)
        Dim con As New OleDbConnection(constr)
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Try
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            cmd.Connection = con
            cmd.CommandText = "select * from Desg_Default_Report_OthDetails_tb where RepID=? and Align_Status='Changed'"
            cmd.Parameters.AddWithValue("@RepID", 1)
            da.SelectCommand = cmd
            da.Fill(ds, "Desg")
            con.Close()
        Catch ex As Exception
            Exit Sub
        End Try
        For Each dr As DataRow In ds.Tables("Desg").Rows
            Try
                Dim obj As Object = rpt.ReportDefinition.ReportObjects(dr("Parameter_TextName").ToString)
                obj.ObjectFormat.EnableSuppress = (dr("Align_Suppress").ToString = "True")
                Select Case obj.Kind.ToString
                    Case "LineObject"
                        obj.Left = dr("Align_Left").ToString
                        obj.Right = dr("Align_Right").ToString
                        obj.Top = dr("Align_Top").ToString
                        obj.Bottom = dr("Align_Bottom").ToString
                    Case "BlobFieldObject"
                        obj.Width = dr("Label_Width").ToString
                        obj.Height = dr("Label_Height").ToString
                    Case "TextObject", "FieldObject"
                        Select Case dr("Label_Alignment").ToString
                            Case "Right"
                                obj.ObjectFormat.HorizontalAlignment = CrystalDecisions.Shared.Alignment.RightAlign
                            Case "Left"
                                obj.ObjectFormat.HorizontalAlignment = CrystalDecisions.Shared.Alignment.LeftAlign
                            Case "Center"
                                obj.ObjectFormat.HorizontalAlignment = CrystalDecisions.Shared.Alignment.HorizontalCenterAlign
                            Case "Justified"
                                obj.ObjectFormat.HorizontalAlignment = CrystalDecisions.Shared.Alignment.Justified
                        End Select
                        If obj.Kind.ToString = "TextObject" Then
                            obj.Text = dr("Default_Text").ToString
                        End If
                        obj.Left = dr("Align_Left").ToString
                        obj.Top = dr("Align_Top").ToString
                        obj.Width = dr("Label_Width").ToString
                        obj.Height = dr("Label_Height").ToString
                End Select
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>
    ''' The amount in words the Indian way (thousand, lakh, crore), rupees and then paise:
    ''' 150000.5 gives "One Lakh Fifty Thousand and Fifty Paise Only".
    ''' </summary>
    Friend Function AmtInWords(ByVal dblAmt As Double) As String
        Dim decAmt As Decimal = Math.Round(CDec(dblAmt), 2)
        Dim lngRupees As Long = Decimal.Truncate(decAmt)
        Dim intPaise As Integer = CInt((decAmt - lngRupees) * 100)
        AmtInWords = NumInWords(lngRupees)
        If intPaise > 0 Then
            If AmtInWords <> "" Then AmtInWords = AmtInWords & " and "
            AmtInWords = AmtInWords & NumInWords(intPaise) & " Paise"
        End If
        If AmtInWords = "" Then AmtInWords = "Zero"
        AmtInWords = AmtInWords & " Only"
    End Function

    Private Function NumInWords(ByVal lngNo As Long) As String
        Dim strOnes() As String = {"", "One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine", "Ten", _
                                   "Eleven", "Twelve", "Thirteen", "Fourteen", "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"}
        Dim strTens() As String = {"", "", "Twenty", "Thirty", "Forty", "Fifty", "Sixty", "Seventy", "Eighty", "Ninety"}
        If lngNo >= 10000000 Then Return Trim(NumInWords(lngNo \ 10000000) & " Crore " & NumInWords(lngNo Mod 10000000))
        If lngNo >= 100000 Then Return Trim(NumInWords(lngNo \ 100000) & " Lakh " & NumInWords(lngNo Mod 100000))
        If lngNo >= 1000 Then Return Trim(NumInWords(lngNo \ 1000) & " Thousand " & NumInWords(lngNo Mod 1000))
        If lngNo >= 100 Then Return Trim(NumInWords(lngNo \ 100) & " Hundred " & NumInWords(lngNo Mod 100))
        If lngNo >= 20 Then Return Trim(strTens(lngNo \ 10) & " " & strOnes(lngNo Mod 10))
        Return strOnes(lngNo)
    End Function

    Private Sub picPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPrint.Click
        rpt.PrintToPrinter(1, False, 0, 0)
    End Sub

    Private Sub picPrint_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPrint.MouseEnter
        picPrint.BackgroundImage = My.Resources.P_Print_O
    End Sub

    Private Sub picPrint_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picPrint.MouseLeave
        picPrint.BackgroundImage = My.Resources.P_Print_N
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, Button1.Click
        Me.Close()
    End Sub

End Class
