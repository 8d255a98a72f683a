' Runs a polled state machine that talks to a main module through ReadWriteData (results in
' InData) and to a display module through ReadWriteDataShow (results in InDataShow), choosing
' between them by MainConnContrType and ShowConnContrType. Each call of Main_BigCycle adds one to
' WorkNum and runs the matching Select Case branch, so a branch that wants state N next stores
' N-1. Command flags in ComCmd decide which branch runs: live-data polling, remote control,
' reading or writing configuration blocks, event logs or calibration writes. A failed transfer
' sets WorkNum to 0, which sends the next call through the reset state. Tmr_Rxd and sleepDealy
' provide the ten-second pause used inside the configuration states.
Imports NorleNix.Common
Imports NorleNix.SharedFun
Imports NorleNix.Mod_ReadWriteData
Module WorkMain_FPC2000M_D

    '1个循环的周期

    Sub Main_BigCycle()

        ' Every call moves the state forward by one before dispatch, and the branches below depend
        ' on it. Example: state 2 stores 4 for a pending RConfig, this line makes it 5, and Case 5
        ' runs on the next call.
        WorkNum += 1 '循环+1
        ' After a failure stores 0, the increment gives 1 and this check is skipped, so the reset
        ' state runs first and clears the pending command flags, including one set in the
        ' meantime. In any other state, a pending read-config, write-config or calibration-write
        ' command jumps straight to its state ahead of the Select; the ReadUnicode branch changes
        ' nothing.
        If WorkNum <> 1 Then
            If ComCmd.RConfig Then
                ' 5 is already the post-increment value, so Case 5 runs in this same call, unlike
                ' the values stored at the end of Case 2, which take effect on the next call.
                WorkNum = 5
            ElseIf ComCmd.WConfig Then
                WorkNum = 6
            ElseIf ComCmd.WriteJZData > 0 Then
                WorkNum = 9
            ElseIf ComCmd.ReadUnicode Then
            End If
        End If

        ' Branches that end without setting WorkNum leave the next call to walk forward through
        ' the later states. States 3 to 9 each exit at once when their own flag is clear, and 10
        ' falls into Case Else, which returns to 1, so an idle walk ends back at polling.
        Select Case WorkNum
            ' Reset and idle state: clears the command flags below while leaving ReadMonitorData,
            ' ReadJZData and ShowAdjustTime as they are, sets ReadUnicode and hides the progress
            ' display; the next call increments to 2 and polls.
            Case 1  '空闲显示 + 遥控命令发送
                ComCmd.RConfig = 0
                ComCmd.WConfig = 0
                ComCmd.RData = 0
                ComCmd.RModeConfig = 0
                ComCmd.WriteJZData = 0 'GS
                ComCmd.RemoteControl = 0
                ComCmd.ReadEventLog = 0 '读历史数据
                ComCmd.ReadEventLogRecord = 0 '读记录
                ComCmd.ClrEventLog = 0 '清除历史数据
                ComCmd.ReadMoreEventLog_Big = 0 '增加大版本读200条事件记录
                ComCmd.ReadMoreEventLog_Small = 0 '小版本读200条事件记录
                ComCmd.ClrMoreEventLog = 0 '清除200条事件记录
                ComCmd.ReadUnicode = 1
                ComCmd.WritePicture = 0 '图片写入之后或界面打开要刷新所有数据
                AlarmType = _AlarmType.Continue
                ProgressBar.Visible = 0
                ProgressBar.Value = 0

                ' Com_Refresh is raised only when Com_Err is 0; otherwise it keeps its previous
                ' value.
                If Com_Err = 0 Then Com_Refresh = 1

            ' Polling state: reads 17 live registers from address 0, derives AlarmType from word 0
            ' and, when ReadMonitorData or ReadJZData is set, also refreshes monitor data,
            ' parameter blocks and calibration data from the main module, the display module or
            ' both. It ends by choosing the next state from the command flags.
            Case 2 'panle所有搭建，9033 从地址3到地址7 panle数据显示，具体操作看特殊FPC2000M。。。。。
                If MainConnContrType = "FPC2000M" Then

                    ' When an FPC2000D display module is also configured, the 17 live registers
                    ' come from it in the display block below instead of from the main module.
                    If ShowConnContrType <> "FPC2000D" Then
                        'FPC2000E总线1主模块 -读数据流程
                        If Not ReadWriteData(ModAddr, 3, 0, 17, Nothing) Then WorkNum = 0 : Exit Sub '读数据驱动
                        ' Copies the 17 registers returned in InData into RealTimeByteData,
                        ' indexes 0 to 16.
                        For i As Integer = 0 To 17 - 1
                            RealTimeByteData(i) = InData(i)
                        Next
                    End If
                   
                    ' Stop has priority over alarm: the alarm bit is examined only when the stop
                    ' bit is clear, and Continue applies only when both are clear.
                    If BitUshortN(RealTimeByteData(0), 2) Then '停机灯
                        AlarmType = _AlarmType.Stop
                    ElseIf BitUshortN(RealTimeByteData(0), 1) Then '报警
                        AlarmType = _AlarmType.Alarm
                    Else
                        AlarmType = _AlarmType.Continue
                    End If

                    ' Either flag refreshes the monitor block and main-module parameter blocks
                    ' 3100 to 3808; any failed read ends this call with WorkNum 0, so the next
                    ' call lands in the reset state.
                    If ComCmd.ReadMonitorData Or ComCmd.ReadJZData Then '接收读接口参数命令
                        ' ReadMonitorData already stores 0 in WorkNum on failure, so a plain Exit
                        ' Sub is enough here.
                        If Not ReadMonitorData() Then Exit Sub
                        ''FPC2000E总线1主模块 -读参数流程
                        If Not BigConfig_3100.ReadModValue() Then WorkNum = 0 : Exit Sub
                        If Not BigConfig_3200.ReadModValue() Then WorkNum = 0 : Exit Sub
                        If Not BigConfig_3500.ReadModValue() Then WorkNum = 0 : Exit Sub
                        If Not BigConfig_3544.ReadModValue() Then WorkNum = 0 : Exit Sub
                        If Not BigConfig_3588.ReadModValue() Then WorkNum = 0 : Exit Sub
                        If Not BigConfig_3632.ReadModValue() Then WorkNum = 0 : Exit Sub
                        If Not BigConfig_3676.ReadModValue() Then WorkNum = 0 : Exit Sub
                        If Not BigConfig_3808.ReadModValue() Then WorkNum = 0 : Exit Sub
                    End If

                    ' With ReadJZData set, the monitor block is fetched once more, then 23
                    ' calibration registers from Addr_9000 are copied into JZSJData indexes 0 to
                    ' 22.
                    If ComCmd.ReadJZData Then '接收读机组数据命令
                        If Not ReadMonitorData() Then Exit Sub
                        ''FPC2000E总线1主模块 -读校准数据流程
                        If Not ReadWriteData(ModAddr, 3, Addr_9000, 23, Nothing) Then WorkNum = 0 : Exit Sub '读数据驱动
                        For i As Integer = 0 To 23 - 1
                            JZSJData(i) = InData(i)
                        Next
                    End If

                End If

                ' Display-module path: the 17 live registers are read through ReadWriteDataShow
                ' into RealTimeByteData. When a main module is also configured, this is the only
                ' live read in the cycle, because the main-module read above was skipped.
                If ShowConnContrType = "FPC2000D" Then
                    If Not ReadWriteDataShow(ModAddrShow, 3, 0, 17, Nothing) Then WorkNum = 0 : Exit Sub
                    For s As Integer = 0 To 17 - 1
                        RealTimeByteData(s) = InDataShow(s)
                    Next

                    ' Without an FPC2000M main module, the alarm state and the 58-register monitor
                    ' block come from the display module; with one, they were handled in the
                    ' main-module block.
                    If MainConnContrType <> "FPC2000M" Then
                        If Not ReadWriteDataShow(ModAddrShow, 3, 0, 17, Nothing) Then WorkNum = 0 : Exit Sub
                        For s As Integer = 0 To 17 - 1
                            RealTimeByteData(s) = InDataShow(s)
                        Next

                        If BitUshortN(RealTimeByteData(0), 2) Then '停机灯
                            AlarmType = _AlarmType.Stop
                        ElseIf BitUshortN(RealTimeByteData(0), 1) Then '报警
                            AlarmType = _AlarmType.Alarm
                        Else
                            AlarmType = _AlarmType.Continue
                        End If

                        If ComCmd.ReadMonitorData Then '接收读接口参数命令

                            ' On success, all 58 registers go to RealTimeData indexes 0 to 57.
                            If Not ReadWriteDataShow(ModAddrShow, 3, Addr_Monitor, 58, Nothing) Then '读工况
                                WorkNum = 0 : Exit Sub
                            Else
                                For s As Integer = 0 To 58 - 1
                                    RealTimeData(s) = InDataShow(s)
                                Next
                            End If
                        End If
                    End If

                    If ComCmd.ReadMonitorData Or ComCmd.ReadJZData Then '接收读接口参数命令

                        ' BitState on bit 7 of word 3 of the live data picks the source: while it
                        ' is clear, blocks 3100 to 3676 are read through the display module; while
                        ' set, they are skipped. Blocks 3720 and 3764 are read through the display
                        ' module either way.
                        If Not BitState(RealTimeByteData(3), 7) Then '面板不在线时，参数由后台读取
                            If Not BigConfig_3100.ReadModValueShow() Then WorkNum = 0 : Exit Sub
                            If Not BigConfig_3200.ReadModValueShow() Then WorkNum = 0 : Exit Sub
                            If Not BigConfig_3500.ReadModValueShow() Then WorkNum = 0 : Exit Sub
                            If Not BigConfig_3544.ReadModValueShow() Then WorkNum = 0 : Exit Sub
                            If Not BigConfig_3588.ReadModValueShow() Then WorkNum = 0 : Exit Sub
                            If Not BigConfig_3632.ReadModValueShow() Then WorkNum = 0 : Exit Sub
                            If Not BigConfig_3676.ReadModValueShow() Then WorkNum = 0 : Exit Sub
                        End If

                        If Not BigConfig_3720.ReadModValueShow() Then WorkNum = 0 : Exit Sub
                        If Not BigConfig_3764.ReadModValueShow() Then WorkNum = 0 : Exit Sub
                    End If

                    '菜单中断
                    If Not ReadWriteDataShow(ModAddrShow, 3, Addr_Monitor + 0, 7, Nothing) Then
                        WorkNum = 0 : Exit Sub
                    Else
                        ' These 7 registers refresh RealTimeData indexes 0 to 6 on every display
                        ' poll, whatever the command flags, including the slots ReadMonitorData
                        ' skips.
                        For s As Integer = 0 To 7 - 1
                            RealTimeData(0 + s) = InDataShow(s)
                        Next
                    End If

                    ' Block 5000 is read from the display module on every poll, not only on a
                    ' command.
                    If Not BigConfig_5000.ReadModValueShow() Then WorkNum = 0 : Exit Sub
                    If ComCmd.ReadJZData Then '接收读机组数据命令
                        '如果是FPC2000D, 机组数据是利用度板上的数据，即9008~9029
                        If Not ReadWriteDataShow(ModAddrShow, 3, Addr_9200, 6, Nothing) Then WorkNum = 0 : Exit Sub '读数据驱动
                        ' Six registers from Addr_9200 go to JZSJDataShow indexes 0 to 5.
                        For s As Integer = 0 To 6 - 1
                            JZSJDataShow(s) = InDataShow(s)
                        Next

                        ' When bit 7 of word 3 is clear, the 23 calibration registers at Addr_9000
                        ' are also read through the display module into JZSJData, the same array
                        ' the main-module path fills.
                        If Not BitState(RealTimeByteData(3), 7) Then  '面板不在线时，校准数据由后台读取
                            If ComCmd.ReadJZData Then '接收读机组数据命令
                                If Not ReadWriteDataShow(ModAddrShow, 3, Addr_9000, 23, Nothing) Then WorkNum = 0 : Exit Sub '读数据驱动
                                For s As Integer = 0 To 23 - 1
                                    JZSJData(s) = InDataShow(s)
                                Next
                            End If
                        End If
                    End If
                End If

                ' Each value is one less than the target state because the next call increments
                ' first: 2 leads to Case 3, 3 to 4, 4 to 5, 5 to 6, 6 to 7, 7 to 8, 8 to 9, and 1
                ' back to Case 2 so polling repeats. Only the first set flag in this order wins;
                ' the others wait for a later cycle.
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
                    '校准数据由组态软件传历史后发过来
                    WorkNum = 8
                Else
                    WorkNum = 1
                End If

            ' Remote-channel configuration only clears its request flag; the next call moves on to
            ' state 4.
            Case 3 '远控通道配置
                If ComCmd.RModeConfig Then
                    ComCmd.RModeConfig = 0
                Else
                    Exit Sub
                End If

            Case 4 '远控
                ' ComCmd.RemoteControl is a 1-based channel: value n addresses Addr_15000 + n - 1,
                ' so channel 1 is written at Addr_15000 itself.
                If ComCmd.RemoteControl = 0 Then Exit Sub

                ' Of the three routes, the first two both use ReadWriteDataShow with ModAddrShow,
                ' so the display module receives the command whenever ShowConnContrType is
                ' FPC2000D. The main module gets it only when no such display module is
                ' configured.
                If ShowConnContrType = "FPC2000D" And MainConnContrType = "FPC2000M" And Not BitState(RealTimeByteData(3), 7) Then
                    ' The value written is 0 while RemoteContorlFlag is 0 and 65280 once it is
                    ' nonzero. The flag becomes 1 after any successful write, so only the first
                    ' command while it is 0 sends 0.
                    If RemoteContorlFlag = 0 Then
                        If Not ReadWriteDataShow(ModAddrShow, 5, (Addr_15000 + ComCmd.RemoteControl) - 1, 0, Nothing) Then
                            ' On failure the request is dropped as well as the state reset, so the
                            ' command is not retried automatically.
                            WorkNum = 0 : ComCmd.RemoteControl = 0 : Exit Sub
                        End If
                    Else
                        If Not ReadWriteDataShow(ModAddrShow, 5, (Addr_15000 + ComCmd.RemoteControl) - 1, 65280, Nothing) Then
                            WorkNum = 0 : ComCmd.RemoteControl = 0 : Exit Sub
                        End If
                    End If
                    RemoteContorlFlag = 1
                    ComCmd.RemoteControl = 0
                ElseIf ShowConnContrType = "FPC2000D" Then
                    If RemoteContorlFlag = 0 Then
                        If Not ReadWriteDataShow(ModAddrShow, 5, (Addr_15000 + ComCmd.RemoteControl) - 1, 0, Nothing) Then
                            WorkNum = 0 : ComCmd.RemoteControl = 0 : Exit Sub
                        End If
                    Else
                        If Not ReadWriteDataShow(ModAddrShow, 5, (Addr_15000 + ComCmd.RemoteControl) - 1, 65280, Nothing) Then
                            WorkNum = 0 : ComCmd.RemoteControl = 0 : Exit Sub
                        End If
                    End If
                    RemoteContorlFlag = 1
                    ComCmd.RemoteControl = 0
                ElseIf MainConnContrType = "FPC2000M" Then
                    If RemoteContorlFlag = 0 Then
                        If Not ReadWriteData(ModAddr, 5, (Addr_15000 + ComCmd.RemoteControl) - 1, 0, Nothing) Then
                            WorkNum = 0 : ComCmd.RemoteControl = 0 : Exit Sub
                        End If
                    Else
                        If Not ReadWriteData(ModAddr, 5, (Addr_15000 + ComCmd.RemoteControl) - 1, 65280, Nothing) Then
                            WorkNum = 0 : ComCmd.RemoteControl = 0 : Exit Sub
                        End If
                    End If
                    RemoteContorlFlag = 1
                    ComCmd.RemoteControl = 0
                End If

            Case 5 '读配置
                ' Read configuration; with RConfig clear the state exits at once and the walk
                ' continues.
                If Not ComCmd.RConfig Then Exit Sub

                If MainConnContrType = "FPC2000M" Then
                    ' If a ReadConfig call returns False this exits with RConfig still set. Unless
                    ' that call changes WorkNum, the next call increments to 6 and the top check
                    ' forces it back to 5, so the read restarts from block 2000. The number passed
                    ' with each block rises through the sequence, and the progress bar is set to
                    ' 100 at the end.
                    If Not ReadConfig(BigConfig_2000, 10) Then Exit Sub
                    If Not ReadConfig(BigConfig_2100, 20) Then Exit Sub
                    ' Register Addr_2500 + 6 is read on its own and stored in both IndataValue and
                    ' ModValue. Case 6 writes it back only if IndataValue then differs from the
                    ' module's value.
                    If Not ReadWriteData(ModAddr, 3, Addr_2500 + 6, 1, Nothing) Then WorkNum = 0 : MsgBox(Info(ParaSet_FPC2000M_D.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_FPC2000M_D.info_Text.提示)) : Exit Sub
                    BigConfig_2500.ConfigList(6).IndataValue = InData(0)
                    BigConfig_2500.ConfigList(6).ModValue = InData(0)
                    If Not ReadConfig(BigConfig_2700, 20) Then Exit Sub

                    If Not ReadConfig(BigConfig_2800, 30) Then Exit Sub
                    If Not ReadConfig(BigConfig_2900, 30) Then Exit Sub
                    If Not ReadConfig(BigConfig_3100, 40) Then Exit Sub
                    If Not ReadConfig(BigConfig_3200, 50) Then Exit Sub
                    If Not ReadConfig(BigConfig_3500, 55) Then Exit Sub
                    If Not ReadConfig(BigConfig_3544, 58) Then Exit Sub

                    If Not ReadConfig(BigConfig_3588, 62) Then Exit Sub
                    If Not ReadConfig(BigConfig_3632, 66) Then Exit Sub
                    If Not ReadConfig(BigConfig_3676, 68) Then Exit Sub
                    If Not ReadConfig(BigConfig_3808, 70) Then Exit Sub
                    If Not ReadConfig(BigConfig_6000, 70) Then Exit Sub
                End If

                ' Display-module configuration: registers 2500 to 2505 fill ConfigList entries 0
                ' to 5, both values, then blocks 5000, 3720, 3764, 3400 and 3811 are read through
                ' ReadConfigShow.
                If ShowConnContrType = "FPC2000D" Then
                    If Not ReadWriteDataShow(ModAddrShow, 3, Addr_2500, 6, Nothing) Then WorkNum = 0 : MsgBox(Info(ParaSet_FPC2000M_D.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_FPC2000M_D.info_Text.提示)) : Exit Sub
                    For s As Integer = 0 To 6 - 1
                        BigConfig_2500.ConfigList(0 + s).IndataValue = InDataShow(s)
                        BigConfig_2500.ConfigList(0 + s).ModValue = InDataShow(s)
                    Next

                    If Not ReadConfigShow(BigConfig_5000, 85) Then Exit Sub
                    If Not ReadConfigShow(BigConfig_3720, 90) Then Exit Sub
                    If Not ReadConfigShow(BigConfig_3764, 95) Then Exit Sub
                    If Not ReadConfigShow(BigConfig_3400, 97) Then Exit Sub
                    If Not ReadConfigShow(BigConfig_3811, 98) Then Exit Sub

                    ' Main-module blocks are read through the display module only when no FPC2000M
                    ' main module is configured and bit 7 of word 3 is clear. That bit comes from
                    ' the last poll in state 2, so it is only as current as that poll.
                    If MainConnContrType <> "FPC2000M" And Not BitState(RealTimeByteData(3), 7) Then
                        If Not BitState(RealTimeByteData(3), 7) Then
                            ' The timer raises Elapsed after 10000 ms, and its handler sets
                            ' sleepDealy. The loop sleeps 20 ms at a time and calls
                            ' Application.DoEvents so the UI keeps processing messages during the
                            ' roughly ten-second wait.
                            Tmr_Rxd.Interval = 10000
                            Tmr_Rxd.Enabled = True
                            sleepDealy = False
                            While (Not sleepDealy)
                                System.Threading.Thread.Sleep(20)
                                Application.DoEvents()
                            End While
                            If Not ReadConfigShow(BigConfig_2000, 10) Then Exit Sub
                            If Not ReadConfigShow(BigConfig_2100, 15) Then Exit Sub
                            If Not ReadConfigShow(BigConfig_2700, 20) Then Exit Sub
                            If Not ReadConfigShow(BigConfig_2800, 30) Then Exit Sub
                            If Not ReadConfigShow(BigConfig_2900, 60) Then Exit Sub
                            If Not ReadConfigShow(BigConfig_3100, 40) Then Exit Sub
                            If Not ReadConfigShow(BigConfig_3200, 50) Then Exit Sub
                            If Not ReadConfigShow(BigConfig_3500, 70) Then Exit Sub
                            If Not ReadConfigShow(BigConfig_3544, 80) Then Exit Sub
                            If Not ReadConfigShow(BigConfig_3588, 85) Then Exit Sub
                            If Not ReadConfigShow(BigConfig_3632, 90) Then Exit Sub
                            If Not ReadConfigShow(BigConfig_3676, 90) Then Exit Sub
                            If Not ReadConfigShow(BigConfig_3808, 90) Then Exit Sub

                            If Not ReadConfigShow(BigConfig_6000, 90) Then Exit Sub
                            If Not ReadWriteDataShow(ModAddrShow, 3, Addr_2500 + 6, 1, Nothing) Then WorkNum = 0 : MsgBox(Info(ParaSet_FPC2000M_D.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_FPC2000M_D.info_Text.提示)) : Exit Sub
                            BigConfig_2500.ConfigList(6).IndataValue = InDataShow(0)
                            BigConfig_2500.ConfigList(6).ModValue = InDataShow(0)

                        End If
                    End If
                    ' Runs only when a display module is configured, after its blocks were read,
                    ' so BigConfig_5000 entries 1 to 4 end this state holding InitValue rather
                    ' than the read value.
                    RestoreInitPassword()
                End If

                ProgressBar.Value = 100
                ProgressBar.Visible = 0
                ProgressBar.Value = 0
                ProgressBarFont.Visible = 0
                ProgressBarFont.Value = 0
                ' Clearing RConfig stops the top-of-cycle check from forcing state 5; the next
                ' call moves to 6, which exits unless WConfig is set.
                ComCmd.RConfig = 0

                '读完之后，需要刷新界面，赋值
                ReadValueFlag = True
                fr.Enabled = 0
                fr.Enabled = 1
                ReadValueFlag = False

                MsgBox(Info(ParaSet_FPC2000M_D.info_Text.读取配置完成), MsgBoxStyle.Information, Info(ParaSet_FPC2000M_D.info_Text.提示))
            Case 6 '=======写配置========
                ' Write configuration: refresh module values, then write what changed.
                If Not ComCmd.WConfig Then Exit Sub

                If MainConnContrType = "FPC2000M" Then
                    ' For a main module the password result decides: 0 reports failure and drops
                    ' the request, 2 drops it silently, and any other value continues.
                    Select Case ReadModulePassword() '先输入密码
                        Case 0
                            ComCmd.WConfig = 0
                            MsgBox(Info(ParaSet_FPC2000M_D.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_FPC2000M_D.info_Text.提示))
                            Exit Sub
                        Case 2
                            ComCmd.WConfig = 0
                            ProgressBar.Visible = 0
                            Exit Sub
                    End Select
                End If

                ReadValueFlag = False
                fr.Enabled = 0
                fr.Enabled = 1
                ProgressBar.Visible = 1

                '读模块地址最新的值,只读最高位地址
                If MainConnContrType = "FPC2000M" Then
                    '*****FPC2000M总线1 主模块
                    '=======写配置========。。。
                    If Not ReadModConfig(BigConfig_2000, 5) Then Exit Sub
                    ' The inline read of Addr_2500 + 6 refreshes only ModValue and leaves
                    ' IndataValue, the value to be written, untouched, so the write phase below
                    ' can tell whether the entry changed.
                    If Not ReadModConfig(BigConfig_2100, 10) Then Exit Sub
                    If Not ReadWriteData(ModAddr, 3, Addr_2500 + 6, 1, Nothing) Then WorkNum = 0 : MsgBox(Info(ParaSet_FPC2000M_D.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_FPC2000M_D.info_Text.提示)) : Exit Sub
                    BigConfig_2500.ConfigList(6).ModValue = InData(0)
                    If Not ReadModConfig(BigConfig_2700, 10) Then Exit Sub

                    If Not ReadModConfig(BigConfig_2800, 15) Then Exit Sub
                    If Not ReadModConfig(BigConfig_2900, 18) Then Exit Sub
                    If Not ReadModConfig(BigConfig_3100, 20) Then Exit Sub
                    If Not ReadModConfig(BigConfig_3200, 25) Then Exit Sub
                    If Not ReadModConfig(BigConfig_3500, 28) Then Exit Sub
                    If Not ReadModConfig(BigConfig_3544, 30) Then Exit Sub
                    If Not ReadModConfig(BigConfig_3588, 30) Then Exit Sub
                    If Not ReadModConfig(BigConfig_3632, 32) Then Exit Sub
                    If Not ReadModConfig(BigConfig_3676, 34) Then Exit Sub
                    If Not ReadModConfig(BigConfig_3808, 36) Then Exit Sub
                    If Not ReadModConfig(BigConfig_6000, 36) Then Exit Sub
                End If

                If ShowConnContrType = "FPC2000D" Then
                    ' Same rule for display registers 2500 to 2505: only ModValue is refreshed.
                    If Not ReadWriteDataShow(ModAddrShow, 3, Addr_2500, 6, Nothing) Then WorkNum = 0 : MsgBox(Info(ParaSet_FPC2000M_D.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_FPC2000M_D.info_Text.提示)) : Exit Sub
                    For s As Integer = 0 To 6 - 1
                        BigConfig_2500.ConfigList(0 + s).ModValue = InDataShow(s)
                    Next

                    If Not ReadModConfigShow(BigConfig_5000, 40) Then Exit Sub
                    If Not ReadModConfigShow(BigConfig_3720, 41) Then Exit Sub
                    If Not ReadModConfigShow(BigConfig_3764, 42) Then Exit Sub
                    If Not ReadModConfigShow(BigConfig_3400, 42) Then Exit Sub
                    If Not ReadModConfigShow(BigConfig_3811, 42) Then Exit Sub

                    If MainConnContrType <> "FPC2000M" And Not BitState(RealTimeByteData(3), 7) Then
                        If Not BitState(RealTimeByteData(3), 7) Then
                            ' Same ten-second pause as in the read state, here before the
                            ' main-module blocks are fetched through the display module.
                            Tmr_Rxd.Interval = 10000
                            Tmr_Rxd.Enabled = True
                            sleepDealy = False
                            While (Not sleepDealy)
                                System.Threading.Thread.Sleep(20)
                                Application.DoEvents()
                            End While

                            If Not ReadModConfigShow(BigConfig_2000, 41) Then Exit Sub
                            If Not ReadModConfigShow(BigConfig_2100, 41) Then Exit Sub
                            If Not ReadModConfigShow(BigConfig_2700, 42) Then Exit Sub
                            If Not ReadModConfigShow(BigConfig_2800, 43) Then Exit Sub
                            If Not ReadModConfigShow(BigConfig_3100, 44) Then Exit Sub
                            If Not ReadModConfigShow(BigConfig_3200, 45) Then Exit Sub
                            If Not ReadModConfigShow(BigConfig_2900, 47) Then Exit Sub
                            If Not ReadModConfigShow(BigConfig_3500, 50) Then Exit Sub
                            If Not ReadModConfigShow(BigConfig_3544, 52) Then Exit Sub
                            If Not ReadModConfigShow(BigConfig_3588, 54) Then Exit Sub
                            If Not ReadModConfigShow(BigConfig_3632, 56) Then Exit Sub
                            If Not ReadModConfigShow(BigConfig_3676, 58) Then Exit Sub
                            If Not ReadModConfigShow(BigConfig_3808, 60) Then Exit Sub
                            If Not ReadModConfigShow(BigConfig_6000, 60) Then Exit Sub


                            If Not ReadWriteDataShow(ModAddrShow, 3, Addr_2500 + 6, 1, Nothing) Then WorkNum = 0 : MsgBox(Info(ParaSet_FPC2000M_D.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_FPC2000M_D.info_Text.提示)) : Exit Sub
                            BigConfig_2500.ConfigList(6).ModValue = InDataShow(0)
                        End If
                    End If

                End If

                ' sendCount is reset to 0 before any write starts.
                sendCount = 0

                If MainConnContrType = "FPC2000M" Then
                    ' If WriteConfig returns False, this exits with WConfig still set. Unless that
                    ' call changes WorkNum, the top check returns a later call to this state from
                    ' the start, password prompt included.
                    If Not WriteConfig(BigConfig_2000, 62, 2) Then Exit Sub
                    If Not WriteConfig(BigConfig_2100, 64, 2) Then Exit Sub
                    ' Only a changed entry is written: ModValue holds the value just read from the
                    ' module, and IndataValue the value to write. Example: the module reads 3 and
                    ' IndataValue is 5, so 5 is written; if both are 3, nothing is sent.
                    If BigConfig_2500.ConfigList(6).ModValue <> BigConfig_2500.ConfigList(6).IndataValue Then
                        If Not ReadWriteData(ModAddr, 6, Addr_2500 + 6, BigConfig_2500.ConfigList(6).IndataValue, Nothing) Then WorkNum = 0 : MsgBox(Info(ParaSet_FPC2000M_D.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_FPC2000M_D.info_Text.提示)) : Exit Sub
                    End If
                    If Not WriteConfig(BigConfig_2700, 66, 2) Then Exit Sub

                    If Not WriteConfig(BigConfig_2800, 68, 2) Then Exit Sub
                    If Not WriteConfig(BigConfig_3100, 70, 2) Then Exit Sub
                    If Not WriteConfig(BigConfig_3200, 72, 2) Then Exit Sub
                    If Not WriteConfig(BigConfig_2900, 74, 2) Then Exit Sub

                    If Not WriteConfig(BigConfig_3500, 76, 2) Then Exit Sub
                    If Not WriteConfig(BigConfig_3544, 78, 2) Then Exit Sub
                    If Not WriteConfig(BigConfig_3588, 80, 2) Then Exit Sub
                    If Not WriteConfig(BigConfig_3632, 82, 2) Then Exit Sub
                    If Not WriteConfig(BigConfig_3676, 84, 2) Then Exit Sub
                    If Not WriteConfig(BigConfig_3808, 86, 2) Then Exit Sub
                    If Not WriteConfig(BigConfig_6000, 86, 2) Then Exit Sub
                End If

                If ShowConnContrType = "FPC2000D" Then
                    ' Entry s is written to Addr_2500 + s only when its two values differ, so
                    ' unchanged registers cause no traffic.
                    For s As Integer = 0 To 6 - 1
                        If BigConfig_2500.ConfigList(0 + s).ModValue <> BigConfig_2500.ConfigList(0 + s).IndataValue Then
                            If Not ReadWriteDataShow(ModAddrShow, 6, Addr_2500 + 0 + s, BigConfig_2500.ConfigList(0 + s).IndataValue, Nothing) Then WorkNum = 0 : MsgBox(Info(ParaSet_FPC2000M_D.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_FPC2000M_D.info_Text.提示)) : Exit Sub
                        End If
                    Next
                    If Not WriteConfigShow(BigConfig_5000, 7, 2) Then Exit Sub
                    If Not WriteConfigShow(BigConfig_3720, 9, 2) Then Exit Sub
                    If Not WriteConfigShow(BigConfig_3764, 11, 2) Then Exit Sub
                    If Not WriteConfigShow(BigConfig_3400, 13, 2) Then Exit Sub
                    If Not WriteConfigShow(BigConfig_3811, 15, 2) Then Exit Sub

                    ' Main-module blocks go through the display module under the same condition as
                    ' the read phase, without a ten-second pause before the writes.
                    If MainConnContrType <> "FPC2000M" And Not BitState(RealTimeByteData(3), 7) Then
                        If Not BitState(RealTimeByteData(3), 7) Then

                            If Not WriteConfigShow(BigConfig_2000, 15, 3) Then Exit Sub
                            If Not WriteConfigShow(BigConfig_2100, 18, 2) Then Exit Sub
                            If Not WriteConfigShow(BigConfig_2700, 20, 10) Then Exit Sub
                            If Not WriteConfigShow(BigConfig_2800, 30, 10) Then Exit Sub
                            If Not WriteConfigShow(BigConfig_3100, 40, 10) Then Exit Sub
                            If Not WriteConfigShow(BigConfig_3200, 50, 10) Then Exit Sub
                            
                            '        BigConfig_2800通道001输入类型          = 0：关      = 1：开开
                            '        BigConfig_2900通道001动作时间          = 0~200.0秒
                            '        BigConfig_3100通道001模拟量下限报警点  = -100 ~ 上限报警值
                            '        BigConfig_3200通道001模拟量上限报警点  = 下限报警值 ~ 100.0 %
                            '        BigConfig_3544通道001周期时间（秒）    = 0~250s

                            If Not WriteConfigShow(BigConfig_2900, 80, 10) Then Exit Sub
                            If Not WriteConfigShow(BigConfig_3500, 90, 2) Then Exit Sub
                            If Not WriteConfigShow(BigConfig_3544, 92, 2) Then Exit Sub
                            If Not WriteConfigShow(BigConfig_3588, 94, 2) Then Exit Sub
                            If Not WriteConfigShow(BigConfig_3632, 96, 2) Then Exit Sub
                            If Not WriteConfigShow(BigConfig_3676, 96, 2) Then Exit Sub
                            'BigConfig_3676  报警禁能   = 0：OFF   = 1：ON
                            'BigConfig_3720  报警禁止   = 0：OFF   = 1：ON
                            If Not WriteConfigShow(BigConfig_3720, 96, 2) Then Exit Sub
                            If Not WriteConfigShow(BigConfig_3764, 96, 2) Then Exit Sub
                            If Not WriteConfigShow(BigConfig_3808, 97, 1) Then Exit Sub
                            If Not WriteConfigShow(BigConfig_6000, 97, 1) Then Exit Sub
                            ' Register Addr_2500 + 6 is handled last on this path, after all
                            ' blocks, with the same changed-only rule.
                            If BigConfig_2500.ConfigList(6).ModValue <> BigConfig_2500.ConfigList(6).IndataValue Then
                                If Not ReadWriteDataShow(ModAddrShow, 6, Addr_2500 + 6, BigConfig_2500.ConfigList(6).IndataValue, Nothing) Then WorkNum = 0 : MsgBox(Info(ParaSet_FPC2000M_D.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_FPC2000M_D.info_Text.提示)) : Exit Sub
                            End If
                        End If

                    Else

                    End If

                    ' The picture is sent only when requested and the display link is AdHoc.
                    ' WritePicture is cleared before the attempt, so a failed picture write is not
                    ' repeated.
                    If ComCmd.WritePicture And ComStyleShow = _ComType.AdHoc Then
                        ComCmd.WritePicture = 0
                        If Not WritePicture() Then
                            WorkNum = 0 : ComCmd.WConfig = False
                            ProgressBar.Visible = False
                            BtnCancel.Visible = False
                            MsgBox(Info(ParaSet_FPC2000M_D.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_FPC2000M_D.info_Text.提示))
                            Exit Sub
                        End If
                    End If
                End If

                ' Success clears WConfig, so the next call moves on to state 7.
                ComCmd.WConfig = False
                ProgressBar.Visible = False
                MsgBox(Info(ParaSet_FPC2000M_D.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_FPC2000M_D.info_Text.提示))

            Case 7 '=======读历史记录========-
                ' Event-log read: without an FPC2000D display module, the state exits leaving
                ' ReadEventLog set.
                If Not ComCmd.ReadEventLog Then Exit Sub
                If ShowConnContrType <> "FPC2000D" Then Exit Sub
                ProgressBar.Visible = True

                ' Both outcomes clear ReadEventLog and ReadEventLogRecord; only failure also
                ' resets the state machine through WorkNum 0.
                If ReadEventlog() Then
                    ProgressBar.Visible = False
                    ComCmd.ReadEventLogRecord = 0
                    ComCmd.ReadEventLog = 0
                    MsgBox(Info(ParaSet_FPC2000M_D.info_Text.读历史记录成功), MsgBoxStyle.Information, Info(ParaSet_FPC2000M_D.info_Text.提示))
                Else
                    WorkNum = 0
                    ComCmd.ReadEventLog = 0
                    ComCmd.ReadEventLogRecord = 0
                    ProgressBar.Visible = 0
                    MsgBox(Info(ParaSet_FPC2000M_D.info_Text.读历史记录失败), MsgBoxStyle.Information, Info(ParaSet_FPC2000M_D.info_Text.提示))
                End If
            Case 8 '清除历史记录
                ' Clearing the event log needs an FPC2000D display module and the module password:
                ' 0 reports failure, 2 cancels silently, and any other value calls ClearEvent.
                If Not ComCmd.ClrEventLog Then Exit Sub
                If ShowConnContrType <> "FPC2000D" Then Exit Sub
                Select Case ReadModulePassword() '先输入密码
                    Case 0
                        ComCmd.ClrEventLog = 0
                        MsgBox(Info(ParaSet_FPC2000M_D.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_FPC2000M_D.info_Text.提示))
                        Exit Sub
                    Case 2
                        ComCmd.ClrEventLog = 0
                        ProgressBar.Visible = 0
                        Exit Sub
                    Case Else
                        If Not ClearEvent() Then
                            MsgBox(Info(ParaSet_FPC2000M_D.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_FPC2000M_D.info_Text.提示))
                            ComCmd.ClrEventLog = 0
                            Exit Sub
                        Else
                            MsgBox(Info(ParaSet_FPC2000M_D.info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(ParaSet_FPC2000M_D.info_Text.提示))
                        End If
                End Select
                ' ClrEventLog always ends cleared here, so the request is not repeated on a later
                ' cycle.
                ComCmd.ClrEventLog = 0
            Case 9 '遥调GS开关模拟量定值
                'sendCount是在下次发送的时候赋的值。。否则不会发送
                If ComCmd.WriteJZData = 0 Then Exit Sub
                ' Only results 0 and 2 stop the write; any other value falls through to the
                ' writes.
                Select Case ReadModulePassword() '先输入密码
                    Case 0
                        ComCmd.WriteJZData = 0
                        MsgBox(Info(ParaSet_FPC2000M_D.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_FPC2000M_D.info_Text.提示))
                        Exit Sub
                    Case 2
                        ComCmd.WriteJZData = 0
                        ProgressBar.Visible = 0
                        Exit Sub
                End Select

                ' With an FPC2000M main module and AdjustD clear, ModAddr is written, through
                ' ReadWriteDataShow when ShowAdjustTime is set and ReadWriteData otherwise.
                ' Failing that, with an FPC2000D display module or AdjustD set, ModAddrShow is
                ' written through ReadWriteDataShow either way.
                If MainConnContrType = "FPC2000M" And Not AdjustD Then
                    For i = 0 To JZDataBuf.Length - 1
                        If ComCmd.ShowAdjustTime Then
                            If JZDataBuf(i) <> 65535L Then
                                ' Any failed write drops the whole request and resets the state,
                                ' so later entries of JZDataBuf are not sent.
                                If Not ReadWriteDataShow(ModAddr, 6, (ComCmd.WriteJZData And UShort.MaxValue) + i, JZDataBuf(i), Nothing) Then WorkNum = 0 : ComCmd.WriteJZData = 0 : Exit Sub
                            End If
                        Else
                            If JZDataBuf(i) <> 65535L Then
                                If Not ReadWriteData(ModAddr, 6, (ComCmd.WriteJZData And UShort.MaxValue) + i, JZDataBuf(i), Nothing) Then WorkNum = 0 : ComCmd.WriteJZData = 0 : Exit Sub
                            End If
                        End If
                    Next
                ElseIf ShowConnContrType = "FPC2000D" Or AdjustD Then
                    For i = 0 To JZDataBuf.Length - 1
                        If ComCmd.ShowAdjustTime Then
                            If JZDataBuf(i) <> 65535L Then
                                If Not ReadWriteDataShow(ModAddrShow, 6, (ComCmd.WriteJZData And UShort.MaxValue) + i, JZDataBuf(i), Nothing) Then WorkNum = 0 : ComCmd.WriteJZData = 0 : Exit Sub
                            End If
                        Else
                            If JZDataBuf(i) <> 65535L Then
                                If Not ReadWriteDataShow(ModAddrShow, 6, (ComCmd.WriteJZData And UShort.MaxValue) + i, JZDataBuf(i), Nothing) Then WorkNum = 0 : ComCmd.WriteJZData = 0 : Exit Sub
                            End If
                        End If
                    Next
                End If

                ' Clearing AdjustD and ShowAdjustTime makes the next calibration write use the
                ' default route unless they are set again. WorkNum 1 makes the next call poll in
                ' state 2.
                AdjustD = False
                ComCmd.ShowAdjustTime = 0
                ComCmd.WriteJZData = 0 '开关量校准，只校一次，完成以后变为0
                WorkNum = 1
                ReadModdataCount = 5 '再循环5次，超过就判定不在线 不要再循环5次了，只要发送成功一次再显示通讯成功就行，5次太多了

            Case Else
                ' A state beyond 9, reached by walking forward, wraps to 1, so the next call
                ' increments to 2 and polls.
                WorkNum = 1
        End Select
        Exit Sub
    End Sub

    ''' <summary>
    ''' Reads 58 monitor registers from Addr_Monitor on the main module but copies only indexes 7 to
    ''' 57; indexes 0 to 6 keep what the display-module menu read stored. On a failed read it stores
    ''' 0 in WorkNum and returns False, leaving RealTimeData untouched.
    ''' </summary>
    Private Function ReadMonitorData() As Boolean
        Dim ii As Integer
        If Not ReadWriteData(ModAddr, 3, Addr_Monitor, 58, Nothing) Then WorkNum = 0 : Return False '读遥测0x51-0xbe不要 可以把0x51-0xbe一次全读出来，因为3/4合一了
        For ii = 0 To 58 - 1
            If ii = 0 Or ii = 1 Or ii = 2 Or ii = 3 Or ii = 4 Or ii = 5 Or ii = 6 Then
                Continue For
            End If
            RealTimeData(ii) = InData(ii)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Clears both password-write flags and returns BigConfig_5000 entries 1 to 4 to their
    ''' InitValue; entry 0 and every ModValue are left as they are.
    ''' </summary>
    Sub RestoreInitPassword()
        IFWriteContrPassword = 0
        IFWriteContrPassword1 = 0

        BigConfig_5000.ConfigList(1).IndataValue = BigConfig_5000.ConfigList(1).InitValue
        BigConfig_5000.ConfigList(2).IndataValue = BigConfig_5000.ConfigList(2).InitValue
        BigConfig_5000.ConfigList(3).IndataValue = BigConfig_5000.ConfigList(3).InitValue
        BigConfig_5000.ConfigList(4).IndataValue = BigConfig_5000.ConfigList(4).InitValue
    End Sub


    ''' <summary>
    ''' Used only for the pauses in the configuration states: it is enabled just before each wait
    ''' and disables itself in its Elapsed handler, so it fires once per wait.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New System.Timers.Timer
    ''' <summary>
    ''' Set False before each wait and True by the timer handler; the waiting loop ends on that
    ''' change.
    ''' </summary>
    Private sleepDealy As Boolean = False
    ''' <summary>
    ''' Ends the wait loop and stops the timer, so it does not fire again until the next wait
    ''' enables it.
    ''' </summary>
    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Tmr_Rxd.Elapsed
        sleepDealy = True
        Tmr_Rxd.Enabled = 0
    End Sub

    Public Event ReadMoreOverEvent_Small()
End Module
'比较所有轮询数据时 判断数据是否和原数据相同时，不要把 If BigConfig_3100.ReadModValue() Then 加在里面，
'否则如果读超时的话，ShowData 函数要刷新数据时ShowData里面数据已经更新，界面刷数据用假数据
