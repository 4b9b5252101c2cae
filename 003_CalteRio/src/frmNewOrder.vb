Imports System.Drawing.Printing

Partial Public Class frmNewOrder
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' WithEvents lets handlers attach through Handles clauses. Assigning a new control to one of
    ''' these fields moves those handlers to the new control and detaches them from the old one.
    ''' </summary>
    Friend WithEvents btnMenuPreview As VistaButtonTest.VistaButton
    ''' <summary>
    ''' Each control field below is declared WithEvents, so any Handles clause tied to it follows
    ''' whatever control is later assigned to the field. Until something assigns it, the field is
    ''' Nothing, and reading a property through it throws NullReferenceException.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtLblDisc As System.Windows.Forms.TextBox
    Friend WithEvents txtDisc As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    Friend WithEvents txtCharge As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtSubTotal As System.Windows.Forms.TextBox
    Friend WithEvents txtLblCharge As System.Windows.Forms.TextBox
    Friend WithEvents txtOrderDate As System.Windows.Forms.TextBox
    Friend WithEvents txtOrderTime As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents lblNotes As System.Windows.Forms.Label
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents txtTotVisit As System.Windows.Forms.TextBox
    Friend WithEvents txtTotSpent As System.Windows.Forms.TextBox
    Friend WithEvents lblTel As System.Windows.Forms.Label
    Friend WithEvents lblTotVisit As System.Windows.Forms.Label
    Friend WithEvents lblTotSpent As System.Windows.Forms.Label
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents txtStatus As System.Windows.Forms.TextBox
    Friend WithEvents txtRewardPoint As System.Windows.Forms.TextBox
    Friend WithEvents txtDOB As System.Windows.Forms.TextBox
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblLastVisit As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblRewardPoint As System.Windows.Forms.Label
    Friend WithEvents lblDOB As System.Windows.Forms.Label
    Friend WithEvents txtLastVisit As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtOrderId As System.Windows.Forms.TextBox
    Friend WithEvents lblTicket As System.Windows.Forms.Label
    Friend WithEvents btnDisc As VistaButtonTest.VistaButton
    Friend WithEvents btnPay As VistaButtonTest.VistaButton
    Friend WithEvents btnEdit As VistaButtonTest.VistaButton
    Friend WithEvents btnCategoryNext As VistaButtonTest.VistaButton
    Friend WithEvents btnMenuNext As VistaButtonTest.VistaButton
    Friend WithEvents btnExit As VistaButtonTest.VistaButton
    Friend WithEvents btnCategoryPreview As VistaButtonTest.VistaButton
    Friend WithEvents btnPrice As VistaButtonTest.VistaButton
    Friend WithEvents grpMenu As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The twelve btnMenu fields are plain Windows Forms Buttons rather than VistaButtons. Their
    ''' declaration order (2, 1, 6, 5, 4, 3, then 12 down to 7) does not follow their numeric
    ''' suffixes, so nothing about layout or order can be read from it.
    ''' </summary>
    Friend WithEvents btnMenu2 As System.Windows.Forms.Button
    Friend WithEvents btnMenu1 As System.Windows.Forms.Button
    Friend WithEvents btnMenu6 As System.Windows.Forms.Button
    Friend WithEvents btnMenu5 As System.Windows.Forms.Button
    Friend WithEvents btnMenu4 As System.Windows.Forms.Button
    Friend WithEvents btnMenu3 As System.Windows.Forms.Button
    Friend WithEvents btnMenu12 As System.Windows.Forms.Button
    Friend WithEvents btnMenu11 As System.Windows.Forms.Button
    Friend WithEvents btnMenu10 As System.Windows.Forms.Button
    Friend WithEvents btnMenu9 As System.Windows.Forms.Button
    Friend WithEvents btnMenu8 As System.Windows.Forms.Button
    Friend WithEvents btnMenu7 As System.Windows.Forms.Button
    Friend WithEvents GrpCategory As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These six category buttons are also plain Buttons, again declared out of numeric order.
    ''' </summary>
    Friend WithEvents btnCategory6 As System.Windows.Forms.Button
    Friend WithEvents btnCategory5 As System.Windows.Forms.Button
    Friend WithEvents btnCategory4 As System.Windows.Forms.Button
    Friend WithEvents btnCategory2 As System.Windows.Forms.Button
    Friend WithEvents btnCategory1 As System.Windows.Forms.Button
    Friend WithEvents btnCategory3 As System.Windows.Forms.Button
    Friend WithEvents btnNewItem As VistaButtonTest.VistaButton
    Friend WithEvents btnService As VistaButtonTest.VistaButton
    Friend WithEvents btnProduct As VistaButtonTest.VistaButton
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents btnFind As VistaButtonTest.VistaButton
    Friend WithEvents lblBarcode As System.Windows.Forms.Label
    Friend WithEvents btnAdd As VistaButtonTest.VistaButton
    Friend WithEvents btnSave As VistaButtonTest.VistaButton
    Friend WithEvents btnInfo As VistaButtonTest.VistaButton
    Friend WithEvents btnDelete As VistaButtonTest.VistaButton
    Friend WithEvents pMain As System.Windows.Forms.Panel
    Friend WithEvents btnEmpNext As VistaButtonTest.VistaButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents grpEmployee As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These six btnEmp buttons run 6 down to 1 in declaration order and are plain Buttons, while
    ''' the paging buttons on either side are VistaButtons.
    ''' </summary>
    Friend WithEvents btnEmp6 As System.Windows.Forms.Button
    Friend WithEvents btnEmp5 As System.Windows.Forms.Button
    Friend WithEvents btnEmp4 As System.Windows.Forms.Button
    Friend WithEvents btnEmp3 As System.Windows.Forms.Button
    Friend WithEvents btnEmp2 As System.Windows.Forms.Button
    Friend WithEvents btnEmp1 As System.Windows.Forms.Button
    Friend WithEvents btnEmpPreview As VistaButtonTest.VistaButton
    ''' <summary>
    ''' An IContainer disposes every component added to it when the container itself is disposed;
    ''' the field stays Nothing unless something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can touch controls
    ''' directly but freezes the screen while it runs.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
