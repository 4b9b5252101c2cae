''' <summary>
''' Builds an item sales report for a date range. Each refresh empties the scratch table T1 and
''' refills it with quantity and amount totals per category and item from OrderDetail. It then
''' replaces the ids with Chinese or English names, loads T1 into a Crystal report and shows it in
''' the viewer. The strings sStartDate and sEndDate and the bQty/bAmt sort flags are shared state.
''' Each refresh path sets them, then calls InsertItemSale before LoadReport, because LoadReport
''' reads whatever T1 holds at that moment. On load the form shows today's single business day.
''' </summary>
Public Class frmRptSales
    Dim sStartDate As String
    Dim sEndDate As String
    Dim DailyStartTime As String
    Dim DinnerStartTime As String

    ''' <summary>
    ''' Sort flags for the grouped query; the Qty and Amt buttons set exactly one of them true, and
    ''' init sets bQty so the first load sorts by quantity.
    ''' </summary>
    Private bQty As Boolean
    Private bAmt As Boolean


    '*** Form Load Procedure ***
    Private Sub frmSalesRpt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Initialize
        init()

        ' Language
        LanguageSwitch()

        'click today
        Select_Click(btnToday, e)

    End Sub

    Private Sub init()
        ' Initialize
        bQty = True

        ' Centers pMain in the form; for example a 1000-wide form and a 600-wide panel give Left =
        ' 200.
        pMain.Left = (Me.Width - pMain.Width) / 2
        pMain.Top = (Me.Height - pMain.Height) / 2

        ' Keeps the business-day start in short time form; InsertItemSale uses gDailyStartTime
        ' directly instead.
        DailyStartTime = CDate(gDailyStartTime).ToShortTimeString
    End Sub
#Region "Date Procedures"

    ''' <summary>
    ''' Only checks the range and sets the warning text; the report is not refreshed until btnShow
    ''' is clicked.
    ''' </summary>
    Private Sub Date_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimeFrom.ValueChanged, DateTimeTo.ValueChanged
        sStartDate = DateTimeFrom.Text
        sEndDate = DateTimeTo.Text

        Dim sFromDate As Date
        Dim sToDate As Date

        sFromDate = CDate(sStartDate)
        sToDate = CDate(sEndDate)

        If sFromDate > sToDate Then
            If Language = "Chinese" Then
                lblMessage.Text = "終止日期應大于開始日期 !"
            Else
                lblMessage.Text = "Date To should be greate than Date From !"
            End If
        Else
            lblMessage.Text = ""
        End If


    End Sub


    '*** Selection Button Click Event Procedure *** 
    Private Sub Select_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrev.Click, btnNext.Click

        Dim sButtonName As Object

        ' Reads Name through late binding and dispatches on it, so the caller's control name must
        ' match a Case exactly.
        sButtonName = sender.name
        Select Case sButtonName

            Case "btnToday"
                ' Assigning a Date to these String fields stores the culture's short date text,
                ' which later goes into both the SQL and the report title.
                sStartDate = Date.Today
                sEndDate = Date.Today

                ' Insert data into T1
                Call InsertItemSale()

                ' Load the report
                Call LoadReport()

            Case "btnPrev"
                ' Previous and Next step one day from the current start date and collapse the
                ' range to that single day; a start on the 10th becomes the 9th for both ends.
                sStartDate = CDate(sStartDate).AddDays(-1)
                sEndDate = sStartDate

                ' Insert data into T1
                Call InsertItemSale()

                ' Load the report
                Call LoadReport()

            Case "btnNext"
                sStartDate = CDate(sStartDate).AddDays(1)
                sEndDate = sStartDate

                ' Insert data into T1
                Call InsertItemSale()

                ' Load the report
                Call LoadReport()

        End Select

    End Sub

#End Region

