' Drives all communication with the 9530N controller as a step machine. Each call of Main_BigCycle
' advances the shared step counter WorkNum by one and runs a single Select case. Step 1 clears the
' ComCmd request flags. Step 2 polls live status, alarms and the enabled data groups, then picks
' the next step from the pending requests. Steps 3 to 13 each serve one request (remote control,
' configuration read or write, event logs, calibration, fonts, PLC program) and return at once
' when their flag is clear. Any failed exchange sets WorkNum to 0, so the next call lands on the
' reset in step 1.
Imports NorleNix
Imports NorleNix.Common
Imports NorleNix.SharedFun
Module WorkMain_9530N
    '读小记录结束事件
    Public Event ReadMoreOverEvent_Small()
    '**********************************
    '函 数 名 :Main_BigCycle
    '功能说明 :处理PLC命令 
    '参数说明 。无 
    '返 回 值 :  Nothing
    '**********************************
    Sub Main_BigCycle()
        ' A step is chosen by storing one less than its case number, because this increment
        ' completes the move on the next call. After a request has been handled, the counter walks
        ' through the following cases one per call. Each of them returns at once when its flag is
        ' clear, until Case Else puts the counter back at 1.
        WorkNum += 1
        ' Step 1 is never redirected, so the reset always runs. From any other step these four
        ' requests jump straight to their case in the same call, in this priority: calibration
        ' write, configuration read, program read, font read.
        If WorkNum <> 1 Then
            If ComCmd.WriteJZData > 0 Then
                WorkNum = 9
            ElseIf ComCmd.RConfig = True Then
                WorkNum = 5
            ElseIf ComCmd.ReadPLC Then
                WorkNum = 13
            ElseIf ComCmd.ReadUnicode Then
                WorkNum = 12
            End If
        End If
        Select Case WorkNum
            Case 1
                '初始化命令为False和变量
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RData = 0
                ComCmd.RLCDDisPlay = True
                ComCmd.RModeConfig = False
                ComCmd.WriteJZData = 0
                ComCmd.RemoteControl = 0
                ComCmd.ReadEventLog = False
                ComCmd.ClrEventLog = False
                ComCmd.ReadSyncConfig = False
                ComCmd.ReadMoreEventLog_Big = False
                ComCmd.ReadMoreEventLog_Small = False
                ComCmd.ClrMoreEventLog = False
                ComCmd.WritePLC = False
                ' Two flags leave the reset set rather than cleared: RLCDDisPlay and ReadUnicode.
                ' With ReadUnicode True, the redirect at the top sends the next call to case 12,
                ' so the fonts are reread before polling resumes. ReadPLC is not touched here and,
                ' if set, takes precedence over the font read.
                ComCmd.ReadUnicode = True
                ComCmd.WritePicture = False
                AlarmType = _AlarmType.null
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                If Com_Err = False Then
                    Com_Refresh = True
                End If
                ' The expansion-polling and PLC-editing flags are cleared too. After any reset,
                ' case 2 neither reads the expansion input/output groups nor pauses for PLC
                ' editing until these flags are set again.
                ComCmd_Loc.ReadExpConfig = False
                ComCmd_Loc.EditPLC = False
            Case 2
                ' Modbus function 3 reads holding registers. Here the debug block starting at
                ' register 50000 is copied from InData, one register per element of
                ' PLC_Debug_Data.
                If ComCmd.ReadPLCDebugData = True Then
                    If ReadWriteData(ModAddr, 3, 50000, PLC_Debug_Data.Length, Nothing, -1, -1) = False Then
                        WorkNum = 0
                        Exit Sub
                    End If
                    For i = 0 To PLC_Debug_Data.Length - 1
                        PLC_Debug_Data(i) = InData(i)
                    Next
                End If
                ' While the PLC is being edited and no configuration transfer is pending, the
                ' whole poll is skipped. WorkNum stays at 2, so later calls walk on through cases
                ' 3 onward and come back to polling via Case Else.
                If (ComCmd_Loc.EditPLC = True) And (ComCmd.RConfig = False) And (ComCmd.WConfig = False) Then
                    Exit Sub
                End If
                ' The first 120 registers from address 0 form the real-time status block; word 0
                ' carries the alarm bits tested below.
                If ReadWriteData(ModAddr, 3, 0, 120, Nothing, -1, -1) = False Then
                    WorkNum = 0
                    Exit Sub
                Else
                    For i = 0 To 119
                        RealTimeByteData(i) = InData(i)
                    Next
                End If
                ' Alarm bits are tested in a fixed priority: bit 1 first, then bits 3 to 7, and
                ' bit 2 last, so 警告 only shows when nothing stronger is set. For example, word 0
                ' with both bits 2 and 4 set yields 减载, not 警告.
                If BitUshortN(RealTimeByteData(0), 1) = True Then
                    AlarmType = _AlarmType.报警
                ElseIf BitUshortN(RealTimeByteData(0), 3) = True Then 'shutdown
                    AlarmType = _AlarmType.关机故障
                ElseIf BitUshortN(RealTimeByteData(0), 4) = True Then 'trip
                    AlarmType = _AlarmType.减载
                ElseIf BitUshortN(RealTimeByteData(0), 5) = True Then 'trip
                    AlarmType = _AlarmType.卸载
                ElseIf BitUshortN(RealTimeByteData(0), 6) = True Then 'trip
                    AlarmType = _AlarmType.跳闸
                ElseIf BitUshortN(RealTimeByteData(0), 7) = True Then 'trip
                    AlarmType = _AlarmType.锁定跳闸
                ElseIf BitUshortN(RealTimeByteData(0), 2) = True Then
                    AlarmType = _AlarmType.警告
                Else
                    AlarmType = _AlarmType.null
                End If
                '*************************************************
                '读同步开关机、同步画面(10秒读一次数据)
                If ComCmd.ReadSyncConfig = True Then
                    ' On failure ReadMonitorData has already set WorkNum to 0, so a bare Exit Sub
                    ' is enough to reach the reset on the next call.
                    If ReadMonitorData() = False Then Exit Sub
                    If BigConfig_Sync.ReadModValue = False Then
                        WorkNum = 0
                        Exit Sub
                    End If
                End If
                '*************************************************
                '循环读数据(1秒读一次数据)
                If ComCmd.ReadMonitorData = True Then
                    If ReadMonitorData() = False Then Exit Sub
                    ' ReadModdataCount is one counter shared by every group in this step. Counting
                    ' 0 to 7 means a lone enabled group fetches its configuration blocks on every
                    ' eighth pass. When several groups are enabled, each advances the same counter
                    ' within one pass, so they take turns reaching the reset.
                    If ReadModdataCount < 7 Then
                        ReadModdataCount += 1
                    Else
                        ReadModdataCount = 0
                        ' The groups are fetched in sequence, and the first failure ends the pass
                        ' and sends the next call to the reset.
                        If BigConfig_Mains.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_Gen.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_Engine.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_Start.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_Sensor.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_Input.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_Output.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    End If
                End If
                '*************************************************
                '循环读扩展模块配置
                If ComCmd_Loc.ReadExpConfig = True Then
                    ' Unlike the neighbouring branches, this one does not refresh RealTimeData
                    ' first. It only steps the shared counter and reads the expansion input and
                    ' output groups when the counter wraps.
                    If ReadModdataCount < 7 Then
                        ReadModdataCount += 1
                    Else
                        ReadModdataCount = 0
                        If BigConfig_EXPInput.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_EXPOutput.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    End If
                End If
                '*************************************************
                '循环读24路AIN模块配置
                If ComCmd_Loc.ReadAIN24Config = True Then

                    If ReadMonitorData() = False Then Exit Sub
                    If ReadModdataCount < 7 Then
                        ReadModdataCount += 1
                    Else
                        ReadModdataCount = 0
                        If BigConfig_EXPAIN24_1.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_EXPAIN24_2.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    End If
                End If
                ' This branch does not check the module type itself. The configuration transfers
                ' in cases 5 and 6 include the 8-channel block only for type 15 or above.
                If ComCmd_Loc.ReadAIN8Config = True Then
                    If ReadMonitorData() = False Then Exit Sub
                    If ReadModdataCount < 7 Then
                        ReadModdataCount += 1
                    Else
                        ReadModdataCount = 0
                        If BigConfig_EXPAIN8.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    End If
                End If

                '*************************************************
                '读校正数据
                If ComCmd.ReadJZData = True Then
                    If ReadMonitorData() = False Then Exit Sub
                    ' The threshold here is 5 instead of 7. With only this flag set, the sensor
                    ' configuration is reread on every sixth pass, while the 53 calibration
                    ' registers below are read on every pass regardless of the counter.
                    If ReadModdataCount < 5 Then
                        ReadModdataCount += 1
                    Else
                        ReadModdataCount = 0
                        '先读校正值,再读校验
                        If BigConfig_Sensor.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    End If
                    If ReadWriteData(ModAddr, 3, Addr_Adjust_9000, 53, Nothing, -1, -1) = False Then
                        WorkNum = 0
                        Exit Sub
                    Else
                        For i = 0 To 52
                            JZSJData(i) = InData(i)
                        Next
                    End If
                End If
                '************************************************
                If ComCmd.RModeConfig Then
                    WorkNum = 2
                ElseIf ComCmd.RemoteControl <> 0 Then
                    WorkNum = 3
                ElseIf ComCmd.RConfig Then
                    WorkNum = 4
                ElseIf ComCmd.WConfig Then
                    WorkNum = 5
                ElseIf ComCmd.ReadEventLog Then
                    WorkNum = 6
                ElseIf ComCmd.ClrEventLog Then
                    WorkNum = 7
                ElseIf ComCmd.WriteJZData > 0 Then
                    WorkNum = 8
                ElseIf ComCmd.ReadMoreEventLog_Big Or ComCmd.ReadMoreEventLog_Small Then
                    WorkNum = 9
                ElseIf ComCmd.ClrMoreEventLog Then
                    WorkNum = 10
                ElseIf ComCmd.ReadUnicode Then
                    WorkNum = 11
                Else
                    WorkNum = 1
                End If

            Case 3
                ' This step only clears the request; no exchange with the module takes place.
                If ComCmd.RModeConfig = False Then Exit Sub
                ComCmd.RModeConfig = False
            Case 4
                ' RemoteControl holds a 1-based coil number, with 0 meaning none; a value of 3
                ' writes coil address 2 with Modbus function 5. 65280 (0xFF00) switches a Modbus
                ' coil on and 0 switches it off. Which one is sent depends on RemoteContorlFlag,
                ' which this step sets to 1 after every successful write.
                If ComCmd.RemoteControl <> 0 Then
                    If (RemoteContorlFlag = 0) Then
                        If ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, 0, Nothing, -1, -1) = False Then
                            WorkNum = 0
                            ' On failure the request is dropped as well, so it is not repeated
                            ' after the reset.
                            ComCmd.RemoteControl = 0
                            Exit Sub
                        End If
                    Else
                        If ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, 65280, Nothing, -1, -1) = False Then
                            WorkNum = 0
                            ComCmd.RemoteControl = 0
                            Exit Sub
                        End If
                    End If
                    RemoteContorlFlag = 1
                    ComCmd.RemoteControl = 0
                End If
            Case 5
                If ComCmd.RConfig = False Then Exit Sub
                '读模块型号
                If RealTimeData(169) = 0 Then
                    If ReadWriteData(ModAddr, 3, Addr_Monitor + 169, 1, Nothing, -1, -1) = False Then
                        WorkNum = 0
                        ComCmd.RConfig = False
                        Common.ProgressBar.Visible = False
                        MsgBox(Info(ParaSet_9530N.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_9530N.info_Text.提示))
                        Exit Sub
                    Else
                        RealTimeData(169) = InData(0)
                    End If
                End If
                ' Groups are read in a fixed order, and the second argument climbs from 15 to 94,
                ' the value the progress bar is set to next. A failed ReadConfig only exits here.
                ' If RConfig is still set afterwards, the redirect at the top brings the next call
                ' back into this case.
                If ReadConfig(BigConfig_Mains, 15) = False Then Exit Sub
                If ReadConfig(BigConfig_Timer, 18) = False Then Exit Sub
                If ReadConfig(BigConfig_Engine, 22) = False Then Exit Sub
                If ReadConfig(BigConfig_Gen, 26) = False Then Exit Sub
                If ReadConfig(BigConfig_Load, 30) = False Then Exit Sub
                If ReadConfig(BigConfig_Switch, 34) = False Then Exit Sub
                If ReadConfig(BigConfig_Module, 38) = False Then Exit Sub
                If ReadConfig(BigConfig_Start, 42) = False Then Exit Sub
                If ReadConfig(BigConfig_Sensor, 46) = False Then Exit Sub
                If ReadConfig(BigConfig_Input, 50) = False Then Exit Sub
                If ReadConfig(BigConfig_Output, 55) = False Then Exit Sub
                If ReadConfig(BigConfig_Content1, 60) = False Then Exit Sub
                If ReadConfig(BigConfig_Content2, 65) = False Then Exit Sub
                If ReadConfig(BigConfig_Content3, 70) = False Then Exit Sub
                If ReadConfig(BigConfig_Sync, 75) = False Then Exit Sub
                If ReadConfig(BigConfig_Maintenance, 78) = False Then Exit Sub
                If ReadConfig(BigConfig_EXPInput, 80) = False Then Exit Sub
                If ReadConfig(BigConfig_EXPOutput, 84) = False Then Exit Sub
                If ReadConfig(BigConfig_EXPAIN24_1, 88) = False Then Exit Sub '扩展24AIN模块1
                If ReadConfig(BigConfig_EXPAIN24_2, 92) = False Then Exit Sub
                If RealTimeData(169) >= 15 Then
                    If ReadConfig(BigConfig_EXPAIN8, 94) = False Then Exit Sub
                End If
                ProgressBar.Value = 94
                If ReadPLCData() = False Then
                    WorkNum = 0
                    ComCmd.RConfig = False
                    Common.ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_9530N.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_9530N.info_Text.提示))
                Else
                    ProgressBar.Value = 100
                    ProgressBar.Visible = False
                    ProgressBar.Value = 0
                    Common.ProgressBarFont.Visible = False
                    Common.ProgressBarFont.Value = 0
                    ComCmd.RConfig = False
                    ' ReadValueFlag is True only while fr is disabled and re-enabled, so code
                    ' reacting to that toggle can see that a read has just completed. Case 6 makes
                    ' the same toggle with the flag False.
                    ReadValueFlag = True
                    Common.fr.Enabled = False
                    Common.fr.Enabled = True
                    ReadValueFlag = False
                    MsgBox(Info(ParaSet_9530N.info_Text.读取配置完成), MsgBoxStyle.Information, Info(ParaSet_9530N.info_Text.提示))
                End If
            Case 6
                If ComCmd.WConfig = False Then Exit Sub
                ' Only the two failure results are handled; any other result from
                ' ReadModulePassword falls through and the write goes ahead.
                Select Case ReadModulePassword()
                    Case ReadPWResult.通讯失败
                        ComCmd.WConfig = False
                        MsgBox(Info(ParaSet_9530N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9530N.info_Text.提示))
                        Exit Sub
                    Case ReadPWResult.密码错误
                        ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        Exit Sub
                End Select
                '读模块型号
                If RealTimeData(169) = 0 Then
                    If ReadWriteData(ModAddr, 3, Addr_Monitor + 169, 1, Nothing, -1, -1) = False Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        MsgBox(Info(ParaSet_9530N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9530N.info_Text.提示))
                        Exit Sub
                    Else
                        RealTimeData(169) = InData(0)
                    End If
                End If
                ReadValueFlag = False
                Common.fr.Enabled = False
                Common.fr.Enabled = True
                Common.ProgressBar.Visible = True
                ' Every ReadModConfig call runs before the first WriteConfig. A failure among them
                ' ends the step before anything is sent to the module.
                If ReadModConfig(BigConfig_Mains, 2) = False Then Exit Sub
                If ReadModConfig(BigConfig_Timer, 3) = False Then Exit Sub
                If ReadModConfig(BigConfig_Engine, 4) = False Then Exit Sub
                If ReadModConfig(BigConfig_Gen, 5) = False Then Exit Sub
                If ReadModConfig(BigConfig_Load, 6) = False Then Exit Sub
                If ReadModConfig(BigConfig_Switch, 7) = False Then Exit Sub
                If ReadModConfig(BigConfig_Module, 8) = False Then Exit Sub
                If ReadModConfig(BigConfig_Start, 9) = False Then Exit Sub
                If ReadModConfig(BigConfig_Sensor, 10) = False Then Exit Sub
                If ReadModConfig(BigConfig_Input, 11) = False Then Exit Sub
                If ReadModConfig(BigConfig_Output, 12) = False Then Exit Sub
                If ReadModConfig(BigConfig_Content1, 13) = False Then Exit Sub
                If ReadModConfig(BigConfig_Content2, 14) = False Then Exit Sub
                If ReadModConfig(BigConfig_Content3, 15) = False Then Exit Sub
                If ReadModConfig(BigConfig_Sync, 16) = False Then Exit Sub
                If ReadModConfig(BigConfig_Maintenance, 16) = False Then Exit Sub
                If ReadModConfig(BigConfig_EXPInput, 17) = False Then Exit Sub
                If ReadModConfig(BigConfig_EXPOutput, 18) = False Then Exit Sub
                If ReadModConfig(BigConfig_EXPAIN24_1, 19) = False Then Exit Sub
                If ReadModConfig(BigConfig_EXPAIN24_2, 20) = False Then Exit Sub
                If RealTimeData(169) >= 15 Then
                    If ReadModConfig(BigConfig_EXPAIN8, 20) = False Then Exit Sub
                End If
                ' The writes follow the same group order as the reads, with the same module-type
                ' check guarding the 8-channel block.
                If WriteConfig(BigConfig_Mains, 20, 4) = False Then Exit Sub
                If WriteConfig(BigConfig_Timer, 24, 4) = False Then Exit Sub
                If WriteConfig(BigConfig_Engine, 28, 4) = False Then Exit Sub
                If WriteConfig(BigConfig_Gen, 32, 4) = False Then Exit Sub
                If WriteConfig(BigConfig_Load, 36, 4) = False Then Exit Sub
                If WriteConfig(BigConfig_Switch, 40, 4) = False Then Exit Sub
                If WriteConfig(BigConfig_Module, 44, 4) = False Then Exit Sub
                If WriteConfig(BigConfig_Start, 48, 4) = False Then Exit Sub
                If WriteConfig(BigConfig_Sensor, 52, 4) = False Then Exit Sub
                If WriteConfig(BigConfig_Input, 56, 4) = False Then Exit Sub
                If WriteConfig(BigConfig_Output, 60, 4) = False Then Exit Sub
                If WriteConfig(BigConfig_Content1, 64, 4) = False Then Exit Sub
                If WriteConfig(BigConfig_Content2, 68, 4) = False Then Exit Sub
                If WriteConfig(BigConfig_Content3, 72, 4) = False Then Exit Sub
                If WriteConfig(BigConfig_Sync, 76, 4) = False Then Exit Sub
                If WriteConfig(BigConfig_Maintenance, 80, 0) = False Then Exit Sub
                If WriteConfig(BigConfig_EXPInput, 80, 4) = False Then Exit Sub
                If WriteConfig(BigConfig_EXPOutput, 84, 4) = False Then Exit Sub
                If WriteConfig(BigConfig_EXPAIN24_1, 88, 4) = False Then Exit Sub 'AIN24模块1
                If WriteConfig(BigConfig_EXPAIN24_2, 92, 2) = False Then Exit Sub
                If RealTimeData(169) >= 15 Then
                    If WriteConfig(BigConfig_EXPAIN8, 96, 2) = False Then Exit Sub
                End If
                '写PLC
                If ComCmd.WritePLC Then
                    If WritePLCData() = False Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        MsgBox(Info(ParaSet_9530N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9530N.info_Text.提示))
                        Exit Sub
                    End If
                End If
                ' The completion message depends on WriteFont, the last write of the sequence.
                If WriteFont() = True Then
                    ComCmd.WConfig = False
                    Common.ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_9530N.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_9530N.info_Text.提示))
                Else
                    WorkNum = 0
                    ComCmd.WConfig = False
                    Common.ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_9530N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9530N.info_Text.提示))
                End If
            Case 7
                If ComCmd.ReadEventLog = False Then Exit Sub
                ' Success and failure both drop the request; only failure also sends the next call
                ' to the reset.
                If ReadEventlog() = True Then
                    Common.ProgressBar.Visible = False
                    ComCmd.ReadEventLog = False
                    MsgBox(Info(ParaSet_9530N.info_Text.读历史记录成功), MsgBoxStyle.Information, Info(ParaSet_9530N.info_Text.提示))
                Else
                    WorkNum = 0
                    ComCmd.ReadEventLog = False
                    Common.ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_9530N.info_Text.读历史记录失败), MsgBoxStyle.Information, Info(ParaSet_9530N.info_Text.提示))
                End If
            Case 8
                If ComCmd.ClrEventLog = False Then Exit Sub
                Select Case ReadModulePassword()
                    Case ReadPWResult.通讯失败
                        ComCmd.ClrEventLog = False
                        MsgBox(Info(ParaSet_9530N.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_9530N.info_Text.提示))
                        Exit Sub
                    Case ReadPWResult.密码错误
                        ComCmd.ClrEventLog = False
                        Common.ProgressBar.Visible = False
                        Exit Sub
                End Select
                '发送命令
                If Common_9530N.ClearEvent = False Then
                    MsgBox(Info(ParaSet_9530N.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_9530N.info_Text.提示))
                    ComCmd.ClrEventLog = False
                Else
                    MsgBox(Info(ParaSet_9530N.info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(ParaSet_9530N.info_Text.提示))
                End If
                ComCmd.ClrEventLog = False
            Case 9 '写校正值命令
                If ComCmd.WriteJZData = 0 Then Exit Sub
                Select Case ReadModulePassword()
                    Case ReadPWResult.通讯失败
                        ComCmd.WriteJZData = 0
                        MsgBox(Info(ParaSet_9530N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9530N.info_Text.提示))
                        Exit Sub
                    Case ReadPWResult.密码错误
                        ComCmd.WriteJZData = 0
                        Common.ProgressBar.Visible = False
                        Exit Sub
                End Select
                ' JZDataBuf entries equal to 65535 are skipped, so only the other entries are
                ' written. Each is a single-register write with function 6 to slave address 0, at
                ' the low 16 bits of WriteJZData plus the index. With WriteJZData 9100 and i = 2,
                ' for example, the target register is 9102.
                For i = 0 To JZDataBuf.Length - 1
                    If JZDataBuf(i) <> 65535 Then
                        '写转速校正值
                        If ReadWriteData(0, 6, (ComCmd.WriteJZData And 65535) + i, JZDataBuf(i), Nothing, -1, -1) = False Then
                            WorkNum = 0
                            ComCmd.WriteJZData = 0
                            Exit Sub
                        Else
                            ' For 9100 and 9101, the success message appears after every register
                            ' written, not once per command.
                            If ComCmd.WriteJZData = 9100 Or ComCmd.WriteJZData = 9101 Then
                                '写比较量程的时候
                                MsgBox(Info(ParaSet_9530N.info_Text.恢复成功), MsgBoxStyle.Information, Info(ParaSet_9530N.info_Text.提示))
                            End If
                        End If
                    End If

                Next
                ComCmd.WriteJZData = 0
                ' Returning to 1 sends the next call straight to polling. ReadModdataCount set to
                ' 5 makes the calibration branch there reread the sensor configuration on that
                ' first pass, since 5 is not below 5.
                WorkNum = 1
                ReadModdataCount = 5
            Case 10
                If (ComCmd.ReadMoreEventLog_Big = False) And (ComCmd.ReadMoreEventLog_Small = False) Then Exit Sub
                ' The large log is handled first. A failure there returns before the small log is
                ' tried, and the reset that follows also clears the small-log request.
                If ComCmd.ReadMoreEventLog_Big Then
                    If ReadMoreEventlog_Big() = True Then
                        Common.ProgressBar.Visible = False
                        ComCmd.ReadMoreEventLog_Big = False
                        MsgBox(Info(ParaSet_9530N.info_Text.读历史记录成功), MsgBoxStyle.Information, Info(ParaSet_9530N.info_Text.提示))
                    Else
                        WorkNum = 0
                        ComCmd.ReadMoreEventLog_Big = False
                        Common.ProgressBar.Visible = False
                        MsgBox(Info(ParaSet_9530N.info_Text.读历史记录失败), MsgBoxStyle.Information, Info(ParaSet_9530N.info_Text.提示))
                        Exit Sub
                    End If
                End If
                If ComCmd.ReadMoreEventLog_Small Then
                    ' The small log is read from MoreEventRecord_SmallAddr, and its success is
                    ' reported through ReadMoreOverEvent_Small instead of a message box.
                    If ReadMoreEventlog_Small(MoreEventRecord_SmallAddr) Then
                        Common.ProgressBar.Visible = False
                        ComCmd.ReadMoreEventLog_Small = False
                        RaiseEvent ReadMoreOverEvent_Small()
                    Else
                        WorkNum = 0
                        ComCmd.ReadMoreEventLog_Small = False
                        Common.ProgressBar.Visible = False
                        MsgBox(Info(ParaSet_9530N.info_Text.读历史记录失败), MsgBoxStyle.Information, Info(ParaSet_9530N.info_Text.提示))
                    End If
                End If
            Case 11
                If ComCmd.ClrMoreEventLog = False Then Exit Sub
                ' Unlike case 8, a communication failure during the password check here also sends
                ' the next call to the reset.
                Select Case ReadModulePassword()
                    Case ReadPWResult.通讯失败
                        WorkNum = 0
                        ComCmd.ClrMoreEventLog = False
                        MsgBox(Info(ParaSet_9530N.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_9530N.info_Text.提示))
                        Exit Sub
                    Case ReadPWResult.密码错误
                        ComCmd.ClrMoreEventLog = False
                        Common.ProgressBar.Visible = False
                        Exit Sub
                End Select
                '发送命令
                If ClearMoreEvent() = False Then
                    MsgBox(Info(ParaSet_9530N.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_9530N.info_Text.提示))
                    ComCmd.ClrMoreEventLog = False
                Else
                    MsgBox(Info(ParaSet_9530N.info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(ParaSet_9530N.info_Text.提示))
                End If
                ComCmd.ClrMoreEventLog = False
            Case 12
                If ComCmd.ReadUnicode = False Then Exit Sub
                ' ReadUnicode stays set on failure, and step 1 sets it again. The redirect at the
                ' top therefore retries the font read after every reset until it succeeds.
                If ReadAllUnicode() = False Then
                    WorkNum = 0
                    Exit Sub
                End If
                ComCmd.ReadUnicode = False
            Case 13
                ' 读取程序 (HGM9800N's Frm_PLC, the PLC page of this model) sets ReadPLC: the program is
                ' read and the open page redrawn, as case 5 does after a configuration read.
                If ComCmd.ReadPLC = False Then Exit Sub
                ' The flag is cleared before the read, so a failed program read is not repeated
                ' automatically.
                ComCmd.ReadPLC = False
                If ReadPLCData() = False Then
                    WorkNum = 0
                    MsgBox(Info(ParaSet_9530N.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_9530N.info_Text.提示))
                    Exit Sub
                End If
                ReadValueFlag = True
                Common.fr.Enabled = False
                Common.fr.Enabled = True
                ReadValueFlag = False
            Case Else
                ' Reached after case 13 or any value past it. Returning to step 1 makes the next
                ' call poll in case 2.
                WorkNum = 1
        End Select
    End Sub

    ''' <summary>
    ''' Reloads RealTimeData from the monitor block at Addr_Monitor, returning False after setting
    ''' WorkNum to 0 on any failed exchange. The module type at offset 169 is fetched first because
    ''' it fixes the block size: type 15 or above reads 383 registers (indexes 0 to 382), and below
    ''' 15 reads 264 (indexes 0 to 263). The type then lands in RealTimeData(169) as part of the
    ''' block, which is the value cases 5 and 6 test.
    ''' </summary>
    Private Function ReadMonitorData() As Boolean
        Dim TemValue As UShort
        If ReadWriteData(ModAddr, 3, Addr_Monitor + 169, 1, Nothing, -1, -1) = False Then
            WorkNum = 0
            Return False
        Else
            TemValue = InData(0)
        End If
        If TemValue >= 15 Then
            If ReadWriteData(ModAddr, 3, Addr_Monitor, 383, Nothing, -1, -1) = False Then
                WorkNum = 0
                Return False
            Else
                For i = 0 To 382
                    RealTimeData(i) = InData(i)
                Next
                Return True
            End If
        Else
            ' The count is written as 263 + 1 so that index 263 is the last register copied.
            If ReadWriteData(ModAddr, 3, Addr_Monitor, 263 + 1, Nothing, -1, -1) = False Then
                WorkNum = 0
                Return False
            Else
                For i = 0 To 263
                    RealTimeData(i) = InData(i)
                Next
                Return True
            End If
        End If
    End Function
End Module
