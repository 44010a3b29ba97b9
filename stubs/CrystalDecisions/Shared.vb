' Stands in for Crystal Reports (namespace CrystalDecisions.Shared): only the types and members
' that techLoanAssist uses.

Namespace CrystalDecisions.[Shared]

    Public Enum ReportObjectKind
        FieldObject
        TextObject
        LineObject
        BoxObject
        BlobFieldObject
    End Enum

    ''' <summary>
    ''' The numbers show up in frmDesginRpt (cmbAlign, Label_Alignment).
    ''' </summary>
    Public Enum Alignment
        LeftAlign = 1
        HorizontalCenterAlign = 2
        RightAlign = 3
        Justified = 4
    End Enum

    Public Enum LineStyle
        SingleLine = 1
    End Enum

    Public Interface IParameterField
    End Interface

    Public Class ParameterDiscreteValue
        Public Property Value As Object
    End Class

    ''' <summary>
    ''' The current values of a parameter field; SetParameterValue leaves one discrete value here.
    ''' </summary>
    Public Class ParameterValues
        Implements IEnumerable

        Private ReadOnly lstValues As New List(Of ParameterDiscreteValue)

        Friend Sub Clear()
            lstValues.Clear()
        End Sub

        Friend Sub Add(ByVal value As ParameterDiscreteValue)
            lstValues.Add(value)
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return lstValues.GetEnumerator()
        End Function
    End Class

    Public Class RequestContext
    End Class

    Public Class ExportOptions
    End Class

End Namespace
