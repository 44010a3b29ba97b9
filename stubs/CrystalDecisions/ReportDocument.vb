' Stands in for Crystal Reports (namespace CrystalDecisions.CrystalReports.Engine): a report whose
' layout is a plain-text embedded resource (see LayoutReader.vb), with its parameter values and
' data source. The printer is a device: PrintToPrinter writes the page to a PNG file instead.

Imports System.ComponentModel
Imports System.Configuration
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits Component

        ' Resolution of the printed page.
        Private Const PrintDpi As Single = 300
        ' appSettings key naming the folder the printed pages go to (default: the temp folder).
        Private Const PrintFolderSetting As String = "PrintToPrinterFolder"

        Private objReportDefinition As ReportDefinition
        Private objDataDefinition As DataDefinition
        Private dtSource As System.Data.DataTable

        Public ReadOnly Property ReportDefinition As ReportDefinition
            Get
                EnsureLoaded()
                Return objReportDefinition
            End Get
        End Property

        Public ReadOnly Property DataDefinition As DataDefinition
            Get
                EnsureLoaded()
                Return objDataDefinition
            End Get
        End Property

        ''' <summary>
        ''' The table whose first row feeds the blob fields.
        ''' </summary>
        Public Sub SetDataSource(ByVal dataTable As System.Data.DataTable)
            EnsureLoaded()
            dtSource = dataTable
        End Sub

        ''' <summary>
        ''' Makes value the one current value of the parameter field of that name.
        ''' </summary>
        Public Sub SetParameterValue(ByVal name As String, ByVal value As Object)
            Dim field As ParameterFieldDefinition = DataDefinition.ParameterFields(name)
            Dim pdv As New ParameterDiscreteValue
            pdv.Value = value
            field.CurrentValues.Clear()
            field.CurrentValues.Add(pdv)
        End Sub

        ''' <summary>
        ''' Writes each copy of the report's page to a PNG file in the folder named by the
        ''' PrintToPrinterFolder setting (the temp folder when unset) and tells on the console where.
        ''' The report has one page, so a start page after it prints nothing.
        ''' </summary>
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            If startPageN > 1 Then Exit Sub

            Dim strFolder As String = ConfigurationManager.AppSettings(PrintFolderSetting)
            If String.IsNullOrEmpty(strFolder) Then strFolder = Path.GetTempPath()
            Directory.CreateDirectory(strFolder)

            Dim strStamp As String = Date.Now.ToString("yyyyMMdd-HHmmss-fff")
            For intCopy As Integer = 1 To nCopies
                Dim strFile As String = Path.Combine(strFolder, [GetType]().Name & "-" & strStamp & "-" & intCopy & ".png")
                Using bmp As Bitmap = PageRenderer.RenderPage(Me, PrintDpi)
                    bmp.Save(strFile, ImageFormat.Png)
                End Using
                Console.WriteLine("PrintToPrinter: " & [GetType]().Name & " printed to " & strFile)
            Next
        End Sub

        Friend ReadOnly Property DataSource As System.Data.DataTable
            Get
                Return dtSource
            End Get
        End Property

        ''' <summary>
        ''' The layout text; Nothing when there is none.
        ''' </summary>
        Friend Overridable Function OpenLayout() As Stream
            Return Nothing
        End Function

        Private Sub EnsureLoaded()
            If objReportDefinition IsNot Nothing Then Exit Sub

            Dim stream As Stream = OpenLayout()
            If stream Is Nothing Then Throw New InvalidOperationException("Load report failed: " & [GetType]().Name & " has no layout.")

            Dim definition As New ReportDefinition
            Dim data As New DataDefinition
            Using reader As New StreamReader(stream)
                LayoutReader.Load(reader, definition, data)
            End Using
            objReportDefinition = definition
            objDataDefinition = data
        End Sub
    End Class

    ''' <summary>
    ''' Base of the report wrappers: the layout is the resource named by FullResourceName in the
    ''' wrapper's assembly.
    ''' </summary>
    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName As String
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String

        Friend Overrides Function OpenLayout() As Stream
            Dim stream As Stream = [GetType]().Assembly.GetManifestResourceStream(FullResourceName)
            If stream Is Nothing Then Throw New InvalidOperationException("Load report failed: the resource " & FullResourceName & " is not embedded in " & [GetType]().Assembly.GetName().Name & ".")
            Return stream
        End Function
    End Class

End Namespace
