Imports System.IO
Imports System.Linq
Imports System.Reflection

''' <summary>
''' The ticket jobs as the clerk drives them (CLIENTS → frmFindClient → Sales → frmNewOrder;
''' TICKETS → frmRecall → frmOrderDetail), each on a fresh database; then the rules they rest on.
''' Dialogs are answered in order by a timer that ticks inside their modal loops.
''' </summary>
Public Class TicketTests
    Implements IDisposable

    ''' <summary>
    ''' Names the modal forms the timer answered, in the order they were answered. It also collects
    ''' the text of any exception an act threw. Tests compare it with the dialog sequence they
    ''' expect.
    ''' </summary>
    Private ReadOnly seen As New List(Of String)
    ''' <summary>
    ''' Answers waiting for the next modal forms, taken first in, first out; each form consumes
    ''' exactly one.
    ''' </summary>
    Private ReadOnly acts As New Queue(Of Action(Of Form))
    ''' <summary>
    ''' A WinForms timer ticks on the UI thread, including inside a modal dialog's own message loop.
    ''' That lets it reach dialogs that a Click call is blocked on.
    ''' </summary>
    Private ReadOnly tmr As New Timer With {.Interval = 50}
    ''' <summary>
    ''' Read back after the insert because the database assigns CustomerId.
    ''' </summary>
    Private iMary As Integer

    ''' <summary>Seven service categories (Haircut with thirteen cuts), one of products, seven
    ''' stylists, a customer, two discounts; service tax 10%, sales tax 8%.</summary>
    Public Sub New()
        ' xUnit builds a new instance for each test, so every test starts from its own folder and
        ' the same rows.
        NewDatabase()
        [Global].Language = "English"
        ' The workstation name matches the PrinterSetting and T20 rows that tests insert for
        ' 'POS1'.
        [Global].sgWSName = "POS1"
        [Global].sgEmployeeName = ""
        ' Query also runs statements that return no rows: the adapter executes the command and the
        ' table stays empty. The rates here drive every tax figure below, 8% on sales and 10% on
        ' services.
        Query("UPDATE Store SET Name=?,Street=?,City=?,State=?,ZipCode=?,Tel=?,SalesTaxPc=0.08,ServiceTaxPc=0.1", "Water Salon", "12 Main St", "Springfield", "IL", "62701", "217-555-0100")
        For i As Integer = 1 To 8
            ' Category 1 is named Haircut and the rest Cat2 to Cat8. f1 is 'S' for the first seven
            ' and 'P' for the eighth, matching the summary's services and product.
            Query("INSERT INTO Category(CategoryID,English,Chinese,f1,f4) VALUES(?,?,?,?,'Pink')", i, If(i = 1, "Haircut", "Cat" & i), "C" & i, If(i = 8, "P", "S"))
        Next
        For m As Integer = 1 To 13
            ' MenuId m costs 10+m and is taxed only when m is odd, so Cut 01 is 11.00 taxed, Cut
            ' 02 is 12.00 untaxed and Cut 13 is 23.00 taxed.
            Query("INSERT INTO Menu(CategoryID,MenuId,Code,English,Chinese,Price,Tax,LPReceipt) VALUES(1,?,'',?,?,?,?,1)", m, "Cut " & m.ToString("00"), "Cut " & m.ToString("00"), 10 + m, If(m Mod 2 = 1, "Y", "N"))
        Next
        ' Positional insert whose last value is InStock, the column read later: Argan has 2 in
        ' stock and Mint has 0.
        Query("INSERT INTO SaleItem VALUES('1001',8,101,'Argan Shampoo','Argan Shampoo',12,'Y','',2)")
        Query("INSERT INTO SaleItem VALUES('1002',8,102,'Mint Shampoo','Mint Shampoo',9.5,'Y','',0)")
        ' Six employees with the same password, first and last name split at the single space.
        For Each s As String In {"Anna Lee", "Ben Cho", "Cara Diaz", "Dan Eng", "Eva Fox", "Finn Gray"}
            Query("INSERT INTO Employee(Name,FirstName,LastName,Passwd) VALUES(?,?,?,'77')", s, s.Split(" "c)(0), s.Split(" "c)(1))
        Next
        Query("INSERT INTO Customers(PhoneNumber,FirstName,LastName,Address,City,State,ZipCode,Notes) VALUES('2175550123','Mary','Smith','5 Oak Ave','Springfield','IL','62702','Likes layers')")
        iMary = CInt(Query("SELECT MAX(CustomerId) FROM Customers").Rows(0)(0))
        ' One amount discount of 5 and one percent discount of 0.1, selected by their captions in
        ' the discount tests.
        Query("INSERT INTO DiscCharge VALUES(1,'Disc','$5 Off','$5 Off',5,0)")
        Query("INSERT INTO DiscCharge VALUES(2,'DiscPc','10% Off','10% Off',0,0.1)")
        [Global].GetDefault()
        ' Wired once here; Answer starts the timer.
        AddHandler tmr.Tick, AddressOf Tick
    End Sub

    ''' <summary>
    ''' Stopping the timer first keeps leftover acts from answering forms while they are being
    ''' closed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        tmr.Stop()
        ' ToList copies the collection, because closing a form removes it from OpenForms during
        ' the loop.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
    End Sub

    ''' <summary>
    ''' Searches nested containers too; if nothing matches, (0) throws, which fails the test at the
    ''' missing name.
    ''' </summary>
    Private Shared Function Ctl(ByVal f As Form, ByVal sName As String) As Control
        Return f.Controls.Find(sName, True)(0)
    End Function

    Private Shared Sub Click(ByVal f As Form, ByVal sName As String)
        ' Calls the protected OnClick directly, so the Click handlers run without any mouse input.
        Raise(Ctl(f, sName), "OnClick", EventArgs.Empty)
    End Sub

    Private Shared Function All(ByVal c As Control) As IEnumerable(Of Control)
        ' Depth-first list of every descendant control, used where a control's name is not known.
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    ''' <summary>Clicks the button of the form that shows this text.</summary>
    Private Shared Function ClickText(ByVal sText As String) As Action(Of Form)
        ' Matches on caption because the discount buttons are made from DiscCharge rows; First
        ' throws if no button has that text.
        Return Sub(f) Raise(All(f).First(Function(c) TypeOf c Is Button And c.Text = sText), "OnClick", EventArgs.Empty)
    End Function

    Private Shared Function Press(ByVal sName As String) As Action(Of Form)
        Return Sub(f) Click(f, sName)
    End Function

    ''' <summary>The demo password on the keypad.</summary>
    Private Shared ReadOnly Pin As Action(Of Form) = Sub(p)
                                                         ' Typing into the keypad's label is enough for
                                                         ' btnDone to accept it.
                                                         Ctl(p, "lblPassword").Text = "1"
                                                         Click(p, "btnDone")
                                                     End Sub

    ''' <summary>
    ''' Each modal form that opens gets the next act, run from the form's own queue so that an act
    ''' may open a further dialog; once the acts are spent, a dialog is closed unanswered.
    ''' </summary>
    Private Sub Answer(ByVal ParamArray a() As Action(Of Form))
        ' Acts queued by several Answer calls run in sequence across whichever modal forms open
        ' next.
        For Each act As Action(Of Form) In a
            acts.Enqueue(act)
        Next
        ' Starting a timer that is already running changes nothing.
        tmr.Start()
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        ' LastOrDefault takes the most recently opened dialog, which is the top one when dialogs
        ' are nested. The Tag marks a form as taken, so later ticks skip it while its act runs.
        Dim f As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal And x.Visible And x.Tag Is Nothing)
        If f Is Nothing Then Exit Sub
        f.Tag = "answered"
        seen.Add(f.GetType().Name)
        ' Once the queue is empty, a stray dialog is closed rather than left to block the test
        ' forever.
        Dim act As Action(Of Form) = If(acts.Count > 0, acts.Dequeue(), Sub(x) x.Close())
        ' BeginInvoke posts the act to the form's message queue, so Tick returns before the act
        ' runs. If the act opens a further dialog, the timer keeps ticking and answers that one
        ' too.
        f.BeginInvoke(New Action(Sub()
                                     Try
                                         act(f)
                                     Catch ex As Exception
                                         ' The exception text lands in seen, so an assertion on
                                         ' seen shows it. Closing the dialog releases the Click
                                         ' call waiting on it.
                                         seen.Add(ex.ToString)
                                         f.Close()
                                     End Try
                                 End Sub))
    End Sub

    Private Function NewTicket(ByVal iCustomer As Integer) As frmNewOrder
        ' Shown modelessly, so the test drives the form's buttons directly while it stays open.
        Dim f As New frmNewOrder(iCustomer, "")
        f.Show()
        Return f
    End Function

    Private Shared Function Lines(ByVal f As Form) As String()
        ' Each entry is "  qty   name", a CrLf and the price padded to column 33, with any EMPL,
        ' DISC or modifier text added after the name.
        Return CType(Ctl(f, "multiLineLstOrder"), ListBox).Items.Cast(Of String).ToArray()
    End Function

    Private Shared Sub SelectLine(ByVal f As Form, ByVal n As Integer)
        CType(Ctl(f, "multiLineLstOrder"), ListBox).SelectedIndex = n
    End Sub

    ''' <summary>Subtotal, tax, discount and total as the ticket shows them.</summary>
    Private Shared Function Totals(ByVal f As Form) As String
        ' An empty discount box leaves two spaces in a row, as in "0.00 0.00  0.00".
        Return String.Join(" ", {"txtSubTotal", "txtTax", "txtDisc", "txtTotal"}.Select(Function(s) Ctl(f, s).Text))
    End Function

    ''' <summary>Haircut → the given cuts (Cut 01 11.00 taxed, Cut 02 12.00 not, …).</summary>
    Private Shared Sub AddCuts(ByVal f As Form, ByVal ParamArray cuts() As Integer)
        Click(f, "btnService")
        Click(f, "btnCategory1")
        ' btnMenuN is Cut N only on the first page, which holds twelve items, so n must be between
        ' 1 and 12.
        For Each n As Integer In cuts
            Click(f, "btnMenu" & n)
        Next
    End Sub

    Private Function HoldTicket(ByVal iCustomer As Integer, ByVal ParamArray cuts() As Integer) As Integer
        Dim f As frmNewOrder = NewTicket(iCustomer)
        AddCuts(f, cuts)
        Click(f, "btnSave")
        ' MAX(OrderId) covers every date; on a fresh database it is the id just saved.
        Return CInt(Query("SELECT MAX(OrderId) FROM OrderHeader").Rows(0)(0))
    End Function

    Private Shared Function Header(ByVal iOrderId As Integer) As DataRow
        ' Filters on today's short date as well as the id; Rows(0) throws if no such order was
        ' saved today.
        Return Query("SELECT * FROM OrderHeader WHERE OrderDate=? AND OrderId=?", Today.ToShortDateString, iOrderId).Rows(0)
    End Function

    Private Shared Function Details(ByVal iOrderId As Integer) As DataRow()
        Return Query("SELECT * FROM OrderDetail WHERE OrderDate=? AND OrderId=?", Today.ToShortDateString, iOrderId).Rows.Cast(Of DataRow).ToArray()
    End Function

    <Fact>
    Public Sub NewTicketShowsTheCustomerAndAnEmptyTicket()
        ' A paid earlier visit of 40 is what fills the customer panel's last visit, visit count
        ' and total spent.
        Query("INSERT INTO OrderHeader(OrderId,OrderDate,CustomerId,Total,PayStatus) VALUES(4,'11/20/2025',?,40,'Paid')", iMary.ToString)
        Dim f As frmNewOrder = NewTicket(iMary)
        Assert.Equal({"Mary Smith", "Likes layers", "11/20/2025", "1", "$40.00"}, {"txtName", "txtNotes", "txtLastVisit", "txtTotVisit", "txtTotSpent"}.Select(Function(s) Ctl(f, s).Text))
        Assert.Equal({"New Order", Today.ToShortDateString}, {Ctl(f, "txtOrderId").Text, Ctl(f, "txtOrderDate").Text})
        Assert.Empty(Lines(f))
        ' A new ticket shows zero totals and a blank discount.
        Assert.Equal("0.00 0.00  0.00", Totals(f))
    End Sub

    <Fact>
    Public Sub ServiceItemsAddLinesAndTaxOnlyTheTaxedOnes()
        Dim f As frmNewOrder = NewTicket(0)
        Assert.Equal({"Haircut", "Cat2"}, {Ctl(f, "btnCategory1").Text, Ctl(f, "btnCategory2").Text})
        AddCuts(f, 1, 2)
        ' Each line is quantity, name, CrLf, then the price padded with 33 spaces.
        Assert.Equal({"  1   Cut 01" & vbCrLf & Space(33) & "11.00", "  1   Cut 02" & vbCrLf & Space(33) & "12.00"}, Lines(f))
        ' 11 + 12 = 23.00 subtotal. Only Cut 01 is taxed: 11 × 10% = 1.10, so the total is 24.10.
        Assert.Equal("23.00 1.10  24.10", Totals(f))
    End Sub

    <Fact>
    Public Sub ProductsComeFromSaleItemAndStopWhenOutOfStock()
        Dim f As frmNewOrder = NewTicket(0)
        Click(f, "btnProduct")
        Assert.Equal({"Argan Shampoo", "Mint Shampoo"}, {Ctl(f, "btnMenu1").Text, Ctl(f, "btnMenu2").Text})
        Click(f, "btnMenu1")
        Dim sMessage As String = Nothing
        ' Queued before the click, because clicking Mint opens a modal message and Click does not
        ' return until the timer closes it.
        Answer(Sub(m)
                   sMessage = Ctl(m, "lblMessage").Text
                   m.Close()
               End Sub)
        Click(f, "btnMenu2")
        Assert.Equal("No more 'Mint Shampoo' in the store", sMessage)
        Assert.Single(Lines(f))
        ' Only Argan went in: 12 × 8% sales tax = 0.96, total 12.96.
        Assert.Equal("12.00 0.96  12.96", Totals(f))
    End Sub

    <Fact>
    Public Sub StylistButtonPutsTheStylistOnTheSelectedLine()
        Dim f As frmNewOrder = NewTicket(0)
        AddCuts(f, 1, 2)
        SelectLine(f, 0)
        Assert.Equal("Anna Lee", Ctl(f, "btnEmp2").Text)
        Click(f, "btnEmp2")
        Assert.Contains("EMPL:Anna Lee", Lines(f)(0))
        Assert.DoesNotContain("EMPL", Lines(f)(1))
    End Sub

    <Fact>
    Public Sub AddQtyAndDeleteChangeTheQuantityAndDeleteRemovesTheLastOne()
        Dim f As frmNewOrder = NewTicket(0)
        AddCuts(f, 1)
        Click(f, "btnAdd")
        ' btnAdd raises the quantity of the selected line: 2 × 11 = 22.00 and tax 2.20.
        Assert.StartsWith("  2   Cut 01", Lines(f)(0))
        Assert.Equal("22.00 2.20  24.20", Totals(f))
        ' The first delete lowers the quantity to 1; the second removes the line.
        Click(f, "btnDelete")
        Click(f, "btnDelete")
        Assert.Empty(Lines(f))
        Assert.Equal("0.00 0.00  0.00", Totals(f))
    End Sub

    <Fact>
    Public Sub DiscountsOnTheTicketAndOnALineShowInTheTotalsAndCanBeRemoved()
        Dim f As frmNewOrder = NewTicket(0)
        AddCuts(f, 1, 2)
        SelectLine(f, 0)
        Answer(Pin, Press("btnDiscItem"), ClickText("10% Off"), Pin, Press("btnDiscOrder"), ClickText("$5 Off"))
        Click(f, "btnDisc")
        Click(f, "btnDisc")
        Assert.Equal({"frmPassword", "frmDiscounts", "frmDiscItem", "frmPassword", "frmDiscounts", "frmDisc"}, seen)
        Assert.Contains("DISC:10% Off($-1.1)", Lines(f)(0))
        Assert.Equal("$5 Off", Ctl(f, "txtLblDisc").Text)
        ' Line discount 11 × 10% = 1.10. Tax is 10% of the discounted 9.90, which is 0.99.
        ' Discounts are 1.10 + 5 = 6.10, so 23 + 0.99 − 6.10 = 17.89.
        Assert.Equal("23.00 0.99 ($6.10) 17.89", Totals(f))
        SelectLine(f, 0)
        ' The same menu then removes the item discount and the ticket discount, restoring 24.10.
        Answer(Pin, Press("btnDelItemDisc"), Pin, Press("btnDelTicketDisc"))
        Click(f, "btnDisc")
        Click(f, "btnDisc")
        Assert.DoesNotContain("DISC", Lines(f)(0))
        Assert.Equal("23.00 1.10  24.10", Totals(f))
    End Sub

    <Fact>
    Public Sub OnHoldSavesTheTicketUnpaidUnderTheNextNumber()
        Dim f As frmNewOrder = NewTicket(iMary)
        AddCuts(f, 1, 2)
        Click(f, "btnSave")
        ' Holding a ticket hides the form.
        Assert.False(f.Visible)
        ' The first ticket saved today takes OrderId 1.
        Dim h As DataRow = Header(1)
        Assert.Equal({"UnPay", iMary.ToString, "Mary Smith", "23", "1.1", "24.1"}, {"PayStatus", "CustomerId", "CustomerName", "SubTotal", "Tax", "Total"}.Select(Function(s) CStr(h(s))))
        Assert.Equal({"Cut 01", "Cut 02"}, Details(1).Select(Function(r) CStr(r("English"))))
        Assert.All(Details(1), Sub(r) Assert.Equal("Working", r("Status")))
        Assert.Equal(2, HoldTicket(0, 3))
    End Sub

    <Fact>
    Public Sub PaymentSavesTheTicketAndOpensPayOnIt()
        Dim f As frmNewOrder = NewTicket(iMary)
        AddCuts(f, 1)
        ' Pay asks for the password, then frmPay opens on the saved ticket; btnExit leaves it, and
        ' the ticket stays open and unpaid.
        Answer(Pin, Press("btnExit"))
        Click(f, "btnPay")
        Assert.Equal({"frmPassword", "frmPay"}, seen)
        Assert.Equal("UnPay", Header(1)("PayStatus"))
        Assert.True(f.Visible)
    End Sub

    <Fact>
    Public Sub ExitAsksAndLeavesOnlyOnYes()
        Dim f As frmNewOrder = NewTicket(0)
        Dim sAsked As String = Nothing
        ' The first Exit is answered No and the form stays; the second is answered Yes and the
        ' form leaves.
        Answer(Sub(m)
                   sAsked = Ctl(m, "lblMessage").Text
                   Click(m, "btnNo")
               End Sub, Press("btnYes"))
        Click(f, "btnExit")
        Assert.True(f.Visible)
        Click(f, "btnExit")
        Assert.Equal("Are you going to exit ?", sAsked)
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub ClientInfoOpensTheCardAndShowsThePanelAgain()
        Dim f As frmNewOrder = NewTicket(iMary)
        Answer(Sub(card)
                   ' Notes change in the database while the card is open, so the panel shows the
                   ' new value only if the ticket reads it again after the card closes.
                   Query("UPDATE Customers SET Notes='Short bob' WHERE CustomerId=?", iMary)
                   card.Close()
               End Sub)
        Click(f, "btnInfo")
        Assert.Equal({"frmCustomer"}, seen)
        Assert.Equal("Short bob", Ctl(f, "txtNotes").Text)
    End Sub

    <Fact>
    Public Sub TicketsListsTicketsShowsOneAndEditsOrPaysAHeldOne()
        HoldTicket(iMary, 1, 2)
        ' A client kept without a phone number: the ticket shows none.
        Query("UPDATE Customers SET PhoneNumber=NULL")
        Dim r As New frmRecall
        r.Show()
        ' One held ticket, one row in the list.
        Assert.Equal(1, CType(CType(Ctl(r, "dgrOrder"), DataGrid).DataSource, DataTable).Rows.Count)
        Dim shown As String() = Nothing
        Answer(Sub(d)
                   shown = Lines(d).Concat({"txtSubTotal", "txtTax", "txtTotal", "lblStatus", "txtPhone"}.Select(Function(s) Ctl(d, s).Text)).ToArray()
                   Click(d, "btnExit")
               End Sub)
        Click(r, "btnOpen")
        ' Two lines plus five field texts make seven entries.
        Assert.Equal(7, shown.Length)
        Assert.Contains("Cut 02", shown(1))
        Assert.Equal({"$23.00", "$1.10", "$24.10", "** UnPay **", ""}, shown.Skip(2))

        Answer(Sub(t)
                   ' The ticket opens modally on the held order. Cut 03 (13, taxed) makes subtotal
                   ' 36 and tax 1.10 + 1.30 = 2.40, so the total is 38.40.
                   Click(t, "btnMenu3")
                   Click(t, "btnSave")
               End Sub)
        Click(r, "btnEdit")
        Assert.Contains("frmNewOrder", seen)
        Assert.Equal({"Cut 01", "Cut 02", "Cut 03"}, Details(1).Select(Function(d) CStr(d("English"))))
        Assert.Equal(38.4, CDbl(Header(1)("Total")), 2)

        seen.Clear()
        Answer(Press("btnExit"))
        Click(r, "btnPay")
        Assert.Contains("frmPay", seen)
    End Sub

    <Fact>
    Public Sub ReOpenSetsAPaidTicketBackToUnpaidAndDropsItsPayments()
        HoldTicket(iMary, 1)
        ' The tip of 2 raises the total from 12.10 to 14.10, the amount of the payment row below.
        Query("UPDATE OrderHeader SET PayStatus='Paid',Tips=2,Total=Total+2")
        Query("INSERT INTO Payment(OrderDate,OrderId,PayType,Amt) VALUES(?,1,'Cash',14.1)", Today.ToShortDateString)
        Dim r As New frmRecall
        r.Show()
        ' btnOpen shows frmOrderDetail first; its btnRecovery asks for the password.
        Answer(Press("btnRecovery"), Pin)
        Click(r, "btnOpen")
        Assert.Equal({"frmOrderDetail", "frmPassword"}, seen)
        Assert.Equal("UnPay", Header(1)("PayStatus"))
        ' The reopened ticket loses the tip and its payments, and its lines become Sent.
        Assert.Equal(12.1, CDbl(Header(1)("Total")), 2)
        Assert.Empty(Query("SELECT * FROM Payment").Rows)
        Assert.Equal("Sent", Details(1)(0)("Status"))
    End Sub

    ''' <summary>The newest PDF the CUPS printer "Receipt" writes after this call, as text.</summary>
    Private Shared Function PrintedText(ByVal print As Action) As String
        Dim sDir As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        ' Existing PDFs are listed first, so only files made by print() count.
        Directory.CreateDirectory(sDir)
        Dim before As String() = Directory.GetFiles(sDir, "*.pdf")
        print()
        Dim sFile As String = Nothing
        ' Waits up to 200 × 100 ms = 20 seconds for a new PDF with content, taking the newest by
        ' write time.
        For n As Integer = 1 To 200
            sFile = Directory.GetFiles(sDir, "*.pdf").Except(before).OrderBy(Function(s) File.GetLastWriteTime(s)).LastOrDefault()
            If sFile IsNot Nothing AndAlso New FileInfo(sFile).Length > 0 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.NotNull(sFile)
        ' A file with its first bytes may still be growing, so the test waits half a second more
        ' before reading it.
        Threading.Thread.Sleep(500)
        Return PdfText(sFile)
    End Function

    <Fact>
    Public Sub ReceiptAndStylistTicketPrintOnThePrinterChosenInPrinters()
        ' The test needs a CUPS printer named Receipt that writes PDFs into ~/PDF.
        Assert.Contains("Receipt", Drawing.Printing.PrinterSettings.InstalledPrinters.Cast(Of String))
        ' Routes the Receipt print type of workstation POS1 to that printer.
        Query("INSERT INTO PrinterSetting(ComputerName,PrintType,PrinterName,[Language],Copy) VALUES('POS1','Receipt','Receipt','','0')")
        Dim f As frmNewOrder = NewTicket(iMary)
        AddCuts(f, 1, 2)
        Answer(Pin, Press("btnExit"))
        Dim sKitchen As String = PrintedText(Sub() Click(f, "btnPay"))
        ' Spaces are stripped because the layout pads columns; paying prints the stylist ticket
        ' carrying the order number and its lines.
        Assert.Contains("#1", sKitchen.Replace(" ", ""))
        Assert.Contains("1Cut02", sKitchen.Replace(" ", ""))

        ' The saved line text for Cut 02 gains a discount line, so the receipt shows it.
        Query("UPDATE OrderDetail SET English=?,Chinese=? WHERE MenuId=2", "Cut 02" & vbCrLf & "     DISC:10% Off($-1.2)", "Cut 02" & vbCrLf & "     DISC")
        Dim r As New frmRecall
        r.Show()
        Answer(Press("btnPrint"))
        Dim sReceipt As String = PrintedText(Sub() Click(r, "btnOpen"))
        ' Store address, order number, lines and totals must all appear on the receipt.
        For Each s As String In {"WaterSalon", "12MainSt", "Springfield,IL62701", "217-555-0100", "#1", "1Cut0111.00", "1Cut0212.00", "DISC:10%Off($-1.2)", "Subtotal23.00", "Tax1.10", "Total24.10"}
            Assert.Contains(s, sReceipt.Replace(" ", ""))
        Next
        seen.Clear()
        ' A second print of the same ticket opens frmPassword, which btnCancel dismisses.
        Answer(Sub(d)
                   Click(d, "btnPrint")
                   Click(d, "btnExit")
               End Sub, Press("btnCancel"))
        Click(r, "btnOpen")
        Assert.Equal({"frmOrderDetail", "frmPassword"}, seen)
    End Sub

    <Fact>
    Public Sub HiddenEditAddsAndKeepsModifiersWithTheirPrice()
        Dim f As frmNewOrder = NewTicket(0)
        AddCuts(f, 1)
        SelectLine(f, 0)
        ' The first edit adds Color at 2.00 and the second finishes unchanged, so the modifier
        ' must survive. The total is 11 + 2 = 13.00, with tax 1.30 because Cut 01 is taxed.
        Answer(Sub(m)
                   Ctl(m, "txtEnglish").Text = "Color"
                   Ctl(m, "txtPrice").Text = "2.00"
                   Click(m, "btnFinish")
               End Sub, Press("btnFinish"))
        Click(f, "btnEdit")
        Click(f, "btnEdit")
        Assert.Contains("Color ($2.00)", Lines(f)(0))
        Assert.Equal("13.00 1.30  14.30", Totals(f))
        Click(f, "btnSave")
        ' The modifier is saved after a CrLf and five spaces, with its price.
        Assert.Equal("Cut 01" & vbCrLf & "     Color ($2.00)", Details(1)(0)("Chinese"))
    End Sub

    <Fact>
    Public Sub AModifierAddedToADiscountedLineIsPriced()
        Dim f As frmNewOrder = NewTicket(0)
        AddCuts(f, 1)
        SelectLine(f, 0)
        Answer(Pin, Press("btnDiscItem"), ClickText("10% Off"))
        Click(f, "btnDisc")
        SelectLine(f, 0)
        Answer(Sub(m)
                   Ctl(m, "txtEnglish").Text = "Color"
                   Ctl(m, "txtPrice").Text = "2.00"
                   Click(m, "btnFinish")
               End Sub, Press("btnFinish"))
        Click(f, "btnEdit")
        Click(f, "btnEdit")
        Click(f, "btnSave")
        ' After the line discount and then the modifier, the saved line has Price and Amt 13 and
        ' DiscAmt 0.
        Assert.Equal({"13", "13", "0"}, {"Price", "Amt", "DiscAmt"}.Select(Function(c) CStr(Details(1)(0)(c))))
    End Sub

    <Fact>
    Public Sub HiddenPriceAndOpenItemAndBarcodeAddOrChangeLines()
        Dim f As frmNewOrder = NewTicket(0)
        AddCuts(f, 2)
        SelectLine(f, 0)
        ' Keys 1, 5, 0, 0 give 15.00 for Cut 02.
        Answer(Pin, Sub(k)
                        For Each s As String In {"Btn1", "Btn5", "btn0", "btn0"}
                            Click(k, s)
                        Next
                        Click(k, "btnDone")
                    End Sub)
        Click(f, "btnPrice")
        Answer(Pin, Sub(o)
                        Ctl(o, "txtDescription").Text = "Gift wrap"
                        Ctl(o, "txtPrice").Text = "3.50"
                        Click(o, "btnFinish")
                    End Sub)
        ' An open item of 3.50; then barcode 1001 adds Argan, while 9999 matches no SaleItem and
        ' adds nothing.
        Click(f, "btnNewItem")
        Dim bar As Control = Ctl(f, "txtBarcode")
        For Each sCode As String In {"1001", "9999"}
            bar.Text = sCode
            Raise(bar, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Next
        Assert.Equal({"Cut 02", "Gift wrap", "Argan Shampoo"}, Lines(f).Select(Function(s) s.Substring(6, s.IndexOf(vbCrLf) - 6).Trim))
        ' 15 + 3.50 + 12 = 30.50. Tax is (3.50 + 12) × 8% = 1.24, since Cut 02 is untaxed.
        Assert.Equal("30.50 1.24  31.74", Totals(f))
    End Sub

    <Fact>
    Public Sub HiddenFindClientPutsThePickedCustomerOnTheTicket()
        Dim f As frmNewOrder = NewTicket(0)
        Answer(Sub(c)
                   Dim lst As ListView = Ctl(c, "lstCustomer")
                   ' Selecting the first row and clicking the list is what puts the customer on
                   ' the ticket.
                   lst.Items(0).Selected = True
                   Raise(lst, "OnClick", EventArgs.Empty)
                   c.Close()
               End Sub)
        Click(f, "btnFind")
        Assert.Equal("Mary Smith", Ctl(f, "txtName").Text)
    End Sub

    ''' <summary>A ticket made from these lines and ticket discount, shown as frmOrderDetail's
    ''' edit opens it.</summary>
    Private Shared Function Reopen(ByVal sDiscType As String, ByVal dDiscount As Double, ByVal sPayStatus As String, ByVal ParamArray items() As cOrderItem) As frmNewOrder
        ' Keys 0, 1, 2… keep the lines in the order given to the constructor that editing uses.
        Dim o As New cOrderHeader With {.OrderId = 1, .OrderDate = Today.ToShortDateString, .OrderTime = "10:00 AM", .CustomerId = "0", .DiscountType = sDiscType, .Discount = dDiscount, .PayStatus = sPayStatus}
        Dim lst As New SortedList
        For Each c As cOrderItem In items
            lst.Add(lst.Count, c)
        Next
        Dim f As New frmNewOrder(o, lst)
        f.Show()
        Return f
    End Function

    Private Shared Function Item(ByVal sEnglish As String, ByVal dPrice As Double, ByVal sTax As String, ByVal sType As String) As cOrderItem
        Return New cOrderItem With {.English = sEnglish, .Chinese = sEnglish, .Qty = 1, .Price = dPrice, .Tax = sTax, .CategoryType = sType, .Status = "Working", .DiscType = ""}
    End Function

    <Fact>
    Public Sub TotalsTaxEachRateLessLineDiscountsAndTakeEitherTicketDiscount()
        Dim cut As cOrderItem = Item("Cut", 11, "Y", "Service")
        cut.DiscPC = 0.1
        cut.DiscAmt = 1.1
        Dim f As frmNewOrder = Reopen("DiscPc", 0.1, "UnPay", cut, Item("Gel", 12, "Y", "Sale"), Item("Wash", 12, "N", "Service"))
        ' Subtotal 35. Tax is (11 − 1.10) × 10% + 12 × 8% = 0.99 + 0.96 = 1.95. Discount is 1.10 +
        ' 10% of 35 = 4.60, so the total is 32.35.
        Assert.Equal("35.00 1.95 ($4.60) 32.35", Totals(f))
        f = Reopen("Disc", 50, "UnPay", cut, Item("Gel", 12, "Y", "Sale"))
        ' Discount 24.10 = 1.10 + 23: the 50 off counts only up to the 23.00 subtotal, so 23 +
        ' 1.95 − 24.10 = 0.85.
        Assert.Equal("23.00 1.95 ($24.10) 0.85", Totals(f))
        Query("INSERT INTO T20 VALUES('POS1','True')")
        f = Reopen("", 0, "UnPay", Item("Gel", 12, "Y", "Sale"))
        ' With the T20 row for POS1, a taxed product shows 0.00 tax.
        Assert.Equal("12.00 0.00  12.00", Totals(f))
    End Sub

    <Fact>
    Public Sub CategoriesItemsAndStylistsPageBySixTwelveAndSix()
        Dim f As frmNewOrder = NewTicket(0)
        Click(f, "btnCategory1")
        Dim vis = Function(names As String()) names.Select(Function(s) Ctl(f, s).Visible).ToArray()
        ' Eight categories page by six and thirteen items by twelve, so Next shows and Preview
        ' hides on the first page.
        Assert.Equal({True, False, True, True, False}, vis({"btnCategory6", "btnCategoryPreview", "btnCategoryNext", "btnMenu12", "btnMenuPreview"}))
        Click(f, "btnCategoryNext")
        Click(f, "btnMenuNext")
        Click(f, "btnEmpNext")
        ' The second pages hold one category, one item and one employee each.
        Assert.Equal({"Cat7", "Cut 13", "Finn Gray"}, {Ctl(f, "btnCategory1").Text, Ctl(f, "btnMenu1").Text, Ctl(f, "btnEmp1").Text})
        Assert.Equal({False, True, False, False, True, False, True}, vis({"btnCategory2", "btnCategoryPreview", "btnCategoryNext", "btnMenu2", "btnMenuPreview", "btnEmp2", "btnEmpPreview"}))
        Click(f, "btnMenuPreview")
        Assert.Equal({"Cut 01", "True"}, {Ctl(f, "btnMenu1").Text, Ctl(f, "btnMenuNext").Visible.ToString})
    End Sub

    <Fact>
    Public Sub DeletingALineRenumbersTheRestSoNewLinesAndSaveFollowInOrder()
        Dim f As frmNewOrder = NewTicket(0)
        AddCuts(f, 1, 2, 3)
        SelectLine(f, 1)
        ' Deleting the middle line and then adding Cut 04 must still save the lines as 01, 03, 04.
        Click(f, "btnDelete")
        Click(f, "btnMenu4")
        Click(f, "btnSave")
        Assert.Equal({"Cut 01", "Cut 03", "Cut 04"}, Details(1).Select(Function(r) CStr(r("English"))))
    End Sub

    <Fact>
    Public Sub MoreOfAReopenedDiscountedLineChangesOnlyItsDiscountText()
        HoldTicket(0, 1)
        ' The line becomes price 45 with a modifier and a 10% discount of 4.50.
        Query("UPDATE OrderDetail SET English=?,Price=45,DiscAmt=4.5,DiscPC=0.1,DiscType='DiscPc'", "Cut 01" & vbCrLf & "     Color ($14.50)" & vbCrLf & "     DISC:10% Off($-4.5)")
        Dim r As New frmRecall
        r.Show()
        Answer(Sub(t)
                   SelectLine(t, 0)
                   Click(t, "btnAdd")
                   Click(t, "btnSave")
               End Sub, Pin)
        Click(r, "btnEdit")
        ' With quantity 2, Amt is 90 and the discount doubles to 9; only the DISC text changes.
        Assert.Equal("Cut 01" & vbCrLf & "     Color ($14.50)" & vbCrLf & "     DISC:10% Off($-9)", Details(1)(0)("English"))
        Assert.Equal({"90", "9"}, {CStr(Details(1)(0)("Amt")), CStr(Details(1)(0)("DiscAmt"))})
    End Sub

    <Fact>
    Public Sub APaidTicketIsNotPaidAgainNorTakenFromStockAgain()
        Dim gel As cOrderItem = Item("Argan Shampoo", 12, "Y", "Sale")
        gel.MenuId = 101
        Dim f As frmNewOrder = Reopen("", 0, "Paid", gel)
        Answer(Pin)
        Click(f, "btnPay")
        Assert.Equal({"frmPassword"}, seen)
        ' A paid ticket only asks for the password: frmPay does not open, and Argan's stock stays
        ' at 2.
        Assert.Equal(2, CInt(Query("SELECT InStock FROM SaleItem WHERE Code='1001'").Rows(0)(0)))
        Assert.False(f.Visible)
    End Sub
End Class
