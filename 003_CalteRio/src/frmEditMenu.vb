''' <summary>
''' Edits one order item's modifier lines and tax flag. The item's English and Chinese texts are
''' split into lines: the first line is the menu name and each later line becomes a toggle button in
''' pnlModifier, tagged with a cEditedModifier. Each modifier's price is read from its "($...)"
''' suffix and subtracted from the item price, so dblMenuPrice holds the base price. Add appends new
''' modifiers and Remove drops highlighted ones. Finish adds any pending entry, then Save rebuilds
''' the item's texts, Price and Amt from the base price and the buttons left, in panel order.
''' </summary>
Public Class frmEditMenu
    Private cItem As cOrderItem
    Private iPanelWidth As Integer
    Private sEnglish() As String
    Private sChinese() As String
    Private dblMenuPrice As Double = 0
    Public Sub New(ByVal cSelItem As cOrderItem)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        cItem = cSelItem
    End Sub


    Private Sub frmEditMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        init()
        LanguageSwitch()
    End Sub

    Private Sub init()
        ' Captured once so every modifier button, loaded or added, is sized to the panel width
        ' minus 2.
        iPanelWidth = pnlModifier.Width

        Dim sTempString As String = String.Empty
        ' Line breaks become "|" before splitting, so a "|" typed inside a name also splits it
        ' into separate lines.
        sTempString = cItem.English.Replace(vbCrLf, "|")
        sEnglish = sTempString.Split("|".ToCharArray)
        sTempString = cItem.Chinese.Replace(vbCrLf, "|")
        ' sChinese is indexed in step with sEnglish in BindModifier and Save, so both texts need
        ' at least as many lines as the English one.
        sChinese = sTempString.Split("|".ToCharArray)

        If sEnglish.Length = 0 Then Me.Close()
        ' With only the name line there are no modifiers, so the whole stored price is the base
        ' price; BindModifier sets dblMenuPrice itself in the other case.
        If sEnglish.Length = 1 Then dblMenuPrice = cItem.Price
        If sEnglish.Length > 1 Then BindModifier(pnlModifier)

        If Language = "English" Then
            lblMenu.Text = Trim((sEnglish(0)))
        Else
            lblMenu.Text = Trim((sChinese(0)))
        End If

        ' Only "Y" counts as taxed; Save writes back "Y" or an empty string.
        If cItem.Tax = "Y" Then
            chkTaxYES.Checked = True
        Else
            chkTaxNo.Checked = True
        End If

        txtEnglish.Focus()
        txtEnglish.Text = ""
        txtChinese.Text = ""
        txtPrice.Text = ""
    End Sub

    Private Sub BindModifier(ByVal myPanel As CalteRio.FlowLayout.PanelFlowLayout)
        Dim iButtonHeight As Integer = 26
        Dim iDotIndex, iCloseBracket As Integer
        iDotIndex = -1
        iCloseBracket = -1
        Dim dblPrice As Double = 0
        ' Starts from the full item price; each modifier's parsed price is subtracted below. For
        ' example, Price 12.50 with lines "Beef ($2.00)" and "No onion" leaves a base of 10.50.
        dblMenuPrice = cItem.Price
        Dim iCnt As Integer
        Dim sModifierText, sPriceText As String
        Dim cIt As cEditedModifier
        Dim oButton As Button
        For iCnt = 1 To sEnglish.Length - 1
            cIt = New cEditedModifier
            cIt.English = sEnglish(iCnt)
            cIt.Chinese = sChinese(iCnt)
            sModifierText = ""
            If Language = "English" Then
                sModifierText = "  " & sEnglish(iCnt)
            Else
                sModifierText = "  " & sChinese(iCnt)
            End If

            ' The price is read from a "($" ... ")" suffix in the displayed-language text, so that
            ' text must carry the same suffix btnAdd_Click writes. A "DISC:" line (frmDiscItem)
            ' carries the line discount, which is not part of Price, so it is priced 0.
            iDotIndex = sModifierText.IndexOf("($")
            dblPrice = 0
            ' InStr returns 0 when "DISC:" is absent, so only non-discount lines with a "($"
            ' marker are parsed.
            If iDotIndex <> -1 AndAlso InStr(sModifierText, "DISC:") = 0 Then
                sPriceText = sModifierText.Substring(iDotIndex + 2)
                iCloseBracket = sPriceText.IndexOf(")")
                ' Takes the text between "($" and the next ")"; "  Extra rice ($1.50)" gives 1.50.
                dblPrice = CDbl(sPriceText.Substring(0, iCloseBracket))
            End If

            cIt.Price = dblPrice
            dblMenuPrice = dblMenuPrice - dblPrice
            oButton = New Button
            oButton.Text = sModifierText
            oButton.Tag = cIt
            oButton.Height = iButtonHeight
            oButton.Width = iPanelWidth - 2
            oButton.TextAlign = ContentAlignment.MiddleLeft
            oButton.FlatStyle = FlatStyle.Standard
            ' Clicking toggles the button's selection colour, which btnRemove reads.
            AddHandler oButton.Click, AddressOf itemButton_Click
            myPanel.Controls.Add(oButton)
            cIt = Nothing
            iDotIndex = -1
            iCloseBracket = -1
            dblPrice = 0
            sPriceText = ""
        Next
    End Sub

    Private Sub itemButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim oButton As Button
        oButton = DirectCast(sender, Button)
        ' LightGreen marks a selected button. Any other colour, including the default, counts as
        ' unselected.
        If oButton.BackColor.Equals(Color.LightGreen) Then
            oButton.BackColor = Color.White
        Else
            oButton.BackColor = Color.LightGreen
        End If
    End Sub

    Private Sub btnFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinish.Click
        ' Text still in the input boxes is added as a modifier before saving. btnAdd_Click returns
        ' at once when the English box is blank, so Finish then just saves.
        btnAdd_Click(sender, e)
        Save()
        Close()
    End Sub

    Private Sub Save()
        Dim dblPrice As Double = 0
        Dim cModifier As cEditedModifier
        Dim oControl As Control
        Dim oButton As Button
        Dim sEng As String = sEnglish(0)
        Dim sChi As String = sChinese(0)
        ' The new price is the base price plus the price of every button left in the panel. For
        ' example, 10.50 + 2.00 = 12.50.
        dblPrice = dblPrice + dblMenuPrice
        For Each oControl In pnlModifier.Controls
            If TypeOf oControl Is Button Then
                oButton = CType(oControl, Button)
                cModifier = CType(oButton.Tag, cEditedModifier)
                dblPrice = dblPrice + cModifier.Price
                ' Modifier lines are indented five spaces. BindModifier finds "($" anywhere in a
                ' line, so the indent does not affect price parsing when the item is edited again.
                sEng = sEng & vbCrLf & Space(5) & Trim(cModifier.English)
                sChi = sChi & vbCrLf & Space(5) & Trim(cModifier.Chinese)
            End If
        Next
        With cItem
            ' When a discount is present, the discount fields are cleared before Price and Amt are
            ' set.
            If cItem.DiscAmt > 0 Then
                .DiscChinese = ""
                .DiscEnglish = ""
                .DiscAmt = 0
                .DiscMO = 0
                .DiscPC = 0
            End If
            .Price = dblPrice
            ' Amt follows the new unit price; with Qty 2 and Price 12.50 it becomes 25.00.
            .Amt = dblPrice * .Qty

            .English = sEng
            .Chinese = sChi
            If chkTaxYES.Checked Then
                .Tax = "Y"
            Else
                .Tax = ""
            End If
        End With
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Dim aList As New ArrayList
        Dim oControl As Control
        Dim oButton As Button
        Dim cColor As Color
        ' Collects the unselected buttons; the panel is then cleared and refilled with them in
        ' their original order.
        For Each oControl In pnlModifier.Controls
            If TypeOf oControl Is Button Then
                cColor = oControl.BackColor
                If Not cColor.Equals(Color.LightGreen) Then
                    oButton = CType(oControl, Button)
                    aList.Add(oButton)
                End If
            End If
        Next

        pnlModifier.Controls.Clear()
        Dim iCnt As Integer = 0
        For iCnt = 0 To aList.Count - 1
            oButton = CType(aList(iCnt), Button)
            pnlModifier.Controls.Add(oButton)
        Next
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' An empty English name cancels the add. A blank Chinese name copies the English one.
        If Trim(txtEnglish.Text) = "" Then Exit Sub
        If Trim(txtChinese.Text) = "" Then txtChinese.Text = txtEnglish.Text
        ' A blank or lone "." price becomes "0.00" so the CDbl below can convert it.
        If Trim(txtPrice.Text) = "" Or Trim(txtPrice.Text) = "." Then txtPrice.Text = "0.00"

        Dim sModifierText As String = ""
        Dim cIt As New cEditedModifier
        If Language = "Chinese" Then
            sModifierText = Space(7) & txtChinese.Text
        Else
            sModifierText = Space(7) & txtEnglish.Text
        End If

        With cIt
            .English = Trim(txtEnglish.Text)
            .Chinese = Trim(txtChinese.Text)
            .Price = CDbl(txtPrice.Text)
        End With

        If txtPrice.Text <> "" Then
            If CDbl(txtPrice.Text) <> 0 Then
                ' The "($...)" suffix is added only for a nonzero price. Zero-priced modifiers
                ' therefore parse as 0 when the item is reopened.
                sModifierText = sModifierText & " ($" & txtPrice.Text & ")"
                cIt.English = cIt.English & " ($" & txtPrice.Text & ")"
                cIt.Chinese = cIt.Chinese & " ($" & txtPrice.Text & ")"
            End If
        End If

        Dim iButtonHeight As Integer = 26
        Dim oButton As New Button
        oButton.Text = sModifierText
        oButton.Tag = cIt
        oButton.Height = iButtonHeight
        oButton.Width = iPanelWidth - 2
        oButton.TextAlign = ContentAlignment.BottomLeft
        oButton.FlatStyle = FlatStyle.Standard
        AddHandler oButton.Click, AddressOf itemButton_Click
        Dim aList As New ArrayList
        Dim oControl As Control
        Dim oEditbutton As Button
        ' The existing buttons are gathered and the new one is put last, so the panel keeps its
        ' order with the new modifier at the end.
        For Each oControl In pnlModifier.Controls
            If TypeOf oControl Is Button Then
                oEditbutton = CType(oControl, Button)
                aList.Add(oEditbutton)
            End If
        Next
        aList.Add(oButton)
        pnlModifier.Controls.Clear()
        Dim iCnt As Integer = 0
        For iCnt = 0 To aList.Count - 1
            oEditbutton = CType(aList(iCnt), Button)
            pnlModifier.Controls.Add(oEditbutton)
        Next

        ' Clears the inputs for the next entry and puts the cursor back on the English box.
        txtEnglish.Focus()
        txtEnglish.Text = ""
        txtChinese.Text = ""
        txtPrice.Text = ""

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closes without calling Save, so cItem keeps the values it had when the form opened.
        Dispose()
    End Sub

    Private Sub LanguageSwitch()
        If Language = "Chinese" Then
            lblEnglish.Text = "英文名"
            lblChinese.Text = "中文名"
            lblPrice.Text = "金额"
            lblTax.Text = "加稅"
            btnAdd.Text = "增加"
            btnRemove.ButtonText = "删除"
            btnFinish.ButtonText = "完成"
            btnCancel.ButtonText = "取消"
        End If
    End Sub

    Private Sub Keyboardcontrol1_UserKeyPressed(ByVal sender As System.Object, ByVal e As KeyboardClassLibrary.KeyboardEventArgs) Handles Keyboardcontrol1.UserKeyPressed
        ' Forwards each on-screen keyboard key to the focused control, so txtPrice_KeyPress
        ' filters these keys too.
        SendKeys.Send(e.KeyboardKeyPressed)
    End Sub

    Private Sub txtPrice_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrice.KeyPress
        Dim txt As TextBox = CType(sender, TextBox)
        ' Digits and control keys such as Backspace pass through. One decimal point is allowed,
        ' and any other key is suppressed through e.Handled.
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            Return
        End If

        If e.KeyChar = "." And txt.Text.IndexOf(".") = -1 Then
            Return
        End If
        e.Handled = True
    End Sub

End Class
