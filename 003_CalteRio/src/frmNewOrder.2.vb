' Holds the working state of the new-order form and the constructors that build it. That state
' covers paging counters, lists of category, menu and employee labels, receipt and void lists, and
' print settings. Every constructor runs InitializeComponent before touching any control or field
' that depends on it. One constructor opens a blank form, one preloads a telephone number and
' customer id, and one loads an existing order header and its details.
Imports System.Drawing.Printing
Imports System.Data.Odbc
Imports System.ComponentModel

Partial Public Class frmNewOrder

#Region "Begin Declare Varialbes"
    Inherits System.Windows.Forms.Form
    Dim aSelectItems As ArrayList = New ArrayList
    Dim string_format As StringFormat = New StringFormat
    Dim orderItemNo As Integer = 0
    Dim iTotalCategory As Integer = 0
    Dim iCategoryPages As Integer = 0
    Dim iMenuPages As Integer = 0
    Dim iEmpPages As Integer = 0
    Dim iCategoryEachPage As Integer = 6
    Dim iMenuEachPage As Integer = 12
    Dim iEmpEachPage As Integer = 6
    Dim sEngCategoryLst As ArrayList = New ArrayList
    Dim sChCategoryLst As ArrayList = New ArrayList
    Dim sCategoryColorLst As ArrayList = New ArrayList
    Dim iCategoryIdLst As ArrayList = New ArrayList
    Dim sEngMenuLst As ArrayList = New ArrayList
    Dim sChMenuLst As ArrayList = New ArrayList
    Dim sColorLst As ArrayList = New ArrayList
    Dim sEmpLst As ArrayList = New ArrayList
    Dim bModifyLst As ArrayList = New ArrayList
    Dim curCategoryPage As Integer = 0
    Dim curMenuPage As Integer = 0
    Dim curEmpPage As Integer = 0
    Dim curCategoryId As Integer = 0
    Dim curMenuID As Integer = 0
    Dim curEmpID As Integer = 0
    Dim bLoadCombo As Boolean = False
    Dim iOrderQty As Integer = 1
    Dim bSave As Boolean = False

    Dim MyFont As Font = New Font("Courier New", 12, FontStyle.Regular)
    Dim aReceipt As ArrayList = New ArrayList
    ''' <summary>
    ''' StandardPrintController prints without the progress dialog that the default controller
    ''' shows.
    ''' </summary>
    Dim m_PrintControl As StandardPrintController = New StandardPrintController
    Dim aVoid As ArrayList = New ArrayList
    Dim customer As cCustomer = New cCustomer

    Private WithEvents multiLineLstOrder As MyListBox.MultiLineListBox
#End Region

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    Public Sub New(ByVal iCustomerId As Integer, ByVal Tel As String)
        MyBase.New()

        '--------------------------------------------------------------
        'This call is required by the Windows Form Designer.
        '-------------------------------------------------------------
        InitializeComponent()

        ' Controls exist only after InitializeComponent, so the phone box can be filled only at
        ' this point.
        txtTel.Text = Tel
        iCustID = iCustomerId
    End Sub


    Public Sub New(ByVal Order As cOrderHeader, ByVal OrderDetails As SortedList)
        MyBase.New()

        '--------------------------------------------------------------
        'This call is required by the Windows Form Designer.
        '-------------------------------------------------------------
        InitializeComponent()

        cOrder = Order
        sCOrderId = cOrder.OrderId.ToString

        ' Integer.Parse throws if the order's customer id is not a whole number, so the form
        ' cannot be built for such an order.
        iCustID = Integer.Parse(cOrder.CustomerId)

        cOrderDetails = OrderDetails
        ' itemCnt takes the number of detail entries passed in, so an empty list gives zero.
        itemCnt = OrderDetails.Count
    End Sub


    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The designer components are released only on an explicit Dispose, not from finalization.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub


#End Region
End Class
