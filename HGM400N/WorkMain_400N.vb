' Runs a device polling cycle as a state machine that moves one step per call of Main_BigCycle,
' using the shared counter WorkNum. The idle path resets command flags, reads status bits and
' monitor registers, then picks the next pending request from the flags in ComCmd. Each request
' case clears its own flag when it finishes or fails. Most communication failures set WorkNum to
' 0, so the next call lands in case 1 and drops all pending requests. RestoreInitPassword puts one
' BigConfig_1000 entry back to its initial value after that block is read and on failures in the
' write case.
Imports NorleNix
Imports NorleNix.Common ' file-level, so ProgressBar is Common.ProgressBar, not the System.Windows.Forms type

Module WorkMain_400N

    Public Sub Main_BigCycle()
        ' WorkNum is incremented before the Select, so each assignment below names the case before
        ' the one that runs next: 2 runs case 3 next, 0 runs case 1, and 1 runs case 2.
        WorkNum = WorkNum + 1

        ' Any nonzero WriteJZData overrides the sequence and goes straight to case 9, whatever
        ' WorkNum was, until case 9 sets it back to 0.
        If ComCmd.WriteJZData > 0 Then
            WorkNum = 9
        End If
        Select Case WorkNum

            Case 1

                ' Reached after a failure sets WorkNum to 0. It clears every pending command and
                ' sets RModeConfig, which case 2 tests first. Com_Refresh is raised only while
                ' Com_Err is False.
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RData = 0        '实时
                ComCmd.RLCDDisPlay = True
                ComCmd.RModeConfig = True
                ComCmd.WriteJZData = 0
                ComCmd.RemoteControl = 0
                ComCmd.ReadEventLog = False
                ComCmd.ClrEventLog = False
                ComCmd.WritePicture = False
                AlarmType = NorleNix.Common._AlarmType.O
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                If Com_Err = False Then
                    Com_Refresh = True
                End If

            Case 2
                ' If this read fails, the pass ends and WorkNum is 0. Bit 2 of RealTimeByteData(0)
                ' is tested before bit 1, so TripStop wins when both are set.
                If ReadWriteData(ModAddr, 1, 0, 80, 0) = False Then WorkNum = 0 : Exit Sub
                If SharedFun.BitByteN(RealTimeByteData(0), 2) Then
                    AlarmType = NorleNix.Common._AlarmType.TripStop
                ElseIf SharedFun.BitByteN(RealTimeByteData(0), 1) Then
                    AlarmType = NorleNix.Common._AlarmType.Shutdown
                Else
                    AlarmType = NorleNix.Common._AlarmType.O
                End If

                ' With ReadMonitorData False, WorkNum stays 2. Later calls then step through cases
                ' 3 to 9, and each does nothing unless its flag is set. Case Else then returns to
                ' case 2.
                If ComCmd.ReadMonitorData Then
                    If ReadWriteData(ModAddr, 3, 0, 85, 0) = False Then WorkNum = 0 : Exit Sub
                    For i As Integer = 0 To 85 - 1
                        RealTimeData(i) = InData(i)
                    Next
                    ' The three ReadModValue refreshes run only when the counter exceeds 5.
                    ' Starting from 0, that is every seventh monitor pass.
                    If ReadModdataCount > 5 Then
                        ReadModdataCount = 0
                        If BigConfig_1000.ReadModValue = False Then WorkNum = 0 : Exit Sub
                        If BigConfig_2000.ReadModValue = False Then WorkNum = 0 : Exit Sub
                        If BigConfig_1101.ReadModValue = False Then WorkNum = 0 : Exit Sub
                    Else
                        ReadModdataCount = ReadModdataCount + 1
                    End If
                    If ComCmd.ReadJZData Then
                        If ReadWriteData(ModAddr, 3, Addr_Adjust_1084, 17, 0) = False Then WorkNum = 0 : Exit Sub
                        For i As Integer = 0 To 17 - 1
                            JZSJData(i) = InData(i)
                        Next
                    End If
                    ' The order of these tests sets priority, from mode config first down to the
                    ' WriteJZData sentinel last. Each value is one less than its target case
                    ' because of the increment at the top.
                    If ComCmd.RModeConfig Then
                        WorkNum = 2
                    ElseIf ComCmd.RemoteControl <> 0 Then
                        WorkNum = 3
                    ElseIf ComCmd.RConfig = True Then
                        WorkNum = 4
                    ElseIf ComCmd.WConfig = True Then
                        WorkNum = 5
                    ElseIf ComCmd.ReadEventLog Then
                        WorkNum = 6
                    ElseIf ComCmd.ClrEventLog = True Then
                        WorkNum = 7
                    ElseIf ComCmd.WriteJZData = ULong.MaxValue Then
                        WorkNum = 8
                    Else
                        WorkNum = 1
                    End If
                End If

                '===========准备读的命令  放在本方法内最后 由于优先级
            Case 3 '优先读
                ' Only clears the request flag; no data is transferred here.
                If ComCmd.RModeConfig = True Then
                    ComCmd.RModeConfig = False

                End If

            Case 4
                If ComCmd.RemoteControl <> 0 Then
                    ' RemoteControl is one-based, so 3 sends &HFF00 to address 2. The flag is
                    ' cleared whether the send succeeds or not, so a failed command is not
                    ' retried.
                    If ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, &HFF00, 0) = False Then WorkNum = 0 : ComCmd.RemoteControl = 0 : Exit Sub
                    ComCmd.RemoteControl = 0
                End If
                '============准备 写的命令

            Case 5 '准备读

                If ComCmd.RConfig = False Then Exit Sub
                ' Reads the blocks in order 1000, 1101, 2000, with the bar at 40, 70 and 90. Any
                ' failure hides the bar, clears RConfig and shows the read-failed message. Only
                ' the BigConfig_1000 failure also calls RestoreInitPassword.
                ProgressBar.Value = 40

                If BigConfig_1000.ReadConfig = False Then WorkNum = 0 : ComCmd.RConfig = False : ProgressBar.Visible = False : RestoreInitPassword() : MsgBox(Common_400N.Info(ParaSet_400N.info_Text.读取数据失败), MsgBoxStyle.Information, Common_400N.Info(ParaSet_400N.info_Text.提示)) : Exit Sub
                ' Runs right after BigConfig_1000.ReadConfig, so on success
                ' ConfigList(73).IndataValue ends at its InitValue whatever the read set.
                RestoreInitPassword()
                ProgressBar.Value = 70

                If BigConfig_1101.ReadConfig = False Then WorkNum = 0 : ComCmd.RConfig = False : ProgressBar.Visible = False : MsgBox(Common_400N.Info(ParaSet_400N.info_Text.读取数据失败), MsgBoxStyle.Information, Common_400N.Info(ParaSet_400N.info_Text.提示)) : Exit Sub

                ProgressBar.Value = 90
                If BigConfig_2000.ReadConfig = False Then WorkNum = 0 : ComCmd.RConfig = False : ProgressBar.Visible = False : MsgBox(Common_400N.Info(ParaSet_400N.info_Text.读取数据失败), MsgBoxStyle.Information, Common_400N.Info(ParaSet_400N.info_Text.提示)) : Exit Sub
                ProgressBar.Value = 100 : ProgressBar.Visible = False : ProgressBar.Value = 0 : ComCmd.RConfig = False
                ' ReadValueFlag is True only across the off/on toggle of fr.Enabled. Case 6 makes
                ' the same toggle with the flag False.
                ReadValueFlag = True
                fr.Enabled = False
                fr.Enabled = True
                ReadValueFlag = False
                MsgBox(Common_400N.Info(ParaSet_400N.info_Text.读取配置完成), MsgBoxStyle.Information, Common_400N.Info(ParaSet_400N.info_Text.提示))

                '=============写之前先读密码
            Case 6
                If ComCmd.WConfig = False Then Exit Sub
                ' A communication failure clears WConfig and reports a write failure. A wrong
                ' password clears it quietly after hiding the bar. Neither path resets WorkNum, so
                ' the cycle moves on to case 7.
                Select Case ReadModulePassword()
                    Case Common_400N.ReadPWResult.通讯失败 : ComCmd.WConfig = False : MsgBox(Common_400N.Info(ParaSet_400N.info_Text.写入数据失败), MsgBoxStyle.Information, Common_400N.Info(ParaSet_400N.info_Text.提示)) : Exit Sub
                    Case Common_400N.ReadPWResult.密码错误 : ComCmd.WConfig = False : ProgressBar.Visible = False : Exit Sub
                    Case Common_400N.ReadPWResult.密码正确

                End Select

                '================================
                ReadValueFlag = False
                fr.Enabled = False
                fr.Enabled = True
                ProgressBar.Visible = True
                ProgressBar.Value = 10


                ' Module values are re-read before any write, with the bar at 10, 15 and 20. From
                ' here on, every failure resets WorkNum, clears WConfig, hides the bar, restores
                ' the password entry and reports a write failure.
                If BigConfig_1000.ReadModValue = False Then WorkNum = 0 : ComCmd.WConfig = False : ProgressBar.Visible = False : RestoreInitPassword() : MsgBox(Common_400N.Info(ParaSet_400N.info_Text.写入数据失败), MsgBoxStyle.Information, Common_400N.Info(ParaSet_400N.info_Text.提示)) : Exit Sub
                ProgressBar.Value = 15
                If BigConfig_1101.ReadModValue = False Then WorkNum = 0 : ComCmd.WConfig = False : ProgressBar.Visible = False : RestoreInitPassword() : MsgBox(Common_400N.Info(ParaSet_400N.info_Text.写入数据失败), MsgBoxStyle.Information, Common_400N.Info(ParaSet_400N.info_Text.提示)) : Exit Sub
                ProgressBar.Value = 20
                If BigConfig_2000.ReadModValue = False Then WorkNum = 0 : ComCmd.WConfig = False : ProgressBar.Visible = False : RestoreInitPassword() : MsgBox(Common_400N.Info(ParaSet_400N.info_Text.写入数据失败), MsgBoxStyle.Information, Common_400N.Info(ParaSet_400N.info_Text.提示)) : Exit Sub
                ' Each argument pair starts where the previous one ends: 20+40=60, 60+20=80,
                ' 80+20=100. This continues from the bar value of 20 set above.
                If BigConfig_1000.WriteConfig(20, 40) = False Then WorkNum = 0 : ComCmd.WConfig = False : ProgressBar.Visible = False : RestoreInitPassword() : MsgBox(Common_400N.Info(ParaSet_400N.info_Text.写入数据失败), MsgBoxStyle.Information, Common_400N.Info(ParaSet_400N.info_Text.提示)) : Exit Sub
                If BigConfig_1101.WriteConfig(60, 20) = False Then WorkNum = 0 : ComCmd.WConfig = False : ProgressBar.Visible = False : RestoreInitPassword() : MsgBox(Common_400N.Info(ParaSet_400N.info_Text.写入数据失败), MsgBoxStyle.Information, Common_400N.Info(ParaSet_400N.info_Text.提示)) : Exit Sub
                If BigConfig_2000.WriteConfig(80, 20) = False Then WorkNum = 0 : ComCmd.WConfig = False : ProgressBar.Visible = False : RestoreInitPassword() : MsgBox(Common_400N.Info(ParaSet_400N.info_Text.写入数据失败), MsgBoxStyle.Information, Common_400N.Info(ParaSet_400N.info_Text.提示)) : Exit Sub


                ' The picture is written only on request, after all three config blocks succeed.
                If ComCmd.WritePicture Then
                    If Not WritePicture() Then WorkNum = 0 : ComCmd.WConfig = False : ProgressBar.Visible = False : RestoreInitPassword() : MsgBox(Common_400N.Info(ParaSet_400N.info_Text.写入数据失败), MsgBoxStyle.Information, Common_400N.Info(ParaSet_400N.info_Text.提示)) : Exit Sub

                End If

                ComCmd.WConfig = False
                ProgressBar.Visible = False
                MsgBox(Common_400N.Info(ParaSet_400N.info_Text.模块配置写入完成), MsgBoxStyle.Information, Common_400N.Info(ParaSet_400N.info_Text.提示))


            Case 7
                If ComCmd.ReadEventLog = False Then Exit Sub
                ' A failed read also resets WorkNum, so case 1 drops other pending commands. On
                ' success the cycle continues to case 8.
                If ReadEventlog() = True Then
                    ProgressBar.Visible = False
                    ComCmd.ReadEventLog = False
                    MsgBox(Common_400N.Info(ParaSet_400N.info_Text.读历史记录成功))
                Else
                    WorkNum = 0
                    ComCmd.ReadEventLog = False
                    ProgressBar.Visible = False
                    MsgBox(Common_400N.Info(ParaSet_400N.info_Text.读历史记录失败))
                End If

            Case 8
                '========先读密码===
                If ComCmd.ClrEventLog = False Then Exit Sub
                ' Password handling matches case 6. If ClearEvent fails, the error is reported but
                ' WorkNum is not reset.
                Select Case ReadModulePassword()
                    Case Common_400N.ReadPWResult.通讯失败 : ComCmd.ClrEventLog = False : MsgBox(Common_400N.Info(ParaSet_400N.info_Text.清除历史记录失败), MsgBoxStyle.Information, Common_400N.Info(ParaSet_400N.info_Text.提示)) : Exit Sub
                    Case Common_400N.ReadPWResult.密码错误 : ComCmd.ClrEventLog = False : ProgressBar.Visible = False : Exit Sub
                    Case Common_400N.ReadPWResult.密码正确

                End Select
                If ClearEvent() = False Then
                    MsgBox(Common_400N.Info(ParaSet_400N.info_Text.清除历史记录失败), MsgBoxStyle.Information, Common_400N.Info(ParaSet_400N.info_Text.提示)) : ComCmd.ClrEventLog = False
                Else
                    MsgBox(Common_400N.Info(ParaSet_400N.info_Text.清除历史记录成功), MsgBoxStyle.Information, Common_400N.Info(ParaSet_400N.info_Text.提示))
                End If
                ' ClrEventLog ends False on both outcomes of ClearEvent.
                ComCmd.ClrEventLog = False
            Case 9
                If ComCmd.WriteJZData = 0 Then Exit Sub
                Select Case ReadModulePassword()
                    Case Common_400N.ReadPWResult.通讯失败 : ComCmd.WriteJZData = 0 : MsgBox(Common_400N.Info(ParaSet_400N.info_Text.写入数据失败), MsgBoxStyle.Information, Common_400N.Info(ParaSet_400N.info_Text.提示)) : Exit Sub
                    Case Common_400N.ReadPWResult.密码错误 : ComCmd.WriteJZData = 0 : ProgressBar.Visible = False : Exit Sub
                    Case Common_400N.ReadPWResult.密码正确

                End Select
                ' Entries equal to &HFFFF are skipped. The rest are sent with kind 6 to the low 16
                ' bits of WriteJZData plus the index. Example: with base 100 and buffer {5,
                ' &HFFFF, 7}, 5 goes to 100, nothing to 101, and 7 to 102.
                For i As Integer = 0 To JZDataBuf.Length - 1
                    If JZDataBuf(i) <> &HFFFF& Then If ReadWriteData(0, 6, CUInt(ComCmd.WriteJZData And &HFFFF&) + i, JZDataBuf(i), 0) = False Then WorkNum = 0 : ComCmd.WriteJZData = 0 : Exit Sub
                Next
                ' Clearing WriteJZData stops the jump at the top. WorkNum stays 9, so the next
                ' call hits Case Else and returns to case 2.
                ComCmd.WriteJZData = 0


            Case Else
                ' Setting 1 makes the next increment land on case 2, so polling resumes without
                ' the case 1 reset.
                WorkNum = 1
        End Select
    End Sub
    ''' <summary>
    ''' Clears IFWriteContrPassword and sets BigConfig_1000.ConfigList(73).IndataValue back to its
    ''' InitValue. Callers use it after a config read and on write failures.
    ''' </summary>
    Public Sub RestoreInitPassword()

        IFWriteContrPassword = False
        BigConfig_1000.ConfigList(73).IndataValue = BigConfig_1000.ConfigList(73).InitValue
    End Sub

End Module
