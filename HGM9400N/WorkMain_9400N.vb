' Drives the exchange with one controller as a step machine: each call to Main_BigCycle adds one
' to the shared counter Define_9400N.WorkNum and runs the matching Select Case branch. Case 2 is
' the polling pass that reads alarms and live data. When a ComCmd or ComCmd_Loc flag has been
' raised elsewhere, case 2 parks WorkNum one below the case that serves that flag. The following
' calls then walk through the later cases, each doing nothing unless its own flag is set, until
' Case Else returns to polling. Any failed transfer sets WorkNum to 0, so the next call runs case
' 1, which clears the command flags and the live-data array.
Imports System.Threading
Imports System.Math
Imports NorleNix
Imports NorleNix.Common
Imports NorleNix.SharedFun
''' <summary>
''' Apart from one event, all the state driven here lives in Define_9400N, ComCmd and ComCmd_Loc, so
''' other code requests work by setting a flag and letting later calls here serve it.
''' </summary>
Module WorkMain_9400N

    '大循环的工作内容
    Public Sub Main_BigCycle()

        ' The increment comes first, so every WorkNum a case stores is one less than the case the
        ' next call runs: case 2 stores 4 to reach case 5. A case that exits without touching
        ' WorkNum lets the next call fall through to the case after it.
        Define_9400N.WorkNum = Define_9400N.WorkNum + 1
        ' WorkNum 0 is what every failure path stores. Reaching 1 here skips the command overrides
        ' and the index-169 read and goes straight to the reset in case 1.
        If Define_9400N.WorkNum = 1 Then GoTo Line_0
        ' These overrides run before the Select and store the target case itself, not one less,
        ' because the increment has already happened. Only the first true test in this order
        ' applies, so a pending WriteJZData wins over RConfig, ReadUnicode and RemoteControl. They
        ' can redirect the machine even in the middle of a walk through later cases.
        If ComCmd.WriteJZData > 0 Then
            Define_9400N.WorkNum = 9
            '写配置命令===================

            '读配置命令==================
        ElseIf ComCmd.RConfig Then
            Define_9400N.WorkNum = 5
        ElseIf (Common.ComCmd.ReadUnicode) Then
            Define_9400N.WorkNum = 12
        ElseIf ComCmd.RemoteControl Then
            Define_9400N.WorkNum = 4
        End If

        ' Index 169 is zeroed by the ReDim in case 1, so right after a reset this fetches that
        ' single word before any case compares it with its thresholds (42, 43, 46 and 47 in this
        ' module).
        If Define_9400N.RealTimeData(169) = 0 Then
            ' Addr_Monitor + 3 * 56 + 1 is Addr_Monitor + 169, the same word ReadMonitorData reads
            ' first, so InData(0) goes into RealTimeData(169) at the matching index.
            If ReadWriteData(ModAddr, 3, Mod_Enum_9400N.Addr_Monitor + 3 * 56 + 1, 1, Nothing, -1, -1) = False Then
                Define_9400N.WorkNum = 0
                Exit Sub
            End If
            Define_9400N.RealTimeData(169) = Define_9400N.InData(0)
        End If
