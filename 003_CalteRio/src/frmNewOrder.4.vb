' Runs the order-entry screen: it builds an order in the list box from barcode scans, open items
' and the product or service menus, and it loads the chosen customer's details and visit figures.
' Each line in multiLineLstOrder sits at the same position as its cOrderItem in cOrderDetails, so
' handlers find the item with GetByIndex on the selected index and call ReloadLstOrders
' afterwards. Items that are being worked on ask for a PIN through frmPassword's shared sNumber
' and sResponse before they can be changed. The database helpers open the shared OleDBCon for one
' query and close it in Finally, so calls must not overlap.
Imports System.Data.OleDb
Partial Public Class frmNewOrder

    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Looks up the row in T20 whose f1 matches the upper-cased sgWSName and reads f2 as a Boolean.
    ''' If there is no row, f2 is empty, or f2 is not "True" or "False" (so Boolean.Parse throws and
    ''' the error is shown), the function reaches its end and returns the default, False.
    ''' </summary>
    Private Function bNoTax() As Boolean
        sSQL = "SELECT * FROM T20 WHERE f1 = ?"
        Try
            OleDBCon.Open()
            cmd = New OleDbCommand(sSQL, OleDBCon)
            cmd.Parameters.AddWithValue("@f1", sgWSName.ToUpper)
            Dim dr As OleDbDataReader = cmd.ExecuteReader()
            If dr.Read Then
                If dr.Item("f2") & "" = "" Then
                    Return False
                End If
                Return Boolean.Parse(dr.Item("f2") & "")
            End If
        Catch ex As Exception
            MsgBox("New Order-TaxFlag: " & ex.ToString, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            OleDBCon.Close()
        End Try
    End Function

    ''' <summary>
    ''' Expects exactly three "|"-separated parts, for example "Ann Lee | 1 Main St | Town ST
    ''' 12345", and stores each trimmed part. With any other count the three module fields keep
    ''' their previous values, and Nothing or "" also returns early.
    ''' </summary>
    Sub SplitAddress(ByVal sIn As String)
        Dim spl() As String
        If sIn Is Nothing Or sIn = "" Then
            Exit Sub
        End If
        spl = sIn.Split("|")
        If spl.Length = 3 Then
            sMyCustomer = spl(0).Trim
            sMyAddress = spl(1).Trim
            sMyCityStateZip = spl(2).Trim
        End If
    End Sub

    ''' <summary>
    ''' Recomputes an existing discount after Qty changes. Items with no discount (DiscAmt 0) are
    ''' left alone.
    ''' </summary>
    Private Sub ModifyQty(ByVal selItem As cOrderItem)
        Dim oldAmt As Double
        With selItem
            If .DiscAmt > 0 Then
                ' A percentage discount follows Amt. For example, Amt 30 and DiscPC 0.1 give 3,
                ' rounded to cents.
                If .DiscType.ToUpper = "DISCPC" Then
                    oldAmt = Math.Round(.Amt * .DiscPC, 2)
                    ' The "($-old)" the discount added to the description takes the new figure.
                    .English = .English.Replace("($-" & .DiscAmt & ")", "($-" & oldAmt & ")")
                    .Chinese = .Chinese.Replace("($-" & .DiscAmt & ")", "($-" & oldAmt & ")")
                    .DiscAmt = oldAmt
                Else
                    ' A fixed discount is DiscMO but never more than Amt. For example, DiscMO 5
                    ' with Amt 4 gives a discount of 4. The text replace only works if the
                    ' description holds "($-" plus the old DiscAmt in exactly that form; otherwise
                    ' the text stays the same while DiscAmt still changes.
                    If .Amt > .DiscMO Then
                        .English = .English.Replace("($-" & .DiscAmt & ")", "($-" & .DiscMO & ")")
                        .Chinese = .Chinese.Replace("($-" & .DiscAmt & ")", "($-" & .DiscMO & ")")
                        .DiscAmt = .DiscMO
                    Else
                        .English = .English.Replace("($-" & .DiscAmt & ")", "($-" & .Amt & ")")
                        .Chinese = .Chinese.Replace("($-" & .DiscAmt & ")", "($-" & .Amt & ")")
                        .DiscAmt = .Amt
                    End If
                End If


            End If
        End With
    End Sub
  

    ''' <summary>
    ''' The customer id is read back after the search dialog closes. CustomerInfo ignores ids that
    ''' are not positive, so the displayed customer stays the same in that case.
    ''' </summary>
    Private Sub btnFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Dim osearch As New frmFindClient
        osearch.ValueFromParent = "HideSales"
        osearch.ShowDialog(Me)

        iCustID = osearch.CustID
        CustomerInfo()
        txtBarcode.Focus()
    End Sub

    ''' <summary>
    ''' The customer form may have changed the record, so CustomerInfo reloads the fields after it
    ''' closes.
    ''' </summary>
    Private Sub btnInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        Dim VForm1 As New frmCustomer(iCustID)
        VForm1.ShowDialog(Me)
        CustomerInfo()
        txtBarcode.Focus()
    End Sub

   
    ''' <summary>
    ''' Adds one to the selected line's quantity.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If Me.multiLineLstOrder.SelectedIndex > -1 Then
            Dim ndx As Integer = multiLineLstOrder.SelectedIndex
            Dim orderItem As cOrderItem = CType(cOrderDetails.GetByIndex(ndx), cOrderItem)

            ' Only "Sale" items (those loaded from the Product menu or by barcode) are checked
            ' against stock. Services are never blocked.
            If orderItem.CategoryType = "Sale" Then
                'Check quantity availbality
                If InStockQty(orderItem.MenuId) < 1 Then
                    If Language = "Chinese" Then
                        sMessage = "店里没有更多的" & orderItem.Chinese
                    Else
                        sMessage = "No more '" & orderItem.English & "' in the store"
                    End If
                    Dim frmCancel As New frmMessage(sMessage)
                    frmCancel.ShowDialog(Me)
                    Exit Sub
                End If
            End If

            ' The shared response is cleared first, so an answer from an earlier dialog cannot
            ' count for this one. Only "Cancel" stops the change.
            If orderItem.Status = "Working" Then
                Dim frmPin As New frmPassword("ModifyTicket")
                frmPassword.sNumber = ""
                frmPassword.sResponse = ""
                frmPin.ShowDialog(Me)
                If frmPassword.sResponse = "Cancel" Then
                    Exit Sub
                End If
            End If

            With orderItem
                .Qty = .Qty + 1
            End With
            ' ModifyQty must run after the quantity change so the discount and its description
            ' match the new amount.
            ModifyQty(orderItem)
            ReloadLstOrders(ndx)

        End If
        txtBarcode.Focus()
    End Sub


    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If Me.multiLineLstOrder.SelectedIndex > -1 Then

            Dim ndx As Integer = multiLineLstOrder.SelectedIndex
            Dim orderItem As cOrderItem = CType(cOrderDetails.GetByIndex(ndx), cOrderItem)

            If orderItem.Status = "Working" Then
                Dim frmPin As New frmPassword("ModifyTicket")
                frmPassword.sNumber = ""
                frmPassword.sResponse = ""
                frmPin.ShowDialog(Me)
                If frmPassword.sResponse = "Cancel" Then
                    Exit Sub
                End If
            End If

            ' A quantity of one or less removes the whole line instead of going to zero.
            ' orderItemNo is decreased so the next key added follows on from the remaining
            ' entries.
            If orderItem.Qty <= 1 Then
                If cOrderDetails.Count > 0 Then
                    cOrderDetails = ResetKey(cOrderDetails, ndx)
                    orderItemNo = orderItemNo - 1
                End If
            Else
                With orderItem
                    .Qty = .Qty - 1
                End With
                ModifyQty(orderItem)
            End If
            ReloadLstOrders(ndx)
        End If
        txtBarcode.Focus()


    End Sub


    ''' <summary>
    ''' A PIN is always asked for, even when no line is selected. The price dialog then edits the
    ''' selected item in place.
    ''' </summary>
    Private Sub btnPrice_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrice.Click

        Dim frmPin As New frmPassword("Price")
        frmPassword.sNumber = ""
        frmPassword.sResponse = ""

        frmPin.ShowDialog(Me)
        If frmPassword.sResponse = "Cancel" Then
            Exit Sub
        End If

        If Me.multiLineLstOrder.SelectedIndex > -1 Then
            Dim ndx As Integer = multiLineLstOrder.SelectedIndex
            Dim orderItem As cOrderItem = CType(cOrderDetails.GetByIndex(ndx), cOrderItem)
            Dim frmPriceChange As New frmSeasonPrice(orderItem)
            frmPriceChange.ShowDialog(Me)
            ReloadLstOrders(ndx)

        End If
        txtBarcode.Focus()
    End Sub

    ''' <summary>
    ''' bOpenFood is set before the PIN prompt and stays set even if the prompt is cancelled.
    ''' </summary>
    Private Sub btnNewItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewItem.Click
        bOpenFood = True
        Dim frmPin As New frmPassword("Price")
        frmPassword.sResponse = ""
        frmPin.ShowDialog(Me)
        If frmPassword.sResponse = "Cancel" Then
            Exit Sub
        End If

        ' The open item starts with an empty English name, so an empty name after the dialog means
        ' nothing was entered and nothing is added. It takes the pending iOrderQty, which is reset
        ' to 1 after it is added.
        curOrderItem = New cOrderItem
        With curOrderItem
            .English = ""
            .Qty = iOrderQty
        End With
        Dim frmOpen As New frmOpenFood(curOrderItem)
        frmOpen.ShowDialog(Me)
        If curOrderItem.English <> "" Then
            ' Both branches add the item the same way. The total is also recalculated after the
            ' If, so every path ends with a fresh total.
            If curOrderItem.LPReceipt Then
                cOrderDetails.Add(orderItemNo, curOrderItem)
                orderItemNo += 1
                Me.multiLineLstOrder.Items.Add(curOrderItem.ToString)
                CalcAndShowTotal()
                iOrderQty = 1
                Me.multiLineLstOrder.TopIndex = Me.multiLineLstOrder.Items.Count - 1
                Me.multiLineLstOrder.SetSelected(Me.multiLineLstOrder.Items.Count - 1, True)
            Else
                cOrderDetails.Add(orderItemNo, curOrderItem)
                orderItemNo += 1
                Me.multiLineLstOrder.Items.Add(curOrderItem.ToString)
                iOrderQty = 1
                Me.multiLineLstOrder.TopIndex = Me.multiLineLstOrder.Items.Count - 1
                Me.multiLineLstOrder.SetSelected(Me.multiLineLstOrder.Items.Count - 1, True)
            End If
        End If

        CalcAndShowTotal()
        txtBarcode.Focus()
    End Sub

   
    ''' <summary>
    ''' Fills the customer panel and the three visit figures. These count only orders with PayStatus
    ''' 'Paid'.
    ''' </summary>
    Private Sub CustomerInfo()
        If iCustID > 0 Then
            customer = cCustomer.GetCustomer(iCustID)
            txtName.Text = customer.FullName
            txtNotes.Text = customer.Notes
            txtDOB.Text = customer.DOB
            txtRewardPoint.Text = customer.RewardPoint
            txtID.Text = customer.CustomerId
            txtTel.Text = customer.PhoneNumber
            sSQL = "SELECT TOP 1 OrderDate AS Result FROM OrderHeader WHERE PayStatus='Paid' AND CustomerId='" & iCustID & "' ORDER BY OrderDate DESC"
            txtLastVisit.Text = Caculator(sSQL)
            sSQL = "SELECT COUNT(*) AS Result FROM OrderHeader WHERE PayStatus='Paid' AND CustomerId='" & iCustID & "'"
            txtTotVisit.Text = Caculator(sSQL)
            ' With no paid orders, SUM returns Null, which Caculator turns into "". Val gives 0,
            ' so the field shows zero. Because IncludeLeadingDigit is False, amounts under one
            ' dollar show without a leading zero.
            sSQL = "SELECT SUM(Total) AS Result FROM OrderHeader WHERE PayStatus='Paid' AND CustomerId='" & iCustID & "'"
            txtTotSpent.Text = FormatCurrency(Val(Caculator(sSQL)), 2, TriState.False, TriState.False)
            txtStatus.Text = "Open"
        End If
    End Sub


    ''' <summary>
    ''' Runs a query whose value column must be aliased Result and returns the first row's value as
    ''' text, with Null becoming "". It returns "0" when there are no rows or when the query fails
    ''' after showing the error.
    ''' </summary>
    Function Caculator(ByVal sSQL As String) As String
        Dim ss As String
        ss = "0"
        Try
            OleDBCon.Open()
            cmd = New OleDbCommand(sSQL, OleDBCon)
            Dim dr As OleDbDataReader = cmd.ExecuteReader()
            If dr.Read Then
                ss = dr.Item("Result") & ""
            End If
        Catch ex As Exception
            MessageBox.Show("frmCustomer " & ex.Message, "Data base error")
        Finally
            OleDBCon.Close()
        End Try
        Return ss
    End Function

    ''' <summary>
    ''' Switches the menu to product categories (f1 = 'P'). The first category button's Tag becomes
    ''' the current category, and menu page 0 is shown.
    ''' </summary>
    Private Sub btnProduct_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProduct.Click

        sCategoryType = "Sale"
        GrpCategory.BackColor = Color.LightBlue
        PopulateCategory("SELECT * FROM Category WHERE f1='P' ORDER BY CategoryID")
        curCategoryId = btnCategory1.Tag
        Me.PopulateMenu(curCategoryId)
        LoadMenuPage(0)
        txtBarcode.Focus()


    End Sub

    ''' <summary>
    ''' Same as the Product button but for service categories (f1 = 'S'). Items chosen from it are
    ''' not checked against stock when their quantity is raised.
    ''' </summary>
    Private Sub btnService_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnService.Click

        sCategoryType = "Service"
        GrpCategory.BackColor = Color.Bisque
        PopulateCategory("SELECT * FROM Category WHERE f1='S' ORDER BY CategoryID ASC")
        curCategoryId = btnCategory1.Tag
        Me.PopulateMenu(curCategoryId)
        LoadMenuPage(0)
        txtBarcode.Focus()

    End Sub

    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If Me.multiLineLstOrder.Items.Count = 0 Then
            Exit Sub
        End If

        If Me.multiLineLstOrder.SelectedIndex > -1 Then
            Dim ndx As Integer = multiLineLstOrder.SelectedIndex
            Dim orderItem As cOrderItem = CType(cOrderDetails.GetByIndex(ndx), cOrderItem)

            If orderItem.Status = "Working" Then
                Dim frmPin As New frmPassword("ModifyTicket")
                frmPassword.sNumber = ""
                frmPassword.sResponse = ""
                frmPin.ShowDialog(Me)
                If frmPassword.sResponse = "Cancel" Then
                    Exit Sub
                End If
            End If


            Dim frmEdit As New frmEditMenu(orderItem)
            frmEdit.ShowDialog(Me)
            ReloadLstOrders(ndx)
        End If
        txtBarcode.Focus()
    End Sub


    ''' <summary>
    ''' Enter looks up the typed code in SaleItem and adds one unit of that item as a new line.
    ''' </summary>
    Private Sub txtBarcode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBarcode.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtBarcode.Text = "" Then
                Exit Sub
            End If

            sSQL = "SELECT * FROM SaleItem WHERE Code=?"
            Try
                OleDBCon.Open()
                Dim cmd As OleDbCommand = New OleDbCommand(sSQL, OleDBCon)
                cmd.Parameters.AddWithValue("@Code", txtBarcode.Text)
                Dim nReader As OleDbDataReader = cmd.ExecuteReader()
                If nReader.Read Then
                    ' curOrderItem is set only when a row is found. It was cleared at the end of
                    ' the previous Enter, so Nothing below means the code was not found and the
                    ' box is simply cleared.
                    curOrderItem = New cOrderItem
                    With curOrderItem
                        .CategoryId = nReader("CategoryId")
                        .MenuId = nReader("Menuid")
                        .Qty = 1
                        .Price = NullToZero(nReader("Price"))
                        .English = nReader("English") & ""
                        .Chinese = nReader("Chinese") & ""
                        .SaleWithComm = nReader("EmpCommission") & ""
                        'If an employee is logged on, do sales on behalf of him/her
                        If (Not sgEmployeeName Is Nothing) And sgEmployeeName <> "" Then
                            .Employee = sgEmployeeName
                        Else
                            .Employee = ""
                        End If
                        .Tax = nReader("Tax") & ""
                        .CategoryType = "Sale"
                    End With
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                OleDBCon.Close()
            End Try

            If curOrderItem Is Nothing Then
                txtBarcode.Text = ""
                Exit Sub
            End If

            'Check quantity availbality
            If InStockQty(curOrderItem.MenuId) < 1 Then
                If Language = "Chinese" Then
                    sMessage = "店里没有更多的" & curOrderItem.Chinese
                Else
                    sMessage = "No more '" & curOrderItem.English & "' in the store"
                End If
                Dim frmCancel As New frmMessage(sMessage)
                frmCancel.ShowDialog(Me)
                Exit Sub
            End If

            Try
                cOrderDetails.Add(orderItemNo, curOrderItem)
                orderItemNo += 1
                Me.multiLineLstOrder.Items.Add(curOrderItem.ToString())
                CalcAndShowTotal()
                iOrderQty = 1
                Me.multiLineLstOrder.TopIndex = Me.multiLineLstOrder.Items.Count - 1
                Me.multiLineLstOrder.SetSelected(Me.multiLineLstOrder.Items.Count - 1, True)
            Catch ex As Exception
                MessageBox.Show("Barcode_KeyDown" & ex.ToString())
            End Try

            txtBarcode.Text = ""
            txtBarcode.Focus()
        End If
        ' Clearing curOrderItem here lets the next lookup use Is Nothing to detect an unknown
        ' code.
        curOrderItem = Nothing
    End Sub


    ''' <summary>
    ''' Shows employee page Pg on the six employee buttons. For example, with iEmpEachPage 6, Pg 1
    ''' and iTotalEmp 8, names 6 and 7 fill the first two buttons and the other four are hidden.
    ''' Resetting every button to white removes the highlight of the last chosen employee.
    ''' </summary>
    Private Sub LoadEmployeePage(ByVal Pg As Integer)
        Dim emp As Control
        Dim empBtn(5) As Button
        empBtn(0) = btnEmp1
        empBtn(1) = btnEmp2
        empBtn(2) = btnEmp3
        empBtn(3) = btnEmp4
        empBtn(4) = btnEmp5
        empBtn(5) = btnEmp6

        Dim empFirst As Integer = Pg * iEmpEachPage
        Dim empLast As Integer

        Dim Ndx As Integer = 0
        For Each emp In grpEmployee.Controls
            If TypeOf emp Is Button Then
                emp.BackColor = Color.White
            End If
        Next
        empLast = empFirst + (iEmpEachPage - 1)

        ' empBtn has six slots, so iEmpEachPage must not be more than six. A larger value would
        ' push Ndx past the array, and each such slot would raise the message in Catch.
        For i = empFirst To empLast
            Try
                Ndx = i - empFirst
                Dim sEmp As String
                If i < iTotalEmp Then
                    sEmp = sEmpLst(i)
                Else
                    sEmp = ""
                End If
                If sEmp.Length > 0 Then
                    empBtn(Ndx).Text = sEmp
                    empBtn(Ndx).Visible = True
                Else
                    empBtn(Ndx).Visible = False
                End If

            Catch ex As Exception
                MessageBox.Show(ex.ToString())
            End Try
        Next

        ' The first page hides Previous and shows Next only when there are more pages. The last
        ' page hides Next. Pages in between show both. The page buttons have no bounds check of
        ' their own; they rely on these hidden states.
        If Pg = 0 Then
            btnEmpPreview.Visible = False
            If iEmpPages > 1 Then
                btnEmpNext.Visible = True
            Else
                btnEmpNext.Visible = False
            End If
        ElseIf Pg = iEmpPages - 1 Then
            btnEmpNext.Visible = False
            btnEmpPreview.Visible = True
        Else
            btnEmpNext.Visible = True
            btnEmpPreview.Visible = True
        End If

    End Sub

    Private Sub btnEmpPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmpPreview.Click
        curEmpPage = curEmpPage - 1
        LoadEmployeePage(curEmpPage)
    End Sub

    Private Sub btnEmpNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmpNext.Click
        curEmpPage = curEmpPage + 1
        LoadEmployeePage(curEmpPage)
    End Sub


    ''' <summary>
    ''' Needs a selected line. The clicked employee is highlighted, assigned to that item, and kept
    ''' in sgEmployeeName as the default for later barcode scans.
    ''' </summary>
    Private Sub Employee_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEmp1.Click, btnEmp2.Click, btnEmp3.Click, btnEmp4.Click, btnEmp5.Click, btnEmp6.Click

        If Me.multiLineLstOrder.SelectedIndex > -1 Then
            Dim ndx As Integer = multiLineLstOrder.SelectedIndex
            Dim orderItem As cOrderItem = CType(cOrderDetails.GetByIndex(ndx), cOrderItem)
            Dim b As Button = CType(sender, Button)
            Dim c As Control

            For Each c In grpEmployee.Controls
                If TypeOf c Is Button Then
                    c.BackColor = Color.White
                End If
            Next
            b.BackColor = Color.LightPink
            orderItem.Employee = b.Text
            sgEmployeeName = b.Text
            ReloadLstOrders(ndx)
        End If
    End Sub
End Class
