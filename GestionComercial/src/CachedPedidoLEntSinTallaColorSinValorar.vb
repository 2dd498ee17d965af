Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

''' <summary>
''' Cache wrapper for the lines without size, colour or prices. It produces
''' PedidoLEntSinTallaColorSinValorar instances on request.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedPedidoLEntSinTallaColorSinValorar
    Inherits Component
    Implements ICachedReport

#Region " Component Designer generated code "

    Public Sub New()
        MyBase.New()
    End Sub

#End Region


#Region " Intial report options "
    ''' <summary>
    ''' The setter is empty, so the wrapper always reports itself as cacheable unless this property
    ''' is overridden.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
        End Set
    End Property

    ''' <summary>
    ''' Database logon details are not shared between cached instances of this report.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property
#End Region

#Region " Report Creation Code "
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim oRpt As PedidoLEntSinTallaColorSinValorar

        ' Each call creates a separate report object. Caching decides when an existing one is
        ' reused.
        oRpt = New PedidoLEntSinTallaColorSinValorar

        ' The report is sited in the wrapper's container. This is Nothing when the wrapper is not
        ' sited.
        oRpt.Site = Site

        Return oRpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String

        'The default key is generated based on the ReportSource
        '(filename or ReportDocument Object) & Location.
        'So if you have any other parameters to take care, this is the
        'place to do so. Here are two examples:
        '
        '1) If your ReportSource is a Report Object
        '    you might want to consider for reports
        '    having the same name and avoid clashing
        '    of cachekeys generated.
        '2) If you have parameters exposed from the report
        '    to do a parameterized query for eg.
        key = Nothing

        Return key
    End Function
#End Region

End Class
