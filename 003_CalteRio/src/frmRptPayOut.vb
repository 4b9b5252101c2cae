' Shows a Crystal report of payouts for a chosen business-day range. On load, the form centers its
' panel, picks a default date, applies the language labels and builds the report. The Show button
' rebuilds the report with the edited dates. Each build empties table T27, copies the matching
' PayOut rows into it, fills a DataSet from T27, and binds that DataSet and a "Title" parameter to
' the viewer.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb

Public Class frmRptPayOut
    Private Sub frmRptPayOut_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Frees the report the viewer holds when the form closes.
        ReleaseReport(CrystalReportViewer1)
    End Sub

    Private Sub frmRptPayOut_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pMain.Left = (Me.Width - pMain.Width) / 2
        pMain.Top = (Me.Height - pMain.Height) / 2
        ' Before the daily start time, the business day still belongs to yesterday. With a 06:00
        ' start, opening the form at 02:00 defaults to the previous date.
        If CDate(Now.ToShortTimeString) < CDate(gDailyStartTime) Then
            DateTimeFrom.Text = Today.AddDays(-1).ToShortDateString
        Else
            DateTimeFrom.Text = Today.ToShortDateString
        End If
        DateTimeTo.Text = DateTimeFrom.Text
        Call LanguageSwitch()
        Call LoadReport()
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub LoadReport()
        ' T27 is emptied first so rows from an earlier run don't appear in this report.
        ExecuteNonQuery("DELETE FROM T27")

        sSQL = "INSERT INTO T27(f1,f2,f3,f4,f5)"
        sSQL = sSQL & " SELECT PayDate, f1, PayTo, Amount, Description FROM PayOut"
        ' Rows match on date and time text joined by a space. The range runs from the start time
        ' on the From date to BusinessDayEnd of the To date.
        sSQL = sSQL & " WHERE PayDate+ ' ' + f1 BETWEEN '" & Trim(DateTimeFrom.Text) & " " & gDailyStartTime & "' AND '" & BusinessDayEnd(Trim(DateTimeTo.Text)) & "'"
        Call ExecuteNonQuery(sSQL)

        Dim Addr As String = sgCompanyName & vbNewLine & Trim(sgAddress) & vbNewLine & Trim(sgCity) & "," & Trim(sgState) & " " & Trim(sgZip) & vbNewLine
        ' The title shows "From-To" only when the two dates differ.
        If Trim(DateTimeFrom.Text) <> Trim(DateTimeTo.Text) Then
            Addr = Addr & vbNewLine & Trim(DateTimeFrom.Text) & "-" & Trim(DateTimeTo.Text)
        Else
            Addr = Addr & vbNewLine & Trim(DateTimeFrom.Text)
        End If

        Dim ObjReport As New ReportDocument
        Dim ObjParameterValues As New ParameterValues
        Dim ObjDiscreteParameterValue As New ParameterDiscreteValue
        Dim AdapterSalesTotal As New OleDbDataAdapter("SELECT * FROM T27", OleDBCon)
        Dim DataSetSalesTotal As New DataSet
        Call AdapterSalesTotal.Fill(DataSetSalesTotal)

        ObjReport.Load(Application.StartupPath & "\Report\PayOutRpt.rpt")
        ObjReport.SetDataSource(DataSetSalesTotal.Tables(0))

        ObjDiscreteParameterValue.Value = Addr
        Dim ObjCrParameterFieldDefinitions As ParameterFieldDefinitions = ObjReport.DataDefinition.ParameterFields
        ' The report file must define a parameter named "Title". It receives the company address
        ' and date lines.
        Dim ObjCrParameterFieldDefinition As ParameterFieldDefinition = ObjCrParameterFieldDefinitions.Item("Title")
        ObjParameterValues = ObjCrParameterFieldDefinition.CurrentValues
        ObjParameterValues.Clear()
        ObjParameterValues.Add(ObjDiscreteParameterValue)
        ObjCrParameterFieldDefinition.ApplyCurrentValues(ObjParameterValues)
        ' The previous report is released before the new one is assigned.
        ReleaseReport(CrystalReportViewer1)
        CrystalReportViewer1.ReportSource = ObjReport
        CrystalReportViewer1.Refresh()
    End Sub

    Private Sub LanguageSwitch()
        If Language = "Chinese" Then
            btnExit.ButtonText = "退出"
            btnShow.ButtonText = "顯示"
            lblFrom.Text = "开始"
            lblTo.Text = "结束"
        End If
    End Sub

    Private Sub btnShow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Call LoadReport()
    End Sub
End Class
