' Ties a report layout stored as an embedded resource to a typed ReportClass, and gives named
' access to its sections and parameter fields by fixed position. cryStatusInDetails tells the
' engine where the layout is through ResourceName and FullResourceName. Each Section or Parameter_
' property reads the loaded ReportDefinition or DataDefinition, so those properties depend on the
' layout having been loaded. CachedcryStatusInDetails wraps the same report as a component that a
' report source can cache. It builds instances through CreateReport and passes on its Site, and
' its cache rules are fixed property values.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

''' <summary>
''' The setters of all three overridden properties are empty, so assigning ResourceName,
''' NewGenerator or FullResourceName changes nothing and the getters always return their fixed
''' values.
''' </summary>
Public Class cryStatusInDetails
    Inherits ReportClass
  
  Public Overrides Property ResourceName() As String
    Get
      Return "cryStatusInDetails.rpt"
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
      ' Embedded resource names carry the root namespace as a prefix, so this is the short name
      ' above with that prefix. Renaming the file or namespace means changing both strings
      ' together.
      Return "techLoanAssist.cryStatusInDetails.rpt"
    End Get
    Set
      ' Do nothing
    End Set
  End Property

Public Sub New()
  MyBase.New
End Sub

  ''' <summary>
  ''' Browsable(False) keeps the property out of the designer's property grid, and Hidden stops the
  ''' designer from serializing it. The same pair is used on every section and parameter property
  ''' below.
  ''' </summary>
  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' Sections are found by position, not by name, so each index must match the section order in
      ' the layout. Adding or reordering sections there changes which section each property
      ' returns.
      Return Me.ReportDefinition.Sections(0)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property PageHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(1)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(2)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(3)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(4)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' The names do not follow positions: Section3 is at 4, this footer at 5 and Section4 at 6,
      ' so go by the index when editing.
      Return Me.ReportDefinition.Sections(5)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(6)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' Index 7 is the highest one exposed, so the layout is expected to have at least eight
      ' sections.
      Return Me.ReportDefinition.Sections(7)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_paramCMPName() As CrystalDecisions.Shared.IParameterField
    Get
      ' Parameter fields are also read by position. The property name is only a label, and index 0
      ' decides which field comes back, so any code that sets values through these properties
      ' depends on the field order in the layout.
      Return Me.DataDefinition.ParameterFields(0)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_paramTaxTotal() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(1)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_paramLBTTotal() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(2)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_paramTotalGrand() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(3)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_paramCustName() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(4)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_paramSortBy() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(5)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_paramFromDate() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(6)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_paramToDate() As CrystalDecisions.Shared.IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(7)
    End Get
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_paramcmpAdd() As CrystalDecisions.Shared.IParameterField
    Get
      ' Index 8 is the highest one exposed, so nine parameter fields are expected.
      Return Me.DataDefinition.ParameterFields(8)
    End Get
  End Property

End Class

''' <summary>
''' Represents a cached cryStatusInDetails report.
''' </summary>
<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedcryStatusInDetails
  Inherits System.ComponentModel.Component
  Implements CrystalDecisions.ReportSource.ICachedReport

  Public Sub New()
    MyBase.New
  End Sub

#Region "ICachedReport methods"

  'Return the properties
  Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
    Get
      ' True lets a report source reuse instances built by CreateReport. The empty setter means
      ' caching can only be turned off by a subclass that overrides this property.
      Return True
    End Get
    Set
      'do nothing
    End Set
  End Property

  'Return the Shared property
  Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
    Get
      Return False
    End Get
    Set
      'do nothing
    End Set
  End Property

  'Return the refresh timeout property
  Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
    Get
      ' The timeout is the library's shared default rather than a value chosen for this report.
      Return CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set
      ' Do nothing
    End Set
  End Property

  'This method creates an instance of the cryStatusInDetails
  'report class.
  Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
    ' Each call builds a new report object, which loads its layout through the resource names
    ' above.
    Dim rpt As cryStatusInDetails = New cryStatusInDetails
    ' Passing on this component's Site puts the report in the same container. If the component is
    ' not sited, Site is Nothing and so is the report's.
    rpt.Site = Me.Site
    Return rpt
  End Function

  ' Since we are running as a component, we do not know what the context will be
  ' so we cannot produce a customized cache key
  Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    ' The request argument is never read, so every request gets the same Nothing.
    Dim key As String = Nothing

    ' The default is to let the ReportSource base class calculate the key
    ' based on the ConnectionInfo and the ReportDocument's Name. 
    Return key
  End Function

#End Region

End Class
