' Keeps one block of consecutive device registers as a list of Config entries, and moves it
' between the device and the program through ReadWriteData or ReadWriteDataShow. The Read methods
' fetch the whole block with function code 3 and copy the returned buffer into the entries. The
' Write methods then send, one register at a time with function code 6, only the entries whose
' IndataValue differs from ModValue, so a read must come before a write. The plain and Show
' methods use separate device addresses, version values and result buffers.
Imports NorleNix.Common
Imports NorleNix.Mod_ReadWriteData
Public Class BigConfig
    ''' <summary>
    ''' This is the base register address: entry i sits at Addr + i.
    ''' </summary>
    Private _Addr As UInteger        '起始地址
    Private _Name As String
    ''' <summary>
    ''' This is stored and returned through IfRWValue only; no method here reads it.
    ''' </summary>
    Private _ReadValue As Boolean
    ''' <summary>
    ''' The list is in address order, so a list index equals the offset from Addr.
    ''' </summary>
    Private _ConfigList As New List(Of Config)        '命令（变量）集合
    Public Property Addr As UInteger
        Get
            Return _Addr
        End Get
        Set(ByVal value As UInteger)
            _Addr = value
        End Set
    End Property
    Public Property Name As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property
    Public Property IfRWValue As Boolean
        Get
            Return _ReadValue
        End Get
        Set(ByVal value As Boolean)
            _ReadValue = value
        End Set

    End Property
    Public Property ConfigList As List(Of Config)
        Get
            Return _ConfigList
        End Get
        Set(ByVal value As List(Of Config))
            _ConfigList = value
        End Set
    End Property

    ''' <summary>
    ''' InitValue must hold at least ConfigNum values, and each value seeds InitValue, IndataValue
    ''' and ModValue alike, so a new block has nothing pending to write. Example: BigConfigAddr 100
    ''' and ConfigNum 3 give addresses 100, 101 and 102.
    ''' </summary>
    Public Sub New(ByVal InitValue() As UShort, ByVal BigConfigAddr As UInteger, ByVal ConfigNum As Short, ByVal _Name As String)
        Addr = BigConfigAddr
        Name = _Name
        For i As Integer = 0 To ConfigNum - 1
            Dim C As New Config
            C.InitValue = InitValue(i)
            C.IndataValue = InitValue(i)
            C.ModValue = InitValue(i)
            C.Address = Addr + i
            Me.ConfigList.Add(C)
        Next
    End Sub

    ''' <summary>
    ''' This sets both IndataValue and ModValue from InData, which leaves every entry it reads
    ''' unchanged from the device. On a failed request it returns False and touches no entry.
    ''' </summary>
    Public Function ReadConfig() As Boolean
        If ConfigList Is Nothing Then Return False
        Dim Num As Integer = ConfigList.Count
        ' For the BigConfig_2900 instance with a version below 12, at most 93 registers are
        ' requested and copied, and later entries keep their old values.
        If Me Is BigConfig_2900 And ContrMonitorSofVersionInt < 12 Then Num = Math.Min(93, Num) '旧3.X版本5000的长度 15+72+6=93
        Dim Result As Boolean = ReadWriteData(ModAddr, &H3, Addr, Num, Nothing, -1, -1)
        If Result Then
            For index As Integer = 0 To Num - 1
                ConfigList.Item(index).IndataValue = InData(index)
                ConfigList.Item(index).ModValue = InData(index)
            Next
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' This works like ReadConfig but uses ModAddrShow, ContrMonitorSofVersionIntShow and
    ''' InDataShow.
    ''' </summary>
    Public Function ReadConfigShow() As Boolean
        If ConfigList Is Nothing Then Return False
        Dim Num As Integer = ConfigList.Count
        If Me Is BigConfig_2900 And ContrMonitorSofVersionIntShow < 12 Then Num = Math.Min(93, Num) '旧3.X版本5000的长度 15+72+6=93
        Dim Result As Boolean = ReadWriteDataShow(ModAddrShow, 3, Addr, Num, Nothing, -1, -1)
        If Result Then
            For index As Integer = 0 To Num - 1
                ConfigList.Item(index).IndataValue = InDataShow(index)
                ConfigList.Item(index).ModValue = InDataShow(index)
            Next
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' This refreshes only ModValue, so edits held in IndataValue are kept, and the next write
    ''' sends only those edits that now differ from the device.
    ''' </summary>
    Public Function ReadModValue() As Boolean
        If ConfigList Is Nothing Then Return False
        Dim Num As Integer = ConfigList.Count
        If Me Is BigConfig_2900 And ContrMonitorSofVersionInt < 12 Then Num = Math.Min(93, Num) '旧3.X版本5000的长度 15+72+6=93
        Dim Result As Boolean = ReadWriteData(ModAddr, &H3, Addr, Num, Nothing, -1, -1)
        If Result Then
            For index As Integer = 0 To Num - 1
                ConfigList.Item(index).ModValue = InData(index)
            Next
            Return True
        Else
            Return False
        End If

    End Function
    Public Function ReadModValueShow() As Boolean
        If ConfigList Is Nothing Then Return False
        Dim Num As Integer = ConfigList.Count
        If Me Is BigConfig_2900 And ContrMonitorSofVersionIntShow < 12 Then Num = Math.Min(93, Num) '旧3.X版本5000的长度 15+72+6=93
        Dim Result As Boolean = ReadWriteDataShow(ModAddrShow, &H3, Addr, Num, Nothing, -1, -1)
        If Result Then
            For index As Integer = 0 To Num - 1
                ConfigList.Item(index).ModValue = InDataShow(index)
            Next
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' ProgressBar advances from BarValue across AvgBar points spread over the list. Example:
    ''' BarValue 10, AvgBar 50 and 25 entries give Ave 2, so index 24 sets 10 + 48 = 58. The method
    ''' returns False if CancelFlag is set at a changed entry or the user cancels after a failed
    ''' write.
    ''' </summary>
    Public Function WriteConfig(ByVal BarValue As Byte, ByVal AvgBar As Byte) As Boolean
        Dim Ave As Double = AvgBar / ConfigList.Count
        For index As Short = 0 To ConfigList.Count - 1
            If ConfigList.Item(index).IndataValue <> ConfigList.Item(index).ModValue Then
                If CancelFlag = False Then
                    If Me Is BigConfig_2900 And ContrMonitorSofVersionInt < 12 Then
                        ' Indexes from 93 on are skipped for the older 2900 layout, which matches
                        ' the cap used when reading.
                        If index >= 15 + 72 + 6 Then
                            Continue For
                        End If
                    End If
                    If ReadWriteData(ModAddr, &H6, ConfigList.Item(index).Address, ConfigList.Item(index).IndataValue, Nothing, -1, -1) = False Then
                        If MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.RetryCancel + MsgBoxStyle.Exclamation) = MsgBoxResult.Retry Then
                            ' Stepping back lets Next return to the same index, so Retry resends
                            ' the same register.
                            index -= 1
                        Else
                            Return False
                        End If
                    End If

                Else
                    Return False
                End If
            End If
            ProgressBar.Value = BarValue + Int(index * Ave)

        Next
        Return True

    End Function


    ''' <summary>
    ''' This writes to device address 0 through the Show channel and counts attempts in sendCount.
    ''' </summary>
    Public Function WriteConfigShow(ByVal BarValue As Byte, ByVal AvgBar As Byte) As Boolean
        Dim Ave As Double = AvgBar / ConfigList.Count
        For index As Short = 0 To ConfigList.Count - 1
            If ConfigList.Item(index).IndataValue <> ConfigList.Item(index).ModValue Then
                ' On BigConfig_5000, entries 1 and 2 are written only when IFWriteContrPassword is
                ' True, and entries 3 and 4 only when IFWriteContrPassword1 is True. Skipped
                ' entries also skip the progress update.
                If Me Is BigConfig_5000 Then
                    If ((index = 1 Or index = 2) And IFWriteContrPassword = False) Then
                        Continue For
                    End If
                    If ((index = 3 Or index = 4) And IFWriteContrPassword1 = False) Then
                        Continue For
                    End If
                End If
                If Me Is BigConfig_2900 And ContrMonitorSofVersionIntShow < 12 Then
                    If index >= 15 + 72 + 6 Then
                        Continue For
                    End If
                End If
                If CancelFlag = False Then
                    If ReadWriteDataShow(0, &H6, ConfigList.Item(index).Address, ConfigList.Item(index).IndataValue, Nothing, -1, -1) = False Then
                        If MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.RetryCancel + MsgBoxStyle.Exclamation) = MsgBoxResult.Retry Then
                            index -= 1
                        Else
                            Return False
                        End If
                    End If
                    ' This also runs after a failed attempt that is then retried, so it counts
                    ' attempts, not successful writes.
                    sendCount += 1
                Else
                    Return False
                End If
            End If
            ProgressBar.Value = BarValue + Int(index * Ave)

        Next
        Return True

    End Function


    ''' <summary>
    ''' This resets only the pending values to the constructor defaults and leaves ModValue as it
    ''' is, so the next write sends every default that differs from the last read.
    ''' </summary>
    Public Sub InitValue()
        For Each C As Config In ConfigList
            C.IndataValue = C.InitValue
        Next
    End Sub


End Class
