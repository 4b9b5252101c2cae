''' <summary>
''' Holds one price adjustment, such as a flat or percentage discount, surcharge, tip or tax, keyed
''' by an integer id and carrying English and Chinese text. The constructor sets every field, and
''' the properties read or overwrite them freely. ToString turns the Type code into a display line:
''' flat types use Amt, percentage types use AmtPc, and the other amount is ignored.
''' </summary>
Public Class Modifyer
    Private _ModifyId As Integer
    Private _Type As String
    Private _English As String
    Private _Chinese As String
    Private _Amt As Double
    Private _AmtPc As Double

    Public Sub New(ByVal ModifyId As Integer, ByVal Type As String, ByVal English As String, ByVal Chinese As String, ByVal Amt As Double, ByVal AmtPc As Double)
        _ModifyId = ModifyId
        _Type = Type
        _English = English
        _Chinese = Chinese
        _Amt = Amt
        _AmtPc = AmtPc
    End Sub

    Public Property [ModifyId]() As Integer
        Get
            Return _ModifyId
        End Get
        Set(ByVal value As Integer)
            _ModifyId = value
        End Set
    End Property

    Public Property [Type]() As String
        Get
            Return _Type
        End Get
        Set(ByVal value As String)
            _Type = value
        End Set
    End Property

    Public Property [English]() As String
        Get
            Return _English
        End Get
        Set(ByVal value As String)
            _English = value
        End Set
    End Property

    Public Property [Chinese]() As String
        Get
            Return _Chinese
        End Get
        Set(ByVal value As String)
            _Chinese = value
        End Set
    End Property

    Public Property [Amt]() As Double
        Get
            Return _Amt
        End Get
        Set(ByVal value As Double)
            _Amt = value
        End Set
    End Property

    Public Property [AmtPc]() As Double
        Get
            Return _AmtPc
        End Get
        Set(ByVal value As Double)
            _AmtPc = value
        End Set
    End Property

    Public Overrides Function ToString() As String
        ' Type must match one of these codes exactly, case included, and any other value yields an
        ' empty string instead of an error. For example, Type "DiscPc", AmtPc 10, English "Lunch"
        ' and ModifyId 5 give three spaces, then "10% Off for Lunch", two tabs and 5.
        Select Case Type
            Case "Disc"
                ' The two tabs separate the readable text from the id, so the id is the last
                ' tab-delimited field of every non-empty result.
                Return String.Format("   ${0} Off for {1}", Amt, English) & vbTab & vbTab & ModifyId.ToString
            Case "DiscPc"
                Return String.Format("   {0}% Off for {1}", AmtPc, English) & vbTab & vbTab & ModifyId.ToString
            Case "Charge"
                Return String.Format("   ${0} SurCharge for {1}", Amt, English) & vbTab & vbTab & ModifyId.ToString
            Case "ChargePc"
                Return String.Format("   {0}% SurCharge for {1}", AmtPc, English) & vbTab & vbTab & ModifyId.ToString
            Case "TipsPc"
                Return String.Format("   {0}% Tips for {1}", AmtPc, English) & vbTab & vbTab & ModifyId.ToString
            Case "TaxPc"
                Return String.Format("   {0}% Tax for {1}", AmtPc, English) & vbTab & vbTab & ModifyId.ToString
            Case Else
                Return ""
        End Select

    End Function
End Class
