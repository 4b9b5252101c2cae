' Prints kitchen tickets and customer receipts for an order, and handles the pay, save and exit
' buttons of the order form. ToPrinter and ToReceipt are PrintPage handlers. Each walks the order
' items, splits the item's English and Chinese text into lines, and lays them out by advancing the
' shared y coordinate by LineHeight. ToPrinter depends on PrintHeader setting y first, and on
' sPLanguage and sCPrintType being set before it runs. PrintReceipt connects ToReceipt to the
' receipt printer and marks the order printed after a successful print. btnPay_Click runs the
' password check, Save, optional kitchen printing, the pay dialog and the stock update in that
' order, and initOrder resets cOrder and the item statuses for a new order.
Imports System.Drawing.Printing

Partial Public Class frmNewOrder
	Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "


#End Region


	''' <summary>
	''' Draws one kitchen ticket page from aReceipt. sCPrintType carries the ticket title into
	''' PrintHeader, is then cleared, and is reused to hold the text being drawn. ymin starts at the
	''' y that PrintHeader leaves. Each item's first line is drawn in 15pt bold with its quantity at
	''' the left. Later lines use 13pt regular through GetArea1 and print in red on a color printer.
	''' </summary>
	Private Sub ToPrinter(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
		Dim aList As New ArrayList
		aList = aReceipt

		PrintHeader(sender, e, sCPrintType)
		sCPrintType = ""
		ymin = y

		Dim c As cOrderItem
		Dim h As Integer
		Dim g As Integer
		Dim sPrintString As String
		Dim sSQL As String = " 收據"

		For i As Integer = 0 To aList.Count - 1
			c = aList(i)

			sPrintString = String.Empty
			' CRLF pairs become "|" so the English and Chinese texts split the same way; "Soup"
			' CRLF "No onion" gives the two lines "Soup" and "No onion".
			sPrintString = c.English.Replace(Chr(13) & Chr(10), "|")
			Dim English() As String = sPrintString.Split("|"c)

			sPrintString = c.Chinese.Replace(Chr(13) & Chr(10), "|")
			Dim Chinese() As String = sPrintString.Split("|"c)

			' Lines are paired by index; a Chinese text with fewer lines than the English text is
			' padded with empty lines. A literal "|" in either text also starts a new line.
			If Chinese.Length < English.Length Then ReDim Preserve Chinese(English.Length - 1)
			For j As Integer = 0 To English.Length - 1
				English(j) = English(j).Trim
				Chinese(j) = Trim(Chinese(j))

				If j = 0 Then

					' the_font is disposed before each replacement so that creating a new Font for
					' every line does not leave the old one open.
					If the_font IsNot Nothing Then the_font.Dispose()
					the_font = New Font("Arial", 15, FontStyle.Bold, GraphicsUnit.Point)
					' A voided item gets a dash line drawn at the same ymin as its first line, so
					' the dashes print over the item text. Status is trimmed first, so "Void "
					' also matches.
					If Trim(c.Status) = "Void" Then
						sCPrintType = "---------------------------------"
						If gColorPrinter <> "YES" Then
							e.Graphics.DrawString(sCPrintType, the_font, Brushes.Black, 0, ymin)
						Else
							e.Graphics.DrawString(sCPrintType, the_font, Brushes.Black, 0, ymin)
						End If
					End If

					ymin += 1
					Select Case sPLanguage
						Case "Chinese"
							e.Graphics.DrawString(c.Qty.ToString, the_font, Brushes.Black, 0, ymin)
							sCPrintType = Chinese(j)
							GetArea(sCPrintType, e)
							e.Graphics.DrawString(sCPrintType, the_font, Brushes.Black, layout_rect, string_format)

						Case "English"
							e.Graphics.DrawString(c.Qty.ToString, the_font, Brushes.Black, 0, ymin)
							sCPrintType = English(j)
							GetArea(sCPrintType, e)
							e.Graphics.DrawString(sCPrintType, the_font, Brushes.Black, layout_rect, string_format)

						Case "Both"

							' In Both mode the first line normally shows the Chinese text. Only if
							' the two texts differ does the English follow one step lower in 13pt
							' regular. When bOpenFood is set, only the English is printed.
							If Not bOpenFood Then
								e.Graphics.DrawString(c.Qty.ToString, the_font, Brushes.Black, 0, ymin)
								sCPrintType = Chinese(j)
								GetArea(sCPrintType, e)
								e.Graphics.DrawString(sCPrintType, the_font, Brushes.Black, layout_rect, string_format)
								If Chinese(j) <> English(j) Then
									ymin += 1
									If the_font IsNot Nothing Then the_font.Dispose()
									the_font = New Font("Arial", 13, FontStyle.Regular, GraphicsUnit.Point)
									sCPrintType = English(j)
									GetArea(sCPrintType, e)
									e.Graphics.DrawString(sCPrintType, the_font, Brushes.Black, layout_rect, string_format)
								End If
							Else
								e.Graphics.DrawString(c.Qty.ToString, the_font, Brushes.Black, 0, ymin)
								sCPrintType = English(j)
								GetArea(sCPrintType, e)
								e.Graphics.DrawString(sCPrintType, the_font, Brushes.Black, layout_rect, string_format)
							End If
					End Select
				Else
					' IndexOf returns -1 when "Discount" is absent and 0 when the line starts with
					' it, so both of those lines print. A line such as "Add Discount" (index 4) is
					' skipped in every language.
					If English(j).IndexOf("Discount") < 1 Then
						If the_font IsNot Nothing Then the_font.Dispose()
						the_font = New Font("Arial", 13, FontStyle.Regular, GraphicsUnit.Point)
						Select Case sPLanguage
							Case "Chinese"
								sCPrintType = Chinese(j)
								GetArea1(sCPrintType, e)
								If gColorPrinter <> "YES" Then
									e.Graphics.DrawString(sCPrintType, the_font, Brushes.Black, layout_rect, string_format)
								Else
									e.Graphics.DrawString(sCPrintType, the_font, Brushes.Red, layout_rect, string_format)
								End If
							Case "English"
								sCPrintType = English(j)
								GetArea1(sCPrintType, e)
								If gColorPrinter <> "YES" Then
									e.Graphics.DrawString(sCPrintType, the_font, Brushes.Black, layout_rect, string_format)
								Else
									e.Graphics.DrawString(sCPrintType, the_font, Brushes.Red, layout_rect, string_format)
								End If
							Case "Both"
								sCPrintType = Chinese(j)
								GetArea1(sCPrintType, e)
								If gColorPrinter <> "YES" Then
									e.Graphics.DrawString(sCPrintType, the_font, Brushes.Black, layout_rect, string_format)
								Else
									e.Graphics.DrawString(sCPrintType, the_font, Brushes.Red, layout_rect, string_format)
								End If
								' A sub-line whose Chinese and English texts are identical prints
								' only once.
								If Chinese(j) <> English(j) Then
									If the_font IsNot Nothing Then the_font.Dispose()
									the_font = New Font("Arial", 13, FontStyle.Regular, GraphicsUnit.Point)
									sCPrintType = English(j)
									GetArea1(sCPrintType, e)
									If gColorPrinter <> "YES" Then
										e.Graphics.DrawString(sCPrintType, the_font, Brushes.Black, layout_rect, string_format)
									Else
										e.Graphics.DrawString(sCPrintType, the_font, Brushes.Red, layout_rect, string_format)
									End If
								End If
						End Select
					End If
				End If

			Next

		Next

	End Sub

	''' <summary>
	''' Draws the ticket heading: the passed title with the current short time at the top, then the
	''' order number in red 19pt bold, the last-visit text and a 58-character dash rule. It leaves y
	''' below the rule, and MyFont and LineHeight at the 9pt setting, which ToPrinter uses as its
	''' start position.
	''' </summary>
	Private Sub PrintHeader(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal sPrinter As String)
		MyFont = New Font("Arial", 13, FontStyle.Regular)
		e.Graphics.DrawString(sPrinter & "  " & Now.ToShortTimeString, MyFont, Brushes.Black, x, 0)
		LineHeight = MyFont.GetHeight(e.Graphics)
		' y skips two 13pt lines so the order number sits below the title with one blank line
		' between them.
		y = LineHeight * 2
		MyFont = New Font("Arial", 19, FontStyle.Bold)
		LineHeight = MyFont.GetHeight(e.Graphics)
		e.Graphics.DrawString("# " & sCOrderId, MyFont, Brushes.Red, x, y)
		y += LineHeight

		MyFont = New Font("Arial", 14, FontStyle.Bold)
		LineHeight = MyFont.GetHeight(e.Graphics)
		e.Graphics.DrawString(txtLastVisit.Text, MyFont, Brushes.Black, x, y)
		y += LineHeight

		MyFont = New Font("Arial", 9, FontStyle.Regular)
		LineHeight = MyFont.GetHeight(e.Graphics)
		e.Graphics.DrawString(DrawLine(58, "-"c), MyFont, Brushes.Black, x, y)
		y += LineHeight

	End Sub

	''' <summary>
	''' Handles btnExit. Only an answer of "YES", in any case, clears the employee name and closes
	''' the form.
	''' </summary>
	Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
		Dim sMsg As String
		If Language = "Chinese" Then sMsg = "你 要 退 出 嗎 ?" Else sMsg = "Are you going to exit ?"
		Dim oMessage As New frmYesNoMessage(sMsg)
		oMessage.ShowDialog(Me)
		If frmYesNoMessage.sAction.ToUpper = "YES" Then
			sgEmployeeName = ""
			Me.Close()
		End If
	End Sub

	''' <summary>
	''' Marks the order header Void by date and id. Single quotes in the date are doubled for the
	''' SQL literal. Integer.Parse throws a FormatException while sCOrderId still holds "New Order"
	''' from initOrder.
	''' </summary>
	Private Sub UpdateVoidOrder()
		Dim iRow As Long
		sSQL = "UPDATE OrderHeader SET PayStatus='Void' WHERE OrderDate='" & Replace(sCOrderDate, "'", "''") & "' AND OrderId=" & Integer.Parse(sCOrderId)
		iRow = ExecuteNonQuery(sSQL)
	End Sub

	''' <summary>
	''' Returns True only when the order has at least one item and every item's Status is exactly
	''' "Void"; an empty order returns False. The comparison is untrimmed and case-sensitive.
	''' </summary>
	Private Function checkVoid() As Boolean
		Dim n As Integer
		Dim c As cOrderItem
		If cOrderDetails.Count = 0 Then Return False
		For n = 0 To cOrderDetails.Count - 1
			c = cOrderDetails.GetByIndex(n)
			If c.Status <> "Void" Then Return False
		Next
		Return True
	End Function

	Private Sub btnPay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPay.Click
		' The shared sNumber and sResponse are cleared before the dialog opens, so an answer from
		' an earlier prompt cannot be read as this one.
		Dim opass As New frmPassword("Pay")
		frmPassword.sNumber = ""
		frmPassword.sResponse = ""
		opass.ShowDialog(Me)
		If frmPassword.sResponse = "Cancel" Then Exit Sub

		' Save reports its result through bSave. On failure nothing is printed and the pay dialog
		' is not shown. Kitchen data is loaded for printing only when bKitchen is False.
		Save()
		If bSave = False Then Exit Sub
		If bKitchen = False Then LoadDataToPrinter()

		' Stock is reduced only after a payment that was not cancelled, and never for an order
		' already marked Paid. This keeps a paid order that is reopened from reducing stock a
		' second time.
		If cOrder.PayStatus <> "Paid" Then
			Dim oPay As New frmPay(cOrder, cOrderDetails)
			' frmPay.bCancel is read after the modal dialog closes. A cancelled payment leaves the
			' form open and the stock untouched.
			oPay.ShowDialog(Me.ParentForm)
			If frmPay.bCancel = True Then Exit Sub
			UpdateStock()
		End If
		Me.Close()

	End Sub

	''' <summary>
	''' Subtracts each item's Qty from InStock for items whose CategoryType is "Sale", and leaves
	''' other categories alone. For example, Qty 3 against InStock 10 leaves 7. One UPDATE runs per
	''' matching item.
	''' </summary>
	Private Sub UpdateStock()
		Dim c As cOrderItem
		Dim sSQL As String
		For iRow As Integer = 0 To cOrderDetails.Count - 1
			c = cOrderDetails.GetByIndex(iRow)
			If c.CategoryType = "Sale" Then
				sSQL = "UPDATE SaleItem SET InStock=InStock-" & c.Qty & " WHERE MenuId=" & c.MenuId
				ExecuteNonQuery(sSQL)
			End If
		Next
	End Sub

	''' <summary>
	''' Prints the receipt through ToReceipt on the printer mapped to "Receipt". An empty printer
	''' name ends the method here, without printing or marking. Errors from Print are shown in a
	''' message box as the full exception text.
	''' </summary>
	Public Sub PrintReceipt()
		Dim oPrinterDoc As New Drawing.Printing.PrintDocument
		AddHandler oPrinterDoc.PrintPage, AddressOf ToReceipt
		oPrinterDoc.PrinterSettings.PrinterName = getPrinterName("Receipt")
		If oPrinterDoc.PrinterSettings.PrinterName = "" Then Exit Sub
		Try
			oPrinterDoc.PrintController = m_PrintControl
			oPrinterDoc.Print()
		Catch exp As Exception
			MessageBox.Show(exp.ToString())
			Exit Sub
		Finally
			' The handler is removed even when Print throws. MarkPrintCheck is skipped after a
			' caught print error.
			RemoveHandler oPrinterDoc.PrintPage, AddressOf ToReceipt
		End Try
		' Reached only after Print returns without an exception, so only printed receipts are
		' marked.
		MarkPrintCheck(cOrder.OrderDate, cOrder.OrderId)
	End Sub
	''' <summary>
	''' Draws the receipt in this order: the heading from TextPrint, date and time, order number,
	''' optional customer block, the items, the money rows, the payment rows, and finally
	''' TextPrint's closing text. It reads sPLanguage for the receipt printer itself and clears it
	''' at the end. Every row advances the shared y by LineHeight.
	''' </summary>
	Private Sub ToReceipt(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
		Dim c As cOrderItem
		Dim bHeader As Boolean
		Dim g As Integer
		Dim n As Integer
		Dim oP As New cPayment
		sPLanguage = getPrintLanguage("Receipt")
		' The payment amounts for this order feed the tips row and the payment rows after Total.
		oP = oP.GetPayment(cOrder.OrderDate, cOrder.OrderId)
		Dim oP1 As New TextPrint
		oP1.PrintHeader(e)
		y = oP1.Y

		MyFont = New Font("Arial", 12, FontStyle.Regular)
		LineHeight = MyFont.GetHeight(e.Graphics)
		y += LineHeight
		e.Graphics.DrawString("===========================", MyFont, Brushes.Black, x, y)
		y += LineHeight

		e.Graphics.DrawString(cOrder.OrderDate & Space(4) & cOrder.OrderTime, MyFont, Brushes.Black, x, y)
		y += LineHeight

		MyFont = New Font("Arial", 19, FontStyle.Bold)
		LineHeight = MyFont.GetHeight(e.Graphics)
		e.Graphics.DrawString("# " & sCOrderId, MyFont, Brushes.Black, x, y)
		y += LineHeight

		MyFont = New Font("Arial", 12, FontStyle.Regular)
		LineHeight = MyFont.GetHeight(e.Graphics)
		Dim sLine As String = "==========================="
		Dim iLength As Integer = GetAdjustLength(sLine)
		e.Graphics.DrawString(sLine, MyFont, Brushes.Black, x, y)
		y += LineHeight
		MyFont = New Font("Arial", 13, FontStyle.Bold)
		LineHeight = MyFont.GetHeight(e.Graphics)
		' The customer name, and the rule under it, print only when sMyCustomer has non-blank
		' text.
		If sMyCustomer IsNot Nothing AndAlso sMyCustomer.Trim <> "" Then
			e.Graphics.DrawString(sMyCustomer, MyFont, Brushes.Black, x, y)
			y += LineHeight
			bHeader = True
		End If
		If bHeader Then
			MyFont = New Font("Arial", 13, FontStyle.Regular)
			LineHeight = MyFont.GetHeight(e.Graphics)
			sLine = "--------------------------------------------"
			iLength = GetAdjustLength(sLine)
			e.Graphics.DrawString(sLine, MyFont, Brushes.Black, x, y)
			y += LineHeight
		End If

		MyFont = New Font("Arial", 12, FontStyle.Regular)

		Dim english() As String
		Dim Chinese() As String
		Dim sPrintString As String
		Dim m, k As Integer
		Dim arrayPrint() As Char


		For m = 0 To cOrderDetails.Count - 1
			c = cOrderDetails.GetByIndex(m)
			' With gsPrintVoid set to "NO", voided items are left off the receipt entirely.
			' Otherwise they print with a dash line over them.
			If gsPrintVoid = "NO" And Trim(c.Status) = "Void" Then GoTo Next_Detail
			sPrintString = String.Empty
			sPrintString = c.English.Replace(Chr(13) & Chr(10), "|")
			arrayPrint = "|"
			english = sPrintString.Split(arrayPrint)

			sPrintString = c.Chinese.Replace(Chr(13) & Chr(10), "|")
			arrayPrint = "|"
			Chinese = sPrintString.Split(arrayPrint)
			' Missing Chinese lines are padded so that the index k is valid for both arrays. Trim
			' turns the padded Nothing entries into empty strings.
			If Chinese.Length < english.Length Then ReDim Preserve Chinese(english.Length - 1)
			k = 0
			For k = 0 To english.Length - 1
				Chinese(k) = Trim(Chinese(k))
				english(k) = english(k).Trim


				If k = 0 Then
					' First lines are cut to 20 characters so they fit beside the amount column; a
					' 25-character name keeps its first 20.
					If english(k).Length > 20 Then english(k) = english(k).Substring(0, 20)
					If Chinese(k).Length > 20 Then Chinese(k) = Chinese(k).Substring(0, 20)
					If Trim(c.Status) = "Void" Then e.Graphics.DrawString("-------------------------", MyFont, Brushes.Black, x, y)
					Select Case sPLanguage
						Case "Chinese"
							e.Graphics.DrawString(c.Qty.ToString & Space(2) & RemoveDall(Chinese(k)), MyFont, Brushes.Black, x, y)
						Case "English"
							e.Graphics.DrawString(c.Qty.ToString & Space(2) & RemoveDall(english(k)), MyFont, Brushes.Black, x, y)
						Case "Both"
							e.Graphics.DrawString(c.Qty.ToString & Space(2) & RemoveDall(Chinese(k)), MyFont, Brushes.Black, x, y)

							' In Both mode the English goes on its own line, indented by four
							' spaces, only when it differs from the Chinese. y is advanced first,
							' so the amount at x+210 lands on the English line.
							If Chinese(k).Trim <> english(k).Trim Then
								y += LineHeight
								If Trim(c.Status) = "Void" Then e.Graphics.DrawString("-------------------------", MyFont, Brushes.Black, x, y)
								e.Graphics.DrawString(Space(4) & RemoveDall(english(k)), MyFont, Brushes.Black, x, y)
							End If
					End Select
					' The amount is compared as a string, not a number: "12.50" sorts after "0.00"
					' and prints, while "0.00" and an empty value do not.
					If LTrim(Trim(c.sAmt)) > "0.00" Then
						e.Graphics.DrawString(c.sAmt.PadLeft(5), MyFont, Brushes.Black, x + 210, y)
					End If

					y += LineHeight
				Else
					' Later lines are indented four spaces and never truncated. The color-printer
					' branches draw the same black text as the others.
					MyFont = New Font("Arial", 12, FontStyle.Regular)
					LineHeight = MyFont.GetHeight(e.Graphics)
					If Trim(c.Status) = "Void" Then e.Graphics.DrawString("-------------------------", MyFont, Brushes.Black, x, y)
					Select Case sPLanguage
						Case "Chinese"
							MyFont = New Font("Arial", 12, FontStyle.Regular)
							If gColorPrinter <> "YES" Then
								e.Graphics.DrawString(Space(4) & Chinese(k), MyFont, Brushes.Black, x, y)
							Else
								e.Graphics.DrawString(Space(4) & Chinese(k), MyFont, Brushes.Black, x, y)
							End If
						Case "English"
							MyFont = New Font("Arial", 12, FontStyle.Regular)
							If gColorPrinter <> "YES" Then
								e.Graphics.DrawString(Space(4) & english(k), MyFont, Brushes.Black, x, y)
							Else
								e.Graphics.DrawString(Space(4) & english(k), MyFont, Brushes.Black, x, y)
							End If
						Case "Both"
							MyFont = New Font("Arial", 12, FontStyle.Regular)
							If gColorPrinter <> "YES" Then
								e.Graphics.DrawString(Space(4) & Chinese(k), MyFont, Brushes.Black, x, y)
							Else
								e.Graphics.DrawString(Space(4) & Chinese(k), MyFont, Brushes.Black, x, y)
							End If
							MyFont = New Font("Arial", 12, FontStyle.Regular)
							If Chinese(k).Trim <> english(k).Trim Then
								y += LineHeight
								If Trim(c.Status) = "Void" Then e.Graphics.DrawString("-------------------------", MyFont, Brushes.Black, x, y)
								If gColorPrinter <> "YES" Then
									e.Graphics.DrawString(Space(4) & english(k), MyFont, Brushes.Black, x, y)
								Else
									e.Graphics.DrawString(Space(4) & english(k), MyFont, Brushes.Black, x, y)
								End If

							End If
					End Select
					y += LineHeight
				End If
			Next
Next_Detail:
		Next

		' The totals switch to Courier New so the PadLeft(20) amounts line up in a fixed-width
		' column at x+20. LineHeight is not recomputed, so rows still step by the last Arial
		' height.
		MyFont = New Font("Courier New", 13, FontStyle.Bold)
		Dim sLine1 As String = DrawLine(22, "-"c)
		e.Graphics.DrawString(sLine1, MyFont, Brushes.Black, x, y)
		y += LineHeight

		e.Graphics.DrawString("Subtotal", MyFont, Brushes.Black, x, y)
		' dblSubTotal is formatted with two decimals; for example, 12.5 becomes "12.50",
		' right-aligned in 20 characters.
		e.Graphics.DrawString(String.Format("{0:f2}", dblSubTotal).PadLeft(20), MyFont, Brushes.Black, x + 20, y)
		y += LineHeight

		' The tax, discount, charge and tips rows print only when their amount is above zero;
		' Total always prints.
		If cOrder.Tax > 0 Then
			e.Graphics.DrawString("Tax", MyFont, Brushes.Black, x, y)
			e.Graphics.DrawString(String.Format("{0:f2}", cOrder.Tax).PadLeft(20), MyFont, Brushes.Black, x + 20, y)
			y += LineHeight
		End If

		If cOrder.DiscountAmt > 0 Then
			e.Graphics.DrawString(cOrder.DiscountDesc, MyFont, Brushes.Black, x, y)
			' The minus sign is added before padding, so a DiscountAmt of 2.5 shows as "-2.50"
			' within the same 20 columns.
			e.Graphics.DrawString(("-" & String.Format("{0:f2}", cOrder.DiscountAmt)).PadLeft(20), MyFont, Brushes.Black, x + 20, y)
			y += LineHeight
		End If

		If cOrder.ChargeAmt > 0 Then
			e.Graphics.DrawString(cOrder.ChargeDesc, MyFont, Brushes.Black, x, y)
			e.Graphics.DrawString(String.Format("{0:f2}", cOrder.ChargeAmt).PadLeft(20), MyFont, Brushes.Black, x + 20, y)
			y += LineHeight
		End If

		If oP.dTips > 0 Then
			e.Graphics.DrawString("Tips", MyFont, Brushes.Black, x, y)
			e.Graphics.DrawString(String.Format("{0:f2}", oP.dTips).PadLeft(20), MyFont, Brushes.Black, x + 20, y)
			y += LineHeight
		End If


		e.Graphics.DrawString("Total", MyFont, Brushes.Black, x, y)
		e.Graphics.DrawString(String.Format("{0:f2}", cOrder.Total).PadLeft(20), MyFont, Brushes.Black, x + 20, y)
		y += LineHeight

		' Each payment method with a positive amount gets a row, followed by any change given.
		' After a blank line, each stored credit card detail line prints as is.
		With oP
			If .dCash > 0 Then
				e.Graphics.DrawString("Cash", MyFont, Brushes.Black, x, y)
				e.Graphics.DrawString(String.Format("{0:f2}", .dCash).PadLeft(20), MyFont, Brushes.Black, x + 20, y)
				y += LineHeight
			End If
			If .dCheck > 0 Then
				e.Graphics.DrawString("Check", MyFont, Brushes.Black, x, y)
				e.Graphics.DrawString(String.Format("{0:f2}", .dCheck).PadLeft(20), MyFont, Brushes.Black, x + 20, y)
				y += LineHeight
			End If
			If .CreditCard > 0 Then
				e.Graphics.DrawString("Credit Card", MyFont, Brushes.Black, x, y)
				e.Graphics.DrawString(String.Format("{0:f2}", .CreditCard).PadLeft(20), MyFont, Brushes.Black, x + 20, y)
				y += LineHeight
			End If

			If .dGift > 0 Then
				e.Graphics.DrawString("Gift Card", MyFont, Brushes.Black, x, y)
				e.Graphics.DrawString(String.Format("{0:f2}", .dGift).PadLeft(20), MyFont, Brushes.Black, x + 20, y)
				y += LineHeight
			End If
			If .dCoupon > 0 Then
				e.Graphics.DrawString("Coupon", MyFont, Brushes.Black, x, y)
				e.Graphics.DrawString(String.Format("{0:f2}", .dCoupon).PadLeft(20), MyFont, Brushes.Black, x + 20, y)
				y += LineHeight
			End If
			If .dVIP > 0 Then
				e.Graphics.DrawString("VIP", MyFont, Brushes.Black, x, y)
				e.Graphics.DrawString(String.Format("{0:f2}", .dVIP).PadLeft(20), MyFont, Brushes.Black, x + 20, y)
				y += LineHeight
			End If

			If .dChange > 0 Then
				e.Graphics.DrawString("Change", MyFont, Brushes.Black, x, y)
				e.Graphics.DrawString(String.Format("{0:f2}", .dChange).PadLeft(20), MyFont, Brushes.Black, x + 20, y)
				y += LineHeight
			End If

			y += LineHeight

			For i = 0 To .aCreditCardDetail.Count - 1
				e.Graphics.DrawString(.aCreditCardDetail(i), MyFont, Brushes.Black, x, y)
				y += LineHeight
			Next
		End With
		' Cleared so that the next receipt reads the language afresh.
		sPLanguage = ""
		y += LineHeight
		' The closing text starts two line heights below y, which has already moved one extra line
		' down.
		oP1.PrintWord(e, y + (LineHeight * 2))

	End Sub
	''' <summary>
	''' Saves and then closes the form, whatever bSave holds after Save.
	''' </summary>
	Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
		Save()
		Me.Close()

	End Sub

	''' <summary>
	''' Readies the form for a new order. sCOrderId shows "New Order" and OrderId is 0, the date and
	''' time come from the current clock in short culture formats, and the discount, charge, tips
	''' and pay status are blanked. Items already in cOrderDetails stay, but their Status is cleared
	''' so that none counts as Void.
	''' </summary>
	Private Sub initOrder()
		sCOrderId = "New Order"
		With cOrder
			.OrderDate = Now.ToShortDateString.ToString
			.OrderTime = Now.ToShortTimeString.ToString
			.Discount = 0
			.DiscountDesc = ""
			.DiscountType = ""
			.Charge = 0
			.ChargeType = ""
			.PayStatus = ""
			.Tips = 0
			.OrderId = 0
		End With
		Dim c As cOrderItem
		For i = 0 To cOrderDetails.Count - 1
			c = cOrderDetails.GetByIndex(i)
			With c
				.Status = String.Empty
			End With
		Next
	End Sub
End Class
