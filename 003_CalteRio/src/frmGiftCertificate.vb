' Tops up gift-card balances from a touch-screen form. A card number is typed on the on-screen
' keys or ends with a '?', and the card is looked up. The operator then enters a holder name and
' an amount, which is added to the stored balance once a payment dialog reports nothing left to
' pay. Every on-screen key handler writes into whichever entry box sFocus names, and the boxes'
' Enter events keep sFocus up to date. showInfo must run before btnAdd_Click, because it sets bNew
' and the current total that the save relies on.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Drawing.Color
Imports System.Drawing.Image
Imports System.Drawing.Size
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Windows.Forms.Keys
Imports TouchScreenKeyboard

Public Class frmGiftCertificate

    ''' <summary>
    ''' Holds the text of the key just pressed; AssignFields appends it to the focused box and then
    ''' empties it, so it never carries more than one press.
    ''' </summary>
    Private sCInputData As String
    Private bUpperCase As Boolean
    ''' <summary>
    ''' Name of the box that receives keyboard input, written as the TextBox name without its
    ''' three-letter "txt" prefix ("MSR", "IssuedTo" or "AmtReceive"), so handlers can match it
    ''' against Name.Substring(3).
    ''' </summary>
    Private sFocus As String
    ''' <summary>
    ''' Digits typed so far for the amount; the whole string is reformatted on each key press, and
    ''' it is reset by showInfo, btnClear and btnDelete.
    ''' </summary>
    Private sTemp As String
    ''' <summary>
    ''' Set by showInfo and True only when no GiftCard row exists for the card; btnAdd_Click uses it
    ''' to choose INSERT over UPDATE.
    ''' </summary>
    Private bNew As Boolean
    ''' <summary>
    ''' Used only to find the employee name for the transaction records; the parameterless
    ''' constructor leaves it Nothing, and the lookup then searches with an empty password.
    ''' </summary>
    Private sPassWord As String

    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal sInPassWord As String)
        InitializeComponent()
        sPassWord = sInPassWord
    End Sub

    Private Sub frmGiftCertificate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Centres the panel; for example a 1024-wide form and an 800-wide panel give Left = 112.
        pMain.Left = (Me.Width - pMain.Width) / 2
        pMain.Top = (Me.Height - pMain.Height) / 2

        LanguageSwitch()

        ' Starts with the card-number box active so the first key presses go into it.
        sFocus = "MSR"
        txtMSR.Focus()
        bUpperCase = True
    End Sub

    Private Sub showInfo()
        Dim dBalance As Double
        pMain.Visible = True
        lblAmtReceive.Visible = True
        txtAmtReceive.Visible = True

        Try
            ' Looks the card up by its trimmed number; any trailing '?' stays part of the number.
            sSQL = "SELECT * FROM GiftCard WHERE CardId=?"
            OleDBCon.Open()
            cmd = New OleDbCommand(sSQL, OleDBCon)
            cmd.Parameters.AddWithValue("@CardId", Trim(txtMSR.Text))
            Dim dr As OleDbDataReader = cmd.ExecuteReader()
            If dr.Read Then
                ' A row with a blank f1 shows the new-card message, but keeps its stored balance
                ' and is updated in place.
                If dr("f1") & "" = "" Then
                    bNew = False
                    If Language = "Chinese" Then
                        lblMsg.Text = "建新的禮物卡"
                    Else
                        lblMsg.Text = "Create a new giftcard"
                    End If
                    txtTotAmt.Text = String.Format("{0:f2}", NullToZero(dr("Balance")))
                Else
                    bNew = False
                    If Language = "Chinese" Then
                        lblMsg.Text = "更新禮物卡"
                    Else
                        lblMsg.Text = "Update giftcard"
                    End If

                    ' An empty Balance gives 0.00 rather than a parse error.
                    If dr("Balance") & "" <> "" Then
                        dBalance = Double.Parse(dr("Balance") & "")
                    Else
                        dBalance = 0.0
                    End If
                    txtTotAmt.Text = String.Format("{0:f2}", dBalance)
                    txtIssuedTo.Text = dr("f1") & ""
                End If

            Else
                bNew = True
                If Language = "Chinese" Then
                    lblMsg.Text = "建新的禮物卡"
                Else
                    lblMsg.Text = "Create a new giftcard"
                End If
                txtTotAmt.Text = "0.00"
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs even when the query fails, so the connection is closed before the next Open
            ' elsewhere.
            OleDBCon.Close()
        End Try

        sCInputData = ""
        sTemp = ""
        ' btnAdd_Click refuses an amount of exactly "0.00", so the operator must type a new amount
        ' after every lookup.
        txtAmtReceive.Text = "0.00"
        txtAmtReceive.Focus()
    End Sub

    Private Sub btnDigit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn1.Click, Btn2.Click, Btn3.Click, Btn4.Click, _
                                                                                        Btn5.Click, Btn6.Click, Btn7.Click, btn8.Click, btn9.Click, Btn0.Click, _
                                                                                        btnSL.Click, btnDall.Click, btnCC.Click, btnPc.Click, btnQu.Click, btnCom.Click

        ' Every listed button appends its caption; the one captioned "Space" appends a blank
        ' instead.
        If CType(sender, Button).Text = "Space" Then sCInputData &= " " Else sCInputData &= CType(sender, Button).Text

        AssignFields()
    End Sub

    Private Sub AssignFields()

        Dim txtControls() As TextBox = {txtMSR, txtIssuedTo, txtAmtReceive}

        For i As Integer = 0 To txtControls.Length - 1
            ' Only the box whose name suffix equals sFocus receives the buffered key.
            If sFocus = txtControls(i).Name.Substring(3) Then
                Select Case sFocus
                    Case "MSR"
                        txtMSR.Text &= sCInputData
                    Case "IssuedTo"
                        txtIssuedTo.Text &= sCInputData
                    Case "AmtReceive"
                        ' Non-numeric keys are dropped for the amount, because the buffer is
                        ' cleared below either way. For example, pressing 1, 2 and 5 builds sTemp
                        ' "125", and the box shows FormatInputNum("125").
                        If IsNumeric(sCInputData) Then
                            sTemp &= sCInputData
                            txtAmtReceive.Text = FormatInputNum(sTemp)
                        End If
                End Select

                ' Moves the caret to the end so the next key press visibly follows the last
                ' character.
                txtControls(i).SelectionStart = txtControls(i).Text.Length
                txtControls(i).Focus()
                sCInputData = ""
                Exit For
            End If

        Next

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' Checks run in order: holder name, non-zero amount, numeric amount. Only then is the
        ' payment dialog shown.
        If Not ValidateIssuedTo() Then
            Exit Sub
        End If

        If txtAmtReceive.Text = "0.00" Then
            Exit Sub
        End If
        If Not IsNumeric(txtAmtReceive.Text) Then
            txtAmtReceive.Text = ""
            txtAmtReceive.Focus()
            Exit Sub
        End If

        Dim frmPay As New frmPay(txtMSR.Text, txtAmtReceive.Text)
        frmPay.ShowDialog(Me.ParentForm)
        ' Nothing is saved unless the payment form's balance reads exactly "0.00" after it closes.
        If Trim(frmPay.txtBalance.Text) = "0.00" Then
            ' The new balance is the shown total plus the amount received. For example, 25.00 +
            ' 50.00 is stored as the text "75.00".
            Dim dTotal As Double = Double.Parse(txtTotAmt.Text) + Double.Parse(txtAmtReceive.Text)
            If bNew = True Then
                ' Single quotes are doubled so names or card numbers containing them stay inside
                ' the SQL string literals.
                sSQL = "INSERT INTO GiftCard(CardId, Balance, f1) VALUES('" & txtMSR.Text.Replace("'", "''") & "','" & String.Format("{0:f2}", dTotal) & "','" & txtIssuedTo.Text.Replace("'", "''") & "')"
            Else
                sSQL = "UPDATE GiftCard SET Balance='" & String.Format("{0:f2}", dTotal) & "',f1='" & txtIssuedTo.Text.Replace("'", "''") & "' WHERE CardId = '" & txtMSR.Text.Replace("'", "''") & "'"
            End If
            ExecuteNonQuery(sSQL)

            'Get sales person name
            sSQL = "SELECT Name FROM Employee WHERE Passwd=?"
            Dim sName As String
            OleDBCon.Open()
            Dim cmd As New OleDbCommand(sSQL, OleDBCon)
            cmd.Parameters.AddWithValue("@Passwd", If(sPassWord, ""))
            Dim dr As OleDbDataReader = cmd.ExecuteReader()
            ' No matching employee leaves the name empty, and the records below are still written
            ' with an empty name.
            If dr.Read Then
                sName = dr("Name") & ""
            Else
                sName = ""
            End If
            OleDBCon.Close()

            'T2
            sSQL = "UPDATE T2 SET f6='" & sName.Replace("'", "''") & "' WHERE f1 = '" & txtMSR.Text.Replace("'", "''") & "'"
            ExecuteNonQuery(sSQL)

            'Add records to transactions
            sSQL = "INSERT INTO T7 (f1,f6,f2,f3,f4) VALUES ('" & txtMSR.Text.Replace("'", "''") & "','" & sName.Replace("'", "''") & "','"
            ' Date and time are stored as short strings in the current culture's format.
            sSQL &= txtAmtReceive.Text.Replace("'", "''") & "','" & Date.Today.ToShortDateString & "','" & DateTime.Now.ToShortTimeString & "')"

            ExecuteNonQuery(sSQL)

            ' Reloads the card so the total shows the new balance and bNew becomes False for any
            ' further top-up.
            showInfo()
        End If

    End Sub

    ''' <summary>
    ''' Shows a modal message and sends input back to the card box when the card number is blank.
    ''' </summary>
    Private Function ValidateMSR() As Boolean
        Dim message As String
        Dim result As Boolean = True

        If txtMSR.Text.Trim = "" Then

            If Language = "Chinese" Then
                message = "請輸入卡號!"
            Else
                message = "Invalid MSR !"
            End If

            Dim frmMessage As New frmMessage(message)
            frmMessage.ShowDialog(Me)
            sFocus = "MSR"
            txtMSR.Focus()
            result = False
        End If
        Return result
    End Function

    ''' <summary>
    ''' Unlike ValidateMSR, reports inline in lblIssuedToMsg; txtIssuedTo_TextChanged blanks the
    ''' message as soon as the name is edited.
    ''' </summary>
    Private Function ValidateIssuedTo() As Boolean

        If txtIssuedTo.Text.Trim = "" Then

            If Language = "Chinese" Then
                lblIssuedToMsg.Text = "請輸入持卡人"
            Else
                lblIssuedToMsg.Text = "Invalid Issued To !"
            End If

            sFocus = "IssuedTo"
            txtIssuedTo.Focus()
            Return False
        End If

        Return True
    End Function

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' Backspace acts only while the card box is active; in the other boxes it does nothing.
        Dim txtControls() As TextBox = {txtMSR}

        For i As Integer = 0 To txtControls.Length - 1
            If sFocus = txtControls(i).Name.Substring(3) Then
                BackSpace(txtControls(i))
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Always removes the last character, whatever the caret position; an empty box is left
    ''' unchanged.
    ''' </summary>
    Private Sub BackSpace(ByVal txtSelect As TextBox)


        txtSelect.Focus()

        If txtSelect.Text.Length > 0 Then
            txtSelect.Select(txtSelect.Text.Length - 1, 1)
            txtSelect.SelectedText = ""
        End If
    End Sub

    Private Sub Letter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn65.Click, Btn66.Click, Btn67.Click, Btn68.Click, _
                                                                                                Btn69.Click, Btn70.Click, Btn71.Click, Btn72.Click, _
                                                                                                Btn73.Click, Btn74.Click, Btn75.Click, Btn76.Click, _
                                                                                                Btn77.Click, Btn78.Click, Btn79.Click, Btn80.Click, _
                                                                                                Btn81.Click, Btn82.Click, Btn83.Click, Btn84.Click, _
                                                                                                Btn85.Click, Btn86.Click, Btn87.Click, Btn88.Click, _
                                                                                                btn89.Click, Btn90.Click

        ' The button name after its three-letter prefix is an ASCII code. For example, Btn65 gives
        ' Chr(65) "A", or Chr(97) "a" when lower case is on.
        Dim sKey As Object = Integer.Parse(CType(sender, Button).Name.Substring(3))
        If bUpperCase Then
            sCInputData &= Chr(sKey).ToString
        Else
            sCInputData &= Chr(sKey + 32).ToString
        End If

        AssignFields()
    End Sub

    Private Sub btnUpperCase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpperCase.Click
        Dim txtControls() As TextBox = {txtMSR, txtIssuedTo}

        ' Toggles the case used by Letter_Click; the button caption shows the mode now in effect.
        If bUpperCase Then
            bUpperCase = False
            btnUpperCase.Text = "LowerCase"
        Else
            bUpperCase = True
            btnUpperCase.Text = "UpperCase"
        End If

        For i As Integer = 0 To txtControls.Length - 1
            If sFocus = txtControls(i).Name.Substring(3) Then
                txtControls(i).Focus()
                Exit For
            End If
        Next
    End Sub

    Private Sub btnSpace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpace.Click
        ' Space is accepted only in the holder-name box.
        If sFocus = "IssuedTo" Then
            txtIssuedTo.Text &= " "
            txtIssuedTo.SelectionStart = txtIssuedTo.Text.Length
            txtIssuedTo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Runs on each box's Enter event and records the box in sFocus, so clicking or tabbing into a
    ''' box redirects the on-screen keys to it.
    ''' </summary>
    Private Sub btnField_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAmtReceive.Enter, txtIssuedTo.Enter, txtMSR.Enter
        Dim txtControls() As TextBox = {txtMSR, txtIssuedTo, txtAmtReceive}

        For i As Integer = 0 To txtControls.Length - 1
            sFocus = sender.Name.Substring(3)
            If sFocus = txtControls(i).Name.Substring(3) Then
                txtControls(i).Focus()
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' Empties only the active box and the amount digits. Emptying the card box also fires
    ''' txtMSR_TextChanged, which resets the whole form through Clear.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Dim txtControls() As TextBox = {txtMSR, txtIssuedTo, txtAmtReceive}

        sTemp = ""

        For i As Integer = 0 To txtControls.Length - 1
            If sFocus = txtControls(i).Name.Substring(3) Then
                txtControls(i).Focus()
                txtControls(i).Text = ""
                sCInputData = ""
                Exit For
            End If
        Next
    End Sub

    Private Sub btnLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeft.Click
        Dim txtControls() As TextBox = {txtMSR, txtTotAmt, txtIssuedTo, txtAmtReceive}

        For i As Integer = 0 To txtControls.Length - 1
            If sFocus = txtControls(i).Name.Substring(3) Then
                txtControls(i).Focus()
                ' At the start of the text the caret stays put; otherwise it moves one place left
                ' and selects that character.
                If txtControls(i).SelectionStart > 0 Then
                    txtControls(i).SelectionStart -= 1
                    txtControls(i).SelectionLength = 1
                    Exit For
                End If
            End If
        Next
    End Sub

    Private Sub btnRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRight.Click
        Dim txtControls() As TextBox = {txtMSR, txtTotAmt, txtIssuedTo, txtAmtReceive}

        For i As Integer = 0 To txtControls.Length - 1
            If sFocus = txtControls(i).Name.Substring(3) Then
                txtControls(i).Focus()
                txtControls(i).SelectionStart += 1
                txtControls(i).SelectionLength = 1
                Exit For
            End If
        Next
    End Sub

    Private Sub btnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnter.Click
        'MSR Validation
        If Not ValidateMSR() Then
            Panel1.Visible = False
            lblAmtReceive.Visible = False
            txtAmtReceive.Visible = False
        Else
            showInfo()
            Panel1.Visible = True
            lblAmtReceive.Visible = True
            txtAmtReceive.Visible = True
            ' Moving focus here fires the box's Enter event, so typing then goes to the holder
            ' name.
            txtIssuedTo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Empties every box and hides the amount entry, returning the form to its state before a card
    ''' lookup.
    ''' </summary>
    Private Sub Clear()
        Dim txtControls() As TextBox = {txtMSR, txtTotAmt, txtIssuedTo, txtAmtReceive}

        For i As Integer = 0 To txtControls.Length - 1
            txtControls(i).Text = ""
        Next
        sFocus = "MSR"
        txtMSR.Focus()
        Panel1.Visible = False
        lblAmtReceive.Visible = False
        txtAmtReceive.Visible = False
    End Sub

#Region "Language"

    ''' <summary>
    ''' Only the Chinese setting changes captions; any other language keeps the designer text.
    ''' </summary>
    Private Sub LanguageSwitch()
        If Language = "Chinese" Then
            lblMSR.Text = "卡號"
            lblTotalAmount.Text = "總金額"
            lblIssuedTo.Text = "持卡人"
            lblAmtReceive.Text = "續買額"
            btnAdd.Text = "加入"
            btnExit.ButtonText = "退出"
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Behaves the same as btnClear_Click.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim txtControls() As TextBox = {txtMSR, txtIssuedTo, txtAmtReceive}

        sTemp = ""

        For i As Integer = 0 To txtControls.Length - 1
            If sFocus = txtControls(i).Name.Substring(3) Then
                txtControls(i).Focus()
                txtControls(i).Text = ""
                sCInputData = ""
                Exit For
            End If
        Next
    End Sub

    Private Sub txtMSR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMSR.TextChanged
        If txtMSR.Text <> "" Then
            ' A trailing '?' starts the same lookup as the Enter button, so input ending with that
            ' character needs no button press.
            If txtMSR.Text.Substring(txtMSR.Text.Length - 1, 1) = "?" Then
                btnEnter_Click(sender, e)
            End If
        Else
            ' An emptied card box resets the whole form.
            Call Clear()
        End If

    End Sub

    Private Sub txtIssuedTo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIssuedTo.TextChanged
        lblIssuedToMsg.Text = ""
    End Sub

End Class
