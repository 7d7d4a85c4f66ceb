' Crp_CatastroRA3 binds a Crystal Reports layout by resource name and gives typed access to its
' five sections and five parameters, all chosen by index. CachedCrp_CatastroRA3 implements
' ICachedReport so that a report source can ask it for a new Crp_CatastroRA3 on demand. The
' caching settings are constants, and a fresh report instance is created on each call. The first
' three parameters carry the same names and indexes as in Crp_CatastroR, and two numbered value
' parameters follow them at indexes 3 and 4.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel


Public Class Crp_CatastroRA3
	Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' The layout is chosen only by this name. Because the setter does nothing, assigning
	''' ResourceName leaves the loaded report unchanged.
	''' </summary>
	Public Overrides Property ResourceName() As String
		Get
			Return "Crp_CatastroRA3.rpt"
		End Get
		Set
			' Do nothing
		End Set
	End Property
	
	''' <summary>
	''' Section getters index ReportDefinition.Sections from 0, so SectionN is index N-1. A layout
	''' with fewer than five sections makes the higher getters throw. The two attributes hide the
	''' property at design time and stop it from being serialized.
	''' </summary>
	<DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
	 Browsable(false)>  _
	Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(0)
		End Get
	End Property
	
	<DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
	 Browsable(false)>  _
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
	
	<DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
	 Browsable(false)>  _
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
	''' Each Parameter_ property returns the field at a fixed index, here 0, and never looks it up
	''' by name. If the layout's parameter order changes, a property will return a different field
	''' than its name suggests.
	''' </summary>
	<Browsable(false),  _
	 DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Parameter_Param_Municipio() As CrystalDecisions.Shared.IParameterField
		Get
			Return Me.DataDefinition.ParameterFields(0)
		End Get
	End Property
	
	<Browsable(false),  _
	 DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Parameter_Param_Año() As CrystalDecisions.Shared.IParameterField
		Get
			Return Me.DataDefinition.ParameterFields(1)
		End Get
	End Property
	
	<Browsable(false),  _
	 DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Parameter_Param_Titulo() As CrystalDecisions.Shared.IParameterField
		Get
			Return Me.DataDefinition.ParameterFields(2)
		End Get
	End Property
	
	''' <summary>
	''' Index 3 is the first of the two numbered value parameters. Param_valor2 follows at index 4,
	''' so the layout must define at least five parameters for both getters to work.
	''' </summary>
	<Browsable(false),  _
	 DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Parameter_param_valor1() As CrystalDecisions.Shared.IParameterField
		Get
			Return Me.DataDefinition.ParameterFields(3)
		End Get
	End Property
	
	<DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
	 Browsable(false)>  _
	Public ReadOnly Property Parameter_param_valor2() As CrystalDecisions.Shared.IParameterField
		Get
			Return Me.DataDefinition.ParameterFields(4)
		End Get
	End Property
End Class

<ToolboxBitmapAttribute(GetType(CrystalDecisions.[Shared].ExportOptions),"report.bmp")>  _
Public Class CachedCrp_CatastroRA3
	Inherits System.ComponentModel.Component
	Implements ICachedReport
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' The getter returns True and the setter is empty, so the report always reports itself as
	''' cacheable.
	''' </summary>
	Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
		Get
			Return true
		End Get
		Set
			'Do nothing
		End Set
	End Property
	
	''' <summary>
	''' Database logon info is never shared, and the setter ignores its input.
	''' </summary>
	Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
		Get
			Return false
		End Get
		Set
			'Do nothing
		End Set
	End Property
	
	''' <summary>
	''' The library's default timeout is returned every time, whatever value is assigned.
	''' </summary>
	Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
		Get
			Return CachedReportConstants.DEFAULT_TIMEOUT
		End Get
		Set
			'Do nothing
		End Set
	End Property
	
	''' <summary>
	''' A new report is built on every call, and no instance is stored in this component.
	''' </summary>
	Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
		Dim rpt As Crp_CatastroRA3 = New Crp_CatastroRA3
		' The report takes this component's Site so that it resolves the same services.
		rpt.Site = Me.Site
		Return rpt
	End Function
	
	''' <summary>
	''' No per-request key is produced, since the result is always Nothing and the request is
	''' unused.
	''' </summary>
	Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.[Shared].RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
		Dim key As String = Nothing
		Return key
	End Function
End Class
