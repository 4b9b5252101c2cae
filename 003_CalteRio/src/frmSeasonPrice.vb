' A keypad dialog for entering a price that, on Done, is written into the order item given to the
' constructor. Digit buttons build up the raw digit string sAmt, and txtAmount shows that string
' after formatting. Clear resets both, and Exit closes without touching the item. Labels switch to
' Chinese when the global language is Chinese.
Option Strict On
Option Explicit On 

Public Class frmSeasonPrice
    Private sAmt As String
    Private curOrderItem As cOrderItem

    Public Sub New(ByVal OrderItem As cOrderItem)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        curOrderItem = OrderItem


        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub frmSeasonPrice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If [Global].ScreenWidth() > 1024 Then
            ' On screens wider than 1024 the form is placed at a fixed offset inside a centred
            ' 1024x734 area; for example, a width of 1280 gives X = (1280-1024)/2+352 = 480.
            Me.Location = New Point(CInt(([Global].ScreenWidth() - 1024) / 2 + 352), CInt(([Global].ScreenHeight() - 734) / 2 + 20))

        End If
        LanguageSwitch()
    End Sub

    Private Sub Digit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn0.Click, Btn1.Click, Btn2.Click, Btn3.Click, Btn4.Click, Btn5.Click, Btn6.Click, Btn7.Click, btn8.Click, btn9.Click

        ' sAmt keeps the unformatted digits, so formatting is applied again to the whole string on
        ' each press.
        sAmt = sAmt & DirectCast(sender, Button).Text
        txtAmount.Text = [Global].FormatInputNum(sAmt)
    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click


        'Begin New Section
        If Trim(txtAmount.Text) = "" Then
            If [Global].Language = "Chinese" Then
                lblMessage.Text = "请输入价格"
            Else
                lblMessage.Text = "Please Enter Price:"

            End If
            txtAmount.Focus()
            Exit Sub
        End If
        'End of New Section
        Try
            ' A zero amount leaves the existing price unchanged but still closes the dialog.
            If CDbl(Trim(txtAmount.Text)) <> 0 Then
                Me.curOrderItem.Price = CDbl(Trim(txtAmount.Text))

            End If
            Me.Dispose()
            Me.Close()
        Catch ex As Exception
            ' If the text cannot be converted to a number, both the shown text and the digit
            ' buffer are reset.
            txtAmount.Text = ""
            sAmt = ""
            txtAmount.Focus()
            lblMessage.Text = "Error.Please reenter amount:"

        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtAmount.Text = ""
        sAmt = ""
    End Sub

    Private Sub LanguageSwitch()
        If [Global].Language = "Chinese" Then

            lblMessage.Text = "请输入价格"
            btnClear.Text = "清除"
            btnDone.Text = "完成"
            btnExit.Text = "取消"

        End If

    End Sub
End Class
