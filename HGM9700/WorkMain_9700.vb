' Runs the controller communication loop as a step machine: each call of Main_BigCycle adds one to
' the shared counter WorkNum and runs the matching Select Case step, so the caller must call it
' repeatedly. Step 1 resets the job request flags, step 2 polls live registers through
' ReadWriteData and InData and decodes the alarm state, and steps 3 to 11 each carry out one
' requested job and exit at once when that job's flag is clear. Jobs are picked by setting WorkNum
' one below the target step, because the next call adds one before dispatching. A communication
' failure sets WorkNum to 0, so the next call lands on step 1 and drops every pending job, and
' ReadMonitorData follows the same rule.
Imports NorleNix.Panel_Frm
Imports NorleNix.Common

Imports NorleNix
Imports NorleNix.SharedFun
Imports NorleNix.SharedVar

Module WorkMain_9700

    ''' <summary>
    ''' Raised only in step 10, after a successful ReadMoreEventlog_Small. It takes the place of the
    ''' message box that the other event-log reads show, so a listener must handle the finished
    ''' read.
    ''' </summary>
    Public Event ReadMoreOverEvent_Small()

    '**************************************************
    '主流程任务
    '任务分配流程

    '入口参数：无
    '出口参数：无
    '临时变量：Integer  a；
    '**************************************************
    Public Sub Main_BigCycle()
        ' One pass of the loop runs one step. Steps never loop inside themselves; each step leaves
        ' WorkNum where the next call should continue. After a job finishes, WorkNum keeps
        ' climbing through the later steps, which all exit while their flags are clear, until Case
        ' Else sends control back to polling. A flag set during that walk is picked up when its
        ' step comes round.
        Dim a As Integer
        Dim Retu As Boolean
        ' The increment comes before the Select Case, so a stored value of N runs step N+1. Values
        ' 0 (after a failure) and 1 (after Case Else or a factory write) lead to step 1 and step 2
        ' respectively.
        WorkNum += 1           '任务开始数
        ' Skipped only on the initialisation pass. On every other pass a pending factory write,
        ' configuration read or configuration write takes over at once. These values are already
        ' final because the increment has happened. Example: WorkNum was 2 and RConfig is set, so
        ' the counter becomes 3, is overridden to 5, and step 5 runs instead of the remote-control
        ' step.
        If WorkNum <> 1 Then
            ' The checks are ordered, so WriteJZData beats RConfig and RConfig beats WConfig when
            ' several are pending. Steps 5, 6 and 9 exit early without lowering WorkNum. If a flag
            ' is still set on the next call, this override sends control straight back to the same
            ' step.
            If ComCmd.WriteJZData <> 0 Then
                WorkNum = 9         '恢复出厂
            ElseIf ComCmd.RConfig Then
                WorkNum = 5         '读配置
            ElseIf ComCmd.WConfig Then
                WorkNum = 6
            End If
        End If
        Select Case WorkNum
            ' Resets every job flag used by steps 3 to 11 so a failure cannot leave a half-done
            ' job queued. It sets only RLCDDisPlay and ReadUnicode to 1. The polling flags
            ' ReadMonitorData, ReadJZData, ReadSyncConfig and ReadPLCDebugData are left unchanged.
            Case 1
                ComCmd.RConfig = 0
                ComCmd.WConfig = 0
                ComCmd.RData = 0
                ComCmd.RLCDDisPlay = 1
                ComCmd.RModeConfig = 0
                ComCmd.WriteJZData = 0
                ComCmd.RemoteControl = 0
                ComCmd.ReadEventLog = 0
                ComCmd.ClrEventLog = 0
                ComCmd.ReadMoreEventLog_Big = 0
                ComCmd.ReadMoreEventLog_Small = 0
                ComCmd.ClrMoreEventLog = 0
                ComCmd.WritePLC = 0
                ComCmd.WriteMAC = 0
                ComCmd.ReadUnicode = 1
                ComCmd.WritePicture = 0

                ' 8 is the same value the alarm decode in step 2 gives when none of the tested
                ' flags is set.
                AlarmType = 8
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                ' Com_Refresh is raised only when no communication error is flagged. A pass that
                ' follows a failure does not request a refresh.
                If Com_Err = False Then
                    Com_Refresh = True
                End If
                ComCmd_Loc.ReadExpConfig = False
                ComCmd_Loc.EditPLC = False

            Case 2
                ' Reads PLC_Debug_Data.Length registers starting at 50000 with function 3. The
                ' data is copied from InData only after ReadWriteData reports success. A failure
                ' abandons the whole poll, including the live-data read below.
                If ComCmd.ReadPLCDebugData Then   '读调试PLC数据
                    If ReadWriteData(ModAddr, 3, 50000, PLC_Debug_Data.Length) = False Then
                        WorkNum = 0
                        Exit Sub
                    Else
                        For a = 0 To PLC_Debug_Data.Length - 1
                            PLC_Debug_Data(a) = InData(a)
                        Next
                    End If

                End If
                ' The empty branch skips the whole poll while a PLC edit is in progress and no
                ' configuration transfer is pending. Because the dispatch at the end is also
                ' skipped, WorkNum stays 2. Control then walks steps 3 to 11 and Case Else before
                ' polling again, and any job whose flag is already set can still run on the way.
                If ComCmd_Loc.EditPLC And ComCmd.RConfig = False And ComCmd.WConfig = False Then

                Else
                    ' Live status block: 155 registers from address 0, copied into
                    ' RealTimeByteData. A failed read sets WorkNum to 0, so the next call
                    ' re-initialises.
                    Retu = ReadWriteData(ModAddr, 3, 0, 155)
                    If Retu = False Then    '函数返回 接受失败
                        WorkNum = 0
                    Else
                        For a = 0 To 154
                            RealTimeByteData(a) = InData(a)
                        Next
                        ' The tests are ordered and the first set flag wins. Index 2 (warning) is
                        ' checked after indexes 3 to 7, so a stop, trip or start flag hides a
                        ' concurrent warning. Example: indexes 2 and 4 both set gives AlarmType 2,
                        ' not 3.
                        If BitUshortN(RealTimeByteData(0), 1) Then      '自动状态     
                            AlarmType = 0
                        ElseIf BitUshortN(RealTimeByteData(0), 3) Then      '停机报警        
                            AlarmType = 1
                        ElseIf BitUshortN(RealTimeByteData(0), 4) Then      '跳闸停机报警
                            AlarmType = 2
                        ElseIf BitUshortN(RealTimeByteData(0), 5) Then      '停机状态
                            AlarmType = 5
                        ElseIf BitUshortN(RealTimeByteData(0), 6) Then      ' baseAlm_start
                            AlarmType = 6
                        ElseIf BitUshortN(RealTimeByteData(0), 7) Then      '开机状态 
                            AlarmType = 7
                        ElseIf BitUshortN(RealTimeByteData(0), 2) Then      '警告报警
                            AlarmType = 3
                        Else
                            AlarmType = 8
                        End If

                        ' ReadMonitorData sets WorkNum to 0 itself on failure, which is why only
                        ' the return is checked here. The sync group read that follows must reset
                        ' WorkNum explicitly.
                        If ComCmd.ReadSyncConfig Then
                            Retu = ReadMonitorData()
                            If Retu = 0 Then Exit Sub
                            Retu = BigConfig_Sync.ReadModValue()
                            If (Retu = False) Then
                                WorkNum = 0
                                Exit Sub
                            End If
                        End If

                        ' Register 9400 holds a count of entries of 15 registers each. Example: a
                        ' count of 2 re-reads 31 registers from 9400, and MultiGenSetData is sized
                        ' 0..30, keeping the count at index 0 and the 30 entry registers after it.
                        If ComCmd_Loc.ReadMultiGenSet Then
                            Retu = ReadWriteData(ModAddr, 3, 9400, 1)
                            If Retu = False Then    '函数返回 接受失败
                                WorkNum = 0
                                Exit Sub
                            End If
                            If InData(0) = 0 Then
                                ' A zero count still leaves a one-element array, so readers of
                                ' MultiGenSetData must not treat Length as the entry count.
                                ReDim MultiGenSetData(0)
                            ElseIf InData(0) <> 0 Then
                                Retu = ReadWriteData(ModAddr, 3, 9400, 15 * InData(0) + 1)
                                If Retu = False Then    '函数返回 接受失败
                                    WorkNum = 0
                                    Exit Sub
                                Else
                                    ReDim MultiGenSetData(15 * InData(0))
                                    For a = 0 To MultiGenSetData.Length - 1
                                        MultiGenSetData(a) = InData(a)
                                    Next
                                End If
                            End If

                        End If
                        '读监控数据
                        
                        If ComCmd.ReadMonitorData Then
                            Retu = ReadMonitorData()
                            If Retu = 0 Then Exit Sub
                            ' Throttle: the counter climbs 0 to 7 on successive passes and the
                            ' group read happens on the pass that finds 7, so once every 8 passes.
                            ' ReadModdataCount is shared with the expansion, AIN and calibration
                            ' blocks below. When several of these flags are on, each pass advances
                            ' it more than once, and whichever block reaches the limit first
                            ' resets it for the others.
                            If ReadModdataCount < 7 Then
                                ReadModdataCount += 1
                            Else
                                ReadModdataCount = 0
                                ' The seven groups are read in a fixed order. The first failure
                                ' sets WorkNum to 0 and abandons the rest, including the dispatch
                                ' below.
                                Retu = BigConfig_Mains.ReadModValue()
                                If (Retu = False) Then
                                    WorkNum = 0
                                    Exit Sub
                                End If
                                Retu = BigConfig_Gen.ReadModValue()
                                If (Retu = False) Then
                                    WorkNum = 0
                                    Exit Sub
                                End If
                                Retu = BigConfig_Engine.ReadModValue()
                                If (Retu = False) Then
                                    WorkNum = 0
                                    Exit Sub
                                End If
                                Retu = BigConfig_Start.ReadModValue()
                                If (Retu = False) Then
                                    WorkNum = 0
                                    Exit Sub
                                End If
                                Retu = BigConfig_Sensor.ReadModValue()
                                If (Retu = False) Then
                                    WorkNum = 0
                                    Exit Sub
                                End If
                                Retu = BigConfig_Input.ReadModValue()
                                If (Retu = False) Then
                                    WorkNum = 0
                                    Exit Sub
                                End If
                                Retu = BigConfig_Output.ReadModValue()
                                If (Retu = False) Then
                                    WorkNum = 0
                                    Exit Sub
                                End If
                            End If
                        End If
                        '读数字扩展模块与模拟量扩展模块
                        If ComCmd_Loc.ReadExpConfig Then
                            ' Unlike the neighbouring blocks, this one does not refresh
                            ' RealTimeData first. It only reads the two expansion groups on the
                            ' shared 8-pass throttle.
                            If ReadModdataCount < 7 Then
                                ReadModdataCount += 1
                            Else
                                ReadModdataCount = 0
                                Retu = BigConfig_EXPInput.ReadModValue()
                                If (Retu = False) Then
                                    WorkNum = 0
                                    Exit Sub
                                End If
                                Retu = BigConfig_EXPOutput.ReadModValue()
                                If (Retu = False) Then
                                    WorkNum = 0
                                    Exit Sub
                                End If
                            End If
                        End If

                        ' Both AIN24 groups are refreshed together on the shared throttle, while
                        ' RealTimeData is re-read on every pass.
                        If ComCmd_Loc.ReadAIN24Config Then
                            Retu = ReadMonitorData()
                            If Retu = 0 Then Exit Sub
                            If ReadModdataCount < 7 Then
                                ReadModdataCount += 1
                            Else
                                ReadModdataCount = 0
                                Retu = BigConfig_EXPAIN24_1.ReadModValue()
                                If (Retu = False) Then
                                    WorkNum = 0
                                    Exit Sub
                                End If
                                Retu = BigConfig_EXPAIN24_2.ReadModValue()
                                If (Retu = False) Then
                                    WorkNum = 0
                                    Exit Sub
                                End If

                            End If
                        End If
                        If ComCmd_Loc.ReadAIN8Config Then
                            Retu = ReadMonitorData()
                            If Retu = 0 Then Exit Sub
                            If ReadModdataCount < 7 Then
                                ReadModdataCount += 1
                            Else
                                ReadModdataCount = 0
                                Retu = BigConfig_EXPAIN8.ReadModValue()
                                If (Retu = False) Then
                                    WorkNum = 0
                                    Exit Sub
                                End If
                            End If
                        End If
                        '读校准数据
                        If ComCmd.ReadJZData Then
                            Retu = ReadMonitorData()
                            If Retu = 0 Then Exit Sub
                            ' A limit of 5 gives one sensor-group read every 6 passes. Step 9
                            ' presets the counter to 5 so this read happens on the very next poll.
                            If ReadModdataCount < 5 Then
                                ReadModdataCount += 1
                            Else
                                ReadModdataCount = 0
                                Retu = BigConfig_Sensor.ReadModValue()
                                If (Retu = False) Then
                                    WorkNum = 0
                                    Exit Sub
                                End If
                            End If

                            ' The 53 calibration registers are read on every pass, unthrottled.
                            ' They are copied into JZSJData only after a successful read.
                            Retu = ReadWriteData(ModAddr, 3, Mod_Enum_9700.Addr_Adjust_9000, 53)
                            If Retu = False Then    '函数返回 接受失败
                                WorkNum = 0
                                Exit Sub
                            End If
                            For a = 0 To 52
                                JZSJData(a) = InData(a)
                            Next
                        End If

                        ' Each value is one below the step it selects, because the next call adds
                        ' one first. Example: RemoteControl non-zero gives 3, and the next call
                        ' runs step 4. With no job pending, 1 makes the next call poll again. The
                        ' first matching flag wins, so RModeConfig outranks every other job.
                        If ComCmd.RModeConfig Then       '读控制器与读根式
                            WorkNum = 2
                        ElseIf ComCmd.RemoteControl <> 0 Then   '遥控控制
                            WorkNum = 3
                        ElseIf ComCmd.RConfig Then      '读配置
                            WorkNum = 4
                        ElseIf ComCmd.WConfig Then      '写配置
                            WorkNum = 5
                        ElseIf ComCmd.ReadEventLog Then     '读历史记录
                            WorkNum = 6
                        ElseIf ComCmd.ClrEventLog Then  '清除历史记录
                            WorkNum = 7
                        ElseIf ComCmd.WriteJZData <> 0 Then '恢复出厂
                            WorkNum = 8
                        ElseIf ComCmd.ReadMoreEventLog_Big Or ComCmd.ReadMoreEventLog_Small Then    '读更多历史纪录
                            WorkNum = 9
                        ElseIf ComCmd.ClrMoreEventLog Then  '清除更多历史纪录
                            WorkNum = 10
                        Else
                            WorkNum = 1
                        End If
                    End If

                End If
            Case 3      '读控制器与版式      
                ' Step 3 only acknowledges the request by clearing RModeConfig; no data is
                ' exchanged here.
                If ComCmd.RModeConfig = False Then Exit Sub
                ComCmd.RModeConfig = 0
            Case 4      '远程控制
                If ComCmd.RemoteControl = 0 Then Exit Sub
                ' Function 5 writes one coil at RemoteControl - 1, so RemoteControl is a 1-based
                ' coil number and 0 means no request. Example: 3 targets coil 2. The value is
                ' 0x0000 only while RemoteContorlFlag is 0. This step then sets the flag to 1, so
                ' later commands send 0xFF00 until other code clears it.
                If RemoteContorlFlag = 0 Then
                    Retu = ReadWriteData(ModAddr, &H5, ComCmd.RemoteControl - 1, &H0)
                    If Retu = False Then    '函数返回 接受失败
                        WorkNum = 0
                        ComCmd.RemoteControl = 0
                        Exit Sub
                    End If
                Else
                    Retu = ReadWriteData(ModAddr, &H5, ComCmd.RemoteControl - 1, &HFF00)
                    If Retu = False Then    '函数返回 接受失败
                        WorkNum = 0
                        ComCmd.RemoteControl = 0
                        Exit Sub
                    End If
                End If
            
                RemoteContorlFlag = 1
                ComCmd.RemoteControl = 0
            Case 5      '读配置
                If ComCmd.RConfig = False Then Exit Sub
                '********************读主配置********************************
                Retu = ReadConfig(BigConfig_Mains, 15)
                If Retu = 0 Then
                    Exit Sub
                End If
                Retu = ReadConfig(BigConfig_Timer, 18)
                If Retu = 0 Then
                    Exit Sub
                End If
                Retu = ReadConfig(BigConfig_Engine, 22)
                If Retu = 0 Then
                    Exit Sub
                End If

                Retu = ReadConfig(BigConfig_Gen, 26)
                If Retu = 0 Then
                    Exit Sub
                End If
                Retu = ReadConfig(BigConfig_Load, 30)
                If Retu = 0 Then
                    Exit Sub
                End If
                Retu = ReadConfig(BigConfig_Switch, 34)
                If Retu = 0 Then
                    Exit Sub
                End If
                Retu = ReadConfig(BigConfig_Module, 38)
                If Retu = 0 Then
                    Exit Sub
                End If

                Retu = ReadConfig(BigConfig_Start, 42)
                If Retu = 0 Then
                    Exit Sub
                End If
                Retu = ReadConfig(BigConfig_Maintenance, 44)
                If Retu = 0 Then
                    Exit Sub
                End If
                Retu = ReadConfig(BigConfig_Sensor, 46)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadConfig(BigConfig_Input, 50)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadConfig(BigConfig_Output, 55)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadConfig(BigConfig_Content1, 60)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadConfig(BigConfig_Content2, 65)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadConfig(BigConfig_Content3, 70)
                If Retu = False Then
                    Exit Sub
                End If

                Retu = ReadConfig(BigConfig_Sync, 73)
                If Retu = False Then
                    Exit Sub
                End If

                Retu = ReadConfig(BigConfig_EXPInput, 75)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadConfig(BigConfig_EXPOutput, 78)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadConfig(BigConfig_EXPAIN24_1, 80)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadConfig(BigConfig_EXPAIN24_2, 85)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadConfig(BigConfig_EXPAIN8, 88)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadConfig(BigConfig_DefineXY, 90)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadConfig(BigConfig_DefineBus, 94)
                If Retu = False Then
                    Exit Sub
                End If

                ProgressBar.Value = 94
                ' Failure resets WorkNum to 0 as well as RConfig, so the next call re-initialises.
                ' The groups already read are kept.
                Retu = ReadPLCData()
                If Retu = False Then
                    WorkNum = 0
                    ComCmd.RConfig = 0
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_9700.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                    '在读取失败的情况下可以继续往下进行，所以警告一下就可以了。
                Else
                    ProgressBar.Value = 100
                    ProgressBar.Visible = False
                    ProgressBar.Value = 0
                    ProgressBarFont.Visible = False
                    ProgressBarFont.Value = 0
                    ComCmd.RConfig = 0   'done.

                    ' ReadValueFlag is True only for the two Enabled assignments and is cleared
                    ' right after. Step 6 performs the same toggle with the flag False, so code
                    ' run during the toggle can tell a finished read from a write.
                    ReadValueFlag = True
                    fr.Enabled = False
                    fr.Enabled = True
                    ReadValueFlag = False

                    MsgBox(Info(ParaSet_9700.info_Text.读取配置完成), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))

                End If
            Case 6      '写配置
                If ComCmd.WConfig = False Then Exit Sub
                Dim nRet As Integer
                ' Only WrongPassword and CancelPassword stop the write. Any other result falls
                ' through to the transfer, and both stops leave WorkNum unchanged.
                nRet = ReadModulePassword()
                Select Case nRet
                    Case ReadPWResult.WrongPassword
                        ComCmd.WConfig = 0
                        MsgBox(Info(ParaSet_9700.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                        Exit Sub
                    Case ReadPWResult.CancelPassword
                        ComCmd.WConfig = 0
                        ProgressBar.Visible = False
                        Exit Sub
                End Select

                ReadValueFlag = False
                fr.Enabled = False
                fr.Enabled = True
                ProgressBar.Visible = True

                ' Every ReadModConfig call runs before the first WriteConfig. A failure in this
                ' first sequence exits before anything is passed to WriteConfig, leaving WConfig
                ' set for a retry through the override.
                Retu = ReadModConfig(BigConfig_Mains, 2)
                If Retu = 0 Then
                    Exit Sub
                End If
                Retu = ReadModConfig(BigConfig_Timer, 3)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadModConfig(BigConfig_Engine, 4)
                If Retu = False Then
                    Exit Sub
                End If

                Retu = ReadModConfig(BigConfig_Gen, 5)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadModConfig(BigConfig_Load, 6)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadModConfig(BigConfig_Switch, 7)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadModConfig(BigConfig_Module, 8)
                If Retu = False Then
                    Exit Sub
                End If

                Retu = ReadModConfig(BigConfig_Start, 9)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadModConfig(BigConfig_Maintenance, 9)
                If Retu = 0 Then
                    Exit Sub
                End If
                Retu = ReadModConfig(BigConfig_Sensor, 10)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadModConfig(BigConfig_Input, 11)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadModConfig(BigConfig_Output, 12)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadModConfig(BigConfig_Content1, 13)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadModConfig(BigConfig_Content2, 13)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadModConfig(BigConfig_Content3, 14)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadModConfig(BigConfig_Sync, 14)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadModConfig(BigConfig_EXPInput, 15)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadModConfig(BigConfig_EXPOutput, 16)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadModConfig(BigConfig_EXPAIN24_1, 17)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadModConfig(BigConfig_EXPAIN24_2, 18)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadModConfig(BigConfig_EXPAIN8, 19)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadModConfig(BigConfig_DefineXY, 20)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = ReadModConfig(BigConfig_DefineBus, 20)
                If Retu = False Then
                    Exit Sub
                End If

                ' In each call the second argument is the previous call's second argument plus its
                ' third. Example: Mains starts at 20 with step 4, so Timer starts at 24; Start
                ' uses 48 and 2, so Maintenance starts at 50. The chain ends at 96 plus 2.
                Retu = WriteConfig(BigConfig_Mains, 20, 4)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = WriteConfig(BigConfig_Timer, 24, 4)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = WriteConfig(BigConfig_Engine, 28, 4)
                If Retu = False Then
                    Exit Sub
                End If

                Retu = WriteConfig(BigConfig_Gen, 32, 4)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = WriteConfig(BigConfig_Load, 36, 4)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = WriteConfig(BigConfig_Switch, 40, 4)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = WriteConfig(BigConfig_Module, 44, 4)
                If Retu = False Then
                    Exit Sub
                End If

                Retu = WriteConfig(BigConfig_Start, 48, 2)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = WriteConfig(BigConfig_Maintenance, 50, 2)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = WriteConfig(BigConfig_Sensor, 52, 4)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = WriteConfig(BigConfig_Input, 56, 4)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = WriteConfig(BigConfig_Output, 60, 4)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = WriteConfig(BigConfig_Content1, 64, 4)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = WriteConfig(BigConfig_Content2, 68, 4)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = WriteConfig(BigConfig_Content3, 72, 4)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = WriteConfig(BigConfig_Sync, 76, 4)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = WriteConfig(BigConfig_EXPInput, 80, 4)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = WriteConfig(BigConfig_EXPOutput, 84, 4)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = WriteConfig(BigConfig_EXPAIN24_1, 88, 2)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = WriteConfig(BigConfig_EXPAIN24_2, 90, 2)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = WriteConfig(BigConfig_EXPAIN8, 92, 2)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = WriteConfig(BigConfig_DefineXY, 94, 2)
                If Retu = False Then
                    Exit Sub
                End If
                Retu = WriteConfig(BigConfig_DefineBus, 96, 2)
                If Retu = False Then
                    Exit Sub
                End If
                ' The PLC write runs only on request and after every group has been written. A
                ' failure clears WConfig and resets WorkNum to 0.
                If ComCmd.WritePLC Then
                    Retu = WritePLCData()
                    If Retu = False Then
                        WorkNum = 0
                        ComCmd.WConfig = 0
                        ProgressBar.Visible = False
                        MsgBox(Info(ParaSet_9700.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                        Exit Sub
                    End If
                End If

                ComCmd.WConfig = 0
                ProgressBar.Visible = False


                MsgBox(Info(ParaSet_9700.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))

            Case 7      '读历史记录      
                If ComCmd.ReadEventLog = False Then Exit Sub
                ' Both outcomes clear ReadEventLog, so a failed read is not retried. Only the
                ' failure path also resets WorkNum for re-initialisation.
                Retu = ReadEventlog()
                If Retu = True Then
                    ProgressBar.Visible = False
                    ComCmd.ReadEventLog = 0
                    MsgBox(Info(ParaSet_9700.info_Text.读历史记录成功), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                Else
                    WorkNum = 0
                    ComCmd.ReadEventLog = 0
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_9700.info_Text.读历史记录失败), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                End If
            Case 8      '清除历史记录
                If ComCmd.ClrEventLog = False Then Exit Sub
                Dim nRet As Integer
                nRet = ReadModulePassword()
                Select Case nRet
                    Case ReadPWResult.WrongPassword
                        ComCmd.ClrEventLog = 0
                        MsgBox(Info(ParaSet_9700.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                        Exit Sub
                    Case ReadPWResult.CancelPassword
                        ComCmd.ClrEventLog = False
                        ProgressBar.Visible = False
                        Exit Sub
                End Select

                ' ClrEventLog is cleared whatever ClearEvent returns, and WorkNum is left alone,
                ' so after this step the counter walks on to the later steps.
                Retu = ClearEvent()
                If Retu = False Then
                    MsgBox(Info(ParaSet_9700.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                    ComCmd.ClrEventLog = 0
                Else

                    MsgBox(Info(ParaSet_9700.info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                End If
                ComCmd.ClrEventLog = 0
            Case 9      '恢复出厂
                If ComCmd.WriteJZData = 0 Then Exit Sub

                Dim nRet As Integer
                nRet = ReadModulePassword()
                Select Case nRet
                    Case ReadPWResult.WrongPassword
                        ComCmd.WriteJZData = 0
                        MsgBox(Info(ParaSet_9700.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                        Exit Sub
                    Case ReadPWResult.CancelPassword
                        ComCmd.WriteJZData = 0
                        ProgressBar.Visible = False
                        Exit Sub

                End Select


                ' Writes each JZDataBuf entry with function 6 to station 0 rather than ModAddr.
                ' The target is the low 16 bits of WriteJZData plus the entry index. Entries equal
                ' to 65535 are skipped, but the offset still advances. Example: base 9100 and
                ' entry 3 gives register 9103. The first failed write abandons the rest and clears
                ' the request.
                For a = 0 To Define_9700.JZDataBuf.Length - 1
                    If Define_9700.JZDataBuf(a) <> 65535 Then
                        Retu = CType(ReadWriteData(0, 6, (ComCmd.WriteJZData And &HFFFF&) + a, Define_9700.JZDataBuf(a)), Boolean)
                        If (Retu = False) Then
                            WorkNum = 0
                            ComCmd.WriteJZData = 0
                            Exit Sub
                        End If
                    End If
                Next
                ' The success message appears only for bases 9100 and 9101. Any other non-zero
                ' base finishes without a message.
                If ComCmd.WriteJZData = 9100 Or ComCmd.WriteJZData = 9101 Then
                    MsgBox(Info(ParaSet_9700.info_Text.恢复成功), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))

                End If
                ComCmd.WriteJZData = 0
                ' Setting WorkNum to 1 skips re-initialisation and polls on the next call. With
                ' ReadModdataCount at 5, the calibration block reads its group on that next poll,
                ' and the blocks limited to 7 read theirs on the third poll.
                WorkNum = 1
                ReadModdataCount = 5    '置5 完成 监控数据和检修数据

                '完成
            Case 10     '读更多事件纪录
                If ComCmd.ReadMoreEventLog_Big = False And ComCmd.ReadMoreEventLog_Small = False Then Exit Sub

                ' The large log is read before the small one. A large-log failure exits before the
                ' small read, but ReadMoreEventLog_Small stays set and is cleared by
                ' re-initialisation.
                If ComCmd.ReadMoreEventLog_Big Then
                    Retu = ReadMoreEventlog_Big()
                    If Retu = True Then
                        ProgressBar.Visible = False
                        ComCmd.ReadMoreEventLog_Big = False
                        MsgBox(Info(ParaSet_9700.info_Text.读历史记录成功), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                    Else
                        WorkNum = 0
                        ComCmd.ReadMoreEventLog_Big = False
                        ProgressBar.Visible = False
                        MsgBox(Info(ParaSet_9700.info_Text.读历史记录失败), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                        Exit Sub
                    End If
                End If
                If ComCmd.ReadMoreEventLog_Small Then
                    Retu = ReadMoreEventlog_Small(MoreEventRecord_SmallAddr)
                    If Retu = True Then
                        ProgressBar.Visible = False
                        ComCmd.ReadMoreEventLog_Small = False
                        ' On success the listener is notified instead of shown a message box, and
                        ' WorkNum is left to walk on.
                        RaiseEvent ReadMoreOverEvent_Small()
                    Else
                        WorkNum = 0
                        ComCmd.ReadMoreEventLog_Small = False
                        ProgressBar.Visible = False
                        MsgBox(Info(ParaSet_9700.info_Text.读历史记录失败), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                    End If
                End If
            Case 11      '清除更多事件纪录
                If ComCmd.ClrMoreEventLog = False Then Exit Sub
                Dim nRet As Integer
                nRet = ReadModulePassword()
                Select Case nRet
                    Case ReadPWResult.WrongPassword
                        ' Unlike step 8, a wrong password here also resets WorkNum to 0, so the
                        ' next call re-initialises.
                        WorkNum = 0
                        ComCmd.ClrMoreEventLog = 0
                        MsgBox(Info(ParaSet_9700.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                        Exit Sub
                    Case ReadPWResult.CancelPassword
                        ComCmd.ClrMoreEventLog = False
                        ProgressBar.Visible = False
                        Exit Sub
                End Select
                Retu = ClearMoreEvent()
                If Retu = False Then
                    MsgBox(Info(ParaSet_9700.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                    ComCmd.ClrMoreEventLog = 0
                Else
                    MsgBox(Info(ParaSet_9700.info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                End If
                ComCmd.ClrMoreEventLog = 0

            Case Else
                ' Every counter value past 11 lands here. Storing 1 makes the next call poll in
                ' step 2 without repeating the step-1 reset.
                WorkNum = 1
        End Select
    End Sub

    '**************************************************
    '读取实时数据
    '**************************************************
    Private Function ReadMonitorData() As Boolean
        ' Reads 411 registers from Addr_Monitor into RealTimeData. On failure it sets WorkNum to 0
        ' before returning False, so callers only need to exit and the next Main_BigCycle call
        ' re-initialises.
        Dim a As Integer
        Dim Retu As Boolean
        '读取实时数据'
        Retu = ReadWriteData(ModAddr, 3, Mod_Enum_9700.Addr_Monitor, 411)  '遥信
        If Retu = False Then    '函数返回 接受失败
            ' Setting WorkNum here is what lets callers test only the return value and exit.
            WorkNum = 0
            Return False
        Else
            For a = 0 To 410
                RealTimeData(a) = InData(a)
            Next
            Return True
        End If


    End Function
End Module
