Imports System.IO
Imports System.Linq
Imports System.Reflection

''' <summary>
''' The payment jobs through frmPay and the screens around it as the clerk drives them (a ticket's
''' PAYMENT, GIFT CARD, PAY OUT, OPEN DRAWER), each on a fresh database; then the rules they rest on.
''' </summary>
Public Class PaymentTests

    ''' <summary>
    ''' Every ticket in these tests uses this one business date.
    ''' </summary>
    Private Const sDay As String = "5/1/2024"

    Public Sub New()
        Dim sDir As String = NewDatabase()
        [Global].sgWSName = "POS1"
        [Global].Language = "English"
        [Global].gsActivePCCharge = "NO"
        ' The company name ends with the last six characters of this test's database folder, so it
        ' differs from test to test.
        [Global].sgCompanyName = "Pay Co " & sDir.Substring(sDir.Length - 6)
        [Global].sgAddress = "1 Main St"
    End Sub

    ''' <summary>
    ''' Ticket 1 as frmNewOrder saves it: a taxed 40.00 haircut at 8% (total 43.20, tip share 0.5),
    ''' loaded as frmOrderDetail loads it and handed to frmPay, which is shown.
    ''' </summary>
    Private Shared Function PayTicket() As frmPay
        ' The ticket has a subtotal of 40, tax of 3.2 and a total of 43.2. Its one taxed service
        ' line has a tip share of 0.5, which Job6 uses to check the tip split.
        Exec("INSERT INTO OrderHeader(OrderId,OrderDate,OrderTime,OrderType,CustomerId,Address,SubTotal,Tax,Total,PayStatus) VALUES(1,?,'9:00 AM','','0','',40,3.2,43.2,'UnPay')", sDay)
        Exec("INSERT INTO OrderDetail(OrderID,OrderDate,OrderTime,CategoryId,MenuId,Qty,English,Chinese,Price,Amt,Tax,Status,CategoryType,TipCommiPC) VALUES(1,?,'9:00 AM',1,1,1,'Haircut','Haircut',40,40,'Y','Working','Service',0.5)", sDay)
        Dim order As New cOrderHeader
        order.Load([Global].OleDBCon, Query("SELECT * FROM OrderHeader").Rows(0))
        ' The lines are keyed 0, 1 and so on in row order before being passed to frmPay with the
        ' header.
        Dim lines As New SortedList
        For Each row As DataRow In Query("SELECT * FROM OrderDetail").Rows
            Dim item As New cOrderItem
            item.Load([Global].OleDBCon, row)
            lines.Add(lines.Count, item)
        Next
        Dim f As New frmPay(order, lines)
        f.Show()
        Return f
    End Function

    ''' <summary>Keys an amount on the keypad (digits as cents) and taps the tender button.</summary>
    Private Shared Sub Tender(ByVal f As Form, ByVal sDigits As String, ByVal sButton As String)
        For Each c As Char In sDigits
            ' Keypad buttons for the digits 0 to 7 are named Btn and those for 8 and 9 are named
            ' btn. The test compares characters, so keying 5000 presses Btn5, Btn0, Btn0, Btn0,
            ' which is 50.00.
            Ctl(f, If(c >= "8"c, "btn", "Btn") & c).PerformClick()
        Next
        Ctl(f, sButton).PerformClick()
    End Sub

    ''' <summary>Closes the paid summary with Exit (or Receipt) and returns its due, paid and change.</summary>
    Private Shared Function Summary(ByVal sButton As String) As List(Of String)
        Dim shown As New List(Of String)
        ' This must be set up before the tender that completes the payment, because the paid
        ' summary opens during that click. The list it returns is filled only then.
        OnShown("frmPayMsg2", Sub(m)
                                  shown.AddRange({Ctl(m, "lblDue").Text, Ctl(m, "lblPay").Text, Ctl(m, "lblChange").Text})
                                  Ctl(m, sButton).PerformClick()
                              End Sub)
        Return shown
    End Function

    Private Shared Sub Answer(ByVal sType As String, ByVal sButton As String)
        OnShown(sType, Sub(d) Ctl(d, sButton).PerformClick())
    End Sub

    Private Shared Function Payments() As String
        ' Tenders are sorted by PayType and shown as the type and an amount with two decimals, as
        ' in Check 33.20,Coupon 10.00. With no Payment rows the result is an empty string.
        Return String.Join(",", Query("SELECT PayType, Amt FROM Payment ORDER BY PayType").Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & String.Format("{0:f2}", r(1))))
    End Function

    Private Shared Function Header() As DataRow
        Return Query("SELECT * FROM OrderHeader WHERE OrderId=1").Rows(0)
    End Function

    ''' <summary>
    ''' The drawer stand-in's record, inpout32.log beside its library. Under xunit's shadow copy the
    ''' program runs from a copy, so the library built beside it is put beside the copy first.
    ''' </summary>
    Private Shared Function DrawerRecord() As String()
        Dim asm As Assembly = GetType([Global]).Assembly
        Dim sLib As String = Path.Combine(Path.GetDirectoryName(asm.Location), "libinpout32.so")
        If Not File.Exists(sLib) Then File.Copy(Path.Combine(Path.GetDirectoryName(New Uri(asm.CodeBase).LocalPath), "libinpout32.so"), sLib)
        Dim sFile As String = Path.Combine(Path.GetDirectoryName(sLib), "inpout32.log")
        ' With no log yet, the record is empty, so a before-count of 0 still lets the tests count
        ' the lines added afterward.
        If Not File.Exists(sFile) Then Return New String() {}
        Return File.ReadAllLines(sFile)
    End Function

    Private Shared Sub ReceiptPrinter()
        ' A receipt printer is set up for POS1 with one copy. The tests that read PrintedReceipt
        ' need this row.
        Exec("INSERT INTO PrinterSetting(ComputerName,PrintType,PrinterName,[Language],Copy) VALUES('POS1','Receipt','Receipt','English','1')")
    End Sub

    <Fact>
    Public Sub Job1_CashPaysTheTicketWithChangeAndOpensTheDrawer()
        Exec("INSERT INTO CashDrawerSetting VALUES('POS1','LPT','EPSON','Y')")
        ' The lines already in the log are counted first, so only the lines this payment writes
        ' are compared.
        Dim iBefore As Integer = DrawerRecord().Length
        Dim f As frmPay = PayTicket()
        Dim shown As List(Of String) = Summary("btnExit")
        Ctl(f, "btnCash40").PerformClick()      ' the $100 quick amount
        Ctl(f, "btnCash").PerformClick()
        ' A 100.00 cash tender against 43.20 due leaves 56.80 change. The Change column holds it
        ' while Total stays at 43.2.
        Assert.Equal({"$43.20", "$100.00", "$56.80"}, shown)
        Assert.Equal("Cash 100.00", Payments())
        Assert.Equal("Paid", Header()("PayStatus"))
        Assert.Equal(56.8, CDbl(Header()("Change")), 6)
        Assert.Equal(43.2, CDbl(Header()("Total")), 6)
        Assert.Equal("Paid", Query("SELECT Status FROM OrderDetail").Rows(0)(0))
        Dim aRecord As String() = DrawerRecord()
        Assert.Equal(iBefore + 5, aRecord.Length)
        ' The payment adds exactly five lines. The test compares the last two hex characters of
        ' each, and the last write goes to port 0x378.
        Assert.Equal({"1B", "70", "00", "19", "FA"}, aRecord.Skip(iBefore).Select(Function(s) s.Substring(s.Length - 2)))
        Assert.EndsWith("Out32 port 0x378: FA", aRecord.Last())
    End Sub

    <Fact>
    Public Sub Job2_CardAboveTheBalanceBecomesTips()
        Dim f As frmPay = PayTicket()
        Summary("btnExit")
        ' Paying 50.00 by card against 43.20 turns the extra 6.80 into Tips rather than change,
        ' and tax stays at 3.2.
        Tender(f, "5000", "btnVisa")
        Assert.Equal("Visa 50.00", Payments())
        Assert.Equal(6.8, CDbl(Header()("Tips")), 6)
        Assert.Equal(3.2, CDbl(Header()("Tax")), 6)
        Assert.Equal(0, CDbl(Header()("Change")), 6)
    End Sub

    <Fact>
    Public Sub Job3_IntegratedCardGoesThroughTheProcessorAndPrintsItsTransaction()
        ' With the processor switched on, the card button opens frmCredit. The payment then stores
        ' the masked number, showing only its last four digits, in f4 and a numeric transaction
        ' number in f2, which the receipt prints.
        [Global].gsActivePCCharge = "YES"
        ReceiptPrinter()
        Dim dFrom As Date = Now
        Dim f As frmPay = PayTicket()
        OnShown("frmCredit", Sub(c)
                                 Ctl(c, "txtExpDate").Text = "1230"
                                 Ctl(c, "txtCardNum").Text = "4111 1111 1111 1111"
                                 Ctl(c, "btnProcess").PerformClick()
                             End Sub)
        Summary("btnReceipt")
        Ctl(f, "btnCreditCard").PerformClick()
        Dim pay As DataRow = Query("SELECT * FROM Payment").Rows(0)
        Assert.Equal("Visa", pay("PayType"))
        Assert.Equal("XXXXXXXXXXXX1111", pay("f4"))
        Assert.Matches("^\d+$", CStr(pay("f2")))
        ' Only receipts printed since dFrom are read, so output from earlier tests is left out.
        Dim sReceipt As String = PrintedReceipt(dFrom)
        Assert.Contains("1 Haircut", sReceipt)
        Assert.Matches("Credit Card\s+43\.20", sReceipt)
        Assert.Contains("Visa TroutD " & CStr(pay("f2")), sReceipt)
    End Sub

    <Fact>
    Public Sub Job4_CouponAndCheck()
        Dim f As frmPay = PayTicket()
        Summary("btnExit")
        ' A coupon of 10.00 is keyed first. Check then pays the 33.20 still due without any amount
        ' being keyed.
        Tender(f, "1000", "btnCoupon")
        Ctl(f, "btnCheck").PerformClick()       ' the rest, 33.20, as the keypad shows it
        Assert.Equal("Check 33.20,Coupon 10.00", Payments())
        Assert.Equal("Paid", Header()("PayStatus"))
    End Sub

    <Fact>
    Public Sub Job5_GiftCardIsCappedAtItsBalanceAndChargedForIt()
        Exec("INSERT INTO GiftCard(CardId,Balance,f1) VALUES('1001?',30,'ANN')")
        Dim f As frmPay = PayTicket()
        Dim sCapped As String = ""
        OnShown("frmPayGiftCard", Sub(g)
                                      ' The card's balance of 30 is below the 43.20 due, so the
                                      ' pay amount must show 30.00.
                                      Ctl(g, "txtMSR").Text = "1001?"   ' a swipe ends with "?" and submits
                                      sCapped = Ctl(g, "txtPayAmt").Text
                                      Ctl(g, "btnDone").PerformClick()
                                  End Sub)
        Ctl(f, "btnGift").PerformClick()
        Summary("btnExit")
        ' The 13.20 still due is paid in cash, and the card's balance goes down to 0.
        Tender(f, "1320", "btnCash")
        Assert.Equal("30.00", sCapped)
        Assert.Equal("Cash 13.20,Gift 30.00", Payments())
        Assert.Equal(0, CDbl(Query("SELECT Balance FROM GiftCard").Rows(0)(0)), 6)
    End Sub

    <Fact>
    Public Sub Job6_TipKeepsTheTicketTaxAndSharesTheTip()
        Dim f As frmPay = PayTicket()
        ' A 5.00 tip raises the amount due to 48.20. The total becomes 48.2 while tax stays at
        ' 3.2, and the line's TipCommission is 5 × 0.5, which is 2.5.
        Tender(f, "500", "btnTipsAmt")
        Assert.Equal("48.20", Ctl(f, "txtDue").Text)
        Summary("btnExit")
        Ctl(f, "btnCash").PerformClick()
        Assert.Equal(5, CDbl(Header()("Tips")), 6)
        Assert.Equal(3.2, CDbl(Header()("Tax")), 6)
        Assert.Equal(48.2, CDbl(Header()("Total")), 6)
        Assert.Equal(2.5, CDbl(Query("SELECT TipCommission FROM OrderDetail").Rows(0)(0)), 6)
    End Sub

    <Fact>
    Public Sub Job7_SplitTendersCanBeRemovedAndPayOnlyAtZero()
        Dim f As frmPay = PayTicket()
        ' A 10.00 check and a 20.00 cash tender leave 13.20 due, so the payment is not complete
        ' yet.
        Tender(f, "1000", "btnCheck")
        Ctl(f, "btnCash20").PerformClick()
        Ctl(f, "btnCash").PerformClick()
        Answer("frmYesNoMessage", "btnYes")
        ' After Yes, the cash tender is taken off and Received goes back to 10.00. No Payment row
        ' exists yet, because the ticket is still unpaid.
        Ctl(f, "btnPay2").PerformClick()        ' tap the cash tender to take it off
        Assert.Equal("10.00", Ctl(f, "txtReceived").Text)
        Assert.Equal("", Payments())
        Summary("btnExit")
        ' The remaining 33.20 by card brings the balance to zero, and both tenders are written.
        Tender(f, "3320", "btnMaster")
        Assert.Equal("Check 10.00,Master 33.20", Payments())
        Assert.Equal("Paid", Header()("PayStatus"))
    End Sub

    <Fact>
    Public Sub Job8_ExitLeavesTheTicketUnpaid()
        Dim f As frmPay = PayTicket()
        Ctl(f, "btnCash20").PerformClick()
        Ctl(f, "btnCash").PerformClick()
        ' Exit with a tender keyed sets bCancel, writes no payment and leaves the ticket UnPay.
        Ctl(f, "btnExit").PerformClick()
        Assert.True(frmPay.bCancel)
        Assert.Equal("", Payments())
        Assert.Equal("UnPay", Header()("PayStatus"))
    End Sub

    ''' <summary>GIFT CARD on the main menu, after the password of an employee with bGiftCard.</summary>
    Private Shared Function GiftCardScreen(ByVal sCard As String) As frmGiftCertificate
        Dim g As New frmGiftCertificate("1")
        g.Show()
        ' Setting the card number is enough to load that card, as Job10 shows with the balance and
        ' holder.
        Ctl(g, "txtMSR").Text = sCard
        Return g
    End Function

    <Fact>
    Public Sub Job9_SellingAGiftCardRecordsTheSaleTheCardAndTheSalesperson()
        ReceiptPrinter()
        Dim dFrom As Date = Now
        Dim g As frmGiftCertificate = GiftCardScreen("2002?")
        Ctl(g, "txtIssuedTo").Text = "BOB"
        Ctl(g, "txtAmtReceive").Text = "40.00"
        OnShown("frmPay", Sub(p)
                              Summary("btnReceipt")
                              Ctl(p, "btnCash50").PerformClick()
                              Ctl(p, "btnCash").PerformClick()
                          End Sub)
        ' frmPay opens during the Add click. Its handler sets up the summary before paying with 50
        ' in cash.
        Ctl(g, "btnAdd").PerformClick()
        g.Close()
        Dim sale As DataRow = Query("SELECT * FROM T2").Rows(0)
        ' The sale row records the card, Cash, the 50 tendered and the salesperson. The card
        ' itself holds the 40 that was received, and T7 logs 40.00.
        Assert.Equal({"2002?", "Cash", "50", "Demo User"}, {sale("f1"), sale("f2"), CStr(sale("f3")), sale("f6")})
        Dim card As DataRow = Query("SELECT * FROM GiftCard").Rows(0)
        Assert.Equal({"2002?", "40", "BOB"}, {card("CardId"), CStr(card("Balance")), card("f1")})
        Dim log As DataRow = Query("SELECT * FROM T7").Rows(0)
        Assert.Equal({"2002?", "40.00", "Demo User"}, {log("f1"), log("f2"), log("f6")})
        Assert.Matches("Gift Card\s+40\.00", PrintedReceipt(dFrom))
    End Sub

    <Fact>
    Public Sub Job10_GiftCardShowsItsBalanceAndHolder()
        Exec("INSERT INTO GiftCard(CardId,Balance,f1) VALUES('1001?',30,'ANN')")
        Dim g As frmGiftCertificate = GiftCardScreen("1001?")
        Assert.Equal("30.00", Ctl(g, "txtTotAmt").Text)
        Assert.Equal("ANN", Ctl(g, "txtIssuedTo").Text)
        g.Close()
    End Sub

    <Fact>
    Public Sub Job11_PayOutIsRecordedAndABlankPayeeSavesNothing()
        ' The existing payee has PayId 4, so the new pay out is expected to be saved as PayId 5.
        Exec("INSERT INTO PayOut(PayId,PayDate,PayTo,Amount) VALUES(4,'4/30/2024','Acme',12)")
        Dim p As New frmPayout
        p.Show()
        ' Typing a single letter fills the list with matching earlier payees, here only the one
        ' saved.
        Ctl(p, "txtPayTo").Text = "A"
        Dim lst As ListBox = Ctl(p, "lstPayTo")
        Assert.Equal({"Acme"}, lst.Items.Cast(Of String))
        lst.SelectedIndex = 0
        Ctl(p, "txtAmount").Text = "25.5"
        Ctl(p, "txtDescription").Text = "mops"
        Ctl(p, "btnSave").PerformClick()
        Dim row As DataRow = Query("SELECT * FROM PayOut WHERE PayId=5").Rows(0)
        Assert.Equal({"Acme", "25.5", "mops", Date.Today.ToShortDateString}, {row("PayTo"), CStr(row("Amount")), row("Description"), row("PayDate")})
        p = New frmPayout
        p.Show()
        ' A second form saved with no payee leaves the table at two rows.
        Ctl(p, "btnSave").PerformClick()
        Assert.Equal(2, Query("SELECT * FROM PayOut").Rows.Count)
    End Sub

    <Fact>
    Public Sub Job12_OpenDrawerKicksTheDrawerOnItsPort()
        ' The drawer is on the same port but with a different model. Opening it writes a single
        ' line ending in 07 instead of five.
        Exec("INSERT INTO CashDrawerSetting VALUES('POS1','LPT','STAR','Y')")
        Dim iBefore As Integer = DrawerRecord().Length
        [Global].OpenCashDrawer()
        Dim aRecord As String() = DrawerRecord()
        Assert.Equal(iBefore + 1, aRecord.Length)
        Assert.EndsWith("Out32 port 0x378: 07", aRecord.Last())
    End Sub

    <Fact>
    Public Sub Job13_ReceiptShowsStoreLinesTendersAndChange()
        ReceiptPrinter()
        Dim dFrom As Date = Now
        Dim f As frmPay = PayTicket()
        Summary("btnReceipt")
        Ctl(f, "btnCash50").PerformClick()
        Ctl(f, "btnCash").PerformClick()
        ' With 50 in cash against 43.20, the receipt shows a change of 6.80 along with the store,
        ' line, tax and tender.
        Dim sReceipt As String = PrintedReceipt(dFrom)
        Assert.Contains("1 Main St", sReceipt)
        Assert.Matches("1 Haircut\s+40\.00", sReceipt)
        Assert.Matches("Tax\s+3\.20", sReceipt)
        Assert.Matches("Cash\s+50\.00", sReceipt)
        Assert.Matches("Change\s+6\.80", sReceipt)
        ' After printing, f7 holds Reprint. PrintCheck in the Global tests reads this mark.
        Assert.Equal("Reprint", Header()("f7"))
    End Sub

    <Fact>
    Public Sub VipMemberIsRegisteredThenEdited()
        Dim m As New frmMSR
        m.Show()
        Ctl(m, "txtVIPNo").Text = "V7"
        Ctl(m, "txtName").Text = "Mia Wong"
        Ctl(m, "txtTel").Text = "212-555-0199"
        ' The DOB is typed with a backslash and stored as 03/15.
        Ctl(m, "txtDOB").Text = "03\15"
        Ctl(m, "btnEnter").PerformClick()
        m = New frmMSR
        m.Show()
        ' Typing a known VIP number loads the member, so the second Enter updates that row. The
        ' table keeps a single row.
        Ctl(m, "txtVIPNo").Text = "V7"
        Assert.Equal("Mia Wong", Ctl(m, "txtName").Text)
        Ctl(m, "txtName").Text = "Mia Lee"
        Ctl(m, "btnEnter").PerformClick()
        Dim rows As DataTable = Query("SELECT * FROM VIP")
        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal({"V7", "Mia Lee", "212-555-0199", "03/15"}, {rows.Rows(0)("VIPNo"), rows.Rows(0)("CustomerName"), rows.Rows(0)("PhoneNumber"), rows.Rows(0)("DOB")})
    End Sub

    <Fact>
    Public Sub TipTappedAgainIsTakenOffAfterAsking()
        Dim f As frmPay = PayTicket()
        Tender(f, "500", "btnTipsAmt")
        Answer("frmYesNoMessage", "btnYes")
        ' Tapping the tip button again, with Yes queued, clears the 5.00 tip, and the amount due
        ' goes back to 43.20.
        Ctl(f, "btnTipsAmt").PerformClick()
        Assert.Equal("0.00", Ctl(f, "txtTips").Text)
        Assert.Equal("43.20", Ctl(f, "txtDue").Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub RemovingTendersLeavesTheGiftCardUncharged()
        Exec("INSERT INTO GiftCard(CardId,Balance,f1) VALUES('1001?',30,'ANN')")
        Dim f As frmPay = PayTicket()
        OnShown("frmPayGiftCard", Sub(g)
                                      Ctl(g, "txtMSR").Text = "1001?"
                                      Ctl(g, "txtPayAmt").Text = "10.00"
                                      Ctl(g, "btnDone").PerformClick()
                                  End Sub)
        Ctl(f, "btnGift").PerformClick()
        Ctl(f, "btnCash5").PerformClick()
        Ctl(f, "btnCash").PerformClick()
        For Each sTender As String In {"btnPay2", "btnPay1"}     ' the cash, then the gift card
            Answer("frmYesNoMessage", "btnYes")
            Ctl(f, sTender).PerformClick()
        Next
        Summary("btnExit")
        Ctl(f, "btnCash").PerformClick()
        Assert.Equal("Cash 43.20", Payments())
        ' Taking off the cash tender and then the gift tender leaves the card's balance at 30. The
        ' whole ticket is then paid in cash.
        Assert.Equal(30, CDbl(Query("SELECT Balance FROM GiftCard").Rows(0)(0)), 6)
    End Sub
End Class
