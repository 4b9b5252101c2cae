' Shows a Crystal Reports gift card report in a centered panel. The form loads every T2 row
' through the shared OleDb connection and feeds it to GiftCardRpt.rpt. It passes the company
' address as the "Title" parameter and narrows rows to one card number through the viewer's
' selection formula. LoadReport runs on form load after LanguageSwitch, and again on each Show
' click.
Imports System.Data.OleDb

Public Class frmRptGiftCard
    Private Sub frmRptGiftCard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Centers the panel in the form; the halved difference is rounded when assigned back to
        ' the integer position.
        pMain.Left = (Me.Width - pMain.Width) / 2
        pMain.Top = (Me.Height - pMain.Height) / 2
        Call LanguageSwitch()
        Call LoadReport()
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub LoadReport()
        ' Builds three CR LF separated lines: company name, street address, then "City,State Zip".
        Dim sAddress As String = sgCompanyName & Chr(13) & Chr(10) & Trim(sgAddress) & Chr(13) & Chr(10) & Trim(sgCity) & "," & Trim(sgState) & " " & Trim(sgZip)
        ' Doubling quotes keeps a number like O'Neil inside the formula literal: {T2.f1}
        ' ='O''Neil'.
        Dim sSelection As String = "{T2.f1} ='" & Replace(txtGiftCardNo.Text, "'", "''") & "'"
        Dim Report As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim paramFields As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinitions
        Dim paramField As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition
        Dim paramValues As CrystalDecisions.Shared.ParameterValues = New CrystalDecisions.Shared.ParameterValues
        Dim discreteParam As CrystalDecisions.Shared.ParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue
        ' Fetches all T2 rows; card filtering happens in the viewer, not in this query.
        Dim cmd As New OleDbDataAdapter("SELECT * FROM T2", OleDBCon)
        Dim ds As New DataSet
        cmd.Fill(ds)
        Report.Load(Application.StartupPath & "\Report\GiftCardRpt.rpt")
        Report.SetDataSource(ds.Tables(0))
        discreteParam.Value = sAddress
        paramFields = Report.DataDefinition.ParameterFields
        paramField = paramFields("Title")
        paramValues = paramField.CurrentValues
        ' Clearing first leaves the address as the parameter's only current value.
        paramValues.Clear()
        paramValues.Add(discreteParam)
        paramField.ApplyCurrentValues(paramValues)
        ' A non-blank card number shows that card's sales; blank input shows every sale again.
        If Trim(txtGiftCardNo.Text) <> "" Then CrystalReportViewer1.SelectionFormula = sSelection Else CrystalReportViewer1.SelectionFormula = ""
        CrystalReportViewer1.ReportSource = Report
        CrystalReportViewer1.Refresh()
    End Sub
    Private Sub LanguageSwitch()
        If Language = "Chinese" Then
            ' Only the Exit caption is translated; other captions keep their designer text.
            btnExit.ButtonText = "退出"
        End If
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        ' Each click rebuilds the query, dataset and report document from scratch.
        LoadReport()
    End Sub
End Class
