Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class frmNewOrder

    ''' <summary>
    ''' The (customer, phone) constructor starts a new ticket here; the (order, lines) constructor
    ''' brings its own, whose next line key follows the lines it already has.
    ''' </summary>
    Private Sub frmNewOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pMain.Left = (Me.Width - pMain.Width) / 2
        pMain.Top = (Me.Height - pMain.Height) / 2
        If cOrder Is Nothing Then
            cOrder = New cOrderHeader
            cOrderDetails = New SortedList
            initOrder()
        End If
        orderItemNo = cOrderDetails.Count
        txtOrderId.Text = sCOrderId
        txtOrderDate.Text = cOrder.OrderDate
        txtOrderTime.Text = cOrder.OrderTime
        CustomerInfo()
        bTaxExempt = bNoTax()
        PopulateEmployee()
        btnService_Click(sender, e)
        ReloadLstOrders(0)
    End Sub

    ''' <summary>
    ''' Fills the stylist buttons, six a page, with every Employee's first and last name.
    ''' </summary>
    Private Sub PopulateEmployee()
        sEmpLst.Clear()
        Try
            OleDBCon.Open()
            cmd = New OleDbCommand("SELECT * FROM Employee", OleDBCon)
            Dim dr As OleDbDataReader = cmd.ExecuteReader()
            While dr.Read
                sEmpLst.Add(dr("FirstName") & " " & dr("LastName"))
            End While
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            OleDBCon.Close()
        End Try
        iTotalEmp = sEmpLst.Count
        iEmpPages = Math.Ceiling(iTotalEmp / iEmpEachPage)
        curEmpPage = 0
        LoadEmployeePage(curEmpPage)
    End Sub

    ''' <summary>
    ''' Lists the categories the query returns (CategoryId, English, Chinese, colour name in f4) and
    ''' shows their first page, so btnCategory1 carries the first category's id.
    ''' </summary>
    Private Sub PopulateCategory(ByVal sSQL As String)
        iCategoryIdLst.Clear()
        sEngCategoryLst.Clear()
        sChCategoryLst.Clear()
        sCategoryColorLst.Clear()
        Try
            OleDBCon.Open()
            cmd = New OleDbCommand(sSQL, OleDBCon)
            Dim dr As OleDbDataReader = cmd.ExecuteReader()
            While dr.Read
                iCategoryIdLst.Add(CInt(dr("CategoryId")))
                sEngCategoryLst.Add(Trim(dr("English") & ""))
                sChCategoryLst.Add(Trim(dr("Chinese") & ""))
                sCategoryColorLst.Add(dr("f4") & "")
            End While
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            OleDBCon.Close()
        End Try
        iTotalCategory = iCategoryIdLst.Count
        iCategoryPages = Math.Ceiling(iTotalCategory / iCategoryEachPage)
        LoadCategoryPage(0)
    End Sub

    ''' <summary>
    ''' Shows page Pg of the categories on the six buttons; a button past the last category is
    ''' hidden and carries id 0. Next and Previous share one place, so only one shows at a time,
    ''' as on the stylist buttons.
    ''' </summary>
    Private Sub LoadCategoryPage(ByVal Pg As Integer)
        Dim catBtn() As Button = {btnCategory1, btnCategory2, btnCategory3, btnCategory4, btnCategory5, btnCategory6}
        curCategoryPage = Pg
        For n As Integer = 0 To iCategoryEachPage - 1
            Dim k As Integer = Pg * iCategoryEachPage + n
            If k < iTotalCategory Then
                If Language = "Chinese" Then catBtn(n).Text = sChCategoryLst(k) Else catBtn(n).Text = sEngCategoryLst(k)
                If Color.FromName(sCategoryColorLst(k)).IsKnownColor Then catBtn(n).BackColor = Color.FromName(sCategoryColorLst(k)) Else catBtn(n).BackColor = Color.LightSteelBlue
                catBtn(n).Tag = iCategoryIdLst(k)
                catBtn(n).Visible = True
            Else
                catBtn(n).Tag = 0
                catBtn(n).Visible = False
            End If
        Next
        If Pg = 0 Then
            btnCategoryPreview.Visible = False
            btnCategoryNext.Visible = iCategoryPages > 1
        ElseIf Pg = iCategoryPages - 1 Then
            btnCategoryNext.Visible = False
            btnCategoryPreview.Visible = True
        Else
            btnCategoryNext.Visible = True
            btnCategoryPreview.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Lists the items of one category: services from Menu, products (sCategoryType "Sale") from
    ''' SaleItem, the table the barcode box reads.
    ''' </summary>
    Private Sub PopulateMenu(ByVal iCategoryId As Integer)
        Menus = New ArrayList
        sEngMenuLst.Clear()
        sChMenuLst.Clear()
        sColorLst.Clear()
        If sCategoryType = "Sale" Then
            sSQL = "SELECT * FROM SaleItem WHERE CategoryId=? ORDER BY English"
        Else
            sSQL = "SELECT * FROM Menu WHERE CategoryId=? ORDER BY English"
        End If
        Try
            OleDBCon.Open()
            cmd = New OleDbCommand(sSQL, OleDBCon)
            cmd.Parameters.AddWithValue("@CategoryId", iCategoryId)
            Dim dr As OleDbDataReader = cmd.ExecuteReader()
            While dr.Read
                curMenu = New cMenu
                With curMenu
                    .CategoryId = iCategoryId
                    .MenuId = CInt(dr("MenuId"))
                    .Code = dr("Code") & ""
                    .English = Trim(dr("English") & "")
                    .Chinese = Trim(dr("Chinese") & "")
                    .Price = NullToZero(dr("Price"))
                    .Tax = Trim(dr("Tax") & "")
                    If sCategoryType <> "Sale" Then
                        .Color = dr("Color") & ""
                        .LPReceipt = NullToBoolean(dr("LPReceipt"))
                    End If
                    Menus.Add(curMenu)
                    sEngMenuLst.Add(.English)
                    sChMenuLst.Add(.Chinese)
                    sColorLst.Add(.Color & "")
                End With
            End While
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            OleDBCon.Close()
        End Try
        iTotalMenu = Menus.Count
        iMenuPages = Math.Ceiling(iTotalMenu / iMenuEachPage)
    End Sub

    ''' <summary>
    ''' Shows page Pg of the items on the twelve buttons; each button's Tag is its item's index in
    ''' Menus.
    ''' </summary>
    Private Sub LoadMenuPage(ByVal Pg As Integer)
        Dim menuBtn() As Button = {btnMenu1, btnMenu2, btnMenu3, btnMenu4, btnMenu5, btnMenu6, btnMenu7, btnMenu8, btnMenu9, btnMenu10, btnMenu11, btnMenu12}
        curMenuPage = Pg
        For n As Integer = 0 To iMenuEachPage - 1
            Dim k As Integer = Pg * iMenuEachPage + n
            If k < iTotalMenu Then
                If Language = "Chinese" Then menuBtn(n).Text = sChMenuLst(k) Else menuBtn(n).Text = sEngMenuLst(k)
                If Color.FromName(sColorLst(k)).IsKnownColor Then menuBtn(n).BackColor = Color.FromName(sColorLst(k)) Else menuBtn(n).BackColor = Color.FromArgb(192, 255, 192)
                menuBtn(n).Tag = k
                menuBtn(n).Visible = True
            Else
                menuBtn(n).Visible = False
            End If
        Next
        If Pg = 0 Then
            btnMenuPreview.Visible = False
            btnMenuNext.Visible = iMenuPages > 1
        ElseIf Pg = iMenuPages - 1 Then
            btnMenuNext.Visible = False
            btnMenuPreview.Visible = True
        Else
            btnMenuNext.Visible = True
            btnMenuPreview.Visible = True
        End If
    End Sub

    Private Sub btnCategoryNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCategoryNext.Click
        LoadCategoryPage(curCategoryPage + 1)
    End Sub

    Private Sub btnCategoryPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCategoryPreview.Click
        LoadCategoryPage(curCategoryPage - 1)
    End Sub

    Private Sub btnMenuNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuNext.Click
        LoadMenuPage(curMenuPage + 1)
    End Sub

    Private Sub btnMenuPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuPreview.Click
        LoadMenuPage(curMenuPage - 1)
    End Sub

    Private Sub Category_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCategory1.Click, btnCategory2.Click, btnCategory3.Click, btnCategory4.Click, btnCategory5.Click, btnCategory6.Click
        curCategoryId = CType(sender, Button).Tag
        PopulateMenu(curCategoryId)
        LoadMenuPage(0)
    End Sub

    ''' <summary>
    ''' Adds the item as a new line for the current stylist. A product needs one left in stock.
    ''' </summary>
    Private Sub Menu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMenu1.Click, btnMenu2.Click, btnMenu3.Click, btnMenu4.Click, btnMenu5.Click, btnMenu6.Click, btnMenu7.Click, btnMenu8.Click, btnMenu9.Click, btnMenu10.Click, btnMenu11.Click, btnMenu12.Click
        curMenu = Menus(CInt(CType(sender, Button).Tag))
        curOrderItem = New cOrderItem
        With curOrderItem
            .CategoryId = curMenu.CategoryId
            .MenuId = curMenu.MenuId
            .Qty = iOrderQty
            .Price = curMenu.Price
            .English = curMenu.English
            .Chinese = curMenu.Chinese
            .Tax = curMenu.Tax
            .LPReceipt = curMenu.LPReceipt
            .CategoryType = sCategoryType
            .Employee = sgEmployeeName & ""
        End With
        If sCategoryType = "Sale" AndAlso InStockQty(curOrderItem.MenuId) < 1 Then
            If Language = "Chinese" Then
                sMessage = "店里没有更多的" & curOrderItem.Chinese
            Else
                sMessage = "No more '" & curOrderItem.English & "' in the store"
            End If
            Dim frmCancel As New frmMessage(sMessage)
            frmCancel.ShowDialog(Me)
            Exit Sub
        End If
        cOrderDetails.Add(orderItemNo, curOrderItem)
        orderItemNo += 1
        iOrderQty = 1
        ReloadLstOrders(cOrderDetails.Count - 1)
        curOrderItem = Nothing
    End Sub

    ''' <summary>
    ''' The product's SaleItem.InStock less what this ticket already holds of it.
    ''' </summary>
    Private Function InStockQty(ByVal iMenuId As Integer) As Double
        Dim dQty As Double = 0
        Dim c As cOrderItem
        Try
            OleDBCon.Open()
            cmd = New OleDbCommand("SELECT InStock FROM SaleItem WHERE MenuId=?", OleDBCon)
            cmd.Parameters.AddWithValue("@MenuId", iMenuId)
            Dim dr As OleDbDataReader = cmd.ExecuteReader()
            If dr.Read Then dQty = NullToZero(dr("InStock"))
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            OleDBCon.Close()
        End Try
        For n As Integer = 0 To cOrderDetails.Count - 1
            c = cOrderDetails.GetByIndex(n)
            If c.CategoryType = "Sale" And c.MenuId = iMenuId Then dQty -= c.Qty
        Next
        Return dQty
    End Function

    ''' <summary>
    ''' DISCOUNT: after the Discount password, frmDiscounts picks a whole-ticket discount (frmDisc),
    ''' one on the selected line (frmDiscItem), or removes one.
    ''' </summary>
    Private Sub btnDisc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisc.Click
        Dim opass As New frmPassword("Discount")
        frmPassword.sNumber = ""
        frmPassword.sResponse = ""
        opass.ShowDialog(Me)
        If frmPassword.sResponse = "Cancel" Then Exit Sub

        ' sDiscType is shared and keeps the last answer, so it is cleared first.
        frmDiscounts.sDiscType = ""
        Dim oDiscounts As New frmDiscounts(cOrder)
        oDiscounts.ShowDialog(Me)
        Dim ndx As Integer = multiLineLstOrder.SelectedIndex
        Select Case frmDiscounts.sDiscType
            Case "ORDER"
                Dim oDisc As New frmDisc(cOrder)
                oDisc.ShowDialog(Me)
            Case "ITEM"
                If ndx > -1 Then
                    Dim oDiscItem As New frmDiscItem(CType(cOrderDetails.GetByIndex(ndx), cOrderItem))
                    oDiscItem.ShowDialog(Me)
                End If
            Case "RemoveItemDisc"
                If ndx > -1 Then
                    ' Also drops the "DISC:" line frmDiscItem added to the item's text.
                    With CType(cOrderDetails.GetByIndex(ndx), cOrderItem)
                        If .English.IndexOf(vbCrLf & Space(5) & "DISC:") > -1 Then .English = .English.Substring(0, .English.IndexOf(vbCrLf & Space(5) & "DISC:"))
                        If .Chinese.IndexOf(vbCrLf & Space(5) & "DISC:") > -1 Then .Chinese = .Chinese.Substring(0, .Chinese.IndexOf(vbCrLf & Space(5) & "DISC:"))
                        .DiscAmt = 0
                        .DiscPC = 0
                        .DiscMO = 0
                        .DiscType = ""
                        .DiscEnglish = ""
                        .DiscChinese = ""
                    End With
                End If
        End Select
        ReloadLstOrders(ndx)
    End Sub

    ''' <summary>
    ''' Lists the ticket's lines again, selects line highlight (the last one when it is past the
    ''' end) and shows the totals.
    ''' </summary>
    Private Sub ReloadLstOrders(ByVal highlight As Integer)
        multiLineLstOrder.Items.Clear()
        For n As Integer = 0 To cOrderDetails.Count - 1
            multiLineLstOrder.Items.Add(CType(cOrderDetails.GetByIndex(n), cOrderItem).ToString)
        Next
        If highlight > multiLineLstOrder.Items.Count - 1 Then highlight = multiLineLstOrder.Items.Count - 1
        If highlight > -1 Then multiLineLstOrder.SetSelected(highlight, True)
        CalcAndShowTotal()
    End Sub

    ''' <summary>
    ''' The list without entry ndx, its keys numbered again from 0 so they keep matching the list
    ''' rows.
    ''' </summary>
    Private Function ResetKey(ByVal lst As SortedList, ByVal ndx As Integer) As SortedList
        Dim newLst As New SortedList
        For n As Integer = 0 To lst.Count - 1
            If n <> ndx Then newLst.Add(newLst.Count, lst.GetByIndex(n))
        Next
        Return newLst
    End Function

    ''' <summary>
    ''' SubTotal is the sum of the line amounts. Discount is the item discounts plus the ticket
    ''' discount, which is a DISCPC rate of the subtotal or else a fixed amount up to the subtotal,
    ''' as frmPay reckons it. Tax is each taxed line, less its item discount, at the store's service
    ''' or sales rate (percentages), rounded to the cent; none on a tax-exempt workstation.
    ''' Total = SubTotal + Tax - Discount + Charge.
    ''' </summary>
    Private Sub CalcAndShowTotal()
        Dim c As cOrderItem
        dblSubTotal = 0
        dblItemDiscount = 0
        dblTax = 0
        For n As Integer = 0 To cOrderDetails.Count - 1
            c = cOrderDetails.GetByIndex(n)
            dblSubTotal += c.Amt
            dblItemDiscount += c.DiscAmt
            If Trim(c.Tax) = "Y" Then
                If c.CategoryType = "Service" Then dTaxPc = dgServiceTaxPC / 100 Else dTaxPc = dgSalesTaxPC / 100
                dblTax += (c.Amt - c.DiscAmt) * dTaxPc
            End If
        Next
        dblSubTotal = Math.Round(dblSubTotal, 2)
        dblTax = Math.Round(dblTax, 2)
        If bTaxExempt Or dblTax < 0 Then dblTax = 0

        dblDiscount = 0
        If cOrder.Discount > 0 Then
            If UCase(cOrder.DiscountType) = "DISCPC" Then
                dblDiscount = cOrder.Discount * dblSubTotal
            Else
                dblDiscount = Math.Min(cOrder.Discount, dblSubTotal)
            End If
        End If
        dblDiscount = Math.Round(dblDiscount, 2) + dblItemDiscount
        dblCharge = cOrder.ChargeAmt
        dblTotal = Math.Round(dblSubTotal + dblTax - dblDiscount + dblCharge, 2)
        With cOrder
            .SubTotal = dblSubTotal
            .Tax = dblTax
            .DiscountAmt = dblDiscount
            .Total = dblTotal
        End With

        txtSubTotal.Text = String.Format("{0:f2}", dblSubTotal)
        txtTax.Text = String.Format("{0:f2}", dblTax)
        If dblDiscount > 0 Then
            txtLblDisc.Text = cOrder.DiscountDesc
            txtDisc.Text = "($" & String.Format("{0:f2}", dblDiscount) & ")"
        Else
            txtLblDisc.Text = ""
            txtDisc.Text = ""
        End If
        If dblCharge > 0 Then
            txtLblCharge.Text = cOrder.ChargeDesc
            txtCharge.Text = String.Format("{0:f2}", dblCharge)
        Else
            txtLblCharge.Text = ""
            txtCharge.Text = ""
        End If
        txtTotal.Text = String.Format("{0:f2}", dblTotal)
    End Sub

    ''' <summary>
    ''' Writes the ticket: its OrderHeader row (a new ticket takes the next number of its day and
    ''' the status UnPay) and an OrderDetail row for each line, in place of the ones saved before.
    ''' A line saved for the first time becomes "Working". bSave tells whether it worked.
    ''' </summary>
    Private Sub Save()
        Dim c As cOrderItem
        bSave = False
        CalcAndShowTotal()
        With cOrder
            .CustomerId = iCustID.ToString
            .CustomerName = Trim(txtName.Text)
            If iCustID > 0 Then .Address = customer.FullName & "|" & customer.Address & "|" & customer.City & " " & customer.State & " " & customer.ZipCode Else .Address = ""
            If .PayStatus & "" = "" Then .PayStatus = "UnPay"
        End With
        iOrderId = cOrder.OrderId
        Try
            If iOrderId = 0 Then
                OleDBCon.Open()
                cmd = New OleDbCommand("SELECT TOP 1 OrderId FROM OrderHeader WHERE OrderDate=? ORDER BY OrderId DESC", OleDBCon)
                cmd.Parameters.AddWithValue("@OrderDate", cOrder.OrderDate)
                Dim dr As OleDbDataReader = cmd.ExecuteReader()
                If dr.Read Then iOrderId = CInt(dr("OrderId")) + 1 Else iOrderId = 1
                OleDBCon.Close()
                sSQL = "INSERT INTO OrderHeader(OrderType,CustomerId,CustomerName,Address,OrderTime,SubTotal,Tax,Total,Discount,DiscountType,DiscountDesc,Charge,ChargeType,PayStatus,f1,f2,f3,Tips,Change,OrderDate,OrderId)" & _
                       " VALUES(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,0,0,?,?)"
            Else
                sSQL = "UPDATE OrderHeader SET OrderType=?,CustomerId=?,CustomerName=?,Address=?,OrderTime=?,SubTotal=?,Tax=?,Total=?,Discount=?,DiscountType=?,DiscountDesc=?," & _
                       "Charge=?,ChargeType=?,PayStatus=?,f1=?,f2=?,f3=? WHERE OrderDate=? AND OrderId=?"
            End If
            OleDBCon.Open()
            cmd = New OleDbCommand(sSQL, OleDBCon)
            With cmd.Parameters
                .AddWithValue("@OrderType", cOrder.OrderType & "")
                .AddWithValue("@CustomerId", cOrder.CustomerId)
                .AddWithValue("@CustomerName", cOrder.CustomerName)
                .AddWithValue("@Address", cOrder.Address & "")
                .AddWithValue("@OrderTime", cOrder.OrderTime)
                .AddWithValue("@SubTotal", cOrder.SubTotal)
                .AddWithValue("@Tax", cOrder.Tax)
                .AddWithValue("@Total", cOrder.Total)
                .AddWithValue("@Discount", cOrder.Discount)
                .AddWithValue("@DiscountType", cOrder.DiscountType & "")
                .AddWithValue("@DiscountDesc", cOrder.DiscountDesc & "")
                .AddWithValue("@Charge", cOrder.Charge)
                .AddWithValue("@ChargeType", cOrder.ChargeType & "")
                .AddWithValue("@PayStatus", cOrder.PayStatus)
                .AddWithValue("@f1", cOrder.DiscountAmt)
                .AddWithValue("@f2", cOrder.ChargeDesc & "")
                .AddWithValue("@f3", cOrder.ChargeAmt)
                .AddWithValue("@OrderDate", cOrder.OrderDate)
                .AddWithValue("@OrderId", iOrderId)
            End With
            cmd.ExecuteNonQuery()

            cmd = New OleDbCommand("DELETE FROM OrderDetail WHERE OrderDate=? AND OrderId=?", OleDBCon)
            cmd.Parameters.AddWithValue("@OrderDate", cOrder.OrderDate)
            cmd.Parameters.AddWithValue("@OrderId", iOrderId)
            cmd.ExecuteNonQuery()
            For n As Integer = 0 To cOrderDetails.Count - 1
                c = cOrderDetails.GetByIndex(n)
                If Trim(c.Status) = "" Then c.Status = "Working"
                cmd = New OleDbCommand("INSERT INTO OrderDetail(OrderID,OrderDate,OrderTime,CategoryId,MenuId,Qty,English,Chinese,Price,Amt,Tax,LPReceipt,Status," & _
                    "DiscAmt,DiscPC,DiscMO,DiscType,DiscEnglish,DiscChinese,CategoryType,EmployeeID,Employee,ServiceTotal,SaleTotal,TipTotal," & _
                    "ServiceCommiPC,SaleCommiPC,TipCommiPC,ServiceCommission,SaleCommission,TipCommission)" & _
                    " VALUES(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", OleDBCon)
                With cmd.Parameters
                    .AddWithValue("@OrderID", iOrderId)
                    .AddWithValue("@OrderDate", cOrder.OrderDate)
                    .AddWithValue("@OrderTime", cOrder.OrderTime)
                    .AddWithValue("@CategoryId", c.CategoryId)
                    .AddWithValue("@MenuId", c.MenuId)
                    .AddWithValue("@Qty", c.Qty)
                    .AddWithValue("@English", c.English & "")
                    .AddWithValue("@Chinese", c.Chinese & "")
                    .AddWithValue("@Price", c.Price)
                    .AddWithValue("@Amt", c.Amt)
                    .AddWithValue("@Tax", c.Tax & "")
                    .AddWithValue("@LPReceipt", c.LPReceipt)
                    .AddWithValue("@Status", c.Status)
                    .AddWithValue("@DiscAmt", c.DiscAmt)
                    .AddWithValue("@DiscPC", c.DiscPC)
                    .AddWithValue("@DiscMO", c.DiscMO)
                    .AddWithValue("@DiscType", c.DiscType & "")
                    .AddWithValue("@DiscEnglish", c.DiscEnglish & "")
                    .AddWithValue("@DiscChinese", c.DiscChinese & "")
                    .AddWithValue("@CategoryType", c.CategoryType & "")
                    .AddWithValue("@EmployeeID", c.EmployeeID)
                    .AddWithValue("@Employee", c.Employee & "")
                    .AddWithValue("@ServiceTotal", c.ServiceTotal)
                    .AddWithValue("@SaleTotal", c.SaleTotal)
                    .AddWithValue("@TipTotal", c.TipTotal)
                    .AddWithValue("@ServiceCommiPC", c.ServiceCommiPC)
                    .AddWithValue("@SaleCommiPC", c.SaleCommiPC)
                    .AddWithValue("@TipCommiPC", c.TipCommiPC)
                    .AddWithValue("@ServiceCommission", c.ServiceCommission)
                    .AddWithValue("@SaleCommission", c.SaleCommission)
                    .AddWithValue("@TipCommission", c.TipCommission)
                End With
                cmd.ExecuteNonQuery()
            Next
            cOrder.OrderId = iOrderId
            sCOrderId = iOrderId.ToString
            txtOrderId.Text = sCOrderId
            bSave = True
        Catch ex As Exception
            MsgBox("New Order-Save: " & ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            OleDBCon.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Prints the ticket for the stylists (ToPrinter): the lines whose item prints on the receipt
    ''' printer (LPReceipt), in that printer's language. Nothing prints when no receipt printer is
    ''' set or no line is marked; once printed, bKitchen keeps it from printing again.
    ''' </summary>
    Private Sub LoadDataToPrinter()
        Dim c As cOrderItem
        Dim sPrinter As String = getPrinterName("Receipt")
        aReceipt = New ArrayList
        For n As Integer = 0 To cOrderDetails.Count - 1
            c = cOrderDetails.GetByIndex(n)
            If c.LPReceipt Then aReceipt.Add(c)
        Next
        If sPrinter = "" Or aReceipt.Count = 0 Then Exit Sub

        sCPrintType = "Receipt"
        ' No language set prints English, as the receipt of frmOrderDetail does.
        sPLanguage = getPrintLanguage("Receipt")
        If sPLanguage = "" Then sPLanguage = "English"
        ' The lines are measured to fit their rectangles; Mono's printer graphics would clip them away.
        string_format.FormatFlags = StringFormatFlags.NoClip
        Dim oPrinterDoc As New PrintDocument
        oPrinterDoc.PrinterSettings.PrinterName = sPrinter
        AddHandler oPrinterDoc.PrintPage, AddressOf ToPrinter
        Try
            oPrinterDoc.PrintController = m_PrintControl
            oPrinterDoc.Print()
            bKitchen = True
        Catch exp As Exception
            MessageBox.Show(exp.ToString())
        Finally
            RemoveHandler oPrinterDoc.PrintPage, AddressOf ToPrinter
        End Try
    End Sub

    ''' <summary>
    ''' Sets layout_rect for an item's first line, right of its quantity: from ymin down, as tall as
    ''' the text wrapped to the page in the_font. ymin moves below it.
    ''' </summary>
    Private Sub GetArea(ByVal sText As String, ByVal e As PrintPageEventArgs)
        text_size = e.Graphics.MeasureString(sText, the_font, New SizeF(e.PageBounds.Width - 40, e.PageBounds.Height), string_format, characters_fitted, lines_filled)
        layout_rect = New RectangleF(40, ymin, e.PageBounds.Width - 40, text_size.Height)
        ymin += text_size.Height
    End Sub

    ''' <summary>
    ''' The same for an item's further lines (modifiers, discounts), indented deeper.
    ''' </summary>
    Private Sub GetArea1(ByVal sText As String, ByVal e As PrintPageEventArgs)
        text_size = e.Graphics.MeasureString(sText, the_font, New SizeF(e.PageBounds.Width - 60, e.PageBounds.Height), string_format, characters_fitted, lines_filled)
        layout_rect = New RectangleF(60, ymin, e.PageBounds.Width - 60, text_size.Height)
        ymin += text_size.Height
    End Sub
End Class
