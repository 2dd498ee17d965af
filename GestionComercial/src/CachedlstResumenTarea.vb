Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.ComponentModel

''' <summary>
''' The icon is resolved beside the Crystal Reports ExportOptions type rather than in this assembly.
''' </summary>
<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedlstResumenTarea
    Inherits Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub


    ''' <summary>
    ''' Indicates if the report should be cached.  
    ''' </summary>
    Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            ' Any value assigned is discarded, and caching remains enabled.
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property


    ''' <summary>
    ''' Indicates if pages should be cached with sharable DB logon information.  
    ''' This property applies only to reports that have enabled cache page 
    ''' option in clustered reporting environment with no external page cache
    ''' being used. Returning false means pages will be not be shared, 
    ''' i.e. each user will have to generate their own pages.  
    ''' Returning true enables page sharing, however, security is based on the fact that all 
    ''' the users use the same logon information to access the database.
    ''' </summary>
    Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return false
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property


    ''' <summary>
    ''' The amount of time that the report should be cached.  
    ''' </summary>
    Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
        End Set
    End Property

    ''' <summary>
    ''' Every call returns a newly built report, so one caller's changes never leak into another's
    ''' copy. The wrapper's Site is handed over so both live in one container.
    ''' </summary>
    Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rptDoc As lstResumenTarea
        rptDoc = New lstResumenTarea
        CType(rptDoc, ReportDocument).Site = Me.Site
        Return rptDoc
    End Function

    ''' <summary>
    ''' The request is not inspected, so this returns null for all requests.
    ''' </summary>
    Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        '
        ' The key is used as a prefix to identify the report in the server cache.
        '
        ' If it is null, the ASP.NET Viewer constructs the key by concatenating
        ' the report name with the ReportSource.LocalizationID value.
        '

        Return key
    End Function
End Class
