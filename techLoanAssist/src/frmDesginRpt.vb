Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.IO
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Text
Imports System.Windows.Forms.SystemInformation
Imports CrystalDecisions

Public Class frmDesginRpt
    Dim rpt As Object
    Dim con As New OleDbConnection(constr)
    Friend rptId, strRptName As String


    Dim strLineType As String = ""
    Dim strFieldNm As String = ""
    Dim FontName As String = ""
    Dim FontSize As Double = 0.0
    Dim fontStyle1 As System.Drawing.GraphicsUnit
    Dim FontGdiCharSet As Integer = 0
    Dim FontGdiVarticalFont As Boolean = False
    Dim strLblName As String = ""
    Dim strFileName As String = ""
    Dim semicolan As Boolean = False
    Dim sqlselect As New OleDbCommand
    Dim adp As New OleDbDataAdapter
    Dim ds As New DataSet
    Dim i As Integer = 0
    Dim writer As StreamWriter

    ''' <summary>
    ''' getLoadedCrystals shows and hides pnlLoad itself. The Enter handlers are attached only after
    ''' the first preview has been built.
    ''' </summary>
    Private Sub frmDesginRpt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        getObjectfromCrystals()
        pnlLoad.Visible = False
        getLoadedCrystals()
        pnlFont.Visible = False


        '--Iterate through all defined color properties and add to the list ---
        For Each kc As System.Reflection.PropertyInfo In GetType(Drawing.Color).GetProperties(System.Reflection.BindingFlags.Public Or _
                                                      System.Reflection.BindingFlags.Static Or _
                                                       System.Reflection.BindingFlags.DeclaredOnly)

            cmbColor.Items.Add(kc.Name)

        Next

        '------Key press------
        AddHandler txtLeft.KeyUp, AddressOf OnEnter_KeyPress
        AddHandler txtRight.KeyUp, AddressOf OnEnter_KeyPress
        AddHandler txtTop.KeyUp, AddressOf OnEnter_KeyPress
        AddHandler txtBtm.KeyUp, AddressOf OnEnter_KeyPress
        AddHandler txtH.KeyUp, AddressOf OnEnter_KeyPress
        AddHandler txtW.KeyUp, AddressOf OnEnter_KeyPress
        AddHandler cmbAlign.KeyUp, AddressOf OnEnter_KeyPress
        AddHandler cmbVisible.KeyUp, AddressOf OnEnter_KeyPress
        AddHandler txtDefaultText.KeyUp, AddressOf OnEnter_KeyPress
        AddHandler cmbColor.KeyUp, AddressOf OnEnter_KeyPress
    End Sub

    Private Sub cmbColor_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cmbColor.DrawItem
        Dim g As Graphics = e.Graphics
        Dim rect As Rectangle = e.Bounds

        If e.Index >= 0 Then
            Dim colorValue As String = CType(sender, ComboBox).Items(e.Index).ToString()
            Dim c As Color = Color.FromName(colorValue)
            Dim brush As Brush = New SolidBrush(c)
            Dim textBrush As Brush = Brushes.Black
            Dim f As New Font("Segoe UI", 9, FontStyle.Regular, GraphicsUnit.Point)
            g.DrawString(colorValue, f, textBrush, rect.X, rect.Top + 5)

            ' The colour name is drawn on the left and the swatch starts 110 pixels in.
            g.FillRectangle(brush, rect.X + 110, rect.Y + 5, rect.Width - 10, rect.Height + 10)
        End If
    End Sub

    Private Sub cmbSection_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSection.SelectedIndexChanged
        getLoadedCrystals()
    End Sub

    Private Sub getObjectfromCrystals()
        ' Runs before the first preview, so the report is loaded here. The object names are also
        ' the Parameter_TextName keys of the layout rows saved by saveOnEnter.
        getCryslNm()
        cmbSection.Items.Clear()
        For idx As Integer = 0 To rpt.ReportDefinition.Sections.Count - 1
            cmbSection.Items.Add(rpt.ReportDefinition.Sections(idx).Name)
        Next
        cmbFieldNm.Items.Clear()
        For idx As Integer = 0 To rpt.ReportDefinition.ReportObjects.Count - 1
            cmbFieldNm.Items.Add(rpt.ReportDefinition.ReportObjects(idx).Name)
        Next
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click, btnCancel.Click
        Me.Close()
    End Sub

    Private Sub cmbFieldNm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFieldNm.SelectedIndexChanged
        strFieldNm = cmbFieldNm.Text
        Try
            enableObj(txtDefaultText, True)
            pnlFont.Visible = False
            Dim boxObj As BoxObject = Nothing
            Dim lineObj As LineObject = Nothing
            Dim blbImage As BlobFieldObject = Nothing

            Dim strLine As String = "LineObject"
            Dim strBox As String = "BoxObject"
            Dim strBlob As String = "BlobFieldObject"


            '===== report -----------
            Dim strTop As String = ""
            Dim strBottom As String = ""
            Dim strLeft As String = ""
            Dim strRight As String = ""
            Dim strAlign As String = ""
            Dim strWidth As String = ""
            Dim strHeight As String = ""
            Dim strColor As String = ""

            '-------Font------
            Dim strfntName As String = ""
            Dim strSize As String = ""
            Dim strStyle As String = ""
            Dim strGdiCartSet As String = ""
            Dim strGdiCartVerti As String = ""

            '-------
            Dim strTextName As String = ""
            Dim strCntSupress As String = ""
            Dim strLineWeight As String = ""
            Dim strSuppress As String = ""

            ' Kind.ToString yields the ReportObjectKind member name, which is compared with the
            ' strings above.
            strTextName = rpt.ReportDefinition.ReportObjects(strFieldNm).Kind.ToString()

            '-- Line ----
            If strTextName = strLine Then
                lineObj = rpt.ReportDefinition.ReportObjects(strFieldNm)
                enableObj(txtDefaultText, False)

                enableObj(txtTop, True)
                enableObj(txtBtm, True)
                enableObj(txtRight, True)
                enableObj(txtLeft, True)

                enableObj(txtW, False)
                enableObj(txtH, False)

                enableObj(cmbAlign, False)

                strColor = lineObj.LineColor.ToString
                strTop = lineObj.Top
                strBottom = lineObj.Bottom
                strLeft = lineObj.Left
                strRight = lineObj.Right
                strWidth = ""
                strHeight = ""
                strAlign = ""

            ElseIf strTextName = strBox Then
                boxObj = rpt.ReportDefinition.ReportObjects(strFieldNm)
                enableObj(txtDefaultText, False)

                enableObj(txtTop, True)
                enableObj(txtBtm, True)
                enableObj(txtRight, True)
                enableObj(txtLeft, True)

                enableObj(txtW, False)
                enableObj(txtH, False)

                enableObj(cmbAlign, False)

                strColor = boxObj.LineColor.ToString
                strTop = boxObj.Top
                strBottom = boxObj.Bottom
                strLeft = boxObj.Left
                strRight = boxObj.Right
                strWidth = ""
                strHeight = ""
                strAlign = ""

                '--- logos-----
            ElseIf strTextName = strBlob Then
                blbImage = rpt.ReportDefinition.ReportObjects(strFieldNm)
                enableObj(txtDefaultText, False)

                enableObj(txtTop, True)
                enableObj(txtBtm, False)
                enableObj(txtRight, False)
                enableObj(txtLeft, True)

                enableObj(txtW, True)
                enableObj(txtH, True)

                enableObj(cmbAlign, False)


                strTop = blbImage.Top
                strBottom = ""
                strLeft = blbImage.Left
                strRight = ""

                strWidth = blbImage.Width
                strHeight = blbImage.Height

                strAlign = ""


                strLineWeight = "1"
                strCntSupress = "1"
            Else
                '--Font-
                enableObj(txtTop, True)
                enableObj(txtBtm, False)
                enableObj(txtRight, False)
                enableObj(txtLeft, True)
                enableObj(txtW, True)
                enableObj(txtH, True)
                enableObj(cmbAlign, True)
                pnlFont.Visible = True

                strTop = rpt.ReportDefinition.ReportObjects(strFieldNm).Top
                strBottom = ""
                strLeft = rpt.ReportDefinition.ReportObjects(strFieldNm).Left
                strRight = ""

                strWidth = rpt.ReportDefinition.ReportObjects(strFieldNm).Width
                strHeight = rpt.ReportDefinition.ReportObjects(strFieldNm).Height

                ' The alignment is shown and saved by the name cmbAlign lists and applyDesign reads.
                Select Case rpt.ReportDefinition.ReportObjects(strFieldNm).ObjectFormat.HorizontalAlignment
                    Case CrystalDecisions.Shared.Alignment.RightAlign
                        strAlign = "Right"
                    Case CrystalDecisions.Shared.Alignment.LeftAlign
                        strAlign = "Left"
                    Case CrystalDecisions.Shared.Alignment.HorizontalCenterAlign
                        strAlign = "Center"
                    Case CrystalDecisions.Shared.Alignment.Justified
                        strAlign = "Justified"
                End Select

                strColor = rpt.ReportDefinition.ReportObjects(strFieldNm).Color.ToString

                strfntName = rpt.ReportDefinition.ReportObjects(strFieldNm).Font.Name.ToString
                strSize = rpt.ReportDefinition.ReportObjects(strFieldNm).Font.Size.ToString
                strStyle = rpt.ReportDefinition.ReportObjects(strFieldNm).Font.Style.ToString
                strGdiCartSet = rpt.ReportDefinition.ReportObjects(strFieldNm).Font.GdiCharSet.ToString
                strGdiCartVerti = rpt.ReportDefinition.ReportObjects(strFieldNm).Font.GdiVerticalFont.ToString

                lblFontNm.Text = strfntName
                lblSize.Text = strSize
                lblStyle.Text = strStyle
                ' Field objects have no Text. The fallback shows the first non-empty current value
                ' of a parameter with the same name as the field. If that also fails, the default
                ' text is cleared and disabled.
                Try
                    txtDefaultText.Text = rpt.ReportDefinition.ReportObjects(strFieldNm).Text.ToString
                Catch ex As Exception
                    Dim value As String = ""
                    Try
                        Dim pms As ParameterFieldDefinition
                        pms = rpt.DataDefinition.ParameterFields.Item(strFieldNm)
                        For Each pdv As CrystalDecisions.Shared.ParameterDiscreteValue In pms.CurrentValues
                            If pdv.Value.ToString = "" Then Continue For
                            value = pdv.Value.ToString
                            Exit For
                        Next

                        txtDefaultText.Text = value
                    Catch exp As Exception
                        txtDefaultText.Text = ""
                        enableObj(txtDefaultText, False)
                    End Try


                End Try

            End If
            strSuppress = rpt.ReportDefinition.ReportObjects(strFieldNm).ObjectFormat.EnableSuppress.ToString()

            txtTop.Text = strTop
            txtBtm.Text = strBottom
            txtLeft.Text = strLeft
            txtRight.Text = strRight

            txtW.Text = strWidth
            txtH.Text = strHeight
            cmbAlign.Text = strAlign

            ' Visible is the inverse of EnableSuppress.
            If strSuppress = "True" Then
                cmbVisible.Text = "False"
            Else
                cmbVisible.Text = "True"
            End If

            '--Color---

            If Not (strColor = "") Then
                Dim col As String

                ' Color.ToString gives "Color [Red]" for a named colour. Stripping the wrapper
                ' leaves "Red", which matches an item in cmbColor.
                col = strColor.Replace("Color [", "")
                col = col.Replace("]", "")
                cmbColor.Text = col
            End If

        Catch exp As Exception
            ' On any error the message is shown and the preview is not rebuilt.
            MsgBox(exp.Message)
            Exit Sub
        End Try

        getLoadedCrystals()
    End Sub

    Private Sub enableObj(ByVal sender As Object, ByVal blnVal As Boolean)
        sender.Enabled = blnVal

    End Sub

    Private Sub clearAll()
        pnlFont.Visible = False
    End Sub

    Private Sub getCryslNm()
        ' A new instance discards all in-memory changes made to the previous one, which is disposed;
        ' the saved layout rows are applied to it, so it shows the layout as saved.
        If rpt IsNot Nothing Then rpt.Dispose()
        rpt = New cryChqPortrait
        rptReporting.applyDesign(rpt)
    End Sub


    ''' <summary>
    ''' Every call builds a fresh report instance with the saved layout rows, and the selected
    ''' field's control values are reapplied. Values typed but not saved for other fields do not
    ''' appear in the preview.
    ''' </summary>
    Private Sub getLoadedCrystals()
        pnlLoad.Visible = True
        getCryslNm()

        Try
            For idx As Integer = 0 To rpt.ReportDefinition.ReportObjects.Count - 1

                ' All borders are set to white, then lines and boxes to silver, so those shapes
                ' stay visible in the preview. Any error stops the recolouring, but the load
                ' continues.
                rpt.ReportDefinition.ReportObjects(idx).Border.BorderColor = System.Drawing.Color.White

                If rpt.ReportDefinition.ReportObjects(idx).Kind = CrystalDecisions.Shared.ReportObjectKind.LineObject _
                Or rpt.ReportDefinition.ReportObjects(idx).Kind = CrystalDecisions.Shared.ReportObjectKind.BoxObject Then
                    rpt.ReportDefinition.ReportObjects(idx).Border.BorderColor = System.Drawing.Color.Silver

                End If
            Next
        Catch ex As Exception

        End Try

        Dim dt As New DataTable("Reporting")

        ' The report's data source is a one-row table whose only column holds the image bytes for
        ' the blob field.
        dt.Columns.Add("bkImage", Type.GetType("System.Byte[]"))


        Dim stream0 As FileStream
        Try
            ' The image file must exist under the startup folder. Both attempts open the same
            ' path.
            stream0 = New FileStream(Application.StartupPath & "\plugins\Assist Image\" & "NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Catch bkExp As Exception
            stream0 = New FileStream(Application.StartupPath & "\plugins\Assist Image\" & "NoPics.png", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        End Try
        Dim rdr0 As New BinaryReader(stream0)

        ' The file length must fit in an Int32.
        Dim by0 As Byte() = rdr0.ReadBytes(Convert.ToInt32(stream0.Length))
        rdr0.Close()

        Dim dr0 As DataRow
        dr0 = dt.NewRow
        dr0("bkImage") = by0
        dt.Rows.Add(dr0)

        rpt.SetDataSource(dt)


        'Section 3
        rpt.SetParameterValue("paramD1", "0")
        rpt.SetParameterValue("paramD2", "1")

        rpt.SetParameterValue("paramM1", "1")
        rpt.SetParameterValue("paramM2", "1")

        'Section 1
        rpt.SetParameterValue("paramY1", "2")
        rpt.SetParameterValue("paramY2", "0")
        rpt.SetParameterValue("paramY3", "1")
        rpt.SetParameterValue("paramY4", "7")

        rpt.SetParameterValue("paramPayName", "****John Sample**** ".ToUpper)
        rpt.SetParameterValue("paramAmtInWords", "****Ten Thousand five  hundred thirty three twenty paiseonly****".ToUpper)
        rpt.SetParameterValue("paramAmt", "10000")
        rpt.SetParameterValue("paramCross", "A/C payee")


        '-------------------
        ChangesONEnterCrystl()
        CrystalReportViewer1.ReportSource = rpt
        pnlLoad.Visible = False
    End Sub

    Private Sub ChangesONEnterCrystl()

        ' With nothing selected, the freshly built report is shown unchanged.
        If strFieldNm = "" Then Exit Sub


        Dim lineObj As LineObject
        Dim strKindObj As String

        strLineType = ""
        Dim strLine As String = "LineObject"
        Dim strBox As String = "BoxObject"
        Dim strBlob As String = "BlobFieldObject"

        strKindObj = rpt.ReportDefinition.ReportObjects(strFieldNm).Kind.ToString()

        Try
            ' Lines, boxes and blob images only take position or size here. Text and field objects
            ' take alignment, size, position, font and text.
            If strKindObj = strLine Or strKindObj = strBlob Or strKindObj = strBox Then
                If strKindObj = strLine Then
                    lineObj = rpt.ReportDefinition.ReportObjects(strFieldNm)
                    Dim lleft As Integer = lineObj.Left
                    Dim lRight As Integer = lineObj.Right
                    ' Equal Left and Right sets strLineType to "Horizontal", which makes
                    ' OnEnter_KeyPress copy Left and Right into each other. Any other line gets
                    ' "Vertical", and Top and Bottom are copied instead.
                    If lleft = lRight Then
                        strLineType = "Horizontal"
                    Else
                        strLineType = "Vertical"
                    End If

                    '-- set Position--
                    lineObj.Top = lineObj.Bottom
                    lineObj.Bottom = lineObj.Top

                    lineObj.Right = lineObj.Left
                    ' Text box strings are converted by late binding. A non-numeric or empty entry
                    ' throws, and the outer catch then skips every later step, including the
                    ' suppress setting.
                    lineObj.Bottom = txtBtm.Text
                    lineObj.Top = lineObj.Bottom
                    lineObj.Left = txtLeft.Text
                    lineObj.Right = txtRight.Text
                    lineObj.Top = txtTop.Text

                    lineObj.LineStyle = CrystalDecisions.Shared.LineStyle.SingleLine
                    '--------

                ElseIf strKindObj = strBlob Then
                    rpt.ReportDefinition.ReportObjects(strFieldNm).Width = txtW.Text
                    rpt.ReportDefinition.ReportObjects(strFieldNm).Height = txtH.Text

                Else
                    ' Boxes take all four edges.
                    rpt.ReportDefinition.ReportObjects(strFieldNm).Bottom = txtBtm.Text
                    rpt.ReportDefinition.ReportObjects(strFieldNm).Right = txtRight.Text
                    rpt.ReportDefinition.ReportObjects(strFieldNm).Top = txtTop.Text
                    rpt.ReportDefinition.ReportObjects(strFieldNm).Left = txtLeft.Text
                End If
            Else
                Select Case cmbAlign.Text
                    Case "Right"
                        rpt.ReportDefinition.ReportObjects(strFieldNm).ObjectFormat.HorizontalAlignment = CrystalDecisions.Shared.Alignment.RightAlign
                    Case "Left"
                        rpt.ReportDefinition.ReportObjects(strFieldNm).ObjectFormat.HorizontalAlignment = CrystalDecisions.Shared.Alignment.LeftAlign
                    Case "Center"
                        rpt.ReportDefinition.ReportObjects(strFieldNm).ObjectFormat.HorizontalAlignment = CrystalDecisions.Shared.Alignment.HorizontalCenterAlign
                    Case "Justified"
                        rpt.ReportDefinition.ReportObjects(strFieldNm).ObjectFormat.HorizontalAlignment = CrystalDecisions.Shared.Alignment.Justified
                End Select
                rpt.ReportDefinition.ReportObjects(strFieldNm).Width = txtW.Text
                rpt.ReportDefinition.ReportObjects(strFieldNm).Height = txtH.Text
                rpt.ReportDefinition.ReportObjects(strFieldNm).Top = txtTop.Text
                rpt.ReportDefinition.ReportObjects(strFieldNm).Left = txtLeft.Text
                '-- font
                Try

                    ' FontName and the other font fields are set only in btnFont_Click. Until then
                    ' the size is 0, the Font constructor throws, and the catch leaves the report
                    ' font as designed. Once set, the chosen font is applied at every rebuild to
                    ' whichever text or field object is selected, including one selected later.
                    Dim fnt As New Font(FontName, FontSize, fontStyle1, GraphicsUnit.Point, FontGdiCharSet, FontGdiVarticalFont)
                    rpt.ReportDefinition.ReportObjects(strFieldNm).ApplyFont(fnt)
                Catch exp As Exception

                End Try
                '-- Value
                Try
                    ' Only objects with a writable Text take the default text. For field objects
                    ' the call throws and is ignored.
                    rpt.ReportDefinition.ReportObjects(strFieldNm).Text = txtDefaultText.Text
                Catch exp As Exception

                End Try

            End If
            '---Suppress
            If cmbVisible.Text = "False" Then
                rpt.ReportDefinition.ReportObjects(strFieldNm).ObjectFormat.EnableSuppress = True
            Else
                rpt.ReportDefinition.ReportObjects(strFieldNm).ObjectFormat.EnableSuppress = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OnEnter_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' With no field chosen there is nothing to save or move.
            If strFieldNm = "" Then Exit Sub
            ' strLineType is reset at each rebuild and set only for lines. The else branch
            ' therefore copies Top and Bottom only for a line whose Left and Right differ.
            If strLineType <> "Vertical" Then
                Dim strbtn As String = rpt.ReportDefinition.ReportObjects(strFieldNm).Kind.ToString()
                Dim strLine As String = "LineObject"
                If strbtn = strLine Then
                    If sender.Name.ToString = "txtLeft" Then
                        txtRight.Text = txtLeft.Text
                    Else
                        txtLeft.Text = txtRight.Text
                    End If
                End If
            Else
                If sender.Name.ToString = "txtTop" Then
                    txtBtm.Text = txtTop.Text
                Else
                    txtTop.Text = txtBtm.Text

                End If

            End If
            ' Values are saved first, then the preview is rebuilt from the control values.
            saveOnEnter()
            getLoadedCrystals()
        End If
    End Sub

    Private Sub saveOnEnter()
        Dim sqlupdate As New OleDbCommand
        Try
            ' An open connection is closed first, so Open does not throw on a connection left open
            ' by an earlier call.
            If con.State <> ConnectionState.Closed Then con.Close()
            con.Open()
            sqlupdate.Connection = con
            ' OLE DB binds the ? placeholders by position and ignores the parameter names. The
            ' AddWithValue calls below must stay in the same order as the placeholders in this
            ' text.
            sqlupdate.CommandText = "Update Desg_Default_Report_OthDetails_tb set Align_Left=?,Align_Right=?,Align_Top=?,Align_Bottom=?,Label_Width=?,Label_Height=?,Label_ForeColor=?,Label_Alignment=?,Align_Suppress=?,Align_Status='Changed',Default_Text=?" & " where Parameter_TextName=? and RepID=" & rptId & ""
            sqlupdate.Parameters.AddWithValue("@Align_Left", Trim(txtLeft.Text))
            sqlupdate.Parameters.AddWithValue("@Align_Right", Trim(txtRight.Text))
            sqlupdate.Parameters.AddWithValue("@Align_Top", Trim(txtTop.Text))
            sqlupdate.Parameters.AddWithValue("@Align_Bottom", Trim(txtBtm.Text))
            sqlupdate.Parameters.AddWithValue("@Label_Width", Trim(txtW.Text))
            sqlupdate.Parameters.AddWithValue("@Label_Height", Trim(txtH.Text))
            sqlupdate.Parameters.AddWithValue("@Label_ForeColor", Trim(cmbColor.Text))
            sqlupdate.Parameters.AddWithValue("@Label_Alignment", Trim(cmbAlign.Text))
            ' Taken from cmbVisible as ChangesONEnterCrystl applies it: this runs before the
            ' rebuild, so the report object still holds the state from before the current Enter.
            sqlupdate.Parameters.AddWithValue("@Align_Suppress", CStr(cmbVisible.Text = "False"))
            sqlupdate.Parameters.AddWithValue("@Default_Text", Trim(txtDefaultText.Text))
            sqlupdate.Parameters.AddWithValue("@Parameter_TextName", cmbFieldNm.Text)
            sqlupdate.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Error during Saving layout : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This also handles btnConcat. The dialog result is not checked, so on Cancel the dialog's
    ''' current font is still copied.
    ''' </summary>
    Private Sub btnFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFont.Click, btnConcat.Click
        '-----font click
        fntDg.ShowDialog(Me)
        FontName = fntDg.Font.Name
        FontSize = fntDg.Font.Size
        fontStyle1 = fntDg.Font.Style
        FontGdiCharSet = fntDg.Font.GdiCharSet
        FontGdiVarticalFont = fntDg.Font.GdiVerticalFont
        lblFontNm.Text = FontName
        lblSize.Text = FontSize

        getLoadedCrystals()

    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ' The file name carries today's date as dd-MM-yyyy. "Invoice" selects InvoiceExport after
        ' the three common tables.
        ExportDetails(rptId, "Invoice Design - selretix solution - [" & Format(Date.Now(), "dd-MM-yyyy") & "].tes", "Invoice", txtInvExp)
    End Sub

    ''' <summary>
    ''' All tables are written in sequence into one file. This uses the form-level writer, command,
    ''' adapter and data set, so calls must not overlap.
    ''' </summary>
    Private Sub ExportDetails(ByVal strId As String, ByVal strFileNm As String, ByVal ExportFrom As String, ByVal txt As TextBox)
        fld.RootFolder = Environment.SpecialFolder.Desktop

        If (fld.ShowDialog(Me) = DialogResult.OK) Then
            strFileName = fld.SelectedPath & "\" & strFileNm
            txt.Text = strFileName
            Try
                semicolan = False
                If (con.State <> ConnectionState.Closed) Then con.Close()
                con.Open()

                sqlselect.Connection = con
                sqlselect.CommandText = "select * from  Desg_Default_Report_Details   where  RepID=" & strId
                ' --------- export 1----------

                adp.SelectCommand = sqlselect
                adp.Fill(ds, "Export1")


                ' StreamWriter on a path creates the file or overwrites an existing one.
                writer = New StreamWriter(strFileName)
                ' The form field i is never changed in this class, so it stays 0. This test
                ' therefore only means the table has at least one row, and an empty table writes
                ' nothing.
                If i <= ds.Tables("Export1").Rows.Count - 1 Then
                    DataTable2CSV(ds.Tables("Export1"), strFileName, "$")
                End If
                ' Fill appends to an existing table of the same name, so rows are cleared after
                ' each write. A later export into the same table name, including a second export
                ' run, then starts empty.
                ds.Tables("Export1").Rows.Clear()

                '---- export 2...........
                sqlselect.CommandText = "select * from Desg_Default_Report_OthDetails_tb where RepID= " & strId

                adp.SelectCommand = sqlselect
                adp.Fill(ds, "Export2")


                If i <= ds.Tables("Export2").Rows.Count - 1 Then
                    DataTable2CSV(ds.Tables("Export2"), strFileName, "$")
                End If
                ds.Tables("Export2").Rows.Clear()

                '---- export 3...........
                sqlselect.CommandText = "select * from Desg_Default_Report_Concat_Details_tb where RepID=" & strId

                adp.SelectCommand = sqlselect
                adp.Fill(ds, "Export5")


                If i <= ds.Tables("Export5").Rows.Count - 1 Then
                    DataTable2CSV(ds.Tables("Export5"), strFileName, "$")
                End If
                ds.Tables("Export5").Rows.Clear()
                '-----Invoice Export------
                If ExportFrom = "Invoice" Then
                    InvoiceExport(strId)
                ElseIf ExportFrom = "Challan" Then
                    ChallanExport(strId)
                ElseIf ExportFrom = "Quotation" Then
                    QuoteExport(strId)
                ElseIf ExportFrom = "Service Invoice" Then
                    ServiceInvoiceExport(strId)
                End If

                MsgBox("Done")
                If Not writer Is Nothing Then writer.Close()

            Catch ex As Exception
                MsgBox("Error during Exporting : " & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Each row becomes one line, with column values joined by sepChar. Every row except the last
    ''' gets a trailing "^" when there is more than one row. The last row gets ";" only while
    ''' semicolan is False. Example with two rows of columns A and B and "$": "a1$b1^", then
    ''' "a2$b2;". Output goes through the form-level writer, and filename is not used.
    ''' </summary>
    Public Sub DataTable2CSV(ByVal table As DataTable, ByVal filename As String, ByVal sepChar As String)
        Try

            Dim sep As String = ""
            Dim builder As New StringBuilder
            For Each row As DataRow In table.Rows
                sep = ""
                builder = New StringBuilder
                For Each col As DataColumn In table.Columns
                    ' A DBNull cell is appended as an empty string.
                    builder.Append(sep).Append(row(col.ColumnName))

                    sep = sepChar	  '-- Here seperator is define
                Next
                If table.Rows.IndexOf(row) = table.Rows.Count - 1 And semicolan = False Then
                    sep = ";"
                    builder.Append(sep)

                ElseIf table.Rows.Count > 1 And table.Rows.IndexOf(row) < table.Rows.Count - 1 Then
                    sep = "^"
                    builder.Append(sep)

                End If

                writer.WriteLine(builder.ToString())

            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ChallanExport(ByVal repID As String)
        ' Set before the only table, so its last row has no ";" terminator.
        semicolan = True
        '---- export 3...........
        sqlselect.CommandText = "select * from Challan_AlignCumFormulaSetting_tb where RepID=" & repID & " order by Challan_Set_Id"

        adp.SelectCommand = sqlselect
        adp.Fill(ds, "Export3")


        If Not i > ds.Tables("Export3").Rows.Count - 1 Then
            DataTable2CSV(ds.Tables("Export3"), strFileName, "$")
        End If
        ds.Tables("Export3").Rows.Clear()

    End Sub

    Private Sub InvoiceExport(ByVal repID As String)
        '---- export 3...........
        sqlselect.CommandText = "select * from InvGrd_AlignCumFormulaSetting_tb where RepID=" & repID & " order by InvGrd_Set_Id"


        adp.SelectCommand = sqlselect
        adp.Fill(ds, "Export3")


        If i <= ds.Tables("Export3").Rows.Count - 1 Then
            DataTable2CSV(ds.Tables("Export3"), strFileName, "$")
        End If
        ds.Tables("Export3").Rows.Clear()

        ' --------- export 4 ----------
        semicolan = True
        sqlselect.CommandText = "select * from Inv_AlignCumFormulaSetting_tb where RepID=" & repID & " order by Inv_Set_Id"

        adp.SelectCommand = sqlselect
        adp.Fill(ds, "Export4")


        If i <= ds.Tables("Export4").Rows.Count - 1 Then
            DataTable2CSV(ds.Tables("Export4"), strFileName, "$")
        End If
        ds.Tables("Export4").Rows.Clear()
    End Sub

    Private Sub ServiceInvoiceExport(ByVal repID As String)
        '---- export 3...........
        sqlselect.CommandText = "select * from InvGrdSer_AlignCumFormulaSetting_tb where RepID=" & repID & " order by InvGrd_Set_Id"


        adp.SelectCommand = sqlselect
        adp.Fill(ds, "Export3")


        If i <= ds.Tables("Export3").Rows.Count - 1 Then
            DataTable2CSV(ds.Tables("Export3"), strFileName, "$")
        End If
        ds.Tables("Export3").Rows.Clear()

        ' --------- export 4 ----------
        semicolan = True
        sqlselect.CommandText = "select * from InvSer_AlignCumFormulaSetting_tb where RepID=" & repID & " order by Inv_Set_Id"

        adp.SelectCommand = sqlselect
        adp.Fill(ds, "Export4")


        If i <= ds.Tables("Export4").Rows.Count - 1 Then
            DataTable2CSV(ds.Tables("Export4"), strFileName, "$")
        End If
        ds.Tables("Export4").Rows.Clear()

    End Sub

    Private Sub QuoteExport(ByVal repID As String)
        ' Set before the only table, so its last row has no ";" terminator.
        semicolan = True
        '---- export 3...........
        sqlselect.CommandText = "select * from Quot_AlignCumFormulaSetting_tb where RepID=" & repID & " order by Quot_Set_Id"

        adp.SelectCommand = sqlselect
        adp.Fill(ds, "Export3")


        If Not i > ds.Tables("Export3").Rows.Count - 1 Then
            DataTable2CSV(ds.Tables("Export3"), strFileName, "$")
        End If
        ds.Tables("Export3").Rows.Clear()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        saveOnEnter()
    End Sub
End Class
