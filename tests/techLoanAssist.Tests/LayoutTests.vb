Imports techLoanAssist

''' <summary>The shipped cheque layouts agree with their typed wrappers.</summary>
Public Class LayoutTests

    ''' <summary>
    ''' Each of the five layouts is wrapped in a one-item Object array, the row shape MemberData
    ''' takes, so each layout runs as its own case of the theory.
    ''' </summary>
    Public Shared ReadOnly Property Reports As IEnumerable(Of Object())
        Get
            Return {New cryChqPortrait(), New crystlPort_Sky(), New cryChqLandscap(), New cryChqPortraitBack(), New cryCheqLandscapBack()}.Select(Function(r) New Object() {r})
        End Get
    End Property

    <Theory, MemberData(NameOf(Reports))>
    Public Sub EachWrapperPropertyReturnsTheObjectOfItsName(report As CrystalDecisions.CrystalReports.Engine.ReportClass)
        Dim checkedParams = 0
        For Each p In report.GetType().GetProperties()
            ' In Like, # stands for one digit, so this matches Section1 to Section9 only; any
            ' other property name falls through to the parameter test.
            If p.Name Like "Section#" Then
                Assert.Equal(p.Name, p.GetValue(report).Name)
            ElseIf p.Name.StartsWith("Parameter_") Then
                Dim strParam = p.Name.Substring("Parameter_".Length)
                Assert.Equal(strParam, p.GetValue(report).Name)
                ' The layout shows each parameter in a field object of the same name.
                Assert.Equal("FieldObject", report.ReportDefinition.ReportObjects(strParam).Kind.ToString())
                checkedParams += 1
            End If
        Next
        ' The count keeps a layout with no Parameter_ property from passing without checking
        ' anything.
        Assert.True(checkedParams > 0)
    End Sub

End Class
