' Exposes the Crp_TituloCartera report to the Crystal Reports caching layer through ICachedReport.
' The cache reads fixed policy values from IsCacheable, ShareDBLogonInfo and CacheTimeOut. It may
' ask GetCustomizedCacheKey for a key, and it calls CreateReport whenever it needs a report
' instance.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

<System.Drawing.ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCrp_TituloCartera
	Inherits System.ComponentModel.Component
	Implements ICachedReport
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The request argument is never read, so every request gets the same result from this method.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' The default is to return Nothing, in which case the ViewerCore will generate a key
        ' Add your own code here if Nothing is not sufficient.
        Dim key As String = Nothing

        Return key
    End Function


    ''' <summary>
    ''' The getter is hard-wired to True and the setter drops its value, so assigning False leaves
    ''' caching on.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            'do nothing
        End Set
    End Property

    ''' <summary>
    ''' Always answers False, so database logon info is not shared, and assigning True changes
    ''' nothing.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
            'do nothing
        End Set
    End Property

    ''' <summary>
    ''' Fixed to the library's default timeout constant. Because the setter is a no-op, a different
    ''' timeout needs an override in a subclass.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            'do nothing
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport

        Dim report As ReportDocument = New Crp_TituloCartera
        ' Each call builds a new report and hands it this component's Site, so the report sits in
        ' the same container. When this component is unsited, Site is Nothing and the report is
        ' unsited too.
        report.Site = Me.Site

        Return report
    End Function

End Class
