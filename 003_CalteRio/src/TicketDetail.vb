''' <summary>
''' The tickets-by-employee report (TicketDetail.rpt), made by CachedTicketDetail.CreateReport.
''' </summary>
Public Class TicketDetail
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The name of the embedded report file; the setter ignores assignments, so the name cannot
    ''' change.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "TicketDetail.rpt"
        End Get
        Set(ByVal value As String)
            'do nothing
        End Set
    End Property

    ''' <summary>
    ''' Always True; assignments are ignored.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            'do nothing
        End Set
    End Property

    ''' <summary>
    ''' The namespace-qualified name of the embedded report, which has to match the resource in the
    ''' assembly for the report to load.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "CalteRio.TicketDetail.rpt"
        End Get
        Set(ByVal value As String)
            'do nothing
        End Set
    End Property

End Class
