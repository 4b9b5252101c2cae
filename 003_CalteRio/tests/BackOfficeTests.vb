Imports System.IO
Imports System.Linq
Imports System.Reflection

''' <summary>
''' The back-office jobs through their screens as the manager drives them (SETUP → frmSetup's menus,
''' PRINTERS, EMPLOYEES, SERVICES, PRODUCTS, TIME CLOCK), each on a fresh database; then the rules
''' they rest on: the permission flags, the duplicate checks, the time-card hours, and the tax and
''' day-start round trip.
''' </summary>
Public Class BackOfficeTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for each [Fact], so every test starts here on a new
    ''' database with the language, server and workstation globals reset, and nothing a previous
    ''' test left in them carries over.
    ''' </summary>
    Public Sub New()
        NewDatabase()
        [Global].Language = "English"
        [Global].gsServer = Nothing
        ' Concatenating with "" turns a missing COMPUTERNAME variable into an empty string, so
        ' ToUpper always has a string; the printer test reads the same variable for the rows it
        ' expects.
        [Global].sgWSName = (Environment.GetEnvironmentVariable("COMPUTERNAME") & "").ToUpper
    End Sub

    Private Shared Function Rows(ByVal sql As String) As String()
        ' Each result row becomes one string with its cells joined by "|", so a whole table
        ' compares in one Assert.Equal; an empty cell leaves nothing between its bars, as in the
        ' trailing "|" the time-card rows expect.
        Return Query(sql).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray.Select(Function(o) CStr(o & "")))).ToArray()
    End Function

    Private Shared Function Shown(Of T As {Form, New})() As T
        ' The New constraint lets the form be built here; Show, not ShowDialog, returns at once so
        ' the test can go on driving the controls.
        Dim f As New T
        f.Show()
        Return f
    End Function

    ''' <summary>The menu item reached by its captions, e.g. "Manage|Clean Up Data".</summary>
    Private Shared Function Item(ByVal f As Form, ByVal sPath As String) As MenuItem
        ' Starts at the form's top-level menu and goes one level down for each caption; First
        ' throws when a caption is not found, so a renamed item fails the test at this point.
        Dim items As Menu.MenuItemCollection = f.Menu.MenuItems
        Dim mi As MenuItem = Nothing
        For Each sText As String In sPath.Split("|"c)
            mi = items.Cast(Of MenuItem).First(Function(m) m.Text = sText)
            items = mi.MenuItems
        Next
        Return mi
    End Function

    ''' <summary>Clicks a grid row as the left mouse button does.</summary>
    Private Shared Sub ClickRow(ByVal grid As DataGrid, ByVal iRow As Integer)
        ' Column 1 of the row is used, and the point sits two pixels inside the cell's corner so
        ' it lands within the row and not on a border.
        Dim r As Drawing.Rectangle = grid.GetCellBounds(iRow, 1)
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, r.X + 2, r.Y + 2, 0)
        For Each sMethod As String In {"OnMouseDown", "OnMouseUp"}
            ' DataGrid has no public way to click a row, so its protected OnMouseDown and
            ' OnMouseUp are found by reflection with the exact MouseEventArgs signature and called
            ' in that order, as a press and release would be.
            grid.GetType().GetMethod(sMethod, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {GetType(MouseEventArgs)}, Nothing).Invoke(grid, New Object() {e})
        Next
    End Sub

    ''' <summary>A category made in frmCategory, opened from the screen's Category button.</summary>
    Private Shared Sub AddCategory(ByVal f As Form, ByVal sName As String)
        ' The handler is registered before the click because the click is what opens frmCategory;
        ' the handler then makes the category and leaves through Exit.
        OnShown("frmCategory", Sub(c)
                                   Ctl(c, "btnNew").PerformClick()
                                   Ctl(c, "txtEnglish").Text = sName
                                   Ctl(c, "btnSave").PerformClick()
                                   Ctl(c, "btnExit").PerformClick()
                               End Sub)
        Ctl(f, "btnCategory").PerformClick()
    End Sub

    ''' <summary>
    ''' Each extra argument is the name of a check box on frmEmployee, ticked before the save; with
    ''' none given the employee is saved with the boxes as a new entry leaves them.
    ''' </summary>
    Private Shared Sub AddEmployee(ByVal sName As String, ByVal sPasswd As String, ByVal ParamArray sFlags() As String)
        Dim f As frmEmployee = Shown(Of frmEmployee)()
        Ctl(f, "btnNew").PerformClick()
        Ctl(f, "txtName").Text = sName
        Ctl(f, "txtPasswd").Text = sPasswd
        For Each s As String In sFlags
            Ctl(f, s).Checked = True
        Next
        Ctl(f, "btnSave").PerformClick()
        f.Close()
    End Sub

    ''' <summary>A punch added in frmTimeCard: Add, IN or OUT, the time, Save.</summary>
    Private Shared Sub AddPunch(ByVal f As frmTimeCard, ByVal sName As String, ByVal bOut As Boolean, ByVal iHH As Integer, ByVal iMM As Integer, ByVal bPM As Boolean)
        ' The name is chosen before Add so the punch belongs to it; the same hour and minute boxes
        ' take the time for an IN and an OUT alike, and btnInAPM is clicked only for an afternoon
        ' time.
        Ctl(f, "cboName").Text = sName
        Ctl(f, "btnAddNew").PerformClick()
        Ctl(f, If(bOut, "rdoClockOut", "rdoClockIn")).Checked = True
        Ctl(f, "txtINHH").Value = iHH
        Ctl(f, "txtINMM").Value = iMM
        If bPM Then Ctl(f, "btnInAPM").PerformClick()
        Ctl(f, "btnSave").PerformClick()
    End Sub

    ''' <summary>True when the password screen lets this password through to the request.</summary>
    Private Shared Function Passes(ByVal sRequest As String, ByVal sPasswd As String) As Boolean
        Dim f As New frmPassword(sRequest)
        f.Show()
        ' The password form reports through the shared frmPassword.sNumber, so it is emptied
        ' first; left over from an earlier call it could make a refused password look accepted.
        frmPassword.sNumber = ""
        Ctl(f, "lblPassword").Text = sPasswd
        Ctl(f, "btnDone").PerformClick()
        ' The password passes only when Done has copied it into sNumber.
        Passes = frmPassword.sNumber = sPasswd
        f.Close()
    End Function

    <Fact>
    Public Sub SetupMenusAreCaptionedAndOpenTheBackOfficeScreens()
        Dim opened As New List(Of String)
        Dim boxes As List(Of String) = Nothing
        Dim manage As String() = Nothing
        OnShown("frmSetup", Sub(s)
                                ' Separators, captioned "-", and hidden items are left out, so
                                ' manage holds only what the user sees under Manage.
                                manage = Item(s, "Manage").MenuItems.Cast(Of MenuItem).Where(Function(m) m.Visible And m.Text <> "-").Select(Function(m) m.Text).ToArray()
                                For Each sPath As String In {"Settings|Global Settings|Time/Tax Rate", "Settings|Global Settings|Discount", "Settings|Printer Settings",
                                                             "Manage|Member Points Rate", "Manage|VIP Card Management", "Manage|Work Hours", "Manage|Pay Out Management", "Tools|Employees"}
                                    ' Each menu click opens its screen as an MDI child of
                                    ' frmSetup, and the child's type name is recorded in click
                                    ' order for the list asserted below.
                                    Item(s, sPath).PerformClick()
                                    opened.Add(s.ActiveMdiChild.GetType().Name)
                                Next
                                ' The box handler answers OK and is set up before About is
                                ' clicked, so the about text is captured rather than waiting for a
                                ' click.
                                boxes = OnShown("MessageBoxForm", Sub(box) box.DialogResult = DialogResult.OK)
                                Item(s, "Help|About...").PerformClick()
                                ' Exit ends the ShowDialog below, which blocks until then; this
                                ' whole handler runs while frmSetup is shown.
                                Item(s, "Exit").PerformClick()
                            End Sub)
        Dim f As New frmSetup
        f.ShowDialog()
        Assert.Equal({"Member Points Rate", "VIP Card Management", "Work Hours", "Pay Out Management", "Clean Up Data"}, manage)
        Assert.Equal({"frmCompany", "frmDiscSetting", "frmPrinterSetting", "frmMSRManage", "frmGiftCardManage", "frmTimeCard", "frmModifyPayOut", "frmEmployee"}, opened)
        Assert.Contains("Northwind Retail Systems", boxes.Single())
        Assert.True(f.IsDisposed Or Not f.Visible)
    End Sub

    <Fact>
    Public Sub CompanyIsSavedAsTheStoreRowAndTaxesTheTicket()
        Dim f As frmCompany = Shown(Of frmCompany)()
        Ctl(f, "txtName").Text = "Blue Salon"
        Ctl(f, "txtAddress").Text = "12 Main St"
        Ctl(f, "txtCity").Text = "Springfield"
        Ctl(f, "txtState").Text = "IL"
        Ctl(f, "txtZip").Text = "62701"
        Ctl(f, "txtTel").Text = "555-1234"
        Ctl(f, "txtAreaCode").Text = "217"
        Ctl(f, "txtSalesTaxPC").Text = "7.25"
        Ctl(f, "txtServiceTaxPC").Text = "5"
        Ctl(f, "btnSave").PerformClick()
        f.Close()
        ' The tax rates typed as percents are stored as fractions, 7.25 as 0.0725 and 5 as 0.05,
        ' and the day start keeps 9:00:00 AM since nothing was typed for it.
        Assert.Equal({"Blue Salon|12 Main St|Springfield|IL|62701|555-1234|0.0725|0.05|217|9:00:00 AM"}, Rows("SELECT * FROM Store"))
        ' The globals keep the percents, not the stored fractions.
        Assert.Equal({7.25, 5.0}, {[Global].dgSalesTaxPC, [Global].dgServiceTaxPC})
        Assert.Equal("Blue Salon", [Global].sgCompanyName)
    End Sub

    <Fact>
    Public Sub TaxAndDayStartComeBackAsSaved()
        Dim f As frmCompany = Shown(Of frmCompany)()
        Ctl(f, "txtSalesTaxPC").Text = "8.375"
        Ctl(f, "DHH").Text = "8"
        Ctl(f, "DMM").Text = "05"
        Ctl(f, "DAPM").Text = "PM"
        Ctl(f, "btnSave").PerformClick()
        f.Close()
        f = Shown(Of frmCompany)()
        ' Reopening the screen shows that 8.375 comes back from its stored 0.08375 without
        ' rounding, and the day start's three boxes keep 8, 05 and PM.
        Assert.Equal({"8.375", "8", "05", "PM"}, {"txtSalesTaxPC", "DHH", "DMM", "DAPM"}.Select(Function(s) CStr(Ctl(f, s).Text)))
        f.Close()
        ' GetDefault reloads the globals from the database; after it the day start reads 8:05:00
        ' PM, built from the three boxes.
        Assert.True([Global].GetDefault())
        Assert.Equal(8.375, [Global].dgSalesTaxPC, 6)
        Assert.Equal("8:05:00 PM", [Global].gDailyStartTime)
    End Sub

    <Fact>
    Public Sub DiscountsAreAddedEditedAndDeleted()
        Dim f As frmDiscSetting = Shown(Of frmDiscSetting)()
        Ctl(f, "txtEnglishDesc").Text = "Senior"
        ' rdoPc saves a percent discount, type DiscPc with AmtPc, and rdoAmt an amount, type Disc
        ' with Amt, as the rows asserted below show.
        Ctl(f, "rdoPc").Checked = True
        Ctl(f, "txtDiscountPC").Text = "10"
        Ctl(f, "btnSave").PerformClick()
        Ctl(f, "txtEnglishDesc").Text = "Coupon"
        Ctl(f, "rdoAmt").Checked = True
        Ctl(f, "txtDiscountAmt").Text = "5"
        Ctl(f, "btnSave").PerformClick()
        ' Grid row 1 holds Senior here, as the assert after it shows; clicking it loads the
        ' discount into the edit boxes so the next save changes it instead of adding one.
        ClickRow(Ctl(f, "dgrDisc"), 1)
        Assert.Equal({"Senior", "10", "True"}, {Ctl(f, "txtEnglishDesc").Text, Ctl(f, "txtDiscountPC").Text, CStr(Ctl(f, "rdoPc").Checked)})
        Ctl(f, "txtDiscountPC").Text = "15"
        Ctl(f, "btnSave").PerformClick()
        ' The edit to 15 percent is stored as 0.15, and Senior still has a single row.
        Assert.Equal({"Disc|Coupon|5|0", "DiscPc|Senior|0|0.15"}, Rows("SELECT Type,English,Amt,AmtPc FROM DiscCharge ORDER BY English"))
        ' An edit to a description already used is refused and keeps the edited discount.
        ClickRow(Ctl(f, "dgrDisc"), 1)
        Ctl(f, "txtEnglishDesc").Text = "Coupon"
        ' OK is given ahead of the save, whose refusal shows a message box.
        Answer(DialogResult.OK)
        Ctl(f, "btnSave").PerformClick()
        Assert.Equal({"Disc|Coupon|5|0", "DiscPc|Senior|0|0.15"}, Rows("SELECT Type,English,Amt,AmtPc FROM DiscCharge ORDER BY English"))
        ClickRow(Ctl(f, "dgrDisc"), 0)
        ' The delete asks for confirmation, so Yes is given before the click; grid row 0 is
        ' Coupon, the row that goes.
        Answer(DialogResult.Yes)
        Ctl(f, "btnDelete").PerformClick()
        Assert.Equal({"Senior"}, Rows("SELECT English FROM DiscCharge"))
        f.Close()
    End Sub

    <Fact>
    Public Sub PrintersFooterAndDrawerAreSavedForThisComputer()
        Dim sFooter As String = Path.Combine(Application.StartupPath, "ReceiptMsg.text")
        ' The footer file lives beside the program and outlives the test, so its text is kept here
        ' and put back, or the file removed, in Finally.
        Dim sKept As String = If(File.Exists(sFooter), File.ReadAllText(sFooter), Nothing)
        Try
            ' Another till on the same database keeps its own rows.
            Exec("INSERT INTO PrinterSetting(ComputerName,PrintType,PrinterName,[Language],Copy) VALUES('POS2','Receipt','Other','English','0')")
            Dim f As frmPrinterSetting = Shown(Of frmPrinterSetting)()
            Dim cbo As ComboBox = Ctl(f, "cboReceiptPRT")
            ' The last printer in the list is picked so the test depends on no printer name;
            ' cbo.Text is read back for the expected rows.
            cbo.SelectedIndex = cbo.Items.Count - 1
            Ctl(f, "RichTextBox1").Text = "Thank you" & vbLf & "See you soon"
            Ctl(f, "chkCashDrawer").Checked = True
            Ctl(f, "cboPorts").Text = "USB"
            Ctl(f, "cboTypes").Text = "EPSON"
            Ctl(f, "btnSave").PerformClick()
            f.Close()
            Dim sPC As String = Environment.GetEnvironmentVariable("COMPUTERNAME") & ""
            ' Rows sort by computer name and then PrintType descending, so Receipt comes before
            ' Office; this computer also gets an Office row with empty printer and language, and
            ' POS2's row stays as inserted.
            Assert.Equal({sPC & "|Receipt|" & cbo.Text & "|English", sPC & "|Office||", "POS2|Receipt|Other|English"}, Rows("SELECT ComputerName,PrintType,PrinterName,[Language] FROM PrinterSetting ORDER BY ComputerName, PrintType DESC"))
            Assert.Equal({sPC & "|USB|EPSON|Y"}, Rows("SELECT * FROM CashDrawerSetting"))
            ' The footer's bare line feeds are written as CRLF pairs, with one more line break
            ' before the first line.
            Assert.Equal(vbCrLf & "Thank you" & vbCrLf & "See you soon", File.ReadAllText(sFooter))
            ' Reloading the drawer setting turns the saved Y into gbOpenCashDrawer being True.
            [Global].GetCashDrawerSetting()
            Assert.True([Global].gbOpenCashDrawer)
            Assert.Equal(cbo.Text, [Global].getPrinterName("Receipt"))
        Finally
            If sKept Is Nothing Then File.Delete(sFooter) Else File.WriteAllText(sFooter, sKept)
        End Try
    End Sub

    <Fact>
    Public Sub EmployeesAreAddedAndEdited()
        AddEmployee("Anna Lee", "22", "bInventory")
        Dim f As frmEmployee = Shown(Of frmEmployee)()
        ' Row 0 is Anna Lee's, and clicking it loads her name, password and flags back into the
        ' form.
        ClickRow(Ctl(f, "dgrEmployee"), 0)
        Assert.Equal({"Anna Lee", "22", "True"}, {Ctl(f, "txtName").Text, Ctl(f, "txtPasswd").Text, CStr(Ctl(f, "bInventory").Checked)})
        Ctl(f, "bPrinterSetup").Checked = True
        Ctl(f, "btnSave").PerformClick()
        f.Close()
        ' The edit adds bPrinterSetup and keeps bInventory; bEmployee stays False since it was
        ' never ticked, and Demo User's row is left out of the check.
        Assert.Equal({"Anna Lee|22|False|True|True"}, Rows("SELECT Name,Passwd,bEmployee,bPrinterSetup,bInventory FROM Employee WHERE Name<>'Demo User'"))
    End Sub

    <Fact>
    Public Sub NewEmployeesPasswordPassesExactlyTheFlaggedButtons()
        AddEmployee("Anna Lee", "22", "bInventory", "bVoidTicket")
        Dim sRequests() As String = {"Employee", "PrinterSetup", "Manage", "Report", "Discount", "Price", "Pay", "Inventory", "ModifyTicket", "CashDrawer", "GiftCard", "TimeCard"}
        ' Two ticked flags let three requests through: TimeCard passes for this employee as well,
        ' though no TimeCard flag was ticked.
        Assert.Equal({"Inventory", "ModifyTicket", "TimeCard"}, sRequests.Where(Function(s) Passes(s, "22")))
        ' Password "1", Demo User's in the Employee rows, passes every one of the twelve requests.
        Assert.Equal(sRequests, sRequests.Where(Function(s) Passes(s, "1")))
        ' A password no employee has is refused even for TimeCard.
        Assert.False(Passes("TimeCard", "99"))
    End Sub

    <Fact>
    Public Sub ServiceCategoriesAndItemsAreKept()
        Dim f As frmMenu = Shown(Of frmMenu)()
        ' The category is made first so the new service item has one to go in; it gets CategoryID
        ' 1.
        AddCategory(f, "Hair")
        Ctl(f, "btnNew").PerformClick()
        Ctl(f, "txtCode").Text = "H1"
        Ctl(f, "txtEnglish").Text = "Haircut"
        Ctl(f, "txtPrice").Text = "25"
        Ctl(f, "txtServiceTime").Text = "30"
        Ctl(f, "btnSave").PerformClick()
        ' Clicking row 0 loads the saved Haircut back, so the price change to 28 updates the same
        ' row rather than adding another.
        ClickRow(Ctl(f, "dgrMenu"), 0)
        Ctl(f, "txtPrice").Text = "28"
        Ctl(f, "btnSave").PerformClick()
        f.Close()
        ' The category name is stored with a trailing space, and its last column is S here and P
        ' for the product category below.
        Assert.Equal({"1|Hair |S"}, Rows("SELECT CategoryID,English,f1 FROM Category"))
        ' Chinese takes the English text when none is typed, Tax defaults to Y, and ServiceTime
        ' keeps the 30 typed.
        Assert.Equal({"1|1|H1|Haircut|Haircut|28|Y|30"}, Rows("SELECT CategoryID,MenuId,Code,English,Chinese,Price,Tax,ServiceTime FROM Menu"))
    End Sub

    <Fact>
    Public Sub ProductsAreKeptAndShownToTheTicket()
        Dim f As frmSaleItem = Shown(Of frmSaleItem)()
        AddCategory(f, "Hair Care")
        Ctl(f, "btnNew").PerformClick()
        Ctl(f, "txtCode").Text = "SH1"
        Ctl(f, "txtEnglish").Text = "Shampoo"
        Ctl(f, "txtPrice").Text = "12.5"
        Ctl(f, "txtInStock").Text = "10"
        Ctl(f, "btnSave").PerformClick()
        f.Close()
        Assert.Equal({"1|Hair Care |P"}, Rows("SELECT CategoryID,English,f1 FROM Category"))
        ' Price 12.5 and stock 10 are kept as typed; the item gets CategoryId 1 and MenuId 1.
        Assert.Equal({"SH1|1|1|Shampoo|12.5|Y|10"}, Rows("SELECT Code,CategoryId,MenuId,English,Price,Tax,InStock FROM SaleItem"))
    End Sub

    <Fact>
    Public Sub TimeClockShowsTheButtonThatFitsAndPunches()
        ' frmTimeClock takes the employee from its shared sServer, so it is set before the form is
        ' shown.
        frmTimeClock.sServer = "Anna Lee"
        Dim f As frmTimeClock = Shown(Of frmTimeClock)()
        Assert.Equal({"Anna Lee", "True", "False"}, {Ctl(f, "lblName").Text, CStr(Ctl(f, "btnClockIn").Visible), CStr(Ctl(f, "btnClockOut").Visible)})
        Ctl(f, "btnClockIn").PerformClick()
        f.Close()
        ' A second form, opened after the IN, shows only Clock Out, so the button shown depends on
        ' the punch already saved.
        f = Shown(Of frmTimeClock)()
        Assert.Equal({False, True}, {Ctl(f, "btnClockIn").Visible, Ctl(f, "btnClockOut").Visible})
        Ctl(f, "btnClockOut").PerformClick()
        f.Close()
        ' Each punch adds a TimeCard row, numbered 1 and 2 in order.
        Assert.Equal({"1|Anna Lee|IN", "2|Anna Lee|OUT"}, Rows("SELECT TimeCardId,Name,ClockType FROM TimeCard ORDER BY TimeCardId"))
    End Sub

    <Fact>
    Public Sub TimeCardsAreSearchedAddedEditedAndDeleted()
        AddEmployee("Anna Lee", "22")
        ' The inserted clock times end with a space, and the rows come back with it unchanged
        ' below.
        Query("INSERT INTO TimeCard(TimeCardId,Name,ClockTime,ClockType) VALUES(1,'Anna Lee','03/04/2024 9:15 AM ','IN')")
        Query("INSERT INTO TimeCard(TimeCardId,Name,ClockTime,ClockType) VALUES(2,'Demo User','03/05/2024 9:00 AM ','IN')")
        Dim f As frmTimeCard = Shown(Of frmTimeCard)()
        Dim grid As DataGrid = Ctl(f, "dgrTimeCard")
        Ctl(f, "cboName").Text = "Anna Lee"
        CType(Ctl(f, "txtWorkDate"), DateTimePicker).Value = #3/4/2024#
        ' Searching Anna Lee on that day finds one row, since the other inserted row has another
        ' name and another day.
        Ctl(f, "btnSearch").PerformClick()
        Assert.Equal(1, CType(grid.DataSource, DataTable).Rows.Count)
        AddPunch(f, "Anna Lee", True, 5, 40, True)
        ' Row 1 is the new OUT, after the 9:15 AM IN; saving it again stores 8:25, the span from
        ' 9:15 AM to 5:40 PM (17:40 less 9:15 is 8 h 25 min).
        ClickRow(grid, 1)
        Ctl(f, "btnSave").PerformClick()
        ' The new OUT is stored with a two-digit hour, "05:40 PM", and no trailing space, unlike
        ' the inserted rows.
        Assert.Equal({"1|Anna Lee|03/04/2024 9:15 AM |IN|", "2|Demo User|03/05/2024 9:00 AM |IN|", "3|Anna Lee|03/04/2024 05:40 PM|OUT|8:25"},
                     Rows("SELECT TimeCardId,Name,ClockTime,ClockType,f1 FROM TimeCard ORDER BY TimeCardId"))
        ' The last row of the day deleted: the confirmation is the only box.
        ClickRow(grid, 1)
        ' Yes answers the confirmation, and the returned list collects every box shown, so its
        ' count below proves there was only one.
        Dim boxes As List(Of String) = OnShown("MessageBoxForm", Sub(box) box.DialogResult = DialogResult.Yes, 2, f)
        Ctl(f, "btnDelete").PerformClick()
        f.Close()
        Assert.Equal(1, boxes.Count)
        Assert.Equal({"1", "2"}, Rows("SELECT TimeCardId FROM TimeCard ORDER BY TimeCardId"))
    End Sub

    <Fact>
    Public Sub ClockOutAndEditedOutStoreTheHoursSinceTheIn()
        frmTimeClock.sServer = "Demo User"
        ' The IN is 125 minutes before now, written as date, short time and a trailing space, the
        ' shape of the other inserted rows.
        Query("INSERT INTO TimeCard(TimeCardId,Name,ClockTime,ClockType) VALUES(1,'Demo User',?,'IN')", Format(Now.AddMinutes(-125), "MM/dd/yyyy") & " " & Now.AddMinutes(-125).ToShortTimeString & " ")
        Dim f As frmTimeClock = Shown(Of frmTimeClock)()
        Ctl(f, "btnClockOut").PerformClick()
        f.Close()
        ' ToShortTimeString drops the IN's seconds, so the span to the clock-out is 125 minutes
        ' plus up to one more, stored as 2:05 or 2:06.
        Assert.Matches("^2:0[56]$", CStr(Query("SELECT f1 FROM TimeCard WHERE ClockType='OUT'").Rows(0)(0)))

        ' An OUT saved in frmTimeCard counts from the latest IN before it, of the same name.
        Query("INSERT INTO TimeCard(TimeCardId,Name,ClockTime,ClockType) VALUES(3,'Demo User','01/02/2024 8:00 AM ','IN')")
        Query("INSERT INTO TimeCard(TimeCardId,Name,ClockTime,ClockType) VALUES(4,'Demo User','01/02/2024 11:53 AM ','IN')")
        Query("INSERT INTO TimeCard(TimeCardId,Name,ClockTime,ClockType) VALUES(5,'Demo User','01/02/2024 12:00 PM ','OUT')")
        Dim card As frmTimeCard = Shown(Of frmTimeCard)()
        CType(Ctl(card, "txtWorkDate"), DateTimePicker).Value = #1/2/2024#
        Ctl(card, "btnSearch").PerformClick()
        ' Grid row 2 is the 12:00 PM OUT, last in time order; saving it computes its span again.
        ClickRow(Ctl(card, "dgrTimeCard"), 2)
        Ctl(card, "btnSave").PerformClick()
        card.Close()
        ' 12:00 PM less the 11:53 AM IN gives 0:07; counting from the 8:00 AM IN would have given
        ' 4:00.
        Assert.Equal("0:07", Query("SELECT f1 FROM TimeCard WHERE TimeCardId=5").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub EditedOutAfterAOneDigitMinuteInGetsItsHours()
        Dim f As frmTimeCard = Shown(Of frmTimeCard)()
        CType(Ctl(f, "txtWorkDate"), DateTimePicker).Value = #1/2/2024#
        ' IN 9:00 AM, as its NumericUpDowns give it ("9:0 AM"), then OUT 5:30 PM.
        AddPunch(f, "Demo User", False, 9, 0, False)
        AddPunch(f, "Demo User", True, 5, 30, True)
        ' The OUT follows the IN in time order; edited to 6:30 PM it holds 9:30 hours.
        ClickRow(Ctl(f, "dgrTimeCard"), 1)
        ' Only the hour changes, from 5 PM to 6 PM; 6:30 PM less 9:00 AM is 9 h 30 min.
        Ctl(f, "txtINHH").Value = 6
        Ctl(f, "btnSave").PerformClick()
        f.Close()
        ' The IN keeps its one-digit minute, "9:0 AM", while the OUT is written "06:30 PM".
        Assert.Equal({"01/02/2024 9:0 AM|IN|", "01/02/2024 06:30 PM|OUT|9:30"}, Rows("SELECT ClockTime,ClockType,f1 FROM TimeCard ORDER BY TimeCardId"))
    End Sub

    <Fact>
    Public Sub MembershipRateIsSavedAndUsed()
        Dim f As frmMSRManage = Shown(Of frmMSRManage)()
        Ctl(f, "txtRate").Text = "5"
        Ctl(f, "btnSave").PerformClick()
        f.Close()
        ' The rate typed as 5 is stored as "5" in Config, while gdMSR holds the fraction 0.05,
        ' checked to six places.
        Assert.Equal("5", Query("SELECT f3 FROM Config").Rows(0)(0))
        Assert.Equal(0.05, [Global].gdMSR, 6)
    End Sub

    <Fact>
    Public Sub PayOutsAreAddedEditedAndDeleted()
        Dim f As frmModifyPayOut = Shown(Of frmModifyPayOut)()
        ' The pay date is set once and serves both pay-outs.
        CType(Ctl(f, "txtPayDate"), DateTimePicker).Value = #3/4/2024#
        Ctl(f, "txtPayTo").Text = "Supplier"
        Ctl(f, "txtAmt").Text = "12.5"
        Ctl(f, "btnSave").PerformClick()
        Ctl(f, "txtPayTo").Text = "Cleaner"
        Ctl(f, "txtAmt").Text = "30"
        Ctl(f, "btnSave").PerformClick()
        ' Grid row 1 is the Supplier pay-out, as the rows asserted show, so Towels goes to PayId 1
        ' and not to the later Cleaner row.
        ClickRow(Ctl(f, "dgrPayOut"), 1)
        Ctl(f, "txtDescription").Text = "Towels"
        Ctl(f, "btnSave").PerformClick()
        Assert.Equal({"1|Supplier|12.5|Towels", "2|Cleaner|30|"}, Rows("SELECT PayId,PayTo,Amount,Description FROM PayOut ORDER BY PayId"))
        ' Row 0 is Cleaner; Yes answers the delete's confirmation, leaving Supplier alone.
        ClickRow(Ctl(f, "dgrPayOut"), 0)
        Answer(DialogResult.Yes)
        Ctl(f, "btnDelete").PerformClick()
        f.Close()
        Assert.Equal({"Supplier"}, Rows("SELECT PayTo FROM PayOut"))
    End Sub

    <Fact>
    Public Sub GiftCardsAreEditedAndDeleted()
        ' Two cards, one with a name in its last column and one with it empty; row 0 is edited and
        ' row 1 deleted.
        Query("INSERT INTO GiftCard(CardId,Balance,f1) VALUES('G100',50,'Mary')")
        Query("INSERT INTO GiftCard(CardId,Balance,f1) VALUES('G200',20,'')")
        Dim f As frmGiftCardManage = Shown(Of frmGiftCardManage)()
        ClickRow(Ctl(f, "dgrCard"), 0)
        Ctl(f, "txtBalance").Text = "45.5"
        Ctl(f, "btnSave").PerformClick()
        ClickRow(Ctl(f, "dgrCard"), 1)
        Answer(DialogResult.Yes)
        Ctl(f, "btnDelete").PerformClick()
        f.Close()
        Assert.Equal({"G100|45.5|Mary"}, Rows("SELECT CardId,Balance,f1 FROM GiftCard"))
    End Sub

    <Fact>
    Public Sub CleanSalesDataAndOpenNewStoreEmptyTheirTables()
        ' One row in each sales table plus a category, so the counts below show which tables each
        ' command empties.
        Query("INSERT INTO OrderHeader(OrderId,OrderDate,PayStatus) VALUES(1,'1/2/2024','Paid')")
        Query("INSERT INTO Payment(OrderDate,OrderId) VALUES('1/2/2024',1)")
        Query("INSERT INTO TimeCard(TimeCardId,Name,ClockTime,ClockType) VALUES(1,'Demo User','01/02/2024 8:00 AM ','IN')")
        Query("INSERT INTO GiftCard(CardId,Balance) VALUES('G1',5)")
        Query("INSERT INTO Category(CategoryID,English,f1) VALUES(1,'Hair','S')")
        Dim f As frmSetup = Shown(Of frmSetup)()
        ' The clean-up asks first, so Yes is prepared before the click.
        Answer(DialogResult.Yes)
        Item(f, "Manage|Clean Up Data").PerformClick()
        Dim sCount As String = "SELECT (SELECT COUNT(*) FROM OrderHeader),(SELECT COUNT(*) FROM Payment),(SELECT COUNT(*) FROM TimeCard),(SELECT COUNT(*) FROM GiftCard),(SELECT COUNT(*) FROM Category),(SELECT COUNT(*) FROM Employee),(SELECT COUNT(*) FROM Store)"
        ' Orders, payments, time cards and gift cards go; Category, Employee and Store each keep
        ' their one row.
        Assert.Equal({"0|0|0|0|1|1|1"}, Rows(sCount))
        ' Open New Store is one of the items only "Admin" is shown.
        Dim mi As MenuItem = Item(f, "Manage|Open New Store")
        ' The item is hidden for this user, but PerformClick still runs its handler, which is how
        ' the test reaches it.
        Assert.False(mi.Visible)
        Answer(DialogResult.Yes)
        mi.PerformClick()
        ' Open New Store also empties Category and Employee, removing Demo User, while Store keeps
        ' its row.
        Assert.Equal({"0|0|0|0|0|0|1"}, Rows(sCount))
        ' After the reset the Store row reads sales tax 0.08375, service tax 0 and day start
        ' 9:00:00 AM.
        Assert.Equal({"0.08375|0|9:00:00 AM"}, Rows("SELECT SalesTaxPc,ServiceTaxPc,DailyStartTime FROM Store"))
        f.Close()
    End Sub

    <Fact>
    Public Sub BackupStartsTheBackupProgramAndWaitsForIt()
        ' The program is started from its own folder, where the build puts part 001's program.
        Dim sKeptDir As String = Environment.CurrentDirectory
        ' The working folder is changed for the click and put back in Finally, so later tests see
        ' the folder they started in.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Dim iStarted As Integer = 0
        ' The menu click waits for the backup program, so this thread finds and ends it; without
        ' it the click would not return until the program exits by itself.
        Dim watch As New Threading.Thread(Sub()
                                              ' Ends the copy this test started (a child of this process) once it runs.
                                              Dim dEnd As Date = Now.AddSeconds(30)
                                              Dim iMe As Integer = Process.GetCurrentProcess().Id
                                              ' Polls every 200 ms for up to 30 seconds, stopping
                                              ' once a match is found.
                                              Do While iStarted = 0 And Now < dEnd
                                                  Threading.Thread.Sleep(200)
                                                  For Each sDir As String In Directory.GetDirectories("/proc")
                                                      ' A process can end between the listing and the
                                                      ' read, so a failed read just skips that folder.
                                                      Try
                                                          Dim sStat As String = File.ReadAllText(sDir & "/stat")
                                                          ' A stat line reads "pid (name) state ppid …" and
                                                          ' the name can hold spaces or parentheses, so the
                                                          ' text is cut after the last ")" and its space; in
                                                          ' "42 (app) S 17 …" that leaves "S 17 …", whose
                                                          ' second field, 17, is the parent id.
                                                          Dim iParent As Integer = CInt(sStat.Substring(sStat.LastIndexOf(")"c) + 2).Split(" "c)(1))
                                                          ' Only a child of this process whose command line
                                                          ' names the backup program counts, so copies started
                                                          ' elsewhere are left alone.
                                                          If iParent = iMe AndAlso File.ReadAllText(sDir & "/cmdline").Contains("AccessDatafileBackup.exe") Then
                                                              iStarted = CInt(Path.GetFileName(sDir))
                                                              Threading.Thread.Sleep(1000)
                                                              ' Ending the program lets the click that waits on it
                                                              ' return.
                                                              Process.GetProcessById(iStarted).Kill()
                                                          End If
                                                      Catch
                                                      End Try
                                                  Next
                                              Loop
                                          End Sub)
        Try
            Dim f As frmSetup = Shown(Of frmSetup)()
            watch.Start()
            Item(f, "Tools|Back Up Data").PerformClick()
            ' A nonzero iStarted shows the program was started as a child of this process.
            Assert.NotEqual(0, iStarted)
            f.Close()
        Finally
            Environment.CurrentDirectory = sKeptDir
        End Try
    End Sub

    <Fact>
    Public Sub DuplicatesAreRefused()
        AddEmployee("Anna Lee", "22")
        ' The box handler answers OK to each refusal and collects its text; six boxes are
        ' expected, one per refused step below, in the order they happen.
        Dim boxes As List(Of String) = OnShown("MessageBoxForm", Sub(box) box.DialogResult = DialogResult.OK, 6)
        ' Same name with a new password: Duplicate Name.
        AddEmployee("Anna Lee", "33")
        ' A new name with password "1", which Demo User already has: Duplicate Password.
        AddEmployee("Bob Stone", "1")

        Dim d As frmDiscSetting = Shown(Of frmDiscSetting)()
        ' Senior at 10 twice gives Description has been used, and Staff at 101 is refused as
        ' Invalid Discount %, so a percent above 100 is not saved.
        For Each sPc As String In {"10", "10", "101"}
            Ctl(d, "txtEnglishDesc").Text = If(sPc = "101", "Staff", "Senior")
            Ctl(d, "rdoPc").Checked = True
            Ctl(d, "txtDiscountPC").Text = sPc
            Ctl(d, "btnSave").PerformClick()
        Next
        d.Close()

        Dim m As frmMenu = Shown(Of frmMenu)()
        AddCategory(m, "Hair")
        ' The second Hair category and the second Haircut item are refused, leaving one row in
        ' each table.
        AddCategory(m, "Hair")
        For i As Integer = 1 To 2
            Ctl(m, "btnNew").PerformClick()
            Ctl(m, "txtEnglish").Text = "Haircut"
            Ctl(m, "btnSave").PerformClick()
        Next
        m.Close()
        Assert.Equal({"Duplicate Name.", "Duplicate Password.", "Description has been used", "Invalid Discount %", "Duplicate Category", "Duplicate English Item"}, boxes)
        ' Only the first Anna Lee is kept, with password 22, and Bob Stone is never saved.
        Assert.Equal({"Anna Lee|22", "Demo User|1"}, Rows("SELECT Name,Passwd FROM Employee ORDER BY Name"))
        Assert.Equal({"Senior"}, Rows("SELECT English FROM DiscCharge"))
        Assert.Equal(1, Query("SELECT * FROM Menu").Rows.Count)
        Assert.Equal(1, Query("SELECT * FROM Category").Rows.Count)
    End Sub

    <Fact>
    Public Sub ReceiptSettingsShowWhatWasSavedAndExitKeepsIt()
        ' The logo path is absolute, under the build folder's Picture directory, and is bound as a
        ' parameter.
        Dim sLogo As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Picture", "NoImg120.gif")
        Exec("INSERT INTO T29(f1,f2,f3,f4,f5) VALUES(?,'9','Courier','12','Times New Roman')", sLogo)
        Dim f As frmRptSetting = Shown(Of frmRptSetting)()
        ' The screen fills the header and footer size and font boxes from the inserted T29 row.
        Assert.Equal({"9", "Courier", "12", "Times New Roman"}, {"cboHeaderSize", "cboHeaderFont", "cboFooterSize", "cboFooterFont"}.Select(Function(s) CStr(Ctl(f, s).Text)))
        Ctl(f, "btnExit").PerformClick()
        ' Exit leaves the row exactly as inserted.
        Assert.Equal({sLogo & "|9|Courier|12|Times New Roman"}, Rows("SELECT * FROM T29"))
    End Sub
End Class
