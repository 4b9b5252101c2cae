' Builds a sales summary for a chosen date range and shows or prints it through Crystal Reports.
' LoadReport empties the DaySumRpt table, DailySummary inserts one row of aggregate totals, and
' SumAdjust updates that row with per-order adjusted tender totals before the table is bound to
' the viewer. Every date-bounded query uses the same window, from the start date at
' gDailyStartTime up to BusinessDayEnd of the end date, compared as text against concatenated date
' and time columns. The helpers share the form's reader and the global command and connection,
' each opening and closing the connection itself, and five dC fields carry values between
' DailySummary, SumVoid, SumPayByGift and SumAdjust.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class frmRptDaySum

    ''' <summary>
    ''' Reassigned by every query helper and read only between that helper's Open and Close of
    ''' OleDBCon.
    ''' </summary>
    Dim rdr As System.Data.OleDb.OleDbDataReader
    Dim DailyStartTime As String
    ''' <summary>
    ''' Dates kept as text: set to today on load and to the pickers' Text on change, then used both
    ''' as query bounds and in report titles.
    ''' </summary>
    Dim sStartDate, sEndDate As String
    Dim sServer As String
    ''' <summary>
    ''' Accumulators filled by DailySummary, SumVoid and SumPayByGift and read by SumAdjust, which
    ''' zeroes all five at its end so the next LoadReport starts from zero.
    ''' </summary>
    Dim dCVoidTotal As Double
    Dim dCGiftSold As Double
    Dim dCTax As Double
    Dim dCCashGift As Double
    Dim dCCreditGift As Double

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Order matters: captions first, then layout, then both dates default to today before the
    ''' report runs, so the form opens already showing today's summary.
    ''' </summary>
    Private Sub frmDaySumRpt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LanguageSwitch()

        init()
        sStartDate = Date.Today
        sEndDate = Date.Today
        btnAll_Click(sender, e)
    End Sub

    Private Sub init()
        ' Centres the panel on the form.
        pMain.Left = (Me.Width - pMain.Width) / 2
        pMain.Top = (Me.Height - pMain.Height) / 2

        DailyStartTime = CDate(gDailyStartTime).ToShortTimeString
    End Sub

    Private Sub btnAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAll.Click
        LoadReport()
    End Sub

    Private Sub Date_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles DateTimeTo.ValueChanged, DateTimeFrom.ValueChanged

        ' Only the message label reacts to a reversed range; the dates are still stored and a
        ' later report uses them as they are.
        sStartDate = DateTimeFrom.Text
        sEndDate = DateTimeTo.Text

        ' Compared as dates rather than as text, so the order does not depend on how the strings
        ' sort.
        If CDate(sStartDate) > CDate(sEndDate) Then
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
        btnAll = Nothing
        btnCredit = Nothing
        btnExit = Nothing

        Me.Close()
    End Sub

    Private Sub LoadReport()

        ' DailySummary inserts exactly one row and SumAdjust updates without a WHERE clause, so
        ' the table must be emptied first or earlier rows would be updated and shown too.
        ExecuteNonQuery("DELETE FROM DaySumRpt")

        grpRptMessage.Visible = True

        ' DailySummary must run first because it sets dCGiftSold and dCTax, which SumAdjust uses
        ' to derive the adjusted total and subtotal.
        DailySummary()
        SumAdjust()

        grpRptMessage.Visible = False

        Dim pv As New ParameterValues             ' Define parameter variable
        Dim pd As New ParameterDiscreteValue      ' Define parameter value
        Dim pdfs As ParameterFieldDefinitions
        Dim pdf As ParameterFieldDefinition

        Dim msTitle As String = sgCompanyName & vbCrLf & Trim(sgAddress) & vbCrLf & Trim(sgCity) & "," & Trim(sgState) & " " & Trim(sgZip) & vbCrLf

        ' With two different dates the range follows the zip line as "start-end"; with one date an
        ' extra line break comes before it.
        If Trim(sStartDate) <> Trim(sEndDate) Then
            msTitle &= Trim(sStartDate) & "-" & Trim(sEndDate)
        Else
            msTitle &= vbCrLf & Trim(sStartDate)
        End If

        Dim DailyRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' Reads back the single row written above as the report's data source.
        Dim da As OleDbDataAdapter = New OleDbDataAdapter("Select * From DaySumRpt", OleDBCon)
        Dim ds As DataSet = New DataSet
        da.Fill(ds)

        DailyRpt.Load(Windows.Forms.Application.StartupPath & "\Report\DaySumRpt.rpt")
        DailyRpt.SetDataSource(ds.Tables(0))

        pd.Value = msTitle
        pdfs = DailyRpt.DataDefinition.ParameterFields
        ' The report file must define a parameter named "Title"; the lookup is by that name.
        pdf = pdfs.Item("Title")

        ' Replaces whatever current values the parameter holds with the one title value.
        pv = pdf.CurrentValues
        pv.Clear()
        pv.Add(pd)
        pdf.ApplyCurrentValues(pv)

        CrystalReportViewer1.ReportSource = DailyRpt
        CrystalReportViewer1.Refresh()
    End Sub
    Private Sub DailySummary()
        Dim dTotalCash As Double = sumPayment("Cash")
        Dim dChange As Double = sumTC("Change")
        ' Cash is taken net of change given. For example 200 in cash payments with 15 change
        ' stores 185.
        dTotalCash = dTotalCash - dChange


        ' sumTC sums the named OrderHeader column; "Charge" is mapped to column f3.
        Dim dTotalTips As Double = sumTC("Tips")
        Dim dTotalCharge As Double = sumTC("Charge")
        ' "Credit" is the combined sum of the Visa, Master, Amex and Discover payments.
        Dim dTotalCredit As Double = sumPayment("Credit")
        Dim dTotalGift As Double = sumPayment("Gift")
        Dim dTotalPayCheck As Double = sumPayment("Check")
        Dim dTotalCoupon As Double = sumPayment("Coupon")
        Dim dTotalVisa As Double = sumPayment("Visa")
        Dim dTotalMaster As Double = sumPayment("Master")
        Dim dTotalDiscover As Double = sumPayment("Discover")
        Dim dTotalAmex As Double = sumPayment("Amex")
        Dim dTotalUnPay As Double = sumOrderType("Unpay")
        Dim dTotalDiscount As Double = sumOrderType("Discount")
        Dim iTotalOrderNum As Integer = sumTotalOrder()
        Dim dTotalSubTotal As Double = sumOrderType("Subtotal")
        Dim dTotalTax As Double = sumOrderType("Tax")
        Dim dTotalAmt As Double = sumOrderType("Total")
        ' An empty argument sums every row in the window; "Cash" keeps only cash rows, and the
        ' credit figure is the difference, e.g. 100 total and 30 cash gives 70.
        Dim dTotalGiftCardSold As Double = sumGiftCardSold("")
        Dim dCashGiftCardSold As Double = sumGiftCardSold("Cash")
        Dim dCreditGiftCardSold As Double = dTotalGiftCardSold - dCashGiftCardSold
        Dim dTotalPayOut As Double = sumPayOut()

        sSQL = "INSERT INTO DaySumRpt(Cash,Credit,UnPay,Discount,Charge,Tips,Coupon,Gift,PayCheck,Subtotal,Tax,Total,Visa,Master,Discover,Amex,PayOut,SellGiftCard,TotOrderNum,CashGiftCardSold,CreditGiftCardSold)"
        ' The values are joined into the SQL text in the same order as the column list above;
        ' adding a column means adding its value at the matching position.
        sSQL &= " VALUES (" & dTotalCash & "," & dTotalCredit & "," & dTotalUnPay & "," & dTotalDiscount & "," & dTotalCharge & "," & dTotalTips & "," & dTotalCoupon & "," & dTotalGift & "," & dTotalPayCheck & "," & dTotalSubTotal & "," & dTotalTax & "," & dTotalAmt & "," & dTotalVisa & "," & dTotalMaster & "," & dTotalDiscover & "," & dTotalAmex & "," & dTotalPayOut & "," & dTotalGiftCardSold & "," & iTotalOrderNum & "," & dCashGiftCardSold & "," & dCreditGiftCardSold & ")"

        ExecuteNonQuery(sSQL)

        ' Handed to SumAdjust through fields; dCTax is added to, so it relies on SumAdjust
        ' resetting it after each run.
        dCGiftSold = dTotalGiftCardSold
        dCTax += dTotalTax
    End Sub
    ''' <summary>
    ''' The argument is inserted as a column name, so it must be a real OrderHeader column or
    ''' "Charge". No PayStatus filter is applied, so voided orders are included.
    ''' </summary>
    Public Function sumTC(ByVal sPayType As String) As Double

        Dim sSelect As String
        Dim dTotal As Double

        If sPayType = "Charge" Then
            sSelect = "SELECT Sum(f3) FROM OrderHeader"
        Else
            sSelect = "SELECT Sum(" & sPayType & ") FROM OrderHeader"
        End If

        sSelect &= " WHERE (OrderDate+ ' ' + OrderTime BETWEEN ? AND ?)"

        cmd = New OleDbCommand(sSelect, OleDBCon)
        ' OleDb binds ? placeholders by position, not by name, so the order of these Add calls
        ' must match the order of ? in the SQL.
        cmd.Parameters.AddWithValue("@DateFrom", sStartDate & " " & gDailyStartTime)
        cmd.Parameters.AddWithValue("@DateTo", CStr(BusinessDayEnd(sEndDate)))
        OleDBCon.Open()

        rdr = cmd.ExecuteReader(CommandBehavior.SingleRow)

        If rdr.Read() Then
            ' SUM returns NULL when no row falls in the window; the value goes through NullToZero
            ' before use.
            dTotal = NullToZero(rdr.Item(0))
        End If

        OleDBCon.Close()

        Return dTotal

    End Function
    Public Function sumPayment(ByVal sPayType As String) As Double

        Dim sSelect As String
        Dim dTotal As Double

        ' The card types are listed in the SQL, so this branch has no PayType parameter; only the
        ' two date parameters are added.
        If sPayType = "Credit" Then
            sSelect = "SELECT Sum(Amt) FROM Payment WHERE (PayType='Visa' OR PayType='Master' OR PayType='Amex' OR PayType='Discover')"
        Else
            sSelect = "SELECT Sum(Amt) FROM Payment WHERE PayType=?"
        End If

        sSelect &= " AND (OrderDate+ ' ' + OrderTime BETWEEN ? AND ?)"

        cmd = New OleDbCommand(sSelect, OleDBCon)
        ' Added before the dates because PayType=? comes before BETWEEN in the SQL.
        If sPayType <> "Credit" Then cmd.Parameters.AddWithValue("@PayType", sPayType)
        cmd.Parameters.AddWithValue("@DateFrom", sStartDate & " " & gDailyStartTime)
        cmd.Parameters.AddWithValue("@DateTo", CStr(BusinessDayEnd(sEndDate)))
        OleDBCon.Open()

        rdr = cmd.ExecuteReader(CommandBehavior.SingleRow)

        If rdr.Read() Then
            dTotal = NullToZero(rdr.Item(0))
        End If

        OleDBCon.Close()

        Return dTotal

    End Function
    ''' <summary>
    ''' Sums column f3 of T2 over rows whose f4 and f5 text falls in the window, optionally limited
    ''' to rows whose f2 equals the argument.
    ''' </summary>
    Public Function sumGiftCardSold(ByVal sPayType As String) As Double
        Dim dTotal As Double

        sSQL = "SELECT SUM (f3) FROM T2 WHERE f4 + ' ' + f5  BETWEEN ? AND ?"
        If sPayType <> "" Then
            sSQL &= " AND f2=?"
        End If

        cmd = New OleDbCommand(sSQL, OleDBCon)
        cmd.Parameters.AddWithValue("@DateFrom", sStartDate & " " & gDailyStartTime)
        cmd.Parameters.AddWithValue("@DateTo", CStr(BusinessDayEnd(sEndDate)))
        ' Added last because the f2=? clause follows BETWEEN in the SQL.
        If sPayType <> "" Then cmd.Parameters.AddWithValue("@PayType", sPayType)
        OleDBCon.Open()

        rdr = cmd.ExecuteReader(CommandBehavior.SingleRow)

        If rdr.Read Then dTotal = NullToZero(rdr.Item(0))

        OleDBCon.Close()

        Return dTotal

    End Function
    ''' <summary>
    ''' Sums Amount from PayOut, using PayDate and f1 joined with a space as the timestamp.
    ''' </summary>
    Public Function sumPayOut() As Double
        Dim dTotal As Double

        sSQL = "SELECT SUM (Amount) FROM PayOut WHERE PayDate + ' ' + f1 BETWEEN ? AND ?"

        cmd = New OleDbCommand(sSQL, OleDBCon)
        cmd.Parameters.AddWithValue("@DateFrom", sStartDate & " " & gDailyStartTime)
        cmd.Parameters.AddWithValue("@DateTo", CStr(BusinessDayEnd(sEndDate)))
        OleDBCon.Open()

        rdr = cmd.ExecuteReader(CommandBehavior.SingleRow)

        If rdr.Read Then dTotal = NullToZero(rdr.Item(0))

        OleDBCon.Close()

        Return dTotal

    End Function
    ''' <summary>
    ''' Subtotal, Tax, Total and Discount (column f1) skip voided orders; Unpay sums Total of orders
    ''' whose PayStatus is 'Unpay'. Only these five values are handled, and every caller in this
    ''' form passes one of them.
    ''' </summary>
    Public Function sumOrderType(ByVal sCountType As String) As Double

        Dim sSelect As String
        Dim dTotal As Double

        Select Case sCountType
            Case "Subtotal", "Tax", "Total"
                sSelect = "SELECT Sum(" & sCountType & ") FROM OrderHeader WHERE paystatus <> 'Void' "
            Case "Discount"
                sSelect = "SELECT SUM(f1) FROM OrderHeader WHERE paystatus <> 'Void' "
            Case "Unpay"
                sSelect = "SELECT Sum(Total) FROM OrderHeader WHERE PayStatus='Unpay' "
        End Select

        ' Each branch already has a WHERE clause, so the window is joined with AND.
        sSelect &= " AND (OrderDate+ ' ' + OrderTime BETWEEN ? AND ?)"

        cmd = New OleDbCommand(sSelect, OleDBCon)
        cmd.Parameters.AddWithValue("@DateFrom", sStartDate & " " & gDailyStartTime)
        cmd.Parameters.AddWithValue("@DateTo", CStr(BusinessDayEnd(sEndDate)))
        OleDBCon.Open()

        rdr = cmd.ExecuteReader(CommandBehavior.SingleRow)

        If rdr.Read() Then
            dTotal = NullToZero(rdr.Item(0))
        End If
        OleDBCon.Close()

        Return dTotal
    End Function
    ''' <summary>
    ''' Counts every order in the window, voided ones included.
    ''' </summary>
    Public Function sumTotalOrder() As Integer
        Dim sSelect As String = "SELECT Count(*) FROM OrderHeader"
        Dim iTotal As Integer

        sSelect &= " WHERE (OrderDate+ ' ' + OrderTime BETWEEN ? AND ?)"

        cmd = New OleDbCommand(sSelect, OleDBCon)
        cmd.Parameters.AddWithValue("@DateFrom", sStartDate & " " & gDailyStartTime)
        cmd.Parameters.AddWithValue("@DateTo", CStr(BusinessDayEnd(sEndDate)))
        OleDBCon.Open()
        rdr = cmd.ExecuteReader(CommandBehavior.SingleRow)

        If rdr.Read() Then iTotal = NullToZero(rdr.Item(0))

        OleDBCon.Close()

        Return iTotal
    End Function

    ''' <summary>
    ''' Only the Chinese setting changes captions; any other value keeps the designer text.
    ''' </summary>
    Private Sub LanguageSwitch()
        If Language = "Chinese" Then
            btnAll.ButtonText = "顯示報告"
            btnExit.ButtonText = "退出"
            lblFrom.Text = "开始"
            lblTo.Text = "结束"
            btnCredit.ButtonText = "信用卡"
            btnPrint.Text = "打印"
        End If
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnPrint.Click
        Dim sPrinterName As String = getPrinterName("Receipt")

        ' Without a receipt printer the method returns silently.
        If sPrinterName = "" Then Exit Sub

        Dim sTitle As String = sgCompanyName & vbCrLf & Trim(sgAddress) & vbCrLf & Trim(sgCity) & "," & Trim(sgState) & " " & Trim(sgZip) & vbCrLf
        ' Unlike LoadReport's title, both branches put the dates on a line of their own.
        If Trim(sStartDate) <> Trim(sEndDate) Then
            sTitle &= vbCrLf & Trim(sStartDate) & "-" & Trim(sEndDate)
        Else
            sTitle &= vbCrLf & Trim(sStartDate)
        End If
        '--------------- LOGON DATA SERVER ----------------
        Dim myTableLogonInfo As New CrystalDecisions.Shared.TableLogOnInfo()

        ' The report server's account is kept in the program's config file (App.config).
        myTableLogonInfo.ConnectionInfo.UserID = Configuration.ConfigurationManager.AppSettings("ReportUserID")
        myTableLogonInfo.ConnectionInfo.Password = Configuration.ConfigurationManager.AppSettings("ReportPassword")

        ' A string comparison against "1" picks the named host instance; otherwise the local
        ' instance is used.
        If sgTotalComputers > "1" Then
            myTableLogonInfo.ConnectionInfo.ServerName = "salonhost.example\MyInstance"
        Else
            myTableLogonInfo.ConnectionInfo.ServerName = "(Local)\MyInstance"
        End If
        myTableLogonInfo.ConnectionInfo.DatabaseName = "CalteRioDB"

        '----------------------------------------------
        Dim rptPrint As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Try
            ' Printing reloads the report file and pulls its data from the database through the
            ' logon info, so it prints the DaySumRpt row last written by LoadReport.
            rptPrint.Load(Windows.Forms.Application.StartupPath & "\Report\DaySumRpt.rpt")
            rptPrint.Database.Tables("DaySumRpt").ApplyLogOnInfo(myTableLogonInfo)
            rptPrint.Refresh()
            rptPrint.SetParameterValue("Title", sTitle)

            rptPrint.PrintOptions.PrinterName = sPrinterName
            ' One copy, not collated.
            rptPrint.PrintToPrinter(1, False, 0, 0)

        Catch ex As Exception
            ' Any load, logon or print error is shown with the full exception text instead of
            ' being raised.
            MessageBox.Show("Receipt Printer : " & ex.ToString, "Select Printer", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Finally
        End Try
    End Sub

    Private Sub btnCredit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                            Handles btnCredit.Click
        LoadCreditReport()
    End Sub
    ''' <summary>
    ''' Fills T15 with per-card payment counts for the current window and shows them in the credit
    ''' report, in the same way LoadReport binds DaySumRpt.
    ''' </summary>
    Private Sub LoadCreditReport()

        Dim pv As New ParameterValues             ' Define parameter variable
        Dim pd As New ParameterDiscreteValue      ' Define parameter value
        Dim pdfs As ParameterFieldDefinitions
        Dim pdf As ParameterFieldDefinition

        ' Emptied first so only the current window's counts are shown.
        sSQL = "DELETE FROM T15"
        ExecuteNonQuery(sSQL)

        ' One row per card type that has payments: pay type in f1, count in f2. Card types with no
        ' payments get no row.
        sSQL = "INSERT INTO T15(f1,f2) SELECT paytype,COUNT(paytype) FROM payment"
        sSQL &= " WHERE (Paytype='Amex' OR Paytype='Discover' OR Paytype='Master' OR Paytype='Visa')"
        ' Same window as the other queries, but written into the SQL text instead of passed as
        ' parameters.
        sSQL &= " AND (OrderDate+ ' ' + OrderTime BETWEEN '" & sStartDate & " " & gDailyStartTime & "' AND '" & BusinessDayEnd(sEndDate) & "')"
        sSQL &= " GROUP BY PayType"

        ExecuteNonQuery(sSQL)

        Dim msTitle As String = sgCompanyName & vbCrLf & Trim(sgAddress) & vbCrLf & Trim(sgCity) & "," & Trim(sgState) & " " & Trim(sgZip) & vbCrLf
        ' Here the single-date case adds no extra line break before the date.
        If Trim(sStartDate) <> Trim(sEndDate) Then
            msTitle &= Trim(sStartDate) & "-" & Trim(sEndDate)
        Else
            msTitle &= Trim(sStartDate)
        End If

        Dim CreditRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim da As OleDbDataAdapter = New OleDbDataAdapter("SELECT * FROM T15", OleDBCon)
        Dim ds As DataSet = New DataSet
        da.Fill(ds)

        CreditRpt.Load(Windows.Forms.Application.StartupPath & "\Report\CreditRpt.rpt")
        CreditRpt.SetDataSource(ds.Tables(0))

        pd.Value = msTitle
        pdfs = CreditRpt.DataDefinition.ParameterFields
        pdf = pdfs.Item("Title")

        pv = pdf.CurrentValues
        pv.Clear()
        pv.Add(pd)
        pdf.ApplyCurrentValues(pv)

        CrystalReportViewer1.ReportSource = CreditRpt
        CrystalReportViewer1.Refresh()

    End Sub
    ''' <summary>
    ''' Stores the sum of Price times Qty from void in dCVoidTotal for SumAdjust to write.
    ''' </summary>
    Private Sub SumVoid()
        sSQL = "SELECT SUM(Price * Qty) FROM void"

        sSQL &= " WHERE OrderDate+ ' ' + OrderTime BETWEEN ? AND ?"

        cmd = New OleDbCommand(sSQL, OleDBCon)
        cmd.Parameters.AddWithValue("@DateFrom", sStartDate & " " & gDailyStartTime)
        cmd.Parameters.AddWithValue("@DateTo", CStr(BusinessDayEnd(sEndDate)))
        OleDBCon.Open()
        rdr = cmd.ExecuteReader(CommandBehavior.SingleRow)

        If rdr.Read Then dCVoidTotal = NullToZero(rdr.Item(0))

        OleDBCon.Close()
    End Sub
    ''' <summary>
    ''' Recomputes each tender total per payment row, net of that payment's share of the f3 charge,
    ''' its tips and, for cash, the change; the adjusted total then adds gift cards sold, and the
    ''' subtotal subtracts the tax from DailySummary.
    ''' </summary>
    Private Sub SumAdjust()

        Dim dOriginSubtotal As Decimal
        Dim dOriginTotal As Decimal
        Dim dAdjustCash As Decimal
        Dim dAdjustCredit As Decimal
        Dim dAdjustCheck As Decimal
        Dim dAdjustCoupon As Decimal
        Dim dAdjustGift As Decimal
        Dim dSumCash As Decimal
        Dim dSumCredit As Decimal
        Dim dSumCheck As Decimal
        Dim dSumCoupon As Decimal
        Dim dSumGift As Decimal

        sSQL = "SELECT A.OrderDate, A.OrderId, A.OrderType, A.SubTotal, A.Tax, A.Total, A.Tips, A.f1, A.f3,"
        ' AdjustCharge splits an order's f3 across its payments in proportion to each amount. For
        ' example an order with Total 45, f3 4.5, no change and payments of 30 and 15 gives 3 and
        ' 1.5.
        sSQL &= "B.PayType, B.Amt, ((B.Amt-A.Change)/A.Total)*A.f3 AS AdjustCharge, A.f1 AS AdjustDiscount, B.f1 AS AdjustTips, A.Change"
        ' The LEFT JOIN keeps orders that have no payment rows; their PayType comes back null.
        sSQL &= " FROM OrderHeader A LEFT JOIN Payment B"
        sSQL &= " ON A.OrderDate=B.OrderDate AND A.OrderId=B.OrderId"
        ' Excluding zero totals also keeps the AdjustCharge division from dividing by zero.
        sSQL &= " WHERE A.Total>0"
        sSQL &= " AND (A.OrderDate+ ' ' + A.OrderTime BETWEEN ? AND ?)"

        Try
            ' Closed in Finally, so SumVoid and SumPayByGift can open the connection again
            ' afterwards.
            OleDBCon.Open()

            cmd = New OleDbCommand(sSQL, OleDBCon)
            cmd.Parameters.AddWithValue("@DateFrom", sStartDate & " " & gDailyStartTime)
            cmd.Parameters.AddWithValue("@DateTo", CStr(BusinessDayEnd(sEndDate)))
            rdr = cmd.ExecuteReader()

            If rdr.HasRows Then
                While rdr.Read()
                    ' Joining with "" turns a null PayType into an empty string, so orders without
                    ' payments match no case and add nothing.
                    Select Case rdr.Item("PayType") & ""
                        Case "Cash"
                            ' Cash also subtracts the change. For example Amt 50, AdjustCharge
                            ' 4.5, no tips and change 5 adds 40.5.
                            dSumCash += Decimal.Parse(rdr.Item("Amt")) - Decimal.Parse(rdr.Item("AdjustCharge")) - Decimal.Parse(rdr.Item("AdjustTips")) - Decimal.Parse(rdr.Item("Change"))
                        Case "Visa", "Master", "Amex", "Discover"
                            dSumCredit += Decimal.Parse(rdr.Item("Amt")) - Decimal.Parse(rdr.Item("AdjustCharge")) - Decimal.Parse(rdr.Item("AdjustTips"))
                        Case "Check"
                            dSumCheck += Decimal.Parse(rdr.Item("Amt")) - Decimal.Parse(rdr.Item("AdjustCharge")) - Decimal.Parse(rdr.Item("AdjustTips"))
                        Case "Coupon"
                            dSumCoupon += Decimal.Parse(rdr.Item("Amt")) - Decimal.Parse(rdr.Item("AdjustCharge")) - Decimal.Parse(rdr.Item("AdjustTips"))
                        Case "Gift"
                            dSumGift += Decimal.Parse(rdr.Item("Amt")) - Decimal.Parse(rdr.Item("AdjustCharge")) - Decimal.Parse(rdr.Item("AdjustTips"))
                    End Select
                End While
                dAdjustCash = dSumCash
                dAdjustCredit = dSumCredit
                dAdjustCheck = dSumCheck
                dAdjustCoupon = dSumCoupon
                dAdjustGift = dSumGift

                ' For example tenders of 500 plus 100 in gift cards sold gives 600; with 40 tax
                ' the subtotal is 560.
                dOriginTotal = dAdjustCash + dAdjustCredit + dAdjustCheck + dAdjustCoupon + dAdjustGift + dCGiftSold
                dOriginSubtotal = dOriginTotal - dCTax


            End If

        Catch ex As Exception
            ' On error the message is shown and the totals gathered so far are still written
            ' below.
            MsgBox(ex.Message)
        Finally
            OleDBCon.Close()
        End Try

        ' Both run after the connection is closed above, since each opens it again; SumPayByGift
        ' adds into dCCashGift and dCCreditGift.
        SumVoid()
        SumPayByGift()

        Dim sTotalVoid As String = String.Format("{0:c}", dCVoidTotal)
        Dim sSubtotal As String = String.Format("{0:c}", dOriginSubtotal)
        Dim sTax As String = String.Format("{0:c}", dCTax)
        Dim sTotal As String = String.Format("{0:c}", dOriginTotal)
        Dim sAdjustCash As String = String.Format("{0:c}", dAdjustCash + dCCashGift)
        ' Cash and credit include gift cards paid for by that tender, e.g. 400 adjusted cash plus
        ' 30 from gift cards sold for cash gives 430.
        Dim dCash As Double = dAdjustCash + dCCashGift
        Dim sAdjustCredit As String = String.Format("{0:c}", dAdjustCredit + dCCreditGift)
        Dim dCredit As Double = dAdjustCredit + dCCreditGift
        Dim sAdjustGift As String = String.Format("{0:c}", dAdjustGift)

        ' There is no WHERE clause, so this updates the single row that DailySummary inserted.
        sSQL = "UPDATE DaySumRpt SET "
        sSQL &= "VoidTotal=" & dCVoidTotal
        sSQL &= ",AdjustSubtotal=" & dOriginSubtotal & ",AdjustTax=" & dCTax & ",AdjustTotal=" & dOriginTotal
        sSQL &= ",AdjustCash=" & dCash & ",AdjustCredit=" & dCredit & ",AdjustGift=" & dAdjustGift
        ExecuteNonQuery(sSQL)

        ' Reset so the next LoadReport, including the += on dCTax and the gift totals, starts from
        ' zero.
        dCVoidTotal = 0
        dCGiftSold = 0
        dCTax = 0
        dCCashGift = 0
        dCCreditGift = 0
    End Sub
    ''' <summary>
    ''' Adds each T2 row's f3 in the window to the cash or credit accumulator according to f2; other
    ''' f2 values are ignored.
    ''' </summary>
    Private Sub SumPayByGift()
        sSQL = "SELECT f2,f3 FROM T2"
        sSQL &= " WHERE f4 + ' ' + f5 BETWEEN ? AND ?"

        Try
            OleDBCon.Open()
            cmd = New OleDbCommand(sSQL, OleDBCon)
            cmd.Parameters.AddWithValue("@DateFrom", sStartDate & " " & gDailyStartTime)
            cmd.Parameters.AddWithValue("@DateTo", CStr(BusinessDayEnd(sEndDate)))
            rdr = cmd.ExecuteReader()

            If rdr.HasRows Then
                While rdr.Read
                    Select Case CStr(rdr.Item("f2"))
                        Case "Cash"
                            dCCashGift += Decimal.Parse(NullToZero(rdr.Item("f3")))
                        Case "Visa", "Master", "Amex", "Discover"
                            dCCreditGift += Decimal.Parse(NullToZero(rdr.Item("f3")))
                    End Select
                End While
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            OleDBCon.Close()
        End Try
    End Sub

End Class
