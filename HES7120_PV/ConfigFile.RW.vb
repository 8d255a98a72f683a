' Moves this block's parameters between the controller and memory through ReadWriteData. The read
' methods fetch ConfigList.Count registers from Addr in one request and copy InData into the
' entries. WriteConfig sends back only the entries whose IndataValue differs from ModValue, one
' request per entry, so ModValue serves as the last value read from the device.
Imports NorleNix
''' <summary>
''' Reading and writing a block (HGM7100N's ConfigFile.vb) through the HES7120-PV link routines; the
''' controller password is the 口令设置 entry of BigConfig_Module.
''' </summary>
Partial Public Class BigConfig

    Public Function ReadConfig() As Boolean
        If ConfigList Is Nothing Then Return False
        If ReadWriteData(Common.ModAddr, 3, Addr, ConfigList.Count, Nothing, -1, -1) Then
            For i As Integer = 0 To ConfigList.Count - 1
                ' Both values end up equal, so no entry counts as changed and a WriteConfig
                ' straight after this sends nothing.
                ConfigList(i).IndataValue = InData(i)
                ConfigList(i).ModValue = InData(i)

            Next
            Return True
        End If
        Return False
    End Function

    Public Function ReadModValue() As Boolean
        If ConfigList Is Nothing Then Return False
        If ReadWriteData(Common.ModAddr, 3, Addr, ConfigList.Count, Nothing, -1, -1) Then
            For i As Integer = 0 To ConfigList.Count - 1

                ' Only ModValue is refreshed, so edited IndataValue values are kept and any that
                ' differ from the device become pending writes.
                ConfigList(i).ModValue = InData(i)

            Next
            Return True
        End If
        Return False
    End Function

    Public Function WriteConfig(ByVal BarValue As Byte, ByVal AvgBar As Byte) As Boolean

        ' For example, BarValue 20, AvgBar 40 and 10 entries give a step of 4, so entry 5 puts the
        ' bar at 40.
        Dim AvgStep As Double = AvgBar / ConfigList.Count
        For i As Short = 0 To ConfigList.Count - 1
            If ConfigList(i).IndataValue <> ConfigList(i).ModValue Then        ' change data please update

                If Me Is Define_HES7120_PV.BigConfig_Module Then    ' 写控制器口令特殊处理
                    ' The password entry is skipped, even when changed, unless
                    ' IFWriteContrPassword is set.
                    If i = Mod_Enum_HES7120_PV.Config_Module.口令设置 And Not IFWriteContrPassword Then   ' 控制器口令不写, 除非已选择写入密码
                        Continue For

                    End If
                End If

                If Not Common.CancelFlag Then
                    If Not ReadWriteData(0, 6, ConfigList(i).Address, ConfigList(i).IndataValue, Nothing, -1, -1) = True Then

                        Select Case MsgBox((Info(ParaSet_HES7120_PV.info_Text.写入数据失败)), MsgBoxStyle.RetryCancel + MsgBoxStyle.Critical + MsgBoxStyle.Question)

                            Case MsgBoxResult.Retry
                                ' Stepping i back makes Next revisit the same entry, so Retry
                                ' repeats the write until it succeeds or is cancelled.
                                i -= 1
                            Case Else

                                Return (False)

                        End Select

                    End If
                Else

                    Return False
                End If
            End If

            Common.ProgressBar.Value = BarValue + CInt(i * AvgStep)

        Next
        Return (True)


    End Function

End Class
