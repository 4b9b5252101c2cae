' Builds and shows one of two Crystal reports, a ticket detail list or a commission split, for a
' date range and an optional employee. On load it fills a paged set of employee buttons from the
' Employee table, sets both dates to the current business day and renders the ticket report. Each
' report clears its own report table, copies the matching OrderDetail rows into it, reads that
' table into a DataSet and binds it to the report with a "Title" header parameter. sgServer holds
' the employee filter, with empty meaning everyone, and sOption records which report the employee
' buttons and the All button redraw.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data

Partial Public Class frmRptPer
    Private rdr As OleDbDataReader
    Private DailyStartTime As String
    Private sStartDate As String
    Private sEndDate As String
    Private sServer As String
    ''' <summary>
    ''' The employee list is paged six names at a time because LoadServerPage has exactly six
    ''' buttons, so changing iServerEachPage without changing that button array breaks its indexing.
    ''' </summary>
    Private iTotalServer As Integer = 0
    Private sServerLst As New ArrayList()
    Private curServerPage As Integer
    Private iServerEachPage As Integer = 6
    Private iServerPages As Integer
    Private curServer As String
    Private bFirstLoad As Boolean = True
    Private sServerName As String
    ''' <summary>
    ''' Employee name filter used by PopulateServer and both report queries. The password
    ''' constructor fills it from FullName, an employee button fills it from the button's text, and
    ''' btnAll clears it.
    ''' </summary>
    Private sgServer As String
    ''' <summary>
    ''' Holds either "Ticket" or "CommiSplit", so that choosing an employee or All reruns the report
    ''' last chosen.
    ''' </summary>
    Private sOption As String
    Private employee As New cEmployee

    ''' <summary>
    ''' Without a password the All button stays visible and sgServer stays empty, so every employee
    ''' is listed.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        btnAll.Visible = True
    End Sub

    ''' <summary>
    ''' Looks up the employee by password and limits the form to that person's name. PopulateServer
    ''' shows grpServer again if the query returns rows, but the paging buttons stay hidden because
    ''' it only changes their Enabled state.
    ''' </summary>
    Public Sub New(ByVal psPWD As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        btnAll.Visible = False
        Me.employee = Me.employee.GetEmployee(psPWD, "")

        sgServer = employee.FullName
        grpServer.Visible = False
        btnServerDown.Visible = False
        btnServerUp.Visible = False
    End Sub

    Private Sub frmRptPer_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        sOption = "Ticket"
        init()
        LanguageSwitch()
        PopulateServer()
        ' Before the daily start time the business day began yesterday. With a start of 06:00 and
        ' a current time of 02:30, the comparison is negative, so From becomes yesterday. Both
        ' values are time-only strings, so only the times are compared.
        If Date.Compare(CDate(Now.ToShortTimeString()), CDate(gDailyStartTime)) < 0 Then
            DateTimeFrom.Text = Today.AddDays(-1).ToShortDateString
        Else
            DateTimeFrom.Text = Today.ToShortDateString
        End If
        DateTimeTo.Text = DateTimeFrom.Text
        sStartDate = DateTimeFrom.Text
        sEndDate = DateTimeTo.Text

        ' The first render runs synchronously, and the report buttons and employee group stay
        ' disabled until it finishes.
        btnCommiSplit.Enabled = False
        btnTickets.Enabled = False
        grpServer.Enabled = False
        LoadTicketDetailReport()
        btnCommiSplit.Enabled = True
        btnTickets.Enabled = True
        grpServer.Enabled = True
    End Sub
    Private Sub init()
        pMain.Left = (Me.Width - pMain.Width) / 2
        pMain.Top = (Me.Height - pMain.Height) / 2
        DailyStartTime = CDate(gDailyStartTime).ToShortTimeString()
        ' Every button inside grpServer shares btnServer_Click, which takes the employee name from
        ' the button's text.
        For Each objCtrl As Control In grpServer.Controls
            If TypeOf objCtrl Is Button Then
                AddHandler objCtrl.Click, AddressOf btnServer_Click

            End If
        Next
    End Sub
    Private Sub PopulateServer()
        Dim sSQL As String = "SELECT * FROM Employee "
        If sgServer <> "" Then
            ' Single quotes in the name are doubled before it goes into the SQL literal.
            sSQL = sSQL & "WHERE Name = '" & Replace(sgServer, "'", "''") & "'"
        End If
        sSQL = sSQL & "ORDER BY Name"
        Try
            OleDBCon.Open()
            cmd = New OleDbCommand(sSQL, OleDBCon)
            rdr = cmd.ExecuteReader()
            If rdr.HasRows Then
                grpServer.Visible = True
                btnServerDown.Enabled = True
                btnServerUp.Enabled = True

                While rdr.Read()
                    ' Each row becomes "FirstName LastName", which is also the text that later
                    ' becomes the filter when its button is clicked.
                    curServer = rdr("FirstName") & " " & rdr("LastName") & ""
                    sServerLst.Add(curServer)
                End While
            Else
                grpServer.Visible = False
                btnServerDown.Visible = False
                btnServerUp.Visible = False
            End If
            iTotalServer = sServerLst.Count
        Catch ex As Exception
            MessageBox.Show(ex.ToString())
        Finally
            OleDBCon.Close()
        End Try

        ' Page count is the total divided by the page size, rounded up. With 13 employees, 13 Mod
        ' 6 = 1, so Int(2.17) + 1 = 3 pages; 12 gives 2 pages and 0 gives 0.
        If iTotalServer Mod iServerEachPage = 0 Then
            iServerPages = Int(iTotalServer / iServerEachPage)
        Else
            iServerPages = Int(iTotalServer / iServerEachPage) + 1
        End If
        curServerPage = 0
        LoadServerPage(curServerPage)

    End Sub

    ''' <summary>
    ''' Shows list entries Pg*6 through Pg*6+5 on the six buttons and hides any slot past the end of
    ''' the list. With 13 employees, page 2 covers indices 12 to 17: index 12 is shown and slots 13
    ''' to 17 are hidden.
    ''' </summary>
    Private Sub LoadServerPage(ByVal Pg As Integer)
        Dim It As Integer '@ Index of button
        Dim bt() As Button = New Button(5) {}
        Dim From As Integer
        Dim ToID As Integer
        bt(0) = btnServer1
        bt(1) = btnServer2
        bt(2) = btnServer3
        bt(3) = btnServer4
        bt(4) = btnServer5
        bt(5) = btnServer6

        From = Pg * iServerEachPage
        It = 0
        ToID = From + iServerEachPage - 1

        For i = From To ToID


            It = i - From

            If i < iTotalServer Then
                sServerName = sServerLst(i)
            Else
                sServerName = ""
            End If

            If sServerName.Length > 0 Then
                bt(It).Text = sServerName
                bt(It).Visible = True
            Else
                bt(It).Text = sServerName
                bt(It).Visible = False
            End If
        Next i

        If Pg = 0 Then
            btnServerUp.Enabled = False
        Else
            btnServerUp.Enabled = True
        End If

        ' Down is enabled only before the last page. With zero pages, 0 < -1 is false, so both
        ' arrows end up disabled.
        If Pg < iServerPages - 1 Then
            btnServerDown.Enabled = True
        Else
            btnServerDown.Enabled = False
        End If

    End Sub

    Private Sub btnServerUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServerUp.Click
        If curServerPage > 0 Then
            curServerPage = curServerPage - 1
            LoadServerPage(curServerPage)
        End If
    End Sub

    ''' <summary>
    ''' No upper bound is checked here; staying in range relies on LoadServerPage disabling this
    ''' button on the last page.
    ''' </summary>
    Private Sub btnServerDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServerDown.Click
        curServerPage = curServerPage + 1
        LoadServerPage(curServerPage)

    End Sub
    Private Sub btnServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim objSender As Button
        objSender = CType(sender, Button)
        sgServer = objSender.Text
        ' The clicked button stays disabled while the report is rebuilt synchronously.
        objSender.Enabled = False
        If sOption = "Ticket" Then
            LoadTicketDetailReport()
        Else
            LoadCommiSplitReport()
        End If
        objSender.Enabled = True
    End Sub
    ''' <summary>
    ''' Both pickers share this handler. A reversed range only shows a warning; the reports still
    ''' run with the stored sStartDate and sEndDate.
    ''' </summary>
    Private Sub Date_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimeFrom.ValueChanged, DateTimeTo.ValueChanged

        sStartDate = DateTimeFrom.Text
        sEndDate = DateTimeTo.Text

        Dim dateFrom As Date = CDate(sStartDate)
        Dim dateTo As Date = CDate(sEndDate)
        If Date.Compare(dateFrom, dateTo) > 0 Then
            If Language = "Chinese" Then
                lblMessage.Text = "終止日期應大于開始日期 !"
            Else
                lblMessage.Text = "Date To should be greate than Date From !"
            End If
        Else
            lblMessage.Text = ""
        End If
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        CrystalReportViewer1 = Nothing
        Me.Close()

    End Sub

    Private Sub LanguageSwitch()
        ' Only Chinese replaces captions; any other language keeps the designer text.
        If Language = "Chinese" Then
            btnTickets.ButtonText = "服务项目"
            btnCommiSplit.ButtonText = "佣金分割"
            grpServer.Text = "雇员"
            btnAll.Text = "總體"
            btnExit.ButtonText = "退出"
            lblFrom.Text = "开始"
            lblTo.Text = "结束"
        End If
    End Sub
    Private Sub btnCommiSplit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCommiSplit.Click
        sOption = "CommiSplit"
        LoadCommiSplitReport()
    End Sub

    Private Sub LoadCommiSplitReport()
        ' The report table is emptied first, so it holds only the rows of this run, and the report
        ' later reads the whole table.
        ExecuteNonQuery("DELETE FROM RptCommiSplit")

        Dim sSQL As String
        sSQL = "INSERT INTO RptCommiSplit(EmployeeName,[Ticket#],ServicePC,TotalService,ServiceSplit,"
        sSQL = sSQL & "SalePC,TotalSale,SaleSplit,TipPC,TotalTip,TipSplit,DateReceived)"
        ' Commission fractions are stored as percentages, so 0.4 becomes 40.
        sSQL = sSQL & " SELECT Employee,OrderId,ServiceCommiPC*100,ServiceTotal,ServiceCommission,"
        sSQL = sSQL & " SaleCommiPC*100,SaleTotal,SaleCommission,"
        sSQL = sSQL & " TipCommiPC*100,TipTotal,TipCommission,OrderDate+' '+OrderTime FROM OrderDetail"
        ' OrderDate and OrderTime are joined and converted in SQL. The range starts at the daily
        ' start time on the start date and runs to BusinessDayEnd of the end date, so a business
        ' day that passes midnight is included.
        sSQL = sSQL & " WHERE CDATE(OrderDate+ ' ' + OrderTime) BETWEEN #" & sStartDate & " " & gDailyStartTime & "# AND #" & BusinessDayEnd(sEndDate) & "#"

        If sgServer <> "" Then
            sSQL = sSQL & " AND Employee='" & Replace(sgServer, "'", "''") & "'"
        End If
        ExecuteNonQuery(sSQL)

        'Report column --------------------
        Dim sHeader As String
        ' The header has the company name, the address, and "City,State Zip", then a blank line,
        ' then either one date or "start-end" when the dates differ.
        sHeader = sgCompanyName & vbCrLf & Trim(sgAddress) & vbCrLf & Trim(sgCity) & "," & Trim(sgState) & " " & Trim(sgZip) & vbCrLf & vbCrLf
        If Trim(sStartDate) <> Trim(sEndDate) Then
            sHeader = sHeader & Trim(sStartDate) & "-" & Trim(sEndDate)
        Else
            sHeader = sHeader & Trim(sStartDate)
        End If


        Dim Report As New ReportDocument()
        Dim PV As ParameterValues = New ParameterValues()
        Dim PDV As ParameterDiscreteValue = New ParameterDiscreteValue()

        ' The adapter opens and closes OleDBCon itself during Fill.
        Dim adapter As New OleDbDataAdapter("SELECT * FROM RptCommiSplit", OleDBCon)
        Dim ds As New DataSet


        adapter.Fill(ds)
        ' The .rpt file is loaded from a Report folder under the application's startup path.
        Report.Load(System.Windows.Forms.Application.StartupPath & "\Report\CommissionSplit.rpt")

        Report.SetDataSource(ds.Tables(0))

        PDV.Value = sHeader
        Dim parameterFields As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinitions = Report.DataDefinition.ParameterFields

        ' The header text replaces any current values of the report's "Title" parameter.
        Dim parameterFieldDefinition As ParameterFieldDefinition = parameterFields.Item("Title")
        PV = parameterFieldDefinition.CurrentValues
        PV.Clear()
        PV.Add(PDV)
        parameterFieldDefinition.ApplyCurrentValues(PV)
        CrystalReportViewer1.ReportSource = Report
        CrystalReportViewer1.Refresh()
    End Sub

    ''' <summary>
    ''' Same steps as LoadCommiSplitReport, but using RptTickets, the item description, amount and
    ''' category of each OrderDetail row, and TicketDetail.rpt.
    ''' </summary>
    Private Sub LoadTicketDetailReport()
        ExecuteNonQuery("DELETE FROM RptTickets")
        sSQL = "INSERT INTO RptTickets(EmployeeName,[Ticket#],Description,Total,Type,DateReceived)"
        sSQL = sSQL & " SELECT Employee,OrderId,English,Amt,CategoryType,OrderDate+' '+OrderTime"
        sSQL = sSQL & " FROM OrderDetail"
        sSQL = sSQL & " WHERE CDATE(OrderDate+ ' ' + OrderTime) BETWEEN #" & sStartDate & " " & gDailyStartTime & "# AND #" & BusinessDayEnd(sEndDate) & "#"

        If sgServer <> "" Then
            sSQL = sSQL & " AND Employee='" & Replace(sgServer, "'", "''") & "'"
        End If
        ExecuteNonQuery(sSQL)

        'Report column --------------------
        Dim sHeader As String
        sHeader = sgCompanyName & vbCrLf & Trim(sgAddress) & vbCrLf & Trim(sgCity) & "," & Trim(sgState) & " " & Trim(sgZip) & vbCrLf
        If Trim(sStartDate) <> Trim(sEndDate) Then
            sHeader = sHeader & vbCrLf & Trim(sStartDate) & "-" & Trim(sEndDate)
        Else
            sHeader = sHeader & vbCrLf & Trim(sStartDate)
        End If

        Dim Report As New ReportDocument()
        Dim PV As ParameterValues = New ParameterValues()
        Dim PDV As ParameterDiscreteValue = New ParameterDiscreteValue()

        Dim adapter As New OleDbDataAdapter("SELECT * FROM RptTickets", OleDBCon)
        Dim ds As New DataSet


        adapter.Fill(ds)
        Report.Load(System.Windows.Forms.Application.StartupPath & "\Report\TicketDetail.rpt")

        Report.SetDataSource(ds.Tables(0))
        PDV.Value = sHeader
        Dim parameterFields As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinitions = Report.DataDefinition.ParameterFields

        Dim parameterFieldDefinition As ParameterFieldDefinition = parameterFields.Item("Title")
        PV = parameterFieldDefinition.CurrentValues
        PV.Clear()
        PV.Add(PDV)
        parameterFieldDefinition.ApplyCurrentValues(PV)
        CrystalReportViewer1.ReportSource = Report
        CrystalReportViewer1.Refresh()
    End Sub

    Private Sub btnTickets_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTickets.Click
        sOption = "Ticket"
        LoadTicketDetailReport()
    End Sub

    Private Sub btnAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAll.Click
        ' Clearing the filter lasts beyond this click: later report runs also cover everyone until
        ' an employee button sets sgServer again.
        sgServer = ""

        If sOption = "Ticket" Then
            LoadTicketDetailReport()
        Else
            LoadCommiSplitReport()
        End If
    End Sub
End Class
