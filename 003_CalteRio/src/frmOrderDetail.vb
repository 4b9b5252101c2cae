' Shows one order's header, item lines, totals and, for paid orders, its payment breakdown, and
' lets the user pay, edit, reopen or print a receipt for it. The constructor stores the order
' header, and Load runs Init. Init fills the header fields, reads the order's detail rows into a
' SortedList keyed by position from 0, shows totals and status, and then lists the items.
' ShowOther sets the layout for each status, and for paid orders only it loads the payment object
' that ToReceipt later reads. Printing goes through PrintReceipt, whose PrintPage event is handled
' by ToReceipt. The pay, edit and reopen actions hand off to other forms or run SQL updates, then
' close this form.
Imports System.Data.OleDb
Public Class frmOrderDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared across instances, so a caller can read frmOrderDetail.bCancel after the form closes.
    ''' Load resets it to False, and only the Exit button sets it to True.
    ''' </summary>
    Public Shared bCancel As Boolean
    Private cOrder As cOrderHeader
    ''' <summary>
    ''' Items are keyed by Integer 0 to n-1 in row order. Because the keys are contiguous, lookup by
    ''' key in ReloadLstOrders and by position in ToReceipt both reach the same item.
    ''' </summary>
    Private cOrderDetails As New SortedList
    Private orderItemNo As Integer = 0
    ''' <summary>
    ''' Starts as a new payment object and is replaced only by ShowPayment, which runs only for Paid
    ''' orders. For any other status, the payment lines on the receipt read this initial object.
    ''' </summary>
    Private payment As New cPayment
    ''' <summary>
    ''' Assigned to each receipt PrintDocument in PrintReceipt; the same controller instance is
    ''' reused for every print from this form.
    ''' </summary>
    Private m_PrintControl = New System.Drawing.Printing.StandardPrintController
    ''' <summary>
    ''' Set from the receipt printer's language setting on each ToReceipt page. The item loop
    ''' branches on Chinese, English or empty, and Both.
    ''' </summary>
    Private spLanguage As String
    ''' <summary>
    ''' Holds Reprint while a repeat receipt is printed from btnPrint_Click, and is cleared
    ''' afterwards.
    ''' </summary>
    Private sCheckLabel As String
    ''' <summary>
    ''' When non-empty, ToReceipt prints it below the order number, followed by a dashed rule.
    ''' </summary>
    Dim sMyCustomer As String
    Dim sMyAddress As String
    Dim sMyCityStateZip As String
    ''' <summary>
    ''' Replaced in ShowOrder by the object GetCustomer returns for the order's customer id; only
    ''' its phone number is displayed.
    ''' </summary>
    Dim customer As New cCustomer

    ''' <summary>
    ''' The header must be supplied here, because Init reads its date, id and status as soon as the
    ''' form loads.
    ''' </summary>
    Public Sub New(ByVal Order As cOrderHeader)
        MyBase.New()
        InitializeComponent()
        cOrder = Order
    End Sub

    ''' <summary>
    ''' Init runs first because the direct pay path below needs the loaded detail items and the
    ''' order's status.
    ''' </summary>
    Private Sub frmOrderDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Init()

        ' VB's And evaluates both operands. The form skips its own display only when the barcode
        ' flag is set and the order is unpaid.
        If gbBarcodeSearch And cOrder.PayStatus = "UnPay" Then
            sgCallingProgram = "Pay"
            ' Setting sgCallingProgram to Pay before the call selects the pay branch of
            ' btnAction_Click instead of the editor branch.
            BtnAction_Click(sender, e)
            gbBarcodeSearch = False
            Me.Close()
        End If

        ' Hides the title-bar buttons, so the form closes only through its own buttons or code.
        Me.ControlBox = False
        LanguageSwitch()
        bCancel = False
    End Sub
    Private Sub Init()
        ' Centres the main panel. The division gives a Double that VB rounds when storing it into
        ' Left; for example, a 1024-wide form with an 800-wide panel gives Left = 112.
        pMain.Left = (Me.Width - pMain.Width) / 2
        pMain.Top = (Me.Height - pMain.Height) / 2
        ' populate Object data into controls
        cOrder.GetDiscCharge(cOrder.OrderDate, cOrder.OrderId)

        ' The order of these calls matters. ShowTotal fills txtTotal before ShowOther, and for
        ' Paid orders ShowOther calls ShowPayment, which copies txtTotal into the payment total
        ' box.
        ShowOrder()
        PopulateOrderDetails()  ' Order detail
        ShowTotal()
        ShowOther() ' status

        ' Records how many items were loaded.
        orderItemNo = cOrderDetails.Count
        ' Fills the on-screen list from the loaded items.
        ReloadLstOrders(0)

        ' Printing is hidden only when the status panel is red. ShowOther colours it black, green
        ' or white for the three statuses it handles.
        If Panel1.BackColor.Equals(Color.Red) Then
            btnPrint.Visible = False
        Else
            btnPrint.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Reads every OrderDetail row for this order's date and id. Each cOrderItem loads itself from
    ''' its row while the shared connection is still open, and the items are stored under keys 0, 1,
    ''' 2 and so on in row order. The date is quoted with single quotes doubled, and the id is
    ''' inserted as a number.
    ''' </summary>
    Private Sub PopulateOrderDetails()
        sSQL = "SELECT * FROM OrderDetail WHERE OrderDate='" _
                & Replace(cOrder.OrderDate, "'", "''") & _
                "' AND OrderId=" & cOrder.OrderId
        ' The connection stays open through the loop, because each item's Load receives it.
        OleDBCon.Open()
        cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
        ' SortedList.Add throws on a duplicate key, so clearing first lets this method run again
        ' without key clashes.
        cOrderDetails.Clear()
        Dim oleDB As New OleDbDataAdapter(cmd)
        Dim dt As New DataTable
        oleDB.Fill(dt)
        oleDB = Nothing
        Dim i As Integer = 0
        For Each row As DataRow In dt.Rows
            Dim orderItem As New cOrderItem
            orderItem.Load(OleDBCon, row)
            cOrderDetails.Add(i, orderItem)
            orderItem = Nothing
            i += 1
        Next

        OleDBCon.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch using each item's ToString. Lookup by key i matches the
    ''' position, because the keys were assigned 0 to Count-1.
    ''' </summary>
    Private Sub ReloadLstOrders(ByVal highlight As Integer)
        Dim orderItem As cOrderItem
        multiLineLstOrder.Items.Clear()

        For i = 0 To cOrderDetails.Count - 1
            orderItem = CType(cOrderDetails(i), cOrderItem)
            multiLineLstOrder.Items.Add(orderItem.ToString)
        Next
    End Sub
    ''' <summary>
    ''' The discount and charge rows are written only when their amount is positive; otherwise those
    ''' boxes keep their designer text. The discount is shown in parentheses, so 5 becomes ($5.00).
    ''' The f2 format always gives two decimals.
    ''' </summary>
    Private Sub ShowTotal()
        If cOrder.DiscountAmt > 0 Then
            txtLblDisc.Text = cOrder.DiscountDesc
            txtDisc.Text = "($" & String.Format("{0:f2}", cOrder.DiscountAmt) & ")"
        End If

        If cOrder.ChargeAmt > 0 Then
            txtLblCharge.Text = cOrder.ChargeDesc
            txtCharge.Text = "$" & String.Format("{0:f2}", cOrder.ChargeAmt)
        End If

        txtSubTotal.Text = "$" & String.Format("{0:f2}", cOrder.SubTotal)
        txtTips.Text = "$" & String.Format("{0:f2}", cOrder.Tips)
        txtTax.Text = "$" & String.Format("{0:f2}", cOrder.Tax)
        txtTotal.Text = "$" & String.Format("{0:f2}", cOrder.Total)
    End Sub
    ''' <summary>
    ''' Handles the Exit button. bCancel = True tells the caller the user left without acting.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        bCancel = True
        Me.Close()
    End Sub

    Private Sub ShowOrder()
        txtOrderId.Text = cOrder.OrderId
        txtOrderDate.Text = cOrder.OrderDate
        txtOrderTime.Text = cOrder.OrderTime
        txtCustomer.Text = cOrder.CustomerName
        ' The call returns a new object that replaces customer; the initial instance only serves
        ' as the object GetCustomer is called on.
        customer = customer.GetCustomer(cOrder.CustomerId)
        txtPhone.Text = customer.PhoneNumber
    End Sub

    ''' <summary>
    ''' Fetches this order's payment and writes each tender amount into its box. CreditCard is
    ''' turned into text and parsed back to a Double for formatting, so it must hold a value that
    ''' Double.Parse accepts. The paid total is copied from txtTotal, so ShowTotal must run first.
    ''' </summary>
    Private Sub ShowPayment()
        payment = payment.GetPayment(cOrder.OrderDate, cOrder.OrderId)
        txtCash.Text = "$" & String.Format("{0:f2}", payment.dCash)
        txtVisa.Text = "$" & String.Format("{0:f2}", payment.dVisa)
        txtMaster.Text = "$" & String.Format("{0:f2}", payment.dMaster)
        txtAmex.Text = "$" & String.Format("{0:f2}", payment.dAmex)
        TxtDiscover.Text = "$" & String.Format("{0:f2}", payment.dDiscover)
        txtCheck.Text = "$" & String.Format("{0:f2}", payment.dCheck)
        txtCredit.Text = "$" & String.Format("{0:f2}", Double.Parse(CStr(payment.CreditCard)))

        txtVIP.Text = "$" & String.Format("{0:f2}", payment.dVIP)
        txtGiftCard.Text = "$" & String.Format("{0:f2}", payment.dGift)
        txtCoupon.Text = "$" & String.Format("{0:f2}", payment.dCoupon)
        txtPayTips.Text = "$" & String.Format("{0:f2}", payment.dTips)
        txtPayTot.Text = txtTotal.Text
        txtChange.Text = "$" & String.Format("{0:f2}", payment.dChange)
    End Sub

    ''' <summary>
    ''' Maps the pay status to a panel colour and a set of buttons. Only Paid shows the payment
    ''' panel and the reopen button, and only Paid loads payment data. A status outside the three
    ''' listed keeps the designer defaults but still gets its label.
    ''' </summary>
    Private Sub ShowOther()
        Select Case cOrder.PayStatus
            Case "UnPay"
                Panel1.BackColor = Color.Black
                btnVoid.Visible = False
            Case "Paid"
                Panel1.BackColor = Color.Green
                btnVoid.Visible = False
                btnRecovery.Visible = True
                pPayment.Visible = True
                ShowPayment()
            Case "Void"
                Panel1.BackColor = Color.White
                btnVoid.Visible = False
        End Select
        lblStatus.Text = "** " & cOrder.PayStatus & " **"
    End Sub

    ''' <summary>
    ''' No Handles clause is attached here; Load calls this method directly. In pay mode for an
    ''' unpaid order, it prints a receipt only the first time, then opens the pay dialog with this
    ''' order and its items. In any other case it opens the order editor and resets sgCallingProgram
    ''' to frmOrderList. Both paths end by closing this form.
    ''' </summary>
    Public Sub btnAction_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs)


        If sgCallingProgram = "Pay" And cOrder.PayStatus = "UnPay" Then
            ' When PrintCheck returns False, the order is marked before printing. Any later print
            ' then goes through the reprint password path in btnPrint_Click.
            If Not PrintCheck(cOrder.OrderDate, cOrder.OrderId) Then
                MarkPrintCheck(cOrder.OrderDate, cOrder.OrderId)
                PrintReceipt()
            End If
            Dim formPay As New frmPay(cOrder, cOrderDetails)
            formPay.ShowDialog(Me.ParentForm())
            If Not frmPay.bCancel Then
                Me.Close()
            End If
        Else
            Dim frmOrder As New frmNewOrder(cOrder, cOrderDetails)
            frmOrder.ShowDialog(Me.ParentForm())
            sgCallingProgram = "frmOrderList"
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Does nothing for an order with no items. A first print marks the order and prints at once. A
    ''' repeat print needs the password dialog in Check mode and stops if that dialog returns
    ''' Cancel. The form closes after printing.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If multiLineLstOrder.Items.Count = 0 Then
            Exit Sub
        End If

        If PrintCheck(cOrder.OrderDate, cOrder.OrderId) Then
            sCheckLabel = "Reprint"
            Dim frmPwd As New frmPassword("Check")
            ' Both values are cleared before the dialog opens, so a leftover answer from an
            ' earlier use is not read as this one.
            frmPassword.sNumber = ""
            frmPassword.sResponse = ""
            frmPwd.ShowDialog(Me)
            If frmPassword.sResponse = "Cancel" Then
                Exit Sub
            End If
        Else
            MarkPrintCheck(cOrder.OrderDate, cOrder.OrderId)
        End If
        PrintReceipt()
        sCheckLabel = ""
        Me.Close()
    End Sub
    ''' <summary>
    ''' Builds a new PrintDocument on each call, with ToReceipt as the page handler. ToReceipt never
    ''' sets HasMorePages, so each call prints one page. An empty receipt printer name stops the
    ''' method before anything prints.
    ''' </summary>
    Public Sub PrintReceipt()
        Dim PrintDoc As New Printing.PrintDocument()
        AddHandler PrintDoc.PrintPage, AddressOf ToReceipt
        PrintDoc.PrinterSettings.PrinterName = getPrinterName("Receipt")
        If PrintDoc.PrinterSettings.PrinterName = "" Then
            Exit Sub
        End If
        Try
            PrintDoc.PrintController = CType(m_PrintControl, System.Drawing.Printing.PrintController)
            PrintDoc.Print()
        Catch
            MessageBox.Show("Receipt Printer Setting Incorrect,Go To Setup To Fix It !", "Receipt Printer", MessageBoxButtons.OK, MessageBoxIcon.Information)
            OleDBCon.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Only the Chinese setting changes these captions; any other value keeps the designer text.
    ''' </summary>
    Private Sub LanguageSwitch()
        If Language = "Chinese" Then
            btnPrint.ButtonText = ("打印")
            btnRecovery.ButtonText = ("重開")
            btnExit.ButtonText = ("退出")
            lblOrderNum.Text = "单号"
            lblCustomer.Text = "顧客"
            lblTel.Text = "電話"
        End If
    End Sub
    ''' <summary>
    ''' Draws the whole receipt on one page, moving startY down by offset after each line. startX
    ''' keeps its default of 0, so all left-hand text starts at x = 0. Amounts sit at fixed
    ''' positions: item prices at x = 210, and totals at x = 26 padded to 20 characters.
    ''' </summary>
    Private Sub ToReceipt(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim printLine As New TextPrint()

        ' Print Header
        printLine.PrintHeader(e)

        Dim startX As Single
        ' Starts below the header that PrintHeader draws, at the Y position it reports.
        Dim startY As Single = printLine.Y
        Dim Font As Object
        Dim offset As Single
        Dim iSpace, i, j As Integer

        ' Date
        Font = New Font("Arial", CSng(12), FontStyle.Regular)
        ' offset is the line height of the font in use, taken from the page's Graphics object.
        offset = Font.GetHeight(e.Graphics)
        startY += offset
        e.Graphics.DrawString("===========================", Font, Brushes.Black, _
               startX, startY)

        startY += offset
        e.Graphics.DrawString(cOrder.OrderDate + Space(2) + cOrder.OrderTime, Font, _
                  Brushes.Black, CSng(0), startY)


        ' Ticket No
        startY += offset
        Font = New Font("Arial", CSng(19), FontStyle.Bold)
        offset = Font.GetHeight(e.Graphics)
        ' Read on each page, so a change to the receipt printer's language setting applies from
        ' the next print onward.
        spLanguage = getPrintLanguage("Receipt")

        e.Graphics.DrawString("# " + txtOrderId.Text + " ", Font, _
                 Brushes.Black, startX, startY)

        ' line
        startY += offset
        Font = New Font("Arial", CSng(12), FontStyle.Regular)
        offset = Font.GetHeight(e.Graphics)
        Dim s = "==========================="
        iSpace = GetAdjustLength(s)
        e.Graphics.DrawString(s, Font, Brushes.Black, _
                 startX, startY)


        'Salon info
        Font = New Font("Arial", CSng(13), FontStyle.Bold)
        offset = Font.GetHeight(e.Graphics)
        startY += offset
        Dim IsShowIt As Boolean = False


        ' The dashed rule after this block is drawn only when the customer line was printed.
        If sMyCustomer <> "" Then
            e.Graphics.DrawString(sMyCustomer, Font, Brushes.Black, _
                  startX, startY)
            startY += offset
            IsShowIt = True
        End If

        If IsShowIt Then
            Font = New Font("Arial", CSng(13), FontStyle.Regular)
            s = "------------------------------------------"
            e.Graphics.DrawString(s, Font, Brushes.Black, _
                      startX, startY)
            startY += offset
        End If

        'order detail
        Font = New Font("Arial", CSng(10), FontStyle.Regular)
        Dim orderItem As cOrderItem
        For i = 0 To cOrderDetails.Count - 1
            ' Positions match the keys 0 to n-1, so items print in the order they were loaded.
            orderItem = cOrderDetails.GetByIndex(i)
            ' Void items are left out only when gsPrintVoid is NO. Otherwise they print and get a
            ' strike line.
            If gsPrintVoid = "NO" And Trim(orderItem.Status) = "Void" Then
                Continue For
            End If
            Dim sDetail As String = String.Empty
            ' An item's English and Chinese texts can each span several lines. CRLF is turned into
            ' "|" and the text is split there, so element 0 is the description and later elements
            ' are details. A "|" already in the text also splits.
            sDetail = orderItem.English.Replace(vbCrLf, "|")
            Dim sDetail1() As String = sDetail.Split("|")
            sDetail = orderItem.Chinese.Replace(vbCrLf, "|")
            Dim sDetail2() As String = sDetail.Split("|")
            ' The loop runs over the English lines and indexes the Chinese array with the same j;
            ' a Chinese text with fewer lines is padded with empty lines.
            If sDetail2.Length < sDetail1.Length Then ReDim Preserve sDetail2(sDetail1.Length - 1)
            For j = 0 To sDetail1.Length - 1
                ' VB's Trim returns an empty string for Nothing, so slots added by the padding
                ' become empty lines.
                sDetail2(j) = Trim(sDetail2(j))
                sDetail1(j) = sDetail1(j).Trim

                If j = 0 Then 'description
                    ' Descriptions are cut to 20 characters; a 25-character name keeps its first
                    ' 20.
                    If sDetail1(j).Length > 20 Then
                        sDetail1(j) = sDetail1(j).Substring(0, 20)
                    End If
                    If sDetail2(j).Length > 20 Then
                        sDetail2(j) = sDetail2(j).Substring(0, 20)
                    End If

                    Font = New Font("Arial", CSng(11), FontStyle.Bold)
                    ' Chinese prints the Chinese text in 11pt bold. English or an empty setting
                    ' prints the English text in 12pt regular. Both prints the Chinese text in
                    ' bold, then, only if the two trimmed texts differ, the English on the next
                    ' line indented four spaces.
                    Select Case spLanguage
                        Case "Chinese"
                            e.Graphics.DrawString(orderItem.Qty.ToString + Space(2) + RemoveDall(sDetail2(j)), Font, Brushes.Black, _
                                    startX, startY)

                        Case "English", ""
                            Font = New Font("Arial", CSng(12), FontStyle.Regular)

                            e.Graphics.DrawString(orderItem.Qty.ToString + Space(2) + RemoveDall(sDetail1(j)), Font, Brushes.Black, _
                                           startX, startY)

                        Case "Both"
                            e.Graphics.DrawString(orderItem.Qty.ToString + Space(2) + _
                                                 RemoveDall(sDetail2(j)), Font, Brushes.Black, _
                                                            startX, startY)
                            If sDetail2(j).Trim <> sDetail1(j).Trim Then
                                startY += offset
                                Font = New Font("Arial", CSng(12), FontStyle.Regular)
                                e.Graphics.DrawString(Space(4) + _
                                                    RemoveDall(sDetail1(j)), Font, Brushes.Black, _
                                                    startX, startY)

                            End If

                    End Select
                    'print price
                    If LTrim(Trim(orderItem.sAmt())) > "0.00" Then
                        ' The price goes on the same line as the last description text drawn for
                        ' this item.
                        e.Graphics.DrawString(orderItem.sAmt, Font, Brushes.Black, startX + 210, startY)

                    End If
                    ' A void item gets a dash line drawn over its description line.
                    If Trim(orderItem.Status) = "Void" Then
                        e.Graphics.DrawString("-----------------------", Font, Brushes.Black, startX, startY)
                    End If
                    startY += offset

                Else 'multiple detail
                    ' Detail lines are indented four spaces and are not cut to 20 characters. Both
                    ' colour-printer branches draw in black.
                    Font = New Font("Arial", CSng(12), FontStyle.Regular)
                    offset = Font.GetHeight(e.Graphics)
                    Select Case spLanguage
                        Case "Chinese"
                            Font = New Font("Arial", CSng(12), FontStyle.Regular)
                            If gColorPrinter <> "YES" Then
                                e.Graphics.DrawString(Space(4) + sDetail2(j), Font, Brushes.Black, _
                                                    startX, startY)
                            Else
                                e.Graphics.DrawString(Space(4) + sDetail2(j), Font, Brushes.Black, _
                                                             startX, startY)
                            End If
                        Case "English", ""
                            Font = New Font("Arial", CSng(12), FontStyle.Regular)
                            If gColorPrinter <> "YES" Then
                                e.Graphics.DrawString(Space(4) + sDetail1(j), Font, Brushes.Black, _
                                                   startX, startY)
                            Else
                                e.Graphics.DrawString(Space(4) + sDetail1(j), Font, Brushes.Black, _
                                                  startX, startY)
                            End If
                        Case "Both"
                            Font = New Font("Arial", CSng(12), FontStyle.Regular)
                            If gColorPrinter <> "YES" Then
                                e.Graphics.DrawString(Space(4) + sDetail2(j), Font, Brushes.Black, _
                                                    startX, startY)
                            Else
                                e.Graphics.DrawString(Space(4) + sDetail2(j), Font, Brushes.Black, _
                                                       startX, startY)
                            End If
                            Font = New Font("Arial", CSng(12), FontStyle.Regular)
                            If sDetail2(j).Trim <> sDetail1(j).Trim Then
                                startY += offset
                                If gColorPrinter <> "YES" Then
                                    e.Graphics.DrawString(Space(4) + sDetail1(j), Font, Brushes.Black, _
                                                            startX, startY)
                                Else
                                    e.Graphics.DrawString(Space(4) + sDetail1(j), Font, Brushes.Black, _
                                                          startX, startY)
                                End If
                            End If
                    End Select
                    startY += offset
                End If
            Next
        Next
        ' line 
        Font = New Font("Courier New", CSng(13), FontStyle.Bold)
        ' Courier New gives fixed-width columns for the totals. PadLeft(20) right-aligns each
        ' amount at x = 26; for example, 12.5 formats as 12.50, which gets 15 leading spaces.
        e.Graphics.DrawString(DrawLine(23, "-"), Font, Brushes.Black, _
           startX, startY)

        ' subTotal
        startY += offset
        e.Graphics.DrawString("Subtotal", Font, Brushes.Black, _
           startX, startY)
        e.Graphics.DrawString(String.Format("{0:f2}", cOrder.SubTotal).PadLeft(20), Font, Brushes.Black, _
             startX + 26, startY)
        startY += offset

        ' The tax, discount, charge and tips rows appear only when their amount is positive. The
        ' discount is shown with a leading minus.
        If cOrder.Tax > 0 Then
            e.Graphics.DrawString("Tax", Font, Brushes.Black, _
                          startX, startY)
            e.Graphics.DrawString(String.Format("{0:f2}", cOrder.Tax).PadLeft(20), Font, Brushes.Black, _
                          startX + 26, startY)
            startY += offset
        End If

        If cOrder.DiscountAmt > 0 Then
            e.Graphics.DrawString(cOrder.DiscountDesc, Font, Brushes.Black, _
                        startX, startY)
            e.Graphics.DrawString(("-" + String.Format("{0:f2}", cOrder.DiscountAmt)).PadLeft(20), Font, Brushes.Black, _
              startX + 26, startY)
            startY += offset
        End If
        If cOrder.ChargeAmt > 0 Then
            e.Graphics.DrawString(cOrder.ChargeDesc, Font, Brushes.Black, _
                   startX, startY)
            e.Graphics.DrawString(String.Format("{0:f2}", cOrder.ChargeAmt).PadLeft(20), Font, Brushes.Black, _
                          startX + 26, startY)
            startY += offset
        End If
        ' Tips are taken from the payment object rather than from cOrder.Tips.
        If payment.dTips > 0 Then
            e.Graphics.DrawString("Tips", Font, Brushes.Black, _
                   startX, startY)
            e.Graphics.DrawString(String.Format("{0:f2}", payment.dTips).PadLeft(20), Font, Brushes.Black, _
                          startX + 26, startY)
            startY += offset
        End If
        ' Total
        e.Graphics.DrawString("Total", Font, Brushes.Black, _
           startX, startY)
        e.Graphics.DrawString(String.Format("{0:f2}", cOrder.Total).PadLeft(20), Font, Brushes.Black, _
             startX + 26, startY)
        startY += offset

        ' Each tender with a positive amount gets its own row, in fixed order, followed by change
        ' and then one blank line.
        With payment
            If .dCash > 0 Then
                e.Graphics.DrawString("Cash", Font, Brushes.Black, _
                startX, startY)
                e.Graphics.DrawString(String.Format("{0:f2}", .dCash).PadLeft(20), Font, Brushes.Black, _
               startX + 26, startY)
                startY += offset
            End If
            If .dCheck > 0 Then
                e.Graphics.DrawString("Check", Font, Brushes.Black, _
                startX, startY)
                e.Graphics.DrawString(String.Format("{0:f2}", .dCheck).PadLeft(20), Font, Brushes.Black, _
               startX + 26, startY)
                startY += offset
            End If
            If .CreditCard > 0 Then
                e.Graphics.DrawString("Credit Card", Font, Brushes.Black, _
                startX, startY)
                e.Graphics.DrawString(String.Format("{0:f2}", .CreditCard).PadLeft(20), Font, Brushes.Black, _
                    startX + 26, startY)
                startY += offset
            End If

            If .dGift > 0 Then
                e.Graphics.DrawString("Gift Card", Font, Brushes.Black, _
                startX, startY)
                e.Graphics.DrawString(String.Format("{0:f2}", .dGift).PadLeft(20), Font, Brushes.Black, _
               startX + 26, startY)
                startY += offset
            End If
            If .dCoupon > 0 Then
                e.Graphics.DrawString("Coupon", Font, Brushes.Black, _
                startX, startY)
                e.Graphics.DrawString(String.Format("{0:f2}", .dCoupon).PadLeft(20), Font, Brushes.Black, _
               startX + 26, startY)
                startY += offset
            End If
            If .dVIP > 0 Then
                e.Graphics.DrawString("VIP", Font, Brushes.Black, _
                startX, startY)
                e.Graphics.DrawString(String.Format("{0:f2}", .dVIP).PadLeft(20), Font, Brushes.Black, _
               startX + 26, startY)
                startY += offset
            End If
            ' Change
            If .dChange > 0 Then
                e.Graphics.DrawString("Change", Font, Brushes.Black, _
                startX, startY)
                e.Graphics.DrawString(String.Format("{0:f2}", .dChange).PadLeft(20), Font, Brushes.Black, _
               startX + 26, startY)
                startY += offset
            End If

            startY += offset

            ' Prints each stored credit-card detail string on its own line. The loop counter is
            ' the shared [Global].i, so running this loop changes that variable.
            For [Global].i = 0 To .aCreditCardDetail.Count - 1
                e.Graphics.DrawString(.aCreditCardDetail([Global].i), Font, Brushes.Black, _
                startX, startY)
                startY += offset
            Next
        End With

        ' PrintWord's closing text goes two line heights below the last row.
        printLine.PrintWord(e, startY + offset * 2)

    End Sub

    ''' <summary>
    ''' Reopens a paid order after a ReOpen password check. The header total is reduced by the tips,
    ''' tips and change are set to zero, every detail line goes back to Sent, and the order's
    ''' payment rows are deleted. The next time the order is opened, it shows as UnPay.
    ''' </summary>
    Private Sub btnRecovery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecovery.Click
        Dim frmPwd As New frmPassword("ReOpen")
        frmPassword.sNumber = ""
        frmPassword.sResponse = ""
        frmPwd.ShowDialog(Me)
        If frmPassword.sResponse = "Cancel" Then
            Exit Sub
        End If

        ' For example, Total 53.00 with Tips 3.00 becomes Total 50.00 with Tips 0. The date is
        ' quoted with single quotes doubled.
        sSQL = "UPDATE OrderHeader SET Total=Total-Tips, Tips=0, Change=0, PayStatus='UnPay' WHERE OrderDate='" + Replace(cOrder.OrderDate, "'", "''") + "'  AND OrderId=" + CStr(cOrder.OrderId)
        ExecuteNonQuery(sSQL)
        sSQL = "UPDATE OrderDetail SET Status='Sent' WHERE OrderDate='" + Replace(cOrder.OrderDate, "'", "''") + "' AND OrderId=" + CStr(cOrder.OrderId)
        ExecuteNonQuery(sSQL)

        sSQL = "DELETE FROM Payment WHERE OrderDate='" + Replace(cOrder.OrderDate, "'", "''") + "' AND OrderId=" + CStr(cOrder.OrderId)
        ExecuteNonQuery(sSQL)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the order editor on this order, like the non-pay branch of btnAction_Click. ShowOther
    ''' hides btnVoid for all three statuses it handles.
    ''' </summary>
    Private Sub btnVoid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVoid.Click
        Dim frmOrder As New frmNewOrder(cOrder, cOrderDetails)
        frmOrder.ShowDialog(Me.ParentForm())
        sgCallingProgram = "frmOrderList"
        Me.Close()
    End Sub

End Class
