' Supports the payment form: it detects whether cash is among up to twelve payment slots, records
' each new payment into the first empty slot, switches the payment-type buttons on and off, and
' prints a full receipt or a gift-card receipt. PrintReceipt and PrintGiftCardReceipt each build a
' PrintDocument, attach ToReceipt or GiftCardReceipt as its PrintPage handler, pick the printer
' from getPrinterName("Receipt") and print through m_PrintControl. The page handlers read shared
' form state (cOrder, cOrderDetails, dblTotal, sItem, myVIP) rather than parameters, so that state
' must be filled before printing. ToReceipt queries card balances through sumVIP, which opens and
' closes the shared OleDBCon. EnterAmt expects sCPayType, sCCreditCardNum, sMSR and txtPayAmt to
' be set beforehand, and it clears sMSR and sCCreditCardNum afterwards.
Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class frmPay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True as soon as any of the twelve slot buttons reads "CASH", compared after ToUpper,
    ''' so "Cash" or "cash" also match. It returns False when no slot matches, including when every
    ''' slot is blank.
    ''' </summary>
    Private Function CheckCash() As Boolean
        Dim btnPayArray() As Button
        Dim lblPayArray() As Label
        btnPayArray = New Button() {btnPay1, btnPay2, btnPay3, btnPay4, btnPay5, btnPay6, btnPay7, btnPay8, btnPay9, btnPay10, btnPay11, btnPay12}
        lblPayArray = New Label() {lblPay1, lblPay2, lblPay3, lblPay4, lblPay5, lblPay6, lblPay7, lblPay8, lblPay9, lblPay10, lblPay11, lblPay12}
        CheckCash = False
        Dim i As Integer = 0
        For Each ctl In btnPayArray
            If ctl.Text.ToUpper = "CASH" Then
                CheckCash = True
                Exit For
            End If
            i += 1
        Next
    End Function

    ''' <summary>
    ''' PrintPage handler for a gift-card receipt. It loads the payment for sItem, then draws the
    ''' store header, a timestamp, the gift card amount and the total (both taken from dblTotal),
    ''' the payment status between asterisks, and a closing line, each one LineHeight below the
    ''' last.
    ''' </summary>
    Private Sub GiftCardReceipt(ByVal sender As Object, ByVal e As PrintPageEventArgs)


        Dim LineHeight As Single
        Dim LeftMargin As Single = 0
        Dim LineY As Single = 0
        Dim adjust As Integer = 0
        Dim tmpString As String
        Dim giftfont As New Font("Courier New", 9, FontStyle.Bold)
        ' Height of the bold 9-pt Courier font as measured on the printer's Graphics; every row
        ' advances LineY by this amount, so rows never overlap.
        LineHeight = giftfont.GetHeight(e.Graphics)
        Dim myGiftCardPayment As New cGiftCardPayment
        Try

            myGiftCardPayment = myGiftCardPayment.GetPayment(sItem)

            ' GetAdjustLength gives a per-string horizontal offset that is added to LeftMargin for
            ' the header lines.
            adjust = GetAdjustLength([Global].sgCompanyName)
            e.Graphics.DrawString([Global].sgCompanyName, giftfont, Brushes.Black, LeftMargin + adjust, LineY)
            ' The first row was drawn at Y = 0, so the second row is simply placed at one line
            ' height.
            LineY = LineHeight
            adjust = GetAdjustLength([Global].sgAddress)
            e.Graphics.DrawString([Global].sgAddress, giftfont, Brushes.Black, LeftMargin + adjust, LineY)
            LineY += LineHeight
            tmpString = [Global].sgCity & "," & [Global].sgState & " " & [Global].sgZip
            adjust = GetAdjustLength(tmpString)
            e.Graphics.DrawString(tmpString, giftfont, Brushes.Black, LeftMargin + adjust, LineY)
            LineY += LineHeight
            adjust = GetAdjustLength([Global].sgTel)
            e.Graphics.DrawString([Global].sgTel, giftfont, Brushes.Black, LeftMargin + adjust, LineY)

            LineY += LineHeight
            ' Now() is turned into text by implicit conversion, so the date and time follow the
            ' current culture's format.
            tmpString = Now()
            adjust = GetAdjustLength(tmpString)
            e.Graphics.DrawString(tmpString, giftfont, Brushes.Black, LeftMargin, LineY)
            LineY += LineHeight
            e.Graphics.DrawString([Global].DrawLine(32, "-"c), giftfont, Brushes.Black, LeftMargin, LineY)
            LineY += LineHeight
            ' The amount is given two decimals and padded to 9 characters, so 25.5 becomes "
            ' 25.50" and its digits line up with the Total row in the fixed-width font.
            e.Graphics.DrawString("  Gift Card" + String.Format("{0:f2}", dblTotal).PadLeft(9), giftfont, Brushes.Black, LeftMargin + 35, LineY)
            LineY += LineHeight
            e.Graphics.DrawString([Global].DrawLine(32, "-"c), giftfont, Brushes.Black, LeftMargin, LineY)
            LineY += LineHeight
            e.Graphics.DrawString("      Total" + String.Format("{0:f2}", dblTotal).PadLeft(9), giftfont, Brushes.Black, LeftMargin + 35, LineY)

            ' Together with the step inside the With block, this leaves one blank row above the
            ' status line.
            LineY += LineHeight
            With myGiftCardPayment

                LineY += LineHeight
                e.Graphics.DrawString("**" & .sPayStatus & "**", giftfont, Brushes.Black, LeftMargin + 80, LineY)
            End With
            LineY += LineHeight
            tmpString = "Welcome to Come Again !"
            adjust = GetAdjustLength(tmpString)
            e.Graphics.DrawString(tmpString, giftfont, Brushes.Black, LeftMargin + adjust, LineY)

        Catch ex As Exception
            ' Any failure, including in GetPayment, shows the message, and the page ends with
            ' whatever was already drawn.
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' PrintPage handler for the full order receipt. It loads the payment by order date and id and
    ''' lets TextPrint draw the header. It then prints the order number, the customer, each non-void
    ''' item in the language from getPrintLanguage, the totals and tenders, the VIP credit, and the
    ''' card detail lines, and it passes the final Y to PrintWord.
    ''' </summary>
    Private Sub ToReceipt(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim myPay As New cPayment
        myPay = myPay.GetPayment(cOrder.OrderDate, cOrder.OrderId)
        Dim myText As New TextPrint
        Dim LineY As Single
        Dim LineHeight As Single
        Dim LeftMargin As Single
        With myText
            .PrintHeader(e)

            ' The body starts at the Y where TextPrint finished its header.
            LineY = .Y
            Dim Tfont As Object
            Tfont = New Font("Arial", 12, FontStyle.Regular)
            ' LineHeight is recomputed after each font change, so spacing follows the font
            ' currently in use.
            LineHeight = Tfont.GetHeight(e.Graphics)

            LineY += LineHeight
            e.Graphics.DrawString("==========================", Tfont, Brushes.Black, LeftMargin, LineY)

            LineY += LineHeight
            e.Graphics.DrawString(cOrder.OrderDate & Space(4) & cOrder.OrderTime, Tfont, Brushes.Black, 0, LineY)

            LineY += LineHeight

            ' The order number uses 19-pt bold, and this height spaces only that row; the font
            ' goes back to 12-pt right after.
            Tfont = New Font("Arial", 19, FontStyle.Bold)
            LineHeight = Tfont.GetHeight(e.Graphics)

            ' spLanguage chooses "Chinese", "English" or "Both" in the item loop; with any other
            ' value, item text is skipped, but prices and line advances still happen.
            spLanguage = getPrintLanguage("Receipt")
            e.Graphics.DrawString("#" & cOrder.OrderId, Tfont, Brushes.Black, LeftMargin, LineY)

            LineY += LineHeight

            Tfont = New Font("Arial", 12, FontStyle.Regular)
            LineHeight = Tfont.GetHeight(e.Graphics)
            Dim tmp As String = "=========================="
            Dim adjust As Integer = GetAdjustLength(tmp)
            e.Graphics.DrawString(tmp, Tfont, Brushes.Black, LeftMargin, LineY)
            LineY += LineHeight

            Tfont = New Font("Arial", 13, FontStyle.Bold)
            LineHeight = Tfont.GetHeight(e.Graphics)

            Dim HasLine As Boolean = False

            ' SplitAddress sets sMyCustomer from the order address; the customer row and its
            ' dashed separator print only when it is non-empty.
            SplitAddress(cOrder.Address)
            If sMyCustomer <> "" Then
                e.Graphics.DrawString(sMyCustomer, Tfont, Brushes.Black, LeftMargin, LineY)
                LineY += LineHeight
                HasLine = True
            End If
            If HasLine = True Then

                tmp = "------------------------------------------"
                e.Graphics.DrawString(tmp, Tfont, Brushes.Black, LeftMargin, LineY)
                LineY += LineHeight


            End If
            Dim myItem As cOrderItem
            Dim iItem, j As Integer
            Dim strArray() As String
            Dim strArray_Eng() As String
            Dim strString As String

            For iItem = 0 To cOrderDetails.Count - 1

                myItem = cOrderDetails.GetByIndex(iItem)

                strString = String.Empty
                ' Item text may span several lines. Each CRLF becomes "|" before splitting, so
                ' line j of the English text pairs with line j of the Chinese text; for example,
                ' "Rice" CRLF "No salt" becomes {"Rice", "No salt"}.
                strString = myItem.English.Replace(vbCrLf, "|")
                strArray_Eng = strString.Split("|")

                strString = myItem.Chinese.Replace(vbCrLf, "|")
                strArray = strString.Split("|")
                ' Only the Chinese array is padded, with Nothing entries. Because the loop runs
                ' over the English length, extra Chinese lines beyond that length are not printed.
                If strArray.Length < strArray_Eng.Length Then ReDim Preserve strArray(strArray_Eng.Length - 1)

                j = 0
                ' Voided items print nothing at all, not even their price.
                If myItem.Status <> "Void" Then


                    ' Runs over the English lines but indexes the Chinese array with the same j;
                    ' a shorter Chinese array was extended above and its missing lines are
                    ' treated as empty.
                    For j = 0 To strArray_Eng.Length - 1

                        ' If(..., String.Empty) turns the padded Nothing entries into empty
                        ' strings, so Trim has a string to work on.
                        strArray(j) = If(strArray(j), String.Empty).Trim()
                        strArray_Eng(j) = strArray_Eng(j).Trim()
                        If j = 0 Then

                            ' Names are cut to 20 characters so they stay clear of the price
                            ' column at LeftMargin + 210.
                            If strArray_Eng(j).Length > 20 Then strArray_Eng(j) = strArray_Eng(j).Substring(0, 20)
                            If strArray(j).Length > 20 Then strArray(j) = strArray(j).Substring(0, 20)

                            Select Case spLanguage
                                Case "Chinese"
                                    e.Graphics.DrawString(myItem.Qty.ToString & Space(2) & RemoveDall(strArray(j)), Tfont, Brushes.Black, LeftMargin, LineY)
                                Case "English"
                                    ' English mode switches to 13-pt regular; the size is
                                    ' unchanged, so LineHeight still fits.
                                    Tfont = New Font("Arial", 13, FontStyle.Regular)
                                    e.Graphics.DrawString(myItem.Qty.ToString & Space(2) & RemoveDall(strArray_Eng(j)), Tfont, Brushes.Black, LeftMargin, LineY)
                                Case "Both"
                                    e.Graphics.DrawString(myItem.Qty.ToString & Space(2) & RemoveDall(strArray(j)), Tfont, Brushes.Black, LeftMargin, LineY)
                                    ' In Both mode, the English name goes on its own 12-pt row
                                    ' only when it differs from the Chinese text; items whose text
                                    ' is the same in both languages are not printed twice. The
                                    ' price then lands on that second row.
                                    If strArray(j).Trim <> strArray_Eng(j).Trim Then

                                        LineY += LineHeight
                                        Tfont = New Font("Arial", 12, FontStyle.Regular)
                                        e.Graphics.DrawString(Space(4) & RemoveDall(strArray_Eng(j)), Tfont, Brushes.Black, LeftMargin, LineY)

                                    End If
                            End Select


                            If LTrim(Trim(myItem.sAmt)) > "0.00" Then
                                ' The price is padded to 5 characters and drawn at a fixed offset
                                ' on the current row, in the font that is active at that moment.
                                e.Graphics.DrawString(myItem.sAmt.PadLeft(5), Tfont, Brushes.Black, LeftMargin + 210, LineY)
                            End If

                            If Trim(myItem.Status) = "Void" Then
                                e.Graphics.DrawString("-----------------------", Tfont, Brushes.Black, LeftMargin, LineY)
                            End If
                            LineY += LineHeight
                        Else
                            ' Modifier rows use 12-pt regular, and this smaller LineHeight stays
                            ' in effect for the rest of the receipt once any item has a second
                            ' line.
                            Tfont = New Font("Arial", 12, FontStyle.Regular)
                            LineHeight = Tfont.GetHeight(e.Graphics)
                            Select Case spLanguage
                                Case "Chinese"
                                    Tfont = New Font("Arial", 12, FontStyle.Regular)
                                    ' When gColorPrinter is "YES", modifiers print in red; any
                                    ' other value prints them in black.
                                    If gColorPrinter <> "YES" Then
                                        e.Graphics.DrawString(Space(4) & strArray(j), Tfont, Brushes.Black, LeftMargin, LineY)
                                    Else
                                        e.Graphics.DrawString(Space(4) & strArray(j), Tfont, Brushes.Red, LeftMargin, LineY)
                                    End If


                                Case "English"
                                    Tfont = New Font("Arial", 12, FontStyle.Regular)
                                    If gColorPrinter <> "YES" Then
                                        e.Graphics.DrawString(Space(4) & strArray_Eng(j), Tfont, Brushes.Black, LeftMargin, LineY)
                                    Else
                                        e.Graphics.DrawString(Space(4) & strArray_Eng(j), Tfont, Brushes.Red, LeftMargin, LineY)
                                    End If


                                Case "Both"
                                    Tfont = New Font("Arial", 12, FontStyle.Regular)
                                    If gColorPrinter <> "YES" Then
                                        e.Graphics.DrawString(Space(4) & strArray(j), Tfont, Brushes.Black, LeftMargin, LineY)
                                    Else
                                        e.Graphics.DrawString(Space(4) & strArray(j), Tfont, Brushes.Red, LeftMargin, LineY)
                                    End If
                                    Tfont = New Font("Arial", 12, FontStyle.Regular)
                                    If strArray(j).Trim <> strArray_Eng(j).Trim Then

                                        LineY += LineHeight
                                        If gColorPrinter <> "YES" Then
                                            e.Graphics.DrawString(Space(4) & strArray_Eng(j), Tfont, Brushes.Black, LeftMargin, LineY)
                                        Else
                                            e.Graphics.DrawString(Space(4) & strArray_Eng(j), Tfont, Brushes.Red, LeftMargin, LineY)
                                        End If


                                    End If


                            End Select
                            LineY += LineHeight
                        End If

                    Next
                End If

            Next

            ' LineHeight is not recomputed for this Courier font, so the totals rows use the last
            ' height set in the item loop.
            Tfont = New Font("Courier New", 13, FontStyle.Bold)

            e.Graphics.DrawString(DrawLine(23, "-"c), Tfont, Brushes.Black, LeftMargin, LineY)


            LineY += LineHeight

            e.Graphics.DrawString("Subtotal", Tfont, Brushes.Black, LeftMargin, LineY)

            ' Amounts are padded to 20 characters in a monospaced font at LeftMargin + 26, so
            ' right edges align whatever the label; 12.5 prints as "12.50" with 15 leading spaces.
            e.Graphics.DrawString(String.Format("{0:f2}", cOrder.SubTotal).PadLeft(20), Tfont, Brushes.Black, LeftMargin + 26, LineY)

            LineY += LineHeight
            ' Subtotal and Total always print; Tax, discount, charge and tips rows appear only
            ' when greater than zero.
            If cOrder.Tax > 0 Then


                e.Graphics.DrawString("Tax", Tfont, Brushes.Black, LeftMargin, LineY)


                e.Graphics.DrawString(String.Format("{0:f2}", cOrder.Tax).PadLeft(20), Tfont, Brushes.Black, LeftMargin + 26, LineY)

                LineY += LineHeight
            End If

            If cOrder.DiscountAmt > 0 Then

                e.Graphics.DrawString(cOrder.DiscountDesc, Tfont, Brushes.Black, LeftMargin, LineY)


                ' The minus sign is added before padding, so it stays next to the digits; a
                ' discount of 3 shows as "-3.00" right-aligned.
                e.Graphics.DrawString(("-" & String.Format("{0:f2}", cOrder.DiscountAmt)).PadLeft(20), Tfont, Brushes.Black, LeftMargin + 26, LineY)

                LineY += LineHeight
            End If


            If cOrder.ChargeAmt > 0 Then
                e.Graphics.DrawString(cOrder.ChargeDesc, Tfont, Brushes.Black, LeftMargin, LineY)

                e.Graphics.DrawString(String.Format("{0:f2}", cOrder.ChargeAmt).PadLeft(20), Tfont, Brushes.Black, LeftMargin + 26, LineY)
                LineY += LineHeight
            End If

            If myPay.dTips > 0 Then
                e.Graphics.DrawString("Tips", Tfont, Brushes.Black, LeftMargin, LineY)
                e.Graphics.DrawString(String.Format("{0:f2}", myPay.dTips).PadLeft(20), Tfont, Brushes.Black, LeftMargin + 26, LineY)
                LineY += LineHeight
            End If

            e.Graphics.DrawString("Total", Tfont, Brushes.Black, LeftMargin, LineY)

            ' The printed total is the shared dblTotal plus the tips from the payment record, so
            ' dblTotal must hold the order total at print time.
            e.Graphics.DrawString(String.Format("{0:f2}", dblTotal + myPay.dTips).PadLeft(20), Tfont, Brushes.Black, LeftMargin + 26, LineY)

            LineY += LineHeight

            ' Tenders print in a fixed order (cash, check, credit card, gift card, coupon, VIP,
            ' change), each only when greater than zero.
            With myPay

                If .dCash > 0 Then
                    e.Graphics.DrawString("Cash", Tfont, Brushes.Black, LeftMargin, LineY)
                    e.Graphics.DrawString(String.Format("{0:f2}", .dCash).PadLeft(20), Tfont, Brushes.Black, LeftMargin + 26, LineY)
                    LineY += LineHeight
                End If

                If .dCheck > 0 Then
                    e.Graphics.DrawString("Check", Tfont, Brushes.Black, LeftMargin, LineY)
                    e.Graphics.DrawString(String.Format("{0:f2}", .dCheck).PadLeft(20), Tfont, Brushes.Black, LeftMargin + 26, LineY)
                    LineY += LineHeight
                End If

                If .CreditCard > 0 Then
                    e.Graphics.DrawString("Credit Card", Tfont, Brushes.Black, LeftMargin, LineY)
                    e.Graphics.DrawString(String.Format("{0:f2}", .CreditCard).PadLeft(20), Tfont, Brushes.Black, LeftMargin + 26, LineY)
                    LineY += LineHeight
                End If

                If .dGift > 0 Then
                    e.Graphics.DrawString("Gift Card", Tfont, Brushes.Black, LeftMargin, LineY)
                    e.Graphics.DrawString(String.Format("{0:f2}", .dGift).PadLeft(20), Tfont, Brushes.Black, LeftMargin + 26, LineY)
                    LineY += LineHeight
                End If

                If .dCoupon > 0 Then
                    e.Graphics.DrawString("Coupon", Tfont, Brushes.Black, LeftMargin, LineY)
                    e.Graphics.DrawString(String.Format("{0:f2}", .dCoupon).PadLeft(20), Tfont, Brushes.Black, LeftMargin + 26, LineY)
                    LineY += LineHeight
                End If
                If .dVIP > 0 Then
                    e.Graphics.DrawString("VIP", Tfont, Brushes.Black, LeftMargin, LineY)
                    e.Graphics.DrawString(String.Format("{0:f2}", .dVIP).PadLeft(20), Tfont, Brushes.Black, LeftMargin + 26, LineY)
                    LineY += LineHeight
                End If

                If .dChange > 0 Then
                    e.Graphics.DrawString("Change", Tfont, Brushes.Black, LeftMargin, LineY)
                    e.Graphics.DrawString(String.Format("{0:f2}", .dChange).PadLeft(20), Tfont, Brushes.Black, LeftMargin + 26, LineY)
                    LineY += LineHeight
                End If
            End With

            'PRINT VIP & CREDIT AMT
            If Not myVIP Is Nothing Then
                ' With a VIP card attached, the receipt shows the card's MSRAmt and a combined
                ' credit figure.
                e.Graphics.DrawString("VIP Credit", Tfont, Brushes.Black, LeftMargin, LineY)
                e.Graphics.DrawString(String.Format("{0:f2}", myVIP.MSRAmt).PadLeft(20), Tfont, Brushes.Black, LeftMargin + 26, LineY)
                LineY += LineHeight
                Dim dblCredit, dblGift As Double
                ' The combined credit is the GiftCard Balance for this card plus the sum of f9
                ' over T25 rows for the card where f10 = '1'. Single quotes in the card number are
                ' doubled to keep the SQL literal intact.
                [Global].sSQL = "SELECT Balance FROM GiftCard WHERE CardId='" & Replace(myVIP.VIPNo, "'", "''") & "'"
                dblCredit = sumVIP([Global].sSQL)

                [Global].sSQL = "SELECT SUM(CAST(f9 AS float)) AS [Total MSR] FROM T25 WHERE f1 ='" & Replace(myVIP.VIPNo, "'", "''") & "' AND f10='1'"
                dblGift = sumVIP([Global].sSQL)
                e.Graphics.DrawString("TOT Credit", Tfont, Brushes.Black, LeftMargin, LineY)
                e.Graphics.DrawString(String.Format("{0:f2}", dblCredit + dblGift).PadLeft(20), Tfont, Brushes.Black, LeftMargin + 26, LineY)
                LineY += LineHeight
            End If

            LineY += LineHeight
            With myPay
                ' The stored credit card detail lines print one per row, after a blank row.
                For i = 0 To .aCreditCardDetail.Count - 1
                    e.Graphics.DrawString(.aCreditCardDetail(i), Tfont, Brushes.Black, LeftMargin, LineY)
                    LineY += LineHeight
                Next
            End With
            ' PrintWord receives a Y one line below the last row drawn.
            .PrintWord(e, LineY + LineHeight)
        End With
    End Sub

    ''' <summary>
    ''' Runs the query on the shared OleDBCon and returns the first column of the first row through
    ''' NullToZero; when no row is read, the function returns the Double default of 0. It opens the
    ''' connection itself, so the connection must be closed on entry. The Catch in PrintReceipt
    ''' closes OleDBCon when a failure here leaves it open.
    ''' </summary>
    Public Function sumVIP(ByVal sSQL As String) As Double

        cmd = New OleDbCommand(sSQL, OleDBCon)
        OleDBCon.Open()
        Dim reader As OleDbDataReader = cmd.ExecuteReader(CommandBehavior.SingleRow)
        If reader.Read Then
            sumVIP = NullToZero(reader(0))
        End If
        OleDBCon.Close()
    End Function
    Public Sub PrintReceipt()

        Dim Receipt As New PrintDocument

        AddHandler Receipt.PrintPage, AddressOf Me.ToReceipt
        ' An empty printer name for "Receipt" ends the method quietly, with no printing and no
        ' database update.
        Receipt.PrinterSettings.PrinterName = getPrinterName("Receipt")
        If Receipt.PrinterSettings.PrinterName = "" Then

            Exit Sub

        End If

        Try
            ' m_PrintControl replaces the default controller, which would show a printing progress
            ' dialog.
            Receipt.PrintController = m_PrintControl 'Hide the PrintDlgBox
            Receipt.Print()
            ' This update runs only after Print returns without an exception, marking f7 of this
            ' order's header as 'Reprint'.
            sSQL = "UPDATE OrderHeader SET f7='Reprint' WHERE OrderDate='" & Replace(cOrder.OrderDate, "'", "''") & "' AND OrderId='" & cOrder.OrderId & "'"
            [Global].ExecuteNonQuery(sSQL)
        Catch
            ' Every failure, including one raised while ToReceipt queries the database, is
            ' reported as a printer setting problem.
            MessageBox.Show("Receipt Printer Setting Incorrect,Go To Setup To Fix It !", "Receipt Printer", MessageBoxButtons.OK, MessageBoxIcon.Information)
            OleDBCon.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Same flow as PrintReceipt but with the gift-card page handler, no empty-printer check and no
    ''' database update. GiftCardReceipt catches its own errors, so this Catch sees only failures
    ''' from Print itself.
    ''' </summary>
    Public Sub PrintGiftCardReceipt()

        Dim Receipt As New PrintDocument

        AddHandler Receipt.PrintPage, AddressOf Me.GiftCardReceipt
        Receipt.PrinterSettings.PrinterName = getPrinterName("Receipt")

        Try
            Receipt.PrintController = m_PrintControl 'Hide the PrintDlgBox
            Receipt.Print()


        Catch
            MessageBox.Show("Receipt Printer Setting Incorrect,Go To Setup To Fix It !", "Receipt Printer", MessageBoxButtons.OK, MessageBoxIcon.Information)
            OleDBCon.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Enables the same nine buttons that DisablePayType turns off; a new payment type must be
    ''' added to both methods.
    ''' </summary>
    Private Sub EnablePayType()

        btnCash.Enabled = True
        btnMaster.Enabled = True
        btnVisa.Enabled = True
        btnAmex.Enabled = True
        btnDiscover.Enabled = True
        btnCheck.Enabled = True
        btnCoupon.Enabled = True
        btnGift.Enabled = True
        btnTipsAmt.Enabled = True

    End Sub
    Private Sub DisablePayType()

        btnCash.Enabled = False
        btnMaster.Enabled = False
        btnVisa.Enabled = False
        btnAmex.Enabled = False
        btnDiscover.Enabled = False
        btnCheck.Enabled = False
        btnCoupon.Enabled = False
        btnGift.Enabled = False
        btnTipsAmt.Enabled = False

    End Sub

    ''' <summary>
    ''' Records the pending payment into the first slot whose button text is empty. The button gets
    ''' the pay type, and the label gets the amount, prefixed with the card number when there is
    ''' one. The same index i selects button, label and gift textbox, so slot n's three controls
    ''' stay matched. When all 12 slots are full, it shows a message and returns, leaving the amount
    ''' and the shared fields untouched.
    ''' </summary>
    Private Sub EnterAmt()
        Dim i As Integer
        Dim btnPayArray() As Button
        Dim lblPayArray() As Label
        Dim tempbutn As Button
        Dim templbl As Label
        Dim tblPayArray() As TextBox

        btnPayArray = New Button() {btnPay1, btnPay2, btnPay3, btnPay4, btnPay5, btnPay6, btnPay7, btnPay8, btnPay9, btnPay10, btnPay11, btnPay12}
        lblPayArray = New Label() {lblPay1, lblPay2, lblPay3, lblPay4, lblPay5, lblPay6, lblPay7, lblPay8, lblPay9, lblPay10, lblPay11, lblPay12}
        tblPayArray = New TextBox() {txtGift1, txtGift2, txtGift3, txtGift4, txtGift5, txtGift6, txtGift7, txtGift8, txtGift9, txtGift10, txtGift11, txtGift12}

        i = 0
        ' i counts the slots scanned; at Exit For it is the index of the empty slot, while with no
        ' empty slot it ends at 12 and tempbutn stays Nothing.
        For Each ctl In btnPayArray
            If ctl.Text = "" Then
                tempbutn = ctl
                Exit For
            End If
            i += 1
        Next
        If tempbutn Is Nothing = False Then

            Dim str As String = sCPayType

            tempbutn.Text = str
            tempbutn.Visible = True

            templbl = lblPayArray(i)
            If sCCreditCardNum = "" Then
                templbl.Text = txtPayAmt.Text
            Else
                ' For example, card "1234" with amount "20.00" gives "#1234 $20.00".
                templbl.Text = "#" & sCCreditCardNum & " $" & txtPayAmt.Text
            End If
            ' The Tag holds the bare pay type, apart from the display text, which may include a
            ' card number.
            templbl.Tag = sCPayType
            templbl.Visible = True
        Else
            If Language = "Chinese" Then
                sMessage = "付款方式太多了 !"
            Else
                sMessage = "Payment methods can not more than 12."
            End If
            Dim frm As New frmMessage(sMessage)
            frm.ShowDialog(Me)
            Exit Sub
        End If
        ' The amount is read from txtPayAmt before initInput and CalcReceived run.
        dTempReceived = CDbl(txtPayAmt.Text)
        Call initInput()
        Call CalcReceived()
        ' The swiped card value is stored in this slot's gift textbox before it is cleared below,
        ' so it stays with this payment.
        tblPayArray(i).Text = sMSR
        ' The card number belongs to this payment alone.
        sMSR = ""
        sCCreditCardNum = ""

    End Sub

End Class
