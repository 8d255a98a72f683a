' Models a block of UInt16 settings held at consecutive addresses. BigConfig's constructor builds
' one Config per slot from an initial-value array and sets that slot's init, incoming and modified
' values to the same number. InitValue later resets only the incoming values to the initial ones
' and leaves the modified values as they are.
Imports NorleNix
Public Class BigConfig

    Private _Addr As UInt32
    Private _Name As String
    Private _ReadValue As Boolean
    Private _ConfigList As Generic.List(Of Config) = New Generic.List(Of Config)

    Public Property Addr() As UInt32
        Set(ByVal value As UInt32)
            _Addr = value
        End Set
        Get
            Return _Addr
        End Get
    End Property
    Public Property Name() As String
        Set(ByVal value As String)
            _Name = value
        End Set
        Get
            Return _Name
        End Get
    End Property
    Public Property IfRWValue() As Boolean
        Set(ByVal value As Boolean)
            _ReadValue = value
        End Set
        Get
            Return _ReadValue
        End Get
    End Property

    Public Property ConfigList() As Generic.List(Of Config)
        Set(ByVal value As Generic.List(Of Config))
            _ConfigList = value
        End Set
        Get
            Return _ConfigList
        End Get
    End Property


    ''' <summary>
    ''' The _Name parameter shadows the field of the same name, so Name receives the argument. The
    ''' InitValue array needs at least ConfigNum elements, and a ConfigNum of zero or less leaves
    ''' the list empty.
    ''' </summary>
    Public Sub New(ByVal InitValue() As UInt16, ByVal BigConfigAddr As UInt32, ByVal ConfigNum As Int16, ByVal _Name As String)

        Dim tempConfig As Config
        Addr = BigConfigAddr
        Name = _Name
        For i As Integer = 0 To ConfigNum - 1
            tempConfig = New Config()
            tempConfig.InitValue = InitValue(i)
            tempConfig.IndataValue = InitValue(i)
            tempConfig.ModValue = InitValue(i)
            ' Slot i sits at BigConfigAddr + i, so base 100 with three slots gives 100, 101 and
            ' 102. A sum above 65535 fails the narrowing to the UInt16 Address.
            tempConfig.Address = BigConfigAddr + i

            ConfigList.Add(tempConfig)
        Next i

    End Sub

    ''' <summary>
    ''' Discards incoming values by copying each InitValue back. ModValue and Address are not
    ''' touched.
    ''' </summary>
    Public Sub InitValue()
        For Each tempConfig As Config In ConfigList
            tempConfig.IndataValue = tempConfig.InitValue
        Next
    End Sub
End Class
Public Class Config
    Private _Name As String

    Private _Address As UInt16

    Private _InitValue As UInt16

    Private _ModValue As UInt16

    Private _IndataValue As UInt16

    Public Property Name() As String
        Set(ByVal value As String)
            _Name = value
        End Set
        Get
            Return _Name
        End Get
    End Property

	Public Property [Address]() As UInt16
		Set(ByVal value As UInt16)
			_Address = value
		End Set
		Get
			Return _Address
		End Get
	End Property
	Public Property InitValue() As UInt16
		Set(ByVal value As UInt16)
			_InitValue = value
		End Set
		Get
			Return (_InitValue)
		End Get
	End Property
	Public Property ModValue() As UInt16
		Set(ByVal value As UInt16)
			_ModValue = value
		End Set
		Get
			Return (_ModValue)
		End Get
	End Property
	Public Property IndataValue() As UInt16
		Set(ByVal value As UInt16)
			_IndataValue = value
		End Set
		Get
			Return (_IndataValue)
		End Get
	End Property
End Class
