''' <summary>
''' Shows discount choices for one order and reports the pick through the shared sDiscType code,
''' which each button sets just before closing the form. Only the cancel and delete-ticket buttons
''' change the order passed to the constructor, clearing its discount type, description and amount.
''' Nothing else is returned, so sDiscType carries the result once the form closes.
''' </summary>
Public Class frmDiscounts

    ''' <summary>
    ''' Shared, so the value survives between instances, and closing the form without a button
    ''' leaves the previous code in place.
    ''' </summary>
    Public Shared sDiscType As String
    Dim curOrder As cOrderHeader

    Public Sub New(ByVal cOrder As cOrderHeader)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        curOrder = cOrder
    End Sub

    Private Sub frmDiscounts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim iX As Integer
        Dim iY As Integer
        LanguageSwitch()
        'center form
        If [Global].ScreenWidth() > 1024 Then
            ' For example, a 1280x800 screen gives X = 128 + 352 = 480 and Y = 33 + 20 = 53.
            iX = CInt((([Global].ScreenWidth() - 1024) / 2) + 352)
            iY = CInt((([Global].ScreenHeight() - 734) / 2) + 20)

            Me.Location = New Point(iX, iY)
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        curOrder.DiscountType = ""
        curOrder.DiscountDesc = ""
        curOrder.Discount = 0
        sDiscType = "RemoveDisc"
        Me.Close()

    End Sub

    Private Sub btnDiscOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiscOrder.Click
        sDiscType = "ORDER"
        Me.Close()
    End Sub

    Private Sub btnCashDis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCashDis.Click
        sDiscType = "CASH"
        Me.Close()
    End Sub

    Private Sub LanguageSwitch()
        If [Global].Language = "Chinese" Then
            btnDiscOrder.Text = "總單打折"
            btnCashDis.Text = "現金打折"
            btnDiscItem.Text = "單選打折"
            btnCancel.ButtonText = "取消"
            btnDelTicketDisc.ButtonText = "刪除總單打折"
            btnDelItemDisc.ButtonText = "刪除單項打折"
        End If
    End Sub

    Private Sub btnDiscItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiscItem.Click
        sDiscType = "ITEM"
        Me.Close()
    End Sub

    Private Sub btnDelTicketDisc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelTicketDisc.Click
        curOrder.DiscountType = ""
        curOrder.DiscountDesc = ""
        curOrder.Discount = 0
        sDiscType = "RemoveOrderDisc"
        Me.Close()
    End Sub

    Private Sub btnDelItemDisc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelItemDisc.Click
        ' Unlike removing the ticket discount, this leaves the order's fields untouched.
        sDiscType = "RemoveItemDisc"
        Me.Close()
    End Sub
End Class