Line_0:
        Select Case Define_9400N.WorkNum
            Case 1      '工作号1
                ' Case 1 is the reset state: pending commands are dropped and the machine returns
                ' to polling. ReadUnicode is the one flag set True, so on the next call (WorkNum
                ' 2) the override at the top sends the machine straight to case 12 before any
                ' polling pass.
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RData = 0
                ComCmd.RLCDDisPlay = True
                ComCmd.RModeConfig = False
                ComCmd.WriteJZData = 0
                ComCmd.RemoteControl = 0
                ComCmd.ReadEventLog = False
                ComCmd.ClrEventLog = False
                ComCmd.WriteLangString = False
                ComCmd.ReadSyncConfig = False
                ComCmd.ReadMoreEventLog_Big = False
                ComCmd.ReadMoreEventLog_Small = False
                ComCmd.ClrMoreEventLog = False
                ComCmd.WritePLC = False
                ComCmd.ReadPLC = False
                ComCmd.WriteMAC = False
                ComCmd.ReadUnicode = True
                ComCmd.WritePicture = False
                ' 8 is also the value case 2 assigns when none of the alarm tests is true.
                AlarmType = 8

                ProgressBar.Visible = False
                ProgressBar.Value = 0

                If Not Com_Err Then Common.Com_Refresh = True

                ' The flags that choose what polling reads are not touched here: ReadMonitorData,
                ' ReadJZData, ReadPLCDebugData, ReadAIN24Config, ReadAIN16_M02Config and
                ' ReadAIN8Config. Polling after a reset therefore reads the same data as before
                ' it.
                ComCmd_Loc.ReadExpConfig = False
                ComCmd_Loc.EditPLC = False
                ComCmd_Loc.RestoreCharacterDB = False
                ComCmd_Loc.RestoreStandardCharDB = False
                ComCmd_Loc.ReadHardwareFault = False
                ' ReDim without Preserve replaces the array with 504 default entries. That clears
                ' index 169 and forces the top of the next call to re-read it.
                ReDim Define_9400N.RealTimeData(503)
                ' WorkNum stays 1, so the next call increments it to 2 and polling resumes unless
                ' an override at the top redirects it.
                Exit Sub

            Case 2
                ' The character-database restores run before the early exit for PLC editing, so
                ' they are served even while EditPLC is set. Each flag is cleared before its call,
                ' so a restore runs once per request.
                If ComCmd_Loc.RestoreCharacterDB Then
                    ComCmd_Loc.RestoreCharacterDB = False

                    RestoreCharDB()
                End If

                If ComCmd_Loc.RestoreStandardCharDB Then
                    ComCmd_Loc.RestoreStandardCharDB = False

                    RestoreStandardCharDB()
                End If

                If ComCmd.ReadPLCDebugData Then
                    ' The length of PLC_Debug_Data sets how many words are read from register
                    ' 50000, and they are copied across one for one.
                    If ReadWriteData(ModAddr, 3, 50000, PLC_Debug_Data.Length, Nothing, -1, -1) = False Then
                        Define_9400N.WorkNum = 0
                        Exit Sub
                    End If
                    For I As Integer = 0 To PLC_Debug_Data.Length - 1
                        PLC_Debug_Data(I) = Define_9400N.InData(I)
                    Next
                End If

                ' While EditPLC is set and no configuration read or write is pending, the pass
                ' stops here. Alarms, live data and the dispatch below are skipped. WorkNum stays
                ' 2, so the following calls walk through the later cases, each still serving its
                ' own flag.
                If ComCmd_Loc.EditPLC And Not ComCmd.RConfig And Not ComCmd.WConfig Then Exit Sub
                '=================读告警字节=================
                If ReadWriteData(ModAddr, 3, 0, 155, Nothing, -1, -1) = False Then
                    Define_9400N.WorkNum = 0
                    Exit Sub
                End If
                For I As Integer = 0 To 154
                    Define_9400N.RealTimeByteData(I) = Define_9400N.InData(I)
                Next

                '判断告警字节0的低5BIT

                If BitUshortN(Define_9400N.RealTimeByteData(0), 1) Then
                    ' The first true test decides AlarmType, so the chain order is a priority. The
                    ' bit-2 test comes last: if the tests for bits 3 and 2 are both true, the
                    ' result is 1, not 3. The value 4 is never assigned by this chain.
                    AlarmType = 0
                ElseIf BitUshortN(Define_9400N.RealTimeByteData(0), 3) Then
                    AlarmType = 1
                ElseIf BitUshortN(Define_9400N.RealTimeByteData(0), 4) Then
                    AlarmType = 2
                ElseIf BitUshortN(Define_9400N.RealTimeByteData(0), 5) Then
                    AlarmType = 5
                ElseIf BitUshortN(Define_9400N.RealTimeByteData(0), 6) Then
                    AlarmType = 6
                ElseIf BitUshortN(Define_9400N.RealTimeByteData(0), 7) Then
                    AlarmType = 7
                ElseIf BitUshortN(Define_9400N.RealTimeByteData(0), 2) Then
                    AlarmType = 3
                Else
                    AlarmType = 8
                End If
                ' ReadSyncConfig refreshes live data and then re-reads the Sync group on every
                ' polling pass, without the counter that throttles the other group reads below.
                If ComCmd.ReadSyncConfig Then
                    If Not ReadMonitorData() Then Exit Sub
                    If Not Define_9400N.BigConfig_Sync.ReadModValue Then

                        Define_9400N.WorkNum = 0
                        Exit Sub
                    End If
                End If
                '=================故障锁定读取====================
                If Define_9400N.ComCmd_Loc.ReadHardwareFault Then
                    ' The request is one-shot: the flag is cleared first, so a failure is reported
                    ' once and not retried. When the index-169 word is below 43, the request is
                    ' dropped silently.
                    Define_9400N.ComCmd_Loc.ReadHardwareFault = False
                    If Define_9400N.RealTimeData(169) >= 43 Then
                        ProgressBar.Value = 10
                        ProgressBar.Visible = True
                        '===============读历史记录===============
                        If ReadHardwareFault() Then
                            ProgressBar.Visible = False
                            MsgBox(Common_9400N.Info(ParaSet_9400N.info_Text.读历史记录成功), MsgBoxStyle.Information, Common_9400N.Info(ParaSet_9400N.info_Text.提示))
                        Else
                            Define_9400N.WorkNum = 0
                            ComCmd.ReadEventLog = False
                            ProgressBar.Visible = False
                            MsgBox(Common_9400N.Info(ParaSet_9400N.info_Text.读历史记录失败), MsgBoxStyle.Information, Common_9400N.Info(ParaSet_9400N.info_Text.提示))
                            Exit Sub
                        End If
                    End If
                End If
                '=================读数据处理=================
                If ComCmd.ReadMonitorData Then
                    ' Live data are read on every pass with this flag set. The eight group reads
                    ' below run only when the shared counter ReadModdataCount has reached 7.
                    If Not ReadMonitorData() Then Exit Sub
                    '*****************16M02扩展模块delete******************
                    If ReadModdataCount < 7 Then
                        ' ReadModdataCount is shared by every counted block in this case. With one
                        ' block active it runs 0 to 7, so that block's groups are read on every
                        ' eighth pass. With two blocks active, each advances the counter in the
                        ' same pass, so the reads come sooner and whichever block sees 7 does
                        ' them.
                        ReadModdataCount = ReadModdataCount + 1
                    Else
                        ReadModdataCount = 0

                        ' The groups are read in a fixed order. The first failure sets WorkNum to
                        ' 0 and leaves the rest unread until after the reset.
                        If Not Define_9400N.BigConfig_Module.ReadModValue Then

                            Define_9400N.WorkNum = 0
                            Exit Sub
                        End If
                        If Not Define_9400N.BigConfig_Mains.ReadModValue Then

                            Define_9400N.WorkNum = 0
                            Exit Sub
                        End If
                        If Not Define_9400N.BigConfig_Gen.ReadModValue Then

                            Define_9400N.WorkNum = 0
                            Exit Sub
                        End If
                        If Not Define_9400N.BigConfig_Engine.ReadModValue Then

                            Define_9400N.WorkNum = 0
                            Exit Sub
                        End If
                        If Not Define_9400N.BigConfig_Maintenance.ReadModValue Then

                            Define_9400N.WorkNum = 0
                            Exit Sub
                        End If
                        If Not Define_9400N.BigConfig_Sensor.ReadModValue Then

                            Define_9400N.WorkNum = 0
                            Exit Sub
                        End If
                        If Not Define_9400N.BigConfig_Input.ReadModValue Then

                            Define_9400N.WorkNum = 0
                            Exit Sub
                        End If
                        If Not Define_9400N.BigConfig_Output.ReadModValue Then

                            Define_9400N.WorkNum = 0
                            Exit Sub
                        End If

                    End If

                End If
                '*********************扩展模块配置**********************
                If Define_9400N.ComCmd_Loc.ReadExpConfig Then
                    '*****************扩展模块delete******************
                    If ReadModdataCount < 7 Then
                        ReadModdataCount = ReadModdataCount + 1
                    Else
                        ReadModdataCount = 0

                        ' The expansion groups follow the counter schedule, but without a
                        ' ReadMonitorData call first, unlike the AIN blocks below.
                        If Not Define_9400N.BigConfig_EXPInput.ReadModValue Then
                            Define_9400N.WorkNum = 0
                            Exit Sub
                        End If

                        If Not Define_9400N.BigConfig_EXPOutput.ReadModValue Then
                            Define_9400N.WorkNum = 0
                            Exit Sub
                        End If

                    End If

                End If

                If Define_9400N.ComCmd_Loc.ReadAIN24Config Then
                    ' Each AIN block reads live data first and then, on the counter schedule, its
                    ' own groups. With several of these flags set, live data are read once per
                    ' block in the same pass.
                    If Not ReadMonitorData() Then Exit Sub
                    '*****************扩展模块delete******************
                    If ReadModdataCount < 7 Then
                        ReadModdataCount = ReadModdataCount + 1
                    Else
                        ReadModdataCount = 0

                        If Not Define_9400N.BigConfig_EXPAIN24_1.ReadModValue Then
                            Define_9400N.WorkNum = 0
                            Exit Sub
                        End If

                        If Not Define_9400N.BigConfig_EXPAIN24_2.ReadModValue Then
                            Define_9400N.WorkNum = 0
                            Exit Sub
                        End If

                    End If

                End If

                '*********************扩展模块16M02配置**********************
                If Define_9400N.ComCmd_Loc.ReadAIN16_M02Config Then
                    If Not ReadMonitorData() Then Exit Sub
                    '*****************扩展模块delete******************
                    If ReadModdataCount < 7 Then
                        ReadModdataCount = ReadModdataCount + 1
                    Else
                        ReadModdataCount = 0

                        If Not Define_9400N.BigConfig_AIN16_M02_1.ReadModValue Then
                            Define_9400N.WorkNum = 0
                            Exit Sub
                        End If

                        If Not Define_9400N.BigConfig_AIN16_M02_2.ReadModValue Then
                            Define_9400N.WorkNum = 0
                            Exit Sub
                        End If

                    End If

                End If

                '*********************电流扩展模块AIN8配置**********************
                If Define_9400N.ComCmd_Loc.ReadAIN8Config Then
                    If Not ReadMonitorData() Then Exit Sub
                    '*****************扩展模块delete******************
                    If ReadModdataCount < 7 Then
                        ReadModdataCount = ReadModdataCount + 1
                    Else
                        ReadModdataCount = 0

                        If Not Define_9400N.BigConfig_AIN8.ReadModValue Then
                            Define_9400N.WorkNum = 0
                            Exit Sub
                        End If


                    End If

                End If

                ' ReadJZData uses a lower threshold of 5, so on its own it re-reads the Sensor
                ' group every sixth pass.
                If ComCmd.ReadJZData Then
                    If Not ReadMonitorData() Then Exit Sub
                    '*****************扩展模块delete******************
                    If ReadModdataCount < 5 Then
                        ReadModdataCount = ReadModdataCount + 1
                    Else
                        ReadModdataCount = 0
                        If Not Define_9400N.BigConfig_Sensor.ReadModValue Then
                            Define_9400N.WorkNum = 0
                            Exit Sub
                        End If
                    End If
                    ' After the throttled Sensor read, 54 words from Addr_Adjust_9000 are read on
                    ' every pass into JZSJData(0) to (53).
                    If Not ReadWriteData(ModAddr, 3, Addr_Adjust_9000, 54, Nothing, -1, -1) Then
                        Define_9400N.WorkNum = 0
                        Exit Sub
                    End If
                    For I As Integer = 0 To 53
                        Define_9400N.JZSJData(I) = Define_9400N.InData(I)
                    Next

                End If
                ' Only the first raised flag in this list is dispatched per pass. Each stored
                ' value is one less than the case that serves it: RModeConfig stores 2 for case 3,
                ' and ReadPLC stores 13 for case 14. Flags further down are reached as the walk
                ' passes their cases.
                If ComCmd.RModeConfig Then
                    Define_9400N.WorkNum = 2
                    GoTo Line_1
                End If
                If ComCmd.RemoteControl Then
                    Define_9400N.WorkNum = 3
                    GoTo Line_1
                End If
                '=================写配置命令===================
                If ComCmd.RConfig Then
                    Define_9400N.WorkNum = 4
                    GoTo Line_1
                End If
                If ComCmd.WConfig Then
                    Define_9400N.WorkNum = 5
                    GoTo Line_1
                End If
                If ComCmd.ReadEventLog Then
                    Define_9400N.WorkNum = 6
                    GoTo Line_1
                End If
                If ComCmd.ClrEventLog Then
                    Define_9400N.WorkNum = 7
                    GoTo Line_1
                End If
                If ComCmd.WriteJZData > 0 Then
                    Define_9400N.WorkNum = 8
                    GoTo Line_1
                End If
                ' Either multi-record flag dispatches to case 10, which serves both.
                If ComCmd.ReadMoreEventLog_Big Or ComCmd.ReadMoreEventLog_Small Then
                    Define_9400N.WorkNum = 9
                    GoTo Line_1
                End If
                If ComCmd.ClrMoreEventLog Then
                    Define_9400N.WorkNum = 10
                    GoTo Line_1
                End If
                If ComCmd.ReadUnicode Then
                    Define_9400N.WorkNum = 11
                    GoTo Line_1
                End If

                If (ComCmd.WriteLangString) Then
                    Define_9400N.WorkNum = 12
                    GoTo Line_1

                End If
                If ComCmd.ReadPLC Then
                    Define_9400N.WorkNum = 13
                    GoTo Line_1
                End If
                ' With no command pending, storing 1 makes the next call run case 2 again instead
                ' of walking the other cases.
                Define_9400N.WorkNum = 1

