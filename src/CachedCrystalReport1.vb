' Supplies the cache policy for one report type. CreateReport builds a fresh report instance. The
' remaining members return fixed caching settings: cacheable, no shared database logon and the
' library's default timeout.
Imports System.ComponentModel
Imports CrystalDecisions.Shared

<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCrystalReport1
    Inherits Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

#Region "ICachedReport Implementation"

#Region "Public Methods"

    ' Public method used by the CrystalReportViewer to obtain a
    ' ReportDocument object.

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' Each call builds a new report, and the component's Site is passed on so the report is
        ' sited in the same container as this component.
        Dim report As New CrystalReport1
        report.Site = Site
        Return report
    End Function

#End Region

#Region "ICachedReport Implementation"
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Nothing means no customized cache key is supplied for any request.
        Return Nothing
    End Function

    ''' <summary>
    ''' The setters here and below discard whatever is assigned, so each property always returns its
    ''' constant.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)
        End Set
    End Property

#End Region

#End Region

End Class
