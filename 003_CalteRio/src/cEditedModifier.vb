''' <summary>
''' Holds one edited modifier as English and Chinese text with a Price. Each property only stores
''' and returns its backing field, with no validation.
''' </summary>
Public Class cEditedModifier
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
    Private _Price As Double
    Public Property Price() As Double
        Get
            Return _Price
        End Get
        Set(ByVal Value As Double)
            _Price = Value
        End Set
    End Property
End Class
