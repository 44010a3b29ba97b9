' Stands in for Crystal Reports: reads the plain-text layout that replaces a .rpt file.
'
' One line per item, fields separated by "|"; blank lines and lines starting with "#" are skipped.
' Positions and sizes are in twips (1440 to the inch); an object's Top is relative to its section.
'   Page|width|height
'   Section|name|height                           (sections lie one below the other, in this order)
'   Parameter|name                                (parameter fields, in this order)
'   TextObject|name|section|left|top|width|height|suppress|font|size|style|color|alignment|text
'   FieldObject|name|section|left|top|width|height|suppress|font|size|style|color|alignment|parameter
'   LineObject|name|section|left|top|width|height|suppress|color      (from left,top to left+width,top+height)
'   BoxObject|name|section|left|top|width|height|suppress|color
'   BlobFieldObject|name|section|left|top|width|height|suppress|column  (image column of the data source)
' suppress is True or False, size is in points, style a FontStyle (e.g. "Bold, Italic"), color a
' colour name, alignment an Alignment name (LeftAlign, HorizontalCenterAlign, RightAlign, Justified).

Imports System.Drawing
Imports System.Globalization
Imports System.IO
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Friend Module LayoutReader

        Friend Sub Load(ByVal reader As TextReader, ByVal definition As ReportDefinition, ByVal data As DataDefinition)
            Dim intLine As Integer = 0
            Dim strLine As String = reader.ReadLine()
            Do While strLine IsNot Nothing
                intLine += 1
                strLine = strLine.Trim()
                If strLine <> "" AndAlso Not strLine.StartsWith("#") Then
                    Try
                        ReadItem(strLine.Split("|"c), definition, data)
                    Catch ex As Exception
                        Throw New FormatException("Report layout, line " & intLine & ": " & ex.Message, ex)
                    End Try
                End If
                strLine = reader.ReadLine()
            Loop
        End Sub

        Private Sub ReadItem(ByVal parts As String(), ByVal definition As ReportDefinition, ByVal data As DataDefinition)
            Select Case parts(0)
                Case "Page"
                    NeedParts(parts, 3)
                    definition.PageWidth = ReadTwips(parts(1))
                    definition.PageHeight = ReadTwips(parts(2))
                Case "Section"
                    NeedParts(parts, 3)
                    definition.Sections.Add(New Section(parts(1), ReadTwips(parts(2))))
                Case "Parameter"
                    NeedParts(parts, 2)
                    data.ParameterFields.Add(New ParameterFieldDefinition(parts(1)))
                Case Else
                    ReadObject(parts, definition, data)
            End Select
        End Sub

        Private Sub ReadObject(ByVal parts As String(), ByVal definition As ReportDefinition, ByVal data As DataDefinition)
            Dim kind As ReportObjectKind = CType([Enum].Parse(GetType(ReportObjectKind), parts(0)), ReportObjectKind)
            If kind = ReportObjectKind.TextObject Or kind = ReportObjectKind.FieldObject Then
                NeedParts(parts, 14)
            Else
                NeedParts(parts, 9)
            End If

            Dim strName As String = parts(1)
            Dim section As Section = FindSection(definition, parts(2))
            Dim intLeft As Integer = ReadTwips(parts(3))
            Dim intTop As Integer = ReadTwips(parts(4))
            Dim intWidth As Integer = ReadTwips(parts(5))
            Dim intHeight As Integer = ReadTwips(parts(6))

            Dim obj As ReportObject
            Select Case kind
                Case ReportObjectKind.TextObject
                    ' The text is the rest of the line, so it may hold "|".
                    Dim strText As String = String.Join("|", parts, 13, parts.Length - 13)
                    obj = New TextObject(strName, intLeft, intTop, intWidth, intHeight, ReadFont(parts), Color.FromName(parts(11)), strText)
                Case ReportObjectKind.FieldObject
                    Dim field As ParameterFieldDefinition = data.ParameterFields(parts(13))
                    obj = New FieldObject(strName, intLeft, intTop, intWidth, intHeight, ReadFont(parts), Color.FromName(parts(11)), field.Name)
                Case ReportObjectKind.LineObject
                    obj = New LineObject(strName, intLeft, intTop, intWidth, intHeight, Color.FromName(parts(8)))
                Case ReportObjectKind.BoxObject
                    obj = New BoxObject(strName, intLeft, intTop, intWidth, intHeight, Color.FromName(parts(8)))
                Case Else
                    obj = New BlobFieldObject(strName, intLeft, intTop, intWidth, intHeight, parts(8))
            End Select

            obj.ObjectFormat.EnableSuppress = Boolean.Parse(parts(7))
            If kind = ReportObjectKind.TextObject Or kind = ReportObjectKind.FieldObject Then
                obj.ObjectFormat.HorizontalAlignment = CType([Enum].Parse(GetType(Alignment), parts(12)), Alignment)
            End If

            section.ReportObjects.Add(obj)
            definition.ReportObjects.Add(obj)
        End Sub

        Private Function ReadFont(ByVal parts As String()) As Font
            Dim sngSize As Single = Single.Parse(parts(9), CultureInfo.InvariantCulture)
            Dim style As FontStyle = CType([Enum].Parse(GetType(FontStyle), parts(10)), FontStyle)
            Return New Font(parts(8), sngSize, style, GraphicsUnit.Point)
        End Function

        Private Function FindSection(ByVal definition As ReportDefinition, ByVal name As String) As Section
            For Each section As Section In definition.Sections
                If section.Name = name Then Return section
            Next
            Throw New FormatException("unknown section '" & name & "'")
        End Function

        Private Function ReadTwips(ByVal text As String) As Integer
            Return Integer.Parse(text, NumberStyles.AllowLeadingSign, CultureInfo.InvariantCulture)
        End Function

        Private Sub NeedParts(ByVal parts As String(), ByVal count As Integer)
            If parts.Length < count Then Throw New FormatException(parts(0) & " needs " & count & " fields, not " & parts.Length)
        End Sub

    End Module

End Namespace
