Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms

''' <summary>
''' The reports as frmRpt and COMMISSION open them, on the rows the ticket, payment, gift-card,
''' pay-out and time-clock screens write: what each form hands the viewer (rows and Title), and
''' the rules under them. The business day of 5/1/2024 runs from 9:00:00 AM (the store's day
''' start) to 5/2/2024 8:59:59 AM.
''' </summary>
Public Class ReportTests
    Implements IDisposable
    ''' <summary>
    ''' Each test gets its own database folder, which Dispose deletes.
    ''' </summary>
    Private ReadOnly sDir As String = NewDatabase()
    ''' <summary>
    ''' Every form opened through Open is kept here so that Dispose can release it.
    ''' </summary>
    Private ReadOnly aForm As New List(Of Form)

    Public Sub New()
        [Global].Language = "English"
        Exec("UPDATE Store SET Name='Hair Co',Street='1 Main St',City='Springfield',State='IL',ZipCode='62701'")
        Exec("INSERT INTO Employee(Name,FirstName,LastName,Passwd) VALUES('Bo Ko','Bo','Ko','2')")
        Exec("INSERT INTO Category(CategoryID,English,Chinese,f1) VALUES(1,'Hair','头发','S')")
        Exec("INSERT INTO Menu(CategoryID,MenuId,English,Chinese,Price) VALUES(1,1,'Haircut','剪发',20)")
        Exec("INSERT INTO Menu(CategoryID,MenuId,English,Chinese,Price) VALUES(1,2,'Color','染发',50)")
        ' Tickets as frmNewOrder saves them and frmPay settles them (Total less Change, lines Paid).
        ' OrderId|date|time|SubTotal|Tax|Tips|Total|Change|f3 charge|PayStatus ; lines MenuId|Qty|Price|Employee|Status
        For Each s As String In {"1|5/1/2024|10:15 AM|70|5|0|50|25|0|Paid;1|1|20|Bo Ko|Paid;2|1|50|Demo User|Paid",
                                 "2|5/1/2024|11:59 PM|40|0|5|45|0|4|Paid;1|2|20|Bo Ko|Paid",
                                 "3|5/2/2024|8:30 AM|20|0|0|20|0|0|UnPay;1|1|20|Demo User|Working",
                                 "4|5/2/2024|9:00 AM|20|0|0|30|0|0|Paid;1|1|20|Demo User|Paid",
                                 "5|5/1/2024|8:59 AM|50|0|0|50|0|0|Paid;2|1|50|Demo User|Paid",
                                 "6|5/1/2024|1:00 PM|15|0|0|15|0|0|Void;2|1|15|Demo User|Void"}
            ' h holds the header fields in the order the comment above gives. For example, ticket
            ' 1 has SubTotal 70, Tax 5, Total 50, Change 25 and PayStatus Paid.
            Dim h() As String = s.Split(";"c)(0).Split("|"c)
            ' f1 is written as 0 on every header. Tips and the f3 charge come from the string.
            Exec("INSERT INTO OrderHeader(OrderId,OrderDate,OrderTime,SubTotal,Tax,Tips,Total,Change,f1,f3,PayStatus) VALUES(?,?,?,?,?,?,?,?,0,?,?)",
                 CInt(h(0)), h(1), h(2), CDbl(h(3)), CDbl(h(4)), CDbl(h(5)), CDbl(h(6)), CDbl(h(7)), CDbl(h(8)), h(9))
            For Each sLine As String In s.Split(";"c).Skip(1)
                Dim d() As String = sLine.Split("|"c)
                ' Amt and ServiceTotal are Qty times Price, multiplied from the split strings.
                ' ServiceCommission is 0.4 of that; for ticket 2's line it is 2 × 20 = 40, and 16
                ' commission.
                Exec("INSERT INTO OrderDetail(OrderID,OrderDate,OrderTime,CategoryId,MenuId,Qty,English,Price,Amt,Status,CategoryType,Employee,ServiceCommiPC,ServiceTotal,ServiceCommission)" &
                     " VALUES(?,?,?,1,?,?,?,?,?,?,'Service',?,0.4,?,?)", CInt(h(0)), h(1), h(2), CInt(d(0)), CDbl(d(1)), If(d(0) = "1", "Haircut", "Color"),
                     CDbl(d(2)), d(1) * d(2), d(4), d(3), d(1) * d(2), 0.4 * d(1) * d(2))
            Next
        Next
        ' frmPay.SavePayment: tips share f1 '0'.
        Exec("INSERT INTO Payment(OrderDate,OrderTime,OrderId,PayType,Amt,f1) VALUES('5/1/2024','10:15 AM',1,'Cash',100,'0')")
        ' The three payments give the day-summary figures: 100 cash against a change of 25 on
        ' ticket 1, and 45 Visa on ticket 2. The 30 cash on ticket 4 falls in the next business
        ' day.
        Exec("INSERT INTO Payment(OrderDate,OrderTime,OrderId,PayType,Amt,f1) VALUES('5/1/2024','11:59 PM',2,'Visa',45,'0')")
        Exec("INSERT INTO Payment(OrderDate,OrderTime,OrderId,PayType,Amt,f1) VALUES('5/2/2024','9:00 AM',4,'Cash',30,'0')")
        ' The void row carries ticket 6's 15, which the day summary reports as VoidTotal.
        Exec("INSERT INTO Void(OrderDate,OrderTime,OrderId,Price,Qty) VALUES('5/1/2024','1:00 PM',6,15,1)")
        ' frmPay.SavePurchaseGiftCard, frmPayout.SavePayOut, frmTimeClock.addNew.
        Exec("INSERT INTO T2(f1,f2,f3,f4,f5) VALUES('GC1','Cash',50,'5/1/2024','2:00 PM')")
        ' The gift card sold at 7:00 AM next day still falls in the first business day, while the
        ' one at 10:00 AM does not. That leaves 50 cash plus 25 credit, or 75, in the day summary.
        Exec("INSERT INTO T2(f1,f2,f3,f4,f5) VALUES('GC2','Master',25,'5/2/2024','7:00 AM')")
        Exec("INSERT INTO T2(f1,f2,f3,f4,f5) VALUES('GC3','Cash',99,'5/2/2024','10:00 AM')")
        ' The pay-out time is kept in f1, and the pay-out report shows it as its second column.
        Exec("INSERT INTO PayOut(PayId,PayDate,PayTo,Amount,Description,f1) VALUES(1,'5/1/2024','Sam Supply',12.5,'towels','3:00 PM')")
        Exec("INSERT INTO PayOut(PayId,PayDate,PayTo,Amount,Description,f1) VALUES(2,'5/2/2024','Ace Clean',99,'mops','9:30 AM')")
        ' An IN row has a NULL f1, which Rows reads back as an empty string. The OUT row carries
        ' 8:15 in f1.
        Exec("INSERT INTO TimeCard(TimeCardId,Name,ClockTime,ClockType,f1) VALUES(1,'Bo Ko','05/01/2024 9:15 AM ','IN',NULL)")
        Exec("INSERT INTO TimeCard(TimeCardId,Name,ClockTime,ClockType,f1) VALUES(2,'Bo Ko','05/01/2024 5:30 PM ','OUT','8:15')")
        Exec("INSERT INTO TimeCard(TimeCardId,Name,ClockTime,ClockType,f1) VALUES(3,'Demo User','05/01/2024 10:00 AM ','IN',NULL)")
        Exec("INSERT INTO TimeCard(TimeCardId,Name,ClockTime,ClockType,f1) VALUES(4,'Demo User','05/02/2024 9:05 AM ','IN',NULL)")
        ' Each string is VIP number, name and MSRAmt. It is saved through cVIP.InsertVIP rather
        ' than through SQL. The member with 0 does not appear in the VIP report.
        For Each s As String In {"V100|Ann Lee|4.17", "V200|Cy Wu|2", "V300|Di Ng|0"}
            Dim v As New cVIP With {.VIPNo = s.Split("|"c)(0), .CustomerName = s.Split("|"c)(1), .MSRAmt = CDbl(s.Split("|"c)(2))}
            v.InsertVIP(v)
        Next
        ' GetDefault runs after the Store row is updated. The day-start test calls it again after
        ' changing DailyStartTime, before the reports see the new value.
        [Global].GetDefault()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In aForm
            f.Dispose()
        Next
        ' The connection is closed before the folder holding the database is deleted.
        [Global].OleDBCon.Close()
        Directory.Delete(sDir, True)
    End Sub

    ''' <summary>The form shown, its Load run.</summary>
    Private Function Open(Of T As Form)(ByVal f As T) As T
        ' The form is recorded before Show, so Dispose releases it even if Show throws.
        aForm.Add(f)
        f.Show()
        ' DoEvents lets Load and any queued messages run before the test reads the form's
        ' controls.
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>A control or field of the form, by name.</summary>
    Private Shared Function Ctl(ByVal f As Object, ByVal sName As String) As Object
        ' A control declared WithEvents is reached as a property. Anything else is read as a
        ' field, public or not. A name that is neither makes GetField return Nothing and the call
        ' throw.
        Const flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p As PropertyInfo = f.GetType().GetProperty(sName, flags)
        If p IsNot Nothing Then Return p.GetValue(f, Nothing)
        Return f.GetType().GetField(sName, flags).GetValue(f)
    End Function

    ''' <summary>Runs a handler of the form as a click on sender does.</summary>
    Private Shared Sub Click(ByVal f As Form, ByVal sHandler As String, Optional ByVal sender As Object = Nothing)
        ' Only non-public instance methods are found. An exception inside the handler comes back
        ' wrapped in a TargetInvocationException.
        f.GetType().GetMethod(sHandler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {sender, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' The range is set through the form's own pickers, so the report reads it as a user's choice
    ''' would.
    ''' </summary>
    Private Shared Sub Dates(ByVal f As Form, ByVal dFrom As Date, ByVal dTo As Date)
        CType(Ctl(f, "DateTimeFrom"), DateTimePicker).Value = dFrom
        CType(Ctl(f, "DateTimeTo"), DateTimePicker).Value = dTo
    End Sub

    Private Shared Function Viewer(ByVal f As Form) As CrystalReportViewer
        Return CType(Ctl(f, "CrystalReportViewer1"), CrystalReportViewer)
    End Function

    Private Shared Function Title(ByVal f As Form) As String
        ' Title reads the title text of the ReportDocument the form handed the viewer.
        Return CType(Viewer(f).ReportSource, ReportDocument).TitleText()
    End Function

    ''' <summary>The rows the viewer shows, after its selection formula, as "col=value;..." lines.</summary>
    Private Shared Function Rows(ByVal f As Form, ByVal ParamArray aCol() As String) As String()
        ' The rows come from the DataView behind the first DataGridView inside the viewer.
        Dim view As DataView = CType(Viewer(f).Controls.OfType(Of DataGridView)().First().DataSource, DataView)
        ' Convert.ToString turns DBNull into an empty string, which gives the trailing ";" on
        ' time-card IN rows.
        Return (From r As DataRowView In view Select String.Join(";", From c In aCol Select Convert.ToString(r(c)))).ToArray()
    End Function

    ''' <summary>
    ''' The store block that the day-summary, pay-out, per-employee, time-card, gift-card and VIP
    ''' titles start with. The sales title joins street and city on one line instead.
    ''' </summary>
    Private Const Store As String = "Hair Co" & vbCrLf & "1 Main St" & vbCrLf & "Springfield,IL 62701"

    <Fact>
    Public Sub ReportMenuOpensEachReportAndStaysUsableAfterItsExit()
        Dim menu As frmRpt = Open(New frmRpt)
        Dim aSeen As New List(Of String)
        ' Each report button opens its form modally, so the Click call blocks until the form
        ' closes. The timer finds each new visible modal form and posts its btnExit_Click. aSeen
        ' keeps a form type from being clicked twice and records the order of opening.
        Dim tm As New Timer With {.Interval = 200}
        AddHandler tm.Tick, Sub()
                                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                    If f IsNot menu AndAlso f.Visible AndAlso f.Modal AndAlso Not aSeen.Contains(f.GetType().Name) Then
                                        aSeen.Add(f.GetType().Name)
                                        f.BeginInvoke(New MethodInvoker(Sub() Click(f, "btnExit_Click")))
                                    End If
                                Next
                            End Sub
        tm.Start()
        For Each sButton As String In {"btnDaySum", "btnSales", "btnPayOut", "btnPer", "btnTimeCard", "btnGiftCard", "btnVIP"}
            Click(menu, sButton & "_Click")
            ' The menu must be enabled again after each report closes, or the next button could
            ' not be used.
            Assert.True(menu.Enabled, sButton)
        Next
        tm.Stop()
        ' The seven report forms must have opened one each, in button order.
        Assert.Equal({"frmRptDaySum", "frmRptSales", "frmRptPayOut", "frmRptPer", "frmRptTimeCard", "frmRptGiftCard", "frmRptVIP"}, aSeen.ToArray())
        Click(menu, "btnExit_Click")
        ' btnExit_Click hides the menu.
        Assert.False(menu.Visible)
    End Sub

    <Fact>
    Public Sub DaySummarySumsTheBusinessDayAndAdjustsForChangeChargesAndGiftCards()
        Dim f As frmRptDaySum = Open(New frmRptDaySum)
        Dates(f, #5/1/2024#, #5/1/2024#)
        Click(f, "btnAll_Click")
        ' A single-day range puts a blank line between the store block and the date. A longer
        ' range uses one line break and "from-to".
        Assert.Equal(Store & vbCrLf & vbCrLf & "5/1/2024", Title(f))
        ' Tickets 1, 2, 3 (5/2 8:30 AM) and the void 6; not 4 (5/2 9:00 AM) nor 5 (5/1 8:59 AM).
        Assert.Equal({"75;45;45;20;5;4;130;5;115;4"}, Rows(f, "Cash", "Credit", "Visa", "UnPay", "Tips", "Charge", "Subtotal", "Tax", "Total", "TotOrderNum"))
        ' Pay-outs count only the 12.5 at 3:00 PM, since 9:30 AM next day is past the day's end.
        Assert.Equal({"75;50;25;12.5;15"}, Rows(f, "SellGiftCard", "CashGiftCardSold", "CreditGiftCardSold", "PayOut", "VoidTotal"))
        ' Cash 100 less change 25; Visa 45 less its charge 4; plus the 75 of gift cards sold.
        Assert.Equal({"191;186;5;125;66;0"}, Rows(f, "AdjustTotal", "AdjustSubtotal", "AdjustTax", "AdjustCash", "AdjustCredit", "AdjustGift"))

        Dates(f, #4/30/2024#, #5/2/2024#)
        Click(f, "btnAll_Click")
        Assert.Equal(Store & vbCrLf & "4/30/2024-5/2/2024", Title(f))
        ' Over three days, ticket 5 before the first day start and ticket 4 are added. That makes
        ' 6 tickets and Cash 75 + 30 = 105.
        Assert.Equal({"6;105"}, Rows(f, "TotOrderNum", "Cash"))
    End Sub

    <Fact>
    Public Sub SalesByItemNamesEachItemAndStepsDayByDay()
        Dim f As frmRptSales = Open(New frmRptSales)
        Dates(f, #5/1/2024#, #5/1/2024#)
        Click(f, "btnShow_Click")
        Assert.Equal("Hair Co" & vbCrLf & "1 Main St Springfield,IL 62701" & vbCrLf & "5/1/2024", Title(f))
        ' Haircut counts 1 + 2 + 1 from tickets 1, 2 and 3, for 80. The void ticket's color is not
        ' counted.
        Assert.Equal({"Hair;Haircut;4;80", "Hair;Color;1;50"}, Rows(f, "f1", "f2", "f3", "f4"))
        ' Select_Click decides its step from the sender, so the btnNext control is passed as
        ' sender to move the range one day forward.
        Click(f, "Select_Click", Ctl(f, "btnNext"))
        ' The next business day holds only ticket 4.
        Assert.Equal({"Hair;Haircut;1;20"}, Rows(f, "f1", "f2", "f3", "f4"))
        Assert.EndsWith(vbCrLf & "5/2/2024", Title(f))
    End Sub

    <Fact>
    Public Sub BusinessDayStartsAtTheStoresDayStartTime()
        Exec("UPDATE Store SET DailyStartTime='8:00:00 AM'")
        ' GetDefault must be called again for the reports to use the new DailyStartTime.
        [Global].GetDefault()
        Dim f As frmRptSales = Open(New frmRptSales)
        Dates(f, #5/1/2024#, #5/1/2024#)
        Click(f, "btnShow_Click")
        ' Now 5/1 8:59 AM (ticket 5, a color) is in and 5/2 8:30 AM (ticket 3, a haircut) is out.
        Assert.Equal({"Haircut;3;60", "Color;2;100"}, Rows(f, "f2", "f3", "f4"))
        Dim per As frmRptPer = Open(New frmRptPer)
        Dates(per, #5/1/2024#, #5/1/2024#)
        Click(per, "btnTickets_Click")
        ' The ticket numbers are sorted as strings, and ticket 1 appears once per line.
        Assert.Equal({"1", "1", "2", "5", "6"}, Rows(per, "Ticket#").OrderBy(Function(s) s).ToArray())

        ' A day that starts at midnight ends at 11:59:59 PM on the same day.
        Exec("UPDATE Store SET DailyStartTime='12:00:00 AM'")
        [Global].GetDefault()
        Click(f, "btnShow_Click")
        ' At a midnight start the window is the calendar day, so the same tickets as an 8:00 AM
        ' start fall in.
        Assert.Equal({"Haircut;3;60", "Color;2;100"}, Rows(f, "f2", "f3", "f4"))
        Click(per, "btnTickets_Click")
        Assert.Equal({"1", "1", "2", "5", "6"}, Rows(per, "Ticket#").OrderBy(Function(s) s).ToArray())
        Dim sum As frmRptDaySum = Open(New frmRptDaySum)
        Dates(sum, #5/1/2024#, #5/1/2024#)
        Click(sum, "btnAll_Click")
        ' Tickets 1, 2, 5 and 6 are counted; ticket 3 at 8:30 AM next day is not.
        Assert.Equal({"4"}, Rows(sum, "TotOrderNum"))
    End Sub

    <Fact>
    Public Sub PayOutsOfTheRange()
        Dim f As frmRptPayOut = Open(New frmRptPayOut)
        Dates(f, #5/1/2024#, #5/1/2024#)
        Click(f, "btnShow_Click")
        Assert.Equal(Store & vbCrLf & vbCrLf & "5/1/2024", Title(f))
        Assert.Equal({"5/1/2024;3:00 PM;Sam Supply;12.5;towels"}, Rows(f, "f1", "f2", "f3", "f4", "f5"))
        Dates(f, #5/1/2024#, #5/2/2024#)
        Click(f, "btnShow_Click")
        ' Widening the range to the next day adds the 9:30 AM pay-out.
        Assert.Equal(2, Rows(f, "f3").Length)
    End Sub

    <Fact>
    Public Sub TicketsAndCommissionSplitForAllOrOneEmployee()
        Dim f As frmRptPer = Open(New frmRptPer)
        Dates(f, #5/1/2024#, #5/1/2024#)
        Click(f, "btnTickets_Click")
        Assert.Equal(Store & vbCrLf & vbCrLf & "5/1/2024", Title(f))
        ' The rows are sorted because the report's own order is not tested. Ticket 2's Total 40 is
        ' Qty 2 × 20.
        Assert.Equal({"Bo Ko;1;Haircut;20", "Bo Ko;2;Haircut;40", "Demo User;1;Color;50", "Demo User;3;Haircut;20", "Demo User;6;Color;15"},
                     Rows(f, "EmployeeName", "Ticket#", "Description", "Total").OrderBy(Function(s) s).ToArray())
        ' The employee buttons and All keep the Commission Split report once it is chosen.
        Click(f, "btnCommiSplit_Click")
        ' btnServer_Click uses the sender to choose the employee, so btnServer1 is passed. The
        ' next assert checks whose name that button carries.
        Click(f, "btnServer_Click", Ctl(f, "btnServer1"))
        Assert.Equal("Bo Ko", CType(Ctl(f, "btnServer1"), Button).Text)
        ' ServicePC shows the stored 0.4 as 40. ServiceSplit is 0.4 × 20 = 8 and 0.4 × 40 = 16.
        Assert.Equal({"Bo Ko;1;40;20;8", "Bo Ko;2;40;40;16"}, Rows(f, "EmployeeName", "Ticket#", "ServicePC", "TotalService", "ServiceSplit").OrderBy(Function(s) s).ToArray())
        Click(f, "btnAll_Click")
        ' After All, the commission report covers all five lines of the day again, not just the
        ' one employee.
        Assert.Equal(5, Rows(f, "ServiceSplit").Length)
        Click(f, "btnTickets_Click")
        Assert.Equal(5, Rows(f, "Description").Length)
    End Sub

    <Fact>
    Public Sub CommissionFromThePasswordShowsOnlyThatEmployee()
        ' "2" is the password of the employee inserted in the constructor. Opening with it limits
        ' every report to that employee's lines.
        Dim f As frmRptPer = Open(New frmRptPer("2"))
        Dates(f, #5/1/2024#, #5/1/2024#)
        Click(f, "btnTickets_Click")
        Assert.Equal({"Bo Ko;1", "Bo Ko;2"}, Rows(f, "EmployeeName", "Ticket#").OrderBy(Function(s) s).ToArray())
        ' With a password given, the All button and the other employees' buttons are hidden.
        Assert.False(CType(Ctl(f, "btnAll"), Button).Visible)
        Assert.False(CType(Ctl(f, "btnServer2"), Button).Visible)
    End Sub

    <Fact>
    Public Sub TimeCardsForAllOrOneEmployeeAndAReversedRangeIsRefused()
        Dim f As frmRptTimeCard = Open(New frmRptTimeCard)
        Dates(f, #5/1/2024#, #5/1/2024#)
        Click(f, "btnShow_Click")
        Assert.Equal(Store & vbCrLf & "5/1/2024", Title(f))
        ' The IN rows have no f1. The OUT row shows the 8:15 stored with it.
        Assert.Equal({"Bo Ko;IN;", "Bo Ko;OUT;8:15", "Demo User;IN;"}, Rows(f, "Name", "ClockType", "f1"))
        CType(Ctl(f, "cboEmployee"), ComboBox).Text = "Demo User"
        Click(f, "btnShow_Click")
        ' Choosing an employee by the combo text leaves only that employee's first-day punch.
        Assert.Equal({"3"}, Rows(f, "TimeCardId"))

        ' A To date before the From date is refused.
        Dates(f, #5/3/2024#, #5/1/2024#)
        Click(f, "btnShow_Click")
        Assert.Equal("Date To should be greate than Date From !", CType(Ctl(f, "lblMessage"), Label).Text)
        ' After the refusal the viewer keeps the previous rows and title.
        Assert.Equal({"3"}, Rows(f, "TimeCardId"))
        Assert.EndsWith("5/1/2024", Title(f))
    End Sub

    <Fact>
    Public Sub GiftCardSalesAllOrOneCard()
        Dim f As frmRptGiftCard = Open(New frmRptGiftCard)
        ' The gift-card report is loaded by Load with all cards, before any click. Its title is
        ' the store block alone.
        Assert.Equal(Store, Title(f))
        Assert.Equal({"GC1;Cash;50", "GC2;Master;25", "GC3;Cash;99"}, Rows(f, "f1", "f2", "f3"))
        CType(Ctl(f, "txtGiftCardNo"), TextBox).Text = "GC2"
        Click(f, "btnShow_Click")
        Assert.Equal({"GC2;Master;25"}, Rows(f, "f1", "f2", "f3"))
        CType(Ctl(f, "txtGiftCardNo"), TextBox).Text = ""
        Click(f, "btnShow_Click")
        ' An empty card number shows every card again.
        Assert.Equal(3, Rows(f, "f1").Length)
    End Sub

    <Fact>
    Public Sub VIPRewardsAllOrOneMember()
        Dim f As frmRptVIP = Open(New frmRptVIP)
        ' The VIP title is the store block followed by a line break.
        Assert.Equal(Store & vbCrLf, Title(f))
        ' The member with MSRAmt 0 is left out of the rows.
        Assert.Equal({"V100;Ann Lee;4.17", "V200;Cy Wu;2"}, Rows(f, "f1", "f2", "f9"))
        CType(Ctl(f, "txtVIPNo"), TextBox).Text = "V200"
        Click(f, "btnShow_Click")
        Assert.Equal({"V200;Cy Wu;2"}, Rows(f, "f1", "f2", "f9"))
    End Sub
End Class
