' Stands in for Crystal Reports (namespace CrystalDecisions.CrystalReports.Engine): the parameter
' fields of a layout, in the order the layout lists them (the report wrappers fetch them by index).

Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class DataDefinition
        Private ReadOnly objParameterFields As New ParameterFieldDefinitions

        Public ReadOnly Property ParameterFields As ParameterFieldDefinitions
            Get
                Return objParameterFields
            End Get
        End Property
    End Class

    Public Class ParameterFieldDefinitions
        Private ReadOnly lstFields As New List(Of ParameterFieldDefinition)

        Friend Sub Add(ByVal field As ParameterFieldDefinition)
            lstFields.Add(field)
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As ParameterFieldDefinition
            Get
                Return lstFields(index)
            End Get
        End Property

        ''' <summary>
        ''' The parameter of that name (case is ignored); an unknown name throws.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal name As String) As ParameterFieldDefinition
            Get
                For Each field As ParameterFieldDefinition In lstFields
                    If String.Equals(field.Name, name, StringComparison.OrdinalIgnoreCase) Then Return field
                Next
                Throw New ArgumentException("The report has no parameter field named '" & name & "'.", "name")
            End Get
        End Property
    End Class

    Public Class ParameterFieldDefinition
        Implements IParameterField

        Private ReadOnly strName As String
        Private ReadOnly objCurrentValues As New ParameterValues

        Friend Sub New(ByVal name As String)
            strName = name
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return strName
            End Get
        End Property

        Public ReadOnly Property CurrentValues As ParameterValues
            Get
                Return objCurrentValues
            End Get
        End Property

        ''' <summary>
        ''' The first current value as text, "" when none is set.
        ''' </summary>
        Friend Function CurrentText() As String
            For Each pdv As ParameterDiscreteValue In objCurrentValues
                If pdv.Value IsNot Nothing Then Return pdv.Value.ToString()
            Next
            Return ""
        End Function
    End Class

End Namespace
