' Ties a second embedded report layout to a typed ReportClass, and exposes its five sections and
' twelve parameter fields by fixed position. crystlPort_Sky loads the layout through its two
' resource-name properties. Its Section and Parameter_ properties read the loaded ReportDefinition
' and DataDefinition. CachedcrystlPort_Sky is a component that a report source can cache, and it
' creates crystlPort_Sky instances on demand. It shares its Site with each instance and returns
' fixed caching settings.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

''' <summary>
''' The three overridden properties ignore assignments, so the report always resolves to the same
''' embedded layout and generator setting.
''' </summary>
Public Class crystlPort_Sky
    Inherits ReportClass
  
  Public Overrides Property ResourceName() As String
    Get
      Return "crystlPort_Sky.rpt"
    End Get
    Set
      ' Do nothing
    End Set
  End Property

  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set
      ' Do nothing
    End Set
  End Property
    
  Public Overrides Property FullResourceName() As String
    Get
      ' This is the short resource name with the root namespace prefixed, which is how the
      ' embedded .rpt is named. Both strings must change together if the file is renamed.
      Return "techLoanAssist.crystlPort_Sky.rpt"
    End Get
    Set
      ' Do nothing
    End Set
  End Property

Public Sub New()
  MyBase.New
End Sub

  ''' <summary>
  ''' Hidden from the property grid and from designer serialization, like every section and
  ''' parameter property here. Section1 is the first section in the layout's list.
  ''' </summary>
  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' Sections are read by position, so indexes 0 to 4 must match the layout's section order.
      ' Adding or reordering sections there shifts every property below.
      Return Me.ReportDefinition.Sections(0)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(1)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(2)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(3)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' Index 4 is the last section exposed, so the layout is expected to have at least five
      ' sections.
      Return Me.ReportDefinition.Sections(4)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_paramD2() As CrystalDecisions.Shared.IParameterField
    Get
      ' Parameters are read by position, not by name. paramD2 comes first at index 0 and paramD1
      ' second, so going by the numbers in the names would fetch the wrong field.
      Return Me.DataDefinition.ParameterFields(0)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_paramD1() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(1)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_paramM1() As CrystalDecisions.Shared.IParameterField
    Get
      ' Unlike the pair above, paramM1 and paramM2 are in name order, at indexes 2 and 3.
      Return Me.DataDefinition.ParameterFields(2)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_paramM2() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(3)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_paramY1() As CrystalDecisions.Shared.IParameterField
    Get
      ' The four Y parameters occupy indexes 4 to 7 in name order.
      Return Me.DataDefinition.ParameterFields(4)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_paramY2() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(5)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_paramY3() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(6)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_paramY4() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(7)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_paramAmt() As CrystalDecisions.Shared.IParameterField
    Get
      ' paramAmt at 8 and paramAmtInWords at 10 are separated by paramCross at 9. Code that fills
      ' these parameters must keep that spacing in mind.
      Return Me.DataDefinition.ParameterFields(8)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_paramCross() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(9)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_paramAmtInWords() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(10)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_paramPayName() As CrystalDecisions.Shared.IParameterField
    Get
      ' Index 11 is the highest one exposed, so twelve parameter fields are expected.
      Return Me.DataDefinition.ParameterFields(11)
    End Get
  End Property

End Class

''' <summary>
''' Represents a cached crystlPort_Sky report.
''' </summary>
<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedcrystlPort_Sky
  Inherits System.ComponentModel.Component
  Implements CrystalDecisions.ReportSource.ICachedReport

  Public Sub New()
    MyBase.New
  End Sub

#Region "ICachedReport methods"

  'Return the properties
  Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
    Get
      ' True lets a report source keep and reuse instances from CreateReport. Only a subclass that
      ' overrides this property can change it, because the setter is empty.
      Return True
    End Get
    Set
      'do nothing
    End Set
  End Property

  'Return the Shared property
  Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
    Get
      ' Always False. The setter discards assignments in the same way as the other cache
      ' properties.
      Return False
    End Get
    Set
      'do nothing
    End Set
  End Property

  'Return the refresh timeout property
  Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
    Get
      ' Uses the library's shared default timeout, so this report expires on the same schedule as
      ' any other report that uses that constant.
      Return CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set
      ' Do nothing
    End Set
  End Property

  'This method creates an instance of the crystlPort_Sky
  'report class.
  Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
    ' Each call builds a new crystlPort_Sky, which finds its layout through the resource names
    ' above.
    Dim rpt As crystlPort_Sky = New crystlPort_Sky
    ' The new report gets this component's Site. If the component is not sited, Site is Nothing
    ' and the report is left unsited as well.
    rpt.Site = Me.Site
    Return rpt
  End Function

  ' Since we are running as a component, we do not know what the context will be
  ' so we cannot produce a customized cache key
  Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    ' The request is never read, so no key depends on the caller's context.
    Dim key As String = Nothing

    ' The default is to let the ReportSource base class calculate the key
    ' based on the ConnectionInfo and the ReportDocument's Name. 
    Return key
  End Function

#End Region

End Class