#End Region

#Region " Variables "
    ''' <summary>
    ''' These String fields start as Nothing, not as an empty string. In Visual Basic, s = "" is
    ''' True when s is Nothing, but calling a method such as s.Trim() on it throws.
    ''' </summary>
    Private sCOrderId As String
    Private sCOrderDate As String
    Private sCOrderTime As String
    ''' <summary>
    ''' Boolean fields default to False until assigned.
    ''' </summary>
    Private bTaxExempt As Boolean

    ''' <summary>
    ''' Integer fields such as this one default to 0 until assigned.
    ''' </summary>
    Private iSaveCategoryId As Integer

    Private sMyCustomer As String
    Private sMyAddress As String
    Private sMyCityStateZip As String
    Private sMyNote As String

    ''' <summary>
    ''' Dim at class level declares Private fields, so these have the same scope as the Private
    ''' fields around them.
    ''' </summary>
    Dim the_font As Font
    ''' <summary>
    ''' Font wraps a GDI+ resource and implements IDisposable, so whoever replaces or discards
    ''' the_font is responsible for calling Dispose on the old instance.
    ''' </summary>
    Dim ymin As Integer
    ''' <summary>
    ''' RectangleF and SizeF are structures, so assigning one to a local variable copies it.
    ''' Changing that copy leaves layout_rect or text_size unchanged, although members of the fields
    ''' themselves can be set directly.
    ''' </summary>
    Dim layout_rect As RectangleF
    Dim text_size As SizeF
    Dim characters_fitted As Integer
    Dim lines_filled As Integer
    Dim iCustID As Integer

    ' Store appending pages
    Private aAppendItems As ArrayList
    ''' <summary>
    ''' itemCnt and the other numeric fields start at 0, so a count read before anything increments
    ''' it reports no items.
    ''' </summary>
    Private itemCnt As Integer
    ''' <summary>
    ''' Double is binary floating point: 0.1 + 0.2 yields 0.30000000000000004. Amounts held in
    ''' Double can therefore miss exact equality tests and need rounding or formatting before they
    ''' are shown.
    ''' </summary>
    Private dEmpSaleCommi As Double

    Dim dblItemDiscount As Double

    ''' <summary>
    ''' The object fields below start as Nothing until assigned.
    ''' </summary>
    Private cOrder As cOrderHeader
    ''' <summary>
    ''' A SortedList keeps its entries ordered by key, and its keys must be non-null, comparable
    ''' with one another and unique. Add with an existing key throws ArgumentException, while
    ''' assigning through the indexer replaces the old value.
    ''' </summary>
    Private cOrderDetails As SortedList
    Private bNew As Boolean
    Private iOrderId As Integer
    Private curOrderItem As cOrderItem
    Private iTotalMenu As Integer
    Private iTotalEmp As Integer
    Private curMenu As cMenu
    ''' <summary>
    ''' An ArrayList stores elements as Object, so each element read back needs a cast to its real
    ''' type. A wrong cast fails at run time, not at compile time.
    ''' </summary>
    Private Menus As ArrayList
    ''' <summary>
    ''' Like dEmpSaleCommi, these totals are Doubles starting at 0.0, so each addition can carry a
    ''' small binary rounding error.
    ''' </summary>
    Private dblTotal As Double
    Private dblSubTotal As Double
    Private dblTax As Double
    Private dTaxPc As Double
    Private dblDiscount As Double
    Private dblCharge As Double
    Private bKitchen As Boolean
    ''' <summary>
    ''' Single keeps about seven significant digits, which matches the float coordinates that
    ''' System.Drawing uses in types such as RectangleF.
    ''' </summary>
    Private LineHeight As Single
    Private x As Single
    Private y As Single
    ''' <summary>
    ''' These strings start as Nothing until assigned.
    ''' </summary>
    Private sVoidPerson As String
    Private sCPrintType As String
    Private sMessage As String
    Private sPLanguage As String
    Private sSubCategoryId As String
    ''' <summary>
    ''' These flags start as False until assigned.
    ''' </summary>
    Private bWaiterPrint As Boolean
    Private bOpenFood As Boolean
    Private bProduct As Boolean
    Private sCategoryType As String
#End Region


End Class
