' Stands in for Crystal Reports (namespace CrystalDecisions.CrystalReports.Engine): the report
' objects of a layout, with the members frmDesginRpt reads and changes.

Imports System.Drawing
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class Border
        ''' <summary>
        ''' Only the colour is kept, and the page renderer never draws borders. In Crystal Reports a
        ''' Border also has a background colour, a line style for each side and a drop shadow.
        ''' </summary>
        Public Property BorderColor As Color
    End Class

    Public Class ObjectFormat
        ''' <summary>
        ''' Only suppression and horizontal alignment are kept. Crystal Reports' ObjectFormat also
        ''' has settings such as EnableCanGrow and EnableKeepTogether.
        ''' </summary>
        Public Property HorizontalAlignment As Alignment = Alignment.LeftAlign
        Public Property EnableSuppress As Boolean
    End Class

    ''' <summary>
    ''' Positions and sizes are in twips, relative to the top of the object's section.
    ''' </summary>
    Public MustInherit Class ReportObject
        Private ReadOnly strName As String
        Private ReadOnly objKind As ReportObjectKind
        Private ReadOnly objBorder As New Border
        Private ReadOnly objFormat As New ObjectFormat

        Friend Sub New(ByVal name As String, ByVal kind As ReportObjectKind, ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer)
            strName = name
            objKind = kind
            Me.Left = left
            Me.Top = top
            Me.Width = width
            Me.Height = height
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return strName
            End Get
        End Property

        Public ReadOnly Property Kind As ReportObjectKind
            Get
                Return objKind
            End Get
        End Property

        Public Property Left As Integer
        Public Property Top As Integer
        Public Overridable Property Width As Integer
        Public Overridable Property Height As Integer

        Public ReadOnly Property Border As Border
            Get
                Return objBorder
            End Get
        End Property

        Public ReadOnly Property ObjectFormat As ObjectFormat
            Get
                Return objFormat
            End Get
        End Property
    End Class

    Public Class TextObject
        Inherits ReportObject

        Private fntText As Font
        Private ReadOnly colText As Color

        Friend Sub New(ByVal name As String, ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer, ByVal font As Font, ByVal color As Color, ByVal text As String)
            MyBase.New(name, ReportObjectKind.TextObject, left, top, width, height)
            fntText = font
            colText = color
            Me.Text = text
        End Sub

        Public ReadOnly Property Color As Color
            Get
                Return colText
            End Get
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return fntText
            End Get
        End Property

        Public Sub ApplyFont(ByVal font As Font)
            fntText = font
        End Sub

        Public Property Text As String
    End Class

    ''' <summary>
    ''' Shows the current value of a parameter field. It has no Text: frmDesginRpt relies on the
    ''' failure to fall back to the parameter's value.
    ''' </summary>
    Public Class FieldObject
        Inherits ReportObject

        Private fntField As Font
        Private ReadOnly colField As Color

        Friend Sub New(ByVal name As String, ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer, ByVal font As Font, ByVal color As Color, ByVal parameterName As String)
            MyBase.New(name, ReportObjectKind.FieldObject, left, top, width, height)
            fntField = font
            colField = color
            Me.ParameterName = parameterName
        End Sub

        Public ReadOnly Property Color As Color
            Get
                Return colField
            End Get
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return fntField
            End Get
        End Property

        Public Sub ApplyFont(ByVal font As Font)
            fntField = font
        End Sub

        Friend ReadOnly Property ParameterName As String
    End Class

    ''' <summary>
    ''' A line or a box from (Left, Top) to (Right, Bottom). The four edges are kept apart, so
    ''' setting Top leaves Bottom where it is; Width and Height follow from them.
    ''' </summary>
    Public MustInherit Class DrawingObject
        Inherits ReportObject

        Private ReadOnly colLine As Color

        Friend Sub New(ByVal name As String, ByVal kind As ReportObjectKind, ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer, ByVal color As Color)
            MyBase.New(name, kind, left, top, width, height)
            colLine = color
        End Sub

        Public ReadOnly Property LineColor As Color
            Get
                Return colLine
            End Get
        End Property

        ''' <summary>
        ''' This value is only stored, because the renderer draws every line and box solid.
        ''' </summary>
        Public Property LineStyle As LineStyle = LineStyle.SingleLine

        Public Property Right As Integer
        Public Property Bottom As Integer

        Public Overrides Property Width As Integer
            Get
                Return Right - Left
            End Get
            Set(ByVal value As Integer)
                Right = Left + value
            End Set
        End Property

        Public Overrides Property Height As Integer
            Get
                Return Bottom - Top
            End Get
            Set(ByVal value As Integer)
                Bottom = Top + value
            End Set
        End Property
    End Class

    Public Class LineObject
        Inherits DrawingObject

        Friend Sub New(ByVal name As String, ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer, ByVal color As Color)
            MyBase.New(name, ReportObjectKind.LineObject, left, top, width, height, color)
        End Sub
    End Class

    Public Class BoxObject
        Inherits DrawingObject

        Friend Sub New(ByVal name As String, ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer, ByVal color As Color)
            MyBase.New(name, ReportObjectKind.BoxObject, left, top, width, height, color)
        End Sub
    End Class

    ''' <summary>
    ''' Shows the image held in a column of the report's data source (first row).
    ''' </summary>
    Public Class BlobFieldObject
        Inherits ReportObject

        Friend Sub New(ByVal name As String, ByVal left As Integer, ByVal top As Integer, ByVal width As Integer, ByVal height As Integer, ByVal columnName As String)
            MyBase.New(name, ReportObjectKind.BlobFieldObject, left, top, width, height)
            Me.ColumnName = columnName
        End Sub

        Friend ReadOnly Property ColumnName As String
    End Class

End Namespace
