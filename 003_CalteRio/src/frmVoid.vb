''' <summary>
''' Collects a void reason through an on-screen keyboard and records which of three outcomes closed
''' the form. Digit, symbol and letter buttons append to txtVoidReason. The arrow, delete and back
''' buttons use the one-character selection that each handler leaves behind as a cursor. The exit,
''' single-item and void-all buttons store a response string and the trimmed reason in the shared
''' fields, then close the form. Those shared fields outlive the form instance, so the result is
''' still available after Close.
''' </summary>
Public Class frmVoid
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Emptied on cancel; otherwise holds the trimmed text, which may be empty if nothing was
    ''' typed.
    ''' </summary>
    Public Shared sVoidReason As String
    ''' <summary>
    ''' Set to "Cancel", "Select" or "VoidAll" by the three closing buttons.
    ''' </summary>
    Public Shared sResponse As String

    ''' <summary>
    ''' Starts False, so letters are lowercase until btnUpperCase is first pressed.
    ''' </summary>
    Private bUpperCase As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub
    Private Sub frmVoid_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Centres the key panel in the form's current size.
        pMain.Left = (Me.Width - pMain.Width) / 2
        pMain.Top = (Me.Height - pMain.Height) / 2
        txtVoidReason.Focus()

        LanguageSwitch()
    End Sub
    Private Sub btnDigit_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                Handles _
            btn8.Click, Btn7.Click, Btn6.Click, Btn5.Click, Btn4.Click, Btn3.Click, Btn2.Click, Btn1.Click, _
            btnCom.Click, btnSpace.Click, btnPc.Click, btnDall.Click, btnPound.Click, btnSL.Click, _
            btn9.Click, Btn0.Click, btnAv.Click, btnBlvd.Click, btnSt.Click
        ' The space key's caption is the word "Space", so it needs its own case; every other key
        ' appends its caption as it stands.
        If DirectCast(sender, Button).Text = "Space" Then
            txtVoidReason.Text += " "
        Else
            txtVoidReason.Text += DirectCast(sender, Button).Text
        End If

        txtVoidReason.Focus()
        ' Setting the position past the end puts the caret after the last character, so later Left
        ' presses start from the end.
        txtVoidReason.SelectionStart = txtVoidReason.Text.Length + 1
        txtVoidReason.SelectionLength = 1

    End Sub

    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.Click
        txtVoidReason.Focus()
        If txtVoidReason.Text.Length > 0 Then
            txtVoidReason.Select(txtVoidReason.Text.Length - 1, 1)
            txtVoidReason.SelectedText = ""
        End If
    End Sub

    Private Sub Letter_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
           Handles _
            Btn65.Click, Btn66.Click, Btn67.Click, Btn68.Click, Btn69.Click, Btn70.Click, Btn71.Click, Btn72.Click, Btn73.Click, _
             Btn74.Click, Btn75.Click, Btn76.Click, Btn77.Click, Btn78.Click, Btn79.Click, Btn80.Click, Btn81.Click, Btn82.Click, Btn83.Click, _
            Btn84.Click, Btn85.Click, Btn86.Click, Btn87.Click, Btn88.Click, Btn90.Click, btn89.Click
        Dim iCode As Object
        ' The character code comes from the button name after its three-letter prefix, so "Btn65"
        ' gives 65 and "btn89" gives 89 whatever the prefix's case.
        iCode = Integer.Parse(DirectCast(sender, Button).Name.Substring(3))
        If bUpperCase Then
            txtVoidReason.Text += Chr(CInt(iCode)).ToString
        Else
            ' Adding 32 moves an uppercase code to its lowercase letter, so 65 "A" becomes 97 "a".
            txtVoidReason.Text += Chr(CInt(iCode + 32)).ToString

        End If

        txtVoidReason.Focus()
        txtVoidReason.SelectionStart = txtVoidReason.Text.Length + 1
        txtVoidReason.SelectionLength = 1

    End Sub
    Private Sub btnUpperCase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpperCase.Click

        If bUpperCase Then
            bUpperCase = False
            btnUpperCase.Text = "LowerCase"
        Else
            bUpperCase = True
            btnUpperCase.Text = "UpperCase"
        End If

    End Sub
    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtVoidReason.Text = ""
        txtVoidReason.Focus()
    End Sub
    Private Sub btnLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLeft.Click
        txtVoidReason.Focus()
        ' With one character selected, moving the start back shifts the highlight left; for "ABC"
        ' with "C" selected the start goes from 2 to 1, highlighting "B".
        If txtVoidReason.SelectionLength > 0 Then
            If txtVoidReason.SelectionStart > 1 Then
                txtVoidReason.SelectionStart -= 1
            Else
                txtVoidReason.SelectionStart = 0
            End If
        End If
        ' With nothing selected, the cursor jumps to the last character.
        If txtVoidReason.SelectionLength = 0 And txtVoidReason.Text.Length > 0 Then
            txtVoidReason.SelectionStart = txtVoidReason.Text.Length - 1
        End If
        txtVoidReason.SelectionLength = 1
    End Sub
    Private Sub btnRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRight.Click
        txtVoidReason.Focus()
        ' Each press moves the one-character highlight one place to the right.
        txtVoidReason.SelectionStart += 1
        txtVoidReason.SelectionLength = 1
    End Sub
    Private Sub LanguageSwitch()
        If Language = "Chinese" Then
            lblCaption.Text = "取消原因"

            btnSelect.ButtonText = "單項"
            btnVoidAll.ButtonText = "全單"
            btnExit.ButtonText = "取消"
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        sResponse = "Cancel"
        sVoidReason = ""
        MyBase.Close()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim i As Object
        ' Removes the character at the selection start, which is the highlighted one; at the end
        ' of the text Select covers nothing, so nothing is removed.
        If txtVoidReason.Text.Length > 0 Then
            i = txtVoidReason.SelectionStart
            txtVoidReason.Select(i, 1)
            txtVoidReason.SelectedText = ""
            txtVoidReason.Focus()
        End If

    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ' Trim strips leading and trailing spaces entered with the space key.
        sVoidReason = txtVoidReason.Text.Trim
        sResponse = "Select"

        MyBase.Close()

    End Sub

    Private Sub btnVoidAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVoidAll.Click
        sResponse = "VoidAll"
        sVoidReason = txtVoidReason.Text.Trim
        MyBase.Close()
    End Sub


End Class
