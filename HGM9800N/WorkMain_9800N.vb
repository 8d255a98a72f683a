' Runs the host side of a polled exchange with a controller. Main_BigCycle is meant to be called
' repeatedly, and each call runs one step of a state machine keyed on the module-level WorkNum.
' Case 2 polls status, monitor data and, now and then, the configuration blocks through
' ReadWriteData, then picks the next step from the Common.ComCmd request flags. The other cases
' each serve one request (remote control, reading or writing every configuration block, event
' logs, calibration data, glyph and string flash) and clear its flag. A failure stores 0 so the
' next call runs case 1, which drops every request, and the private helpers pass data through the
' shared buffers InData and ByteNum and the Unicode lists.
Imports System.Threading
Imports System.Text
Imports NorleNix

Module WorkMain_9800N
    ''' <summary>
    ''' Raised only by case 10, after ReadMoreEventlog_Small succeeds; subscribers get this event
    ''' where the other log reads show a message box instead.
    ''' </summary>
    Public Event ReadMoreOverEvent_Small()
    ''' <summary>
    ''' Runs one step per call. WorkNum is incremented before the Select, so a case that stores N
    ''' makes the next call run case N + 1. A case that leaves WorkNum unchanged lets the next call
    ''' fall through to the following case, so a pass walks 3, 4, 5 and onward, each case exiting at
    ''' once when its flag is clear, until a value with no case reaches Case Else and polling
    ''' resumes at case 2. Storing 0 anywhere makes the next call run case 1.
    ''' </summary>
    Sub Main_BigCycle()
        WorkNum = WorkNum + 1

        ' Any nonzero WriteJZData overrides the counter, so case 9 runs on this call whatever step
        ' was due, and on every call after it until case 9 sets WriteJZData back to 0.
        If Common.ComCmd.WriteJZData > 0 Then
            WorkNum = 9
        End If
        Select Case WorkNum
            ' Reset step, reached after any failure. It clears every pending request but sets
            ' RLCDDisPlay and RModeConfig, so the first dispatch from case 2 after a reset goes to
            ' case 3. Com_Refresh is raised only when Common.Com_Err is clear.
            Case 1
                Common.ComCmd.RConfig = False
                Common.ComCmd.WConfig = False
                Common.ComCmd.RData = 0
                Common.ComCmd.RLCDDisPlay = True
                Common.ComCmd.RModeConfig = True
                Common.ComCmd.WriteJZData = 0
                Common.ComCmd.RemoteControl = 0

                Common.ComCmd.ReadEventLog = False
                Common.ComCmd.ClrEventLog = False

                Common.ComCmd.ReadMoreEventLog_Big = False
                Common.ComCmd.ReadMoreEventLog_Small = False
                Common.ComCmd.ClrMoreEventLog = False
                Common.ComCmd.WritePicture = False

                ' AlarmType stays 正常 until case 2 reads the status word again.
                Common.AlarmType = Common._AlarmType.正常

                ' The bar is hidden and zeroed so that a reset in the middle of a long read or
                ' write leaves no stale progress on screen.
                Common.ProgressBar.Visible = False
                Common.ProgressBar.Value = 0
                If Not Common.Com_Err Then
                    Common.Com_Refresh = True
                End If

            ' Polling step. Each read lands in the shared InData, so its values are copied out
            ' before the next ReadWriteData call. The order is the optional debug block, the
            ' status area, monitor data, the configuration blocks on one pass in twelve, then
            ' calibration data, and only then the dispatch at the end.
            Case 2
                If Common.ComCmd.ReadPLCDebugData Then
                    ' Reads PLC_Debug_Data.Length registers from register 50000 with function code
                    ' 3; a failed read sends the next call to case 1.
                    If ReadWriteData(Common.ModAddr, 3, 50000, PLC_Debug_Data.Length, 0, -1) = False Then
                        WorkNum = 0
                        Exit Sub
                    End If
                    For i = 0 To PLC_Debug_Data.Length - 1
                        PLC_Debug_Data(i) = InData(i)
                    Next
                End If
                ' While ReadSyncConfig is set, a pass only refreshes block 4300 and returns with
                ' WorkNum still 2. The next call then goes on to case 3 and the command cases,
                ' skipping the status, monitor and dispatch steps below.
                If Common.ComCmd.ReadSyncConfig Then
                    If BigConfig_4300.ReadModValue() = False Then
                        WorkNum = 0
                        Exit Sub
                    Else
                        Exit Sub
                    End If
                End If
                ' Registers 0 to 46 form the status area. Register 0 sets AlarmType: the
                ' BitUshortN(…, 1) test comes first, so 紧急停机 wins when both tested bits are set,
                ' and 正常 is stored when neither is.
                If ReadWriteData(Common.ModAddr, 3, 0, 47, 0, -1) = False Then
                    WorkNum = 0
                    Exit Sub
                End If
                For i = 0 To 46
                    RealTimeByteData(i) = InData(i)
                Next
                If SharedFun.BitUshortN(RealTimeByteData(0), 1) Then
                    Common.AlarmType = Common._AlarmType.紧急停机
                ElseIf SharedFun.BitUshortN(RealTimeByteData(0), 2) Then
                    Common.AlarmType = Common._AlarmType.分闸
                Else
                    Common.AlarmType = Common._AlarmType.正常
                End If
                ' Without ReadMonitorData the pass ends here with WorkNum 2, so the next call
                ' walks the command cases from 3 in order rather than using the priority dispatch
                ' at the end of this case.
                If Not Common.ComCmd.ReadMonitorData Then
                    Exit Sub
                End If
                ' 238 registers from Addr_Monitor fill RealTimeData and 13 from Addr_Monitor_Exp
                ' fill RealTimeDateExp; either failure resets through case 1.
                If ReadWriteData(Common.ModAddr, 3, Addr_Monitor, 238, 0, -1) = False Then
                    WorkNum = 0
                    Exit Sub
                End If
                For i = 0 To 237
                    RealTimeData(i) = InData(i)
                Next
                If ReadWriteData(Common.ModAddr, 3, Addr_Monitor_Exp, 13, 0, -1) = False Then
                    WorkNum = 0
                    Exit Sub
                End If
                For i = 0 To 12
                    RealTimeDateExp(i) = InData(i)
                Next
                ' ReadModdataCount throttles the configuration refresh. Starting from 0 it counts
                ' up on passes 1 to 11 and reaches 11, so the block reads run on pass 12 and the
                ' counter restarts at 0: one pass in twelve that gets this far re-reads the eight
                ' blocks. The first block that fails ends the pass and resets through case 1, and
                ' the blocks after it stay unread.
                If ReadModdataCount <= 10 Then
                    ReadModdataCount = ReadModdataCount + 1
                Else
                    ReadModdataCount = 0

                    If BigConfig_1000.ReadModValue() = False Then
                        WorkNum = 0
                        Exit Sub
                    End If
                    If BigConfig_1300.ReadModValue() = False Then
                        WorkNum = 0
                        Exit Sub
                    End If
                    If BigConfig_1900.ReadModValue() = False Then
                        WorkNum = 0
                        Exit Sub
                    End If
                    If BigConfig_2000.ReadModValue() = False Then
                        WorkNum = 0
                        Exit Sub
                    End If
                    If BigConfig_2500.ReadModValue() = False Then
                        WorkNum = 0
                        Exit Sub
                    End If
                    If BigConfig_3000.ReadModValue() = False Then
                        WorkNum = 0
                        Exit Sub
                    End If
                    If BigConfig_4300.ReadModValue() = False Then
                        WorkNum = 0
                        Exit Sub
                    End If
                    If BigConfig_5000.ReadModValue() = False Then
                        WorkNum = 0
                        Exit Sub
                    End If
                End If
                ' Calibration data, 53 registers from Addr_Adjust_9000, is read into JZSJData only
                ' while ReadJZData is set.
                If Common.ComCmd.ReadJZData Then
                    If ReadWriteData(Common.ModAddr, 3, Addr_Adjust_9000, 53, 0, -1) = False Then
                        WorkNum = 0
                        Exit Sub
                    End If
                    For i = 0 To 52
                        JZSJData(i) = InData(i)
                    Next
                End If

                ' Priority dispatch: the first set flag wins, and the stored value is one below
                ' the case that serves it, so RConfig stores 4 and case 5 runs next. With nothing
                ' pending, storing 1 makes the next call poll again in case 2. Any nonzero
                ' WriteJZData, the all-ones value included, also forces case 9 at the top of the
                ' next call.
                If Common.ComCmd.RModeConfig Then
                    WorkNum = 2
                ElseIf Common.ComCmd.RemoteControl <> 0 Then
                    WorkNum = 3
                ElseIf Common.ComCmd.RConfig Then
                    WorkNum = 4
                ElseIf Common.ComCmd.WConfig Then
                    WorkNum = 5
                ElseIf Common.ComCmd.ReadEventLog Then
                    WorkNum = 6
                ElseIf Common.ComCmd.ClrEventLog Then
                    WorkNum = 7
                ElseIf Common.ComCmd.WriteJZData = &HFFFFFFFFFFFFFFFFUL Then
                    WorkNum = 8
                ElseIf Common.ComCmd.ReadMoreEventLog_Big Or Common.ComCmd.ReadMoreEventLog_Small Then
                    WorkNum = 9
                ElseIf Common.ComCmd.ClrMoreEventLog Then
                    WorkNum = 10
                Else
                    WorkNum = 1
                End If
                Exit Sub
            ' Only clears RModeConfig; no register access happens here, and the next call goes on
            ' to case 4.
            Case 3
                If Not Common.ComCmd.RModeConfig Then
                    Exit Sub
                End If
                Common.ComCmd.RModeConfig = False
            ' RemoteControl holds the target address plus 1, so 0 means no request; a value of 3
            ' sends function code 5 to address 2. The value written is 0 while RemoteContorlFlag
            ' is 0 and &HFF00 once it is 1, and the flag becomes 1 after the first successful
            ' write. RemoteControl is cleared on success and on failure, so each request is sent
            ' at most once.
            Case 4
                If Common.ComCmd.RemoteControl = 0 Then
                    Exit Sub
                End If
                If RemoteContorlFlag = 0 Then
                    If ReadWriteData(Common.ModAddr, 5, Common.ComCmd.RemoteControl - 1, 0, 0, -1) = False Then
                        WorkNum = 0
                        Common.ComCmd.RemoteControl = 0
                        Exit Sub
                    End If
                Else
                    If ReadWriteData(Common.ModAddr, 5, Common.ComCmd.RemoteControl - 1, &HFF00, 0, -1) = False Then
                        WorkNum = 0
                        Common.ComCmd.RemoteControl = 0
                        Exit Sub
                    End If
                End If
                RemoteContorlFlag = 1
                Common.ComCmd.RemoteControl = 0
            ' Reads every configuration block in a fixed order, raising ProgressBar after each,
            ' then the PLC program through ReadPLCData. The first failure clears RConfig, hides
            ' the bar, shows 读取数据失败 and resets through case 1; only a failure on block 1000 also
            ' calls RestoreInitPassword.
            Case 5
                If Not Common.ComCmd.RConfig Then
                    Exit Sub
                End If
                Common.ProgressBar.Value = 1
                If BigConfig_1000.ReadConfig() = False Then
                    WorkNum = 0
                    Common.ComCmd.RConfig = False
                    Common.ProgressBar.Visible = False
                    RestoreInitPassword()
                    FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.读取数据失败))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 6
                If BigConfig_1100.ReadConfig() = False Then
                    WorkNum = 0
                    Common.ComCmd.RConfig = False
                    Common.ProgressBar.Visible = False
                    FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.读取数据失败))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 12
                If BigConfig_1200.ReadConfig() = False Then
                    WorkNum = 0
                    Common.ComCmd.RConfig = False
                    Common.ProgressBar.Visible = False
                    FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.读取数据失败))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 17
                If BigConfig_1300.ReadConfig() = False Then
                    WorkNum = 0
                    Common.ComCmd.RConfig = False
                    Common.ProgressBar.Visible = False
                    FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.读取数据失败))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 23
                If BigConfig_1400.ReadConfig() = False Then
                    WorkNum = 0
                    Common.ComCmd.RConfig = False
                    Common.ProgressBar.Visible = False
                    FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.读取数据失败))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 30
                If BigConfig_1500.ReadConfig() = False Then
                    WorkNum = 0
                    Common.ComCmd.RConfig = False
                    Common.ProgressBar.Visible = False
                    FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.读取数据失败))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 35
                If BigConfig_1600.ReadConfig() = False Then
                    WorkNum = 0
                    Common.ComCmd.RConfig = False
                    Common.ProgressBar.Visible = False
                    FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.读取数据失败))
                    Exit Sub
                End If
                ' Runs right after block 1600 is read, so whatever was read into ConfigList(3) of
                ' that block is replaced by its InitValue, and IFWriteContrPassword is cleared
                ' before the remaining blocks are read.
                RestoreInitPassword()
                Common.ProgressBar.Value = 41
                If BigConfig_1900.ReadConfig() = False Then
                    WorkNum = 0
                    Common.ComCmd.RConfig = False
                    Common.ProgressBar.Visible = False
                    FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.读取数据失败))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 47
                If BigConfig_2000.ReadConfig() = False Then
                    WorkNum = 0
                    Common.ComCmd.RConfig = False
                    Common.ProgressBar.Visible = False
                    FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.读取数据失败))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 53
                If BigConfig_2500.ReadConfig() = False Then
                    WorkNum = 0
                    Common.ComCmd.RConfig = False
                    Common.ProgressBar.Visible = False
                    FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.读取数据失败))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 58
                If BigConfig_3000.ReadConfig() = False Then
                    WorkNum = 0
                    Common.ComCmd.RConfig = False
                    Common.ProgressBar.Visible = False
                    FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.读取数据失败))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 64
                If BigConfig_4000.ReadConfig() = False Then
                    WorkNum = 0
                    Common.ComCmd.RConfig = False
                    Common.ProgressBar.Visible = False
                    FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.读取数据失败))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 70
                If BigConfig_4100.ReadConfig() = False Then
                    WorkNum = 0
                    Common.ComCmd.RConfig = False
                    Common.ProgressBar.Visible = False
                    FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.读取数据失败))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 76
                If BigConfig_4200.ReadConfig() = False Then
                    WorkNum = 0
                    Common.ComCmd.RConfig = False
                    Common.ProgressBar.Visible = False
                    FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.读取数据失败))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 76
                If BigConfig_4300.ReadConfig() = False Then
                    WorkNum = 0
                    Common.ComCmd.RConfig = False
                    Common.ProgressBar.Visible = False
                    FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.读取数据失败))
                    Exit Sub
                End If
                Common.ProgressBar.Value = 82
                If BigConfig_5000.ReadConfig() = False Then
                    WorkNum = 0
                    Common.ComCmd.RConfig = False
                    Common.ProgressBar.Visible = False
                    FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.读取数据失败))
                    Exit Sub
                End If

                Common.ProgressBar.Value = 94
                If ReadPLCData() = False Then
                    WorkNum = 0
                    Common.ComCmd.RConfig = False
                    Common.ProgressBar.Visible = False
                    FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.读取数据失败))
                    Exit Sub
                End If
                ' On success both progress bars are hidden and zeroed before the page is
                ' refreshed.
                Common.ProgressBar.Value = 100
                Common.ProgressBar.Visible = False
                Common.ProgressBar.Value = 0

                Common.ProgressBarFont.Visible = False
                Common.ProgressBarFont.Value = 0

                Common.ComCmd.RConfig = False
                ' ReadValueFlag is True only for the span of this Enabled toggle, so this toggle
                ' runs with it set while the toggle in case 6 runs with it False.
                ReadValueFlag = True
                Common.fr.Enabled = False
                Common.fr.Enabled = True
                ReadValueFlag = False
                FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.读取配置完成))

            ' Write step, gated by ReadModulePassword: 0 shows 写入数据失败, 2 ends quietly, and any
            ' other result writes. WConfig stays set while writing and is cleared at the end or on
            ' the first failure. Every failure also hides the bar, calls RestoreInitPassword and
            ' resets through case 1.
            Case 6
                If Not Common.ComCmd.WConfig Then
                    Exit Sub
                End If
                Select Case ReadModulePassword()
                    Case Is = 0
                        Common.ComCmd.WConfig = False
                        FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                    Case Is = 2
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        Exit Sub
                    Case Else
                        ' Common.fr.Enabled is toggled with ReadValueFlag False before anything is
                        ' read from or written to the module.
                        ReadValueFlag = False
                        Common.fr.Enabled = False
                        Common.fr.Enabled = True
                        Common.ProgressBar.Visible = True
                        Common.ProgressBar.Value = 5
                        ' ReadModValue runs on every block, 1600 first, before any WriteConfig
                        ' call, so a failed read aborts the step before anything is written.
                        If BigConfig_1600.ReadModValue() = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        Common.ProgressBar.Value = 1
                        If BigConfig_1000.ReadModValue() = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If

                        If BigConfig_1100.ReadModValue() = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        Common.ProgressBar.Value = 2
                        If BigConfig_1200.ReadModValue() = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        Common.ProgressBar.Value = 3
                        If BigConfig_1300.ReadModValue() = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        Common.ProgressBar.Value = 4
                        If BigConfig_1400.ReadModValue() = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        Common.ProgressBar.Value = 5
                        If BigConfig_1500.ReadModValue() = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        Common.ProgressBar.Value = 6
                        If BigConfig_1900.ReadModValue() = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        Common.ProgressBar.Value = 7
                        If BigConfig_2000.ReadModValue() = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        Common.ProgressBar.Value = 8
                        If BigConfig_2500.ReadModValue() = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        Common.ProgressBar.Value = 9
                        If BigConfig_3000.ReadModValue() = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        Common.ProgressBar.Value = 10
                        If BigConfig_4000.ReadModValue() = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        Common.ProgressBar.Value = 11
                        If BigConfig_4100.ReadModValue() = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        Common.ProgressBar.Value = 12
                        If BigConfig_4200.ReadModValue() = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        Common.ProgressBar.Value = 13
                        If BigConfig_4300.ReadModValue() = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        Common.ProgressBar.Value = 15
                        If BigConfig_5000.ReadModValue() = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        ' Writes go in the same order as the reads, block 1600 first. The two
                        ' arguments step in fives from (15, 5) to (85, 5), and block 5000 gets
                        ' (90, 10), so their sum reaches 100 only on the last block.
                        If BigConfig_1600.WriteConfig(15, 5) = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        If BigConfig_1000.WriteConfig(20, 5) = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If

                        If BigConfig_1100.WriteConfig(25, 5) = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        If BigConfig_1200.WriteConfig(30, 5) = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        If BigConfig_1300.WriteConfig(35, 5) = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        If BigConfig_1400.WriteConfig(40, 5) = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        If BigConfig_1500.WriteConfig(45, 5) = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        If BigConfig_1900.WriteConfig(50, 5) = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        If BigConfig_2000.WriteConfig(55, 5) = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        If BigConfig_2500.WriteConfig(60, 5) = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        If BigConfig_3000.WriteConfig(65, 5) = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        If BigConfig_4000.WriteConfig(70, 5) = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        If BigConfig_4100.WriteConfig(75, 5) = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        If BigConfig_4200.WriteConfig(80, 5) = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        If BigConfig_4300.WriteConfig(85, 5) = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If
                        If BigConfig_5000.WriteConfig(90, 10) = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                            Exit Sub
                        End If

                        ' The PLC program, picture and font writes happen only when
                        ' Common.ComStyle is 2. WritePLC is cleared before WritePLCData runs, so a
                        ' failed PLC write is not repeated on a later configuration write unless
                        ' the flag is set again.
                        If Common.ComCmd.WritePLC And Common.ComStyle = 2 Then
                            Common.ComCmd.WritePLC = False
                            If WritePLCData() = False Then
                                WorkNum = 0
                                Common.ComCmd.WConfig = False
                                Common.ProgressBar.Visible = False
                                RestoreInitPassword()
                                FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                                Exit Sub
                            End If
                        End If

                        If Common.ComCmd.WritePicture And Common.ComStyle = 2 Then
                            If WritePicture() = False Then
                                WorkNum = 0
                                Common.ComCmd.WConfig = False
                                Common.ProgressBar.Visible = False
                                RestoreInitPassword()
                                FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                                Exit Sub
                            End If
                        End If
                        ' WriteFont runs on every successful write with ComStyle 2, and
                        ' ProgressBarFont is shown only while it runs. WriteFont returns True
                        ' without touching flash when no scanned text field yields any characters.
                        If Common.ComStyle = 2 Then
                            Common.ProgressBarFont.Visible = True
                            If WriteFont() = False Then
                                WorkNum = 0
                                Common.ComCmd.WConfig = False
                                Common.ProgressBar.Visible = False
                                Common.ProgressBarFont.Visible = False
                                RestoreInitPassword()
                                FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                                Exit Sub
                            End If
                            Common.ProgressBarFont.Visible = False
                        End If


                        ' Success leaves WorkNum at 6, so the following calls walk cases 7 onward
                        ' before polling resumes.
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.模块配置写入完成))
                End Select

            ' Reads the event log and reports the outcome with MsgBox rather than FrmMsbox. Only a
            ' failure resets through case 1; success lets the pass continue with case 8.
            Case 7
                If Not Common.ComCmd.ReadEventLog Then
                    Exit Sub
                End If
                If ReadEventlog() Then
                    Common.ProgressBar.Visible = False
                    Common.ComCmd.ReadEventLog = False
                    MsgBox(Common_9800N.Info(ParaSet_9800N.info_Text.读历史记录成功))
                Else
                    WorkNum = 0
                    Common.ComCmd.ReadEventLog = False
                    Common.ProgressBar.Visible = False
                    MsgBox(Common_9800N.Info(ParaSet_9800N.info_Text.读历史记录失败))
                End If
            ' Uses the same password gate as case 6. ClrEventLog is cleared on every branch, and a
            ' failed ClearEvent only shows 清除历史记录失败 without touching WorkNum, so the pass
            ' continues with case 9.
            Case 8
                If Common.ComCmd.ClrEventLog = False Then
                    Exit Sub
                End If
                Select Case ReadModulePassword()
                    Case Is = 0
                        Common.ComCmd.ClrEventLog = False
                        MsgBox(Common_9800N.Info(ParaSet_9800N.info_Text.清除历史记录失败), MsgBoxStyle.Information, Common_9800N.Info(ParaSet_9800N.info_Text.提示))
                    Case Is = 2
                        Common.ComCmd.ClrEventLog = False
                        Common.ProgressBar.Visible = False
                    Case Else
                        If ClearEvent() = False Then
                            MsgBox(Common_9800N.Info(ParaSet_9800N.info_Text.清除历史记录失败), MsgBoxStyle.Information, Common_9800N.Info(ParaSet_9800N.info_Text.提示))
                            Common.ComCmd.ClrEventLog = False
                        Else
                            MsgBox(Common_9800N.Info(ParaSet_9800N.info_Text.清除历史记录成功), MsgBoxStyle.Information, Common_9800N.Info(ParaSet_9800N.info_Text.提示))
                        End If
                        Common.ComCmd.ClrEventLog = False
                End Select
            ' WriteJZData carries the start register in its low 16 bits: with WriteJZData = 70000,
            ' 70000 And 65535 = 4464, so JZDataBuf(2) goes to register 4466. Entries equal to
            ' 65535 are skipped and those registers keep their values. Each value is written with
            ' function code 6 to device address 0. WriteJZData is cleared on every path out, since
            ' any nonzero value keeps the state machine in this case.
            Case 9 '写校准数据
                If Common.ComCmd.WriteJZData = 0 Then
                    Exit Sub
                End If
                Select Case ReadModulePassword()
                    Case Is = 0
                        Common.ComCmd.WriteJZData = 0
                        FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                    Case Is = 2
                        Common.ComCmd.WriteJZData = 0
                        Common.ProgressBar.Visible = False
                    Case Else
                        For i = 0 To JZDataBuf.Length - 1
                            If JZDataBuf(i) <> 65535 Then
                                If ReadWriteData(0, 6, CLng(Common.ComCmd.WriteJZData And 65535) + i, JZDataBuf(i), 0, -1) = False Then
                                    WorkNum = 0
                                    Common.ComCmd.WriteJZData = 0
                                    Exit Sub
                                End If
                            End If
                        Next
                        Common.ComCmd.WriteJZData = 0
                        Exit Sub
                End Select
            ' Big and Small reads can both be pending, and Big runs first. A Big failure exits and
            ' resets, and case 1 then clears the Small request as well. Small reads start from
            ' MoreEventRecord_SmallAddr, and success raises ReadMoreOverEvent_Small rather than
            ' showing a message.
            Case 10
                If Common.ComCmd.ReadMoreEventLog_Big = False And Common.ComCmd.ReadMoreEventLog_Small = False Then
                    Exit Sub
                End If

                If Common.ComCmd.ReadMoreEventLog_Big Then
                    If ReadMoreEventlog_Big() Then
                        Common.ProgressBar.Visible = False
                        Common.ComCmd.ReadMoreEventLog_Big = False
                        MsgBox(Common_9800N.Info(ParaSet_9800N.info_Text.读历史记录成功), MsgBoxStyle.Information, Common_9800N.Info(ParaSet_9800N.info_Text.提示))
                    Else
                        WorkNum = 0
                        Common.ComCmd.ReadMoreEventLog_Big = False
                        Common.ProgressBar.Visible = False
                        MsgBox(Common_9800N.Info(ParaSet_9800N.info_Text.读历史记录失败), MsgBoxStyle.Information, Common_9800N.Info(ParaSet_9800N.info_Text.提示))
                        Exit Sub
                    End If
                End If

                If Common.ComCmd.ReadMoreEventLog_Small Then
                    If ReadMoreEventlog_Small(MoreEventRecord_SmallAddr) Then
                        Common.ProgressBar.Visible = False
                        Common.ComCmd.ReadMoreEventLog_Small = False
                        RaiseEvent ReadMoreOverEvent_Small()
                    Else
                        WorkNum = 0
                        Common.ComCmd.ReadMoreEventLog_Small = False
                        Common.ProgressBar.Visible = False
                        MsgBox(Common_9800N.Info(ParaSet_9800N.info_Text.读历史记录失败), MsgBoxStyle.Information, Common_9800N.Info(ParaSet_9800N.info_Text.提示))
                    End If
                End If

            ' Mirrors case 8 for the other log, calling ClearMoreEvent in place of ClearEvent,
            ' with the same password results and the same clearing of the flag on every branch.
            Case 11
                If Common.ComCmd.ClrMoreEventLog = False Then
                    Exit Sub
                End If
                Select Case ReadModulePassword()
                    Case Is = 0
                        Common.ComCmd.ClrMoreEventLog = False
                        MsgBox(Common_9800N.Info(ParaSet_9800N.info_Text.清除历史记录失败), MsgBoxStyle.Information, Common_9800N.Info(ParaSet_9800N.info_Text.提示))
                    Case Is = 2
                        Common.ComCmd.ClrMoreEventLog = False
                        Common.ProgressBar.Visible = False
                    Case Else
                        If ClearMoreEvent() = False Then
                            MsgBox(Common_9800N.Info(ParaSet_9800N.info_Text.清除历史记录失败), MsgBoxStyle.Information, Common_9800N.Info(ParaSet_9800N.info_Text.提示))
                            Common.ComCmd.ClrMoreEventLog = False
                        Else
                            MsgBox(Common_9800N.Info(ParaSet_9800N.info_Text.清除历史记录成功), MsgBoxStyle.Information, Common_9800N.Info(ParaSet_9800N.info_Text.提示))
                        End If
                        Common.ComCmd.ClrMoreEventLog = False
                End Select

            ' Cases 12 to 14 do nothing while ReadUnicode is set; case 15 clears it later in the
            ' same pass, so these flash writes happen on a following pass. Here ClrFlashZK runs,
            ' then a fixed 1500 ms wait, then WriteFlag is cleared.
            Case 12
                If Common.ComCmd.ReadUnicode Then
                    Exit Sub
                End If
                If Not Common.ComCmd.WriteFlag Then
                    Exit Sub
                End If
                HGM9800NMain_F.ClrFlashZK()
                Common.DelayTime(1500)
                Common.ComCmd.WriteFlag = False
            ' Runs only once WriteFlag is clear, so when both are requested case 12 finishes
            ' before the glyphs and code table are written. ProgressBar starts at 20 during a
            ' configuration write and at 40 otherwise. WriteChars and WriteZiKuFlag are cleared
            ' even when WriteFlashZK or WriteUcode returned early.
            Case 13
                If Common.ComCmd.ReadUnicode Then
                    Exit Sub
                End If
                If Not Common.ComCmd.WriteChars Then
                    Exit Sub
                End If
                If Common.ComCmd.WriteFlag Then
                    Exit Sub
                End If
                If Common.ComCmd.WConfig Then
                    Common.ProgressBar.Value = 20
                Else
                    Common.ProgressBar.Value = 40
                End If

                WriteFlashZK()
                WriteUcode()
                Common.ComCmd.WriteChars = False
                Common.ComCmd.WriteZiKuFlag = False
            ' Writes MenuString through WriteFlashString. WriteLangString is cleared whatever the
            ' outcome, and a failure inside has already stored 0, so the next call runs case 1.
            Case 14
                If Common.ComCmd.ReadUnicode Then
                    Exit Sub
                End If
                If Not Common.ComCmd.WriteLangString Then
                    Exit Sub
                End If
                WriteFlashString()
                Common.ComCmd.WriteLangString = False
            Case 15
                If Not Common.ComCmd.ReadUnicode Then
                    Exit Sub
                End If
                ' Clearing ReadUnicode here releases cases 12 to 14 on the following pass.
                Common.ComCmd.ReadUnicode = False
                If Common.ComCmd.RConfig Then
                    ' Storing 4 makes the next call run case 5.
                    WorkNum = 4
                End If
            Case 17
                ' 读取程序 (Frm_PLC) stores 16, so the next call runs this case: the program is read
                ' and the open page redrawn from it, as case 5 does after a configuration read.
                If Not Common.ComCmd.ReadPLC Then
                    Exit Sub
                End If
                ' ReadPLC is cleared before the read, so a failure does not repeat it. The failure
                ' shows the same 读取数据失败 as case 5 and resets through case 1.
                Common.ComCmd.ReadPLC = False
                If ReadPLCData() = False Then
                    WorkNum = 0
                    FrmMsbox.Show(Common_9800N.Info(ParaSet_9800N.info_Text.提示), Common_9800N.Info(ParaSet_9800N.info_Text.读取数据失败))
                    Exit Sub
                End If
                ReadValueFlag = True
                Common.fr.Enabled = False
                Common.fr.Enabled = True
                ReadValueFlag = False
            ' Any other value restarts polling: storing 1 runs case 2 next. This includes 16,
            ' reached after case 15, and 18, reached after case 17.
            Case Else
                WorkNum = 1
        End Select
    End Sub
    ''' <summary>
    ''' Clears IFWriteContrPassword and sets IndataValue of entry 3 in block 1600 back to its
    ''' InitValue, discarding any value read or edited there. It is called on every write failure in
    ''' case 6, on a failed read of block 1000, and after block 1600 is read in case 5.
    ''' </summary>
    Public Sub RestoreInitPassword()
        IFWriteContrPassword = False
        BigConfig_1600.ConfigList(3).IndataValue = BigConfig_1600.ConfigList(3).InitValue
    End Sub
    ''' <summary>
    ''' Reads the device's code table: four counts at ChineseUcode_Addr, then that many codes in one
    ''' read from ChineseUcode_Addr + 4, split in order into the StrWord, OtherStrWord, OtherStrAsc
    ''' and LabelStrWord groups. Each group is kept twice, as 4-digit hex text and as the
    ''' characters. A first count above 1000 is refused: WStrWordUcodeFlag is set, so WriteUcode
    ''' rewrites the main count and all four groups, and False is returned.
    ''' </summary>
    Private Function ReadUCodeF() As Boolean
        If ReadWriteData(Common.ModAddr, 3, ChineseUcode_Addr, 4, 0, -1) = False Then
            Return False
        End If
        If InData(0) > 1000 Then
            WStrWordUcodeFlag = True
            Return False
        End If
        ZK_Num_HZ = InData(0)
        ZK_Num_OHZ = InData(1)
        ZK_Num_OASC = InData(2)
        ZK_Num_Label = InData(3)
        ' The four groups sit back to back, so their total is the register count, and the InData
        ' offsets below are running sums of the earlier counts.
        If ReadWriteData(Common.ModAddr, 3, ChineseUcode_Addr + 4, ZK_Num_HZ + ZK_Num_OHZ + ZK_Num_OASC + ZK_Num_Label, 0, -1) = False Then
            Return False
        End If
        ' All eight strings are rebuilt from empty, so no text from an earlier read survives.
        StrWordUcode = ""
        StrWord = ""
        OtherStrWordUcode = ""
        OtherStrWord = ""
        OtherStrAscUcode = ""
        OtherStrAsc = ""
        LabelStrWordUcode = ""
        LabelStrWord = ""

        Dim Tmp_UcodeStr As String
        For i = 0 To ZK_Num_HZ - 1
            ' Adding 65536 makes Hex give five digits, and Mid(…, 2, 4) keeps four of them with
            ' leading zeros: 0x41 becomes 10041 and yields 0041, and 0x4E2D becomes 14E2D and
            ' yields 4E2D. ChrW then turns the &h-prefixed text back into the character.
            Tmp_UcodeStr = Mid(Hex(InData(i) + 65536), 2, 4)
            StrWordUcode = StrWordUcode & Tmp_UcodeStr
            StrWord = StrWord & ChrW("&h" & Tmp_UcodeStr)
        Next
        For i = 0 To ZK_Num_OHZ - 1
            Tmp_UcodeStr = Mid(Hex(InData(i + ZK_Num_HZ) + 65536), 2, 4)
            OtherStrWordUcode = OtherStrWordUcode & Tmp_UcodeStr
            OtherStrWord = OtherStrWord & ChrW("&h" & Tmp_UcodeStr)
        Next
        For i = 0 To ZK_Num_OASC - 1
            Tmp_UcodeStr = Mid(Hex(InData(i + ZK_Num_HZ + ZK_Num_OHZ) + 65536), 2, 4)
            OtherStrAscUcode = OtherStrAscUcode & Tmp_UcodeStr
            OtherStrAsc = OtherStrAsc & ChrW("&h" & Tmp_UcodeStr)
        Next
        For i = 0 To ZK_Num_Label - 1
            Tmp_UcodeStr = Mid(Hex(InData(i + ZK_Num_HZ + ZK_Num_OHZ + ZK_Num_OASC) + 65536), 2, 4)
            LabelStrWordUcode = LabelStrWordUcode & Tmp_UcodeStr
            LabelStrWord = LabelStrWord & ChrW("&h" & Tmp_UcodeStr)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Writes MenuString to flash at mainotherString_Addr in 4096-character chunks, and each chunk
    ''' moves the device address on by 2048. Every chunk address first gets command 9 twice, with 0
    ''' and then 1, before any chunk is sent with command 10. Example: 10000 characters give UBNum =
    ''' 2 full chunks at offsets 0 and 2048 plus a 1808-character tail at 4096. An empty MenuString
    ''' sends nothing, and any failure stores 0 so the caller's next cycle runs case 1.
    ''' </summary>
    Private Sub WriteFlashString()
        Dim UBNum As Integer
        ByteNum = MenuString
        ' Integer division, so UBNum counts full chunks only; a nonzero remainder selects the
        ' second branch and one extra chunk.
        UBNum = Len(ByteNum) \ 4096
        If Common.ComCmd.WConfig Then
            Common.ProgressBar.Value = 30
        Else
            Common.ProgressBar.Value = 50
        End If

        If Len(ByteNum) Mod 4096 = 0 Then

            For i = 0 To UBNum - 1
                If ReadWriteZiKu(0, 9, mainotherString_Addr + i * 2048, 0, "0", False, 0, 0) = False Then
                    WorkNum = 0
                    Exit Sub
                End If
                ' This progress value is set only in the exact-multiple branch, and it scales the
                ' chunk index by Config_Total - 1.
                Common.ProgressBar.Value = i * 100 \ (Config_Total - 1)
                If ReadWriteZiKu(0, 9, mainotherString_Addr + i * 2048, 1, "0", False, 0, 0) = False Then
                    WorkNum = 0
                    Exit Sub
                End If
            Next
        Else
            For i = 0 To UBNum - 1
                If ReadWriteZiKu(0, 9, mainotherString_Addr + i * 2048, 0, "0", False, 0, 0) = False Then
                    WorkNum = 0
                    Exit Sub
                End If
                If ReadWriteZiKu(0, 9, mainotherString_Addr + i * 2048, 1, "0", False, 0, 0) = False Then
                    WorkNum = 0
                    Exit Sub
                End If
            Next
            ' UBNum - 0 is UBNum, so the partial chunk's address follows the last full chunk.
            If ReadWriteZiKu(0, 9, mainotherString_Addr + (UBNum - 0) * 2048, 0, "0", False, 0, 0) = False Then
                WorkNum = 0
                Exit Sub
            End If
            If ReadWriteZiKu(0, 9, mainotherString_Addr + (UBNum - 0) * 2048, 1, "0", False, 0, 0) = False Then
                WorkNum = 0
                Exit Sub
            End If
        End If

        ' During a configuration write the bar moves through 30, 40 and 70; otherwise it moves
        ' through 50, 70 and 100 and is then zeroed.
        If Common.ComCmd.WConfig Then
            Common.ProgressBar.Value = 40
        Else
            Common.ProgressBar.Value = 70
        End If

        If Len(ByteNum) Mod 4096 = 0 Then
            For i = 0 To UBNum - 1

                If ReadWriteZiKu(0, 10, mainotherString_Addr + i * 2048, 4096, ByteNum.Substring(i * 4096, 4096), False, 0, 0) = False Then
                    MsgBox(Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                    WorkNum = 0
                    Exit Sub
                End If

            Next
        Else
            For i = 0 To UBNum - 1
                If ReadWriteZiKu(0, 10, mainotherString_Addr + i * 2048, 4096, ByteNum.Substring(i * 4096, 4096), False, 0, 0) = False Then
                    MsgBox(Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                    WorkNum = 0
                    Exit Sub
                End If

            Next
            ' The tail's length is Len Mod 4096, and Substring takes everything from UBNum * 4096
            ' to the end of the string.
            If ReadWriteZiKu(0, 10, mainotherString_Addr + (UBNum - 0) * 2048, Len(ByteNum) Mod 4096, ByteNum.Substring((UBNum - 0) * 4096, Len(ByteNum) - (UBNum - 0) * 4096), False, 0, 0) = False Then
                MsgBox(Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                WorkNum = 0
                Exit Sub
            End If
        End If
        If Common.ComCmd.WConfig Then
            Common.ProgressBar.Value = 70
        Else
            Common.ProgressBar.Value = 100
            Common.ProgressBar.Value = 0
        End If

        ' ReturnFlag requests the completion message and is cleared here. ByteNum is emptied
        ' because it is a module-level buffer that WriteFlashZK and WriteUcode also fill.
        If ReturnFlag Then
            MsgBox(Common_9800N.Info(ParaSet_9800N.info_Text.模块配置写入完成))
            If Not Common.ComCmd.WConfig Then
                Common.ProgressBar.Value = 0
            End If
            ReturnFlag = False
        End If
        ByteNum = ""
    End Sub

    ''' <summary>
    ''' Builds glyph data in ByteNum and writes it with one command 10 call; NowWriteZK is True
    ''' while this runs. With WriteChinese, GetZiku output is joined for StrWord from its 257th
    ''' character onward, then for all of OtherStrWord and LabelStrWord, and written at Chinese_Addr
    ''' + 6144. A StrWord of 256 characters or fewer adds nothing. With only WriteOther, whatever
    ''' ByteNum already holds is written to Other_Addr. The counters are UInt16, so lengths must
    ''' stay within 65535.
    ''' </summary>
    Private Sub WriteFlashZK()
        Dim FontAddr As UInt16
        Dim StringLen As UInt16
        NowWriteZK = True
        If WriteChinese Then
            ByteNum = ""
            StringLen = Len(StrWord)
            For FontAddr = 257 To StringLen
                ByteNum = ByteNum & GetZiku(AscW(Mid(StrWord, FontAddr, 1)))
            Next
            StringLen = Len(OtherStrWord)
            For FontAddr = 1 To StringLen
                ByteNum = ByteNum & GetZiku(AscW(Mid(OtherStrWord, FontAddr, 1)))
            Next
            StringLen = Len(LabelStrWord)
            For FontAddr = 1 To StringLen
                ByteNum = ByteNum & GetZiku(AscW(Mid(LabelStrWord, FontAddr, 1)))
            Next
            If ReadWriteZiKu(0, 10, Chinese_Addr + 6144, Len(ByteNum), ByteNum, False, 0, 0) = False Then
                WorkNum = 0
                Exit Sub
            End If
        ElseIf WriteOther Then
            If ReadWriteZiKu(0, 10, Other_Addr, Len(ByteNum), ByteNum, False, 0, 0) = False Then
                WorkNum = 0
                Exit Sub
            End If
        End If
        ByteNum = ""
        NowWriteZK = False
    End Sub

    ''' <summary>
    ''' Writes the code table that ReadUCodeF reads back. The header is three 4-digit hex counts,
    ''' the lengths of OtherStrWord, OtherStrAsc and LabelStrWord, 12 characters in all, written at
    ''' offset 2. With WStrWordUcodeFlag set, Len(StrWord) is first written to ChineseUcode_Addr
    ''' with function code 6, and all four code groups follow from offset 8. Otherwise the stored
    ''' StrWord codes are kept and the other three groups go after them, at Len(StrWord) * 2 + 8,
    ''' which is 608 for 300 characters.
    ''' </summary>
    Private Sub WriteUcode()
        Dim addr As UInt16
        ByteNum = Mid(Hex(Len(OtherStrWord) + 65536), 2, 4) + Mid(Hex(Len(OtherStrAsc) + 65536), 2, 4) + Mid(Hex(Len(LabelStrWord) + 65536), 2, 4)
        If WStrWordUcodeFlag Then
            addr = 2
            If ReadWriteData(0, 6, ChineseUcode_Addr, Len(StrWord), 0, -1) = False Then
                MsgBox(Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                WorkNum = 0
                Exit Sub
            End If
        Else
            addr = 2
        End If

        ' Offsets 2 and 8 line up with ReadUCodeF's register offsets 1 and 4 when counted at two
        ' per register, which matches the * 2 per stored code in the other branch.
        If ReadWriteZiKu(0, 10, ChineseUcode_Addr + addr, Len(ByteNum), ByteNum, False, 0, 0) = False Then
            MsgBox(Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
            WorkNum = 0
            Exit Sub
        End If
        If WStrWordUcodeFlag Then
            ByteNum = StrWordUcode + OtherStrWordUcode + OtherStrAscUcode + LabelStrWordUcode
            addr = 8
        Else
            ByteNum = OtherStrWordUcode + OtherStrAscUcode + LabelStrWordUcode
            addr = Len(StrWord) * 2 + 8
        End If
        ' An empty group list skips the write. The flag is cleared only when every write
        ' succeeded, so after a failure the next call again rewrites the whole table.
        If Len(ByteNum) > 0 Then
            If ReadWriteZiKu(0, 10, ChineseUcode_Addr + addr, Len(ByteNum), ByteNum, False, 0, 0) = False Then
                MsgBox(Common_9800N.Info(ParaSet_9800N.info_Text.写入数据失败))
                WorkNum = 0
                Exit Sub
            End If
        End If
        WStrWordUcodeFlag = False
    End Sub
    ''' <summary>
    ''' Loads the device's stored codes into AllUnicode: the count at ChineseUcode_Addr, then that
    ''' many registers from ChineseUcode_Addr + 4. A count of 0 returns True without touching
    ''' AllUnicode, which keeps what it held before. Otherwise AllUnicode is cleared and filled from
    ''' InData.
    ''' </summary>
    Private Function ReadAllUnicode() As Boolean
        If ReadWriteData(Common.ModAddr, 3, ChineseUcode_Addr, 1, 0, -1) = False Then
            Return False
        End If
        Dim num As UInt16 = InData(0)
        If num < 1 Then
            Return True
        End If
        If ReadWriteData(Common.ModAddr, 3, ChineseUcode_Addr + 4, num, 0, -1) = False Then
            Return False
        End If
        Dim uTi As New UnicodeEncoding()
        AllUnicode.Clear()
        AllUnicode.AddRange(InData)

        Return True

    End Function

    ''' <summary>
    ''' Flashes glyphs for characters found in certain text fields. Codes already on the device,
    ''' from ReadAllUnicode, are merged with those gathered from fixed entries of blocks 1600, 2000,
    ''' 2500 and 5000. If none are gathered it returns True without writing. The merged list is
    ''' written twice: as a glyph library built by generate for &amp;H8020000 together with
    ''' FontDic.FontLibDefault, and as a code table sent to 20000. ReadAllUnicode must run before
    ''' the merge because it reloads AllUnicode from the device.
    ''' </summary>
    Private Function WriteFont() As Boolean
        FontDic.initDic()
        Dim start As Long = Now.Ticks
        If ReadAllUnicode() = False Then
            Return False
        End If
        '初始化动态字体
        Dim strFont As String = ""
        Dim tmpUinList As List(Of UInt16) = New List(Of UInt16)
        Dim allList As List(Of UInt16) = New List(Of UInt16)
        Dim allList_bat As List(Of FontEntity)
        Dim AllUnicodeLen As UInt16
        Dim hexStr As String = ""
        Dim fontByteeByte() As Byte
        '初始化汉字Unicode缓冲
        TmpUnicode.Clear()
        '遍历所有带动态汉字的参数
        '1600页
        HGM9800NMain_F.addUnicode(HGM9800NMain_F.stringFromConfig(BigConfig_1600, 39, 10, False))
        ' Each call takes a 10-character string from the given entry index of a block. TmpUnicode,
        ' cleared just before these calls, is what gets sorted and tested after them.
        HGM9800NMain_F.addUnicode(HGM9800NMain_F.stringFromConfig(BigConfig_1600, 49, 10, False))
        '2000页
        HGM9800NMain_F.addUnicode(HGM9800NMain_F.stringFromConfig(BigConfig_2000, 174, 10, False))
        HGM9800NMain_F.addUnicode(HGM9800NMain_F.stringFromConfig(BigConfig_2000, 217, 10, False))
        '2500页
        HGM9800NMain_F.addUnicode(HGM9800NMain_F.stringFromConfig(BigConfig_2500, 5, 10, False))
        ' In block 2500 the entries are 15 apart, 5 through 110; block 5000 repeats that spacing
        ' from 7 to 112.
        HGM9800NMain_F.addUnicode(HGM9800NMain_F.stringFromConfig(BigConfig_2500, 20, 10, False))
        HGM9800NMain_F.addUnicode(HGM9800NMain_F.stringFromConfig(BigConfig_2500, 35, 10, False))
        HGM9800NMain_F.addUnicode(HGM9800NMain_F.stringFromConfig(BigConfig_2500, 50, 10, False))
        HGM9800NMain_F.addUnicode(HGM9800NMain_F.stringFromConfig(BigConfig_2500, 65, 10, False))
        HGM9800NMain_F.addUnicode(HGM9800NMain_F.stringFromConfig(BigConfig_2500, 80, 10, False))
        HGM9800NMain_F.addUnicode(HGM9800NMain_F.stringFromConfig(BigConfig_2500, 95, 10, False))
        HGM9800NMain_F.addUnicode(HGM9800NMain_F.stringFromConfig(BigConfig_2500, 110, 10, False))
        '5000页
        HGM9800NMain_F.addUnicode(HGM9800NMain_F.stringFromConfig(BigConfig_5000, 7, 10, False))
        HGM9800NMain_F.addUnicode(HGM9800NMain_F.stringFromConfig(BigConfig_5000, 22, 10, False))
        HGM9800NMain_F.addUnicode(HGM9800NMain_F.stringFromConfig(BigConfig_5000, 37, 10, False))
        HGM9800NMain_F.addUnicode(HGM9800NMain_F.stringFromConfig(BigConfig_5000, 52, 10, False))
        HGM9800NMain_F.addUnicode(HGM9800NMain_F.stringFromConfig(BigConfig_5000, 67, 10, False))
        HGM9800NMain_F.addUnicode(HGM9800NMain_F.stringFromConfig(BigConfig_5000, 82, 10, False))
        HGM9800NMain_F.addUnicode(HGM9800NMain_F.stringFromConfig(BigConfig_5000, 97, 10, False))
        HGM9800NMain_F.addUnicode(HGM9800NMain_F.stringFromConfig(BigConfig_5000, 112, 10, False))
        ' The last four entries of block 5000 are 43 apart: 171, 214, 257 and 300.
        HGM9800NMain_F.addUnicode(HGM9800NMain_F.stringFromConfig(BigConfig_5000, 171, 10, False))
        HGM9800NMain_F.addUnicode(HGM9800NMain_F.stringFromConfig(BigConfig_5000, 214, 10, False))
        HGM9800NMain_F.addUnicode(HGM9800NMain_F.stringFromConfig(BigConfig_5000, 257, 10, False))
        HGM9800NMain_F.addUnicode(HGM9800NMain_F.stringFromConfig(BigConfig_5000, 300, 10, False))
        sortUnicode(TmpUnicode)
        ' When no scanned text field contributed a character, flash is left unchanged and the font
        ' step counts as a success.
        If TmpUnicode.Count = 0 Then
            '查询不到动态汉子，退出
            Return True
        End If
        ' The new codes are appended to the device's list, which is then ordered with List.Sort
        ' and passed to sortUnicode before it is counted.
        AllUnicode.AddRange(TmpUnicode)
        AllUnicode.Sort()
        sortUnicode(AllUnicode)
        AllUnicodeLen = AllUnicode.Count
        '将前增加比例配置和0的汉字个数
        tmpUinList.Add(AllUnicodeLen)
        tmpUinList.Add(0)
        tmpUinList.Add(0)
        tmpUinList.Add(0)
        '将动态汉字按顺序加入汉字列表
        tmpUinList.AddRange(AllUnicode)
        'Unicode转16进制编码
        fontByteeByte = UshortListToBytes(tmpUinList, True)
        '编码转16进制字符串
        hexStr = byts2HexString(fontByteeByte)
        '将基础字库和动态字库排序
        allList.AddRange(FontDic.FontLibDefault)
        allList.AddRange(AllUnicode)
        sortUnicode(allList)
        '将所有带写入字库的汉字公用一个映射表，避免重复字库生成映射
        allList_bat = New List(Of FontEntity)
        allList_bat = findFontChar(allList)
        '生成公用映射表的字库
        fontByteeByte = generate(allList_bat, &H8020000UI)

        strFont = byts2HexString(fontByteeByte)

        ' Flash order: command 9 at &H8020000 with 0, then with 1, then the library with command
        ' 10 (last arguments 0 and 90), then command 9 with 2, then the code table at 20000 (last
        ' arguments 90 and 100). A 200 ms pause follows each of the first four steps, and any
        ' failed step returns False at once, leaving the later steps undone.
        If ReadWriteZiKu(0, 9, &H8020000UL, 0, "0", False, 0, 0) = False Then
            Return False
        End If
        Thread.Sleep(200)
        If ReadWriteZiKu(0, 9, &H8020000UL, 1, "0", False, 0, 0) = False Then
            Return False
        End If
        Thread.Sleep(200)
        If ReadWriteZiKu(0, 10, &H8020000UL, Len(strFont), strFont, True, 0, 90) = False Then
            Return False
        End If
        Thread.Sleep(200)
        '清除之前的字库数据
        If ReadWriteZiKu(0, 9, &H8020000UL, 2, "0", False, 0, 0) = False Then
            Return False
        End If
        Thread.Sleep(200)
        If ReadWriteZiKu(0, 10, 20000UL, Len(hexStr), hexStr, True, 90, 100) = False Then
            Return False
        End If

        Return True
    End Function

End Module
