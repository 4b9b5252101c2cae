' Stand-in for the Crystal Reports runtime (CrystalDecisions.Shared and .ReportSource), a report
' renderer that is not here. Written from 003's callers: parameter values, the table logon info
' that frmRptDaySum's print copy hands over, and the types that CachedTimeCardRpt and
' CachedTicketDetail implement or name.

Namespace CrystalDecisions.Shared

    Public Class ParameterValue
        Public Property Value() As Object
    End Class

    Public Class ParameterDiscreteValue
        Inherits ParameterValue
    End Class

    Public Class ParameterValues
        Inherits List(Of ParameterValue)

        Public Sub New()
        End Sub

        Public Sub New(ByVal values As IEnumerable(Of ParameterValue))
            MyBase.New(values)
        End Sub
    End Class

    ' What a report's parameter field is seen as from outside the engine.
    Public Interface IParameterField
        ReadOnly Property Name() As String
    End Interface

    Public Class ConnectionInfo
        Public Property ServerName() As String = ""
        Public Property DatabaseName() As String = ""
        Public Property UserID() As String = ""
        Public Property Password() As String = ""
    End Class

    Public Class TableLogOnInfo
        Public Property ConnectionInfo() As New ConnectionInfo()
    End Class

    ' Named only as the type that holds the report toolbox bitmap.
    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class

End Namespace

Namespace CrystalDecisions.ReportSource

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromMinutes(30)
    End Class

    ' A source that hands out a report and tells a report cache how to keep it.
    Public Interface ICachedReport
        Property IsCacheable() As Boolean
        Property ShareDBLogonInfo() As Boolean
        Property CacheTimeOut() As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

End Namespace
