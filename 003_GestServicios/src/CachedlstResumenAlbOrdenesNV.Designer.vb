Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedlstResumenAlbOrdenesNV
    Inherits Component
    Implements ICachedReport

    <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
    Public Sub New()
        MyBase.New
    End Sub

    Public Overridable Property IsCacheable As Boolean Implements ICachedReport.IsCacheable
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo As Boolean Implements ICachedReport.ShareDBLogonInfo
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut As TimeSpan Implements ICachedReport.CacheTimeOut
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As lstResumenAlbOrdenesNV = New lstResumenAlbOrdenesNV
        rpt.Site = Me.Site
        Return rpt
    End Function

    <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim result As String = Nothing
        Return result
    End Function
End Class