Line_1:
                Exit Sub

                '读遥控工作
            Case 3
                ' Case 3 only clears RModeConfig and makes no transfer. WorkNum stays 3, so the
                ' next call moves on to case 4.
                If Not ComCmd.RModeConfig Then Exit Sub
                ComCmd.RModeConfig = False
                Exit Sub

                '遥控工作执行
            Case 4
                ' RemoteControl holds the coil number plus one, with 0 meaning no request. For
                ' example, RemoteControl 3 writes coil address 2.
                If ComCmd.RemoteControl = 0 Then Exit Sub
                ' Function code 5 with value 0 or &HFF00 matches the Modbus single-coil off and on
                ' values. The value is 0 only while RemoteContorlFlag is 0. Any successful write
                ' sets the flag to 1, so later requests send &HFF00 unless other code clears it.
                If Define_9400N.RemoteContorlFlag = 0 Then
                    If Not ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, 0, Nothing, -1, -1) Then
                        ' On failure the request is cleared as well as WorkNum being set to 0, so
                        ' it is not retried after the reset.
                        Define_9400N.WorkNum = 0
                        ComCmd.RemoteControl = 0
                        Exit Sub
                    End If

                Else
                    If Not ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, &HFF00, Nothing, -1, -1) Then
                        Define_9400N.WorkNum = 0
                        ComCmd.RemoteControl = 0
                        Exit Sub
                    End If
                End If

                Define_9400N.RemoteContorlFlag = 1
                ComCmd.RemoteControl = 0

                Exit Sub

                '=================读配置命令==================
            Case 5
                ' Every configuration group is read in a fixed order. The second arguments rise
                ' from 15 to 94, the value ProgressBar.Value is given after the last read. An
                ' early exit leaves RConfig True and WorkNum at 5, so the RConfig override at the
                ' top of the next call selects case 5 again and the sequence restarts from the
                ' Mains group.
                If Not ComCmd.RConfig Then Exit Sub
                If Not ReadConfig(Define_9400N.BigConfig_Mains, 15) Then Exit Sub
                If Not ReadConfig(Define_9400N.BigConfig_Timer, 16) Then Exit Sub

                If Not ReadConfig(Define_9400N.BigConfig_Engine, 17) Then Exit Sub
                If Not ReadConfig(Define_9400N.BigConfig_Gen, 18) Then Exit Sub
                If Not ReadConfig(Define_9400N.BigConfig_Load, 20) Then Exit Sub
                If Not ReadConfig(Define_9400N.BigConfig_Switch, 21) Then Exit Sub
                If Not ReadConfig(Define_9400N.BigConfig_Module, 24) Then Exit Sub
                If Not ReadConfig(Define_9400N.BigConfig_SGE02_4G_1700, 30) Then Exit Sub
                ' The GSM text is taken right after the SGE02_4G_1700 group is read. In case 6,
                ' the matching GSM.WriteValueDes call comes just before that group is written.
                Define_9400N.Config_string.GSM站点信息 = GSM.ReadValueDes()

                If Not ReadConfig(Define_9400N.BigConfig_Start, 32) Then Exit Sub

                If Not ReadConfig(Define_9400N.BigConfig_Sensor, 34) Then Exit Sub
                If Not ReadConfig(Define_9400N.BigConfig_Input, 36) Then Exit Sub

                If Not ReadConfig(Define_9400N.BigConfig_Output, 40) Then Exit Sub

                If Not ReadConfig(Define_9400N.BigConfig_Content1, 42) Then Exit Sub
                If Not ReadConfig(Define_9400N.BigConfig_Content2, 43) Then Exit Sub
                If Not ReadConfig(Define_9400N.BigConfig_Content3, 44) Then Exit Sub


                If Not ReadConfig(Define_9400N.BigConfig_Sync, 45) Then Exit Sub
                If Not ReadConfig(Define_9400N.BigConfig_Network, 47) Then Exit Sub
                If Not ReadConfig(Define_9400N.BigConfig_MasterSlaver, 50) Then Exit Sub
                If Not ReadConfig(Define_9400N.BigConfig_Maintenance, 52) Then Exit Sub
                If Not ReadConfig(Define_9400N.BigConfig_DefXY, 54) Then Exit Sub
                If Not ReadConfig(Define_9400N.BigConfig_EXPInput, 60) Then Exit Sub
                If Not ReadConfig(Define_9400N.BigConfig_EXPOutput, 65) Then Exit Sub
                If Not ReadConfig(Define_9400N.BigConfig_EXPAIN24_1, 70) Then Exit Sub
                If Not ReadConfig(Define_9400N.BigConfig_EXPAIN24_2, 75) Then Exit Sub

                '***********添加AIN16_M02位置值**************
                If Not ReadConfig(Define_9400N.BigConfig_AIN16_M02_1, 80) Then Exit Sub
                If Not ReadConfig(Define_9400N.BigConfig_AIN16_M02_2, 85) Then Exit Sub

                If Not ReadConfig(Define_9400N.BigConfig_AIN8, 92) Then Exit Sub
                ' BigConfig_8600 is read only when the index-169 word is 46 or more. Case 6
                ' applies the same test when writing it.
                If Define_9400N.RealTimeData(169) >= 46 Then

                    If Not ReadConfig(Define_9400N.BigConfig_8600, 94) Then Exit Sub
                End If
                ProgressBar.Value = 94

                ' The PLC program is read last. Unlike a failed group read, its failure is
                ' reported, clears RConfig and sets WorkNum to 0.
                If Not ReadPLCData() Then
                    Define_9400N.WorkNum = 0
                    ComCmd.RConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Common_9400N.Info(ParaSet_9400N.info_Text.读取数据失败), MsgBoxStyle.Information, Common_9400N.Info(ParaSet_9400N.info_Text.提示))
                    Exit Sub
                Else
                    ProgressBar.Value = 100
                    ProgressBar.Visible = False
                    ProgressBar.Value = 0
                    ProgressBarFont.Visible = False
                    ProgressBarFont.Value = 0
                    ComCmd.RConfig = False
                    ' ReadValueFlag is True only around this fr.Enabled toggle. Case 6 performs
                    ' the same toggle with the flag False.
                    Define_9400N.ReadValueFlag = True
                    fr.Enabled = False
                    fr.Enabled = True
                    Define_9400N.ReadValueFlag = False
                    MsgBox(Common_9400N.Info(ParaSet_9400N.info_Text.读取配置完成), MsgBoxStyle.Information, Common_9400N.Info(ParaSet_9400N.info_Text.提示))
                End If

                Exit Sub

                '=================写配置命令===================
            Case 6
                ' WConfig has no override at the top. An early exit below leaves it True and
                ' WorkNum at 6, so the walk continues to Case Else and case 2, which dispatches
                ' WConfig again and repeats the password check and every step.
                If Not ComCmd.WConfig Then
                    Exit Sub
                Else
                    ' Only the two listed results stop the write. The 通讯失败 result shows the 写入数据失败
                    ' message, while 密码错误 ends silently apart from hiding the progress bar. Any
                    ' other result continues.
                    Select Case Common_9400N.ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            ComCmd.WConfig = False
                            MsgBox(Common_9400N.Info(ParaSet_9400N.info_Text.写入数据失败), MsgBoxStyle.Information, Common_9400N.Info(ParaSet_9400N.info_Text.提示))
                            Exit Sub
                        Case ReadPWResult.密码错误
                            ComCmd.WConfig = False
                            ProgressBar.Visible = False
                            Exit Sub

                    End Select
                    Define_9400N.ReadValueFlag = False
                    fr.Enabled = False
                    fr.Enabled = True
                    ProgressBar.Visible = True

                    ' Every group first goes through Common_9400N.ReadModConfig with indices 2 to
                    ' 29, in the same order as the writes below, and only then is written. A
                    ' failure at either stage stops the sequence before anything further is sent.
                    If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_Mains, 2) Then Exit Sub
                    If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_Timer, 3) Then Exit Sub

                    If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_Engine, 4) Then Exit Sub
                    If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_Gen, 5) Then Exit Sub
                    If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_Load, 6) Then Exit Sub
                    If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_Switch, 7) Then Exit Sub
                    If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_Module, 8) Then Exit Sub
                    If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_SGE02_4G_1700, 9) Then Exit Sub

                    If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_Start, 10) Then Exit Sub

                    If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_Sensor, 11) Then Exit Sub
                    If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_Input, 12) Then Exit Sub

                    If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_Output, 13) Then Exit Sub

                    If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_Content1, 14) Then Exit Sub
                    If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_Content2, 15) Then Exit Sub
                    If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_Content3, 16) Then Exit Sub

                    If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_Sync, 17) Then Exit Sub
                    If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_Network, 18) Then Exit Sub
                    If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_MasterSlaver, 19) Then Exit Sub
                    If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_Maintenance, 20) Then Exit Sub
                    If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_DefXY, 21) Then Exit Sub
                    If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_EXPInput, 22) Then Exit Sub
                    If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_EXPOutput, 23) Then Exit Sub
                    If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_EXPAIN24_1, 24) Then Exit Sub
                    If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_EXPAIN24_2, 25) Then Exit Sub

                    '***********添加AIN16_M02位置值**************
                    If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_AIN16_M02_1, 26) Then Exit Sub
                    If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_AIN16_M02_2, 27) Then Exit Sub

                    If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_AIN8, 28) Then Exit Sub
                    If Define_9400N.RealTimeData(169) >= 46 Then
                        If Not Common_9400N.ReadModConfig(Define_9400N.BigConfig_8600, 29) Then Exit Sub
                    End If
                    '==========写字节到模块===========
                    If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_Mains, 30, 2) Then Exit Sub
                    ' Each second argument equals the previous one plus the previous third
                    ' argument: Mains 30, Timer 32, and so on up to Network 62. MasterSlaver takes
                    ' 4 from 64, so Maintenance starts at 68. Inserting or resizing a group means
                    ' shifting every later value to keep this chain.
                    If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_Timer, 30 + 2, 2) Then Exit Sub

                    If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_Engine, 30 + 2 * 2, 2) Then Exit Sub
                    If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_Gen, 30 + 2 * 3, 2) Then Exit Sub
                    If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_Load, 30 + 2 * 4, 2) Then Exit Sub
                    If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_Switch, 30 + 2 * 5, 2) Then Exit Sub
                    If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_Module, 30 + 2 * 6, 2) Then Exit Sub
                    ' The GSM site text is handed back to GSM before the SGE02_4G_1700 group is
                    ' written.
                    GSM.WriteValueDes(Define_9400N.Config_string.GSM站点信息)
                    If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_SGE02_4G_1700, 30 + 2 * 7, 2) Then Exit Sub

                    If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_Start, 30 + 2 * 8, 2) Then Exit Sub

                    If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_Sensor, 30 + 2 * 9, 2) Then Exit Sub
                    If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_Input, 30 + 2 * 10, 2) Then Exit Sub
                    If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_Output, 30 + 2 * 11, 2) Then Exit Sub

                    If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_Content1, 30 + 2 * 12, 2) Then Exit Sub
                    If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_Content2, 30 + 2 * 13, 2) Then Exit Sub
                    If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_Content3, 30 + 2 * 14, 2) Then Exit Sub

                    If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_Sync, 30 + 2 * 15, 2) Then Exit Sub
                    If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_Network, 30 + 2 * 16, 2) Then Exit Sub
                    If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_MasterSlaver, 30 + 2 * 17, 4) Then Exit Sub
                    If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_Maintenance, 30 + 2 * 19, 4) Then Exit Sub
                    If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_DefXY, 30 + 2 * 21, 4) Then Exit Sub
                    If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_EXPInput, 30 + 2 * 23, 4) Then Exit Sub
                    If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_EXPOutput, 30 + 2 * 25, 4) Then Exit Sub
                    If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_EXPAIN24_1, 30 + 2 * 27, 4) Then Exit Sub
                    If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_EXPAIN24_2, 30 + 2 * 29, 4) Then Exit Sub

                    ' The chain continues from here: EXPAIN24_2 at 88 takes 4, so AIN16_M02_1
                    ' starts at 92, AIN16_M02_2 at 94 and AIN8 at 96.
                    If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_AIN16_M02_1, 30 + 2 * 31, 2) Then Exit Sub
                    If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_AIN16_M02_2, 30 + 2 * 32, 2) Then Exit Sub

                    If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_AIN8, 30 + 2 * 33, 2) Then Exit Sub
                    If Define_9400N.RealTimeData(169) >= 46 Then
                        ' 30 + 2 * 35 - 2 is 98, directly after AIN8, which starts at 96 and takes
                        ' 2. This group takes 1.
                        If Not Common_9400N.WriteConfig(Define_9400N.BigConfig_8600, 30 + 2 * 35 - 2, 1) Then Exit Sub

                    End If
                    ' The PLC program is written only when WritePLC is set, whereas
                    ' WriteFont(False) runs on every configuration write.
                    If ComCmd.WritePLC Then
                        If Not WritePLCData() Then
                            Define_9400N.WorkNum = 0
                            ComCmd.WConfig = False
                            ProgressBar.Visible = False
                            MsgBox(Common_9400N.Info(ParaSet_9400N.info_Text.写入数据失败), MsgBoxStyle.Information, Common_9400N.Info(ParaSet_9400N.info_Text.提示))
                            Exit Sub
                        End If
                    End If

                    If Not WriteFont(False) Then
                        Define_9400N.WorkNum = 0
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        MsgBox(Common_9400N.Info(ParaSet_9400N.info_Text.写入数据失败), MsgBoxStyle.Information, Common_9400N.Info(ParaSet_9400N.info_Text.提示))
                        Exit Sub
                    End If
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Common_9400N.Info(ParaSet_9400N.info_Text.模块配置写入完成), MsgBoxStyle.Information, Common_9400N.Info(ParaSet_9400N.info_Text.提示))
                    Exit Sub

                End If

                '=================读历史记录===============
            Case 7
                ' Success and failure both clear ReadEventLog, so the read runs once per request.
                ' Failure also sets WorkNum to 0 so the next call resets.
                If Not ComCmd.ReadEventLog Then Exit Sub

                ProgressBar.Visible = True
                ProgressBar.Value = 10

                '===============读历史记录===============
                If ReadEventlog() Then
                    ProgressBar.Visible = False
                    ComCmd.ReadEventLog = False
                    MsgBox(Common_9400N.Info(ParaSet_9400N.info_Text.读历史记录成功), MsgBoxStyle.Information, Common_9400N.Info(ParaSet_9400N.info_Text.提示))
                Else
                    Define_9400N.WorkNum = 0

                    ComCmd.ReadEventLog = False
                    ProgressBar.Visible = False
                    MsgBox(Common_9400N.Info(ParaSet_9400N.info_Text.读历史记录失败), MsgBoxStyle.Information, Common_9400N.Info(ParaSet_9400N.info_Text.提示))
                End If
                Exit Sub

                '=================清除历史记录=================
            Case 8
                ' Clearing uses the same password check as the configuration write. ClrEventLog is
                ' cleared on every path out, so a failed clear is reported but not retried.
                ' WorkNum stays 8 even on failure.
                If Not ComCmd.ClrEventLog Then

                    Exit Sub
                Else
                    Select Case Common_9400N.ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            ComCmd.ClrEventLog = False
                            MsgBox(Common_9400N.Info(ParaSet_9400N.info_Text.清除历史记录失败), MsgBoxStyle.Information, Common_9400N.Info(ParaSet_9400N.info_Text.提示))
                            Exit Sub
                        Case ReadPWResult.密码错误
                            ComCmd.ClrEventLog = False
                            ProgressBar.Visible = False
                            Exit Sub

                    End Select

                    If ClearEvent() = False Then
                        MsgBox(Common_9400N.Info(ParaSet_9400N.info_Text.清除历史记录失败), MsgBoxStyle.Information, Common_9400N.Info(ParaSet_9400N.info_Text.提示))
                        ComCmd.ClrEventLog = False
                    Else
                        MsgBox(Common_9400N.Info(ParaSet_9400N.info_Text.清除历史记录成功), MsgBoxStyle.Information, Common_9400N.Info(ParaSet_9400N.info_Text.提示))
                    End If
                    ComCmd.ClrEventLog = False
                End If
                Exit Sub

                '=================写即时命令===============
            Case 9
                ' WriteJZData is both the request and the base register: its low 16 bits plus the
                ' buffer index give each target address. With base 9100 and JZDataBuf {1, &HFFFF,
                ' 3}, the values 1 and 3 go to registers 9100 and 9102, and the &HFFFF entry is
                ' skipped.
                If ComCmd.WriteJZData = 0 Then Exit Sub
                Select Case Common_9400N.ReadModulePassword()
                    Case ReadPWResult.通讯失败
                        ComCmd.WriteJZData = 0
                        MsgBox(Common_9400N.Info(ParaSet_9400N.info_Text.写入数据失败), MsgBoxStyle.Information, Common_9400N.Info(ParaSet_9400N.info_Text.提示))
                        Exit Sub
                    Case ReadPWResult.密码错误
                        ComCmd.WriteJZData = 0
                        ProgressBar.Visible = False
                        Exit Sub

                End Select

                '写即时命令
                For I As Integer = 0 To JZDataBuf.Length - 1
                    If JZDataBuf(I) = &HFFFF Then Continue For
                    ' Each write uses function code 6 and passes 0 as the first argument instead
                    ' of ModAddr. The first failure clears the request and stops, leaving any
                    ' earlier writes in place.
                    If ReadWriteData(0, 6, (ComCmd.WriteJZData And &HFFFF&) + I, JZDataBuf(I), Nothing, -1, -1) = False Then
                        Define_9400N.WorkNum = 0
                        ComCmd.WriteJZData = 0
                        Exit Sub
                    End If
                    ' For base 9100 or 9101, the 恢复成功 message appears after each entry that is
                    ' written, not once per request.
                    If ComCmd.WriteJZData = 9100 Or ComCmd.WriteJZData = 9101 Then MsgBox(Common_9400N.Info(ParaSet_9400N.info_Text.恢复成功), MsgBoxStyle.Information, Common_9400N.Info(ParaSet_9400N.info_Text.提示))
                Next
                ComCmd.WriteJZData = 0


                ' WorkNum 1 returns straight to polling on the next call. ReadModdataCount 5 makes
                ' the ReadJZData block re-read the Sensor group on that pass, provided no earlier
                ' counted block resets the counter first.
                Define_9400N.WorkNum = 1
                ReadModdataCount = 5
                Exit Sub

                '=================读多条历史记录===============
            Case 10
                ' Big and small reads can both be pending. The big one runs first, and its failure
                ' exits before the small one. The small one reports success by raising
                ' ReadMoreOverEvent_Small instead of showing a message box.
                If Not ComCmd.ReadMoreEventLog_Big And Not ComCmd.ReadMoreEventLog_Small Then Exit Sub
                If ComCmd.ReadMoreEventLog_Big Then
                    '===============读多条历史记录===============
                    If ReadMoreEventlog_Big() Then
                        ProgressBar.Visible = False
                        ComCmd.ReadMoreEventLog_Big = False
                        MsgBox(Common_9400N.Info(ParaSet_9400N.info_Text.读历史记录成功), MsgBoxStyle.Information, Common_9400N.Info(ParaSet_9400N.info_Text.提示))
                    Else
                        Define_9400N.WorkNum = 0
                        ComCmd.ReadMoreEventLog_Big = False
                        ProgressBar.Visible = False
                        MsgBox(Common_9400N.Info(ParaSet_9400N.info_Text.读历史记录失败), MsgBoxStyle.Information, Common_9400N.Info(ParaSet_9400N.info_Text.提示))
                        Exit Sub
                    End If
                End If
                If ComCmd.ReadMoreEventLog_Small Then
                    '===============读多条历史记录===============
                    If ReadMoreEventlog_Small(MoreEventRecord_SmallAddr) Then
                        ProgressBar.Visible = False
                        ComCmd.ReadMoreEventLog_Small = False

                        RaiseEvent ReadMoreOverEvent_Small()
                    Else
                        Define_9400N.WorkNum = 0
                        ComCmd.ReadMoreEventLog_Small = False
                        ProgressBar.Visible = False
                        MsgBox(Common_9400N.Info(ParaSet_9400N.info_Text.读历史记录失败), MsgBoxStyle.Information, Common_9400N.Info(ParaSet_9400N.info_Text.提示))
                    End If
                End If

                Exit Sub

                '=================清除多条历史记录=================
            Case 11
                ' Unlike case 8, a communication failure in the password check here also sets
                ' WorkNum to 0, so the next call resets. A failed clear is reported once, and
                ' ClrMoreEventLog is cleared on every path.
                If Not ComCmd.ClrMoreEventLog Then Exit Sub
                Select Case Common_9400N.ReadModulePassword()
                    Case ReadPWResult.通讯失败
                        Define_9400N.WorkNum = 0
                        ComCmd.ClrMoreEventLog = False
                        MsgBox(Common_9400N.Info(ParaSet_9400N.info_Text.清除历史记录失败), MsgBoxStyle.Information, Common_9400N.Info(ParaSet_9400N.info_Text.提示))
                        Exit Sub
                    Case ReadPWResult.密码错误
                        ComCmd.ClrMoreEventLog = False
                        ProgressBar.Visible = False
                        Exit Sub

                End Select

                If ClearMoreEvent() = False Then
                    MsgBox(Common_9400N.Info(ParaSet_9400N.info_Text.清除历史记录失败), MsgBoxStyle.Information, Common_9400N.Info(ParaSet_9400N.info_Text.提示))
                    ComCmd.ClrMoreEventLog = False
                Else
                    MsgBox(Common_9400N.Info(ParaSet_9400N.info_Text.清除历史记录成功), MsgBoxStyle.Information, Common_9400N.Info(ParaSet_9400N.info_Text.提示))

                End If
                ComCmd.ClrMoreEventLog = False

                Exit Sub

                '=================读Unicode================
            Case 12
                ' A failed read leaves ReadUnicode True and sets WorkNum to 0. Case 1 sets
                ' ReadUnicode True anyway, so after the reset the override at the top brings the
                ' machine back here.
                If Not ComCmd.ReadUnicode Then Exit Sub
                If Not ReadAllUnicode() Then
                    Define_9400N.WorkNum = 0
                    Exit Sub
                End If
                Common.ComCmd.ReadUnicode = False
                Exit Sub

                '=================写字库===============
            Case 13
                ' WriteLangString is cleared on success and failure alike, so a failed write is
                ' reported once. With the flag False, this case only passes the walk on to case
                ' 14.
                If (ComCmd.WriteLangString) Then
                    Common.ProgressBar.Value = 0
                    Common.ProgressBar.Visible = True
                    If Not WriteZiKu() Then

                        Define_9400N.WorkNum = 0
                        ComCmd.WriteLangString = False
                        ProgressBar.Visible = False
                        MsgBox(Common_9400N.Info(ParaSet_9400N.info_Text.写入数据失败), MsgBoxStyle.Information, Common_9400N.Info(ParaSet_9400N.info_Text.提示))
                        Exit Sub
                    End If


                    ComCmd.WriteLangString = False
                    ProgressBar.Visible = False
                    MsgBox(Common_9400N.Info(ParaSet_9400N.info_Text.模块配置写入完成), MsgBoxStyle.Information, Common_9400N.Info(ParaSet_9400N.info_Text.提示))
                    Exit Sub

                End If

                Exit Sub

            Case 14
                ' 读取程序 (HGM9800N's Frm_PLC, the PLC page of this model) sets ReadPLC: the program is
                ' read and the open page redrawn, as case 5 does after a configuration read.
                If Not ComCmd.ReadPLC Then Exit Sub
                ' ReadPLC is cleared before the read, so a failure is reported once and followed
                ' by a reset rather than retried.
                ComCmd.ReadPLC = False
                If Not ReadPLCData() Then
                    Define_9400N.WorkNum = 0
                    MsgBox(Common_9400N.Info(ParaSet_9400N.info_Text.读取数据失败), MsgBoxStyle.Information, Common_9400N.Info(ParaSet_9400N.info_Text.提示))
                    Exit Sub
                End If
                Define_9400N.ReadValueFlag = True
                fr.Enabled = False
                fr.Enabled = True
                Define_9400N.ReadValueFlag = False
                Exit Sub

            ' A WorkNum past 14 lands here. Setting it to 1 makes the next call run case 2.
            Case Else
                Define_9400N.WorkNum = 1
        End Select
    End Sub
    ''' <summary>
    ''' The word at Addr_Monitor + 169 is read first because its value decides how many words the
    ''' later reads fetch. Every failed transfer sets WorkNum to 0 and returns False, so callers
    ''' only need Exit Sub. RealTimeData may be left partly updated.
    ''' </summary>
    Private Function ReadMonitorData() As Boolean
        Dim Len As Mod_Enum_9400N.Monitor

        If ReadWriteData(ModAddr, 3, Addr_Monitor + 169, 1, Nothing, -1, -1) = False Then
            Define_9400N.WorkNum = 0
            Return False
        End If
        Define_9400N.RealTimeData(169) = Define_9400N.InData(0)


        ' The enum member's numeric value serves as the word count. Below 42 the read stops just
        ' before the member 尿素温度, so entries from that index on keep their previous contents.
        Len = Mod_Enum_9400N.Monitor.总数
        If Define_9400N.RealTimeData(169) < 42 Then
            Len = Mod_Enum_9400N.Monitor.尿素温度
        End If
        If ReadWriteData(ModAddr, 3, Addr_Monitor, Len, Nothing, -1, -1) = False Then
            Define_9400N.WorkNum = 0
            Return False
        End If
        For I As Integer = 0 To Len - 1
            Define_9400N.RealTimeData(I) = Define_9400N.InData(I)
        Next
        '****************读取A相电流扩展msp*******************
        If Define_9400N.RealTimeData(169) >= 47 Then
            If ReadWriteData(ModAddr, 3, Addr_Monitor_1, 33, Nothing, -1, -1) = False Then
                Define_9400N.WorkNum = 0
                Return False
            End If
            For I As Integer = 0 To 32
                Define_9400N.RealTimeData_1(I) = Define_9400N.InData(I)
            Next
        ElseIf Define_9400N.RealTimeData(169) >= 46 Then
            If ReadWriteData(ModAddr, 3, Addr_Monitor_1, 23, Nothing, -1, -1) = False Then
                Define_9400N.WorkNum = 0
                Return False
            End If
            For I As Integer = 0 To 22
                Define_9400N.RealTimeData_1(I) = Define_9400N.InData(I)
            Next
        End If
        Return True

    End Function

    ''' <summary>
    ''' Raised by case 10 after a successful small multi-record read. Handlers run synchronously
    ''' inside Main_BigCycle before it returns.
    ''' </summary>
    Public Event ReadMoreOverEvent_Small()

End Module
