' Stands in for Crystal Reports (namespace CrystalDecisions.Windows.Forms): a control that shows
' the page of the report set as its ReportSource.

Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Enum ToolPanelViewType
        None
    End Enum

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl

        ' Pixels between the control's edge and the page.
        Private Const PageMargin As Integer = 10

        Private objReportSource As Object

        Public Sub New()
            DoubleBuffered = True
            BackColor = System.Drawing.SystemColors.AppWorkspace
        End Sub

        Public Property ActiveViewIndex As Integer
        Public Property SelectionFormula As String = ""
        Public Property ViewTimeSelectionFormula As String = ""
        Public Property ToolPanelView As ToolPanelViewType

        ''' <summary>
        ''' The report shown (a ReportDocument); setting it redraws the control.
        ''' </summary>
        Public Property ReportSource As Object
            Get
                Return objReportSource
            End Get
            Set(ByVal value As Object)
                objReportSource = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            Dim report As ReportDocument = TryCast(objReportSource, ReportDocument)
            If report Is Nothing Then Exit Sub
            PageRenderer.DrawPage(report, e.Graphics, PageMargin, PageMargin, e.Graphics.DpiX)
        End Sub
    End Class

End Namespace
