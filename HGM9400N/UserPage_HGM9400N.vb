' Holds the shared user-page state (the 60-entry UserPageData buffer and the current row and page)
' and the BigConfig groups that cache blocks of configuration values. A BigConfig has one Config
' per address, starting at Addr. ReadConfig fills both IndataValue and ModValue from InData after
' a ReadWriteData call with code 3. ReadModValue refreshes ModValue alone. WriteConfig then sends,
' with code 6, each entry whose IndataValue differs from ModValue, stopping early at index limits
' set by thresholds on RealTimeData(169).
Imports NorleNix.Common
Imports HGM9400N.ParaSet_9400N
Module ModSub

    ''' <summary>
    ''' Numbers pages consecutively and skips NewPage entries, so [A, NewPage, B] shows "1", "",
    ''' "2". Every control in the panel must convert to DefinePage_HGM9400N, or the For Each cast
    ''' throws.
    ''' </summary>
    Public Sub SetPageID(ByRef tempFLP As FlowLayoutPanel)
        Dim Ii As Integer
        Dim tempPage As DefinePage_HGM9400N
        For Each tempPage In tempFLP.Controls
            If tempPage.PageType <> Enum_PageType.NewPage Then
                Ii = Ii + 1
                tempPage.LblID.Text = Ii
            Else
                tempPage.LblID.Text = ""
            End If
        Next
    End Sub

End Module

Module UserPageDefine_HGM9400N
    Public Const PageCount As Integer = 12 '屏面个数
    ''' <summary>
    ''' Declared with upper bound 59, so it holds 60 entries.
    ''' </summary>
    Public UserPageData(59) As UInt16 '用于保存或打开用户自选屏功能时，打开或保存的数据。
    Public CurrentRow As DefineRow_HGM9400N
    Public CurrentPage As DefinePage_HGM9400N

