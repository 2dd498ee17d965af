''' <summary>
''' Lets a report viewer create this report and cache it. Every setting is fixed, so assigning any
''' property here has no effect.
''' </summary>
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedrptListadoStockFechas
    Inherits Global.System.ComponentModel.Component
    Implements Global.CrystalDecisions.ReportSource.ICachedReport
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Overridable Property IsCacheable() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' The setter ignores its value, so this is always true.
            Return true
        End Get
        Set
            'Do nothing, report should always be cacheable
        End Set
    End Property
    
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return false
        End Get
        Set
            'Do nothing, this property is related to the old caching 
            'mechanism. In the ReportManager caching, the data is always shared
        End Set
    End Property
    
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements Global.CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' The library's default timeout always applies, and assignments are discarded.
            Return Global.CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            'The amount of time we should cache the report for.
            'Derived classes should put the code to set the cache 
            'duration time here.
        End Set
    End Property
    
    Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt as New rptListadoStockFechas
        ' Each call builds a new report in the same container as this component. When the
        ' component is not sited, Site is Nothing.
        rpt.Site = me.Site
        Return rpt
    End Function
    
    ''' <summary>
    ''' The request is never read, so no value it carries becomes part of the key.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        'The default cache Key is the ReportName_Locale.
        'If you add anything else that can change your report content,
        'you need to override this method and append all those parameters
        'to the default cache key. 
        
        Dim key As String = nothing
        
        'Default key will be used
        Return key
        
    End Function
End Class
