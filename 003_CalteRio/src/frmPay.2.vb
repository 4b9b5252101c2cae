' Takes payment for an order, working out subtotal, discount, charge, tax, tips and balance, and
' letting the operator build an amount with digit and preset cash buttons. Each tender appears as
' a label in PDetail, with its text ending in "$amount" and its pay type in Tag. CalcReceived
' totals those labels into form-level state (dReceived, dBalance, dTotalDue, dTipsAmt). When the
' balance is covered, PaidHandled locks the buttons, works out change, shows the summary and calls
' SavePayment, which writes Payment rows, marks the order header and details paid and settles gift
' card balances. Gift card amounts are held in GiftCard.f6 from load until SavePayment deducts
' them.
Imports System
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports Scripting

Partial Public Class frmPay
    Inherits System.Windows.Forms.Form

    Private Sub frmPay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Centres pMain on the form, e.g. a form 1000 wide and a panel 600 wide give Left = 200.
        pMain.Left = (Me.Width - pMain.Width) / 2
        pMain.Top = (Me.Height - pMain.Height) / 2
        bCancel = False
        LanguageSwitch()
        init()

        ' Clears the pending amount on every gift card. SavePayment later subtracts f6 from every
        ' card's Balance with no card filter, so only amounts added during this form's use may
        ' remain in f6.
        sSQL = "UPDATE GiftCard SET f6 = 0"
        Call ExecuteNonQuery(sSQL)
    End Sub
    Private Sub LanguageSwitch()
        ''Language Switch
        If Language = "Chinese" Then
            Me.btnClear.Text = "清除"
            Me.btnExit.ButtonText = "退出"
            Me.btnVIP.ButtonText = "會員"
        End If
    End Sub
    Private Sub init()
        lblOrderId.Text = iOrderId.ToString
        ' The total is rounded to cents before it seeds the balance and the amount due; nothing is
        ' received yet, so the balance starts equal to the total.
        dblTotal = System.Math.Round(dblTotal, 2)
        dBalance = dblTotal
        dReceived = 0.0#
        dTotalDue = dblTotal

        txtTotal.Text = String.Format("{0:f2}", dblTotal)
        txtTips.Text = "0.00"
        txtDue.Text = String.Format("{0:f2}", dTotalDue)
        txtReceived.Text = "0.00"

        txtBalance.Text = String.Format("{0:f2}", dBalance)
        txtPayAmt.Text = txtBalance.Text
        ' Every button in PnlCash gets btnCash_Click, which copies that button's Tag into the pay
        ' amount.
        For Each ctrl As System.Windows.Forms.Control In Me.PnlCash.Controls

            If TypeOf ctrl Is System.Windows.Forms.Button Then
                AddHandler ctrl.Click, AddressOf btnCash_Click
            End If
        Next
        ' Without PCCharge, the remove buttons in PDetail are wired to cmdRemovePay_Click and the
        ' four card-brand buttons are shown; with it, only the single credit-card button shows and
        ' remove buttons get no handler here.
        If gsActivePCCharge <> "YES" Then
            For Each ctrl As System.Windows.Forms.Control In Me.PDetail.Controls
                If TypeOf ctrl Is System.Windows.Forms.Button Then
                    AddHandler ctrl.Click, AddressOf cmdRemovePay_Click
                End If
            Next
            btnCreditCard.Visible = False
            btnVisa.Visible = True
            btnMaster.Visible = True
            btnDiscover.Visible = True
            btnAmex.Visible = True
        Else
            btnCreditCard.Visible = True
            btnVisa.Visible = False
            btnMaster.Visible = False
            btnDiscover.Visible = False
            btnAmex.Visible = False
        End If


    End Sub

    Private Sub btnPay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAmex.Click, btnDiscover.Click, btnMaster.Click, btnVisa.Click, btnCash.Click, btnCheck.Click, btnCoupon.Click, btnGift.Click, btnTipsAmt.Click
        Dim btn As Button = sender

        btn.BackColor = Color.White
        btn.ForeColor = Color.Black
        ' The pay type is the control name without its first three characters, e.g. "btnVisa"
        ' gives "Visa".
        sCPayType = CStr(sender.name()).Substring(3)
        If Trim(txtPayAmt.Text) = "" Then
            If Language = "Chinese" Then
                MessageBox.Show("請輸入金額", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Please Enter Amount.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            txtPayAmt.Focus()
            Exit Sub
        End If
        Select Case sCPayType
            Case "Visa", "Master", "Amex", "Discover", "Check", "Coupon"

                sPayAmt = ""
                If sItem = "" Then
                    ' Outside a gift card sale, any amount above the balance becomes the tip, e.g.
                    ' a balance of 20.00 with 25.00 entered gives a tip of 5.00, and
                    ' CalcAndShowTotal then adds it to the amount due.
                    If Val(txtPayAmt.Text) > Val(txtBalance.Text) Then  'compute TIPS
                        dTipsAmt = Val(txtPayAmt.Text) - Val(txtBalance.Text)
                        Dim sTipsAmt As String
                        sTipsAmt = String.Format("{0:f2}", dTipsAmt)

                        sShowPayMsg = ""


                        CalcAndShowTotal()
                    End If
                End If
                EnterAmt()
            Case "Cash"
                EnterAmt()
            Case "Gift"
                ' The gift card dialog hands back the card's MSR and the amount through
                ' frmPayGiftCard's shared fields; an empty MSR means no card was used and nothing
                ' is applied.
                Dim fGift As New frmPayGiftCard(txtPayAmt.Text)
                fGift.ShowDialog(Me)
                sMSR = frmPayGiftCard.sMSR

                If sMSR <> "" Then
                    txtPayAmt.Text = frmPayGiftCard.sPayAmt
                    dGiftAmt = Double.Parse(frmPayGiftCard.sPayAmt)
                    ' The amount is put on the card's pending f6 before the tender is entered, so
                    ' removing the tender later must take it off again.
                    AddPayGiftCard(sMSR, dGiftAmt)
                    EnterAmt()
                End If
            Case "TipsAmt"
                ' The Tips button toggles: an existing tip can be removed after confirmation,
                ' otherwise the entered amount becomes the tip. Double.Parse throws if the box is
                ' not numeric.
                If dTipsAmt > 0 Then
                    If Language = "Chinese" Then
                        sMessage = "除去現有的 TIPS 嗎 ?"
                    Else
                        sMessage = "Remove the current Tips?"
                    End If
                    Dim fMsg As New frmYesNoMessage(sMessage)
                    fMsg.ShowDialog(Me)
                    If frmYesNoMessage.sAction.ToUpper = "YES" Then
                        dTipsAmt = 0
                        CalcAndShowTotal()
                    End If
                Else
                    dTipsAmt = Double.Parse(txtPayAmt.Text)
                    CalcAndShowTotal()
                End If

        End Select
        txtPayAmt.Focus()
    End Sub

    Private Sub btnDigit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn0.Click, Btn1.Click, Btn2.Click, Btn3.Click, Btn4.Click, Btn5.Click, Btn6.Click, Btn7.Click, btn8.Click, btn9.Click

        ' Digits are appended to the sPayAmt buffer, and the box shows the buffer as formatted by
        ' FormatInputNum; initInput empties the buffer.
        sPayAmt = sPayAmt & CType(sender, Button).Text
        txtPayAmt.Text = FormatInputNum(sPayAmt)
        EnablePayType()


    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        initInput()
    End Sub
    Private Sub CalcAndShowTotal()

        ' The subtotal is recomputed from the item lines on each call rather than taken from
        ' cOrder.
        dblSubTotal = CalcSubTotal()

        dblTax = cOrder.Tax
        dblCharge = 0
        dblDiscount = 0

        If bDiscount = True Then
            If cOrder.Discount > 0 Then
                ' DISCPC discounts are a fraction of the subtotal; other discounts are a fixed
                ' amount capped at the subtotal, e.g. on a subtotal of 40, DISCPC 0.1 gives 4.00
                ' and a fixed 50 gives 40.00.
                If cOrder.DiscountType.ToUpper = "DISCPC" Then
                    dblDiscount = cOrder.Discount * dblSubTotal
                Else
                    If cOrder.Discount < dblSubTotal Then
                        dblDiscount = cOrder.Discount
                    Else
                        dblDiscount = dblSubTotal
                    End If
                End If
            Else
                dblDiscount = 0.0
            End If
            dblDiscount = System.Math.Round(dblDiscount, 2)
            cOrder.DiscountAmt = cOrder.DiscountAmt + dblDiscount
        End If

        If bCharge = True Then
            If cOrder.Charge > 0 Then
                ' A charge below 1 is read as a fraction of the subtotal and anything else as a
                ' fixed amount, e.g. 0.15 on 40 gives 6.00 and 5 gives 5.00.
                If cOrder.Charge < 1 Then
                    dblCharge = cOrder.Charge * dblSubTotal
                Else
                    dblCharge = cOrder.Charge
                End If
            Else
                dblCharge = 0.0
            End If
            dblCharge = System.Math.Round(dblCharge, 2)
            cOrder.ChargeAmt = dblCharge
        End If
        dblSubTotal = System.Math.Round(dblSubTotal, 2)
        cOrder.SubTotal = dblSubTotal
        ' Tax comes from dblTaxableTotal times dTaxPc, replacing the cOrder.Tax read above, and is
        ' never allowed below zero.
        dblTax = System.Math.Round(dblTaxableTotal * dTaxPc, 2)
        If dblTax < 0 Then
            dblTax = 0
        End If
        cOrder.Tax = dblTax

        dTipsAmt = System.Math.Round(dTipsAmt, 2)
        ' E.g. subtotal 40 + tax 3.20 - discount 4 + charge 0 gives a total of 39.20; a tip of 5
        ' makes 44.20 due.
        dblTotal = dblSubTotal + dblTax - cOrder.DiscountAmt + cOrder.ChargeAmt
        dTotalDue = System.Math.Round(dblTotal + dTipsAmt, 2)

        cOrder.Tips = dTipsAmt
        cOrder.Total = dTotalDue

        txtTips.Text = String.Format("{0:f2}", dTipsAmt)
        txtTotal.Text = String.Format("{0:f2}", dblTotal)
        txtDue.Text = String.Format("{0:f2}", dTotalDue)

        ' A balance of zero or less means the order is covered, so payment is finalised straight
        ' away.
        dBalance = System.Math.Round(dTotalDue - dReceived, 2)

        If dBalance > 0 Then
            txtBalance.Text = String.Format("{0:f2}", dBalance)
            initInput()
            EnablePayType()
        Else
            PaidHandled()
        End If

    End Sub
    ''' <summary>
    ''' Sums Amt over every order line and rounds to cents; an empty order gives 0.
    ''' </summary>
    Private Function CalcSubTotal() As Double
        Dim i As Integer = 0
        Dim myOI As New cOrderItem
        Dim dTotalAmt As Double = 0

        For i = 0 To cOrderDetails.Count - 1
            myOI = cOrderDetails(i)
            dTotalAmt = dTotalAmt + myOI.Amt

        Next i
        Return System.Math.Round(dTotalAmt, 2)
    End Function

    Private Sub btnCash_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Each preset cash button carries its amount in Tag.
        txtPayAmt.Text = CType(sender, Button).Tag
        EnablePayType()
    End Sub

    Private Sub initInput()
        ' The pay box is reset to the remaining balance, so pressing a pay type with no digits
        ' typed pays off the rest.
        txtPayAmt.Text = txtBalance.Text
        sPayAmt = ""
    End Sub
    Private Sub cmdRemovePay_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim lblRevc As Label

        If Language = "Chinese" Then
            sMessage = "您要除去這一款項嗎"
        Else
            sMessage = "Do you want to Remove this payment?"
        End If
        Dim fm As New frmYesNoMessage(sMessage)
        fm.ShowDialog(Me)
        If frmYesNoMessage.sAction.ToUpper = "YES" Then
            Dim pBtn As Button = sender
            pBtn.Text = ""
            pBtn.Visible = False

            ' lblPay and txtGift run in parallel: slot i holds a payment label and, for gift
            ' cards, the card number. A remove button's Tag holds the name of its label.
            Dim lblPay() As Label = New Label() {lblPay1, lblPay2, lblPay3, lblPay4, lblPay5, lblPay6, lblPay7, lblPay8, lblPay9, lblPay10, lblPay11, lblPay12}
            Dim txtGift() As TextBox = New TextBox() {txtGift1, txtGift2, txtGift3, txtGift4, txtGift5, txtGift6, txtGift7, txtGift8, txtGift9, txtGift10, txtGift11, txtGift12}

            Dim i As Integer = 0
            For i = 0 To lblPay.Length - 1
                If lblPay(i).Name = pBtn.Tag Then
                    lblRevc = lblPay(i)
                    ' The amount is the text after the first "$", e.g. "Gift #123 $12.50" gives
                    ' "12.50", and it is taken off that card's pending f6.
                    RemovePayGiftCard(txtGift(i).Text, Trim(lblPay(i).Text.Substring(lblPay(i).Text.IndexOf("$") + 1)))
                    txtGift(i).Text = ""
                    txtGift(i).Visible = False
                    Exit For
                End If
            Next

            ' When no label matches the button's Tag, the method returns without recalculating.
            If lblRevc IsNot Nothing Then
                lblRevc.Text = ""
                lblRevc.Tag = ""
                lblRevc.Visible = False

            Else
                Return
            End If
            dTempReceived = txtPayAmt.Text
            CalcReceived()

        End If
    End Sub
    ''' <summary>
    ''' Adds the amount charged to the card to its f6, which SavePayment takes off its balance.
    ''' </summary>
    Private Sub AddPayGiftCard(ByVal pCardId As String, ByVal dPayAmt As Double)
        OleDBCon.Open()
        Try
            ' OleDb binds "?" placeholders by position, so the parameters must be added in the
            ' order they appear: amount first, then card id.
            cmd = New OleDbCommand("UPDATE GiftCard SET f6=cast(f6 AS decimal(12,2))+? WHERE CardId=?", OleDBCon)
            cmd.Parameters.AddWithValue("@f6", dPayAmt)
            cmd.Parameters.AddWithValue("@CardId", pCardId)
            cmd.ExecuteNonQuery()
        Finally
            OleDBCon.Close()
        End Try
    End Sub
    Private Sub RemovePayGiftCard(ByVal pCardId As String, ByVal sPayAmt As String)

        ' Reverses AddPayGiftCard for one card; Double.Parse throws if the label text after "$" is
        ' not numeric.
        sSQL = "UPDATE GiftCard SET f6=cast(f6 AS decimal(12,2))-" & Double.Parse(sPayAmt) & " WHERE CardId='" & Replace(pCardId, "'", "''") & "'"
        Call ExecuteNonQuery(sSQL)
    End Sub
    Private Sub CalcReceived()
        ' Received is rebuilt from scratch out of every non-empty label in PDetail, e.g. "Cash
        ' $10.00" and "Visa $5.50" give 15.50. Text without "$" is taken as the whole amount.
        dReceived = 0

        Dim sPay() As String
        Dim sPayAmt As String
        For Each ctrl As System.Windows.Forms.Control In Me.PDetail.Controls
            If TypeOf ctrl Is System.Windows.Forms.Label Then
                If Trim(ctrl.Text) <> "" Then
                    sPay = ctrl.Text.Split("$")
                    If sPay.Length > 1 Then
                        sPayAmt = Trim(sPay(1))
                    Else
                        sPayAmt = Trim(ctrl.Text)
                    End If
                    dReceived = dReceived + sPayAmt
                End If
            End If
        Next

        dReceived = System.Math.Round(dReceived, 2)
        dTotalDue = System.Math.Round(dTotalDue, 2)
        txtReceived.Text = String.Format("{0:f2}", dReceived)

        dBalance = System.Math.Round(dTotalDue - dReceived, 2)
        ' Here the order counts as paid once the balance is 0.01 or less, whereas CalcAndShowTotal
        ' needs zero or less.
        If dBalance > 0.01 Then
            txtBalance.Text = String.Format("{0:f2}", dBalance)
            initInput()
        Else
            PaidHandled()
        End If

    End Sub
    Private Sub PaidHandled()
        ' Every payment button except btnSave is disabled so no further tenders can be added.
        For Each ctrl As System.Windows.Forms.Control In Me.pnlPayment.Controls
            If TypeOf ctrl Is System.Windows.Forms.Button Then
                If ctrl.Name <> "btnSave" Then
                    Dim btnTemp As Button = ctrl
                    btnTemp.Enabled = False
                End If

            End If
        Next
        ' Change is the overpayment, e.g. a balance of -3.50 gives 3.50 change; the balance is
        ' then shown as zero.
        dChange = System.Math.Round((0 - dBalance), 2)
        dBalance = 0

        btnExit.Visible = False
        txtBalance.Text = String.Format("{0:f2}", dBalance)
        ' The drawer opens when change is due or CheckCash reports true, and only if
        ' GetCashDrawerSetting enables it.
        If dChange > 0 Or CheckCash() Then
            Call GetCashDrawerSetting()
            If gbOpenCashDrawer Then
                Call OpenCashDrawer()
            End If
        End If

        ' With no message pending, the form hides and shows the summary dialog; the amount shown
        ' there leaves out the tip.
        If sShowPayMsg = "" Then
            Me.Hide()
            Dim fMsg As frmPayMsg2
            fMsg = New frmPayMsg2((String.Format("{0:f2}", dTotalDue - dTipsAmt)), String.Format("{0:f2}", dReceived), String.Format("{0:f2}", dChange))
            frmPayMsg2.bPrintReceipt = True
            fMsg.ShowDialog(Me)

            If Not myVIP Is Nothing Then
                myVIP.OrderAmt = String.Format("{0:f2}", dTotalDue)
                ' A VIP earns the order amount times gdMSR onto their GiftCard balance, e.g. 44.20
                ' at 0.05 gives 2.21.
                myVIP.MSRAmt = myVIP.OrderAmt * gdMSR
                myVIP.InsertVIP(myVIP)

                sSQL = "UPDATE GiftCard SET Balance=Balance+" & myVIP.MSRAmt & " WHERE CardId='" & Replace(myVIP.VIPNo, "'", "''") & "'"
                Call ExecuteNonQuery(sSQL)

                sSQL = "UPDATE T25 SET f10='0' WHERE f1='" & Replace(myVIP.VIPNo, "'", "''") & "'"
                Call ExecuteNonQuery(sSQL)
            End If

        End If

        sShowPayMsg = ""
        ' A non-empty sItem means a gift card is being sold, so that sale is saved instead of the
        ' order's payments.
        If sItem <> "" Then
            Call SavePurchaseGiftCard()
            If frmPayMsg2.bReceipt = True Or sShowPayMsg = "NO" Then
                PrintGiftCardReceipt()
                Me.Close()
                Exit Sub
            End If
        Else


            Call SavePayment()
            ' A receipt prints when the summary dialog asked for one or sShowPayMsg is "NO", and
            ' only if the order has lines.
            If frmPayMsg2.bReceipt = True Or sShowPayMsg = "NO" Then
                If cOrderDetails.Count > 0 Then PrintReceipt()
            End If

        End If

        If dBalance = 0 Then Me.Close()

    End Sub

    ''' <summary>
    ''' One Payment row is written per non-empty PDetail label. The text before "$", with "#"
    ''' removed, is the card number, e.g. "#1234 $20.00" gives card "1234" and 20.00, and the
    ''' label's Tag is the pay type.
    ''' </summary>
    Private Sub SavePayment()

        Dim i As Integer
        Dim sPay() As String
        Dim sPayAmt As Double
        Dim sCardNum As String
        Dim sAmtText As String
        Dim sMyPayType As String
        For Each ctrl As System.Windows.Forms.Control In Me.PDetail.Controls
            If TypeOf ctrl Is System.Windows.Forms.Label Then

                sPayAmt = 0.0
                If Trim(ctrl.Text) <> "" Then
                    sPay = ctrl.Text.Split("$")
                    If sPay.Length > 1 Then
                        sCardNum = Trim(sPay(0).ToString.Replace("#", ""))
                        sAmtText = Trim(sPay(1))
                    Else
                        sCardNum = ""
                        sAmtText = Trim(ctrl.Text)
                    End If
                    sPayAmt = CDbl(sAmtText)
                    sMyPayType = ctrl.Tag
                    SavePayment(sMyPayType, sPayAmt, sCardNum)
                End If


            End If
        Next
        Call UpdateOrderHeader()
        Call UpdateOrderDetail()
        ' Deducts each card's pending f6 from its Balance across all cards, which depends on the
        ' reset at load having cleared earlier amounts.
        If dGiftAmt > 0 Then
            sSQL = "UPDATE GiftCard SET Balance=Balance-CAST(f6 AS decimal(12,2))"
            Call ExecuteNonQuery(sSQL)
        End If

        'update taDetail for CreditCardNum
        If aTroutD.Count > 0 Then
            ' aTroutD and aCreditCardNum run in parallel; each value goes into f2 of this order's
            ' Payment row whose f4 holds the matching card number, and the lists are cleared
            ' afterwards.
            For i = 0 To aTroutD.Count - 1
                sSQL = "UPDATE Payment SET f2= '" & Replace(CStr(aTroutD(i)), "'", "''") & "'"
                sSQL = sSQL & " WHERE OrderDate='" & cOrder.OrderDate & "' AND OrderId=" & cOrder.OrderId & " AND f4='" & Replace(CStr(aCreditCardNum(i)), "'", "''") & "'"
                Call ExecuteNonQuery(sSQL)
            Next
            aTroutD = Nothing
            aCreditCardType = Nothing
            aCreditCardNum = Nothing
        End If


    End Sub
    ''' <summary>
    ''' Inserts one Payment row stamped with the current date and time, with f1 set to '0' and the
    ''' card number stored in f4.
    ''' </summary>
    Sub SavePayment(ByVal sPayType As String, ByVal dAmt As Double, ByVal sCreditCardNum As String)
        sSQL = "INSERT INTO Payment (OrderDate, OrderTime,OrderId, OrderType, PayType, Amt,PayDate, PayTime,f1,f4)" & _
        "VALUES('" & cOrder.OrderDate & "','" & cOrder.OrderTime & "'," & iOrderId & ",'" & sOrderType & "','" & Replace(sPayType, "'", "''") & "'," & System.Math.Round(dAmt, 2) & ",'" & Now.ToShortDateString() & "','" & Now.ToShortTimeString() & "','0','" & Replace(sCreditCardNum, "'", "''") & "')"
        Call ExecuteNonQuery(sSQL)
    End Sub
    ''' <summary>
    ''' Returns True when this order already has a payment of the given type; when the reader finds
    ''' no row, the function ends with the Boolean default False.
    ''' </summary>
    Public Function SamePayType(ByVal sMyPayType As String) As Boolean

        Dim myDR As OleDbDataReader

        Dim sSQL As String = "SELECT * FROM Payment WHERE PayType='" & Replace(sMyPayType, "'", "''") & "' AND OrderDate='" & cOrder.OrderDate & "' AND OrderId=" & iOrderId
        OleDBCon.Open()
        cmd = New OleDbCommand(sSQL, OleDBCon)
        myDR = cmd.ExecuteReader

        Try
            If myDR.Read() Then
                Return True
            End If
        Catch xcp As Exception
            MsgBox(xcp.Message)
        Finally
            OleDBCon.Close()
        End Try
    End Function
    Public Sub UpdateOrderHeader()

        ' The new tip is added to any tip already on the header, while discount, charge, subtotal,
        ' total and tax are overwritten.
        sSQL = "UPDATE OrderHeader SET PayStatus='Paid',Tips= Tips+" & cOrder.Tips & ",Change=" & dChange
        sSQL = sSQL & ",Discount=" & cOrder.Discount & ",DiscountType='" & cOrder.DiscountType & "',DiscountDesc='" & Replace(cOrder.DiscountDesc, "'", "''") & "',f1=" & cOrder.DiscountAmt
        sSQL = sSQL & ",Charge=" & cOrder.Charge & ",ChargeType='" & cOrder.ChargeType & "',f2='" & Replace(cOrder.ChargeDesc, "'", "''") & "',f3=" & cOrder.ChargeAmt
        sSQL = sSQL & ",SubTotal=" & cOrder.SubTotal & ",Total=" & cOrder.Total & ",Tax=" & cOrder.Tax
        sSQL = sSQL & " WHERE OrderDate='" & sOrderDate & "' AND OrderId=" & iOrderId
        Call ExecuteNonQuery(sSQL)

    End Sub
    Public Sub UpdateOrderDetail()
        ' Each line's tip commission is its TipCommiPC times the order's tip; voided lines are
        ' left unchanged.
        sSQL = "UPDATE OrderDetail SET TipCommission=TipCommiPC * " & cOrder.Tips & ", Status='Paid'"
        sSQL = sSQL & " WHERE Status<>'Void' AND OrderDate='" & sOrderDate & "' AND OrderId=" & iOrderId
        Call ExecuteNonQuery(sSQL)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' bCancel marks that the form was closed with the exit button; load resets it to False.
        bCancel = True
        Me.Close()

    End Sub
End Class
