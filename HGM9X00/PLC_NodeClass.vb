''' <summary>
''' Stores an Enum_NodeConditionType condition value and exposes an integer Polarity property.
''' </summary>
Public Class PLC_NodeClass

    Public Property ConditionType As Enum_NodeConditionType

    Private _Polarity As Integer

    Public Property Polarity As Integer
        Get
        End Get
        Set(value As Integer)

        End Set
    End Property

End Class
