''' <summary>
''' Holds one order line, filled from a DataRow by Load, and renders it as text for a receipt
''' (ToString) and for a recall list (toRecallList). Price and the discount values are rounded to
''' two places. Amt is always computed from quantity and price, not read from storage. Both
''' renderers pick the Chinese or English name by the global Language and wrap long names at word
''' breaks. ToString also adds an employee line and a right-aligned amount from sAmt.
''' </summary>
Public Class cOrderItem
    Private _CategoryId As Integer
    Private _MenuId As Integer
    Private _Qty As Double
    Private _English As String
    Private _Chinese As String
    Private _Price As Double
    Private _Amt As Double
    Private _Tax As String
    Private _Status As String
    Private _LPReceipt As Boolean
    Private _DiscAmt As Double
    Private _DiscType As String
    Private _DiscPC As Double
    Private _DiscMO As Double
    Private _DiscEnglish As String
    Private _DiscChinese As String
    Private _CategoryType As String
    Private _EmployeeID As Integer
    Private _Employee As String
    Private _OrderNo As Integer
    Private _OrderDate As String
    ''' <summary>
    ''' ServiceTotal through TipCommission are stored exactly as given, without the two-place
    ''' rounding applied to Price and the discount fields.
    ''' </summary>
    Private _ServiceTotal As Double
    Private _SaleTotal As Double
    Private _TipTotal As Double
    Private _ServiceCommiPC As Double
    Private _SaleCommiPC As Double
    Private _TipCommiPC As Double
    Private _ServiceCommission As Double
    Private _SaleCommission As Double
    Private _TipCommission As Double

    Private _SaleWithComm As String

    Public Property CategoryId() As Integer
        Get
            Return _CategoryId
        End Get
        Set(ByVal Value As Integer)
            _CategoryId = Value
        End Set
    End Property
    Public Property MenuId() As Integer
        Get
            Return _MenuId
        End Get
        Set(ByVal Value As Integer)
            _MenuId = Value
        End Set
    End Property
    ''' <summary>
    ''' The setter keeps the full value and only the getter rounds, so a quantity of 1.333 reads
    ''' back as 1.33 while Amt still multiplies the unrounded 1.333.
    ''' </summary>
    Public Property Qty() As Double
        Get
            Return Math.Round(_Qty, 2)
        End Get
        Set(ByVal Value As Double)
            _Qty = Value

        End Set
    End Property
    Public Property Price() As Double
        Get
            Return Math.Round(_Price, 2)
        End Get
        Set(ByVal Value As Double)
            ' Rounded on set and again on get; the second rounding leaves an already rounded value
            ' unchanged.
            _Price = Math.Round(Value, 2)
        End Set
    End Property
    Public Property DiscAmt() As Double
        Get
            Return Math.Round(_DiscAmt, 2)
        End Get
        Set(ByVal Value As Double)
            _DiscAmt = Math.Round(Value, 2)
        End Set
    End Property

    Public Property DiscPC() As Double
        Get
            Return Math.Round(_DiscPC, 2)
        End Get
        Set(ByVal Value As Double)
            _DiscPC = Math.Round(Value, 2)
        End Set
    End Property
    Public Property DiscMO() As Double
        Get
            Return Math.Round(_DiscMO, 2)
        End Get
        Set(ByVal Value As Double)
            _DiscMO = Math.Round(Value, 2)
        End Set
    End Property
    ''' <summary>
    ''' The getter reads the raw _Qty and _Price and never reads _Amt, so 0.5 times 3.25 = 1.625
    ''' reads as 1.62 under banker's rounding. Assigning Amt, as Load does, has no effect on what
    ''' the getter returns.
    ''' </summary>
    Public Property Amt() As Double
        Get
            Return Math.Round(_Qty * _Price, 2)
        End Get
        Set(ByVal Value As Double)
            _Amt = Math.Round(Value, 2)
        End Set
    End Property
    Public Property English() As String
        Get
            Return _English
        End Get
        Set(ByVal Value As String)
            _English = Value
        End Set
    End Property
    Public Property Chinese() As String
        Get
            Return _Chinese
        End Get
        Set(ByVal Value As String)
            _Chinese = Value
        End Set
    End Property
    Public Property Status() As String
        Get
            Return _Status
        End Get
        Set(ByVal Value As String)
            ' Value.Trim throws on Nothing, so a string must be passed; Load always passes one by
            ' appending an empty string.
            _Status = Value.Trim
        End Set
    End Property
    Public Property Tax() As String
        Get
            Return _Tax
        End Get
        Set(ByVal Value As String)
            _Tax = Value
        End Set
    End Property
    Public Property LPReceipt() As Boolean
        Get
            Return _LPReceipt
        End Get
        Set(ByVal Value As Boolean)
            _LPReceipt = Value
        End Set
    End Property
    Public Property DiscType() As String
        Get
            Return _DiscType
        End Get
        Set(ByVal Value As String)
            _DiscType = Value
        End Set
    End Property
    Public Property DiscEnglish() As String
        Get
            Return _DiscEnglish
        End Get
        Set(ByVal Value As String)
            _DiscEnglish = Value
        End Set
    End Property
    Public Property DiscChinese() As String
        Get
            Return _DiscChinese
        End Get
        Set(ByVal Value As String)
            _DiscChinese = Value
        End Set
    End Property
    Public Property CategoryType() As String
        Get
            Return _CategoryType
        End Get
        Set(ByVal Value As String)
            _CategoryType = Value

        End Set
    End Property
    Public Property EmployeeID() As Integer
        Get
            Return _EmployeeID
        End Get
        Set(ByVal Value As Integer)
            _EmployeeID = Value
        End Set
    End Property
    Public Property Employee() As String
        Get
            Return _Employee
        End Get
        Set(ByVal Value As String)
            _Employee = Value
        End Set
    End Property
    Public Property OrderNo() As Integer
        Get
            Return _OrderNo
        End Get
        Set(ByVal Value As Integer)
            _OrderNo = Value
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
    Public Property ServiceCommiPC() As Double
        Get
            Return _ServiceCommiPC
        End Get
        Set(ByVal Value As Double)
            _ServiceCommiPC = Value
        End Set
    End Property
    Public Property SaleCommiPC() As Double
        Get
            Return _SaleCommiPC
        End Get
        Set(ByVal Value As Double)
            _SaleCommiPC = Value
        End Set
    End Property
    Public Property TipCommiPC() As Double
        Get
            Return _TipCommiPC
        End Get
        Set(ByVal Value As Double)
            _TipCommiPC = Value
        End Set
    End Property
    Public Property ServiceCommission() As Double
        Get
            Return _ServiceCommission
        End Get
        Set(ByVal Value As Double)
            _ServiceCommission = Value
        End Set
    End Property
    Public Property SaleCommission() As Double
        Get
            Return _SaleCommission
        End Get
        Set(ByVal Value As Double)
            _SaleCommission = Value
        End Set
    End Property
    Public Property TipCommission() As Double
        Get
            Return _TipCommission
        End Get
        Set(ByVal Value As Double)
            _TipCommission = Value
        End Set
    End Property
    Public Property SaleWithComm() As String
        Get
            Return _SaleWithComm
        End Get
        Set(ByVal Value As String)
            _SaleWithComm = Value
        End Set
    End Property
    Public Property ServiceTotal() As Double
        Get
            Return _ServiceTotal
        End Get
        Set(ByVal Value As Double)
            _ServiceTotal = Value
        End Set
    End Property
    Public Property SaleTotal() As Double
        Get
            Return _SaleTotal
        End Get
        Set(ByVal Value As Double)
            _SaleTotal = Value
        End Set
    End Property
    Public Property TipTotal() As Double
        Get
            Return _TipTotal
        End Get
        Set(ByVal Value As Double)
            _TipTotal = Value
        End Set
    End Property


    Public Overrides Function ToString() As String
        Dim sWord As String
        ' Returns an empty string whenever English is Nothing, even when Language selects the
        ' Chinese name.
        If English Is Nothing Then
            ToString = ""
        Else
            If Language = "Chinese" Then
                sWord = Chinese
            Else
                sWord = English
            End If
            ' Because the split is on single spaces, repeated spaces produce empty words, and each
            ' of these still adds one space to the output.
            Dim arSplit() As String = sWord.Split(CChar(" "))
            Dim sTmp1 As String = ""
            Dim sTmp2 As String = ""
            For Each s As String In arSplit
                ' sTmp1 tracks the current line. Once it passes 26 characters, the word that
                ' crossed the limit stays on that line and a line break plus six spaces start the
                ' next. For example, "Spicy Beef Noodle Soup With Extra Egg" breaks after "With",
                ' at 28 characters.
                sTmp1 &= " " & s
                If sTmp1.Length > 26 Then
                    sTmp2 = sTmp2 & " " & s & vbCrLf & Space(6)
                    sTmp1 = ""
                Else
                    sTmp2 = sTmp2 & " " & s
                End If
            Next

            ' A zero quantity prints the trimmed name indented five spaces, with no count.
            ' Otherwise the quantity is right-aligned in three characters (2 gives "  2"),
            ' followed by two spaces and the name with its leading space.
            If Me.Qty = 0 Then
                ToString = Space(5) & Trim(sTmp2)
            Else
                ToString = Me.Qty.ToString.PadLeft(3) & Space(2) & sTmp2
            End If

            ' The line's own Employee wins. Only when it is empty or Nothing, which VB compares
            ' equal to "", is the global sgEmployeeName added, and then only if gbAddEmpl is True.
            If Me.Employee <> "" Then
                ToString &= vbCrLf & Space(6) & "EMPL:" & Me.Employee
            Else
                If sgEmployeeName <> "" And gbAddEmpl = True Then
                    ToString &= vbCrLf & Space(6) & "EMPL:" & sgEmployeeName
                End If

            End If
            ' The amount sits on its own last line after 33 spaces, so it ends at column 38
            ' whenever sAmt returns five characters.
            ToString &= vbCrLf & Space(33) & sAmt()
        End If
    End Function
    ''' <summary>
    ''' Wraps the chosen name as ToString does, but with a 28-character limit and a five-space
    ''' continuation, then trims both ends. The chosen name must not be Nothing, since Split is
    ''' called on it directly.
    ''' </summary>
    Public Function toRecallList() As String
        If Language = "Chinese" Then
            toRecallList = Chinese
        Else
            toRecallList = English
        End If
        Dim arSplit() As String = toRecallList.Split(CChar(" "))
        Dim sTmp1 As String = ""
        toRecallList = ""
        For Each s As String In arSplit
            sTmp1 &= " " & s
            If sTmp1.Length > 28 Then
                toRecallList = toRecallList & " " & s & vbCrLf & Space(5)
                sTmp1 = ""
            Else
                toRecallList &= " " & s
            End If
        Next
        toRecallList = Trim(toRecallList)
    End Function
    Public Function sAmt() As String
        If Me.Amt <> 0 Then
            ' Formats with two decimals in the current culture and pads to five characters: 7.5
            ' gives " 7.50", while 123.45 gives "123.45", which is wider than five and gets no
            ' padding. A zero amount gives five spaces, so the line keeps its width.
            Return String.Format("{0:f2}", Me.Amt).PadLeft(5)
        Else
            Return " ".PadLeft(5)
        End If
    End Function
    ''' <summary>
    ''' Copies one DataRow into the properties through their setters, so rounding and trimming
    ''' apply. Every named column must exist in the row, or the indexer throws.
    ''' </summary>
    Public Sub Load(ByVal Cn As OleDb.OleDbConnection, ByVal RW As DataRow)
        ' CInt throws on DBNull, so CategoryId and MenuId must be present.
        Me.CategoryId = CInt(RW("CategoryId"))
        Me.MenuId = CInt(RW("MenuId"))
        ' A null quantity, price or amount becomes 0; with a zero quantity, ToString prints the
        ' line without a count.
        If RW("Qty") Is DBNull.Value = False Then
            Me.Qty = RW("Qty")
        Else

            Me.Qty = 0
        End If
        ' Appending an empty string turns DBNull into "", so the names are never Nothing when
        ' toRecallList or ToString split them.
        Me.English = RW("English") & ""
        Me.Chinese = RW("Chinese") & ""
        If RW("Price") Is DBNull.Value = False Then
            Me.Price = RW("Price")
        Else
            Me.Price = 0
        End If
        If RW("Amt") Is DBNull.Value = False Then
            Me.Amt = RW("Amt")
        Else
            Me.Amt = 0
        End If
        Me.Tax = RW("Tax") & ""
        Me.LPReceipt = NullToBoolean(RW("LPReceipt"))
        Me.Status = RW("Status") & ""
        ' These three discount columns are assigned without a null check, so the row must hold
        ' numbers there; each value is rounded to two places by its setter.
        Me.DiscAmt = RW("DiscAmt")
        Me.DiscPC = RW("DiscPC")
        Me.DiscMO = RW("DiscMO")
        Me.DiscType = RW("DiscType") & ""
        Me.DiscEnglish = RW("DiscEnglish") & ""
        Me.DiscChinese = RW("DiscChinese") & ""
        Me.CategoryType = RW("CategoryType") & ""
        ' EmployeeID and the later numeric columns go through NullToZero, as LPReceipt goes
        ' through NullToBoolean, instead of an inline DBNull test.
        Me.EmployeeID = NullToZero(RW("EmployeeID"))
        Me.Employee = RW("Employee") & ""
        ' OrderNo comes from the OrderID column, and CInt requires that column to be non-null.
        Me.OrderNo = CInt(RW("OrderID"))
        Me.OrderDate = RW("OrderDate") & ""
        Me.ServiceTotal = NullToZero(RW("ServiceTotal"))
        Me.SaleTotal = NullToZero(RW("SaleTotal"))
        Me.TipTotal = NullToZero(RW("TipTotal"))

        ' The commission percentages and amounts are loaded as given; nothing here derives a
        ' commission from the totals and rates.
        Me.ServiceCommiPC = NullToZero(RW("ServiceCommiPC"))
        Me.SaleCommiPC = NullToZero(RW("SaleCommiPC"))
        Me.TipCommiPC = NullToZero(RW("TipCommiPC"))
        Me.ServiceCommission = NullToZero(RW("ServiceCommission"))
        Me.SaleCommission = NullToZero(RW("SaleCommission"))
        Me.TipCommission = NullToZero(RW("TipCommission"))

    End Sub
    
End Class
