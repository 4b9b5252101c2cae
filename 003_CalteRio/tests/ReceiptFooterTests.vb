Imports System.IO
Imports System.Linq
Imports System.Reflection

''' <summary>
''' The receipt footer PRINTERS saves to ReceiptMsg.text beside the program, printed by TextPrint
''' under a receipt that frmOrderDetail's Print sends to the CUPS "Receipt" printer.
''' </summary>
Public Class ReceiptFooterTests

    ''' <summary>
    ''' The constructor gets a fresh database from NewDatabase and sets the globals that the receipt
    ''' header reads. The company name ends with the last six characters of the returned folder
    ''' path, so the name changes with each database folder.
    ''' </summary>
    Public Sub New()
        Dim sDir As String = NewDatabase()
        [Global].sgWSName = "POS1"
        [Global].Language = "English"
        [Global].sgCompanyName = "Footer Co " & sDir.Substring(sDir.Length - 6)
        [Global].sgAddress = "1 Main St"
    End Sub

    <Fact>
    Public Sub FooterFilePrintsUnderTheTicketReceipt()
        ' The footer file sits in the program's own folder, so any existing text is kept in sKept
        ' and put back in the Finally block. A Nothing there means no file existed, so the Finally
        ' block deletes the test's file instead.
        Dim sFooter As String = Path.Combine(Application.StartupPath, "ReceiptMsg.text")
        Dim sKept As String = If(File.Exists(sFooter), File.ReadAllText(sFooter), Nothing)
        Try
            ' The pattern allows any whitespace between words, so these line breaks may print as
            ' any spacing. It finds "Come again" with the <B> tags gone.
            File.WriteAllText(sFooter, vbCrLf & "Thank you" & vbCrLf & "<B>Come again</B>")
            ' The Receipt row for workstation POS1 gives Print a printer to use. The single
            ' service line at 40 yields the "Total 40.00" that must come before the footer.
            Query("INSERT INTO PrinterSetting(ComputerName,PrintType,PrinterName,[Language],Copy) VALUES('POS1','Receipt','Receipt','English','1')")
            Query("INSERT INTO OrderHeader(OrderId,OrderDate,OrderTime,OrderType,CustomerId,Address,SubTotal,Tax,Total,PayStatus) VALUES(1,'5/1/2024','9:00 AM','','0','',40,0,40,'UnPay')")
            Query("INSERT INTO OrderDetail(OrderID,OrderDate,OrderTime,CategoryId,MenuId,Qty,English,Chinese,Price,Amt,Tax,Status,CategoryType) VALUES(1,'5/1/2024','9:00 AM',1,1,1,'Haircut','Haircut',40,40,'N','Working','Service')")
            Dim order As New cOrderHeader
            order.Load([Global].OleDBCon, Query("SELECT * FROM OrderHeader").Rows(0))
            Dim f As New frmOrderDetail(order)
            f.Show()
            ' dFrom is taken just before the click and handed to PrintedReceipt with the form's
            ' output.
            Dim dFrom As Date = Now
            Ctl(f, "btnPrint").PerformClick()
            Assert.Matches("Total\s+40\.00[\s\S]*Thank\s+you\s+Come\s+again", PrintedReceipt(dFrom))
        Finally
            If sKept Is Nothing Then File.Delete(sFooter) Else File.WriteAllText(sFooter, sKept)
        End Try
    End Sub

End Class
