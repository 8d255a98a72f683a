''' <summary>
''' Holds one register of a BigConfig block: its Address and three UShort values. InitValue keeps
''' the default given at construction. ModValue holds the value last read from the device, and
''' IndataValue holds the value to send. BigConfig writes an entry only when IndataValue and
''' ModValue differ.
''' </summary>
Public Class Config
    Private _Name As String
    Private _Address As UShort
    Private _InitValue As UShort
    Private _ModValue As UShort
    Private _IndataValue As UShort

    Public Property Name As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property
    Public Property Address As UShort
        Get
            Return _Address
        End Get
        Set(ByVal value As UShort)
            _Address = value
        End Set
    End Property
    Public Property InitValue As UShort
        Get
            Return _InitValue
        End Get
        Set(ByVal value As UShort)
            _InitValue = value
        End Set
    End Property
    Public Property ModValue As UShort
        Get
            Return _ModValue
        End Get
        Set(ByVal value As UShort)
            _ModValue = value
        End Set
    End Property
    Public Property IndataValue As UShort
        Get
            Return _IndataValue
        End Get
        Set(ByVal value As UShort)
            _IndataValue = value
        End Set
    End Property

End Class
