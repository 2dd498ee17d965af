Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports System.ComponentModel
Imports CrystalDecisions.Shared
Imports System

''' <summary>
''' Factory for the PedidoSinDto layout. Every property setter here ignores its value, so settings
''' change only by editing the getters.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedPedidoSinDto
    Inherits Component
    Implements ICachedReport

#Region " Constructors "

    Public Sub New()
        MyBase.New()

    End Sub

#End Region

#Region "ICachedReport Methods"

    ''' <summary>
    ''' The request argument is never read, so the key does not depend on request data.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        'The Default Key Generation method will be used
        Return key
    End Function

    ''' <summary>
    ''' Builds a fresh PedidoSinDto on each call, and that class loads the embedded
    ''' GestionComercial.PedidoSinDto.rpt resource.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As New PedidoSinDto
        ' Passes on this component's site, which is Nothing when the component is not sited.
        rpt.Site = Site
        Return rpt
    End Function

    ' Indicates whether the report should be cached.
    ' Defaults to true
    ''' <summary>
    ''' Defines if an instance of a report can be shared across requests.  
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            ' ShareDBLogonInfo stays False, so the logon restriction in its remarks does not apply
            ' here.
            Return True
        End Get
        Set(value As Boolean)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Defines if a new instance of report should be created for every user request.
    ''' </summary>
    ''' <remarks>
    ''' If ShareDBLogonInfo and IsCachable are true, do not change the logon info in the viewer.
    ''' </remarks>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(value As Boolean)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' How long after creation that a report should expire.
    ''' </summary>
    ''' <remarks>
    ''' Once a report expires, a new instance is created
    ''' </remarks>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            ' Uses the shared default, and any value assigned through the setter is discarded.
            Dim cacheTimeOutValue As TimeSpan = CachedReportConstants.DEFAULT_TIMEOUT
            Return cacheTimeOutValue
        End Get
        Set(value As TimeSpan)
            ' Do nothing
        End Set
    End Property

#End Region

End Class
