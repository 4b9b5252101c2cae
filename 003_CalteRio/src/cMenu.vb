''' <summary>
''' Holds one menu entry's values as plain properties, with no database access and no validation:
''' each setter stores its value as given and each getter returns it unchanged. Unlike cOrderItem,
''' nothing here is rounded or trimmed.
''' </summary>
Public Class cMenu
    Private _CategoryId As Integer
    Private _MenuId As Integer
    Private _Code As String
    Private _English As String
    Private _Chinese As String
    Private _Price As Double
    Private _Tax As String
    Private _LPReceipt As Boolean
    Private _Color As String
    Private _ServiceTime As String
    Private _BackBar As String

    ''' <summary>
    ''' CategoryId and MenuId have the same names and types as in cOrderItem, whose Load fills them
    ''' from the CategoryId and MenuId columns.
    ''' </summary>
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
    Public Property Code() As String
        Get
            Return _Code
        End Get
        Set(ByVal Value As String)
            _Code = Value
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
    Public Property Price() As Double
        Get
            Return _Price
        End Get
        Set(ByVal Value As Double)
            ' Stored unrounded, so 3.999 stays 3.999 here, whereas cOrderItem.Price set to the
            ' same value would store 4.
            _Price = Value
        End Set
    End Property
    Public Property Tax() As String
        Get
            Return _Tax
        End Get
        Set(ByVal Value As String)
            ' Tax is text, not an amount, which matches the String type of cOrderItem.Tax.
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
    Public Property Color() As String
        Get
            Return _Color
        End Get
        Set(ByVal Value As String)
            _Color = Value
        End Set
    End Property
    Public Property ServiceTime() As String
        Get
            Return _ServiceTime
        End Get
        Set(ByVal Value As String)
            ' ServiceTime is held as text rather than a number or time value, so any parsing falls
            ' to the code that reads it.
            _ServiceTime = Value
        End Set
    End Property
    Public Property BackBar() As String
        Get
            Return _BackBar
        End Get
        Set(ByVal Value As String)
            _BackBar = Value
        End Set
    End Property

End Class
