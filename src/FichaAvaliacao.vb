' Wraps the embedded report FichaAvaliacao.rpt as a typed Crystal Reports document, and pairs it
' with a component that produces new copies for report caching. FichaAvaliacao loads its layout
' through FullResourceName and exposes its eight sections and its first parameter field by
' position. CachedFichaAvaliacao creates a new FichaAvaliacao on every CreateReport call. The
' overridden setters ignore their values, so the report names and caching flags are fixed.
Option Explicit On
Imports System
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared



''' <summary>
''' The section properties map to ReportDefinition.Sections indices 0 through 7 in layout order,
''' with a second report header at index 1. Changing the section order in the .rpt changes what each
''' property returns.
''' </summary>
Public Class FichaAvaliacao
	Inherits ReportClass
	
	Public Overrides Property ResourceName() As String
		Get
			' Short file name of the report. The setter discards any assigned value.
			Return "FichaAvaliacao.rpt"
		End Get
		Set(ByVal value As String)
			' Do nothing
		End Set
	End Property
	
	Public Sub New()
		MyBase.New
	End Sub
	
	Public Overrides Property NewGenerator() As Boolean
		Get
			Return true
		End Get
		Set(ByVal value As Boolean)
			' Do nothing
		End Set
	End Property
	
	Public Overrides Property FullResourceName() As String
		Get
			' Namespace-qualified name under which the .rpt is embedded. ReportClass finds the
			' layout by this name, so it must track the embedded file's name.
			Return "DALDERO.FichaAvaliacao.rpt"
		End Get
		Set(ByVal value As String)
			' Do nothing
		End Set
	End Property
	
	''' <summary>
	''' This property, like the other section and parameter properties, is hidden from the property
	''' grid and from designer serialization.
	''' </summary>
	<  _
	System.ComponentModel.Browsable(false),  _
	System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(0)
		End Get
	End Property
	
	<  _
	System.ComponentModel.Browsable(false),  _
	System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ReportHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(1)
		End Get
	End Property
	
	<  _
	System.ComponentModel.Browsable(false),  _
	System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(2)
		End Get
	End Property
	
	<  _
	System.ComponentModel.Browsable(false),  _
	System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(3)
		End Get
	End Property
	
	<  _
	System.ComponentModel.Browsable(false),  _
	System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(4)
		End Get
	End Property
	
	<  _
	System.ComponentModel.Browsable(false),  _
	System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(5)
		End Get
	End Property
	
	<  _
	System.ComponentModel.Browsable(false),  _
	System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(6)
		End Get
	End Property
	
	<  _
	System.ComponentModel.Browsable(false),  _
	System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(7)
		End Get
	End Property
	
	''' <summary>
	''' Returns the first entry of DataDefinition.ParameterFields. It selects by position, not by
	''' name, so it depends on pimagem staying the first parameter defined in the .rpt.
	''' </summary>
	<  _
	System.ComponentModel.Browsable(false),  _
	System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Parameter_pimagem() As CrystalDecisions.Shared.IParameterField
		Get
			Return Me.DataDefinition.ParameterFields(0)
		End Get
	End Property
End Class


''' <summary>
''' Cache-provider component for FichaAvaliacao. It is cacheable, shares no database logon info and
''' uses the default timeout, and its setters discard their values.
''' </summary>
<System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedFichaAvaliacao
	Inherits System.ComponentModel.Component
	Implements ICachedReport
	
	Public Sub New()
		MyBase.New
	End Sub
	
	Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
		Get
			Return true
		End Get
		Set
			' Do nothing
		End Set
	End Property
	
	Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
		Get
			Return false
		End Get
		Set
			' Do nothing
		End Set
	End Property
	
	Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
		Get
			' DEFAULT_TIMEOUT comes from the library's CachedReportConstants, so this report
			' follows whatever default the library sets.
			Return CachedReportConstants.DEFAULT_TIMEOUT
		End Get
		Set
			' Do nothing
		End Set
	End Property
	
	Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
		Dim rpt As FichaAvaliacao
		rpt = New FichaAvaliacao
		' The new report takes this component's Site, so it belongs to the same container.
		rpt.Site = Me.Site
		Return rpt
	End Function
	
	Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
		Dim key As String
		key = Nothing
		
		'By default the key is null which results
		'in the ObjectPath property being used
		'as the cache key 'This method may be
		'overridden to provide a more unique key
		Return key
	End Function
End Class
