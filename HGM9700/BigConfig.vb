''' <summary>
''' Models a block of consecutive device registers as a list of Config entries. Each entry keeps its
''' constructed value (InitValue), the value to be written (IndataValue) and the value last read
''' from the device (ModValue). ReadConfig fills both live values from one block read through
''' Common_9700.ReadWriteData, which leaves results in Define_9700.InData. ReadModValue refreshes
''' only ModValue. WriteConfig then writes each entry whose IndataValue differs from ModValue and
''' advances the shared progress bar. InitValue resets pending values so a later write restores the
''' constructed ones.
''' </summary>
Public Class BigConfig
    Private _Addr As UInteger
    Private _Name As String
    Private _ReadValue As Boolean
    Private _ConfigList As New List(Of Config)


    Public Property Addr() As UInteger
        Get
            Return _Addr
        End Get
        Set(ByVal value As UInteger)
            _Addr = value
        End Set
    End Property
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property
    Public Property IfRWValue() As Boolean
        Get
            Return _ReadValue
        End Get
        Set(ByVal value As Boolean)
            _ReadValue = value
        End Set
    End Property
    Public Property ConfigList() As List(Of Config)
        Get
            Return _ConfigList
        End Get
        Set(ByVal value As List(Of Config))
            _ConfigList = value
        End Set
    End Property
    '*************************************************************************
    '描述：    大配置结构构造函数
    '输入：    InitValue  数据源数组
    '          BigConfigAddr 大配置首地址
    '          ConfigNum 一组的数量 
    '*************************************************************************
    Public Sub New(ByVal InitValue() As UShort, ByVal BigConfigAddr As UInteger, ByVal ConfigNum As Short, ByVal _Name As String)
        ' ConfigNum must not exceed InitValue's length. With zero, the list stays empty.
        Addr = BigConfigAddr
        ' _Name here is the parameter, which hides the field of the same name, so the value goes
        ' through the property.
        Name = _Name
        For I As Integer = 0 To ConfigNum - 1
            Dim Config As New Config
            Config.InitValue = InitValue(I)
            Config.IndataValue = InitValue(I)
            Config.ModValue = InitValue(I)
            ' Addresses run on from the block start, e.g. Addr 100 with ConfigNum 3 gives 100,
            ' 101, 102. The sum must fit in UShort, or the assignment throws an overflow.
            Config.Address = Addr + I
            ConfigList.Add(Config)
        Next

    End Sub
    '*************************************************************************
    '描述：   读取参数
    '输入：   无 
    '输出：   如果读取成功返回True
    '*************************************************************************
    Public Function ReadConfig() As Boolean
        Dim i As Integer
        If ConfigList Is Nothing Then Return False
        ' Reads ConfigList.Count registers starting at Addr in one call. Only on success is
        ' Define_9700.InData read, index i matching entry i.
        If Common_9700.ReadWriteData( _
                        NorleNix.Common.ModAddr, _
                         3, _
                         Me.Addr, _
                         ConfigList.Count, _
                         Nothing, _
                         -1, _
                         -1 _
                       ) Then
            For i = 0 To ConfigList.Count - 1
                ConfigList(i).IndataValue = Define_9700.InData(i)
                ' Setting both values equal clears every pending change, so an immediate
                ' WriteConfig writes nothing.
                ConfigList(i).ModValue = Define_9700.InData(i)
            Next
            Return True
        Else
            Return False
        End If
    End Function
    Public Function ReadModValue() As Boolean
        Dim i As Integer
        If ConfigList Is Nothing Then Return False
        ' Same block read, but IndataValue is kept, so pending edits are then compared against
        ' fresh device values.
        If Common_9700.ReadWriteData(NorleNix.Common.ModAddr, 3, Me.Addr, ConfigList.Count, Nothing, -1, -1) Then
            For i = 0 To ConfigList.Count - 1
                ConfigList(i).ModValue = Define_9700.InData(i)
            Next
            Return True
        Else
            Return False
        End If
    End Function
    Public Function WriteConfig(ByVal BarValue As Byte, ByVal AvgBar As Byte) As Boolean
        Dim dd As Double
        Dim rv As Boolean
        Dim n As Short
        ' Progress share per entry, e.g. AvgBar 20 over 10 entries gives 2, so entry 4 sets the
        ' bar to BarValue + 8.
        dd = AvgBar / ConfigList.Count

        For n = 0 To ConfigList.Count - 1
            If ConfigList(n).IndataValue <> ConfigList(n).ModValue Then
                ' Only for the module block, entry 3 is skipped unless password writing is enabled
                ' and a password is held.
                If Me Is Define_9700.BigConfig_Module Then
                    If n = 3 And (Not Define_9700.IFWriteContrPassword Or Define_9700.TempContrPassword = "") Then
                        GoTo h
                    End If
                End If
                If Me Is Define_9700.BigConfig_Module Then
                    ' Entries 11 to 16 are skipped as one group: n becomes 16 and Next moves on to
                    ' 17.
                    If n >= 11 And n <= 16 And Not NorleNix.Common.ComCmd.WriteMAC Then
                        n = 16
                        GoTo h
                    End If
                End If
                ' Cancel is checked before each write. Entries already written stay written.
                If Not NorleNix.Common.CancelFlag Then
                    If Not Common_9700.ReadWriteData( _
                      0, _
                      6, _
                      ConfigList(n).Address, _
                      ConfigList(n).IndataValue, _
                      Nothing, _
                      -1, _
                      -1 _
                    ) Then
                        If MsgBox(Common_9700.Info(ParaSet_9700.info_Text.写入数据失败), MsgBoxStyle.RetryCancel + MsgBoxStyle.Exclamation) = MsgBoxResult.Retry Then
                            ' Decrementing before Next makes the loop retry the same register.
                            ' There is no retry limit.
                            n = n - 1
                            GoTo h
                        Else
                            rv = False
                            GoTo quit
                        End If
                    End If
                Else
                    rv = False
                    GoTo quit
                End If
            End If
            ' Skipped entries jump past this line and do not move the bar.
            NorleNix.Common.ProgressBar.Value = BarValue + (Int(n * dd))
h:      Next
        ' True only when the loop ends without a failure or cancel.
        rv = True
quit:
        Return rv
    End Function
    ''' <summary>
    ''' ModValue is untouched, so the next WriteConfig writes every entry whose constructed value
    ''' differs from the device.
    ''' </summary>
    Public Sub InitValue()
        Dim config As Config
        For Each config In Me.ConfigList
            config.IndataValue = config.InitValue
        Next
    End Sub

End Class

''' <summary>
''' One register: its address and its constructed, pending and last-read values, all 16-bit
''' unsigned.
''' </summary>
Public Class Config
    Private _Name As String
    Private _Address As UShort
    Private _InitValue As UShort
    Private _ModValue As UShort
    Private _IndataValue As UShort

    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property
    Public Property Address() As UShort
        Get
            Return _Address
        End Get
        Set(ByVal value As UShort)
            _Address = value
        End Set
    End Property
    Public Property InitValue() As UShort
        Get
            Return _InitValue
        End Get
        Set(ByVal value As UShort)
            _InitValue = value
        End Set
    End Property
    Public Property ModValue() As UShort
        Get
            Return _ModValue
        End Get
        Set(ByVal value As UShort)
            _ModValue = value
        End Set
    End Property
    Public Property IndataValue() As UShort
        Get
            Return _IndataValue
        End Get
        Set(ByVal value As UShort)
            _IndataValue = value
        End Set
    End Property

End Class
