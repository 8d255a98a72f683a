' Runs the polling state machine for one device. Each call to Main_BigCycle advances the shared
' WorkNum by one and runs the matching step, so it must be called repeatedly. Case 1 clears every
' pending ComCmd and ComCmd_Loc request. Case 2 reads the live registers, sets AlarmType, reads
' module values and calibration data on its own cadence, and picks the next step from whichever
' request flag is set. Cases 3 to 12 each carry out one request through ReadWriteData and the
' shared InData buffer, then clear its flag. Many failure paths store 0 in WorkNum so that the
' next call goes through the reset in Case 1.
Imports NorleNix
Imports HES7120_PV.ParaSet_HES7120_PV
Imports NorleNix.Common ' file-level, so ProgressBar is Common.ProgressBar, not the System.Windows.Forms type

Module WorkMain_HES7120_PV

    ''' <summary>
    ''' Raised only by Case 10, after ReadMoreEventlog_Small succeeds. That path reports completion
    ''' through this event instead of a message box, so a listener must be attached with AddHandler
    ''' for anything to see it.
    ''' </summary>
    Public Event ReadMoreOverEvent_Small()

    ''' 主工作流程
    Public Sub Main_BigCycle()
        ' WorkNum is advanced before the Select, so code that wants step N on the next call stores
        ' N - 1. For example, Case 2 stores 4 for a configuration read and the next call runs Case
        ' 5; storing 0 leads to Case 1, and storing 1 leads back to Case 2.
        WorkNum += 1
        ' On every step except the reset, three requests jump ahead within this same call, in this
        ' priority: a calibration write goes to Case 9, then a configuration read to Case 5, then
        ' a remote command to Case 4. While one of these flags stays set, the monitoring read in
        ' Case 2 is skipped.
        If WorkNum <> 1 Then
            If ComCmd.WriteJZData > 0 Then
                WorkNum = 9
            ElseIf ComCmd.RConfig Then
                WorkNum = 5
            ElseIf ComCmd.RemoteControl Then
                WorkNum = 4
            End If
        End If
        Select Case WorkNum
            ' Reset step, reached from a starting value of 0 or after any path that stores 0. It
            ' drops every queued request, re-arms the Unicode and LCD reads, hides the progress
            ' bar and clears the alarm; the next call starts normal polling in Case 2.
            Case 1
                '--------------------------------------------
                '主流程1、读取监测数据
                '--------------------------------------------
                ComCmd.RConfig = False '读参数配置
                ComCmd.WConfig = False '写参数配置
                ComCmd.RData = 0 '读取信息
                ComCmd.RLCDDisPlay = True '读取LCD显示
                ComCmd.RModeConfig = False '按模块读取
                ComCmd.WriteJZData = 0
                ComCmd.RemoteControl = 0 '遥控操作
                ComCmd.ReadEventLog = False '读历史记录
                ComCmd.ClrEventLog = False '清除历史记录
                ComCmd.WriteLangString = False '写模块语言
                ComCmd.ReadSyncConfig = False '读同步配置
                ComCmd.ReadMoreEventLog_Big = False
                ComCmd.ReadMoreEventLog_Small = False
                ComCmd.ClrMoreEventLog = False
                ComCmd.ReadUnicode = True
                ComCmd.WritePicture = False '是否写LOGO
                AlarmType = _AlarmType.wujinggao
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                If Com_Err = False Then Com_Refresh = True
                '*******本厂定义
                ComCmd_Loc.ReadExpConfig = False '扩展参数读取
                ComCmd_Loc.EditPLC = False '读取PLC编程
                ComCmd_Loc.RestoreCharacterDB = False '还原字库
                ComCmd_Loc.RestoreStandardCharDB = False '还原原厂标准字库
            ' Normal polling step, repeated each cycle while no request is pending. Each failed
            ' read stores 0, so the next call resets through Case 1.
            Case 2
                ' The Unicode table must be read before anything else in this step. On failure the
                ' step is abandoned and Case 1 sets ReadUnicode again, so the read repeats until
                ' it succeeds.
                If ComCmd.ReadUnicode Then
                    If ReadAllUnicode() Then
                        ComCmd.ReadUnicode = False
                    Else
                        WorkNum = 0
                        Exit Sub
                    End If
                End If
                '还原原厂标准字库
                If ComCmd_Loc.RestoreCharacterDB Then
                    ' Both restore requests are one-shot: the flag is cleared before the call, so
                    ' a restore that fails is not retried automatically.
                    ComCmd_Loc.RestoreCharacterDB = False
                    RestoreCharDB()
                End If

                If ComCmd_Loc.RestoreStandardCharDB Then
                    ComCmd_Loc.RestoreStandardCharDB = False
                    RestoreStandardCharDB()
                End If

                ' Reads 57 registers from address 0 of the module at ModAddr. The codes 3, 5 and 6
                ' passed to ReadWriteData in this file match the Modbus functions for reading
                ' holding registers, writing a coil and writing a register. InData is refilled by
                ' later reads in this step, so the 57 values are copied out first.
                If ReadWriteData(ModAddr, 3, 0, 57, Nothing, -1, -1) = False Then
                    WorkNum = 0
                Else
                    For i = 0 To 56
                        RealTimeByteData(i) = InData(i)
                    Next
                    '不用检查PC故障（如果没收到数据就是PC故障）
                    If SharedFun.BitUshortN(RealTimeByteData(0), 1) Then
                        AlarmType = _AlarmType.shengao
                    ElseIf SharedFun.BitUshortN(RealTimeByteData(0), 3) Then
                        AlarmType = _AlarmType.gaojing
                    ElseIf SharedFun.BitUshortN(RealTimeByteData(0), 4) Then
                        AlarmType = _AlarmType.tingji
                    ElseIf SharedFun.BitUshortN(RealTimeByteData(0), 2) Then
                        AlarmType = _AlarmType.tiaozha
                    Else
                        AlarmType = _AlarmType.wujinggao
                    End If
                    If ComCmd.ReadMonitorData Then
                        If Not ReadMonitorData() Then Exit Sub
                        ' ReadModdataCount is shared with the calibration branch below. Here the
                        ' module values are re-read only once the counter has reached 7: starting
                        ' from 0, seven passes just increment it, and the eighth reads the five
                        ' module groups and resets it to 0.
                        If ReadModdataCount < 7 Then
                            ReadModdataCount += 1
                        Else
                            ReadModdataCount = 0
                            ' Each group read is all-or-nothing for this pass. The first failure
                            ' stores 0 and leaves, so Get_ModValue_Strings runs only after all
                            ' five groups succeed.
                            If BigConfig_PVGenAC.ReadModValue Then
                            Else
                                WorkNum = 0
                                Exit Sub
                            End If
                            If BigConfig_Sensor.ReadModValue Then
                            Else
                                WorkNum = 0
                                Exit Sub
                            End If
                            If BigConfig_Input.ReadModValue Then
                            Else
                                WorkNum = 0
                                Exit Sub
                            End If
                            If BigConfig_Output.ReadModValue Then
                            Else
                                WorkNum = 0
                                Exit Sub
                            End If
                            If BigConfig_Strings.ReadModValue Then
                            Else
                                WorkNum = 0
                                Exit Sub
                            End If
                            Get_ModValue_Strings()
                        End If

                    End If
                    '小修参数对比表，取9000开始的45个参数
                    If ComCmd.ReadJZData Then
                        '同时要读取实时数据、部分模块的设定值（比如输入输入端子），小修参数就是设定值的最大扩展
                        '如果要读取小修参数，那就一定要与PC建立起详细的通讯
                        If ReadMonitorData() = False Then Exit Sub
                        ' This branch moves the same counter with a limit of 5, so when both
                        ' ReadMonitorData and ReadJZData are set, both branches change the counter
                        ' in one pass and neither cadence holds exactly.
                        If ReadModdataCount < 5 Then
                            ReadModdataCount += 1
                        Else
                            ReadModdataCount = 0
                            If BigConfig_Sensor.ReadModValue Then
                            Else
                                WorkNum = 0
                                Exit Sub
                            End If
                        End If
                        ' Reads the 45 calibration registers starting at Addr_Adjust_9000, so
                        ' JZSJData(i) holds the register at that address plus i.
                        If ReadWriteData(ModAddr, 3, Addr_Adjust_9000, 45, Nothing, -1, -1) = False Then
                            WorkNum = 0
                            Exit Sub
                        Else
                            For i = 0 To 44
                                JZSJData(i) = InData(i)
                            Next
                        End If
                    End If
                    '保护流程2、按模块读参数
                    If ComCmd.RModeConfig Then WorkNum = 2 : Exit Sub
                    '保护流程3、遥控操作流程
                    If ComCmd.RemoteControl Then WorkNum = 3 : Exit Sub
                    '保护流程4、读取配置
                    If ComCmd.RConfig Then WorkNum = 4 : Exit Sub
                    '保护流程2、写入配置流程
                    If ComCmd.WConfig Then WorkNum = 5 : Exit Sub
                    '保护流程3、读历史记录
                    If ComCmd.ReadEventLog Then WorkNum = 6 : Exit Sub
                    '保护流程3、清除历史记录
                    If ComCmd.ClrEventLog Then WorkNum = 7 : Exit Sub
                    '保护流程3、写校准数据
                    If ComCmd.WriteJZData > 0 Then WorkNum = 8 : Exit Sub
                    ' Each dispatch value is one below its target case (here 9 runs Case 10 on the
                    ' next call). When several flags are set, the earlier checks win.
                    If ComCmd.ReadMoreEventLog_Big Or ComCmd.ReadMoreEventLog_Small Then WorkNum = 9 : Exit Sub
                    If ComCmd.ClrMoreEventLog Then WorkNum = 10 : Exit Sub
                    If ComCmd.WriteLangString Then WorkNum = 11 : Exit Sub
                    ' With no request pending, storing 1 makes the next call run Case 2 again, so
                    ' polling repeats indefinitely.
                    WorkNum = 1
                End If
            Case 3
                ' This step only clears its request. The calls after it pass through Cases 4 to
                ' 12, each leaving at once when its flag is clear, until Case Else sends control
                ' back to Case 2.
                If Not ComCmd.RModeConfig Then Exit Sub
                ComCmd.RModeConfig = False
            Case 4
                '遥控命令1、合机前控制合机开关
                '遥控命令2、合机后调频调压
                '遥控命令3、同期合机
                '遥控命令4、逆功率解列
                '遥控命令5、解列合机合机开
                '遥控命令6、解列合机合机关
                If ComCmd.RemoteControl = 0 Then
                Else
                    ' The coil value depends on RemoteContorlFlag: while it is 0 the command
                    ' writes &H0, and afterwards the flag is set to 1, so every later command
                    ' writes &HFF00. The coil number is one below the command, so RemoteControl =
                    ' 3 writes coil 2.
                    If RemoteContorlFlag = 0 Then
                        If ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, &H0, Nothing, -1, -1) = False Then
                            WorkNum = 0
                            ComCmd.RemoteControl = 0
                            Exit Sub
                        End If
                    Else
                        If ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, &HFF00, Nothing, -1, -1) = False Then
                            WorkNum = 0
                            ComCmd.RemoteControl = 0
                            Exit Sub
                        End If
                    End If
                    RemoteContorlFlag = 1
                    ComCmd.RemoteControl = 0
                    ' Storing 1 resumes polling in Case 2 on the next call.
                    WorkNum = 1
                End If
            Case 5
                ' The numbers passed to ReadConfig rise from 15 to 99, and the progress bar is set
                ' to 100 only after all twelve groups are read. A failed group leaves RConfig set,
                ' so the check at the top of Main_BigCycle sends the next call back here, and the
                ' sequence runs again from BigConfig_Bus.
                If Not ComCmd.RConfig Then Exit Sub
                If ReadConfig(BigConfig_Bus, 15) = False Then Exit Sub
                If ReadConfig(BigConfig_Timer, 30) = False Then Exit Sub '读定时器和事台时间表
                If ReadConfig(BigConfig_PVGenAC, 35) = False Then Exit Sub
                If ReadConfig(BigConfig_PVPower, 40) = False Then Exit Sub
                If ReadConfig(BigConfig_Switch, 50) = False Then Exit Sub
                If ReadConfig(BigConfig_Module, 55) = False Then Exit Sub
                If ReadConfig(BigConfig_Sensor, 60) = False Then Exit Sub
                If ReadConfig(BigConfig_Input, 70) = False Then Exit Sub
                If ReadConfig(BigConfig_Output, 80) = False Then Exit Sub
                If ReadConfig(BigConfig_IP, 85) = False Then Exit Sub
                If ReadConfig(BigConfig_Network, 95) = False Then Exit Sub
                If ReadConfig(BigConfig_Strings, 99) = False Then Exit Sub '语言

                '读完以后（最后一个PAGE），开始处理参数
                '处理字符串
                Get_IndataValue_Strings()

                ProgressBar.Value = 100
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                ProgressBarFont.Visible = False
                ProgressBarFont.Value = 0
                ComCmd.RConfig = False
                ' ReadValueFlag is True only while fr.Enabled is switched off and on, and is False
                ' again before the message. Case 6 does the same toggle with the flag False.
                ReadValueFlag = True
                fr.Enabled = False
                fr.Enabled = True
                ReadValueFlag = False
                MsgBox(Info(info_Text.读取配置完成), MsgBoxStyle.Information, Info(info_Text.提示))

            Case 6
                '写入流程
                If ComCmd.WConfig = False Then Exit Sub
                ' Only the two failure results stop the write; any other result from
                ' ReadModulePassword falls through and writing continues. A wrong password drops
                ' the request without a message from this step.
                Select Case ReadModulePassword()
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

                '参数写入表的转换
                '字符串处理
                Flag_WriteNewWord = False
                If Not String_to_Config() Then
                    WorkNum = 0
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    ComCmd.ReadUnicode = True
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
                ' After a font write, successful or not, ReadUnicode is set so that Case 2 reads
                ' the character table again.
                If Flag_WriteNewWord Then
                    If Not WriteFont(2, 20) Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        ComCmd.ReadUnicode = True
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    Else
                        ComCmd.ReadUnicode = True
                    End If
                End If

                ' Every group passes through ReadModConfig before any WriteConfig call. A False
                ' result from either list leaves this step with WConfig still set and with WorkNum
                ' unchanged here.
                If Not ReadModConfig(BigConfig_Bus, 21) Then Exit Sub '主机单机（21）
                If Not ReadModConfig(BigConfig_Timer, 22) Then Exit Sub '定时采集（22）
                If Not ReadModConfig(BigConfig_PVGenAC, 23) Then Exit Sub '发电机交流采集（23）
                If Not ReadModConfig(BigConfig_PVPower, 24) Then Exit Sub '光伏电源（24）
                If Not ReadModConfig(BigConfig_Switch, 25) Then Exit Sub  '市电遥信
                If Not ReadModConfig(BigConfig_Module, 26) Then Exit Sub '数字量采集模块（26）
                If Not ReadModConfig(BigConfig_Sensor, 27) Then Exit Sub '传感器配置（27）
                If Not ReadModConfig(BigConfig_Input, 28) Then Exit Sub '输入接线（28）
                If Not ReadModConfig(BigConfig_Output, 29) Then Exit Sub '输出接线（29）
                If Not ReadModConfig(BigConfig_IP, 30) Then Exit Sub '网络配置（30）
                If Not ReadModConfig(BigConfig_Network, 30) Then Exit Sub   '以太网配置（30)
                If Not ReadModConfig(BigConfig_Strings, 30) Then Exit Sub '语言（30）

                ' The two numbers match the trailing comments: start 30 with span 5 covers 31~35,
                ' and PVPower uses span 15 for 46~60. Each start equals the previous start plus
                ' its span, ending with Strings at 95.
                If Not WriteConfig(BigConfig_Bus, 30, 5) Then Exit Sub '主机单机（31~35）
                If Not WriteConfig(BigConfig_Timer, 35, 5) Then Exit Sub      '定时采集（36~40）
                If Not WriteConfig(BigConfig_PVGenAC, 40, 5) Then Exit Sub '发电机交流采集（41~45）
                If Not WriteConfig(BigConfig_PVPower, 45, 15) Then Exit Sub  '光伏电源（46~60）
                If Not WriteConfig(BigConfig_Switch, 60, 5) Then Exit Sub  '开关量遥信（61~65）
                If Not WriteConfig(BigConfig_Module, 65, 5) Then Exit Sub '模块设定（66~70）
                If Not WriteConfig(BigConfig_Sensor, 70, 5) Then Exit Sub '传感器（71~75）
                If Not WriteConfig(BigConfig_Input, 75, 5) Then Exit Sub '输入接线（76~80）
                If Not WriteConfig(BigConfig_Output, 80, 5) Then Exit Sub '输出接线（81~85）
                If Not WriteConfig(BigConfig_IP, 85, 5) Then Exit Sub '网络配置（86~90）
                If Not WriteConfig(BigConfig_Network, 90, 5) Then Exit Sub  '以太网配置（91~95）
                If Not WriteConfig(BigConfig_Strings, 95, 5) Then Exit Sub

                ' The logo is written only after every configuration group has succeeded.
                If ComCmd.WritePicture Then
                    If Not WritePicture() Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If

                ' Success leaves WorkNum at 6, so the following calls walk through the remaining
                ' cases back to Case 2.
                ComCmd.WConfig = False
                ProgressBar.Visible = False
                MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))
            Case 7
                If Not ComCmd.ReadEventLog Then Exit Sub
                ' On success WorkNum stays 7 and the calls walk on to Case 2; on failure, 0 forces
                ' the reset in Case 1.
                If ReadEventlog() Then
                    ProgressBar.Visible = False
                    ComCmd.ReadEventLog = False
                    MsgBox(Info(info_Text.读历史记录成功), MsgBoxStyle.Information, Info(info_Text.提示))
                Else
                    WorkNum = 0
                    ComCmd.ReadEventLog = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.读历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                End If
                Exit Sub
            Case 8
                If Not ComCmd.ClrEventLog Then Exit Sub
                Select Case ReadModulePassword()
                    ' Unlike Case 11, a communication failure here does not store 0, so polling
                    ' continues without the Case 1 reset.
                    Case ReadPWResult.通讯失败
                        ComCmd.ClrEventLog = False
                        MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    Case ReadPWResult.密码错误
                        ComCmd.ClrEventLog = False
                        ProgressBar.Visible = False
                        Exit Sub
                End Select
                If ClearEvent() = False Then
                    MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    ComCmd.ClrEventLog = False
                Else
                    MsgBox(Info(info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(info_Text.提示))
                End If
                ' The flag is cleared for both outcomes, so a failed clear is not retried.
                ComCmd.ClrEventLog = False

            Case 9
                ' This step is reached directly from the check at the top whenever WriteJZData is
                ' above 0.
                If ComCmd.WriteJZData = 0 Then Exit Sub
                Select Case ReadModulePassword()
                    Case ReadPWResult.通讯失败
                        ComCmd.WriteJZData = 0
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    Case ReadPWResult.密码错误
                        ComCmd.WriteJZData = 0
                        ProgressBar.Visible = False
                        Exit Sub
                End Select
                ' Entries equal to 65535 are skipped, and the others go to consecutive registers
                ' starting at the low 16 bits of WriteJZData. For example, WriteJZData = 9100 with
                ' JZDataBuf = {1, 65535, 7} writes 1 to 9100 and 7 to 9102. This write uses device
                ' address 0, not ModAddr.
                For i = 0 To JZDataBuf.Length - 1
                    If Not JZDataBuf(i) = 65535 Then
                        If ReadWriteData(0, 6, (ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i), Nothing, -1, -1) = False Then
                            WorkNum = 0
                            ComCmd.WriteJZData = 0
                            Exit Sub
                        End If
                        ' For 9100 or 9101 the success message is shown after each entry written,
                        ' so a buffer with two entries to write shows it twice.
                        Select Case ComCmd.WriteJZData
                            Case 9100, 9101
                                MsgBox(Info(info_Text.恢复成功), MsgBoxStyle.Information, Info(info_Text.提示))
                        End Select
                    End If
                Next
                ' Storing 1 returns to Case 2. Setting ReadModdataCount to 5 makes the next pass
                ' with ReadJZData set refresh the sensor values at once.
                ComCmd.WriteJZData = 0
                WorkNum = 1
                ReadModdataCount = 5
                Exit Sub
            Case 10
                ' Both log requests may be set together. The large log is read first, and a
                ' failure there leaves before the small log is tried; Case 1 then clears both
                ' flags.
                If ComCmd.ReadMoreEventLog_Big = False And ComCmd.ReadMoreEventLog_Small = False Then Exit Sub

                If ComCmd.ReadMoreEventLog_Big Then
                    If ReadMoreEventlog_Big() Then
                        ProgressBar.Visible = False
                        ComCmd.ReadMoreEventLog_Big = False
                        MsgBox(Info(info_Text.读历史记录成功), MsgBoxStyle.Information, Info(info_Text.提示))
                    Else
                        WorkNum = 0
                        ComCmd.ReadMoreEventLog_Big = False
                        ProgressBar.Visible = False
                        MsgBox(Info(info_Text.读历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If

                If ComCmd.ReadMoreEventLog_Small Then
                    ' The small log read starts at MoreEventRecord_SmallAddr, and its success is
                    ' reported through ReadMoreOverEvent_Small rather than a message box.
                    If ReadMoreEventlog_Small(MoreEventRecord_SmallAddr) Then
                        ProgressBar.Visible = False
                        ComCmd.ReadMoreEventLog_Small = False
                        RaiseEvent ReadMoreOverEvent_Small()
                    Else
                        WorkNum = 0
                        ComCmd.ReadMoreEventLog_Small = False
                        ProgressBar.Visible = False
                        MsgBox(Info(info_Text.读历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If


            Case 11
                If Not ComCmd.ClrMoreEventLog Then Exit Sub
                Select Case ReadModulePassword()
                    Case ReadPWResult.通讯失败
                        ' Unlike Case 8, a communication failure here stores 0, so the next call
                        ' resets through Case 1.
                        WorkNum = 0
                        ComCmd.ClrMoreEventLog = False
                        MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    Case ReadPWResult.密码错误
                        ComCmd.ClrMoreEventLog = False
                        ProgressBar.Visible = False
                        Exit Sub
                End Select
                If ClearMoreEvent() = False Then
                    MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    ComCmd.ClrMoreEventLog = False
                Else
                    MsgBox(Info(info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(info_Text.提示))
                End If
                ComCmd.ClrMoreEventLog = False
            Case 12
                ' The language write waits for any pending Unicode read. It leaves while
                ' ReadUnicode is set, and the calls walk on to Case 2, which reads the table and
                ' clears the flag. Because WriteLangString is still set, Case 2 then sends control
                ' back here.
                If ComCmd.ReadUnicode Then Exit Sub
                If Not ComCmd.WriteLangString Then Exit Sub

                Select Case ReadModulePassword()
                    Case ReadPWResult.通讯失败
                        ComCmd.WriteLangString = False
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    Case ReadPWResult.密码错误
                        ComCmd.WriteLangString = False
                        Exit Sub
                End Select

                ProgressBar.Value = 0
                ProgressBar.Visible = True

                ' This step does not reset Flag_WriteNewWord, so the value it already holds
                ' decides whether the font is written first. A successful font write re-arms the
                ' Unicode read.
                If Flag_WriteNewWord Then
                    If Not WriteFont(2, 50) Then
                        WorkNum = 0
                        ComCmd.WriteLangString = False
                        ProgressBar.Visible = False
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    Else
                        ComCmd.ReadUnicode = True
                    End If
                End If

                ' WriteFlashString runs after any font write. Its failure stores 0, so Case 1
                ' clears the request on the next call.
                If Not WriteFlashString() Then
                    WorkNum = 0
                    ComCmd.WriteLangString = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If

                ProgressBar.Visible = False
                ComCmd.WriteLangString = False
                MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))

            Case Else
                ' Reached once the calls have walked past Case 12 (WorkNum 13), or with any other
                ' value outside 1 to 12. Storing 1 resumes polling in Case 2 on the next call.
                WorkNum = 1
                Exit Sub
        End Select

    End Sub

    Private Function ReadMonitorData() As Boolean
        ' Reads the 217 monitoring registers from Addr_Monitor into RealTimeData. On failure it
        ' stores 0 itself, so callers only need to leave the step for the next call to reset
        ' through Case 1.
        If ReadWriteData(ModAddr, 3, Addr_Monitor, 217, Nothing, -1, -1) = False Then
            WorkNum = 0
            Return False
        Else
            For i = 0 To 216
                RealTimeData(i) = InData(i)
            Next
        End If
        Return True
    End Function
End Module