End Module
Public Class BigConfig

    Public Property Addr As UInt32  '寄存器起始地址

    Public Property Name As String '分组名称

    Public Property IfRWValue As Boolean '该组寄存器是否已经读取到值

    Public Property ConfigList As List(Of Config)

    ''' <summary>
    ''' InitValue needs at least ConfigNum elements; entry i gets address Addr + i, so Addr 3000
    ''' gives 3000, 3001, and so on, and a sum above 65535 throws in CUShort.
    ''' </summary>
    Sub New(ByVal InitValue() As UInt16, BigConfigAddr As UInt32, ConfigNum As Short, ByVal _Name As String)
        ConfigList = New List(Of Config)
        Addr = BigConfigAddr
        Name = _Name
        For i As Integer = 0 To ConfigNum - 1

            Dim t As New Config
            t.InitValue = InitValue(i)
            t.IndataValue = InitValue(i)
            t.ModValue = InitValue(i)
            t.Address = CUShort(Addr + i)
            ConfigList.Add(t)
        Next
    End Sub
    Public Function ReadConfig() As Boolean
        If ConfigList Is Nothing Then
            Return False
        End If
        Dim ii = ConfigList.Count
        ' Matched by Name here but by reference below; this cuts the read count to 75 or 85 when
        ' RealTimeData(169) is below the threshold.
        If Name = BigConfig_Engine.Name AndAlso RealTimeData(169) < 42 Then
            ii = 75
        End If
        If (Name = BigConfig_Module.Name AndAlso RealTimeData(169) < 44) Then
            ii = 85
        End If
        If ReadWriteData(NorleNix.Common.ModAddr, 3, Addr, ii) Then


            ' An Exit For leaves the rest of the entries with their earlier values while still
            ' returning True.
            For i As Integer = 0 To ii - 1
                If Me Is BigConfig_Engine Then
                    If i >= 65 And RealTimeData(169) < 17 Then
                        Exit For
                    ElseIf i >= 73 And RealTimeData(169) < 26 Then
                        Exit For
                    End If '发电机的，判断一下是否要屏蔽，上面的是没读到的寄存器，而不是看到的配置项。
                ElseIf Me Is BigConfig_SGE02_4G_1700 Then
                    If i >= 136 And RealTimeData(169) < 23 Then
                        Exit For
                    End If
                ElseIf (Me Is BigConfig_Module) Then
                    If i >= 79 And RealTimeData(169) < 39 Then
                        Exit For
                    End If
                End If

                ConfigList(i).IndataValue = InData(i)
                ConfigList(i).ModValue = InData(i)
            Next
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Updates only ModValue and leaves IndataValue alone, so any difference that WriteConfig acts
    ''' on still stands.
    ''' </summary>
    Public Function ReadModValue() As Boolean
        If ConfigList Is Nothing Then
            Return False
        End If
        Dim ii = ConfigList.Count
        If Name = BigConfig_Engine.Name AndAlso RealTimeData(169) < 42 Then
            ii = 75
        End If
        If (Name = BigConfig_Module.Name AndAlso RealTimeData(169) < 44) Then
            ii = 85
        End If
        If ReadWriteData(NorleNix.Common.ModAddr, 3, Addr, ii) Then
            For i As Integer = 0 To ii - 1

                ConfigList(i).ModValue = InData(i)
            Next
            Return True
        End If
        Return False
    End Function

    Public Function WriteConfig(BarValue As Byte, AvgBar As Byte) As Boolean
        ' Spreads AvgBar across the entries; with AvgBar 50 and 100 entries, index 10 moves the
        ' bar to BarValue + 5.
        Dim BarNum As Double = AvgBar / ConfigList.Count
        For i As Short = 0 To ConfigList.Count - 1
            If ConfigList(CInt(i)).IndataValue <> ConfigList(CInt(i)).ModValue Then
                If Me Is BigConfig_Module AndAlso i = 3 And (IFWriteContrPassword = False Or TempContrPassword = "") Then
                    '设置寄存器是一定要写在最前面，而且如果不要写，则一定不要直接return，而且出错再读一次，因为写入密码是和设置密码
                    Continue For
                End If
                '因为只有用户密码的在写到后面会自动读回控制密码，所以一定要写在用户密码的后面
                If Me Is BigConfig_Module AndAlso (i >= 11 And i <= 16) And ComCmd.WriteMAC = False Then
                    ' Setting i to 16 makes Next continue at 17, which skips the rest of the 11–16
                    ' block.
                    i = 16
                    Continue For
                End If
                If Me Is BigConfig_Module AndAlso i >= 79 And RealTimeData(169) < 39 Then
                    Exit For
                ElseIf Me Is BigConfig_Module AndAlso i >= 85 And RealTimeData(169) < 44 Then
                    Exit For
                ElseIf (Me Is BigConfig_Engine) Then

                    If i >= 65 And RealTimeData(169) < 17 Then
                        Exit For
                    ElseIf i >= 73 And RealTimeData(169) < 26 Then
                        Exit For
                    ElseIf i >= 75 And RealTimeData(169) < 42 Then
                        Exit For
                    End If '发电机的，判断一下是否要屏蔽，上面的是没读到的寄存器，而不是看到的配置项。
                ElseIf Me Is BigConfig_SGE02_4G_1700 Then
                    If i >= 136 And RealTimeData(169) < 23 Then
                        Exit For
                    End If
                End If
                If CancelFlag = False Then
                    If ReadWriteData(0, 6, ConfigList(CInt(i)).Address, ConfigList(CInt(i)).IndataValue) = False Then
                        If MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.RetryCancel Or MsgBoxStyle.Exclamation) = MsgBoxResult.Retry Then
                            ' Stepping back one lets Next retry the same index; at index 0 this
                            ' leaves i at -1, which is why the progress calculation clamps with
                            ' Math.Max.
                            i -= 1
                        Else

                            Return False
                        End If
                    End If
                Else
                    Return False
                End If
            End If

            ProgressBar.Value = BarValue + Int(Math.Max(i, 0) * BarNum)
        Next
        Return True
    End Function
    ''' <summary>
    ''' Restores IndataValue to the initial values but leaves ModValue, so the next WriteConfig
    ''' sends every entry that now differs.
    ''' </summary>
    Public Sub InitValue()
        For Each s In ConfigList
            s.IndataValue = s.InitValue

        Next
    End Sub
End Class
Public Class Config
    Public Property Name As String
    Public Property Address As UInt16
    Public Property InitValue As UInt16
    Public Property ModValue As UInt16
    Public Property IndataValue As UInt16
End Class
