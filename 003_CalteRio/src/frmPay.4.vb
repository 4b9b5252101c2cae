' Handles the payment side of a form: it records gift card purchase lines to the database and
' launches a card dialog for an amount capped at the remaining balance. A successful card result
' is added to shared lists before EnterAmt applies it. A pipe-separated customer string is split
' into separate fields, and the pay amount text is checked as it is typed.
Partial Public Class frmPay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one T2 row for each Label in PDetail with non-empty text, using sItem, the label's
    ''' Tag, its amount rounded to two places and the current date and time. After that, GiftCard is
    ''' updated with dReceived, dChange and 'Paid'.
    ''' </summary>
    Sub SavePurchaseGiftCard()
        Dim ctl As Control
        For Each ctl In PDetail.Controls
            If TypeOf ctl Is Label Then
                Dim valX As Double = 0.0
                'Label
                If ctl.Text <> "" Then
                    ' The label text must be numeric, because CDbl raises an exception otherwise.
                    valX = CDbl(ctl.Text)

                    sSQL = "INSERT INTO T2(f1,f2,f3,f4,f5)VALUES('" & Replace(sItem, "'", "''") & "','" & Replace(CStr(ctl.Tag), "'", "''") & "'," & Math.Round(valX, 2) & ",'" & Now.ToShortDateString & "','" & Now.ToShortTimeString & "')"
                    ExecuteNonQuery(sSQL)
                End If
            End If
        Next

        sSQL = "UPDATE GiftCard SET f2=" & dReceived & ",f4=" & dChange & ",f5='Paid'"
        ExecuteNonQuery(sSQL)

    End Sub

    Private Sub btnCreditCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreditCard.Click

        If Trim(txtPayAmt.Text) = "" Then
            If Language = "Chinese" Then
                MessageBox.Show("請輸入金額", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Please Enter Amount.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            txtPayAmt.Focus()
            Return
        End If

        Dim fAmt As Double
        Dim fCardAmt As Double
        Dim sTotal As String
        Dim sGrat As String

        ' Only empty text is rejected above, so non-numeric text in either box makes Double.Parse
        ' throw here.
        fCardAmt = Double.Parse(txtPayAmt.Text)
        fAmt = Double.Parse(txtBalance.Text)

        ' The charge is capped at the balance: paying 50 against a balance of 32.40 sends "32.40",
        ' while paying 20 sends "20.00".
        If fCardAmt > fAmt Then
            sTotal = txtBalance.Text
            CalcAndShowTotal()
        Else
            sTotal = String.Format("{0:f2}", fCardAmt)
        End If
        dTipsAmt = 0.0
        sGrat = "0.00"

        Dim frm As frmCredit = New frmCredit("Sale")
        frm.txtTotal.Text = sTotal
        frm.txtAmount.Text = sTotal
        frm.txtGrat.Text = sGrat
        If Not (cOrder Is Nothing) Then
            ' The ticket is the order date with its slashes removed, followed by the order id.
            frm.txtTicket.Text = cOrder.OrderDate.Replace("/", "") & cOrder.OrderId.ToString
        End If

        frm.ShowDialog(Me)
        ' After a successful charge, Exit is hidden, and the card name, troutd and number are
        ' appended to parallel lists before EnterAmt runs.
        If frm.bSuccess = True Then
            btnExit.Visible = False
            sCPayType = frm.sCardName
            aCreditCardType.Add(sCPayType) 'Credit card type
            aTroutD.Add(frm.sTroutD) 'Credit Card troutd
            sCCreditCardNum = frm.sCardNum ' Credit card number
            aCreditCardNum.Add(sCCreditCardNum) ' Add credit card number in the list
            EnterAmt()
        End If
        frm.Dispose()
        txtPayAmt.Focus()

    End Sub

    Public Sub SplitAddress(ByVal sIn As String)

        Dim temp As String = sIn
        Dim words As String() = temp.Split(New Char() {"|"c})

        ' The fields are filled only when there are exactly three parts; any other count leaves
        ' them unchanged.
        If words.Length = 3 Then
            sMyCustomer = words(0).Trim
            sMyAddress = words(1).Trim
            sMyCityStateZip = words(2).Trim
        End If
    End Sub

    Private Sub txtPayAmt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPayAmt.TextChanged
        On Error GoTo L0
        If Trim(txtPayAmt.Text) <> "" Then
            ' The value is parsed only to validate it and is then discarded; a conversion error
            ' jumps to L0, which shows the format message.
            Dim dbl As Decimal = Convert.ToDecimal(txtPayAmt.Text)
        End If

        Exit Sub
L0:
        If Language = "Chinese" Then
            MessageBox.Show("金額格式不正確：必須 ####.##", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("Incorrect Amount Format: Amount Must Be ####.##", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()
    End Sub

End Class
