Imports System.IO

''' <summary>
''' The rules of the Global module that the forms rest on: keypad amounts, receipt layout, and the
''' settings it loads from and saves to a fresh database.
''' </summary>
Public Class GlobalTests

    ''' <summary>
    ''' The workstation name is set in upper case. The printer and drawer lookups below compare it
    ''' against rows saved in lower case.
    ''' </summary>
    Public Sub New()
        NewDatabase()
        [Global].sgWSName = "POS1"
    End Sub

    <Fact>
    Public Sub KeypadDigitsAreCents()
        ' Keypad digits are read as cents and shown with two decimals: 5 becomes 0.05 and 1234
        ' becomes 12.34.
        Assert.Equal("0.05", [Global].FormatInputNum("5"))
        Assert.Equal("12.34", [Global].FormatInputNum("1234"))
    End Sub

    <Fact>
    Public Sub ReceiptLinesAreCentredAndLosePrices()
        ' Separator lines of 32 or 40 dashes need no adjustment, while the 12-character thank-you
        ' line gets 75.
        Assert.Equal(0, [Global].GetAdjustLength(New String("-"c, 32)))
        Assert.Equal(0, [Global].GetAdjustLength(New String("-"c, 40)))
        Assert.Equal(75, [Global].GetAdjustLength("Thank you!!!"))
        ' RemoveDall drops the price in brackets that follows a name. A name with no brackets
        ' comes back unchanged.
        Assert.Equal("Color", [Global].RemoveDall("Color ($5.00)"))
        Assert.Equal("Haircut", [Global].RemoveDall("Haircut"))
    End Sub

    <Fact>
    Public Sub GetDefaultLoadsTheStoreRow()
        Exec("DELETE FROM Store")
        ' The Store row is replaced by one with an empty DailyStartTime and the tax stored as the
        ' fraction 0.0825.
        Exec("INSERT INTO Store(Name,Street,Tel,SalesTaxPc,AreaCode,DailyStartTime) VALUES(?,?,?,?,?,?)",
             "Hair Co", "1 Main St", "212-555-0100", 0.0825, "212", "")
        Assert.True([Global].GetDefault())
        Assert.Equal("Hair Co", [Global].sgCompanyName)
        Assert.Equal("1 Main St", [Global].sgAddress)
        Assert.Equal("212", [Global].gsAreaCode)
        ' GetDefault turns the 0.0825 fraction into the percentage 8.25, and it fills the empty
        ' start time with 9:00:00 AM.
        Assert.Equal(8.25, [Global].dgSalesTaxPC, 6)
        Assert.Equal("9:00:00 AM", [Global].gDailyStartTime)
    End Sub

    <Fact>
    Public Sub LanguageIsSavedInConfig()
        [Global].Language = "Chinese"
        [Global].SaveLanguageSetting()
        ' The adapter type is looked up by name in the program's assembly and driven late-bound
        ' through Object. It reads Config straight from the shared connection, without going
        ' through any other code of the program.
        Dim oda As Object = Activator.CreateInstance(GetType([Global]).Assembly.GetType("System.Data.OleDb.OleDbDataAdapter"), "SELECT LanguageSetting FROM Config", [Global].OleDBCon)
        Dim dt As New DataTable
        oda.Fill(dt)
        Assert.Equal("Chinese", dt.Rows(0)(0))
    End Sub

    <Fact>
    Public Sub SettingsOfThisComputerAreFound()
        ' frmPrinterSetting writes the name as COMPUTERNAME gives it; sgWSName is in upper case.
        Exec("INSERT INTO PrinterSetting(ComputerName,PrintType,PrinterName,[Language],Copy) VALUES(?,?,?,?,?)", "pos1", "Receipt", "Receipt", "Both", "0")
        ' The row saved as pos1 must still match POS1, so the name comparison ignores case. The
        ' POS2 row must not be picked, and a print type with no row gives an empty string.
        Exec("INSERT INTO PrinterSetting(ComputerName,PrintType,PrinterName,[Language],Copy) VALUES(?,?,?,?,?)", "POS2", "Receipt", "Other", "English", "0")
        Exec("INSERT INTO CashDrawerSetting(ComputerName,PrinterPort,PrinterModel,EnableCashDrawer) VALUES(?,?,?,?)", "pos1", "USB", "EPSON", "Y")
        Assert.Equal("Receipt", [Global].getPrinterName("Receipt"))
        Assert.Equal("Both", [Global].getPrintLanguage("Receipt"))
        Assert.Equal("", [Global].getPrinterName("Office"))
        ' A drawer row marked Y sets gbOpenCashDrawer, and its port is copied into sgDrawerPort.
        [Global].GetCashDrawerSetting()
        Assert.True([Global].gbOpenCashDrawer)
        Assert.Equal("USB", [Global].sgDrawerPort)
    End Sub

    <Fact>
    Public Sub OnlyThePrintedTicketAsksForReprint()
        Exec("INSERT INTO OrderHeader(OrderId,OrderDate,PayStatus) VALUES(?,?,?)", 7, "5/1/2024", "UnPay")
        Exec("INSERT INTO OrderHeader(OrderId,OrderDate,PayStatus) VALUES(?,?,?)", 8, "5/1/2024", "UnPay")
        ' PrintCheck is False until MarkPrintCheck has run for that date and ticket. Marking
        ' ticket 7 leaves ticket 8 of the same day unmarked.
        Assert.False([Global].PrintCheck("5/1/2024", 7))
        [Global].MarkPrintCheck("5/1/2024", 7)
        Assert.True([Global].PrintCheck("5/1/2024", 7))
        Assert.False([Global].PrintCheck("5/1/2024", 8))
    End Sub
End Class
