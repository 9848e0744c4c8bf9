' Supplies the rptInfo report through the ICachedReport interface, as a component that can sit on
' a designer surface. CreateReport builds a fresh rptInfo on every call and passes on this
' component's Site. The cache settings are fixed: cacheable, no shared database logon, the default
' timeout from CachedReportConstants and no custom key. Their setters discard any value given.
Option Explicit On
Option Strict On

Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.ComponentModel
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedrptInfo
    Inherits Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As New rptInfo
        ' The new report shares this component's Site, which is Nothing while the component is not
        ' sited.
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            ' Always True, whatever was assigned, since the setter keeps nothing.
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String

        ' Nothing for every request, so no request ever gets a key of its own from this class.
        key = Nothing

        Return key
    End Function
End Class
