Imports System.IO
Imports System.Linq

''' <summary>
''' The database as the program uses it: a first open makes it from the schema, the program's own
''' classes write and read their rows, and the Jet SQL forms the program writes run as Jet runs them.
''' The OleDb types are reached through the program's assembly, where the stand-in lives.
''' </summary>
Public Class OleDbStandInTests
    Implements IDisposable
    ''' <summary>Each test starts on a database that does not exist yet, as on a first run.</summary>
    Private ReadOnly sDir As String = NewDatabase(";Jet OLEDB:Database Password=x")

    ''' <summary>
    ''' The shared connection is closed first so the database file is no longer held when its folder
    ''' is deleted with everything in it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        [Global].OleDBCon.Close()
        Directory.Delete(sDir, True)
    End Sub

    <Fact>
    Public Sub FirstOpenMakesTheDatabaseWithTheDemoEmployee()
        ' The seeded employee is looked up by password and must have both the bConfig and
        ' bGiftCard rights.
        Dim emp As DataTable = Query("SELECT * FROM Employee WHERE Passwd=?", "1")
        Assert.Equal("Demo User", emp.Rows(0)("Name"))
        Assert.True(CBool(emp.Rows(0)("bConfig")) And CBool(emp.Rows(0)("bGiftCard")))
        Dim store As DataRow = Query("SELECT * FROM Store").Rows(0)
        Assert.Equal("9:00:00 AM", store("DailyStartTime"))
        ' The seeded tax is held as the fraction 0.08375. GetDefault turns such a fraction into a
        ' percentage, as the Global tests show.
        Assert.Equal(0.08375, store("SalesTaxPc"))
        Assert.Equal("English", Query("SELECT * FROM Config").Rows(0)("LanguageSetting"))
    End Sub

    <Fact>
    Public Sub CustomerInsertedIsReadBackAndFoundWithoutCase()
        Dim c As New cCustomer With {.FirstName = "Ann", .LastName = "Lee", .PhoneNumber = "212-555-0100",
            .Address = "1 Main St", .City = "New York", .State = "NY", .ZipCode = "10001", .Email = "ann@example.com",
            .DOB = "4/5/1980", .Notes = "likes tea", .RewardPoint = 12, .Discount = 0.1}
        cCustomer.InsertCustomer(c)

        ' The search uses ANN in capitals against the stored first name, so text equality here
        ' ignores case.
        Dim found As DataTable = Query("SELECT FirstName,LastName,PhoneNumber,CustomerId FROM Customers WHERE FirstName = ?", "ANN")
        ' GetCustomer takes the key as text, so the CustomerId is converted with ToString. Here it
        ' is called through an instance.
        Dim back As cCustomer = New cCustomer().GetCustomer(found.Rows(0)("CustomerId").ToString)
        Assert.Equal("Lee", back.LastName)
        Assert.Equal("212-555-0100", back.PhoneNumber)
        Assert.Equal("ann@example.com", back.Email)
        Assert.Equal("likes tea", back.Notes)
        ' The whole-number reward points come back as the Double 12.0.
        Assert.Equal(12.0, back.RewardPoint)
        Assert.Equal(0.1, back.Discount)
    End Sub

    <Fact>
    Public Sub HairFormulasGetTheNextIdOfTheCustomerAndReadBack()
        Dim f As New cFormula With {.CusID = 4, .HairCondRating = "7", .Formula = "6N + 20 vol", .OZ = "2",
            .Comments = "process 35 min", .bOther = "", .bPorous = True, .bFine = True}
        ' The same object is inserted twice with only Formula changed in between. Both inserts
        ' take the next free id, so the second row is id 2 and holds 7N.
        cFormula.InsertFormula(f)
        f.Formula = "7N"
        cFormula.InsertFormula(f)

        Dim back As cFormula = cFormula.GetFormula("2")
        Assert.Equal(4, back.CusID)
        Assert.Equal("7N", back.Formula)
        ' The Comments written on insert are read back through Coms.
        Assert.Equal("process 35 min", back.Coms)
        Assert.True(back.bPorous And back.bFine)
        Assert.False(back.bCoarse)
        ' DateTimeCreate is filled in on insert with today's date.
        Assert.Equal(Today, CDate(back.DateTimeCreate).Date)
    End Sub

    <Fact>
    Public Sub TicketLoadsIntoOrderHeaderAndItems()
        ' The three extra columns hold 2.5, a text and 4. GetDiscCharge must turn them into a
        ' charge of 4.0 carrying that text.
        ExecuteNonQuery("INSERT INTO OrderHeader(OrderId,OrderDate,OrderTime,OrderType,CustomerId,SubTotal,Tax,Total,Discount,PayStatus,f1,f2,f3)" &
            " VALUES(7,'5/1/2024','10:15 AM','Salon','3',40,3.35,43.35,0,'UnPay',2.5,'Late fee',4)")
        ' LPReceipt is stored as -1, and cOrderItem.Load must read it as True.
        ExecuteNonQuery("INSERT INTO OrderDetail(OrderID,OrderDate,OrderTime,CategoryId,MenuId,Qty,English,Price,Amt,Tax,LPReceipt,Status,CategoryType,Employee,ServiceCommiPC)" &
            " VALUES(7,'5/1/2024','10:15 AM',1,2,1,'Haircut',40,40,'Y',-1,'Working','Service','Demo User',0.4)")

        Dim order As New cOrderHeader
        ' Load is given Nothing for the connection and reads only the row it is passed.
        order.Load(Nothing, Query("SELECT * FROM OrderHeader WHERE OrderDate='5/1/2024' AND OrderId=7").Rows(0))
        order.GetDiscCharge("5/1/2024", 7)
        Assert.Equal(43.35, order.Total)
        Assert.Equal("UnPay", order.PayStatus)
        Assert.Equal(4.0, order.ChargeAmt)
        Assert.Equal("Late fee", order.ChargeDesc)

        Dim item As New cOrderItem
        item.Load(Nothing, Query("SELECT * FROM OrderDetail WHERE OrderDate='5/1/2024' AND OrderID=7").Rows(0))
        Assert.Equal("Haircut", item.English)
        Assert.True(item.LPReceipt)
        ' No discount column is filled in, so DiscAmt loads as 0.0.
        Assert.Equal(0.0, item.DiscAmt)
        Assert.Equal(0.4, item.ServiceCommiPC)
    End Sub

    ''' <summary>Tickets at these times of 5/1 and the days around it, paid unless said.</summary>
    Private Shared Sub AddTickets()
        ' There are eight tickets: ticket n+1 has a Total and Amt of n+1, and only index 3 is
        ' unpaid. Ticket 4, at 11:59 PM, is the one with a Total of 4.
        Dim aTicket() As String = {"5/1/2024|8:30 AM", "5/1/2024|9:15 AM", "5/1/2024|10:15 AM", "5/1/2024|11:59 PM",
            "5/2/2024|8:59 AM", "5/2/2024|9:00 AM", "5/10/2024|10:00 AM", "12/31/2023|9:30 AM"}
        For n As Integer = 0 To aTicket.Length - 1
            Dim s() As String = aTicket(n).Split("|"c)
            ' The SQL is built as literal text, the way the program writes it, so the date and
            ' time columns stay text.
            ExecuteNonQuery("INSERT INTO OrderHeader(OrderId,OrderDate,OrderTime,CustomerId,Total,PayStatus)" &
                " VALUES(" & n + 1 & ",'" & s(0) & "','" & s(1) & "','5'," & n + 1 & ",'" & If(n = 3, "UnPay", "Paid") & "')")
            ExecuteNonQuery("INSERT INTO OrderDetail(OrderID,OrderDate,OrderTime,Employee,Amt)" &
                " VALUES(" & n + 1 & ",'" & s(0) & "','" & s(1) & "','Demo User'," & n + 1 & ")")
        Next
    End Sub

    <Fact>
    Public Sub BusinessDayWindowJoinsDateAndTimeTextAndComparesThemAsDates()
        ' The business day runs from 9:00:00 AM to 8:59:59 AM the next morning. Ticket 1 at 8:30
        ' AM and ticket 6 at 9:00 AM the next day fall outside it, which leaves tickets 2 to 5, a
        ' count of 4.
        AddTickets()
        ' Day summary: + between texts, bounds as parameters; 'Unpay' matches 'UnPay'.
        Assert.Equal(4L, Query("SELECT Count(*) FROM OrderHeader WHERE (OrderDate+ ' ' + OrderTime BETWEEN ? AND ?)",
            "5/1/2024 9:00:00 AM", "5/2/2024 8:59:59 AM").Rows(0)(0))
        ' Only ticket 4 is unpaid, so the sum is its Total of 4.0.
        Assert.Equal(4.0, Query("SELECT Sum(Total) FROM OrderHeader WHERE PayStatus='Unpay' ").Rows(0)(0))
        ' Tickets by employee: CDATE of the joined text between #date# literals.
        ExecuteNonQuery("INSERT INTO RptTickets(EmployeeName,[Ticket#],Total,DateReceived) SELECT Employee,OrderId,Amt,OrderDate+' '+OrderTime FROM OrderDetail" &
            " WHERE CDATE(OrderDate+ ' ' + OrderTime) BETWEEN #5/1/2024 9:00:00 AM# AND #5/2/2024 8:59:59 AM# AND Employee='Demo User'")
        Dim rpt As DataTable = Query("SELECT * FROM RptTickets ORDER BY [Ticket#]")
        ' The CDATE window keeps the same tickets 2 to 5. DateReceived keeps the joined text as
        ' written, not a reformatted date.
        Assert.Equal({2L, 3L, 4L, 5L}, (From r As DataRow In rpt.Rows Select CLng(r("Ticket#"))).ToArray())
        Assert.Equal("5/1/2024 10:15 AM", rpt.Rows(1)("DateReceived"))
    End Sub

    <Fact>
    Public Sub TopTakesTheFirstRowsInDateOrder()
        ' Customer 5's latest paid date is the tenth of the month. Compared as text it would lose
        ' to the previous year's date, since the 1 of 12 sorts before the 5.
        AddTickets()
        ' The customer's last visit: dates order as dates, not as text ("9/1" after "12/31").
        Assert.Equal("5/10/2024", Query("SELECT TOP 1 OrderDate AS Result FROM OrderHeader WHERE PayStatus='Paid' AND CustomerId='5' ORDER BY OrderDate DESC").Rows(0)(0))
        ' TOP 2 with descending ids returns exactly two rows, and the highest id, 8, comes first.
        Dim last As DataTable = Query("SELECT Top 2 * FROM OrderHeader ORDER BY OrderId DESC")
        Assert.Equal(2, last.Rows.Count)
        Assert.Equal(8, last.Rows(0)("OrderId"))
    End Sub

    <Fact>
    Public Sub TimeCardsOfADayAndOfARangeKeepTheirColumns()
        ' Each punch keeps the space before the bar, so ClockTime is stored with a trailing space.
        Dim aPunch() As String = {"05/01/2024 9:15 AM |IN", "05/01/2024 12:30 PM |OUT", "05/01/2024 10:05 PM |IN", "05/02/2024 8:00 AM |OUT", "05/02/2024 9:30 AM |IN"}
        For n As Integer = 0 To aPunch.Length - 1
            ExecuteNonQuery("INSERT INTO TimeCard(TimeCardId,Name,ClockTime,ClockType) VALUES (" & n + 1 & ",'Demo User','" &
                aPunch(n).Split("|"c)(0) & "','" & aPunch(n).Split("|"c)(1) & "')")
        Next
        ' frmTimeCard: one day's punches, Format(...,'Short Date') against a #date#, in time order.
        Dim day As DataTable = Query("SELECT A.TimeCardId, A.Name, A.ClockTime, A.ClockType, A.f1 FROM TimeCard A, Employee B WHERE A.NAME=B.NAME AND " &
            " Format(A.ClockTime, 'Short Date') = #05/01/2024# ORDER BY A.Name,A.ClockTime")
        ' Only the first day's three punches match, including the late-evening IN. They come back
        ' in time order, and the Employee join by Name keeps them.
        Assert.Equal({1, 2, 3}, (From r As DataRow In day.Rows Select CInt(r(0))).ToArray())
        ' frmRptTimeCard: the business day's punches copied column by column into TimeCardRpt.
        ExecuteNonQuery("INSERT INTO TimeCardRpt SELECT * FROM TimeCard WHERE CDate(ClockTime)>=#5/1/2024 9:00:00 AM# AND CDate(ClockTime)<=#5/2/2024 8:59:59 AM#" &
            " AND Name='Demo User' order by name ,timecardid, clocktype")
        Dim rpt As DataTable = Query("SELECT * FROM TimeCardRpt")
        ' The window takes punches 1 to 4 and drops the 9:30 AM punch of the next morning. Row 3
        ' is punch 4, with its trailing space and OUT type kept.
        Assert.Equal(4, rpt.Rows.Count)
        Assert.Equal("05/02/2024 8:00 AM ", rpt.Rows(3)("ClockTime"))
        Assert.Equal("OUT", rpt.Rows(3)("ClockType"))
    End Sub

    <Fact>
    Public Sub EqualIgnoresTrailingSpacesAndOneDigitMinutesReadAsTimes()
        ' frmCategory keeps 'Hair ' and looks for 'Hair': = finds it, LIKE does not.
        ExecuteNonQuery("INSERT INTO Category(CategoryID,English,f1) VALUES(1,'Hair ','S')")
        Assert.Equal(1, Query("SELECT * FROM Category WHERE English = ?", "Hair").Rows.Count)
        Assert.Equal(0, Query("SELECT * FROM Category WHERE English LIKE ?", "Hair").Rows.Count)
        ' frmTimeCard writes "9:0 AM": it is a time, before 10:30 AM and before 6:30 PM.
        ExecuteNonQuery("INSERT INTO TimeCard(TimeCardId,Name,ClockTime,ClockType) VALUES(1,'Demo User','12/15/2026 10:30 AM','IN')")
        ExecuteNonQuery("INSERT INTO TimeCard(TimeCardId,Name,ClockTime,ClockType) VALUES(2,'Demo User','12/15/2026 9:0 AM','IN')")
        ' Compared as text, 9:0 AM would sort after 10:30 AM because 9 is greater than 1. The
        ' result 2 then 1 shows that both are read as times, and both come before 6:30 PM.
        Assert.Equal({2, 1}, (From r As DataRow In Query("SELECT TimeCardId FROM TimeCard WHERE ClockTime < '12/15/2026 6:30:00 PM' ORDER BY ClockTime").Rows Select CInt(r(0))).ToArray())
    End Sub

    <Fact>
    Public Sub SalesByItemNamesItsRowsWithUpdateFrom()
        ExecuteNonQuery("INSERT INTO Category(CategoryID,English,Chinese,f1) VALUES(3,'Hair','头发','S')")
        ExecuteNonQuery("INSERT INTO Menu(CategoryID,MenuId,English,Chinese,Price) VALUES(3,5,'Haircut','剪发',40)")
        ExecuteNonQuery("INSERT INTO T1(f1,f2,f3,f4) VALUES(3,5,2,80)")
        ' The menu name is set first, while f1 still holds the category id. Doing the category
        ' update first would replace f1 with a name that no longer matches Menu.CategoryId.
        ExecuteNonQuery("UPDATE T1 SET f2=menu.English FROM T1, Menu WHERE T1.f1=Menu.CategoryId AND T1.f2=Menu.MenuId")
        ExecuteNonQuery("UPDATE T1 SET f1=Category.English FROM T1, Category WHERE T1.f1=Category.CategoryId")
        Dim row As DataRow = Query("SELECT * FROM T1").Rows(0)
        Assert.Equal("Hair", row("f1"))
        Assert.Equal("Haircut", row("f2"))
    End Sub

    <Fact>
    Public Sub PaymentTakesTheChangeOffTheTotalWithQualifiedColumns()
        ExecuteNonQuery("INSERT INTO OrderHeader(OrderId,OrderDate,Total,Change) VALUES(9,'5/1/2024',100,16.6)")
        ' ExecuteNonQuery returns the affected row count of 1, and the new Total is 100 minus
        ' 16.6, which is 83.4.
        Assert.Equal(1, ExecuteNonQuery(" Update OrderHeader SET OrderHeader.Total = OrderHeader.Total-OrderHeader.Change" &
            " WHERE OrderHeader.OrderDate='5/1/2024' AND OrderHeader.OrderId=9"))
        Assert.Equal(83.4, CDbl(Query("SELECT Total FROM OrderHeader WHERE OrderId=9").Rows(0)(0)), 6)
    End Sub

End Class
