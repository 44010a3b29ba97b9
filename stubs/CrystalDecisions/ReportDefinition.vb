' Stands in for Crystal Reports (namespace CrystalDecisions.CrystalReports.Engine): the sections
' of a layout and their report objects.

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDefinition
        Private ReadOnly objSections As New Sections
        Private ReadOnly objReportObjects As New ReportObjects

        Public ReadOnly Property Sections As Sections
            Get
                Return objSections
            End Get
        End Property

        ''' <summary>
        ''' Every object of every section, in section order.
        ''' </summary>
        Public ReadOnly Property ReportObjects As ReportObjects
            Get
                Return objReportObjects
            End Get
        End Property

        ' Page size in twips.
        Friend Property PageWidth As Integer
        Friend Property PageHeight As Integer
    End Class

    Public Class Sections
        Implements IEnumerable

        Private ReadOnly lstSections As New List(Of Section)

        Friend Sub Add(ByVal section As Section)
            lstSections.Add(section)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return lstSections.Count
            End Get
        End Property

        ''' <summary>
        ''' Only an index works here. Crystal Reports' Sections also takes a section name.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                Return lstSections(index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return lstSections.GetEnumerator()
        End Function
    End Class

    ''' <summary>
    ''' Sections lie one below the other on the page, each as high as its Height (twips).
    ''' </summary>
    Public Class Section
        Private ReadOnly strName As String
        Private ReadOnly objReportObjects As New ReportObjects

        Friend Sub New(ByVal name As String, ByVal height As Integer)
            strName = name
            Me.Height = height
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return strName
            End Get
        End Property

        Public ReadOnly Property ReportObjects As ReportObjects
            Get
                Return objReportObjects
            End Get
        End Property

        ''' <summary>
        ''' Here only code in this assembly can read the height, and nothing can change it. In
        ''' Crystal Reports any caller can read and set a section's Height.
        ''' </summary>
        Friend ReadOnly Property Height As Integer
    End Class

    Public Class ReportObjects
        Implements IEnumerable

        Private ReadOnly lstObjects As New List(Of ReportObject)

        Friend Sub Add(ByVal reportObject As ReportObject)
            lstObjects.Add(reportObject)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return lstObjects.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ReportObject
            Get
                Return lstObjects(index)
            End Get
        End Property

        ''' <summary>
        ''' The object of that name (case is ignored); an unknown name throws.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal name As String) As ReportObject
            Get
                For Each obj As ReportObject In lstObjects
                    If String.Equals(obj.Name, name, StringComparison.OrdinalIgnoreCase) Then Return obj
                Next
                Throw New ArgumentException("The report has no object named '" & name & "'.", "name")
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return lstObjects.GetEnumerator()
        End Function
    End Class

End Namespace
