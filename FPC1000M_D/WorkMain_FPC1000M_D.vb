' Runs the program's communication with the controllers as a state machine that takes one step per
' call to Main_BigCycle, keyed on Define_FPC1000M_D.WorkNum. Requests arrive as flags in ComCmd.
' The polling step reads status words, live values and calibration blocks, then picks the next
' request. Each request step does its reads or writes and clears its own flag. MainConnContrType
' selects the direct link through ReadWriteData and InData, and ShowConnContrType = "FPC1000D"
' selects the display link through ReadWriteDataShow and InDataShow; both fill the same shared
' arrays and BigConfig tables. Most failed transfers store 0 in WorkNum, so the next call lands in
' the reset step.
Imports NorleNix
Imports NorleNix.Common
Imports NorleNix.SharedFun
Imports NorleNix.Mod_ReadWriteData

Module WorkMain_FPC1000M_D
     
    Public Event ReadMoreOverEvent_Small()

    ''' <summary>
    ''' Performs exactly one step per call, so the caller must call it repeatedly. WorkNum is
    ''' incremented on entry, so any value a step stores is one less than the Case it wants next:
    ''' storing 0 leads to Case 1, and storing 1 leads to Case 2. A step that simply returns keeps
    ''' its own number, so the next call tries the following Case. Steps whose flag is clear return
    ''' at once, so control falls through to Case Else, which stores 1 and goes back to polling.
    ''' </summary>
    Sub Main_BigCycle()
      
        Define_FPC1000M_D.WorkNum = Define_FPC1000M_D.WorkNum + 1
        ' Except on the step right after a reset (WorkNum has just become 1), a pending RConfig,
        ' WConfig or WriteJZData request preempts whatever step was due, in that order of
        ' precedence. The targets 5, 6 and 9 are the Case numbers themselves because the increment
        ' has already happened. Example: WorkNum was 2 and RConfig is set, so WorkNum becomes 3
        ' and is then overridden to 5, and Case 5 runs in this same call.
        If Define_FPC1000M_D.WorkNum <> 1 Then
            If ComCmd.RConfig = True Then
                Define_FPC1000M_D.WorkNum = 5
            ElseIf ComCmd.WConfig = True Then
                Define_FPC1000M_D.WorkNum = 6
            ElseIf ComCmd.WriteJZData > 0 Then
                Define_FPC1000M_D.WorkNum = 9
            ElseIf ComCmd.ReadUnicode = True Then

            End If
        End If
        Select Case Define_FPC1000M_D.WorkNum
            ' Reset step, reached after any stored 0. It drops the pending requests listed here,
            ' leaves only ReadUnicode set, turns both alarm states off and hides the progress bar.
            ' WorkNum stays 1, so the next call polls in Case 2.
            Case 1
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RData = 0
                ComCmd.RModeConfig = False
                ComCmd.WriteJZData = False
                ComCmd.RemoteControl = 0
                ComCmd.ReadEventLog = False
                ComCmd.ReadEventLogRecord = False
                ComCmd.ClrEventLog = False
                ComCmd.ReadMoreEventLog_Big = False
                ComCmd.ReadMoreEventLog_Small = False
                ComCmd.ClrMoreEventLog = False
                ComCmd.ReadUnicode = True
                ComCmd.WritePicture = False
                AlarmType = _AlarmType.Off
                AlarmTypeT = _AlarmType.Off
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                ' Com_Refresh is raised only when no communication error is flagged.
                If Com_Err = False Then
                    Com_Refresh = True
                End If

            ' Polling step. Each block below handles one controller type. With an FPC1000M or
            ' FPC1000T on the direct link and an FPC1000D display both configured, both sets of
            ' blocks run in the same pass. The ReadMonitorData and ReadJZData flags widen the pass
            ' to live values and calibration blocks.
            Case 2
                If MainConnContrType = "FPC1000M" Then
                    ' When a display controller is present, the M status words are filled by the
                    ' display block further down instead, so this direct read is skipped.
                    If ShowConnContrType <> "FPC1000D" Then
                        ' Function code 3 with start 0 and count 11 reads the status registers
                        ' into InData. They are copied to RealTimeByteData(0..10) only on success.
                        If ReadWriteData(ModAddr, 3, 0, 11, Nothing) = False Then
                            Define_FPC1000M_D.WorkNum = 0
                            Exit Sub
                        Else
                            For i = 0 To 10
                                RealTimeByteData(i) = InData(i)
                            Next i
                        End If
                    End If

                    ' Shutdown outranks warning: bit 2 of status word 0 is tested first, then bit
                    ' 1 of the same word. On the display path these words are the ones the display
                    ' block stored on an earlier pass, because they are rewritten only further
                    ' down.
                    If BitUshortN(RealTimeByteData(0), 2) = True Then
                        AlarmType = _AlarmType.Shutdown
                    ElseIf BitUshortN(RealTimeByteData(0), 1) = True Then
                        AlarmType = _AlarmType.Warning
                    Else
                        AlarmType = _AlarmType.Off
                    End If

                    If ComCmd.ReadMonitorData = True Then
                        ' ReadMonitorData stores 0 in WorkNum itself on failure, so only Exit Sub
                        ' is needed here.
                        If ReadMonitorData() = False Then Exit Sub

                        ' Each BigConfig table then refreshes its module values. The first failure
                        ' resets the machine, and the tables after it are not read this pass.
                        If BigConfig_3000.ReadModValue() = False Then
                            Define_FPC1000M_D.WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_3200.ReadModValue() = False Then
                            Define_FPC1000M_D.WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_3500.ReadModValue() = False Then
                            Define_FPC1000M_D.WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_3544.ReadModValue() = False Then
                            Define_FPC1000M_D.WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_3588.ReadModValue() = False Then
                            Define_FPC1000M_D.WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_3632.ReadModValue() = False Then
                            Define_FPC1000M_D.WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_3764.ReadModValue() = False Then
                            Define_FPC1000M_D.WorkNum = 0
                            Exit Sub
                        End If
                    End If

                    If ComCmd.ReadJZData = True Then
                        ' When both flags are set, ReadMonitorData runs a second time in the same
                        ' pass, before the 32-register block at Addr_9000 is copied into JZSJData.
                        If ReadMonitorData() = False Then Exit Sub

                        If ReadWriteData(ModAddr, 3, Addr_9000, 32, Nothing) = False Then
                            Define_FPC1000M_D.WorkNum = 0
                            Exit Sub
                        Else
                            For i = 0 To 31
                                JZSJData(i) = InData(i)
                            Next i
                        End If
                    End If
                End If

                If MainConnContrType = "FPC1000T" Then
                    ' FPC1000T status is 8 registers from address 500 into
                    ' RealTimeByteDataT(0..7). It is read on every pass, before the alarm test
                    ' below needs it.
                    If ReadWriteData(ModAddr, 3, 500, 8, Nothing) = False Then
                        Define_FPC1000M_D.WorkNum = 0
                        Exit Sub
                    Else
                        For i = 0 To 7
                            RealTimeByteDataT(i) = InData(i)
                        Next i
                    End If

                    If ComCmd.ReadMonitorData = True Then
                        ' T monitor values are 35 registers from Addr_MonitorT into
                        ' RealTimeDataT(0..34).
                        If ReadWriteData(ModAddr, 3, Addr_MonitorT, 35, Nothing) = False Then
                            Define_FPC1000M_D.WorkNum = 0
                            Exit Sub
                        Else
                            For i = 0 To 34
                                RealTimeDataT(i) = InData(i)
                            Next i
                        End If
                    End If

                    ' Unlike the M module, the T warning is bit 1 of word 1, while shutdown is bit
                    ' 2 of word 0.
                    If BitUshortN(RealTimeByteDataT(0), 2) = True Then
                        AlarmType = _AlarmType.Shutdown
                    ElseIf BitUshortN(RealTimeByteDataT(1), 1) = True Then
                        AlarmType = _AlarmType.Warning
                    Else
                        AlarmType = _AlarmType.Off
                    End If

                    If ComCmd.ReadJZData = True Then
                        ' A calibration request re-reads the 35 monitor registers, which makes two
                        ' reads in a pass when ReadMonitorData is also set. It then reads 16
                        ' registers at Addr_9100T into JZSJDataT.
                        If ReadWriteData(ModAddr, 3, Addr_MonitorT, 35, Nothing) = False Then
                            Define_FPC1000M_D.WorkNum = 0
                            Exit Sub
                        Else
                            For i = 0 To 34
                                RealTimeDataT(i) = InData(i)
                            Next i
                        End If

                        If ReadWriteData(ModAddr, 3, Addr_9100T, 16, Nothing) = False Then
                            Define_FPC1000M_D.WorkNum = 0
                            Exit Sub
                        Else
                            For i = 0 To 15
                                JZSJDataT(i) = InData(i)
                            Next i
                        End If
                    End If
                End If

                ' Display controller block. Every transfer here goes through ReadWriteDataShow and
                ' its InDataShow buffer.
                If ShowConnContrType = "FPC1000D" Then

                    ' Fills RealTimeByteData from the display link. This first read passes
                    ' ModAddr, while the reads after it pass ModAddrShow.
                    If Mod_ReadWriteData.ReadWriteDataShow(ModAddr, 3, 0, 11) = False Then
                        Define_FPC1000M_D.WorkNum = 0
                        Exit Sub
                    Else
                        For i = 0 To 10
                            RealTimeByteData(i) = InDataShow(i)
                        Next i
                    End If

                    ' Registers from Addr_Monitor+56 land in RealTimeData(56..61), the slots past
                    ' the 56 that ReadMonitorData fills. A failure here only stores 0 and the pass
                    ' continues. The next-step choice at the end of Case 2 then assigns WorkNum
                    ' again, unless a later read leaves the sub first.
                    If Mod_ReadWriteData.ReadWriteDataShow(ModAddrShow, 3, Addr_Monitor + 56, 6) = True Then
                        For i = 0 To 5
                            RealTimeData(56 + i) = InDataShow(i)
                        Next i
                    Else
                        Define_FPC1000M_D.WorkNum = 0
                    End If

                    If ComCmd.ReadMonitorData = True Then
                        ' For a monitor request the display also refreshes BigConfig_3676 and
                        ' BigConfig_3720, and a failure in either resets the machine.
                        If BigConfig_3676.ReadModValueShow() = False Then
                            Define_FPC1000M_D.WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_3720.ReadModValueShow() = False Then
                            Define_FPC1000M_D.WorkNum = 0
                            Exit Sub
                        End If
                    End If

                    ' Seven registers from Addr_Monitor+25 fill RealTimeData(25..31), exactly the
                    ' indices ReadMonitorData skips, so the direct read never overwrites them. As
                    ' with the read above, a failure stores 0 without leaving the sub.
                    If ReadWriteDataShow(ModAddrShow, 3, Addr_Monitor + 25, 7) = False Then
                        Define_FPC1000M_D.WorkNum = 0
                    Else
                        For i = 0 To 6
                            RealTimeData(25 + i) = InDataShow(i)
                        Next i
                    End If

                    ' When there is a display but no M on the direct link, the display supplies
                    ' the M status words and alarm. On monitor requests it also supplies all 62
                    ' monitor registers, RealTimeData(0..61).
                    If MainConnContrType <> "FPC1000M" Then
                        If Mod_ReadWriteData.ReadWriteDataShow(ModAddrShow, 3, 0, 11) = False Then
                            Define_FPC1000M_D.WorkNum = 0
                            Exit Sub
                        Else
                            For i = 0 To 10
                                RealTimeByteData(i) = InDataShow(i)
                            Next i
                        End If

                        If BitUshortN(RealTimeByteData(0), 2) = True Then
                            AlarmType = _AlarmType.Shutdown
                        ElseIf BitUshortN(RealTimeByteData(0), 1) = True Then
                            AlarmType = _AlarmType.Warning
                        Else
                            AlarmType = _AlarmType.Off
                        End If

                        If ComCmd.ReadMonitorData = True Then
                            If Mod_ReadWriteData.ReadWriteDataShow(ModAddrShow, 3, Addr_Monitor, 62) = False Then
                                Define_FPC1000M_D.WorkNum = 0
                            Else
                                For i = 0 To 61
                                    RealTimeData(i) = InDataShow(i)
                                Next i
                            End If
                            If BitState(RealTimeByteData(2), 3) = False Then

                            End If
                        End If
                    End If

                    ' BigConfig_5000 is refreshed on every pass that has a display, not only on
                    ' monitor requests. Its ConfigList(27).ModValue is one of the conditions for
                    ' the T-side accesses below and in Cases 4 to 6.
                    If BigConfig_5000.ReadModValueShow() = False Then
                        Define_FPC1000M_D.WorkNum = 0
                        Exit Sub
                    End If

                    ' When there is a display but no T on the direct link, the T status comes
                    ' through the display from Addr_JianKongT and sets AlarmTypeT.
                    If MainConnContrType <> "FPC1000T" Then
                        If Mod_ReadWriteData.ReadWriteDataShow(ModAddrShow, 3, Addr_JianKongT, 8) = False Then
                            Define_FPC1000M_D.WorkNum = 0
                            Exit Sub
                        Else
                            For i = 0 To 7
                                RealTimeByteDataT(i) = InDataShow(i)
                            Next i
                        End If

                        If BitUshortN(RealTimeByteDataT(0), 2) = True Then
                            AlarmTypeT = _AlarmType.Shutdown
                        ElseIf BitUshortN(RealTimeByteDataT(1), 1) = True Then
                            AlarmTypeT = _AlarmType.Warning
                        Else
                            AlarmTypeT = _AlarmType.Off
                        End If

                        ' AlarmType becomes the more severe of the two states. Example: AlarmType
                        ' Off and AlarmTypeT Warning give Warning, and a Shutdown on either side
                        ' gives Shutdown.
                        If AlarmTypeT = _AlarmType.Shutdown Or AlarmType = _AlarmType.Shutdown Then
                            AlarmType = _AlarmType.Shutdown
                        ElseIf AlarmTypeT = _AlarmType.Warning Or AlarmType = _AlarmType.Warning Then
                            AlarmType = _AlarmType.Warning
                        Else
                            AlarmType = _AlarmType.Off
                        End If

                        If ComCmd.ReadMonitorData = True Then
                            ' As with the other monitor reads through the display, a failure
                            ' stores 0 here but does not leave the sub.
                            If Mod_ReadWriteData.ReadWriteDataShow(ModAddrShow, 3, Addr_MonitorT, 35) = False Then
                                Define_FPC1000M_D.WorkNum = 0
                            Else
                                For i = 0 To 34
                                    RealTimeDataT(i) = InDataShow(i)
                                Next i
                            End If

                        End If
                    End If

                    If ComCmd.ReadJZData = True Then
                        ' The 6-register block at Addr_9200 is always read for a calibration
                        ' request. The Addr_9000 and Addr_9100T blocks follow only when their
                        ' conditions hold.
                        If Mod_ReadWriteData.ReadWriteDataShow(ModAddrShow, 3, Addr_9200, 6) = False Then
                            Define_FPC1000M_D.WorkNum = 0
                            Exit Sub
                        Else
                            For i = 0 To 5
                                JZSJDataShow(i) = InDataShow(i)
                            Next i
                            ' The M-side block at Addr_9000 is read through the display only while
                            ' bit 3 of RealTimeByteData(2) is clear, the same test Cases 4 to 6
                            ' use for M accesses through the display.
                            If BitState(RealTimeByteData(2), 3) = False Then
                                If ComCmd.ReadJZData = True Then
                                    If Mod_ReadWriteData.ReadWriteDataShow(ModAddrShow, 3, Addr_9000, 32) = False Then
                                        Define_FPC1000M_D.WorkNum = 0
                                        Exit Sub
                                    Else
                                        For i = 0 To 31
                                            JZSJData(i) = InDataShow(i)
                                        Next i
                                    End If
                                End If
                            End If

                            ' The T-side block needs bit 3 of RealTimeByteDataT(0) clear and
                            ' BigConfig_5000 entry 27 equal to 1, the same pair of conditions
                            ' Cases 4 to 6 use.
                            If BitState(RealTimeByteDataT(0), 3) = False And BigConfig_5000.ConfigList(27).ModValue = 1 Then
                                If ComCmd.ReadJZData = True Then
                                    If Mod_ReadWriteData.ReadWriteDataShow(ModAddrShow, 3, Addr_9100T, 16) = False Then
                                        Define_FPC1000M_D.WorkNum = 0
                                        Exit Sub
                                    Else
                                        For i = 0 To 15
                                            JZSJDataT(i) = InDataShow(i)
                                        Next i

                                    End If
                                End If
                            End If

                        End If
                    End If
                End If


                ' Chooses the next request, and earlier tests win when several flags are set. Each
                ' stored value is one below its target Case because of the increment on entry.
                ' RModeConfig stores 2 for Case 3, RemoteControl 3 for Case 4, RConfig 4 for Case
                ' 5, WConfig 5 for Case 6, ReadEventLog 6 for Case 7, ClrEventLog 7 for Case 8 and
                ' WriteJZData 8 for Case 9. With nothing pending it stores 1, so the next call
                ' polls again.
                If ComCmd.RModeConfig = True Then
                    Define_FPC1000M_D.WorkNum = 2
                ElseIf ComCmd.RemoteControl <> 0 Then
                    Define_FPC1000M_D.WorkNum = 3
                ElseIf ComCmd.RConfig = True Then
                    Define_FPC1000M_D.WorkNum = 4
                ElseIf ComCmd.WConfig = True Then
                    Define_FPC1000M_D.WorkNum = 5
                ElseIf ComCmd.ReadEventLog = True Then
                    Define_FPC1000M_D.WorkNum = 6
                ElseIf ComCmd.ClrEventLog = True Then
                    Define_FPC1000M_D.WorkNum = 7
                ElseIf ComCmd.WriteJZData > 0 Then
                    Define_FPC1000M_D.WorkNum = 8
                Else
                    Define_FPC1000M_D.WorkNum = 1

                End If

            Case 3
                ' Only clears the RModeConfig request; no transfer happens in this step. WorkNum
                ' stays 3, so the next call checks for a remote-control request in Case 4.
                If ComCmd.RModeConfig = False Then Exit Sub
                ComCmd.RModeConfig = False

            Case 4
                If ComCmd.RemoteControl = 0 Then Exit Sub
                ' In VB, And binds tighter than Or. The first part is a display with an M and bit
                ' 3 of RealTimeByteData(2) clear. The second is a display with a T, bit 3 of
                ' RealTimeByteDataT(0) clear and BigConfig_5000 entry 27 equal to 1. Its body
                ' matches the next ElseIf, so every display setup writes through the display link.
                If ShowConnContrType = "FPC1000D" And MainConnContrType = "FPC1000M" And (BitState(RealTimeByteData(2), 3) = False) Or ShowConnContrType = "FPC1000D" And MainConnContrType = "FPC1000T" And (BitState(RealTimeByteDataT(0), 3) = False) And BigConfig_5000.ConfigList(27).ModValue = 1 Then
                    ' The coil at Addr_15000 + RemoteControl - 1 is written with function code 5,
                    ' so RemoteControl = 4 targets Addr_15000 + 3. &HFF00 and &H0 are the Modbus
                    ' single-coil on and off values. While RemoteContorlFlag is 0 the value sent
                    ' is &H0. Each success sets the flag to 1, so later commands send &HFF00.
                    If RemoteContorlFlag = 0 Then
                        If Mod_ReadWriteData.ReadWriteDataShow(ModAddrShow, 5, Addr_15000 + ComCmd.RemoteControl - 1, &H0) = False Then
                            ' On failure the command is dropped along with the machine reset, so
                            ' it is not sent again.
                            Define_FPC1000M_D.WorkNum = 0
                            ComCmd.RemoteControl = 0
                            Exit Sub
                        End If
                    Else
                        If Mod_ReadWriteData.ReadWriteDataShow(ModAddrShow, 5, Addr_15000 + ComCmd.RemoteControl - 1, &HFF00) = False Then
                            Define_FPC1000M_D.WorkNum = 0
                            ComCmd.RemoteControl = 0
                            Exit Sub
                        End If
                    End If
                   
                    RemoteContorlFlag = 1
                    ComCmd.RemoteControl = 0

                ElseIf ShowConnContrType = "FPC1000D" Then
                    If RemoteContorlFlag = 0 Then
                        If Mod_ReadWriteData.ReadWriteDataShow(ModAddrShow, 5, Addr_15000 + ComCmd.RemoteControl - 1, &H0) = False Then
                            Define_FPC1000M_D.WorkNum = 0
                            ComCmd.RemoteControl = 0
                            Exit Sub
                        End If
                    Else
                        If Mod_ReadWriteData.ReadWriteDataShow(ModAddrShow, 5, Addr_15000 + ComCmd.RemoteControl - 1, &HFF00) = False Then
                            Define_FPC1000M_D.WorkNum = 0
                            ComCmd.RemoteControl = 0
                            Exit Sub
                        End If

                    End If
                    RemoteContorlFlag = 1
                    ComCmd.RemoteControl = 0

                ElseIf MainConnContrType = "FPC1000M" Then
                    ' Without a display, an M or a T gets the same coil write over the direct
                    ' link, addressed with ModAddr.
                    If RemoteContorlFlag = 0 Then
                        If ReadWriteData(ModAddr, 5, Addr_15000 + ComCmd.RemoteControl - 1, &H0) = False Then
                            Define_FPC1000M_D.WorkNum = 0
                            ComCmd.RemoteControl = 0
                            Exit Sub
                        End If
                    Else
                        If ReadWriteData(ModAddr, 5, Addr_15000 + ComCmd.RemoteControl - 1, &HFF00) = False Then
                            Define_FPC1000M_D.WorkNum = 0
                            ComCmd.RemoteControl = 0
                            Exit Sub
                        End If

                    End If
                    RemoteContorlFlag = 1
                    ComCmd.RemoteControl = 0
                ElseIf MainConnContrType = "FPC1000T" Then
                    If RemoteContorlFlag = 0 Then
                        If ReadWriteData(ModAddr, 5, Addr_15000 + ComCmd.RemoteControl - 1, &H0) = False Then
                            Define_FPC1000M_D.WorkNum = 0
                            ComCmd.RemoteControl = 0
                            Exit Sub
                        End If
                    Else
                        If ReadWriteData(ModAddr, 5, Addr_15000 + ComCmd.RemoteControl - 1, &HFF00) = False Then
                            Define_FPC1000M_D.WorkNum = 0
                            ComCmd.RemoteControl = 0
                            Exit Sub
                        End If

                    End If
                    RemoteContorlFlag = 1
                    ComCmd.RemoteControl = 0
                End If


            Case 5
                ' Read-configuration step. If a ReadConfig call fails, this returns without
                ' clearing RConfig. Unless ReadConfig changes the flag or WorkNum, the override at
                ' the top sends the next call back to Case 5, and the whole read starts over.
                If ComCmd.RConfig = False Then Exit Sub


                If MainConnContrType = "FPC1000M" Then
                    If ReadConfig(BigConfig_2000, 10) = False Then Exit Sub

                    ' Register Addr_2500+6 is copied into both IndataValue and ModValue of
                    ' ConfigList(6). After a read the two agree, so Case 6 finds nothing to write
                    ' for this entry.
                    If ReadWriteData(ModAddr, 3, Addr_2500 + 6, 1, Nothing) = False Then
                        Define_FPC1000M_D.WorkNum = 0
                        MsgBox(Info(ParaSet_FPC1000M_D.info_Text.读取数据失败), vbInformation, Info(ParaSet_FPC1000M_D.info_Text.提示))
                        Exit Sub
                    Else
                        BigConfig_2500.ConfigList(6).IndataValue = InData(0)
                        BigConfig_2500.ConfigList(6).ModValue = InData(0)

                    End If

                    If ReadConfig(BigConfig_2700, 20) = False Then Exit Sub

                    If ReadConfig(BigConfig_2800, 30) = False Then Exit Sub

                    If ReadConfig(BigConfig_3000, 40) = False Then Exit Sub

                    If ReadConfig(BigConfig_3200, 50) = False Then Exit Sub


                    If ReadConfig(BigConfig_3500, 55) = False Then Exit Sub

                    If ReadConfig(BigConfig_3544, 58) = False Then Exit Sub


                    If ReadConfig(BigConfig_3588, 62) = False Then Exit Sub


                    If ReadConfig(BigConfig_3632, 66) = False Then Exit Sub


                    If ReadConfig(BigConfig_3764, 68) = False Then Exit Sub


                    If ReadConfig(BigConfig_2900, 80) = False Then Exit Sub

                End If


                If MainConnContrType = "FPC1000T" Then
                    ' For a T, only the 4000T and 6000T tables are read, both over the direct
                    ' link.
                    If ReadConfig(BigConfig_4000T, 80) = False Then Exit Sub

                    If ReadConfig(BigConfig_6000T, 80) = False Then Exit Sub

                End If

                If ShowConnContrType = "FPC1000D" Then
                    ' The display's six registers from Addr_2500 fill ConfigList(0..5) the same
                    ' way, setting both fields. Case 6 later writes only the entries whose
                    ' IndataValue has since changed.
                    If ReadWriteDataShow(ModAddrShow, 3, Addr_2500, 6) = False Then
                        Define_FPC1000M_D.WorkNum = 0
                        MsgBox(Info(ParaSet_FPC1000M_D.info_Text.读取数据失败), vbInformation, Info(ParaSet_FPC1000M_D.info_Text.提示))
                        Exit Sub
                    Else
                        For i = 0 To 5
                            BigConfig_2500.ConfigList(0 + i).IndataValue = InDataShow(i)
                            BigConfig_2500.ConfigList(0 + i).ModValue = InDataShow(i)
                        Next
                    End If

                    ' BigConfig_5000 is read before the T-side test further down checks its entry
                    ' 27.
                    If ReadConfigShow(BigConfig_5000, 85) = False Then Exit Sub

                    If ReadConfigShow(BigConfig_3676, 90) = False Then Exit Sub

                    If ReadConfigShow(BigConfig_3720, 95) = False Then Exit Sub

                    If ReadConfigShow(BigConfig_3771, 95) = False Then Exit Sub

                    If ReadConfigShow(BigConfig_3400, 95) = False Then Exit Sub

                    ' Module tables are read through the display only when no M is on the direct
                    ' link and bit 3 of RealTimeByteData(2) is clear; the inner test repeats the
                    ' outer one. A 10-second wait comes first.
                    If MainConnContrType <> "FPC1000M" And BitState(RealTimeByteData(2), 3) = False Then
                        If BitState(RealTimeByteData(2), 3) = False Then

                            ' The wait lasts Tmr_Rxd.Interval milliseconds. The Elapsed handler
                            ' sets sleepDealy, while the loop sleeps 20 ms at a time and calls
                            ' DoEvents so the window keeps handling messages. sleepDealy is
                            ' cleared before the loop so that a True left by an earlier wait does
                            ' not end this one at once.
                            Tmr_Rxd.Interval = 10000
                            Tmr_Rxd.Enabled = True
                            sleepDealy = False
                            Do While sleepDealy = False
                                System.Threading.Thread.Sleep(20)
                                System.Windows.Forms.Application.DoEvents()
                            Loop

                            '读取模块配置
                            If ReadConfigShow(BigConfig_2000, 10) = False Then Exit Sub

                            If ReadConfigShow(BigConfig_2700, 20) = False Then Exit Sub

                            If ReadConfigShow(BigConfig_2800, 30) = False Then Exit Sub

                            If ReadConfigShow(BigConfig_3000, 40) = False Then Exit Sub

                            If ReadConfigShow(BigConfig_3200, 50) = False Then Exit Sub

                            If ReadConfigShow(BigConfig_2900, 60) = False Then Exit Sub

                            If ReadConfigShow(BigConfig_3500, 70) = False Then Exit Sub

                            If ReadConfigShow(BigConfig_3544, 80) = False Then Exit Sub

                            If ReadConfigShow(BigConfig_3588, 85) = False Then Exit Sub

                            If ReadConfigShow(BigConfig_3632, 90) = False Then Exit Sub

                            If ReadConfigShow(BigConfig_3764, 95) = False Then Exit Sub

                            ' The same single-register read of Addr_2500+6 as on the direct link,
                            ' filling both fields of ConfigList(6).
                            If ReadWriteDataShow(ModAddrShow, 3, Addr_2500 + 6, 1) = False Then
                                Define_FPC1000M_D.WorkNum = 0
                                MsgBox(Info(ParaSet_FPC1000M_D.info_Text.读取数据失败), vbInformation, Info(ParaSet_FPC1000M_D.info_Text.提示))
                                Exit Sub
                            Else
                                BigConfig_2500.ConfigList(6).IndataValue = InDataShow(0)
                                BigConfig_2500.ConfigList(6).ModValue = InDataShow(0)

                            End If
                        End If
                    End If

                    ' Reading the T-side tables through the display needs no T on the direct link,
                    ' bit 3 of RealTimeByteDataT(0) clear and BigConfig_5000 entry 27 equal to 1.
                    ' This wait is 5 seconds.
                    If MainConnContrType <> "FPC1000T" And BitState(RealTimeByteDataT(0), 3) = False And BigConfig_5000.ConfigList(27).ModValue = 1 Then
                        Tmr_Rxd.Interval = 5000
                        Tmr_Rxd.Enabled = True
                        sleepDealy = False
                        Do While sleepDealy = False
                            System.Threading.Thread.Sleep(20)
                            System.Windows.Forms.Application.DoEvents()
                        Loop
                        If ReadConfigShow(BigConfig_4000T, 95) = False Then Exit Sub

                        If ReadConfigShow(BigConfig_6000T, 99) = False Then Exit Sub
                    End If
                    ' Only the display path restores the password entries after a read.
                    RestoreInitPassword()
                End If

                ' Reached only when every enabled read succeeded. The bars are reset to 0 after
                ' being hidden, so the next operation starts empty.
                ProgressBar.Value = 100
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                ProgressBarFont.Visible = False
                ProgressBarFont.Value = 0

                ComCmd.RConfig = False
                ' ReadValueFlag is True only while fr is disabled and re-enabled, and goes back to
                ' False afterwards. Case 6 toggles fr with the flag False.
                ReadValueFlag = True
                fr.Enabled = False
                fr.Enabled = True
                ReadValueFlag = False
                MsgBox(Info(ParaSet_FPC1000M_D.info_Text.读取配置完成), vbInformation, Info(ParaSet_FPC1000M_D.info_Text.提示))

            Case 6
                ' Write-configuration step. It first reads every enabled table again with
                ' ReadModConfig or ReadModConfigShow, and reads the single registers into
                ' ModValue, then writes. Addr_2500+6 and the six display registers at Addr_2500
                ' are sent only where ModValue differs from IndataValue.
                If ComCmd.WConfig = False Then Exit Sub

                If MainConnContrType = "FPC1000M" Then
                    ' A ReadModulePassword result of 0 aborts with the write-failed message, 2
                    ' aborts silently, and any other value lets the write go ahead. The check runs
                    ' only with an M on the direct link; T-only and display-only setups go
                    ' straight on.
                    Select Case ReadModulePassword()
                        Case 0
                            ComCmd.WConfig = False
                            MsgBox(Info(ParaSet_FPC1000M_D.info_Text.写入数据失败), vbInformation, Info(ParaSet_FPC1000M_D.info_Text.提示))
                            Exit Sub
                        Case 2
                            ComCmd.WConfig = False
                            ProgressBar.Visible = False
                            Exit Sub
                    End Select
                End If

                ReadValueFlag = False
                fr.Enabled = False
                fr.Enabled = True

                ProgressBar.Visible = True

                If MainConnContrType = "FPC1000M" Then
                    If ReadModConfig(BigConfig_2000, 5) = False Then Exit Sub

                    If ReadWriteData(ModAddr, 3, Addr_2500 + 6, 1, Nothing) = False Then
                        Define_FPC1000M_D.WorkNum = 0
                        MsgBox(Info(ParaSet_FPC1000M_D.info_Text.写入数据失败), vbInformation, Info(ParaSet_FPC1000M_D.info_Text.提示))
                        Exit Sub
                    Else
                        ' Only ModValue is refreshed here and IndataValue keeps the value to
                        ' write. The comparison before the Addr_2500+6 write depends on this.
                        BigConfig_2500.ConfigList(6).ModValue = InData(0)
                    End If

                    If ReadModConfig(BigConfig_2700, 10) = False Then Exit Sub

                    If ReadModConfig(BigConfig_2800, 15) = False Then Exit Sub

                    If ReadModConfig(BigConfig_3000, 20) = False Then Exit Sub

                    If ReadModConfig(BigConfig_3200, 25) = False Then Exit Sub

                    If ReadModConfig(BigConfig_3500, 28) = False Then Exit Sub

                    If ReadModConfig(BigConfig_3544, 30) = False Then Exit Sub

                    If ReadModConfig(BigConfig_3588, 32) = False Then Exit Sub

                    If ReadModConfig(BigConfig_3632, 34) = False Then Exit Sub

                    If ReadModConfig(BigConfig_3764, 36) = False Then Exit Sub

                    If ReadModConfig(BigConfig_2900, 37) = False Then Exit Sub

                End If

                If MainConnContrType = "FPC1000T" Then
                    If ReadModConfig(BigConfig_4000T, 37) = False Then Exit Sub

                    If ReadModConfig(BigConfig_6000T, 37) = False Then Exit Sub

                End If

                If ShowConnContrType = "FPC1000D" Then
                    If ReadWriteDataShow(ModAddrShow, 3, Addr_2500, 6) = False Then
                        Define_FPC1000M_D.WorkNum = 0
                        MsgBox(Info(ParaSet_FPC1000M_D.info_Text.写入数据失败), vbInformation, Info(ParaSet_FPC1000M_D.info_Text.提示))
                        Exit Sub
                    Else
                        For i = 0 To 5
                            ' As on the direct link, ModValue takes the module's value and
                            ' IndataValue is left for the comparison loop further down.
                            BigConfig_2500.ConfigList(0 + i).ModValue = InDataShow(i)
                        Next
                    End If

                    If ReadModConfigShow(BigConfig_5000, 40) = False Then Exit Sub

                    If ReadModConfigShow(BigConfig_3676, 41) = False Then Exit Sub

                    If ReadModConfigShow(BigConfig_3720, 42) = False Then Exit Sub

                    If ReadModConfigShow(BigConfig_3771, 42) = False Then Exit Sub

                    If ReadModConfigShow(BigConfig_3400, 42) = False Then Exit Sub

                    ' The read-back through the display follows the same conditions as Case 5, but
                    ' the waits are 10 and then 2 seconds rather than 10 and 5.
                    If MainConnContrType <> "FPC1000M" And BitState(RealTimeByteData(2), 3) = False Then

                        If BitState(RealTimeByteData(2), 3) = False Then

                            Tmr_Rxd.Interval = 10000
                            Tmr_Rxd.Enabled = True
                            sleepDealy = False
                            Do While sleepDealy = False
                                System.Threading.Thread.Sleep(20)
                                System.Windows.Forms.Application.DoEvents()
                            Loop

                            If ReadModConfigShow(BigConfig_2000, 41) = False Then Exit Sub

                            If ReadModConfigShow(BigConfig_2700, 42) = False Then Exit Sub

                            If ReadModConfigShow(BigConfig_2800, 43) = False Then Exit Sub

                            If ReadModConfigShow(BigConfig_3000, 44) = False Then Exit Sub

                            If ReadModConfigShow(BigConfig_3200, 45) = False Then Exit Sub
                            If ReadModConfigShow(BigConfig_2900, 47) = False Then Exit Sub

                            If ReadModConfigShow(BigConfig_3500, 50) = False Then Exit Sub

                            If ReadModConfigShow(BigConfig_3544, 52) = False Then Exit Sub

                            If ReadModConfigShow(BigConfig_3588, 54) = False Then Exit Sub

                            If ReadModConfigShow(BigConfig_3632, 56) = False Then Exit Sub

                            If ReadModConfigShow(BigConfig_3764, 62) = False Then Exit Sub

                            If ReadWriteDataShow(ModAddrShow, 3, Addr_2500 + 6, 1) = False Then
                                Define_FPC1000M_D.WorkNum = 0
                                MsgBox(Info(ParaSet_FPC1000M_D.info_Text.读取数据失败), vbInformation, Info(ParaSet_FPC1000M_D.info_Text.提示))
                                Exit Sub
                            Else
                                BigConfig_2500.ConfigList(6).ModValue = InDataShow(0)
                            End If
                        End If
                    End If

                    If MainConnContrType <> "FPC1000T" And BitState(RealTimeByteDataT(0), 3) = False And BigConfig_5000.ConfigList(27).ModValue = 1 Then
                        Tmr_Rxd.Interval = 2000
                        Tmr_Rxd.Enabled = True
                        sleepDealy = False
                        Do While sleepDealy = False
                            System.Threading.Thread.Sleep(20)
                            System.Windows.Forms.Application.DoEvents()
                        Loop
                        If ReadModConfigShow(BigConfig_4000T, 63) = False Then Exit Sub
                        If ReadModConfigShow(BigConfig_6000T, 64) = False Then Exit Sub
                    End If
                End If

                ' sendCount is reset once, before the first write of the sequence.
                sendCount = 0
                If MainConnContrType = "FPC1000M" Then

                    '写入模块配置
                    If WriteConfig(BigConfig_2000, 62, 2) = False Then Exit Sub

                    ' Written with function code 6 only when the values differ. Example: the
                    ' module holds 3 and IndataValue is 5, so 5 is written; if both are 5, nothing
                    ' is sent.
                    If BigConfig_2500.ConfigList(6).ModValue <> BigConfig_2500.ConfigList(6).IndataValue Then
                        If ReadWriteData(ModAddr, 6, Addr_2500 + 6, BigConfig_2500.ConfigList(6).IndataValue, Nothing) = False Then
                            Define_FPC1000M_D.WorkNum = 0
                            MsgBox(Info(ParaSet_FPC1000M_D.info_Text.写入数据失败), vbInformation, Info(ParaSet_FPC1000M_D.info_Text.提示))
                            Exit Sub
                        End If
                    End If
                    If WriteConfig(BigConfig_2700, 66, 2) = False Then Exit Sub

                    If WriteConfig(BigConfig_2800, 68, 2) = False Then Exit Sub

                    If WriteConfig(BigConfig_3000, 70, 2) = False Then Exit Sub

                    If WriteConfig(BigConfig_3200, 72, 2) = False Then Exit Sub

                    If WriteConfig(BigConfig_2900, 74, 2) = False Then Exit Sub

                    If WriteConfig(BigConfig_3500, 76, 2) = False Then Exit Sub

                    If WriteConfig(BigConfig_3544, 78, 2) = False Then Exit Sub

                    If WriteConfig(BigConfig_3588, 80, 2) = False Then Exit Sub

                    If WriteConfig(BigConfig_3632, 82, 2) = False Then Exit Sub

                    If WriteConfig(BigConfig_3764, 84, 2) = False Then Exit Sub

                End If

                If MainConnContrType = "FPC1000T" Then
                    ' For a T, the 4000T and 6000T tables are written directly. A failure returns
                    ' with WConfig still set. Unless WriteConfig changes the flag or WorkNum, the
                    ' override at the top re-enters Case 6 on the next call.
                    If WriteConfig(BigConfig_4000T, 86, 0) = False Then Exit Sub

                    If WriteConfig(BigConfig_6000T, 84, 0) = False Then Exit Sub

                End If

                If ShowConnContrType = "FPC1000D" Then
                    ' Each of the six display registers at Addr_2500+i is compared and written
                    ' separately. The first failure stops the loop and the step, with the
                    ' write-failed message.
                    For i = 0 To 5
                        '写入模块配置 
                        If BigConfig_2500.ConfigList(0 + i).ModValue <> BigConfig_2500.ConfigList(0 + i).IndataValue Then
                            If Mod_ReadWriteData.ReadWriteDataShow(ModAddrShow, 6, Addr_2500 + 0 + i, BigConfig_2500.ConfigList(0 + i).IndataValue) = False Then
                                Define_FPC1000M_D.WorkNum = 0
                                MsgBox(Info(ParaSet_FPC1000M_D.info_Text.写入数据失败), vbInformation, Info(ParaSet_FPC1000M_D.info_Text.提示))
                                Exit Sub
                            End If
                        End If
                    Next


                    If WriteConfigShow(BigConfig_5000, 7, 2) = False Then Exit Sub

                    If WriteConfigShow(BigConfig_3676, 9, 2) = False Then Exit Sub

                    If WriteConfigShow(BigConfig_3720, 11, 2) = False Then Exit Sub

                    If WriteConfigShow(BigConfig_3771, 13, 0) = False Then Exit Sub

                    If WriteConfigShow(BigConfig_3400, 13, 0) = False Then Exit Sub

                    ' Module tables are written through the display under the same condition as
                    ' the read-back above, but without a wait.
                    If MainConnContrType <> "FPC1000M" And BitState(RealTimeByteData(2), 3) = False Then
                        If BitState(RealTimeByteData(2), 3) = False Then
                            If WriteConfigShow(BigConfig_2000, 15, 5) = False Then Exit Sub

                            If WriteConfigShow(BigConfig_2700, 20, 10) = False Then Exit Sub

                            If WriteConfigShow(BigConfig_2800, 30, 10) = False Then Exit Sub

                            If WriteConfigShow(BigConfig_3000, 40, 10) = False Then Exit Sub

                            If WriteConfigShow(BigConfig_3200, 50, 10) = False Then Exit Sub

                            If WriteConfigShow(BigConfig_2900, 80, 10) = False Then Exit Sub

                            If WriteConfigShow(BigConfig_3500, 90, 2) = False Then Exit Sub

                            If WriteConfigShow(BigConfig_3544, 92, 2) = False Then Exit Sub

                            If WriteConfigShow(BigConfig_3588, 94, 2) = False Then Exit Sub

                            If WriteConfigShow(BigConfig_3632, 96, 2) = False Then Exit Sub

                            If WriteConfigShow(BigConfig_3764, 96, 2) = False Then Exit Sub

                            If BigConfig_2500.ConfigList(6).ModValue <> BigConfig_2500.ConfigList(6).IndataValue Then
                                If Mod_ReadWriteData.ReadWriteDataShow(ModAddrShow, 6, Addr_2500 + 6, BigConfig_2500.ConfigList(6).IndataValue) = False Then
                                    Define_FPC1000M_D.WorkNum = 0
                                    MsgBox(Info(ParaSet_FPC1000M_D.info_Text.写入数据失败), vbInformation, Info(ParaSet_FPC1000M_D.info_Text.提示))
                                    Exit Sub
                                End If

                            End If


                        End If

                    End If

                    If MainConnContrType <> "FPC1000T" And BitState(RealTimeByteDataT(0), 3) = False And BigConfig_5000.ConfigList(27).ModValue = 1 Then
                        If WriteConfigShow(BigConfig_4000T, 96, 1) = False Then Exit Sub

                        If WriteConfigShow(BigConfig_6000T, 97, 1) = False Then Exit Sub

                    End If

                    ' WritePicture is cleared before the transfer, so a failed picture write is
                    ' not attempted again on the next pass.
                    If ComCmd.WritePicture = True Then

                        ComCmd.WritePicture = False

                        ' On failure the configuration request is dropped too, the machine is
                        ' reset, and the progress bar and BtnCancel are hidden.
                        If WritePicture() = False Then
                            Define_FPC1000M_D.WorkNum = 0
                            ComCmd.WConfig = False
                            ProgressBar.Visible = False
                            BtnCancel.Visible = False
                            MsgBox(Info(ParaSet_FPC1000M_D.info_Text.写入数据失败), vbInformation, Info(ParaSet_FPC1000M_D.info_Text.提示))
                            Exit Sub
                        End If
                   
                    End If
                End If
                ' Clearing WConfig stops the override at the top from sending the next call back
                ' to Case 6. WorkNum stays 6, so the following steps fall through to Case Else.
                ComCmd.WConfig = False
                ProgressBar.Visible = False
                MsgBox(Info(ParaSet_FPC1000M_D.info_Text.模块配置写入完成), vbInformation, Info(ParaSet_FPC1000M_D.info_Text.提示))


            Case 7
                '历史记录
                If ComCmd.ReadEventLog = False Then Exit Sub

                ' Reading the event log works only with a display controller. Without one this
                ' returns and leaves ReadEventLog set, so the request stays pending in ComCmd.
                If ShowConnContrType <> "FPC1000D" Then Exit Sub

                ProgressBar.Visible = True

                ' Success and failure both clear ReadEventLog and ReadEventLogRecord and hide the
                ' bar; only failure resets the machine.
                If ReadEventlog() = True Then
                    ProgressBar.Visible = False
                    ComCmd.ReadEventLogRecord = False
                    ComCmd.ReadEventLog = False
                    MsgBox(Info(ParaSet_FPC1000M_D.info_Text.读历史记录成功), vbInformation, Info(ParaSet_FPC1000M_D.info_Text.提示))
                Else
                    Define_FPC1000M_D.WorkNum = 0
                    ComCmd.ReadEventLog = False
                    ComCmd.ReadEventLogRecord = False
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_FPC1000M_D.info_Text.读历史记录失败), vbInformation, Info(ParaSet_FPC1000M_D.info_Text.提示))
                End If

            Case 8

                If ComCmd.ClrEventLog = False Then Exit Sub
                If ShowConnContrType <> "FPC1000D" Then Exit Sub
                ' Clearing the event log also needs a display, and it handles ReadModulePassword
                ' the same way as Case 6: 0 reports failure, 2 cancels quietly, and anything else
                ' goes ahead. ClrEventLog ends up cleared on every path that reaches this call.
                Select Case ReadModulePassword()
                    Case 0
                        ComCmd.ClrEventLog = False
                        MsgBox(Info(ParaSet_FPC1000M_D.info_Text.清除历史记录失败), vbInformation, Info(ParaSet_FPC1000M_D.info_Text.提示))
                        Exit Sub
                    Case 2
                        ComCmd.ClrEventLog = False
                        ProgressBar.Visible = False
                        Exit Sub
                    Case Else

                        If ClearEvent() = False Then
                            MsgBox(Info(ParaSet_FPC1000M_D.info_Text.清除历史记录失败), vbInformation, Info(ParaSet_FPC1000M_D.info_Text.提示))
                            ComCmd.ClrEventLog = False
                        Else
                            MsgBox(Info(ParaSet_FPC1000M_D.info_Text.清除历史记录成功), vbInformation, Info(ParaSet_FPC1000M_D.info_Text.提示))
                        End If
                        ComCmd.ClrEventLog = False
                End Select

            Case 9
                '数据写入
                If ComCmd.WriteJZData = False Then
                    Exit Sub
                End If

                Select Case ReadModulePassword()
                    Case 0
                        ComCmd.WriteJZData = False
                        MsgBox(Info(ParaSet_FPC1000M_D.info_Text.写入数据失败), vbInformation, Info(ParaSet_FPC1000M_D.info_Text.提示))
                        Exit Sub
                    Case 2
                        ComCmd.WriteJZData = False
                        ProgressBar.Visible = False
                        Exit Sub
                    Case Else '1


                        ' The link is chosen per request. With ShowAdjustTime set, every element
                        ' goes through ReadWriteDataShow. Otherwise an M without AdjustD writes
                        ' directly, a display or AdjustD writes through the display, and a T
                        ' writes directly. The M test comes first, so an M with a display uses the
                        ' direct link unless AdjustD is set.
                        If MainConnContrType = "FPC1000M" And AdjustD = False Then
                            For i = 0 To JZDataBuf.Length - 1
                                If ComCmd.ShowAdjustTime = True Then
                                    ' Elements equal to &HFFFF are skipped, so that value itself
                                    ' is never written. Each other element i goes with function
                                    ' code 6 to slave address &H0, at register (WriteJZData And
                                    ' &HFFFF) + i. Example: a low part of &H0100 with i = 2 gives
                                    ' register &H0102.
                                    If JZDataBuf(i) <> &HFFFF Then
                                        If Mod_ReadWriteData.ReadWriteDataShow(&H0, CType(&H6, Byte), (ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i)) = False Then
                                            Define_FPC1000M_D.WorkNum = 0
                                            ComCmd.WriteJZData = False
                                            Exit Sub
                                        End If
                                    End If
                                Else
                                    If JZDataBuf(i) <> &HFFFF Then
                                        If ReadWriteData(&H0, CType(&H6, Byte), (ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i)) = False Then
                                            Define_FPC1000M_D.WorkNum = 0
                                            ComCmd.WriteJZData = False
                                            Exit Sub
                                        End If

                                    End If
                                End If

                            Next
                        ElseIf ShowConnContrType = "FPC1000D" Or AdjustD = True Then
                            For i = 0 To JZDataBuf.Length - 1
                                If ComCmd.ShowAdjustTime = True Then
                                    If JZDataBuf(i) <> &HFFFF Then
                                        If Mod_ReadWriteData.ReadWriteDataShow(&H0, CType(&H6, Byte), (ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i)) = False Then
                                            Define_FPC1000M_D.WorkNum = 0
                                            ComCmd.WriteJZData = False
                                            Exit Sub
                                        End If
                                    End If
                                Else
                                    If JZDataBuf(i) <> &HFFFF Then
                                        If Mod_ReadWriteData.ReadWriteDataShow(&H0, CType(&H6, Byte), (ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i)) = False Then
                                            Define_FPC1000M_D.WorkNum = 0
                                            ComCmd.WriteJZData = False
                                            Exit Sub
                                        End If
                                    End If
                                End If

                            Next
                        ElseIf MainConnContrType = "FPC1000T" Then
                            For i = 0 To JZDataBuf.Length - 1
                                If ComCmd.ShowAdjustTime = True Then
                                    If JZDataBuf(i) <> &HFFFF Then
                                        If Mod_ReadWriteData.ReadWriteDataShow(&H0, CType(&H6, Byte), (ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i)) = False Then
                                            Define_FPC1000M_D.WorkNum = 0
                                            ComCmd.WriteJZData = False
                                            Exit Sub
                                        End If
                                    End If
                                Else
                                    If JZDataBuf(i) <> &HFFFF Then
                                        If ReadWriteData(&H0, CType(&H6, Byte), (ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i)) = False Then
                                            Define_FPC1000M_D.WorkNum = 0
                                            ComCmd.WriteJZData = False
                                            Exit Sub
                                        End If
                                    End If
                                End If

                            Next

                        End If
                        ' Reached whether or not any element was written. It clears both adjust
                        ' flags and the request, and stores 1 so the next call polls. A failed
                        ' element exits earlier and clears only WriteJZData, so AdjustD and
                        ' ShowAdjustTime keep their values.
                        AdjustD = False
                        ComCmd.ShowAdjustTime = False
                        ComCmd.WriteJZData = False
                        Define_FPC1000M_D.WorkNum = 1

                        ReadModdataCount = 5
                End Select

            Case Else
                ' Reached when WorkNum passes 9 after the last step falls through, or holds any
                ' other value not handled above. Storing 1 sends the next call to polling in Case
                ' 2.
                Define_FPC1000M_D.WorkNum = 1
        End Select
    End Sub

    ''' <summary>
    ''' Reads the 56 monitor registers from Addr_Monitor over the direct link into
    ''' RealTimeData(0..55). It leaves indices 25 to 31 untouched because the display block of Case
    ''' 2 fills those. On failure it stores 0 in WorkNum itself and returns False, so callers only
    ''' need to exit.
    ''' </summary>
    Private Function ReadMonitorData() As Boolean

        If ReadWriteData(ModAddr, 3, Addr_Monitor, 56) = False Then
            Define_FPC1000M_D.WorkNum = 0
            Return False

        Else

            For i = 0 To 55
                If i = 25 Or i = 26 Or i = 27 Or i = 28 Or i = 29 Or i = 30 Or i = 31 Then

                Else
                    RealTimeData(i) = InData(i)
                End If

            Next
            Return True
        End If
    End Function

    ''' <summary>
    ''' Clears both controller-password write flags and sets IndataValue of BigConfig_5000 entries 1
    ''' to 4 back to their InitValue; ModValue keeps the value just read. Called only at the end of
    ''' a display configuration read in Case 5.
    ''' </summary>
    Sub RestoreInitPassword()
        IFWriteContrPassword = False
        IFWriteContrPassword1 = False
        BigConfig_5000.ConfigList(1).IndataValue = BigConfig_5000.ConfigList(1).InitValue
        BigConfig_5000.ConfigList(2).IndataValue = BigConfig_5000.ConfigList(2).InitValue
        BigConfig_5000.ConfigList(3).IndataValue = BigConfig_5000.ConfigList(3).InitValue
        BigConfig_5000.ConfigList(4).IndataValue = BigConfig_5000.ConfigList(4).InitValue

    End Sub

    ''' <summary>
    ''' Timer for the waits in Cases 5 and 6. As a System.Timers.Timer with no SynchronizingObject
    ''' set here, it raises Elapsed on a thread-pool thread rather than in the waiting loop. That is
    ''' why the loop can spin on sleepDealy.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New Timers.Timer
    ''' <summary>
    ''' Set True by Tmr_Rxd_Tick and polled by the wait loops. Each wait sets it False before it
    ''' starts spinning.
    ''' </summary>
    Private sleepDealy As Boolean = False

    ''' <summary>
    ''' Ends a wait by setting the flag the loop is watching. It also disables the timer so that,
    ''' with AutoReset left at its default of True, the timer does not keep firing.
    ''' </summary>
    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        sleepDealy = True
        Tmr_Rxd.Enabled = False
    End Sub

End Module
