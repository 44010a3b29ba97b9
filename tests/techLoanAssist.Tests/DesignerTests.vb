Imports System.IO
Imports techLoanAssist

''' <summary>The cheque layout designer (frmDesginRpt) on the seeded layout rows of cryChqPortrait (RepID 1).</summary>
Public Class DesignerTests

    ''' <summary>
    ''' Shows the designer for the layout whose RepID is "1". rptId is set before Show so it is
    ''' already in place when the form's load handlers run. Ui.Pump then lets those handlers fill
    ''' the combos and the preview before the test reads them.
    ''' </summary>
    Private Shared Function OpenDesigner() As frmDesginRpt
        Dim f = Ui.Forms.frmDesginRpt
        f.rptId = "1"
        f.Show()
        Ui.Pump()
        Return f
    End Function

    ''' <summary>Raises KeyUp with Enter on the control, as a key press there does.</summary>
    Private Shared Sub PressEnter(ctl As Control)
        ' OnKeyUp is protected on Control, so reflection calls it directly. This raises the
        ' control's KeyUp handlers with KeyCode Enter, with no need for focus or a real key
        ' message.
        GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctl, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ''' <summary>
    ''' Reads one column of the saved layout row of RepID 1 for the named field. The name is matched
    ''' against Parameter_TextName inside single quotes in the filter.
    ''' </summary>
    Private Shared Function Saved(col As String, name As String) As String
        Return GetValuefromID(col, "Desg_Default_Report_OthDetails_tb", "RepID=1 and Parameter_TextName='" & name & "'")
    End Function

    <Fact>
    Public Sub SelectingAFieldShowsItsLayoutValues()
        Ui.Run(Sub()
                   Dim f = OpenDesigner()
                   ' Enter before any field is chosen does nothing.
                   PressEnter(f.txtLeft)
                   ' The seeded layout has 16 field rows. The export test below finds the same 16
                   ' as lines of the file.
                   Assert.Equal({"Section1", "Section2", "Section3", "Section4", "Section5"}, f.cmbSection.Items.Cast(Of String).ToArray())
                   Assert.Equal(16, f.cmbFieldNm.Items.Count)

                   f.cmbFieldNm.SelectedItem = "paramAmt"
                   ' These are Crystal Reports positions in twips, taken from paramAmt's seeded
                   ' row: left 8880, top 2100, width 1900 and height 360.
                   Assert.Equal({"8880", "2100", "1900", "360"}, {f.txtLeft.Text, f.txtTop.Text, f.txtW.Text, f.txtH.Text})
                   ' Arial as this machine resolves it.
                   Assert.Equal({New Drawing.Font("Arial", 12).Name, "12", "Bold"}, {f.lblFontNm.Text, f.lblSize.Text, f.lblStyle.Text})
                   ' Alignment, visibility and colour are shown by name, not by number.
                   Assert.Equal({"Right", "True", "Black"}, {f.cmbAlign.Text, f.cmbVisible.Text, f.cmbColor.Text})
                   ' A field object has no text of its own: the preview's parameter value is shown.
                   Assert.Equal("10000", f.txtDefaultText.Text)

                   f.cmbFieldNm.SelectedItem = "txtAmtEnd"
                   Assert.Equal("/-", f.txtDefaultText.Text)

                   ' For a line object the designer fills right and bottom instead of width and
                   ' height. lnCross1 runs across from 360 to 2520 with top and bottom both 240,
                   ' so it is horizontal. The text box is disabled because a line has no text.
                   f.cmbFieldNm.SelectedItem = "lnCross1"
                   Assert.Equal({"360", "2520", "240", "240"}, {f.txtLeft.Text, f.txtRight.Text, f.txtTop.Text, f.txtBtm.Text})
                   Assert.False(f.txtDefaultText.Enabled)

                   ' Cancel disposes the form, so the test does not go on with a hidden one.
                   f.btnCancel.PerformClick()
                   Assert.True(f.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub EnterSavesTheRowAndMovesTheFieldInThePreview()
        Ui.Run(Sub()
                   Dim f = OpenDesigner()
                   f.cmbFieldNm.SelectedItem = "paramAmt"
                   ' The report each rebuild replaces is let go.
                   Dim bDisposed As Boolean = False
                   ' The handler is attached to the report shown now. Enter rebuilds the preview
                   ' and disposes this report, which sets the flag.
                   AddHandler CType(f.CrystalReportViewer1.ReportSource, ComponentModel.Component).Disposed, Sub() bDisposed = True
                   f.txtLeft.Text = "9000"
                   PressEnter(f.txtLeft)
                   Assert.True(bDisposed)

                   ' Enter writes the whole row for paramAmt. Only Left changes, to 9000; width,
                   ' height and top keep their seeded values. Align_Status is set to "Changed",
                   ' and Align_Suppress is "False" because the field is still visible.
                   Assert.Equal({"9000", "2100", "1900", "360", "Changed", "False"},
                                {Saved("Align_Left", "paramAmt"), Saved("Align_Top", "paramAmt"), Saved("Label_Width", "paramAmt"),
                                 Saved("Label_Height", "paramAmt"), Saved("Align_Status", "paramAmt"), Saved("Align_Suppress", "paramAmt")})
                   ' A row that was never saved keeps an empty Align_Status, so only the edited
                   ' field is marked.
                   Assert.Equal("", Saved("Align_Status", "paramD1"))
                   ' The rebuilt preview takes its position from the saved row, not from the
                   ' report file's own layout.
                   Assert.Equal(9000, f.CrystalReportViewer1.ReportSource.ReportDefinition.ReportObjects("paramAmt").Left)
                   f.cmbFieldNm.SelectedItem = "txtAmtEnd"
                   f.txtDefaultText.Text = "/- Only"
                   PressEnter(f.txtDefaultText)

                   ' Built again, the designer shows the layout as saved, and Enter keeps it.
                   f.btnCancel.PerformClick()
                   ' The reopened designer builds its preview and controls from the saved rows:
                   ' the left of 9000 and the new default text both come back.
                   f = OpenDesigner()
                   Assert.Equal(9000, f.CrystalReportViewer1.ReportSource.ReportDefinition.ReportObjects("paramAmt").Left)
                   f.cmbFieldNm.SelectedItem = "paramAmt"
                   Assert.Equal("9000", f.txtLeft.Text)
                   f.cmbFieldNm.SelectedItem = "txtAmtEnd"
                   Assert.Equal("/- Only", f.txtDefaultText.Text)
                   ' Enter with nothing changed writes back the values now shown. The saved row
                   ' therefore keeps the earlier edits instead of returning to the seeded layout.
                   PressEnter(f.txtDefaultText)
                   Assert.Equal({"9000", "/- Only"}, {Saved("Align_Left", "paramAmt"), Saved("Default_Text", "txtAmtEnd")})
               End Sub)
    End Sub

    <Fact>
    Public Sub HidingAFieldSavesAlignSuppress()
        Ui.Run(Sub()
                   Dim f = OpenDesigner()
                   ' Setting Visible to False and pressing Enter stores Align_Suppress as "True",
                   ' the inverse of the visible flag. The rebuilt preview suppresses the object.
                   f.cmbFieldNm.SelectedItem = "paramCross"
                   f.cmbVisible.Text = "False"
                   PressEnter(f.cmbVisible)

                   Assert.Equal("True", Saved("Align_Suppress", "paramCross"))
                   Assert.True(f.CrystalReportViewer1.ReportSource.ReportDefinition.ReportObjects("paramCross").ObjectFormat.EnableSuppress)
               End Sub)
    End Sub

    <Fact>
    Public Sub AChosenAlignmentIsShownByNameAndKeptByALaterEnter()
        Ui.Run(Sub()
                   Dim f = OpenDesigner()
                   f.cmbFieldNm.SelectedItem = "paramAmt"
                   f.cmbAlign.Text = "Left"
                   PressEnter(f.cmbAlign)
                   f.cmbFieldNm.SelectedItem = "txtAmtEnd"
                   ' Choosing another field and then coming back reloads the controls from the
                   ' saved row. This checks that the stored alignment is read back by its name.
                   f.cmbFieldNm.SelectedItem = "paramAmt"
                   Assert.Equal("Left", f.cmbAlign.Text)

                   f.txtTop.Text = "2200"
                   ' A later save of a different value rewrites Label_Alignment from cmbAlign, so
                   ' the chosen "Left" must survive it.
                   PressEnter(f.txtTop)
                   Assert.Equal({"Left", "2200"}, {Saved("Label_Alignment", "paramAmt"), Saved("Align_Top", "paramAmt")})
                   ' Both sides are cast to Integer so the enum value in the preview's
                   ' HorizontalAlignment can be compared with LeftAlign.
                   Assert.Equal(CInt(CrystalDecisions.Shared.Alignment.LeftAlign), CInt(f.CrystalReportViewer1.ReportSource.ReportDefinition.ReportObjects("paramAmt").ObjectFormat.HorizontalAlignment))
               End Sub)
    End Sub

    <Fact>
    Public Sub MovingALineKeepsItStraight()
        Ui.Run(Sub()
                   Dim f = OpenDesigner()
                   ' Only the top is changed here. The saved row and the preview then give the
                   ' line both top and bottom 700, so it stays horizontal.
                   f.cmbFieldNm.SelectedItem = "lnCross2"
                   f.txtTop.Text = "700"
                   PressEnter(f.txtTop)

                   Assert.Equal({"700", "700"}, {Saved("Align_Top", "lnCross2"), Saved("Align_Bottom", "lnCross2")})
                   Dim line = f.CrystalReportViewer1.ReportSource.ReportDefinition.ReportObjects("lnCross2")
                   Assert.Equal({700, 700}, {CInt(line.Top), CInt(line.Bottom)})
               End Sub)
    End Sub

    <Fact>
    Public Sub ExportWritesTheLayoutRows()
        ' A fresh folder per run, named from a GUID without hyphens, keeps earlier exports out of
        ' the check. Finally deletes it even when an assertion fails.
        Dim strFolder = Path.Combine(Path.GetTempPath(), "designer-export-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(strFolder)
        Try
            Ui.Run(Sub()
                       Dim f = OpenDesigner()
                       f.cmbFieldNm.SelectedItem = "paramAmt"
                       f.txtLeft.Text = "9000"
                       PressEnter(f.txtLeft)

                       ' The folder browser's path is set, and answers are queued for its dialog
                       ' and for the message box that follows. Both are in place before the click
                       ' that shows them.
                       f.fld.SelectedPath = strFolder
                       Answer("DialogForm", DialogResult.OK)
                       Answer("MessageBoxForm", DialogResult.OK)
                       f.btnExport.PerformClick()

                       ' The file name is fixed text plus today's date as dd-MM-yyyy in brackets,
                       ' with the .tes extension.
                       Dim strFile = Path.Combine(strFolder, "Invoice Design - selretix solution - [" & Format(Date.Now(), "dd-MM-yyyy") & "].tes")
                       Dim lines = File.ReadAllLines(strFile)
                       ' One line per row of the layout, columns joined by "$", "^" after every row but the last, ";" after the last.
                       Assert.Equal(16, lines.Length)
                       ' Each row has 13 columns joined by 12 "$": RepID, name, left, right, top,
                       ' bottom, width, height, colour, alignment, suppress, status and default
                       ' text. paramD2 has none of its layout columns saved, so they are all
                       ' empty.
                       Assert.Equal("1$paramD2$$$$$$$$$$$^", lines(0))
                       ' paramAmt is row index 8. Its right and bottom are empty, since only lines
                       ' use them, and it carries the 9000 saved just before the export.
                       Assert.Equal("1$paramAmt$9000$$2100$$1900$360$Black$Right$False$Changed$10000^", lines(8))
                       Assert.Equal("1$txtAmtEnd$$$$$$$$$$$;", lines(15))
                   End Sub)
        Finally
            Directory.Delete(strFolder, True)
        End Try
    End Sub

    <Fact>
    Public Sub AnUnreadableDatabaseIsToldOnSaveAndExport()
        Dim strFolder = Path.Combine(Path.GetTempPath(), "designer-export-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(strFolder)
        Try
            Ui.Run(Sub()
                       Dim f = OpenDesigner()
                       f.cmbFieldNm.SelectedItem = "paramAmt"
                       ' With the database spoiled after the field is loaded, the save on Enter
                       ' and the export both fail.
                       SpoilDatabase()
                       f.txtLeft.Text = "9000"
                       ' The answer is queued before the key press, so the error box raised by the
                       ' failed save is closed. The returned function reports whether that box
                       ' appeared.
                       Dim shown = Answer("MessageBoxForm", DialogResult.OK)
                       PressEnter(f.txtLeft)
                       Assert.True(shown())

                       f.fld.SelectedPath = strFolder
                       Answer("DialogForm", DialogResult.OK)
                       ' A new answer is queued for the export's error box. The dialog answer
                       ' above gets the export as far as writing.
                       shown = Answer("MessageBoxForm", DialogResult.OK)
                       f.btnExport.PerformClick()
                       Assert.True(shown())
                   End Sub)
        Finally
            Directory.Delete(strFolder, True)
        End Try
    End Sub

End Class
