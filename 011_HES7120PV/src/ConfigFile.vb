Imports NorleNix
''' <summary>
''' A block of consecutive controller registers starting at Addr. IndataValue is the value held
''' here, ModValue the last value read back, and InitValue the default.
''' </summary>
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
    ''' InitValue needs at least ConfigNum entries. Addresses run BigConfigAddr, BigConfigAddr + 1,
    ''' and so on, and each must fit in UInt16.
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
            tempConfig.Address = BigConfigAddr + i

            ConfigList.Add(tempConfig)
        Next i

    End Sub

    Public Function ReadConfig() As Boolean
        If ConfigList Is Nothing Then Return False
        ' Reads Count registers with function code 3. The results come back in InData from index
        ' 0, and both values are set equal so nothing counts as changed.
        If ReadWriteData(Common.ModAddr, 3, Addr, ConfigList.Count, Nothing, -1, -1) Then
            For i As Integer = 0 To ConfigList.Count - 1
                ConfigList(i).IndataValue = InData(i)
                ConfigList(i).ModValue = InData(i)

            Next
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Refreshes only ModValue, so edits in IndataValue survive and their differences are written
    ''' later.
    ''' </summary>
    Public Function ReadModValue() As Boolean
        If ConfigList Is Nothing Then Return False
        If ReadWriteData(Common.ModAddr, 3, Addr, ConfigList.Count, Nothing, -1, -1) Then
            For i As Integer = 0 To ConfigList.Count - 1

                ConfigList(i).ModValue = InData(i)

            Next
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Writes, one register at a time with function code 6, only the entries whose IndataValue
    ''' differs from ModValue. Cancelling or a refused retry returns False, and entries already
    ''' written stay written.
    ''' </summary>
    Public Function WriteConfig(ByVal BarValue As Byte, ByVal AvgBar As Byte) As Boolean

        Dim AvgStep As Double = AvgBar / ConfigList.Count
        For i As Short = 0 To ConfigList.Count - 1
            If ConfigList(i).IndataValue <> ConfigList(i).ModValue Then        ' change data please update

                ' Retry lowers i by one and the Next then raises it again, so the same entry is
                ' sent once more.
                If Me Is Define_HES7120_PV.BigConfig_Module Then    ' 写控制器口令特殊处理
                    If i = Mod_Enum_HES7120_PV.Config_Module.口令设置 And Not IFWriteContrPassword Then   ' 控制器口令不写, 除非已选择写入密码
                        Continue For

                    End If
                End If

                If Not Common.CancelFlag Then
                    If Not ReadWriteData(0, 6, ConfigList(i).Address, ConfigList(i).IndataValue, Nothing, -1, -1) = True Then

                        Select Case MsgBox((Info(ParaSet_HES7120_PV.info_Text.写入数据失败)), MsgBoxStyle.RetryCancel + MsgBoxStyle.Critical + MsgBoxStyle.Question)

                            Case MsgBoxResult.Retry
                                i -= 1
                            Case Else

                                Return (False)

                        End Select

                    End If
                Else

                    Return False
                End If
            End If

            ' The bar moves from BarValue toward BarValue + AvgBar, e.g. BarValue 20, AvgBar 30,
            ' 10 entries: AvgStep 3, and i = 9 gives 47. Entries skipped by Continue For leave the
            ' bar as it is.
            Common.ProgressBar.Value = BarValue + CInt(i * AvgStep)

        Next
        Return (True)


    End Function

    ''' <summary>
    ''' Resets IndataValue to the defaults while leaving ModValue, so only entries that differ from
    ''' the last read get written.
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
