''' <summary>
''' Lets the user fill a caller-supplied order item with a free-form description, a price and a tax
''' flag, writing the values straight into that object. The constructor stores the item, Load clears
''' the inputs and relabels them, and Finish validates input and copies it in. Cancel closes without
''' touching the item.
''' </summary>
Public Class frmOpenFood

    ''' <summary>
    ''' Shared with the caller, who sees any changes made by Finish.
    ''' </summary>
    Dim orderItem As cOrderItem

    Public Sub New(ByVal pOrderItem As cOrderItem)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        orderItem = pOrderItem
    End Sub

    Private Sub frmOpenFood_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.LanguageSwitch()
        Me.txtDescription.Text = ""
        Me.txtPrice.Text = ""
    End Sub

    Private Sub btnFinish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFinish.Click
        If Trim(Me.txtDescription.Text) = "" Then
            Me.lblMessage.Text = "Enter Description Please:"
            Me.txtDescription.Focus()
            Exit Sub
        End If

        Me.orderItem.English = Me.txtDescription.Text
        ' Both language names get the same typed text.
        Me.orderItem.Chinese = Me.txtDescription.Text
        If Me.rdYes.Checked = True Then
            Me.orderItem.Tax = "Y"
        Else : Me.orderItem.Tax = "N"
        End If

        If Not Trim(Me.txtPrice.Text) = "" Then
            Try
                ' A typed zero leaves the existing Price as it was. Non-numeric text such as "abc"
                ' throws in CDbl and is handled below. The description and tax flag are already
                ' written by then.
                If Not CDbl(Trim(Me.txtPrice.Text)) = 0 Then
                    Me.orderItem.Price = CDbl(Trim(Me.txtPrice.Text))
                End If
            Catch ex As Exception
                Me.txtPrice.Text = ""
                Me.txtPrice.Focus()
                Me.lblMessage.Text = "Error.Please reenter amount:"
                Exit Sub
            End Try
        Else : Me.orderItem.Price = 0
        End If

        ' Disposing closes the form once the item is filled.
        Dispose()
    End Sub

    Private Sub LanguageSwitch()
        ' Any other language keeps the designer's labels.
        If [Global].Language = "Chinese" Then
            Me.lblDescription.Text = "描述"
            Me.lblPrice.Text = "价格"
            Me.grpTax.Text = "扣税"
            Me.btnFinish.ButtonText = "完成"
            Me.btnCancel.ButtonText = "取消"
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub Keyboardcontrol1_UserKeyPressed(ByVal sender As Object, ByVal e As KeyboardClassLibrary.KeyboardEventArgs) Handles Keyboardcontrol1.UserKeyPressed
        ' Forwards each on-screen keyboard key to the focused text box as a keystroke.
        SendKeys.Send(e.KeyboardKeyPressed)
    End Sub

End Class
