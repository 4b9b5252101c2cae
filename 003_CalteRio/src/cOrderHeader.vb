' Represents one order's header and fills it in two steps. Load copies a DataRow's columns into
' the properties. GetDiscCharge then queries OrderHeader by date and id for three more properties
' that Load leaves untouched. Every Double property rounds to two places in its setter, so values
' from either step are stored rounded. GetDiscCharge opens and closes the shared OleDBCon itself,
' so the connection must be closed when it is called.
Imports System.Data.OleDb
Public Class cOrderHeader
    Private _OrderId As Integer
    ''' <summary>
    ''' OrderDate and OrderTime are text, stored exactly as the row's ToString gives them, with no
    ''' parsing or format check.
    ''' </summary>
    Private _OrderDate As String
    Private _OrderTime As String
    Private _CustomerId As String
    Private _CustomerName As String
    Private _Address As String
    Private _SubTotal As Double
    Private _Tax As Double
    Private _Total As Double
    Private _Discount As Double
    Private _DiscountType As String
    Private _DiscountDesc As String
    Private _DiscountAmt As Double
    Private _Charge As Double
    Private _ChargeType As String
    Private _ChargeDesc As String
    Private _ChargeAmt As Double
    Private _Tips As Double
    Private _OrderType As String

    Private _PayStatus As String

    Public Property OrderId() As Integer
        Get
            Return _OrderId
        End Get
        Set(ByVal Value As Integer)
            _OrderId = Value
        End Set
    End Property
    Public Property OrderDate() As String
        Get
            Return _OrderDate
        End Get
        Set(ByVal Value As String)
            _OrderDate = Value
        End Set
    End Property
    Public Property OrderTime() As String
        Get
            Return _OrderTime
        End Get
        Set(ByVal Value As String)
            _OrderTime = Value
        End Set
    End Property
    Public Property CustomerId() As String
        Get
            Return _CustomerId
        End Get
        Set(ByVal Value As String)
            _CustomerId = Value
        End Set
    End Property
    Public Property CustomerName() As String
        Get
            Return _CustomerName
        End Get
        Set(ByVal Value As String)
            _CustomerName = Value
        End Set
    End Property
    Public Property Address() As String
        Get
            Return _Address
        End Get
        Set(ByVal Value As String)
            _Address = Value
        End Set
    End Property
    Public Property SubTotal() As Double
        Get
            Return _SubTotal
        End Get
        Set(ByVal Value As Double)
            ' Math.Round uses banker's rounding by default, so 10.125 is stored as 10.12, not
            ' 10.13; the other Double setters behave the same way.
            _SubTotal = Math.Round(Value, 2)
        End Set
    End Property
    Public Property Tax() As Double
        Get
            Return _Tax
        End Get
        Set(ByVal Value As Double)
            _Tax = Math.Round(Value, 2)
        End Set
    End Property
    Public Property Total() As Double
        Get
            Return _Total
        End Get
        Set(ByVal Value As Double)
            _Total = Math.Round(Value, 2)
        End Set
    End Property
    Public Property Discount() As Double
        Get
            Return _Discount
        End Get
        Set(ByVal Value As Double)
            _Discount = Math.Round(Value, 2)
        End Set
    End Property
    Public Property DiscountType() As String
        Get
            Return _DiscountType
        End Get
        Set(ByVal Value As String)
            _DiscountType = Value
        End Set
    End Property
    Public Property DiscountDesc() As String
        Get
            Return _DiscountDesc
        End Get
        Set(ByVal Value As String)
            _DiscountDesc = Value
        End Set
    End Property
    Public Property DiscountAmt() As Double
        Get
            Return _DiscountAmt
        End Get
        Set(ByVal Value As Double)
            ' Filled by GetDiscCharge from column f1, never by Load.
            _DiscountAmt = Math.Round(Value, 2)
        End Set
    End Property
    Public Property Charge() As Double
        Get
            Return _Charge
        End Get
        Set(ByVal Value As Double)
            _Charge = Math.Round(Value, 2)
        End Set
    End Property
    Public Property ChargeType() As String
        Get
            Return _ChargeType
        End Get
        Set(ByVal Value As String)
            _ChargeType = Value
        End Set
    End Property
    Public Property ChargeDesc() As String
        Get
            Return _ChargeDesc
        End Get
        Set(ByVal Value As String)
            _ChargeDesc = Value
        End Set
    End Property
    Public Property ChargeAmt() As Double
        Get
            Return _ChargeAmt
        End Get
        Set(ByVal Value As Double)
            _ChargeAmt = Math.Round(Value, 2)
        End Set
    End Property
    Public Property Tips() As Double
        Get
            Return _Tips
        End Get
        Set(ByVal Value As Double)
            _Tips = Math.Round(Value, 2)
        End Set
    End Property
    Public Property OrderType() As String
        Get
            Return _OrderType
        End Get
        Set(ByVal Value As String)
            _OrderType = Value
        End Set
    End Property

    Public Property PayStatus() As String
        Get
            Return _PayStatus
        End Get
        Set(ByVal Value As String)
            _PayStatus = Value
        End Set
    End Property
    ''' <summary>
    ''' Every named column must exist in the row, or the DataRow indexer throws. A null OrderId also
    ''' throws, because Integer.Parse receives an empty string.
    ''' </summary>
    Public Sub Load(ByVal Cn As OleDbConnection, ByVal RW As DataRow)
        OrderId = Integer.Parse(RW("OrderId").ToString)
        OrderDate = RW("OrderDate").ToString
        OrderTime = RW("OrderTime").ToString
        OrderType = RW("OrderType").ToString
        CustomerId = RW("CustomerId").ToString
        CustomerName = RW("CustomerName").ToString
        Address = RW("Address").ToString
        ' Null numeric columns are skipped, leaving the property at its current value (0 on a new
        ' object); non-null values pass through the rounding setters.
        If RW("Discount") Is DBNull.Value = False Then
            Discount = RW("Discount")
        End If
        ' ToString turns a DBNull text column into an empty string.
        DiscountType = RW("DiscountType").ToString
        DiscountDesc = RW("DiscountDesc").ToString
        If RW("Charge") Is DBNull.Value = False Then
            Charge = RW("Charge")
        End If
        ' ChargeDesc, ChargeAmt and DiscountAmt are not read here; GetDiscCharge supplies them
        ' afterwards.
        ChargeType = RW("ChargeType").ToString

        If RW("SubTotal") Is DBNull.Value = False Then
            SubTotal = RW("SubTotal")
        End If
        If RW("Tax") Is DBNull.Value = False Then
            Tax = RW("Tax")
        End If
        If RW("Tips") Is DBNull.Value = False Then
            Tips = RW("Tips")
        End If
        If RW("Total") Is DBNull.Value = False Then
            Total = RW("Total")
        End If
        ' Appending an empty string turns a null PayStatus into "", the same result ToString gives
        ' the other text columns.
        PayStatus = RW("PayStatus") & ""
    End Sub
    ''' <summary>
    ''' Reads the first OrderHeader row with this date and id. When no row matches, or a field is
    ''' null, the properties keep their current values.
    ''' </summary>
    Public Sub GetDiscCharge(ByVal sOrderDate As String, ByVal iOrderId As Integer)

        sSQL = "SELECT * FROM OrderHeader WHERE OrderDate=? AND OrderId=?"

        OleDBCon.Open()
        Try
        cmd = New OleDbCommand(sSQL, OleDBCon)
        ' OleDb binds the ? placeholders by position, so OrderDate must be added before OrderId to
        ' match the query text; a Nothing date is sent as an empty string.
        cmd.Parameters.AddWithValue("@OrderDate", If(sOrderDate, ""))
        cmd.Parameters.AddWithValue("@OrderId", iOrderId)
        Dim RW As OleDbDataReader
        RW = cmd.ExecuteReader

            If RW.Read = True Then
                ' f1, f2 and f3 go to DiscountAmt, ChargeDesc and ChargeAmt, and the two amounts
                ' are rounded by their setters, so an f1 of 4.125 becomes 4.12.
                If RW("f1") Is DBNull.Value = False Then
                    Me.DiscountAmt = RW("f1")
                End If
                If RW("f2") Is DBNull.Value = False Then
                    Me.ChargeDesc = RW("f2")
                End If
                If RW("f3") Is DBNull.Value = False Then
                    Me.ChargeAmt = RW("f3")
                End If
            End If
        Catch ex As Exception
            ' Errors are only shown to the user; the Finally block still closes the connection.
            MsgBox(ex.Message)
        Finally
            OleDBCon.Close()
        End Try
    End Sub

End Class
