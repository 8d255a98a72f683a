' Runs communication with the module as a state machine that does one step per call: each call to
' Main_BigCycle advances WorkNum and runs one case. Case 2 polls live data and alarm bits, then
' picks a command case from the shared ComCmd flags. Each command case checks its own flag, so
' after any branch the following calls step through the remaining cases doing nothing until Case
' Else returns to polling. A failed exchange sets WorkNum to 0, and the next call lands in case 1,
' which clears the command flags. A pending calibration write takes precedence over everything
' else.
Imports HGM4000N.ParaSet_4000N
Imports NorleNix.Common
Imports NorleNix.SharedFun


Module WorkMain_4000N

    ''' <summary>
    ''' Each call runs at most one case, so progress depends on this being called again and again;
    ''' the MsgBox dialogs block inside the call until closed.
    ''' </summary>
    Public Sub Main_BigCycle()
        ' Because WorkNum is incremented before the Select, a case that leaves WorkNum at n makes
        ' case n + 1 run on the next call; for example, case 2 leaving WorkNum at 4 makes case 5
        ' run next.
        WorkNum += 1
        ' Any nonzero WriteJZData forces case 9 on every call and skips polling until case 9 sets
        ' it back to 0, which every path through that case does.
        If ComCmd.WriteJZData > 0 Then WorkNum = 9 ‘400N 该任务优先级最高
        Dim i As Integer
        Select Case WorkNum
            ' Reached on the call after a failure set WorkNum to 0. RModeConfig is left True, so
            ' the next dispatch from case 2 goes through case 3 first.
            Case 1
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RData = 0
                ComCmd.RLCDDisPlay = True
                ComCmd.RModeConfig = True
                ComCmd.WriteJZData = 0
                ComCmd.RemoteControl = 0
                ComCmd.ReadEventLog = False
                ComCmd.ClrEventLog = False
                ComCmd.WritePicture = False
                AlarmType = _AlarmType.无报警
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                ' A refresh is requested only when no communication error is flagged.
                If Com_Err = False Then Com_Refresh = True
            Case 2 ‘读取实时数据
                ' Function code 1 reads 88 bits starting at 0, and the byte results are then
                ' tested in RealTimeByteData.
                If Not ReadWriteData(ModAddr, 1, 0, 88, 0) Then
                    WorkNum = 0
                Else
                    ' Bit 2 is tested before bit 1, so a byte with both set, such as &H06, reports
                    ' 停机报警 rather than 故障报警.
                    If BitByteN(RealTimeByteData(0), 2) Then AlarmType = _AlarmType.停机报警 Else If BitByteN(RealTimeByteData(0), 1) Then AlarmType = _AlarmType.故障报警 Else AlarmType = _AlarmType.无报警
                    ' When ReadMonitorData is False, WorkNum stays at 2, so the following calls
                    ' walk cases 3 to 9 and Case Else back to polling without acting unless a flag
                    ' is set.
                    If ComCmd.ReadMonitorData Then
                        If Not ReadWriteData(ModAddr, 3, 0, 85, 0) Then
                            WorkNum = 0
                        Else
                            For i = 0 To 84
                                RealTimeData(i) = InData(i)
                            Next
                            ' A value above 30 in element 50 of the first block triggers a longer
                            ' read of 107 registers that overwrites elements 0 to 84 and fills 85
                            ' to 106; for example, 31 takes the long read, while 30 keeps the
                            ' 85-register result.
                            If RealTimeData(50) > 30 Then
                                If Not ReadWriteData(ModAddr, 3, 0, 107, 0) Then
                                    WorkNum = 0
                                    Exit Sub
                                End If
                                For i = 0 To 106
                                    RealTimeData(i) = InData(i)
                                Next
                            End If
                            ' The three configuration blocks are refreshed once every seventh
                            ' pass: the counter climbs from 0 to 6 over six passes, and on the
                            ' seventh the test succeeds and the counter resets.
                            If ReadModdataCount > 5 Then
                                ReadModdataCount = 0
                                If Not BigConfig_1000.ReadModValue() Then
                                    WorkNum = 0 ‘初期写入密码
                                    Exit Sub
                                End If
                                If Not BigConfig_2000.ReadModValue() Then
                                    WorkNum = 0 ‘初期写入密码
                                    Exit Sub
                                End If
                                If Not BigConfig_1101.ReadModValue() Then
                                    WorkNum = 0 ‘初期写入密码
                                    Exit Sub
                                End If
                            Else
                                ReadModdataCount += 1
                            End If
                            ' Seventeen registers from Addr_Adjust_1084 are copied into JZSJData
                            ' only while ReadJZData is set.
                            If ComCmd.ReadJZData Then
                                If Not ReadWriteData(ModAddr, 3, Mod_Enum_4000N.Addr_Adjust_1084, 17, 0) Then
                                    WorkNum = 0
                                    Exit Sub
                                End If
                                For i = 0 To 16
                                    JZSJData(i) = InData(i)
                                Next
                            End If
                            ' The first flag set wins, in this order. The stored value is one
                            ' below the target case, so RModeConfig leads to case 3, RemoteControl
                            ' to case 4, and so on, while 1 leads back to case 2.
                            If ComCmd.RModeConfig Then
                                WorkNum = 2
                            Else If ComCmd.RemoteControl <> 0 Then
                                WorkNum = 3
                            Else If ComCmd.RConfig Then
                                WorkNum = 4
                            Else If ComCmd.WConfig Then
                                WorkNum = 5
                            Else If ComCmd.ReadEventLog Then
                                WorkNum = 6
                            Else If ComCmd.ClrEventLog Then
                                WorkNum = 7
                            Else If ComCmd.WriteJZData = ULong.MaxValue Then
                                WorkNum = 8
                            Else
                                WorkNum = 1
                            End If
                        End If
                    End If
                End If
            Case 3 ‘读取其它信息
                ' Only clears the flag set in case 1. The calls after it then walk the remaining
                ' guarded cases.
                If ComCmd.RModeConfig Then
                    ComCmd.RModeConfig = False
                End If
            Case 4 ‘遥控
                If ComCmd.RemoteControl <> 0 Then
                    ' RemoteControl holds the coil number plus one, with 0 meaning no request; for
                    ' example, 3 writes &HFF00 to coil address 2 using function code 5. The
                    ' request is cleared whether or not the write succeeds.
                    If Not ReadWriteData(ModAddr, 5, CUShort(ComCmd.RemoteControl - 1), &HFF00, 0) Then
                        WorkNum = 0
                        ComCmd.RemoteControl = 0
                    Else
                        ComCmd.RemoteControl = 0
                    End If
                End If
            Case 5
                If Not ComCmd.RConfig Then
                    Exit Sub
                End If
                ' The progress bar steps 40, 70, 80, 90, 100 as the four blocks are read. Any
                ' failure cancels RConfig, hides the bar, reports the failure and sends the loop
                ' back to case 1.
                ProgressBar.Value = 40 ' "读取模块配置数据..."
                If Not BigConfig_1000.ReadConfig() Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    ' The password state is restored right after the 1000 block is read, on
                    ' failure here and on success below, before the other blocks are read.
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                RestoreInitPassword()
                ProgressBar.Value = 70
                If Not BigConfig_1101.ReadConfig() Then
                    ' "读取软件版本时序..."
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If

                ProgressBar.Value = 80
                If Not BigConfig_2000.ReadConfig() Then
                    ' "读取IO配置..."
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If

                ProgressBar.Value = 90 ' "读取CAN地址..."
                If Not BigConfig_2060.ReadConfig Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If

                ProgressBar.Value = 100
                ProgressBar.Visible = False

                ProgressBar.Value = 0
                ComCmd.RConfig = False
                ' ReadValueFlag is True only across the Enabled off/on toggle and is False again
                ' before the completion message.
                ReadValueFlag = True
                fr.Enabled = False
                fr.Enabled = True
                ReadValueFlag = False


                MsgBox(Info(info_Text.读取配置完成), MsgBoxStyle.Information, Info(info_Text.提示))
            Case 6
                If Not ComCmd.WConfig Then
                    Exit Sub
                End If
                ' Only a communication failure shows a message; a wrong password exits silently,
                ' and any other result continues. Neither of these exits resets WorkNum, so the
                ' cycle carries on.
                Select Case ReadModulePassword() ‘初期写入密码
                    Case ReadPWResult.通讯失败
                        ComCmd.WConfig = False
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    Case ReadPWResult.密码错误
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        Exit Sub
                End Select
                ReadValueFlag = False
                fr.Enabled = False
                fr.Enabled = True
                ProgressBar.Visible = True
                ProgressBar.Value = 5
                ' Current module values for all four blocks are read before anything is written,
                ' with progress moving from 5 to 20. Every failure path below cancels WConfig,
                ' hides the bar, restores the password state and sends the loop back to case 1.
                If Not BigConfig_1000.ReadModValue() Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 10 ' "读取软件版本时序..."
                If Not BigConfig_1101.ReadModValue() Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 15 ' "读取IO配置..."
                If Not BigConfig_2000.ReadModValue() Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ProgressBar.Value = 20 ' "读取CAN地址..."
                If Not BigConfig_2060.ReadModValue() Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ' The argument pairs chain together: each first number is the previous pair's sum
                ' (20 + 40 = 60, 60 + 20 = 80, 80 + 15 = 95, 95 + 5 = 100), continuing from the
                ' progress value of 20 set above.
                If Not BigConfig_1000.WriteConfig(20, 40) Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_1101.WriteConfig(60, 20) Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_2000.WriteConfig(80, 15) Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                If Not BigConfig_2060.WriteConfig(95, 5) Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    RestoreInitPassword()
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ' The picture is written only when WritePicture was requested, after all four
                ' configuration blocks.
                If ComCmd.WritePicture Then
                    If Not WritePicture() Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If
                ComCmd.WConfig = False
                ProgressBar.Visible = False
                MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            Case 7
                If Not ComCmd.ReadEventLog Then Exit Sub
                ' The flag and the progress bar are cleared either way; only a failed read also
                ' returns the loop to case 1.
                If ReadEventlog() Then
                    ProgressBar.Visible = False
                    ComCmd.ReadEventLog = False
                    MsgBox(Info(info_Text.读历史记录成功), MsgBoxStyle.OKOnly)
                Else
                    WorkNum = 0
                    ComCmd.ReadEventLog = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读历史记录失败), MsgBoxStyle.OKOnly)
                End If
            Case 8 ‘参数清零，清零前先比较软件版本号
                ' ClrEventLog ends cleared on every path. A failed ClearEvent reports the failure
                ' but leaves WorkNum alone.
                If ComCmd.ClrEventLog Then
                    Select Case ReadModulePassword() ‘初期写入密码
                        Case ReadPWResult.通讯失败
                            ComCmd.ClrEventLog = False
                            MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                            Exit Sub
                        Case ReadPWResult.密码错误
                            ComCmd.ClrEventLog = False
                            ProgressBar.Visible = False
                            Exit Sub
                    End Select
                    If Not ClearEvent() Then
                        MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        ComCmd.ClrEventLog = False
                    Else
                        MsgBox(Info(info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(info_Text.提示))
                    End If
                    ComCmd.ClrEventLog = False
                End If
            Case 9 ' 校准
                If ComCmd.WriteJZData <> 0 Then
                    Select Case ReadModulePassword() ‘初期写入密码
                        Case ReadPWResult.通讯失败
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                            Exit Sub
                        Case ReadPWResult.密码错误
                            ComCmd.WriteJZData = 0
                            ProgressBar.Visible = False
                            Exit Sub
                    End Select
                    ' Entries equal to &HFFFF are skipped. Each other entry is written with
                    ' function code 6 to the low 16 bits of WriteJZData plus its index; for
                    ' example, low bits &H0400 and i = 3 give register &H0403.
                    For i = 0 To UBound(JZDataBuf)
                        If JZDataBuf(i) <> &HFFFF Then
                            If Not ReadWriteData(0, 6, CUShort((ComCmd.WriteJZData And &HFFFF) + i), JZDataBuf(i), 0) Then

                                WorkNum = 0
                                ComCmd.WriteJZData = 0
                                Exit Sub
                            End If
                        End If
                    Next
                    ComCmd.WriteJZData = 0
                End If
            ' Catches WorkNum stepping past 9, such as the call after case 9, and sets 1 so the
            ' next call polls in case 2.
            Case Else
                WorkNum = 1
        End Select
    End Sub

    ''' <summary>
    ''' Clears IFWriteContrPassword and puts entry 73 of the 1000 block's ConfigList back to its
    ''' InitValue. The read and write cases call it before showing their failure messages.
    ''' </summary>
    Public Sub RestoreInitPassword()
        IFWriteContrPassword = False
        BigConfig_1000.ConfigList(73).IndataValue = BigConfig_1000.ConfigList(73).InitValue
    End Sub

End Module
