' Drives communication with the controller as a state machine. Each call to Main_BigCycle raises
' WorkNum by one and runs the matching case, so cases 2 to 12 take turns acting on request flags
' that other code sets in ComCmd and ComCmd_Loc. Case 2 polls real-time, monitor and calibration
' data, then picks the next case from the first pending request. Cases 3 to 12 each act only when
' their flag is set and clear it; otherwise the count runs on case by case until Case Else returns
' to polling. Most communication failures set WorkNum to 0, so the next call lands in case 1,
' which drops all requests and schedules a fresh read of the character table; configuration,
' calibration, log-clear and string writes first call ReadModulePassword.
Imports NorleNix.SharedFun
Imports NorleNix.Common


''' <summary>
''' Polling state machine for the HGM7100N (the HGM7200N's loop without its SGE02-4G and cloud steps), advanced one step per call of Main_BigCycle.
''' </summary>
Module WorkMain_7100N
    ''' <summary>
    ''' Raised by case 10 when the small extended-log read succeeds, in place of the message box the
    ''' other reads show, so a subscriber can display the records.
    ''' </summary>
    Public Event ReadMoreOverEvent_Small()
    ''' <summary>
    ''' WorkNum is incremented before the Select. A case that leaves WorkNum alone hands over to the
    ''' next case on the following call, a case that sets it to n makes case n+1 run next, and 0
    ''' leads to the reset in case 1. Exit Sub after a password check leaves WorkNum unchanged, so
    ''' the loop simply continues at the next case.
    ''' </summary>
    Public Sub Main_BigCycle()

        WorkNum = WorkNum + 1
        ' A positive WriteJZData overrides the increment and runs case 9 in this same call, so a
        ' calibration write preempts whatever step was due.
        If ComCmd.WriteJZData > 0 Then WorkNum = 9
        Select Case WorkNum
            Case 1      '主监控命令
                ' Reset step: every pending request is dropped, so a request raised before a
                ' failure is not retried. ReadUnicode makes the next case 2 reload the character
                ' table, and RModeConfig makes that pass dispatch to case 3, which clears it
                ' again.
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RData = 0
                ComCmd.RLCDDisPlay = True  '每5个实时数据，读一次LCD显示
                ComCmd.RModeConfig = True
                ComCmd.WriteJZData = 0
                ComCmd.RemoteControl = 0
                ComCmd.ReadEventLog = False
                ComCmd.ClrEventLog = False
                ComCmd.WriteLangString = False
                ComCmd.ReadMoreEventLog_Big = False
                ComCmd.ReadMoreEventLog_Small = False
                ComCmd.ClrMoreEventLog = False
                ComCmd.ReadUnicode = True ' pc 上电 开始联机时将所有UniCode数值读一遍
                ComCmd.WritePicture = False
                AlarmType = _AlarmType.正常

                ProgressBar.Visible = False
                ProgressBar.Value = 0
                ' Com_Refresh is raised only when no communication error is flagged.
                If Not Com_Err Then
                    Com_Refresh = True
                End If
                ComCmd_Loc.WritePicture = False
                ComCmd_Loc.RestoreCharacterDB = False
            Case 2 '读所有数据
                If ComCmd.ReadUnicode Then '第一次READ时先读所有Unicode
                    ' A failed table read sends the loop back through case 1, which sets
                    ' ReadUnicode again, so the read is retried on every cycle until it succeeds,
                    ' and no polling happens before that.
                    If ReadAllUnicode() = True Then
                        ComCmd.ReadUnicode = False
                    Else
                        WorkNum = 0
                        Exit Select
                    End If
                End If

                ' Restore of the character table: after the password check, ReadAllUnicode refills
                ' ConstHZ_Str and NewHZ_Str from the controller. WriteFont then writes the
                ' added-character count and the codes from NewHZ_Str behind the fixed ones, with
                ' the bar running from 10 to 90.
                If ComCmd_Loc.RestoreCharacterDB Then

                    ' A communication failure or a wrong password drops the request and leaves the
                    ' sub without touching WorkNum, so the next call moves on to case 3 and this
                    ' pass polls nothing; only the communication failure shows a message here.
                    Select Case ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            ComCmd_Loc.RestoreCharacterDB = False
                            MsgBox(Info(ParaSet_7100N.info_Text.写入数据失败), vbInformation + vbOKOnly, Info(ParaSet_7100N.info_Text.提示))
                            Exit Sub
                        Case ReadPWResult.密码错误
                            ComCmd_Loc.RestoreCharacterDB = False
                            Exit Sub
                    End Select

                    ProgressBar.Visible = True
                    ProgressBar.Value = 10
                    If ReadAllUnicode() = True Then
                    Else
                        ComCmd_Loc.RestoreCharacterDB = False
                        WorkNum = 0
                        Exit Select
                    End If
                    If WriteFont(10, 90) = False Then
                        WorkNum = 0
                        ComCmd_Loc.RestoreCharacterDB = False
                        ProgressBar.Visible = False
                        MsgBox(Info(ParaSet_7100N.info_Text.写入数据失败), vbInformation + vbOKOnly, Info(ParaSet_7100N.info_Text.提示))
                        Exit Sub
                    End If
                    ComCmd_Loc.RestoreCharacterDB = False
                    ProgressBar.Visible = False

                    MsgBox(Info(ParaSet_7100N.info_Text.模块配置写入完成), vbInformation + vbOKOnly, Info(ParaSet_7100N.info_Text.提示))
                End If

                ' Reads 47 words from register 0 into RealTimeByteData; word 0 carries the status
                ' bits decoded below.
                If ReadWriteData(ModAddr, 3, 0, 47, 0, -1) = False Then
                    WorkNum = 0
                    Exit Select
                End If

                For i = 0 To 47 - 1
                    RealTimeByteData(i) = InData(i)
                Next

                ' Bits are tested in the order 1, 3, 4, 2 and the first match wins: with bits 1
                ' and 4 both set, AlarmType becomes 警告, not 紧急停机.
                If BitUshortN(RealTimeByteData(0), 1) = True Then
                    AlarmType = _AlarmType.警告
                ElseIf BitUshortN(RealTimeByteData(0), 3) = True Then
                    AlarmType = _AlarmType.跳闸停机
                ElseIf BitUshortN(RealTimeByteData(0), 4) = True Then
                    AlarmType = _AlarmType.紧急停机
                ElseIf BitUshortN(RealTimeByteData(0), 2) = True Then
                    AlarmType = _AlarmType.报警
                Else
                    AlarmType = _AlarmType.正常
                End If

                ' The 229-word monitor block is read only while ReadMonitorData is set. The
                ' request dispatch below sits inside this If, so without it WorkNum stays at 2 and
                ' the loop walks through cases 3 to 12, one per call, before Case Else returns it
                ' to polling.
                If ComCmd.ReadMonitorData Then
                    If ReadWriteData(ModAddr, 3, Addr_Monitor, 228 + 1, 0, -1) = False Then
                        WorkNum = 0
                        Exit Select
                    End If

                    For i = 0 To 228
                        RealTimeData(i) = InData(i)
                    Next
                    ' Throttles the refresh of the seven blocks' module values. Starting from 0,
                    ' the count rises over ten passes; on the eleventh it finds 10, resets and
                    ' reads them, so the refresh happens on every eleventh monitor pass.
                    If ReadModdataCount < 10 Then
                        ReadModdataCount += 1
                    Else
                        ReadModdataCount = 0

                        ' Any failed block read aborts the pass with WorkNum 0, so the remaining
                        ' blocks are skipped and the next call resets through case 1.
                        If BigConfig_1000.ReadModValue = False Then
                            WorkNum = 0
                            Exit Select
                        End If

                        If BigConfig_1200.ReadModValue = False Then
                            WorkNum = 0
                            Exit Select
                        End If

                        If BigConfig_1300.ReadModValue = False Then
                            WorkNum = 0
                            Exit Select
                        End If

                        If BigConfig_1900.ReadModValue = False Then
                            WorkNum = 0
                            Exit Select
                        End If

                        If BigConfig_2000.ReadModValue = False Then
                            WorkNum = 0
                            Exit Select
                        End If

                        If BigConfig_2500.ReadModValue = False Then
                            WorkNum = 0
                            Exit Select
                        End If

                        If BigConfig_3000.ReadModValue = False Then
                            WorkNum = 0
                            Exit Select
                        End If
                    End If


                    ' The 57 calibration words are read only on request and copied to JZSJData.
                    If ComCmd.ReadJZData = True Then
                        If ReadWriteData(ModAddr, 3, Addr_Adjust_9000, 56 + 1, 0, -1) = False Then
                            WorkNum = 0
                            Exit Select
                        Else
                            For k = 0 To 56
                                JZSJData(k) = InData(k)
                            Next
                        End If
                    End If

                    ' The first set flag in this order wins. WorkNum is set one below the case to
                    ' run because the next call increments it: RConfig alone gives 4, so case 5
                    ' reads the configuration. With nothing pending, WorkNum becomes 1 and the
                    ' next call polls again in case 2.
                    If ComCmd.RModeConfig Then
                        WorkNum = 2
                    ElseIf ComCmd.RemoteControl Then
                        WorkNum = 3
                    ElseIf ComCmd.RConfig Then
                        WorkNum = 4
                    ElseIf ComCmd.WConfig Then
                        WorkNum = 5
                    ElseIf ComCmd.ReadEventLog Then
                        WorkNum = 6
                    ElseIf ComCmd.ClrEventLog Then
                        WorkNum = 7
                    ElseIf ComCmd.WriteJZData = &HFFFFFFFFFFFFFFFFUL Then
                        WorkNum = 8
                    ElseIf ComCmd.ReadMoreEventLog_Big Or ComCmd.ReadMoreEventLog_Small Then
                        WorkNum = 9
                    ElseIf ComCmd.ClrMoreEventLog Then
                        WorkNum = 10
                    ElseIf ComCmd.WriteLangString Then
                        WorkNum = 11
                    Else
                        WorkNum = 1
                    End If
                End If
            Case 3
                ' Only clears the mode-config request set by case 1; nothing is read or written
                ' here.
                If ComCmd.RModeConfig Then
                    ComCmd.RModeConfig = False
                End If
            Case 4  '强制操作
                If ComCmd.RemoteControl Then
                    ' The coil address is RemoteControl minus 1, so RemoteControl holds a 1-based
                    ' number with 0 meaning no request. Function 5 sends 0 while RemoteContorlFlag
                    ' is 0 and &HFF00 otherwise, which in Modbus write-single-coil terms are off
                    ' and on. This module only ever sets the flag to 1, after the first successful
                    ' command.
                    If RemoteContorlFlag = 0 Then
                        If ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, 0, 0, -1) = False Then
                            WorkNum = 0
                            ComCmd.RemoteControl = 0
                            Exit Select
                        End If
                    Else
                        If ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, &HFF00UI, 0, -1) = False Then
                            WorkNum = 0
                            ComCmd.RemoteControl = 0
                            Exit Select
                        End If
                    End If

                    RemoteContorlFlag = 1
                    ComCmd.RemoteControl = 0
                End If
            Case 5 '5)读配置
                ' Each ReadConfig call moves the bar to its second argument (12 up to 94). On
                ' failure it resets the loop, clears RConfig and shows the message itself, so here
                ' a failure needs only Exit Select.
                If ComCmd.RConfig = False Then
                    Exit Select
                End If

                If ReadConfig(BigConfig_1000, 11 + 1) = False Then
                    Exit Select
                End If

                If ReadConfig(BigConfig_1100, 13 + 1) = False Then
                    Exit Select
                End If

                If ReadConfig(BigConfig_1200, 15 + 1) = False Then
                    Exit Select
                End If

                If ReadConfig(BigConfig_1300, 19 + 1) = False Then
                    Exit Select
                End If

                If ReadConfig(BigConfig_1400, 22 + 1) = False Then
                    Exit Select
                End If

                If ReadConfig(BigConfig_1500, 29 + 1) = False Then
                    Exit Select
                End If

                If ReadConfig(BigConfig_1600, 34 + 1) = False Then
                    Exit Select
                End If


                If ReadConfig(BigConfig_1900, 40 + 1) = False Then
                    Exit Select
                End If
                If ReadConfig(BigConfig_2000, 46 + 1) = False Then
                    Exit Select
                End If
                If ReadConfig(BigConfig_2500, 52 + 1) = False Then
                    Exit Select
                End If
                If ReadConfig(BigConfig_3000, 57 + 1) = False Then
                    Exit Select
                End If
                If ReadConfig(BigConfig_4000, 63 + 1) = False Then
                    Exit Select
                End If

                If ReadConfig(BigConfig_4100, 69 + 1) = False Then
                    Exit Select
                End If

                If ReadConfig(BigConfig_4200, 75 + 1) = False Then
                    Exit Select
                End If

                If ReadConfig(BigConfig_4500, 79 + 1) = False Then
                    Exit Select
                End If
                If ReadConfig(BigConfig_4600, 81 + 1) = False Then
                    Exit Select
                End If

                If ReadConfig(BigConfig_4700, 93 + 1) = False Then
                    Exit Select
                End If

                '读完全部数据后
                Config_to_String()

                ' This point is reached only when every block read succeeded and Config_to_String
                ' has rebuilt the strings; an earlier failure leaves the previous strings
                ' untouched.
                ProgressBar.Value = 100
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                ComCmd.RConfig = False
                ' ReadValueFlag is True only while fr is switched off and on again; case 6 does
                ' the same toggle with the flag False.
                ReadValueFlag = True
                fr.Enabled = False
                fr.Enabled = True
                ReadValueFlag = False
                MsgBox(Info(ParaSet_7100N.info_Text.读取配置完成), vbInformation + vbOKOnly, Info(ParaSet_7100N.info_Text.提示))
            Case 6 '写配置
                If ComCmd.WConfig = False Then
                    Exit Select
                End If

                ' Same password gate as in case 2: on failure or a wrong password the write
                ' request is dropped and the loop moves on to case 7 on the next call.
                Select Case ReadModulePassword()
                    Case ReadPWResult.通讯失败
                        ComCmd.WConfig = False
                        MsgBox(Info(ParaSet_7100N.info_Text.写入数据失败), vbInformation + vbOKOnly, Info(ParaSet_7100N.info_Text.提示))
                        Exit Sub
                    Case ReadPWResult.密码错误
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        Exit Sub
                End Select

                ReadValueFlag = False
                fr.Enabled = False
                fr.Enabled = True
                ProgressBar.Value = 0
                ProgressBar.Visible = True
                ' Flag_WriteNewWord is cleared before the conversion, so WriteFont runs only if
                ' String_to_Config sets it again. String_to_Config returns False only when
                ' Config_string_Conversion_A throws. ReadUnicode makes case 2 reload the character
                ' table after a font write or a failure.
                If ComStyle = 2 Then
                    Flag_WriteNewWord = False
                    If String_to_Config() = False Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False

                        ComCmd.ReadUnicode = True
                        MsgBox(Info(ParaSet_7100N.info_Text.写入数据失败), vbInformation + vbOKOnly, Info(ParaSet_7100N.info_Text.提示))
                        Exit Sub
                    End If

                    If Flag_WriteNewWord = True Then
                        If WriteFont(2, 20) = False Then
                            WorkNum = 0
                            ComCmd.WConfig = False
                            ProgressBar.Visible = False
                            ComCmd.ReadUnicode = True
                            MsgBox(Info(ParaSet_7100N.info_Text.写入数据失败), vbInformation + vbOKOnly, Info(ParaSet_7100N.info_Text.提示))
                            Exit Sub
                        End If
                        ComCmd.ReadUnicode = True ' pc 上电 开始联机时将所有UniCode数值读一遍
                    End If
                End If




                ' The module values of every block are reread before anything is written (bar 21
                ' to 40). ReadModConfig resets the loop and reports a write failure on error, so
                ' no block is written after a failed read.
                If ReadModConfig(BigConfig_1000, 20 + 1) = False Then
                    Exit Select
                End If

                If ReadModConfig(BigConfig_1100, 21 + 1) = False Then
                    Exit Select
                End If

                If ReadModConfig(BigConfig_1200, 22 + 1) = False Then
                    Exit Select
                End If

                If ReadModConfig(BigConfig_1300, 23 + 1) = False Then
                    Exit Select
                End If

                If ReadModConfig(BigConfig_1400, 24 + 1) = False Then
                    Exit Select
                End If

                If ReadModConfig(BigConfig_1500, 25 + 1) = False Then
                    Exit Select
                End If

                If ReadModConfig(BigConfig_1600, 26 + 1) = False Then
                    Exit Select
                End If


                If ReadModConfig(BigConfig_1900, 27 + 1) = False Then
                    Exit Select
                End If

                If ReadModConfig(BigConfig_2000, 28 + 1) = False Then
                    Exit Select
                End If
                If ReadModConfig(BigConfig_2500, 29 + 1) = False Then
                    Exit Select
                End If
                If ReadModConfig(BigConfig_3000, 30 + 1) = False Then
                    Exit Select
                End If
                If ReadModConfig(BigConfig_4000, 31 + 1) = False Then
                    Exit Select
                End If

                If ReadModConfig(BigConfig_4100, 32 + 1) = False Then
                    Exit Select
                End If

                If ReadModConfig(BigConfig_4200, 33 + 1) = False Then
                    Exit Select
                End If

                If ReadModConfig(BigConfig_4500, 34 + 1) = False Then
                    Exit Select
                End If
                If ReadModConfig(BigConfig_4600, 35 + 1) = False Then
                    Exit Select
                End If

                If ReadModConfig(BigConfig_4700, 39 + 1) = False Then
                    Exit Select
                End If


                ' Blocks are written in the same order. The two numbers pass unchanged to
                ' BigConfig.WriteConfig, the first stepping by 3 from 40 to 88.
                If WriteConfig(BigConfig_1000, 40, 3) = False Then
                    Exit Select
                End If


                If WriteConfig(BigConfig_1100, 43, 3) = False Then
                    Exit Select
                End If

                If WriteConfig(BigConfig_1200, 46, 3) = False Then
                    Exit Select
                End If

                If WriteConfig(BigConfig_1300, 49, 3) = False Then
                    Exit Select
                End If

                If WriteConfig(BigConfig_1400, 52, 3) = False Then
                    Exit Select
                End If

                If WriteConfig(BigConfig_1500, 55, 3) = False Then
                    Exit Select
                End If
                If WriteConfig(BigConfig_1600, 58, 1) = False Then
                    Exit Select
                End If



                If WriteConfig(BigConfig_1900, 61, 3) = False Then
                    Exit Select
                End If
                If WriteConfig(BigConfig_2000, 64, 3) = False Then
                    Exit Select
                End If

                If WriteConfig(BigConfig_2500, 67, 3) = False Then
                    Exit Select
                End If

                If WriteConfig(BigConfig_3000, 70, 3) = False Then
                    Exit Select
                End If

                If WriteConfig(BigConfig_4000, 73, 3) = False Then
                    Exit Select
                End If

                If WriteConfig(BigConfig_4100, 76, 3) = False Then
                    Exit Select
                End If

                If WriteConfig(BigConfig_4200, 79, 3) = False Then
                    Exit Select
                End If
                If WriteConfig(BigConfig_4500, 82, 3) = False Then
                    Exit Select
                End If
                If WriteConfig(BigConfig_4600, 85, 3) = False Then
                    Exit Select
                End If

                If WriteConfig(BigConfig_4700, 88, 2) = False Then
                    Exit Select
                End If

                '==========================图片写入===========================
                If ComCmd_Loc.WritePicture Then '开始写入图片
                    ' The picture is written last, and only when ComCmd_Loc.WritePicture is set. A
                    ' failure here also calls RestoreInitPassword; no earlier block write is
                    ' undone.
                    If WritePicture() = False Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        RestoreInitPassword()
                        MsgBox(Info(ParaSet_7100N.info_Text.写入数据失败), vbInformation + vbOKOnly, Info(ParaSet_7100N.info_Text.提示))
                        Exit Sub
                    End If
                End If
                '====================================================================
                ComCmd.WConfig = False
                ' WConfig is cleared here on success, and otherwise only in the failure paths
                ' above and in the helpers.
                ProgressBar.Visible = False

                MsgBox(Info(ParaSet_7100N.info_Text.模块配置写入完成), vbInformation + vbOKOnly, Info(ParaSet_7100N.info_Text.提示))
            Case 7 '7)读事件

                If ComCmd.ReadEventLog = False Then
                    Exit Select
                End If

                ' Either outcome clears the request; only a failure resets the loop through case
                ' 1.
                If ReadEventlog() = True Then

                    ProgressBar.Visible = False
                    ComCmd.ReadEventLog = False
                    MsgBox(Info(ParaSet_7100N.info_Text.读历史记录成功), vbInformation + vbOKOnly, Info(ParaSet_7100N.info_Text.提示))
                Else
                    WorkNum = 0
                    ComCmd.ReadEventLog = False
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_7100N.info_Text.读历史记录失败), vbInformation + vbOKOnly, Info(ParaSet_7100N.info_Text.提示))
                End If
            Case 8 '8)清除记录
                If ComCmd.ClrEventLog = False Then
                    Exit Select
                End If
                ' ClrEventLog is cleared on every path. A failed ClearEvent shows a message but
                ' does not reset the loop.
                Select Case ReadModulePassword()
                    Case ReadPWResult.通讯失败
                        ComCmd.ClrEventLog = False
                        MsgBox(Info(ParaSet_7100N.info_Text.清除历史记录失败), vbInformation + vbOKOnly, Info(ParaSet_7100N.info_Text.提示))
                        Exit Sub
                    Case ReadPWResult.密码错误
                        ComCmd.ClrEventLog = False
                        ProgressBar.Visible = False
                        Exit Sub
                End Select
                If ClearEvent() = False Then
                    MsgBox(Info(ParaSet_7100N.info_Text.清除历史记录失败), vbInformation + vbOKOnly, Info(ParaSet_7100N.info_Text.提示))
                    ComCmd.ClrEventLog = False
                Else
                    MsgBox(Info(ParaSet_7100N.info_Text.清除历史记录成功), vbInformation + vbOKOnly, Info(ParaSet_7100N.info_Text.提示))
                End If

                ComCmd.ClrEventLog = False


            Case 9 '写校准默认数据
                ' Writes JZDataBuf to consecutive registers starting at the low 16 bits of
                ' WriteJZData and skips entries equal to &HFFFF. With WriteJZData &H12345 and
                ' JZDataBuf {5, &HFFFF, 7}, 5 goes to &H2345 and 7 to &H2347.
                If ComCmd.WriteJZData <> 0 Then
                    Select Case ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(ParaSet_7100N.info_Text.写入数据失败), vbInformation + vbOKOnly, Info(ParaSet_7100N.info_Text.提示))
                            Exit Sub
                        Case ReadPWResult.密码错误
                            ComCmd.WriteJZData = 0
                            ProgressBar.Visible = False
                            Exit Sub
                    End Select

                    For i = 0 To (JZDataBuf.Length - 1)
                        If JZDataBuf(i) <> &HFFFF Then
                            If ReadWriteData(0, 6, (ComCmd.WriteJZData And &HFFFFUI) + i, JZDataBuf(i), 0, -1) = False Then
                                WorkNum = 0
                                ComCmd.WriteJZData = 0

                                ' Exit Select here leaves Select Case WorkNum, not just the For
                                ' loop, so the remaining entries are skipped and case 1 runs next.
                                Exit Select
                            End If
                        End If
                    Next
                    ' WorkNum 1 sends the next call straight to polling in case 2.
                    ' ReadModdataCount 10 makes that pass refresh the block values at once,
                    ' provided monitor data is being read.
                    ComCmd.WriteJZData = 0
                    WorkNum = 1
                    ReadModdataCount = 10
                End If
            Case 10
                ' When both reads are requested, the large one runs first. If it fails, the case
                ' ends with WorkNum 0, and the reset in case 1 also drops the small request.
                If (ComCmd.ReadMoreEventLog_Big Or ComCmd.ReadMoreEventLog_Small) = False Then
                    Exit Select
                End If
                If ComCmd.ReadMoreEventLog_Big Then
                    If ReadMoreEventlog_Big() = True Then

                        ProgressBar.Visible = False
                        ComCmd.ReadMoreEventLog_Big = False
                        MsgBox(Info(ParaSet_7100N.info_Text.读历史记录成功), vbInformation + vbOKOnly, Info(ParaSet_7100N.info_Text.提示))
                    Else
                        WorkNum = 0
                        ComCmd.ReadMoreEventLog_Big = False
                        ProgressBar.Visible = False
                        MsgBox(Info(ParaSet_7100N.info_Text.读历史记录失败), vbInformation + vbOKOnly, Info(ParaSet_7100N.info_Text.提示))
                        Exit Select
                    End If
                End If

                If ComCmd.ReadMoreEventLog_Small Then
                    ' Success of the small read is announced through ReadMoreOverEvent_Small
                    ' instead of a message box.
                    If ReadMoreEventlog_Small(MoreEventRecord_SmallAddr) = True Then

                        ProgressBar.Visible = False
                        ComCmd.ReadMoreEventLog_Small = False
                        RaiseEvent ReadMoreOverEvent_Small()
                    Else
                        WorkNum = 0
                        ComCmd.ReadMoreEventLog_Small = False
                        ProgressBar.Visible = False
                        MsgBox(Info(ParaSet_7100N.info_Text.读历史记录失败), vbInformation + vbOKOnly, Info(ParaSet_7100N.info_Text.提示))
                    End If
                End If
            Case 11
                If ComCmd.ClrMoreEventLog = False Then
                    Exit Select
                End If
                ' Mirrors case 8 for the extended log: the flag is cleared on every path, and a
                ' failed ClearMoreEvent does not reset the loop.
                Select Case ReadModulePassword()
                    Case ReadPWResult.通讯失败
                        ComCmd.ClrMoreEventLog = False
                        MsgBox(Info(ParaSet_7100N.info_Text.清除历史记录失败), vbInformation + vbOKOnly, Info(ParaSet_7100N.info_Text.提示))
                        Exit Sub
                    Case ReadPWResult.密码错误
                        ComCmd.ClrMoreEventLog = False
                        ProgressBar.Visible = False
                        Exit Sub
                End Select
                If ClearMoreEvent() = False Then
                    MsgBox(Info(ParaSet_7100N.info_Text.清除历史记录失败), vbInformation + vbOKOnly, Info(ParaSet_7100N.info_Text.提示))
                    ComCmd.ClrMoreEventLog = False
                Else
                    MsgBox(Info(ParaSet_7100N.info_Text.清除历史记录成功), vbInformation + vbOKOnly, Info(ParaSet_7100N.info_Text.提示))
                End If

                ComCmd.ClrMoreEventLog = False

            Case 12 '写自定义文字
                ' Waits while a character-table reload is pending and leaves WriteLangString set.
                ' WriteFont places the added characters after Len(ConstHZ_Str) fixed ones, so the
                ' reload has to run first.
                If ComCmd.ReadUnicode Then Exit Select

                If ComCmd.WriteLangString = False Then
                    Exit Select
                End If

                Select Case ReadModulePassword()
                    Case ReadPWResult.通讯失败
                        ComCmd.WriteLangString = False
                        MsgBox(Info(ParaSet_7100N.info_Text.写入数据失败), vbInformation + vbOKOnly, Info(ParaSet_7100N.info_Text.提示))
                        Exit Sub
                    Case ReadPWResult.密码错误
                        ComCmd.WriteLangString = False
                        Exit Sub
                End Select

                ProgressBar.Value = 0
                ProgressBar.Visible = True

                ' Flag_WriteNewWord is used as earlier code left it; this case does not clear it.
                ' The font is written first (bar 2 to 50), then the strings. WriteFlashString
                ' succeeds without writing when MenuString is Nothing or empty.
                If Flag_WriteNewWord = True Then
                    If WriteFont(2, 50) = False Then
                        WorkNum = 0
                        ComCmd.WriteLangString = False
                        ProgressBar.Visible = False
                        MsgBox(Info(ParaSet_7100N.info_Text.写入数据失败), vbInformation + vbOKOnly, Info(ParaSet_7100N.info_Text.提示))
                        Exit Sub
                    End If
                    ComCmd.ReadUnicode = True ' pc 上电 开始联机时将所有UniCode数值读一遍
                End If

                If WriteFlashString() = False Then
                    WorkNum = 0
                    ComCmd.WriteLangString = False
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_7100N.info_Text.写入数据失败), vbInformation + vbOKOnly, Info(ParaSet_7100N.info_Text.提示))
                    Exit Sub
                End If

                ProgressBar.Visible = False

                ComCmd.WriteLangString = False


                MsgBox(Info(ParaSet_7100N.info_Text.模块配置写入完成), vbInformation + vbOKOnly, Info(ParaSet_7100N.info_Text.提示))
            Case Else
                ' Reached once case 12 has passed (WorkNum 13). Setting 1 makes the next call poll
                ' in case 2.
                WorkNum = 1
        End Select

    End Sub

    ''' <summary>
    ''' Clears IFWriteContrPassword and returns item 3 of BigConfig_1600 to its InitValue; case 6
    ''' calls it when the picture write fails.
    ''' </summary>
    Sub RestoreInitPassword()
        IFWriteContrPassword = False
        BigConfig_1600.ConfigList(3).IndataValue = BigConfig_1600.ConfigList(3).InitValue
    End Sub



    ' Block read/write helpers of the loop (as in the HGM7200N's Common_7200N).
    Public Function ReadConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue

        ' On failure the helper does all the cleanup itself (WorkNum 0 for the reset, RConfig
        ' cleared, bar hidden, message shown), so callers need only stop.
        If Not _BigConfig.ReadConfig Then
            WorkNum = 0
            ComCmd.RConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_7100N.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_7100N.info_Text.提示))
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Same cleanup as ReadConfig, but for the write sequence: it clears WConfig and reports a
    ''' write failure, since it runs as the first half of case 6.
    ''' </summary>
    Public Function ReadModConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue
        If Not _BigConfig.ReadModValue Then
            WorkNum = 0
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_7100N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_7100N.info_Text.提示))
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Wraps BigConfig.WriteConfig with the write-sequence cleanup; the two bar values are passed
    ''' through untouched.
    ''' </summary>
    Public Function WriteConfig(ByRef _BigConfig As BigConfig, ByVal _CurrBarValue As Integer, ByVal _barValue As Integer) As Boolean
        '注意,dll写入后没有刷新进度条
        If Not _BigConfig.WriteConfig(_CurrBarValue, _barValue) Then
            WorkNum = 0
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_7100N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_7100N.info_Text.提示))
            Return False
        End If
        Return True
    End Function
End Module
