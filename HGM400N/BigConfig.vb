' Holds one table of controller configuration values as Config entries at consecutive addresses
' and moves it between the controller and memory. The constructor fills every entry from a
' defaults array, the read methods copy InData into the entries after a read call, and WriteConfig
' sends each entry whose IndataValue differs from ModValue. ModValue therefore records what the
' device last held, and IndataValue carries the value to be written.
Imports NorleNix

''' <summary>
''' 发控配置中, 配置表的信息
''' </summary>
''' <remarks></remarks>
Public Class BigConfig

    Property Addr As UInt32 '起始地址
    Property Name As String '名称
    Property ConfigList As List(Of Config) = New List(Of Config) '配置列表
    Property IfRWValue As Boolean  '是否是Read/Write/Value

    ''' <summary>
    ''' 大表结构
    ''' </summary>
    ''' <param name="InitValue">默认数据列表</param>
    ''' <param name="BigConfigAddr">起始地址</param>
    ''' <param name="ConfigNum">配置数</param>
    ''' <param name="_Name"></param>
    ''' <remarks></remarks>
    Sub New(ByVal InitValue() As UInt16, ByVal BigConfigAddr As UInt32, ByVal ConfigNum As Int16, ByVal _Name As String)
        Addr = BigConfigAddr
        Name = _Name
        ' InitValue must hold at least ConfigNum items, and entry i gets address Addr + i; with
        ' Addr 1000 and ConfigNum 3 the addresses are 1000, 1001 and 1002.
        For i As Integer = 0 To ConfigNum - 1
            Dim tem = New Config
            tem.InitValue = InitValue(i)
            tem.IndataValue = InitValue(i)
            tem.ModValue = InitValue(i)
            tem.Address = Addr + i
            ConfigList.Add(tem)
        Next
    End Sub

    ''' <summary>
    ''' 从发电机读取配置到ConfigList和InData寄存器
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ReadConfig() As Boolean
        If Me.ConfigList Is Nothing Then Return False
        ' Setting IndataValue and ModValue to the same value means a following WriteConfig finds
        ' nothing to send.
        If ReadWriteData(Common.ModAddr, 3, Addr, Me.ConfigList.Count, 0) Then
            For i As Integer = 0 To Me.ConfigList.Count - 1
                Me.ConfigList(i).IndataValue = InData(i)
                Me.ConfigList(i).ModValue = InData(i)
            Next
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' 只读取ModValue指的数据,因为INDATA已有Inindex
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ReadModValue() As Boolean
        If Me.ConfigList Is Nothing Then Return False
        ' Only ModValue is refreshed, so IndataValue edits stay pending against the current device
        ' values.
        If ReadWriteData(Common.ModAddr, 3, Addr, Me.ConfigList.Count, 0) Then
            For i As Integer = 0 To Me.ConfigList.Count - 1
                Me.ConfigList(i).ModValue = InData(i)
            Next
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' 写所有ConfigList到发电机中, 只写值有变化的内容
    ''' </summary>
    ''' <param name="BarValue">渐进条的最小值</param>
    ''' <param name="AvgBar">渐进条总范围</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function WriteConfig(ByVal BarValue As Byte, ByVal AvgBar As Byte) As Boolean
        ' With BarValue 10, AvgBar 40 and 80 entries the step is 0.5, so index 20 sets the bar to
        ' 10 + 10 = 20.
        Dim tmpAvgBar As Double = AvgBar / ConfigList.Count
        For i As Int16 = 0 To ConfigList.Count - 1
            If ConfigList(i).IndataValue <> ConfigList(i).ModValue Then
                ' Index 73 of BigConfig_1000 stays unwritten and pending unless
                ' IFWriteContrPassword is True.
                If Me Is BigConfig_1000 AndAlso i = 73 And Not IFWriteContrPassword Then Continue For
                If Not Common.CancelFlag Then
                    If Not ReadWriteData(0, 6, ConfigList(i).Address, ConfigList(i).IndataValue, 0) Then
                        Select Case MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.RetryCancel Or MsgBoxStyle.Exclamation)
                            Case MsgBoxResult.Retry
                                ' Stepping i back makes Next return to the same index, so the
                                ' write is retried; Cancel stops with False and leaves later
                                ' entries unwritten.
                                i -= 1
                            Case Else
                                Return False
                        End Select
                    End If
                Else
                    Return False
                End If
            End If
            Common.ProgressBar.Value = BarValue + CInt(i * tmpAvgBar)
        Next
        Return True
    End Function

    ''' <summary>
    ''' 把配置信息Config的IndataValue改变回InitValue
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub InitValue()
        ' Only IndataValue is reset, so each entry whose default differs from ModValue becomes
        ' pending for WriteConfig.
        For Each constStr As Config In ConfigList
            constStr.IndataValue = constStr.InitValue
        Next
    End Sub

End Class
