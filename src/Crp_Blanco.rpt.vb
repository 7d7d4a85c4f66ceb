' Crp_Blanco binds a Crystal Reports layout, loaded by the resource name it reports, and exposes
' its five sections and its one parameter by position. CachedCrp_Blanco is a component that a
' report source can hold, and it builds a new Crp_Blanco whenever one is requested, under fixed
' caching settings.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel


Public Class Crp_Blanco
	Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' The engine finds the report layout through this name. The setter discards any value
	''' assigned, so the name is fixed.
	''' </summary>
	Public Overrides Property ResourceName() As String
		Get
			Return "Crp_Blanco.rpt"
		End Get
		Set
			' Do nothing
		End Set
	End Property
	
	''' <summary>
	''' Each SectionN getter returns the section at index N-1 in the layout's order, so Section5
	''' needs at least five sections or the indexer throws. The attributes hide these properties
	''' from the property grid and keep the designer from serializing them.
	''' </summary>
	<Browsable(false),  _
	 DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(0)
		End Get
	End Property
	
	<Browsable(false),  _
	 DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(1)
		End Get
	End Property
	
	<DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
	 Browsable(false)>  _
	Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(2)
		End Get
	End Property
	
	<Browsable(false),  _
	 DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(3)
		End Get
	End Property
	
	<Browsable(false),  _
	 DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(4)
		End Get
	End Property
	
	''' <summary>
	''' The lookup is by position, not by name, so this returns whatever parameter comes first in
	''' the layout. Reordering the report's parameters would change which one this property reaches.
	''' </summary>
	<DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
	 Browsable(false)>  _
	Public ReadOnly Property Parameter_Param_Mensaje() As CrystalDecisions.Shared.IParameterField
		Get
			Return Me.DataDefinition.ParameterFields(0)
		End Get
	End Property
End Class

<ToolboxBitmapAttribute(GetType(CrystalDecisions.[Shared].ExportOptions),"report.bmp")>  _
Public Class CachedCrp_Blanco
	Inherits System.ComponentModel.Component
	Implements ICachedReport
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' All three ICachedReport properties return constants and ignore assignments: the report is
	''' always cacheable, database logon info is not shared, and the timeout is the library's
	''' default.
	''' </summary>
	Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
		Get
			Return true
		End Get
		Set
			'Do nothing
		End Set
	End Property
	
	Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
		Get
			Return false
		End Get
		Set
			'Do nothing
		End Set
	End Property
	
	Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
		Get
			Return CachedReportConstants.DEFAULT_TIMEOUT
		End Get
		Set
			'Do nothing
		End Set
	End Property
	
	Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
		Dim rpt As Crp_Blanco = New Crp_Blanco
		' Copying Site gives the new report the same container services as this component.
		rpt.Site = Me.Site
		Return rpt
	End Function
	
	''' <summary>
	''' No custom key is built here, and the request argument is never read.
	''' </summary>
	Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.[Shared].RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
		Dim key As String = Nothing
		Return key
	End Function
End Class
