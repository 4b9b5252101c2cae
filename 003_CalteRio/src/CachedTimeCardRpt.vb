Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports System.ComponentModel

''' <summary>
''' Report source for TimeCardRpt, used by the Crystal Reports cache through ICachedReport.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedTimeCardRpt
    Inherits System.ComponentModel.Component
    Implements ICachedReport


    'Methods
    Public Sub New()
        MyBase.new()
    End Sub

    ' Simply return True if you would like the Cache Server to cache
    ' reports created by this ReportSource
    'Cache Server mut be running for caching to take effect
    'Call CacheManager.RunCacheManager to run Cache Server
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            ' Fixed at True. Assignments are ignored, so callers cannot turn caching off.
            Return True
        End Get
        Set(ByVal value As Boolean)
            'do not implement 
        End Set
    End Property

    '   Simply return True to share db logon info
    '   Set to True only if all DatabaseController share same db logon info
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            ' Fixed at False. Each report keeps its own logon info, and assignments are ignored.
            Return False
        End Get
        Set(ByVal value As Boolean)
            'do not implement 
        End Set
    End Property

    '   Specifies the length of time you want this report to stay in the cache
    '   This property can be modified by Cache Server Configuration Tool
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            ' Setting a timeout has no effect here. The getter always returns the default
            ' constant.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
            'do not implement 
        End Set
    End Property


    'Return an instance of your ReportDocument
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' A new TimeCardRpt is built on every call.
        Dim rptDoc As New TimeCardRpt
        ' Copying Site puts the report in the same container as this component.
        rptDoc.Site = Me.Site

        Return rptDoc
    End Function

    'Specify whether or not to use customized cache key
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        'if GetCustomizedCacheKey returns Nothing
        'generic cache key will be used
        Dim key As String = Nothing
        Return key
    End Function

End Class
