' Shows a Crystal report of VIP records whose MSRAmt is not zero, optionally narrowed to one VIP
' number. On load the form centres its panel, applies the interface language and shows the
' unfiltered report. LoadReport copies the matching VIP rows into the scratch table T24, reads
' them back into a DataSet and binds that to the report file. It also passes the company address
' into the report's "Title" parameter and then hands the report to the viewer.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class frmRptVIP
    Inherits System.Windows.Forms.Form
    Dim rdr As OleDb.OleDbDataReader

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region
    Private Sub frmRptVIP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Centres the panel within the form.
        pMain.Left = (Me.Width - pMain.Width) / 2
        pMain.Top = (Me.Height - pMain.Height) / 2

        LanguageSwitch()
        LoadReport("", "", "")
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub LoadReport(ByVal pVIPNo As String, ByVal pTel As String, ByVal pDOB As String)
        ' Empties T24 first so rows from the previous run are not shown again.
        ExecuteNonQuery("DELETE FROM T24")
        Dim sAddress As String, sVIPSQL As String
        ' Only one filter applies, checked in the order VIP number, phone, birth date. If all
        ' three are empty, sVIPSQL stays Nothing, which concatenates as an empty string, so every
        ' nonzero-MSRAmt row is listed. Single quotes are doubled to keep each value inside its
        ' SQL literal.
        If Not pVIPNo = "" Then
            sVIPSQL = "AND VIPNo='" & Replace(pVIPNo, "'", "''") & "'"
        ElseIf Not pTel = "" Then
            sVIPSQL = "AND PhoneNumber='" & Replace(pTel, "'", "''") & "'"
        ElseIf Not pDOB = "" Then
            sVIPSQL = "AND DOB='" & Replace(pDOB, "'", "''") & "'"
        End If
        sSQL = "INSERT INTO T24(f1,f2,f3,f4,f5,f6,f7,f8,f9) SELECT VIPNo,CustomerName,PhoneNumber,Address,Email,DOB,OrderDate,OrderId,MSRAmt FROM VIP WHERE MSRAmt<>0 " & sVIPSQL
        ExecuteNonQuery(sSQL)

        ' Builds the multi-line address shown through the "Title" parameter.
        sAddress = sgCompanyName & vbCrLf & Trim(sgAddress) & vbCrLf & Trim(sgCity) & "," & Trim(sgState) & " " & Trim(sgZip) & vbCrLf
        Dim sTitle As String = Application.StartupPath & "\Report\VIPRpt.rpt"
        Dim oRpt As New ReportDocument
        Dim oParameterValues As New ParameterValues
        Dim oParameterDiscreteValue As New ParameterDiscreteValue

        Dim oda As New OleDb.OleDbDataAdapter("SELECT f1,f2,f3,f4,f5,f6,f7,f8,f9,f10 FROM T24", OleDBCon)
        Dim dts As New DataSet()
        oda.Fill(dts)

        oRpt.Load(sTitle)
        oRpt.SetDataSource(dts.Tables(0))

        oParameterDiscreteValue.Value = sAddress
        Dim oParameters As ParameterFieldDefinitions = oRpt.DataDefinition.ParameterFields
        Dim oParameterField As ParameterFieldDefinition = oParameters.Item("Title")
        oParameterValues = oParameterField.CurrentValues
        ' Clearing first leaves the address as the parameter's only current value.
        oParameterValues.Clear()
        oParameterValues.Add(oParameterDiscreteValue)
        oParameterField.ApplyCurrentValues(oParameterValues)

        ' Releases the report the viewer held before the new one is assigned.
        ReleaseReport(CrystalReportViewer1)
        CrystalReportViewer1.ReportSource = oRpt
        CrystalReportViewer1.Refresh()

    End Sub
    Private Sub LanguageSwitch()
        If Language = "Chinese" Then
            btnShow.ButtonText = "顯示报表"
            btnExit.ButtonText = "退出"
        End If
    End Sub

    Private Sub btnShow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShow.Click
        ' A blank or all-space box reloads the full, unfiltered report.
        If Not Trim(txtVIPNo.Text) = "" Then
            LoadReport(Trim(txtVIPNo.Text), "", "")
        Else
            LoadReport("", "", "")
        End If
    End Sub
End Class