#Region "Load Report Procedures"

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmRptSales_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ReleaseReport(Me.CrystalReportViewer1)
    End Sub

    Private Sub LoadReport()

        Dim sTitle As String

        ' The title is the company name, a CRLF, the address line, another CRLF, then the date or
        ' the range.
        sTitle = sgCompanyName & Chr(13) + Chr(10) & _
                 Trim(sgAddress) & " " & Trim(sgCity) & "," & Trim(sgState) & " " & Trim(sgZip) & Chr(13) + Chr(10)

        ' Prints a single date when both ends match, otherwise "start-end".
        If Trim(sStartDate) <> Trim(sEndDate) Then
            sTitle = sTitle & Trim(sStartDate) & "-" & Trim(sEndDate)
        Else
            sTitle = sTitle & Trim(sStartDate)
        End If


        Dim oRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim oParams As New CrystalDecisions.Shared.ParameterValues
        Dim oParam As New CrystalDecisions.Shared.ParameterDiscreteValue
        ' Reads all of T1 as InsertItemSale left it, so the table must be filled before this runs.
        Dim oDA As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM T1", OleDBCon)
        Dim oDS As New System.Data.DataSet
        oDA.Fill(oDS)


        oRpt.Load(Application.StartupPath & "\Report\ItemSalesRpt.rpt")

        oRpt.SetDataSource(oDS.Tables(0))


        oParam.Value = sTitle

        Dim crParameterFieldDefinitions As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinitions
        Dim crParameterFieldDefinition As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition


        ' The report must define a parameter named Title; its current values are cleared and
        ' replaced with the one title value.
        crParameterFieldDefinitions = oRpt.DataDefinition.ParameterFields
        crParameterFieldDefinition = crParameterFieldDefinitions("Title")
        oParams = crParameterFieldDefinition.CurrentValues
        oParams.Clear()
        oParams.Add(oParam)
        crParameterFieldDefinition.ApplyCurrentValues(oParams)


        ' The viewer's previous report is released before the new one is assigned.
        ReleaseReport(Me.CrystalReportViewer1)
        Me.CrystalReportViewer1.ReportSource = oRpt
        CrystalReportViewer1.Refresh()

    End Sub

    ''' <summary>
    ''' Only the Chinese captions are set here; otherwise the designer text stays.
    ''' </summary>
    Private Sub LanguageSwitch()
        If Language = "Chinese" Then
            btnPrev.ButtonText = "前天"
            btnNext.ButtonText = "后天"
            btnExit.ButtonText = "退出"
            lblFrom.Text = "開始"
            lblTo.Text = "終止"
            lblSort.Text = "排列方式"
            btnQty.Text = "數量"
            btnAmt.Text = "金額"
            btnShow.ButtonText = "報表顯示"
        End If
    End Sub

    Private Sub InsertItemSale()
        ' Delete All from T1
        sSQL = "DELETE FROM T1"
        ' T1 is emptied first so rows from an earlier range or sort never mix with the new ones.
        ExecuteNonQuery(sSQL)

        ' get data from the Detail Table group by Category and Item
        sSQL = "INSERT INTO T1(f1,f2,f3,f4)"
        ' f1 gets the category id, f2 the menu id, f3 the quantity total and f4 the amount. For
        ' example, lines of qty 2 and qty 1 at price 3.50 give f3 = 3 and f4 = 10.50.
        sSQL = sSQL & " SELECT CategoryId, MenuId, Sum(Qty) AS iCount, SUM(Qty * Price) AS iSum"
        sSQL = sSQL & " FROM OrderDetail WHERE Status<>'Void' "

        ' Skips void lines and lines whose f10 is set. Keeps orders whose joined date and time
        ' fall between the start date at gDailyStartTime and whatever BusinessDayEnd returns for
        ' the end date.
        sSQL = sSQL & " AND ((f10 is null) or f10='') AND OrderDate+ ' ' + OrderTime BETWEEN '" & sStartDate & " " & gDailyStartTime & "' AND '" & BusinessDayEnd(sEndDate) & "'"
        sSQL = sSQL & " GROUP BY CategoryId, MenuId"

        If bQty Then sSQL = sSQL & " ORDER BY iCount DESC"
        If bAmt Then sSQL = sSQL & " ORDER BY iSum DESC"

        ExecuteNonQuery(sSQL)


        ' Update the English Item name
        If Language = "Chinese" Then
            ' Replaces the menu id in f2 with its name, matching on category id and menu id. This
            ' must run before the category update, because it still needs the id in f1.
            sSQL = "UPDATE T1 SET f2=menu.Chinese FROM T1, Menu WHERE T1.f1=Menu.CategoryId AND T1.f2=Menu.MenuId"
        Else
            sSQL = "UPDATE T1 SET f2=menu.English FROM T1, Menu WHERE T1.f1=Menu.CategoryId AND T1.f2=Menu.MenuId"
        End If
        ExecuteNonQuery(sSQL)

        ' Update the English Category name
        If Language = "Chinese" Then
            ' Replaces the category id in f1 with its name last, after the item lookup no longer
            ' needs that id.
            sSQL = "UPDATE T1 SET f1=Category.Chinese FROM T1, Category WHERE T1.f1=Category.CategoryId"
        Else
            sSQL = "UPDATE T1 SET f1=Category.English FROM T1, Category WHERE T1.f1=Category.CategoryId"
        End If

        ExecuteNonQuery(sSQL)

    End Sub

#End Region

    Private Sub btnQty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQty.Click
        ' Set variables to Quaty is true
        bQty = True
        bAmt = False

        ' Insert data into T1
        Call InsertItemSale()

        ' Load the report
        Call LoadReport()
    End Sub

    Private Sub btnAmt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAmt.Click
        ' Set variables as Amount is true
        bAmt = True
        bQty = False

        ' Insert data into T1
        Call InsertItemSale()

        ' Load the report
        Call LoadReport()
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        ' Takes the picker text as the new range and rebuilds the report.
        sStartDate = DateTimeFrom.Text
        sEndDate = DateTimeTo.Text
        ' Insert data into T1
        Call InsertItemSale()

        ' Load the report
        Call LoadReport()
    End Sub

End Class
