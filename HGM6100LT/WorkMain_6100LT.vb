' Main_BigCycle runs one step of the HGM6100LT communication state machine on each call. It first
' advances WorkNum, then runs the matching case: a reset, the live status and register poll, or
' one command raised through ComCmd (mode read, remote control, config read or write, event log
' read or clear, calibration write). Case 2 polls and, while ReadMonitorData is set, picks the
' next pending command by fixed priority. It does this by leaving WorkNum one below the case to
' run. A failed exchange sets WorkNum to 0, so the next call runs case 1, which clears every
' command flag. The ComCmd flags, RealTimeData and the BigConfig tables are state shared with the
' caller and the configuration pages.
Imports NorleNix.Common
Imports NorleNix.SharedFun

''' <summary>
''' Polling loop of the HGM6100LT: the loop of its sibling HGM6100N
''' (HGM6100N WorkMain_6100N) over this model's six tables; the LT has no separate cloud routine, so every
''' link goes through the same steps (ReadWriteData serves the cloud link itself).
''' </summary>
Module WorkMain_6100LT
    '************************************************************
    '主通讯循环
    '************************************************************
    Public Sub Main_BigCycle()
        Dim i As Integer
        ' WorkNum is advanced before the dispatch, so a step that sets WorkNum to n makes the next
        ' call run case n+1. Setting it to 0 therefore restarts at case 1.
        WorkNum += 1
        ' A pending calibration write outranks every other step: WorkNum is forced to 9 after the
        ' increment, so case 9 runs on this same call.
        If ComCmd.WriteJZData > 0 Then
            WorkNum = 9
        End If
        Select Case WorkNum
            Case 1 '循环读取实时数据
                ' Case 1 runs only when WorkNum was 0, that is at start and after a failed
                ' exchange. It clears every command flag, so any command pending at that moment is
                ' dropped. It sets RModeConfig so that the next case 2 goes on to case 3.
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
                AlarmType = _AlarmType.No_Alarm
                ProgressBar.Visible = False '主线程
                ProgressBar.Value = 0 '主线程
                BtnCancel.Visible = False '主线程
                ' Eleven bytes give room for the 88 status bits that case 2 reads for HGM6100CAN.
                ReDim RealTimeByteData(10)
                If Com_Err = False Then
                    Com_Refresh = True '主线程
                End If
            Case 2 '循环读取实时参数
                ' Status bits are read from address 0: 88 (&H58) for HGM6100CAN and 80 (&H50) for
                ' any other name. Both counts fit in RealTimeByteData's 11 bytes.
                If CurrentDiffName = "HGM6100CAN" Then
                    If ReadWriteData(ModAddr, 1, 0, &H58, 0) = False Then '读取0000-0057地址 
                        WorkNum = 0
                        Exit Select
                    End If
                Else
                    If ReadWriteData(ModAddr, 1, 0, &H50, 0) = False Then '读取0000-004f地址 
                        WorkNum = 0
                        Exit Select
                    End If
                End If

                ' Bit 2 of the first status byte is tested before bit 1, so a shutdown outranks a
                ' warning when both bits are set.
                If BitByteN(RealTimeByteData(0), 2) Then
                    AlarmType = _AlarmType.Shutdown '停机故障
                ElseIf BitByteN(RealTimeByteData(0), 1) Then
                    AlarmType = _AlarmType.Warning '警告
                Else
                    AlarmType = _AlarmType.No_Alarm '正常
                End If
                ' This reads 85 registers (&H55) from address 0. The loop then copies exactly
                ' InData(0) to InData(84) into RealTimeData.
                If ReadWriteData(ModAddr, 3, 0, &H55, 0) = False Then
                    WorkNum = 0
                    Exit Select
                Else
                    For i = 0 To 84
                        RealTimeData(i) = InData(i)
                    Next
                    ' The code below runs only while ReadMonitorData is set, and that includes
                    ' choosing the next command. Otherwise WorkNum stays at 2, and the following
                    ' calls pass through cases 3 to 9, each doing nothing without its flag. Case
                    ' Else then sends the loop back to case 2.
                    If ComCmd.ReadMonitorData Then
                        ' Tables 1000 and 2000 are re-read on one pass in seven. The counter
                        ' climbs from 0 to 6 over six passes, and the seventh pass finds 6, resets
                        ' the counter and reads both tables.
                        If ReadModdataCount <= 5 Then
                            ReadModdataCount = ReadModdataCount + 1
                        Else
                            ReadModdataCount = 0
                            If BigConfig_1000.ReadModValue() = False Then
                                WorkNum = 0
                                Exit Select
                            End If

                            If BigConfig_2000.ReadModValue() = False Then
                                WorkNum = 0
                                Exit Select
                            End If
                        End If

                        ' This reads 22 (&H16) registers from Addr_Adjust_1084 into JZSJData(0) to
                        ' JZSJData(21).
                        If ComCmd.ReadJZData Then
                            If ReadWriteData(ModAddr, 3, Mod_Enum_6100LT.Addr_Adjust_1084, &H16, 0) = False Then
                                WorkNum = 0
                                Exit Select
                            End If
                            For i = 0 To 21
                                JZSJData(i) = InData(i)
                            Next
                        End If

                        ' Pending commands are taken in this order, and WorkNum is set one below
                        ' the case that handles the command. When nothing is pending, 1 sends the
                        ' next call back to case 2 without passing through case 1.
                        If ComCmd.RModeConfig = True Then
                            WorkNum = 2
                        ElseIf ComCmd.RemoteControl <> 0 Then
                            WorkNum = 3
                        ElseIf ComCmd.RConfig = True Then
                            WorkNum = 4
                        ElseIf ComCmd.WConfig = True Then
                            WorkNum = 5
                        ElseIf ComCmd.ReadEventLog = True Then
                            WorkNum = 6
                        ElseIf ComCmd.ClrEventLog = True Then
                            WorkNum = 7
                        ElseIf ComCmd.WriteJZData = &HFFFFFFFFFFFFFFFFUL Then
                            WorkNum = 8
                        Else
                            WorkNum = 1
                        End If
                    End If
                End If
            ' This only clears the flag that case 1 set. WorkNum stays at 3, so the next call
            ' moves on to case 4.
            Case 3 '读取模式
                If ComCmd.RModeConfig = True Then
                    ComCmd.RModeConfig = False
                End If
            Case 4 '远控
                ' RemoteControl holds the coil address plus one, so 0 means no request. For
                ' example, a value of 3 writes &HFF00 with function 5 to address 2. The flag is
                ' cleared on success and on failure alike, so a failed remote command is not
                ' retried.
                If ComCmd.RemoteControl <> 0 Then
                    If ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, &HFF00, 0) = False Then
                        WorkNum = 0
                        ComCmd.RemoteControl = 0
                    Else
                        ComCmd.RemoteControl = 0
                    End If
                End If
            Case 5 '读配置
                If ComCmd.RConfig Then
                    ' PDVer_Date is given RealTimeData words 50 and 79 to 81 from the last case 2
                    ' read. When it returns False, the read is abandoned and RConfig is cleared.
                    ' WorkNum stays at 5, so the loop goes on to case 6.
                    If PDVer_Date(ContrConfigName, RealTimeData(50), RealTimeData(79), RealTimeData(80), RealTimeData(81)) = False Then
                        ProgressBar.Visible = False '主线程
                        ProgressBar.Value = 0 '主线程
                        ComCmd.RConfig = False
                        Exit Sub
                    End If
                    ' Tables are read in a fixed order, and the second argument rises through 40,
                    ' 60, 70, 80, 85 and 90 before the bar is set to 100. A failed read leaves
                    ' RConfig set. Once the loop is back at case 2 with ReadMonitorData set, it
                    ' returns here and starts again from BigConfig_1000.
                    If ReadConfig(BigConfig_1000, &H28) = False Then
                        Exit Select
                    End If
                    ' This runs right after BigConfig_1000 is read, so entry 73 ends up holding
                    ' its InitValue and not the word just read from the module.
                    RestoreInitPassword() '返厂密码恢复
                    If ReadConfig(BigConfig_1106, &H3C) = False Then
                        Exit Select
                    End If
                    If ReadConfig(BigConfig_2000, &H46) = False Then
                        Exit Select
                    End If
                    If ReadConfig(BigConfig_3000, &H50) = False Then
                        Exit Select
                    End If
                    If ReadConfig(BigConfig_4000, &H55) = False Then
                        Exit Select
                    End If
                    If ReadConfig(BigConfig_4700, &H5A) = False Then
                        Exit Select
                    End If
                    ProgressBar.Value = 100
                    ProgressBar.Visible = False
                    ProgressBar.Value = 0

                    ComCmd.RConfig = False
                    ' Dropping and raising fr.Enabled fires EnabledChanged on the open page. With
                    ' ReadValueFlag True, a page built like Frm_ConfigPage copies the tables into
                    ' its controls. The flag is then set back to False, so later re-enabling
                    ' writes controls to tables instead.
                    ReadValueFlag = True
                    fr.Enabled = False '主线程(0109)
                    fr.Enabled = True '主线程(0109)
                    ReadValueFlag = False
                    MsgBox(Info(ParaSet_6100LT.info_Text.读取配置完成), MsgBoxStyle.Information, Info(ParaSet_6100LT.info_Text.提示))
                End If
            Case 6 '下配置
                If ComCmd.WConfig Then
                    If PDVer_Date(ContrConfigName, RealTimeData(50), RealTimeData(79), RealTimeData(80), RealTimeData(81)) = False Then
                        ProgressBar.Visible = False '主线程
                        ProgressBar.Value = 0 '主线程
                        ComCmd.WConfig = False
                        Exit Sub
                    End If
                    ' The password is checked before anything is sent. On a communication failure
                    ' or a wrong password, WConfig is cleared, so nothing is written and the
                    ' command is not retried.
                    Select Case ReadModulePassword() '检查密码
                        Case ReadPWResult.通讯失败
                            ComCmd.WConfig = False
                            MsgBox(Info(ParaSet_6100LT.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_6100LT.info_Text.提示))
                            Exit Sub
                        Case ReadPWResult.密码错误
                            ComCmd.WConfig = False
                            ProgressBar.Visible = False '主线程
                            Exit Sub
                        Case Else
                            ' With ReadValueFlag False, the Enabled toggle makes the page copy its
                            ' controls into the tables, so the values written below include the
                            ' user's edits.
                            ReadValueFlag = False
                            fr.Enabled = False '主线程(0109)
                            fr.Enabled = True '主线程(0109)
                            ProgressBar.Visible = True
                            ' All six ReadModConfig calls run before any WriteConfig, so a failure
                            ' in this first pass means no table is written yet. Exit Select keeps
                            ' WConfig set, and a later pass repeats the version and password
                            ' checks.
                            If ReadModConfig(BigConfig_1000, &H5) = False Then
                                Exit Select
                            End If
                            If ReadModConfig(BigConfig_1106, &HA) = False Then
                                Exit Select
                            End If
                            If ReadModConfig(BigConfig_2000, &HF) = False Then
                                Exit Select
                            End If
                            If ReadModConfig(BigConfig_3000, &H14) = False Then
                                Exit Select
                            End If
                            If ReadModConfig(BigConfig_4000, &H14) = False Then
                                Exit Select
                            End If
                            If ReadModConfig(BigConfig_4700, &H14) = False Then
                                Exit Select
                            End If
                            BtnCancel.Visible = True
                            ' Tables are written in the same order as above. A failure part-way
                            ' leaves the earlier tables written and the later ones not. WConfig
                            ' stays set, so the whole sequence runs again from the start.
                            If WriteConfig(BigConfig_1000, &H14, &H14) = False Then
                                Exit Select
                            End If
                            If WriteConfig(BigConfig_1106, &H28, &H14) = False Then
                                Exit Select
                            End If
                            If WriteConfig(BigConfig_2000, &H3C, &H14) = False Then
                                Exit Select
                            End If
                            If WriteConfig(BigConfig_3000, &H50, &H5) = False Then
                                Exit Select
                            End If
                            If WriteConfig(BigConfig_4000, &H55, &H5) = False Then
                                Exit Select
                            End If
                            If WriteConfig(BigConfig_4700, &H5A, &H5) = False Then
                                Exit Select
                            End If
                            BtnCancel.Visible = False '主线程
                            CancelFlag = False
                            ' The picture is sent only when WritePicture was requested, and only
                            ' after every table was written. If sending it fails, WorkNum is reset
                            ' to 0, WConfig is cleared and the password entry is restored.
                            If ComCmd.WritePicture Then
                                If WritePicture() = False Then
                                    WorkNum = 0
                                    ComCmd.WConfig = False
                                    ProgressBar.Visible = False
                                    RestoreInitPassword() '返厂密码恢复
                                    MsgBox(Info(ParaSet_6100LT.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_6100LT.info_Text.提示))
                                    Exit Sub
                                End If
                            End If

                            ComCmd.WConfig = False
                            ProgressBar.Visible = False 'fr主线程(0109)
                            MsgBox(Info(ParaSet_6100LT.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_6100LT.info_Text.提示))
                    End Select
                End If
            Case 7 '读历史记录
                If ComCmd.ReadEventLog Then
                    ' The longer log reader is chosen by RealTimeData(50): at least 13 for
                    ' HGM6100CAN, or at least 20 for HGM6100N. Any other name, or HGM6100N with a
                    ' value of 19, uses ReadEventlog instead.
                    If (CurrentDiffName = "HGM6100CAN" And RealTimeData(50) >= 13) Or (CurrentDiffName = "HGM6100N" And RealTimeData(50) >= 20) Then
                        If ReadMoreEventlog() = True Then
                            ProgressBar.Visible = False '主线程
                            ComCmd.ReadEventLog = False
                            MsgBox(Info(ParaSet_6100LT.info_Text.读历史记录成功))
                        Else
                            WorkNum = 0
                            ComCmd.ReadEventLog = False
                            ProgressBar.Visible = False '主线程
                            MsgBox(Info(ParaSet_6100LT.info_Text.读历史记录失败))
                        End If
                    Else
                        If ReadEventlog() = True Then
                            ProgressBar.Visible = False '主线程
                            ComCmd.ReadEventLog = False
                            MsgBox(Info(ParaSet_6100LT.info_Text.读历史记录成功))
                        Else
                            WorkNum = 0
                            ComCmd.ReadEventLog = False
                            ProgressBar.Visible = False '主线程
                            MsgBox(Info(ParaSet_6100LT.info_Text.读历史记录失败))
                        End If
                    End If
                End If


            Case 8 '清除历史记录
                If ComCmd.ClrEventLog Then
                    Select Case ReadModulePassword() '检查密码
                        Case ReadPWResult.通讯失败
                            ComCmd.ClrEventLog = False
                            MsgBox(Info(ParaSet_6100LT.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_6100LT.info_Text.提示))
                            Exit Sub
                        Case ReadPWResult.密码错误
                            ComCmd.ClrEventLog = False
                            ProgressBar.Visible = False '主线程
                            Exit Sub
                        Case Else
                            If ClearEvent() = False Then
                                MsgBox(Info(ParaSet_6100LT.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_6100LT.info_Text.提示))
                                ComCmd.ClrEventLog = False
                            Else
                                MsgBox(Info(ParaSet_6100LT.info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(ParaSet_6100LT.info_Text.提示))
                            End If
                            ' ClrEventLog ends up cleared whatever ClearEvent returns, so a failed
                            ' clear is not repeated.
                            ComCmd.ClrEventLog = False
                    End Select
                End If
            Case 9 '写校准数据
                If ComCmd.WriteJZData <> 0 Then
                    Select Case ReadModulePassword() '检查密码
                        Case ReadPWResult.通讯失败
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(ParaSet_6100LT.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_6100LT.info_Text.提示))
                            Exit Sub
                        Case ReadPWResult.密码错误
                            ComCmd.WriteJZData = 0
                            ProgressBar.Visible = False '主线程
                            Exit Sub
                        Case Else
                            ' Each word goes to slave address 0 with function 6, one register at a
                            ' time. Word i of JZDataBuf goes to the low 16 bits of WriteJZData
                            ' plus i; for example, with a low word of 100, JZDataBuf(3) goes to
                            ' register 103. Entries equal to &HFFFF are not sent.
                            For i = 0 To JZDataBuf.Length - 1
                                If JZDataBuf(i) <> &HFFFF Then
                                    ' The first failed write stops the rest. It clears WriteJZData
                                    ' and resets WorkNum, so no later word is sent.
                                    If Not ReadWriteData(0, 6, (ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i), 0) Then
                                        WorkNum = 0
                                        ComCmd.WriteJZData = 0
                                        Exit Sub
                                    End If
                                End If
                            Next
                            ComCmd.WriteJZData = 0
                    End Select
                End If
            Case Else
                ' WorkNum reaches 10 after case 9. Setting it to 1 makes the next call run case 2,
                ' not case 1.
                WorkNum = 1
        End Select
    End Sub

    ''' <summary>
    ''' 返厂密码恢复
    ''' </summary>
    Public Sub RestoreInitPassword()
        ' IFWriteContrPassword is cleared, and entry 73 of BigConfig_1000 is set back to its
        ' InitValue, replacing whatever value the entry held.
        IFWriteContrPassword = False '防止写配置密码判断
        BigConfig_1000.ConfigList(73).IndataValue = BigConfig_1000.ConfigList(73).InitValue
    End Sub
End Module
