' Builds and shows a Crystal Reports time-card report for a date range and one or all employees.
' On load, the form centres its panel, defaults both dates to the current business day, fills the
' employee list and builds the report once. The Show button checks the range and rebuilds it. Each
' build empties the TimeCardRpt table, copies matching TimeCard rows into it, reads that table
' back into a DataSet, and binds it to the viewer with a Title parameter.
Imports System
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Public Class frmRptTimeCard
    Dim sStartDate, sEndDate As String
    Private Sub frmTimeCardRpt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rs As OleDb.OleDbDataReader
        pMain.Left = CInt((Me.Width - pMain.Width) / 2)
        pMain.Top = CInt((Me.Height - pMain.Height) / 2)

        ' Before the daily start time, the business day still belongs to yesterday. For example,
        ' with a 6:00 AM start, opening the form at 2:00 AM defaults to the previous date.
        If CDate(DateTime.Now.ToShortTimeString) < CDate(gDailyStartTime) Then
            DateTimeFrom.Text = Today.AddDays(-1).ToShortDateString
        Else
            DateTimeFrom.Text = Today.ToShortDateString
        End If

        DateTimeTo.Text = DateTimeFrom.Text
        LanguageSwitch()
        sSQL = "SELECT Name FROM Employee ORDER BY Name"
        OleDBCon.Open()
        cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
        rs = cmd.ExecuteReader
        ' "All" goes in first so it heads the list, and LoadReport treats it as no name filter.
        cboEmployee.Items.Add("All")
        While rs.Read
            cboEmployee.Items.Add(rs("Name") & "")
        End While
        OleDBCon.Close()
        LoadReport()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub LoadReport()
        Dim title As String
        sStartDate = DateTimeFrom.Text
        sEndDate = DateTimeTo.Text
        If cboEmployee.Text = "" Then
            cboEmployee.Text = "All"
        End If
        'Delete all from TimeCardRpt in AccessDB
        sSQL = "DELETE FROM TimeCardRpt"
        ExecuteNonQuery(sSQL)

        ' The range opens at the From date plus the daily start time, so a one-day range follows
        ' business hours rather than midnight to midnight.
        sSQL = "INSERT INTO TimeCardRpt SELECT * FROM TimeCard WHERE CDate(ClockTime)>=#" & sStartDate & " " & gDailyStartTime & "# " & "AND CDate(ClockTime)<=#" & CStr(BusinessDayEnd(sEndDate)) & "#"
        If cboEmployee.Text <> "All" Then
            ' Apostrophes are doubled so a name such as O'Neil still forms a valid string literal.
            sSQL = sSQL & " AND Name='" & Replace(cboEmployee.Text, "'", "''") & "'"
        End If

        sSQL = sSQL & " order by name ,timecardid, clocktype"

        ExecuteNonQuery(sSQL)
        Title = sgCompanyName & vbCrLf & Trim(sgAddress) & vbCrLf & Trim(sgCity) & "," & Trim(sgState) & " " & Trim(sgZip) & vbCrLf
        ' A single day shows one date, while a range shows both dates joined by a dash.
        If Trim(sStartDate) <> Trim(sEndDate) Then
            Title = Title & Trim(sStartDate) & "-" & Trim(sEndDate)
        Else
            Title = Title & Trim(sStartDate)
        End If

        Dim rptDoc As New ReportDocument()
        Dim PValues As New ParameterValues()
        Dim DValue As New ParameterDiscreteValue()

        ' The report reads TimeCardRpt again, so the delete and the insert above must finish
        ' first.
        Dim data As New OleDb.OleDbDataAdapter("SELECT * FROM TimeCardRpt", OleDBCon)
        Dim ds As New DataSet()
        data.Fill(ds)
        rptDoc.Load(Application.StartupPath & "\Report\TimeCardRpt.rpt")
        rptDoc.SetDataSource(ds.Tables(0))
        DValue.Value = Title
        Dim ParameterDefinitions As ParameterFieldDefinitions = rptDoc.DataDefinition.ParameterFields
        ' The .rpt file must define a parameter named Title. Clearing its values first leaves
        ' exactly one title applied.
        Dim ParamDef As ParameterFieldDefinition = ParameterDefinitions("Title")
        PValues = ParamDef.CurrentValues
        PValues.Clear()
        PValues.Add(DValue)
        ParamDef.ApplyCurrentValues(PValues)
        ReleaseReport(CrystalReportViewer1)
        CrystalReportViewer1.ReportSource = rptDoc
        CrystalReportViewer1.Refresh()
    End Sub

    Private Sub LanguageSwitch()
        If Language = "Chinese" Then
            btnExit.ButtonText = "退出"
            lblFrom.Text = "开始"
            lblTo.Text = "结束"
            lblEmployee.Text = "员工"
            btnShow.ButtonText = "顯示"
        End If
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Dim StartDate As Date
        Dim EndDate As Date
        StartDate = CDate(DateTimeFrom.Text)
        EndDate = CDate(DateTimeTo.Text)
        ' A reversed range shows a message in the current language and keeps the previous report
        ' on screen.
        If StartDate > EndDate Then
            If Language = "Chinese" Then
                lblMessage.Text = "終止日期應大于開始日期 !"
            Else
                lblMessage.Text = "Date To should be greate than Date From !"
            End If
            Exit Sub
        Else
            lblMessage.Text = ""
            LoadReport()
        End If
    End Sub
End Class
