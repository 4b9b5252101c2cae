''' <summary>
''' Holds one discount or charge line: a Type, English and Chinese text, and two amounts, Amt and
''' AmtPC. Each property only stores and returns its backing field, with no checks, so any value,
''' including Nothing or a negative amount, is kept as given.
''' </summary>
Public Class cDiscCharge

    Private _Type As String
    Public Property Type() As String
        Get
            Return _Type
        End Get
        Set(ByVal Value As String)
            _Type = Value
        End Set
    End Property
    Private _English As String
    Public Property English() As String
        Get
            Return _English
        End Get
        Set(ByVal Value As String)
            _English = Value
        End Set
    End Property
    Private _Chinese As String
    Public Property Chinese() As String
        Get
            Return _Chinese
        End Get
        Set(ByVal Value As String)
            _Chinese = Value
        End Set
    End Property
    Private _Amt As Double
    Public Property Amt() As Double
        Get
            Return _Amt
        End Get
        Set(ByVal Value As Double)
            _Amt = Value
        End Set
    End Property
    Private _AmtPC As Double
    Public Property AmtPC() As Double
        Get
            Return _AmtPC
        End Get
        Set(ByVal Value As Double)
            _AmtPC = Value
        End Set
    End Property
End Class
