''' <summary>
''' A touch keypad form that takes a gift card id and a payment amount, checks the card against the
''' GiftCard table and caps the amount at the card's balance. Keypad buttons write into whichever
''' text box sFocus names, and the Enter event of each box updates sFocus. Enter, or a card id
''' ending in "?", validates the card, then shows the balance panel and the Done button. Done reads
''' the balance again and hands back the amount and card id through the shared fields. Each query
''' opens and closes the shared OleDBCon connection itself.
''' </summary>
Public Class frmPayGiftCard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' sInput holds the characters from the current button press; sTmp collects the raw digits
    ''' typed for the amount, so FormatInputNum can reformat the whole run on each press.
    ''' </summary>
    Private sInput, sTmp As String
    Private bUpperCase As Boolean
    ''' <summary>
    ''' Holds the active box's name without its three-letter prefix ("MSR" or "PayAmt"); every
    ''' keypad handler compares it with the tbZone names to find its target.
    ''' </summary>
    Private sFocus As String
    Private sMessage As String 'Message prompt language.
    ''' <summary>
    ''' Shared so the caller can read the result after the form closes: Done sets both fields, and
    ''' Cancel sets sMSR to "".
    ''' </summary>
    Shared Public sPayAmt, sMSR As String
    
    Public Sub New(ByVal sPayAmt)
        InitializeComponent()
        ' The starting amount goes only into the text box and not into sTmp, so the first keypad
        ' digit replaces it with a new formatted amount.
        txtPayAmt.Text = sPayAmt
    End Sub

    Private Sub frmPayGiftCard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        pMain.Left = (Me.Width - pMain.Width) / 2
        pMain.Top = (Me.Height - pMain.Height) / 2
        LanguageSwitch()
        ' The balance panel and Done stay hidden until a card id passes btnEnter_Click, so Done
        ' cannot be pressed for an unchecked card.
        Panel1.Visible = False
        btnDone.Visible = False
        sFocus = "MSR"
        txtMSR.Focus()
        bUpperCase = True
    End Sub

    Private Sub showInfo()
        Try
            ' SUM always returns one row, so rs.Read succeeds; when no card matches, the null sum
            ' goes through NullToZero before parsing.
            sSQL = "SELECT SUM(Balance) FROM GiftCard WHERE CardId=?"
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            cmd.Parameters.AddWithValue("@CardId", Trim(txtMSR.Text))
            Dim rs As OleDb.OleDbDataReader
            rs = cmd.ExecuteReader
            If rs.Read Then
                txtBalance.Text = String.Format("{0:f2}", Double.Parse(NullToZero(rs.Item(0))))
            End If
            ' Caps the payment at the balance: for example, a pay amount of 50.00 with a balance
            ' of 32.50 becomes 32.50. A parse failure, such as an empty amount, shows a message
            ' box, and Finally still closes the connection.
            If Double.Parse(txtPayAmt.Text) > Double.Parse(txtBalance.Text) Then
                txtPayAmt.Text = txtBalance.Text
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            OleDBCon.Close()
        End Try
    End Sub

    Private Sub btnDigit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn0.Click, Btn1.Click, Btn3.Click, Btn2.Click, Btn4.Click, Btn5.Click, Btn6.Click, Btn7.Click, btn8.Click, btn9.Click, btnCom.Click, btnDall.Click, btnPc.Click, btnSL.Click, btnCC.Click, btnQu.Click
        ' The button's caption is the character it enters.
        sInput = CType(sender, Button).Text
        AssignFields()
        sInput = "" 'reset back to "".  don't forget that it has changed now
    End Sub

    Private Sub AssignFields()
        Dim tbZone() As TextBox = {txtMSR, txtPayAmt}

        For i = 0 To tbZone.Length - 1
            ' Finds the text box whose name matches sFocus.
            If sFocus = tbZone(i).Name.Substring(3) Then '3 letter intital (e.g. "txtFirstName"(txt)
                Select Case sFocus
                    Case "MSR"
                        txtMSR.Text &= sInput
                    Case "PayAmt"
                        ' The amount box takes only numeric input, so letter and symbol presses
                        ' are ignored there.
                        If IsNumeric(sInput) Then
                            sTmp &= sInput
                            txtPayAmt.Text = FormatInputNum(sTmp)
                        End If
                End Select

                ' Moves the caret to the end so the box shows the newest input.
                tbZone(i).SelectionStart = tbZone(i).Text.Length
                tbZone(i).Focus()  'now that it has a value, focus it so that someone can begin to work with it
                Exit For
            End If
        Next
    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        ' Runs the balance query again so the amount is capped against the current balance before
        ' it is published.
        showInfo()
        sPayAmt = txtPayAmt.Text
        sMSR = txtMSR.Text
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns True when any GiftCard row has exactly this text, which is not trimmed here as it is
    ''' in showInfo. After a database error it shows the message and returns the default False.
    ''' </summary>
    Private Function ValidCardId() As Boolean
        sSQL = "SELECT * FROM GiftCard WHERE CardId = ?"
        Try
            OleDBCon.Open()
            cmd = New OleDb.OleDbCommand(sSQL, OleDBCon)
            cmd.Parameters.AddWithValue("@CardId", txtMSR.Text)
            Dim rs As OleDb.OleDbDataReader
            rs = cmd.ExecuteReader
            If rs.Read Then
                ValidCardId = True
            Else
                ValidCardId = False
            End If
            OleDBCon.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Data base error")
        Finally
            OleDBCon.Close()
        End Try
    End Function

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
        ' sMSR is blanked even after Close, so the caller sees no card after a cancel.
        sMSR = ""
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        If sFocus = "MSR" Then
            BackSpace(txtMSR)
        Else
            BackSpace(txtPayAmt)
            If Len(sTmp) > 0 Then sTmp = sTmp.Substring(0, sTmp.Length - 1)
        End If
    End Sub

    Private Sub BackSpace(ByVal txtSelect As TextBox)
        txtSelect.Focus()   'setting focus will give tis change / if it's already in focus then this just gives the user a nice blinker
        If txtSelect.Text.Length > 0 Then
            ' Always removes the last character, whatever the caret position.
            txtSelect.Select(txtSelect.Text.Length - 1, 1)
            txtSelect.SelectedText = ""
        End If
    End Sub

    Private Sub Letter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn65.Click, Btn66.Click, Btn67.Click, Btn68.Click, Btn69.Click, Btn70.Click, Btn71.Click, Btn72.Click, Btn73.Click, Btn74.Click, Btn75.Click, Btn76.Click, Btn77.Click, Btn78.Click, Btn79.Click, Btn80.Click, Btn81.Click, Btn82.Click, Btn83.Click, Btn84.Click, Btn85.Click, Btn86.Click, Btn87.Click, Btn88.Click, btn89.Click, Btn90.Click
        Dim iLetter As Object
        ' Button names carry a character code: Btn65 gives 65, so "A" in upper case, and 65 + 32 =
        ' 97, so "a" in lower case.
        iLetter = Integer.Parse(CType(sender, Button).Name.Substring(3)) 'Name in format of Btn##
        If bUpperCase Then
            sInput &= Chr(iLetter).ToString
        Else
            sInput &= Chr(iLetter + 32).ToString
        End If
        AssignFields()
    End Sub

    Private Sub btnUpperCase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpperCase.Click
        Dim tbZone() As TextBox = {txtMSR, txtPayAmt}

        ' Flips the case mode and updates the button caption, then gives focus back to the active
        ' field.
        If bUpperCase Then
            bUpperCase = False
            btnUpperCase.Text = "LowerCase"
        Else
            bUpperCase = True
            btnUpperCase.Text = "UpperCase"
        End If

        For i = 0 To tbZone.Length - 1
            If sFocus = tbZone(i).Name.Substring(3) Then '3 letter intital (e.g. "txtFirstName"(txt)
                tbZone(i).Focus()  'now that it has a value, focus it so that someone can begin to work with it
                Exit For
            End If
        Next
    End Sub

    Private Sub btnField_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMSR.Enter, txtPayAmt.Enter
        Dim tbZone() As TextBox = {txtMSR, txtPayAmt}

        For i = 0 To tbZone.Length - 1
            'just another way to get the focus name
            sFocus = sender.Name.Substring(3)   '3 letter intital (e.g. "txtFirstName"(txt)

            If sFocus = tbZone(i).Name.Substring(3) Then
                tbZone(i).Focus()  'give the user a nice pulsating blinker
                sInput = ""
                Exit For
            End If
        Next
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Dim tbZone() As TextBox = {txtMSR, txtPayAmt}

        For i = 0 To tbZone.Length - 1
            ' Empties only the active field and resets both input buffers.
            If sFocus = tbZone(i).Name.Substring(3) Then '3 letter intital (e.g. "txtFirstName"(txt)
                tbZone(i).Focus()  'now that it has a value, focus it so that someone can begin to work with it
                tbZone(i).Text = ""
                sInput = ""
                sTmp = ""
                Exit For
            End If
        Next
    End Sub

    Private Sub btnLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeft.Click
        Dim tbZone() As TextBox = {txtMSR, txtPayAmt}

        For i = 0 To tbZone.Length - 1
            If sFocus = tbZone(i).Name.Substring(3) Then '3 letter intital (e.g. "txtFirstName"(txt)
                tbZone(i).Focus()  'now that it has a value, focus it so that someone can begin to work with it
                ' Moves back one character and selects it; does nothing when the caret is already
                ' at the start.
                If tbZone(i).SelectionStart > 0 Then
                    tbZone(i).SelectionStart = tbZone(i).SelectionStart - 1
                    tbZone(i).SelectionLength = 1
                    Exit For
                End If
            End If
        Next
    End Sub

    Private Sub btnRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRight.Click
        Dim tbZone() As TextBox = {txtMSR, txtPayAmt}

        For i = 0 To tbZone.Length - 1
            If sFocus = tbZone(i).Name.Substring(3) Then '3 letter intital (e.g. "txtFirstName"(txt)
                tbZone(i).Focus()  'now that it has a value, focus it so that someone can begin to work with it
                ' Moves the selection forward one character.
                tbZone(i).SelectionStart = tbZone(i).SelectionStart + 1
                tbZone(i).SelectionLength = 1
                Exit For
            End If
        Next
    End Sub

    Private Sub btnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnter.Click
        ' Or evaluates both sides, so ValidCardId runs its query even when the card id is blank.
        If txtMSR.Text.Trim = "" Or ValidCardId() = False Then
            If Language = "Chinese" Then
                sMessage = "卡號無效 !"
            Else
                sMessage = "Invalid MSR !"
            End If
            Dim frm2 = New frmMessage(sMessage)
            frm2.ShowDialog(Me)
            ' Clearing the box fires txtMSR_TextChanged, which hides the panel as well.
            txtMSR.Text = ""
            sFocus = "MSR"
            txtMSR.Focus()
            Panel1.Visible = False
            btnDone.Visible = False
        Else
            Panel1.Visible = True
            btnDone.Visible = True
            ' Fills in the balance and caps the amount before focus moves to the amount box.
            showInfo()
            txtPayAmt.Focus()
        End If
    End Sub

    Private Sub Clear()
        ' Resets both fields and returns focus to the card id box.
        txtMSR.Text = ""
        txtPayAmt.Text = ""
        sFocus = "MSR"
        txtMSR.Focus()
    End Sub

    Private Sub LanguageSwitch()
        ' Only Chinese replaces the captions; otherwise the designer text stays.
        If Language = "Chinese" Then
            lblMSR.Text = "卡號"
            lblBalance.Text = "現有金額"
            lblPayAmt.Text = "支付金額"
            btnDone.Text = "完成"
            btnCancel.Text = "取消"
        End If
    End Sub

    Private Sub txtMSR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMSR.TextChanged
        ' Any edit to the card id hides the balance and Done, so the card must go through Enter
        ' again.
        Panel1.Visible = False
        btnDone.Visible = False
        If txtMSR.Text <> "" Then
            ' A trailing "?" runs Enter automatically; the card id is validated with the "?" still
            ' in the text.
            If txtMSR.Text.Substring(txtMSR.Text.Length - 1, 1) = "?" Then
                btnEnter_Click(sender, e)
            End If
        End If

    End Sub

End Class
