' Stands in for Crystal Reports: draws the one page of a report, each visible object at its
' place, for the viewer and for PrintToPrinter.

Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.IO
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Friend Module PageRenderer

        Private Const TwipsPerInch As Single = 1440

        ''' <summary>
        ''' A bitmap of the page at dpi pixels to the inch.
        ''' </summary>
        Friend Function RenderPage(ByVal report As ReportDocument, ByVal dpi As Single) As Bitmap
            Dim definition As ReportDefinition = report.ReportDefinition
            Dim intWidth As Integer = CInt(Math.Ceiling(definition.PageWidth * dpi / TwipsPerInch))
            Dim intHeight As Integer = CInt(Math.Ceiling(definition.PageHeight * dpi / TwipsPerInch))
            Dim bmp As New Bitmap(intWidth, intHeight)
            bmp.SetResolution(dpi, dpi)
            Using g As Graphics = Graphics.FromImage(bmp)
                DrawPage(report, g, 0, 0, dpi)
            End Using
            Return bmp
        End Function

        ''' <summary>
        ''' Draws the page with its top left corner at (x, y) pixels, at dpi pixels to the inch.
        ''' </summary>
        Friend Sub DrawPage(ByVal report As ReportDocument, ByVal g As Graphics, ByVal x As Single, ByVal y As Single, ByVal dpi As Single)
            Dim definition As ReportDefinition = report.ReportDefinition
            Dim sngScale As Single = dpi / TwipsPerInch
            Dim rectPage As New RectangleF(x, y, definition.PageWidth * sngScale, definition.PageHeight * sngScale)

            Dim oldClip As Region = g.Clip
            g.SetClip(rectPage)
            g.FillRectangle(Brushes.White, rectPage)

            Dim intSectionTop As Integer = 0
            ' Every section is drawn once, at its fixed height, so nothing grows and the details
            ' never repeat. In Crystal Reports the details section repeats for each record of the
            ' data source.
            For Each section As Section In definition.Sections
                For Each obj As ReportObject In section.ReportObjects
                    If Not obj.ObjectFormat.EnableSuppress Then
                        DrawObject(report, obj, g, x, y + intSectionTop * sngScale, sngScale, dpi)
                    End If
                Next
                intSectionTop += section.Height
            Next

            g.Clip = oldClip
        End Sub

        Private Sub DrawObject(ByVal report As ReportDocument, ByVal obj As ReportObject, ByVal g As Graphics, ByVal x As Single, ByVal y As Single, ByVal scale As Single, ByVal dpi As Single)
            Dim rect As New RectangleF(x + obj.Left * scale, y + obj.Top * scale, obj.Width * scale, obj.Height * scale)

            Select Case obj.Kind
                Case ReportObjectKind.TextObject
                    Dim txt As TextObject = DirectCast(obj, TextObject)
                    DrawText(g, txt.Text, txt.Font, txt.Color, obj.ObjectFormat.HorizontalAlignment, rect, dpi)

                Case ReportObjectKind.FieldObject
                    Dim field As FieldObject = DirectCast(obj, FieldObject)
                    Dim strValue As String = report.DataDefinition.ParameterFields(field.ParameterName).CurrentText()
                    DrawText(g, strValue, field.Font, field.Color, obj.ObjectFormat.HorizontalAlignment, rect, dpi)

                Case ReportObjectKind.LineObject
                    Dim line As LineObject = DirectCast(obj, LineObject)
                    Using pen As Pen = LinePen(line, scale)
                        g.DrawLine(pen, x + line.Left * scale, y + line.Top * scale, x + line.Right * scale, y + line.Bottom * scale)
                    End Using

                Case ReportObjectKind.BoxObject
                    Dim box As BoxObject = DirectCast(obj, BoxObject)
                    Dim sngLeft As Single = x + Math.Min(box.Left, box.Right) * scale
                    Dim sngTop As Single = y + Math.Min(box.Top, box.Bottom) * scale
                    Using pen As Pen = LinePen(box, scale)
                        g.DrawRectangle(pen, sngLeft, sngTop, Math.Abs(box.Width) * scale, Math.Abs(box.Height) * scale)
                    End Using

                Case ReportObjectKind.BlobFieldObject
                    Dim blob As BlobFieldObject = DirectCast(obj, BlobFieldObject)
                    Dim img As Image = BlobImage(report.DataSource, blob.ColumnName)
                    If img IsNot Nothing Then
                        g.DrawImage(img, rect)
                        img.Dispose()
                    End If
            End Select
        End Sub

        Private Sub DrawText(ByVal g As Graphics, ByVal text As String, ByVal font As Font, ByVal color As Color, ByVal align As Alignment, ByVal rect As RectangleF, ByVal dpi As Single)
            If String.IsNullOrEmpty(text) Then Exit Sub

            Using fntPage As New Font(font.FontFamily, font.SizeInPoints * dpi / 72, font.Style, GraphicsUnit.Pixel)
                Using brush As New SolidBrush(color)
                    Using format As New StringFormat
                        Select Case align
                            Case Alignment.HorizontalCenterAlign
                                format.Alignment = StringAlignment.Center
                            Case Alignment.RightAlign
                                format.Alignment = StringAlignment.Far
                            Case Else
                                format.Alignment = StringAlignment.Near
                        End Select
                        g.DrawString(text, fntPage, brush, rect, format)
                    End Using
                End Using
            End Using
        End Sub

        ' Lines are one point (20 twips) thick.
        Private Function LinePen(ByVal obj As DrawingObject, ByVal scale As Single) As Pen
            ' Every line is 20 twips thick and solid, whatever the object's LineStyle holds.
            ' Crystal Reports draws a line or box with its own LineThickness and LineStyle.
            Return New Pen(obj.LineColor, Math.Max(1, 20 * scale))
        End Function

        ''' <summary>
        ''' The image in the column of the data source's first row; Nothing when there is none or
        ''' the bytes are no image.
        ''' </summary>
        Private Function BlobImage(ByVal table As System.Data.DataTable, ByVal column As String) As Image
            If table Is Nothing OrElse table.Rows.Count = 0 OrElse Not table.Columns.Contains(column) Then Return Nothing
            Dim bytes As Byte() = TryCast(table.Rows(0)(column), Byte())
            If bytes Is Nothing OrElse bytes.Length = 0 Then Return Nothing
            Try
                ' Image.FromStream needs its stream for the image's lifetime; the copy frees it.
                Using ms As New MemoryStream(bytes)
                    Using img As Image = Image.FromStream(ms)
                        Return New Bitmap(img)
                    End Using
                End Using
            Catch ex As ArgumentException
                Return Nothing
            End Try
        End Function

    End Module

End Namespace
