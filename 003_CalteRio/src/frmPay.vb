' Holds the state for a payment form that takes an amount due and tracks what is received against
' it. One constructor takes an item label and an amount string, and hides the order-bound
' controls. The other takes an order header and its line items. It copies the order's identity and
' totals, clears tips, and derives a tax rate from the taxed lines. It also totals the payments
' already recorded for that order. The remaining fields hold running amounts, receipt and print
' settings, and card details.
Imports System
Imports System.Collections
Imports System.data
Imports System.data.odbc
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Windows.Forms
Imports CalteRio.gCode
Partial Public Class frmPay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because it is Shared, this single flag is seen by every instance of the form, so setting it
    ''' in one instance affects any other open one.
    ''' </summary>
    Public Shared bCancel As Boolean '"" When folder button clicked - dont exit form

    Private cOrder As cOrderHeader
    ''' <summary>
    ''' Starts empty, and stays empty on the item-and-amount path; the order constructor replaces it
    ''' with the caller's list of order lines.
    ''' </summary>
    Private cOrderDetails As SortedList = New SortedList
    Private dblTotal As Double
    Private dblSubTotal As Double
    Private dblTax As Double
    Private dblTaxableTotal As Double
    Private dTaxPc As Double
    Private dblDiscount As Double
    Private dblCharge As Double
    Private sShowPayMsg As String
    Private sItem As String

    Private myVIP As cVIP
    Private dTempReceived As Double
    Private iPersonCount As Integer


#Region " Windows Form Designer generated code "

    Public Sub New(ByVal sItem As String, ByVal sAmt As String)
        MyBase.New()

        '"" This call is required by the Windows Form Designer.
        InitializeComponent()

        '"" Add any initialization after the InitializeComponent() call

        Me.sItem = sItem
        ' Double.Parse reads the text with the current culture and throws on empty or non-numeric
        ' text, so the caller must pass a formatted number.
        dblTotal = Double.Parse(sAmt)

        ' This path has no order header, so cOrder stays Nothing, and the order number, tips,
        ' coupon, gift and check controls are hidden.
        lblOrderNum.Visible = False
        lblOrderId.Visible = False
        Label5.Visible = False
        txtTips.Visible = False
        btnTipsAmt.Visible = False
        btnCoupon.Visible = False
        btnGift.Visible = False
        btnCheck.Visible = False

    End Sub

    Public Sub New(ByVal curOrder As cOrderHeader, ByVal curOrderDetails As SortedList)
        MyBase.New()

        '"" This call is required by the Windows Form Designer.
        InitializeComponent()

        '"" Add any initialization after the InitializeComponent() call
        cOrder = curOrder
        ' Tips restart at zero for this payment, discarding whatever the header carried in.
        cOrder.Tips = 0

        cOrderDetails = curOrderDetails
        iOrderId = curOrder.OrderId
        sOrderDate = curOrder.OrderDate
        sOrderType = curOrder.OrderType
        dblTotal = curOrder.Total
        dblSubTotal = curOrder.SubTotal
        ' The tax stays as the ticket reckoned it: its taxed lines, less their item discounts, at
        ' the ticket's own rate.
        For Each myItem As cOrderItem In curOrderDetails.Values
            ' Lines priced 10 with a discount of 2 and marked "Y", plus an untaxed line of 5, give
            ' a taxable total of 8.
            If Trim(myItem.Tax) = "Y" Then dblTaxableTotal += myItem.Amt - myItem.DiscAmt
        Next
        ' With tax 0.64 over that 8 the rate is 0.08; when nothing is taxed the rate stays 0
        ' instead of dividing by zero.
        If dblTaxableTotal <> 0 Then dTaxPc = curOrder.Tax / dblTaxableTotal

        Dim cPayExist As cPayment = New cPayment()
        ' The new instance only serves to call GetPayment, whose result, looked up by order date
        ' and id, replaces it.
        cPayExist = cPayExist.GetPayment(cOrder.OrderDate, cOrder.OrderId)
        With cPayExist
            ' Sums all six tender kinds already paid, so cash 20 plus card 15 gives 35.
            dTotExistPay = .dCash + .dCheck + .CreditCard + .dVIP + .dGift + .dCoupon
        End With

    End Sub

    ''' <summary>
    ''' Releases the designer's component container only on an explicit dispose, and always lets the
    ''' base form finish its own cleanup.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    '"" Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Btn0 As System.Windows.Forms.Button
    Friend WithEvents Btn1 As System.Windows.Forms.Button
    Friend WithEvents Btn2 As System.Windows.Forms.Button
    Friend WithEvents Btn3 As System.Windows.Forms.Button
    Friend WithEvents Btn4 As System.Windows.Forms.Button
    Friend WithEvents Btn5 As System.Windows.Forms.Button
    Friend WithEvents Btn6 As System.Windows.Forms.Button
    Friend WithEvents Btn7 As System.Windows.Forms.Button
    Friend WithEvents btn8 As System.Windows.Forms.Button
    Friend WithEvents btn9 As System.Windows.Forms.Button
    Friend WithEvents btnExit As VistaButtonTest.VistaButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents txtPayAmt As System.Windows.Forms.TextBox
    Friend WithEvents txtBalance As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents txtReceived As System.Windows.Forms.TextBox
    Friend WithEvents btnCash As System.Windows.Forms.Button
    Friend WithEvents btnVisa As System.Windows.Forms.Button
    Friend WithEvents btnMaster As System.Windows.Forms.Button
    Friend WithEvents btnAmex As System.Windows.Forms.Button
    Friend WithEvents btnDiscover As System.Windows.Forms.Button
    Friend WithEvents btnCheck As System.Windows.Forms.Button
    Friend WithEvents btnCoupon As System.Windows.Forms.Button
    Friend WithEvents btnTipsAmt As System.Windows.Forms.Button
    Friend WithEvents btnVIP As VistaButtonTest.VistaButton
#End Region

    Private sOrderDate As String
    Private iOrderId As Integer
    Private sOrderType As String
    Private dReceived As Double
    Private dChange As Double
    Private dBalance As Double
    Private dDiscPc As Double
    Private dDiscAmt As Double
    Private dTipsAmt As Double
    Private dTotalDue As Double
    Private sCPayType As String
    Private sPayAmt As String
    Private bReceipt As Boolean
    Private sCPrintType As String '"" receipt,schedule, etc.
    Private aReceipt As ArrayList = New ArrayList
    Private LineHeight As Single
    Private x As Integer
    Private y As Integer
    Private sMessage As String
    Private dGiftAmt As Double
    Private sMSR As String
    ''' <summary>
    ''' A StandardPrintController sends pages to the printer without showing the progress dialog.
    ''' </summary>
    Private m_PrintControl As Object = New StandardPrintController
    Private spLanguage As String
    Private sMyCustomer As String
    Private sMyAddress As String
    Private sMyCityStateZip As String
    Private aTroutD As ArrayList = New ArrayList
    Private aCreditCardType As ArrayList = New ArrayList
    Private aCreditCardNum As ArrayList = New ArrayList
    Private sCCreditCardNum As String
    Private bDiscount As Boolean
    Private bCharge As Boolean
    ''' <summary>
    ''' Stays 0 on the item-and-amount path, since only the order constructor fills it.
    ''' </summary>
    Private dTotExistPay As Double

End Class
