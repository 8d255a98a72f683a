''' <summary>
''' Runs the conversation with a connected module as a step machine: each call to HGM7200_Main
''' advances the shared WorkNum by one and runs the step that number selects, so calling it over and
''' over cycles through the steps for monitoring, module config, remote control, LCD, configuration,
''' event log, calibration, fonts and language. Requests are flags and values on ComCmd; each step
''' acts only when its request is set and clears it when done. A failed transfer stores 0, which
''' makes the next call run the reset step. ReadMonitor fills RealTimeData, whose element 170 picks
''' device-specific branches and, through SetControlUI, the module name and menu shown on the main
''' form.
''' </summary>
Module WorkMain
    ''' <summary>
    ''' Runs one step per call. A step that finishes normally leaves WorkNum alone, so the next call
    ''' moves to the step after it; a step that stores a number decides where the next call goes.
    ''' </summary>
    Public Sub HGM7200_Main()

        ' Incrementing first means storing N makes the next call run step N+1: storing 0 after a
        ' failure leads to step 1, and storing 5 in step 15 leads to step 6.
        WorkNum += 1
        ' A pending calibration write outranks a pending u-code read. Both replace the incremented
        ' number, so either request is served on the very next call, whatever step was due.
        If ComCmd.WriteJZData > 0 Then
            WorkNum = 11
        ElseIf ComCmd.ReadUcode Then
            WorkNum = 15
        End If
        Select Case WorkNum

            ' Step 1 is reached after WorkNum 0, at start-up or after a failed transfer. It
            ' cancels every pending request and re-arms the LCD, module-config and u-code reads;
            ' because ReadUcode is now True, the next call jumps to step 15.
            Case 1        '监视
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.WriteFlag = False
                ComCmd.WriteChars = False
                ComCmd.RData = 0
                ComCmd.RLCDDisPlay = True
                ComCmd.RModeConfig = True
                ComCmd.ReadUcode = True
                ComCmd.WriteJZData = 0
                ComCmd.RemoteControl = 0
                ComCmd.WritePLC = False
                ComCmd.WritePicture = False
                FrmMain.TLSBtnCancel.Visible = False

                ' With a communication error flagged, or when OpenCom fails, WorkNum goes back to
                ' 0, so each later call retries step 1 until the port opens.
                If Not NorleNix.Common.Com_Err Then
                    If Not OpenCom() Then
                        WorkNum = 0
                        Exit Select
                    End If
                Else
                    WorkNum = 0
                End If
                ' Gives RealTimeData 266 fresh elements, indices 0 to 265, the size ReadMonitor
                ' fills, so element 170 reads as 0 until a monitor read succeeds.
                ReDim RealTimeData(265)

            ' Step 2 reads live data. The E01 and AIN24 calibration forms get their own reads and
            ' then store 1, so the next call repeats step 2 and the other steps are skipped while
            ' such a form is open.
            Case 2            '数据
                ' AndAlso keeps the one-word probe at register 0 from running unless the E01 form
                ' is open. A failed probe, or any value other than 3585, falls through to the
                ' AIN24 check.
                If (fr Is My.Forms.m_Frm_Calibrate_E01) AndAlso ReadWriteData(ModAddr, 3, 0, 1) AndAlso InData(0) = 3585 Then
                    RealTimeData(170) = 3585
                    If Not ReadWriteData(NorleNix.Common.ModAddr, 3, Mod_ComProtocol.Addr_JZE01, 6) Then
                        WorkNum = 0
                    Else
                        For i As Integer = 0 To 5
                            E01_RXishu(i) = InData(i)
                        Next
                        If Not ReadWriteData(NorleNix.Common.ModAddr, 3, Mod_ComProtocol.addr_Monitor_E01, 9) Then
                            WorkNum = 0
                        Else
                            For i As Integer = 0 To 8
                                E01_RValue(i) = InData(i)
                            Next
                            WorkNum = 1
                        End If
                    End If
                Else
                    ' For AIN24 the identifying word comes from register 25, not 0. Only 2596 and
                    ' 10788 enter the AIN24 reads; any other value, or a failed read, goes on to
                    ' the normal monitor read below.
                    If ((fr Is My.Forms.m_Frm_Calibrate_AIN24) Or (fr Is My.Forms.m_Frm_Calibrate_AIN24_S02)) AndAlso ReadWriteData(ModAddr, 3, 25, 1) Then
                        If InData(0) = 2596 Then '21
                            RealTimeData(170) = 2596
                            ' Both accepted values take the same three reads: 27 values from
                            ' register 0, 31 coefficients from 10000 and 10 words from
                            ' AIN24_15_19_Addr. They differ only in the value stored in
                            ' RealTimeData(170).
                            If Not ReadWriteData(ModAddr, 3, 0, 27) Then
                                WorkNum = 0
                            Else
                                For i As Integer = 0 To 26
                                    AIN24_RValue(i) = InData(i)
                                Next
                                If Not ReadWriteData(ModAddr, 3, 10000, 31) Then
                                    WorkNum = 0
                                Else
                                    For i As Integer = 0 To 30
                                        AIN24_RXishu(i) = InData(i)
                                    Next
                                    If Not ReadWriteData(ModAddr, 3, AIN24_15_19_Addr, 10) Then
                                        WorkNum = 0
                                    Else
                                        For i As Integer = 0 To 9
                                            AIN24_15_19(i) = InData(i)
                                        Next
                                        WorkNum = 1
                                    End If
                                End If
                            End If
                            ' Exit Select skips the normal monitor read whether the AIN24 reads
                            ' succeeded or not.
                            Exit Select
                        ElseIf InData(0) = 10788 Then '40
                            RealTimeData(170) = 10788
                            If Not ReadWriteData(ModAddr, 3, 0, 27) Then
                                WorkNum = 0
                            Else
                                For i As Integer = 0 To 26
                                    AIN24_RValue(i) = InData(i)
                                Next
                                If Not ReadWriteData(ModAddr, 3, 10000, 31) Then
                                    WorkNum = 0
                                Else
                                    For i As Integer = 0 To 30
                                        AIN24_RXishu(i) = InData(i)
                                    Next
                                    If Not ReadWriteData(ModAddr, 3, AIN24_15_19_Addr, 10) Then
                                        WorkNum = 0
                                    Else
                                        For i As Integer = 0 To 9
                                            AIN24_15_19(i) = InData(i)
                                        Next
                                        WorkNum = 1
                                    End If
                                End If
                            End If
                            Exit Select
                        End If
                    End If
                    If ComCmd.ReadUcode Then
                        WorkNum = 14
                    Else
                        If ComCmd.ReadPLCDebugData Then
                            ' The register count is taken from PLC_Debug_Data's length, so the
                            ' array must already be sized. A failure ends the step before any
                            ' monitor read.
                            If Not ReadWriteData([ModAddr], 3, 50000, CType((PLC_Debug_Data.Length), UShort)) Then
                                WorkNum = 0
                                Exit Select
                            Else
                                For i As Integer = 0 To PLC_Debug_Data.Length - 1
                                    PLC_Debug_Data(i) = InData(i)
                                Next
                            End If
                        End If
                        ' On the PLC page with no configuration transfer pending, only the two
                        ' words at JianKongAddr+170 and +171 are read into RealTimeData(170) and
                        ' (171), instead of the full monitor read.
                        If (fr Is My.Forms.m_Frm_PLC) And ComCmd.RConfig = False And ComCmd.WConfig = False Then
                            If Not ReadWriteData([ModAddr], 3, CType((Mod_ComProtocol.JianKongAddr + 170), UShort), CType(2, UShort)) Then
                                WorkNum = 0
                            Else
                                RealTimeData(170) = InData(0)
                                RealTimeData(171) = InData(1)
                            End If
                        Else
                            ' ReadMonitor already stores 0 on failure; storing it here as well
                            ' keeps this path the same as the others.
                            If Not ReadMonitor() Then
                                WorkNum = 0
                            Else
                                ' ReadSyncFlag is True only around the 104-word read at 4300. It
                                ' is cleared on both the failure path and the success path, so it
                                ' never stays set after this step.
                                ReadSyncFlag = True
                                If Not ReadWriteData([ModAddr], 3, 4300, 104) Then
                                    WorkNum = 0
                                    ReadSyncFlag = False
                                Else

                                    ' Copies the 104 entries InData(958) to InData(1061) into
                                    ' RealTimeSync(0) to RealTimeSync(103).
                                    For i As Integer = 958 To 1061
                                        RealTimeSync(i - 958) = InData(i)
                                    Next
                                    ReadSyncFlag = False

                                    ' On the AIN24 monitor page 876 words are read in two
                                    ' back-to-back reads of 438 (7000 + 438 = 7438). They land in
                                    ' ModConfig(1583..2020) and ModConfig(2021..2458), and
                                    ' ReadAIN24Flag is raised across both and cleared on every
                                    ' exit.
                                    If fr Is My.Forms.m_Frm_AIN24_Monitor Then
                                        ReadAIN24Flag = True
                                        If Not ReadWriteData(ModAddr, 3, 7000, 438) Then
                                            WorkNum = 0
                                            ReadAIN24Flag = False
                                        Else
                                            For i As Integer = 1583 To 2020
                                                ModConfig(i) = InData(i)
                                            Next
                                            If Not ReadWriteData(ModAddr, 3, 7438, 438) Then
                                                WorkNum = 0
                                                ReadAIN24Flag = False
                                            Else
                                                For i As Integer = 2021 To 2458
                                                    ModConfig(i) = InData(i)
                                                Next
                                                ReadAIN24Flag = False
                                            End If
                                        End If
                                    End If
                                    If fr Is My.Forms.m_Frm_AIN8_Minitor Then
                                        ' The AIN8 reads depend on RealTimeData(170) and (171)
                                        ' from the monitor read. 9311 or 9321 with at least 47
                                        ' reads 360 words into ModConfig(2563..2922); 9530 or 9540
                                        ' with at least 52 reads 346 words into
                                        ' ModConfig(2923..3268). Either is followed by eight words
                                        ' from 31744.
                                        If (RealTimeData(170) = 9311 Or RealTimeData(170) = 9321) AndAlso RealTimeData(171) >= 47 Then
                                            ReadAIN8Flag = True
                                            If Not ReadWriteData([ModAddr], 3, 32768, 360) Then '2*180
                                                WorkNum = 0
                                                ReadAIN8Flag = False
                                            Else
                                                For i As Integer = 2563 To 2922
                                                    ModConfig(i) = InData(i)
                                                Next
                                                ReadAIN8Flag = False
                                                If Not ReadWriteData([ModAddr], 3, 31744, 8) Then
                                                    WorkNum = 0
                                                Else
                                                    ' RealTimeData_AIN8 is rebuilt with eight elements,
                                                    ' 0 to 7, before each fill.
                                                    ReDim RealTimeData_AIN8(7)
                                                    For i As Integer = 0 To 7
                                                        RealTimeData_AIN8(i) = InData(i)
                                                    Next
                                                End If
                                            End If
                                        End If
                                        If (RealTimeData(170) = 9530 Or RealTimeData(170) = 9540) AndAlso RealTimeData(171) >= 52 Then '5.2
                                            ReadAIN8Flag = True
                                            If Not ReadWriteData([ModAddr], 3, 32768, 346) Then '2*173
                                                WorkNum = 0
                                                ReadAIN8Flag = False
                                            Else
                                                For i As Integer = 2923 To 3268
                                                    ModConfig(i) = InData(i)
                                                Next
                                                ReadAIN8Flag = False
                                                If Not ReadWriteData([ModAddr], 3, 31744, 8) Then
                                                    WorkNum = 0
                                                Else
                                                    ReDim RealTimeData_AIN8(7)
                                                    For i As Integer = 0 To 7
                                                        RealTimeData_AIN8(i) = InData(i)
                                                    Next
                                                End If
                                            End If
                                        End If

                                    End If
                                End If

                            End If
                        End If

                    End If
                End If
            Case 3

                ' Step 3 reads the module configuration once per request. RModeConfig is cleared
                ' on failure too, so the read is not retried here; the 0 stored sends control to
                ' step 1, which sets RModeConfig again.
                If ComCmd.RModeConfig Then
                    If Not ReadModConfig() Then
                        WorkNum = 0
                        ComCmd.RModeConfig = False
                    Else
                        ' Copies all of InData into ModConfig from index 0, so ModConfig must be
                        ' at least as long as InData or CopyTo throws.
                        InData.CopyTo(ModConfig, 0)
                        ComCmd.RModeConfig = False
                    End If
                End If

            Case 4


                ' Step 4 sends one remote command with function 5. The register is RemoteControl
                ' minus 1, so a request of 3 addresses register 2, and 0 means nothing is pending.
                ' The value is 0 while RemoteContorlFlag is 0 and 65280 (&HFF00) after that. A
                ' successful send sets the flag to 1 and clears the request; after a failure, step
                ' 1 drops the request.
                If ComCmd.RemoteControl <> 0 Then
                    If RemoteContorlFlag = 0 Then
                        If Not ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, 0) Then
                            WorkNum = 0
                        Else
                            RemoteContorlFlag = 1
                            ComCmd.RemoteControl = 0
                        End If
                    Else
                        If Not ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, 65280) Then
                            WorkNum = 0
                        Else
                            RemoteContorlFlag = 1
                            ComCmd.RemoteControl = 0

                        End If
                    End If


                End If

            Case 5


                ' Step 5 reads 44 words from register 500 into LCD_Buffer as 88 bytes, high byte
                ' first: a word 0x4142 gives LCD_Buffer(2i) = 0x41 and LCD_Buffer(2i+1) = 0x42.
                ' This step does not clear RLCDDisPlay, so the read repeats each cycle once step 1
                ' has set it.
                If ComCmd.RLCDDisPlay Then
                    If ComCmd.ReadUcode Then Return

                    If Not ReadWriteData(ModAddr, 3, 500, 44) Then
                        WorkNum = 0
                    Else
                        For i As Integer = 0 To 43
                            LCD_Buffer(2 * i) = InData(i) >> 8
                            LCD_Buffer(2 * i + 1) = InData(i) Mod 256
                        Next
                    End If

                End If

            Case 6   'HGM7200 A/B/N
                If ComCmd.ReadUcode Then Return
                ' Step 6 runs a requested configuration read. PDVer_Date gets the module name and
                ' RealTimeData(171) and (173) to (175); when it returns False the request is
                ' dropped without reading.
                If ComCmd.RConfig Then
                    If Not NorleNix.SharedFun.PDVer_Date(CurrentMonitorModuleName, RealTimeData(171), RealTimeData(173), RealTimeData(174), RealTimeData(175)) Then
                        ComCmd.RConfig = False
                        Return
                    Else
                        FrmMain.ToolStripProgressBar1.Value = 0
                        FrmMain.ToolStripProgressBar1.Visible = True
                        ' SetControlUI runs before ReadConfig, so InitValue(0), shown in
                        ' ToolStripTextBox4 afterwards, already follows RealTimeData(170).
                        SetControlUI(True)
                        If HGM7200MainF.ReadConfig() Then
                            FrmMain.ToolStripProgressBar1.Value = 100
                            FrmMain.ToolStripProgressBar1.Visible = False
                            FrmMain.ToolStripProgressBar1.Value = 0
                            ' The raw configuration words are kept in IndataConfig, because the
                            ' next transfer overwrites InData. GSM.ReadValueDes(40) then fills the
                            ' GSM text in Config_string.
                            InData.CopyTo(IndataConfig, 0)
                            Config_string.GSM站点信息 = GSM.ReadValueDes(40)
                            ' ReadWriteFlag and ReadWriteOneOnly are True only while the open form
                            ' is disabled, hidden and shown again, and both are reset afterwards.
                            ' Any handler run by those changes sees both flags set.
                            ReadWriteFlag = True
                            fr.Enabled = False
                            ReadWriteOneOnly = True
                            fr.Visible = False
                            fr.Visible = True
                            fr.Enabled = True
                            ReadWriteOneOnly = False
                            ReadWriteFlag = False
                            ' InitValue(1) = 1 selects the English labels; any other value selects
                            ' the Chinese ones.
                            FrmMain.ToolStripLabel4.Text = IIf(InitValue(1) = 1, "Current Module:", "当前模块：")
                            FrmMain.ToolStripLabel4.Visible = True
                            FrmMain.ToolStripTextBox4.Text = InitValue(0)
                            FrmMain.ToolStripTextBox4.Visible = True
                            ComCmd.RConfig = False

                            MsgBox(Info(info_Text.读取配置完成), MsgBoxStyle.Information, Info(info_Text.提示))
                        Else
                            ComCmd.RConfig = False
                            MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        End If
                    End If
                End If

            Case 7
                If ComCmd.ReadUcode Then Return
                ' Step 7 writes the configuration. OperatePower 0 or 3 is prompted for a password
                ' first. Only 1, 2, 4 and 5 may write, so level 3 is prompted just as level 0 is,
                ' and any other value gets the refusal message.
                If ComCmd.WConfig Then


                    If OperatePower = 0 Or OperatePower = 3 Then   '输入密码
                        InPW.ShowDialog()
                    End If
                    If OperatePower = 1 Or OperatePower = 2 Or OperatePower = 4 Or OperatePower = 5 Then
                        FrmMain.ToolStripProgressBar1.Value = 0
                        FrmMain.ToolStripProgressBar1.Visible = True
                        FrmMain.TLSBtnCancel.Text = IIf(InitValue(1) = 1, "Cancel", "取消")
                        FrmMain.TLSBtnCancel.Visible = True
                        ' While a module-config read is still pending, the step exits with WConfig
                        ' still set. The write is then retried on a later pass, once step 3 has
                        ' cleared RModeConfig.
                        If Not ComCmd.RModeConfig Then
                            ReadWriteFlag = False
                            fr.Enabled = False
                            fr.Enabled = True

                            HGM7200MainF.Config_string_Conversion_A()

                            ' When ByteNum holds characters and WriteZiKuFlag is set, WriteFlag
                            ' and WriteChars are raised and the step exits with WConfig still
                            ' True. Step 12 then clears the font flash, step 13 writes the font
                            ' and u-code and resets WriteChars, and on the next pass this step
                            ' goes on to the configuration write.
                            If Len(ByteNum) = 0 Or NorleNix.Common.ComCmd.WriteZiKuFlag = False Then '如果有汉字
                            ElseIf Len(ByteNum) <> 0 And NorleNix.Common.ComCmd.WriteZiKuFlag = True Then
                                ComCmd.WriteFlag = True
                                ComCmd.WriteChars = True
                            End If
                            If ComCmd.WriteChars = False Then
                                ' ModConfig is read again from the module right before writing,
                                ' with RModeConfig True only around that read. On failure, the 0
                                ' stored makes step 1 cancel the request.
                                ComCmd.RModeConfig = True
                                If Not ReadModConfig() Then
                                    ComCmd.RModeConfig = False
                                    WorkNum = 0
                                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                                    Exit Select
                                Else
                                    ComCmd.RModeConfig = False
                                    InData.CopyTo(ModConfig, 0)
                                    ' GSM.WriteValueDes puts Config_string's GSM text back, the
                                    ' reverse of the ReadValueDes call in step 6, before
                                    ' WriteConfig runs.
                                    GSM.WriteValueDes(Config_string.GSM站点信息, 40)
                                    If HGM7200MainF.WriteConfig() Then
                                        MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))
                                    Else
                                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                                    End If
                                End If
                            Else
                                Exit Select
                            End If
                        Else
                            Exit Select
                        End If

                    Else
                        MsgBox(Info(info_Text.密码错误或无权操作), MsgBoxStyle.Information, Info(info_Text.提示))
                        FrmMain.ToolStripProgressBar1.Visible = False
                        FrmMain.TLSBtnCancel.Visible = False
                        FrmMain.ToolStripProgressBar1.Value = 0
                    End If
                    ' Reached after a write attempt or after a refused password. Either way the
                    ' request is cleared, so this step does nothing until a new request arrives.
                    CancelFlag = 1
                    ComCmd.WConfig = False
                End If

            Case 8  '历史事件
                If ComCmd.ReadUcode Then Return
                ' Step 8 reads the event log. RealTimeData(170) of 9311 or 9321 uses
                ' ReadEventlog_More, and any other value uses ReadEventlog. The progress bar is
                ' hidden and the request cleared whether or not the read succeeded.
                If ComCmd.ReadEventLog Then
                    If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                        If HGM7200MainF.ReadEventlog_More() Then
                            MsgBox(Info(info_Text.读历史记录成功), vbOKOnly)
                        Else
                            MsgBox(Info(info_Text.读历史记录失败), vbOKOnly)
                        End If
                    Else
                        If HGM7200MainF.ReadEventlog() Then
                            MsgBox(Info(info_Text.读历史记录成功), vbOKOnly)
                        Else
                            MsgBox(Info(info_Text.读历史记录失败), vbOKOnly)
                        End If
                    End If
                    FrmMain.ToolStripProgressBar1.Visible = False
                    FrmMain.ToolStripProgressBar1.Value = 0
                    ComCmd.ReadEventLog = False
                End If

            Case 9
                ' Step 9 clears the event log. Only level 0 is prompted, and levels 1 to 5 may
                ' clear. Two function-6 writes of 0 go to registers 10000 and 10001 with device
                ' address 0 rather than ModAddr; the second is sent only after the first succeeds.
                If ComCmd.ClrEventLog Then
                    If OperatePower = 0 Then
                        InPW.ShowDialog()
                    End If
                    If OperatePower = 1 Or OperatePower = 2 Or OperatePower = 3 Or OperatePower = 4 Or OperatePower = 5 Then
                        If Not ReadWriteData(0, 6, 10000, 0) Then

                            MsgBox(Info(info_Text.清除历史记录失败), vbOKOnly)
                        Else
                            If Not ReadWriteData(0, 6, 10001, 0) Then
                                MsgBox(Info(info_Text.清除历史记录失败), vbOKOnly)
                            Else
                                ' Both grids are emptied only after both writes succeed. Failures
                                ' show a message but leave WorkNum unchanged, so the cycle goes
                                ' on.
                                Frm_Event.DataGridView1.Rows.Clear()
                                Frm_Event.DataGridView1.Refresh()
                                Frm_Event_More.DataGridView1.Rows.Clear()
                                Frm_Event_More.DataGridView1.Refresh()
                                MsgBox(Info(info_Text.清除历史记录成功), vbOKOnly)
                            End If
                        End If
                    End If
                    ComCmd.ClrEventLog = False
                End If

            Case 10   '获取校准数据，获取用户校准数据
                ' Step 10 reads 57 words from CompanyJZAddr into a new JZSJData(0..56). Word 0
                ' sets the radio buttons: 0 checks RadioButton2, 1 checks RadioButton1, and any
                ' other value changes nothing. This step does not clear ReadJZData.
                If ComCmd.ReadJZData Then
                    If Not ReadWriteData(ModAddr, 3, CompanyJZAddr, 57) Then
                        WorkNum = 0
                    Else
                        ReDim JZSJData(56)
                        For I As Integer = 0 To 56
                            JZSJData(I) = InData(I)
                        Next
                        If (Not Frm_Calibrate_VoltCurrent.RadioButton1.Checked) And (Not Frm_Calibrate_VoltCurrent.RadioButton2.Checked) Then
                            If JZSJData(0) = 0 Then
                                Frm_Calibrate_VoltCurrent.RadioButton2.Checked = True
                            ElseIf JZSJData(0) = 1 Then
                                Frm_Calibrate_VoltCurrent.RadioButton1.Checked = True
                            End If
                        ElseIf Frm_Calibrate_VoltCurrent.RadioButton1.Checked Or Frm_Calibrate_VoltCurrent.RadioButton2.Checked Then
                            ' Once a button is checked, it is only overwritten when no calibration
                            ' write is pending and ControlTypeFlag is False. This keeps a choice
                            ' that is about to be written from being reset by the read-back.
                            If JZSJData(0) = 0 And ComCmd.WriteJZData = 0 And ControlTypeFlag = False Then
                                Frm_Calibrate_VoltCurrent.RadioButton2.Checked = True
                            ElseIf JZSJData(0) = 1 And ComCmd.WriteJZData = 0 And ControlTypeFlag = False Then
                                Frm_Calibrate_VoltCurrent.RadioButton1.Checked = True
                            End If
                        End If
                    End If
                End If
            Case 11  '新校准写参数
                ' Step 11 writes calibration data. The high 16 bits of WriteJZData give the device
                ' address and the low 16 bits the first register, and entries of 65535 are
                ' skipped. With &H10064 and JZDataBuf = {5, 65535, 7}, device 1 gets 5 in register
                ' 100 and 7 in register 102.
                If ComCmd.WriteJZData <> 0 Then
                    ' Levels 0 and 2 are prompted; only 1, 3, 4 and 5 may write.
                    If OperatePower = 0 Or OperatePower = 2 Then
                        InPW.ShowDialog()
                    End If
                    If OperatePower = 1 Or OperatePower = 3 Or OperatePower = 4 Or OperatePower = 5 Then

                        For iij As Integer = 0 To JZDataBuf.Length - 1
                            If JZDataBuf(iij) <> 65535 Then

                                ' The first failed write abandons the remaining words, clears the
                                ' request and ControlTypeFlag, and returns at once with WorkNum 0.
                                If Not ReadWriteData(ComCmd.WriteJZData >> 16, 6, CUShort(ComCmd.WriteJZData And &HFFFF&) + iij, CType(JZDataBuf(iij), UShort)) Then
                                    WorkNum = 0
                                    ComCmd.WriteJZData = 0
                                    ControlTypeFlag = False
                                    Exit Sub
                                End If
                            End If
                        Next
                    End If
                    ' Reached after all writes, or when permission is refused. Either way the
                    ' request is dropped.
                    ComCmd.WriteJZData = 0
                    ControlTypeFlag = False
                End If

            Case 12     '清除字库
                If ComCmd.ReadUcode Then Return
                ' Step 12 clears the font flash once per request. It then resets WriteFlag, which
                ' step 13 needs to be False before it writes.
                If ComCmd.WriteFlag Then
                    HGM7200MainF.ClrFlashZK()
                    ComCmd.WriteFlag = False
                End If

            Case 13     '如果只是读UCode不写字库
                If ComCmd.ReadUcode Then Return
                ' Step 13 writes the font only when WriteChars is set and WriteFlag has been
                ' reset. The progress bar starts at 20 during a configuration write and at 40
                ' otherwise.
                If ComCmd.WriteChars = False Then Exit Select
                If ComCmd.WriteFlag = True Then Exit Select
                If ComCmd.WConfig Then
                    FrmMain.ToolStripProgressBar1.Value = 20
                Else
                    FrmMain.ToolStripProgressBar1.Value = 40
                End If
                ' WriteFlashZK_OK is reset before the call and checked after it, so a True left by
                ' an earlier write cannot pass. On failure step 1 follows, which clears WriteChars
                ' and WConfig and so cancels the pending configuration write.
                WriteFlashZK_OK = False
                HGM7200MainF.WriteFlashZK()
                If Not WriteFlashZK_OK Then
                    WorkNum = 0
                Else
                    ' After a good font write the u-code is written and both font flags are
                    ' cleared, which lets step 7 continue.
                    HGM7200MainF.WriteUcode()
                    ComCmd.WriteChars = False
                    NorleNix.Common.ComCmd.WriteZiKuFlag = False
                End If

            Case 14  '切换语言
                If ComCmd.ReadUcode Then Return
                ' Step 14 uses the HGM9500 string writer when RealTimeData(170) is above 9500 or
                ' is 9311 or 9321, and WriteFlashString for any other value. The request is
                ' cleared either way.
                If ComCmd.WriteLangString Then    '切换语言
                    If RealTimeData(170) > 9500 Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                        HGM7200MainF.HGM9500_WriteFlashString()
                    Else
                        HGM7200MainF.WriteFlashString()
                    End If
                    ComCmd.WriteLangString = False
                End If


            Case 15

                ' Step 15 reads the u-code tables. The request is cleared at once, so a failure is
                ' not retried until step 1 sets it again.
                If ComCmd.ReadUcode Then
                    ComCmd.ReadUcode = False
                    If Not ReadWriteData(ModAddr, 3, Mod_ComProtocol.ChineseUcode_Addr, 4) Then
                        WorkNum = 0
                    Else
                        ' The four words at ChineseUcode_Addr are the sizes of four tables. A
                        ' first word above 1000 only sets WStrWordUcodeFlag, and nothing more is
                        ' read.
                        If InData(0) > 1000 Then
                            WStrWordUcodeFlag = True
                        Else

                            ZK_Num_HZ = InData(0)
                            ZK_Num_OHZ = InData(1)
                            ZK_Num_OASC = InData(2)
                            ZK_Num_Label = InData(3)
                            ' The four tables follow the sizes back to back, so one read of their
                            ' summed length fetches them all. Each loop below offsets into InData
                            ' by the sizes before it: for sizes 3, 2, 1 and 1 the read is 7 words,
                            ' and the label table starts at InData(6).
                            If Not ReadWriteData([ModAddr], 3, CUShort((Mod_ComProtocol.ChineseUcode_Addr + 4)), CUShort(ZK_Num_HZ + ZK_Num_OHZ + ZK_Num_OASC + ZK_Num_Label)) Then
                                WorkNum = 0

                            Else
                                Dim buf As String
                                StrWordUcode = "" : StrWord = ""
                                OtherStrWordUcode = "" : OtherStrWord = ""
                                OtherStrAscUcode = "" : OtherStrAsc = ""
                                LabelStrWordUcode = "" : LabelStrWord = ""
                                For i As Integer = 0 To ZK_Num_HZ - 1 'UCode  汉字
                                    ' Adding 65536 forces five hex digits, so Mid from position 2
                                    ' keeps four digits with leading zeros. For 0x41 this gives
                                    ' 65601 = &H10041, buf "0041", and ChrW(&h41) adds "A". Each
                                    ' table keeps both the hex string and the characters.
                                    buf = Mid(Hex(InData(i) + 65536), 2, 4)
                                    StrWordUcode = StrWordUcode + buf
                                    StrWord = StrWord & ChrW(CInt("&h" & buf))
                                Next
                                For i As Integer = 0 To ZK_Num_OHZ - 1 'UCode  汉字
                                    buf = Mid(Hex(InData(i + ZK_Num_HZ) + 65536), 2, 4)
                                    OtherStrWordUcode = OtherStrWordUcode + buf
                                    OtherStrWord = OtherStrWord & ChrW(CInt("&h" & buf))
                                Next
                                For i As Integer = 0 To ZK_Num_OASC - 1
                                    buf = Mid(Hex(InData(i + ZK_Num_HZ + ZK_Num_OHZ) + 65536), 2, 4)
                                    OtherStrAscUcode = OtherStrAscUcode + buf
                                    OtherStrAsc = OtherStrAsc & ChrW(CInt("&h" & buf))
                                Next
                                For i As Integer = 0 To ZK_Num_Label - 1
                                    buf = Mid(Hex(InData(i + ZK_Num_HZ + ZK_Num_OHZ + ZK_Num_OASC) + 65536), 2, 4)
                                    LabelStrWordUcode = LabelStrWordUcode + buf
                                    LabelStrWord = LabelStrWord & ChrW(CInt("&h" & buf))
                                Next


                                ComCmd.ReadUcode = False
                                If Not ReadMonitor() Then
                                    WorkNum = 0
                                Else
                                    ' With a configuration read pending, WorkNum becomes 5, so the
                                    ' next call runs step 6. Otherwise it stays 15, the next call
                                    ' reaches Case Else, and the cycle resumes at step 2.
                                    If ComCmd.RConfig Then
                                        WorkNum = 5
                                    End If
                                End If

                            End If
                        End If
                    End If
                End If


            ' 读取程序 (Frm_PLC) stores 16, so the next call lands here: the program is read and the
            ' open page redrawn from it, as step 6 redraws after a configuration read.
            Case 17
                ' ReadPLC is cleared before ReadPLCData runs, so a failed read is not repeated on
                ' the next cycle.
                If ComCmd.ReadPLC Then
                    ComCmd.ReadPLC = False
                    If ReadPLCData() Then
                        ' As in step 6, the Enabled toggle happens with ReadWriteFlag True, and
                        ' the flag is reset afterwards.
                        ReadWriteFlag = True
                        fr.Enabled = False
                        fr.Enabled = True
                        ReadWriteFlag = False
                    Else
                        MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    End If
                End If

            ' Any number that has no step of its own, 16 included, stores 1 so the next call runs
            ' step 2. The reset in step 1 only follows a stored 0.
            Case Else
                WorkNum = 1
        End Select

    End Sub

    ''' <summary>
    ''' Makes three reads in order and returns True only when all succeed: one word at CompanyJZAddr
    ''' into ContorlType, 266 words at JianKongAddr into RealTimeData(0..265), and 52 words from
    ''' register 0 into BitData(0..51). Any failure stores 0 in WorkNum and returns False, and
    ''' results already copied stay in place.
    ''' </summary>
    Function ReadMonitor() As Boolean
        Dim tf As Boolean = False
        If Not ReadWriteData(ModAddr, 3, CompanyJZAddr, 1) Then
            WorkNum = 0
        Else
            ContorlType = InData(0)
            If Not ReadWriteData(ModAddr, 3, JianKongAddr, 266) Then
                WorkNum = 0
            Else
                ' RealTimeData is rebuilt with 266 elements before the copy, so element 170 and
                ' element 171, used by the checks in the steps, come from this read.
                ReDim RealTimeData(265)
                For i As Integer = 0 To 265
                    RealTimeData(i) = InData(i)
                Next

                If Not ReadWriteData(ModAddr, 3, 0, 52) Then
                    WorkNum = 0
                Else
                    ReDim BitData(51)
                    For i As Integer = 0 To 51
                        BitData(i) = InData(i)
                    Next
                    tf = True
                End If
            End If
        End If
        Return tf
    End Function
    ''' <summary>
    ''' Maps RealTimeData(170) to a module name in InitValue(0); for example 9311 gives
    ''' "HGM9310MPU(CAN)". It acts only when the name changes, so repeated calls do not click the
    ''' menu again. With ifChangeUI False only the name is updated, and a value with no branch
    ''' leaves everything as it was.
    ''' </summary>
    Sub SetControlUI(Optional ByVal ifChangeUI As Boolean = True)
        If RealTimeData(170) = "9210" Then
            If Not InitValue(0) = "HGM9210" Then
                InitValue(0) = "HGM9210"
                If ifChangeUI Then
                    ' Display_MenuTypeName shows the new name, and PerformClick runs that model's
                    ' menu handler as if the user had chosen it.
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9210MenuItem.PerformClick()
                End If
            End If
        ElseIf RealTimeData(170) = "9220" Then
            If Not InitValue(0) = "HGM9220" Then
                InitValue(0) = "HGM9220"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9220MenuItem.PerformClick()
                End If
            End If
        ElseIf RealTimeData(170) = "9310" Then
            If Not InitValue(0) = "HGM9310" Then
                InitValue(0) = "HGM9310"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9310MenuItem.PerformClick()
                End If
            End If

        ElseIf RealTimeData(170) = "9320" Then
            If Not InitValue(0) = "HGM9320" Then
                InitValue(0) = "HGM9320"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9320MenuItem.PerformClick()
                End If
            End If
        ElseIf RealTimeData(170) = "9410" Then
            If Not InitValue(0) = "HGM9410" Then
                InitValue(0) = "HGM9410"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9410MenuItem.PerformClick()
                End If
            End If
        ElseIf RealTimeData(170) = "9420" Then
            If Not InitValue(0) = "HGM9420" Then
                InitValue(0) = "HGM9420"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9420MenuItem.PerformClick()

                End If
            End If
        ElseIf RealTimeData(170) = "9510" Then
            If Not InitValue(0) = "HGM9510" Then
                InitValue(0) = "HGM9510"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9510MenuItem.PerformClick()

                End If
            End If

        ElseIf RealTimeData(170) = "9520" Then
            If Not InitValue(0) = "HGM9520" Then
                InitValue(0) = "HGM9520"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9520MenuItem.PerformClick()

                End If
            End If
        ElseIf RealTimeData(170) = "9610" Then
            If Not InitValue(0) = "HGM9610" Then
                InitValue(0) = "HGM9610"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9610MenuItem.PerformClick()
                End If
            End If
        ElseIf RealTimeData(170) = "9620" Then
            If Not InitValue(0) = "HGM9620" Then
                InitValue(0) = "HGM9620"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9620MenuItem.PerformClick()

                End If
            End If
        ElseIf RealTimeData(170) = "9560" Then
            If Not InitValue(0) = "HGM9560" Then
                InitValue(0) = "HGM9560"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9560MenuItem.PerformClick()

                End If
            End If
        ElseIf RealTimeData(170) = "9580" Then
            If Not InitValue(0) = "HGM9580" Then
                InitValue(0) = "HGM9580"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9580MenuItem.PerformClick()

                End If
            End If
        ElseIf RealTimeData(170) = 9120 Then
            If Not InitValue(0) = "HGM9120" Then
                InitValue(0) = "HGM9120"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9120MenuItem.PerformClick()
                End If
            End If
        ElseIf RealTimeData(170) = 9311 Then
            If Not InitValue(0) = "HGM9310MPU(CAN)" Then
                InitValue(0) = "HGM9310MPU(CAN)"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9310MPUMenuItem.PerformClick()
                End If

            End If
        ElseIf RealTimeData(170) = 9321 Then
            If Not InitValue(0) = "HGM9320MPU(CAN)" Then
                InitValue(0) = "HGM9320MPU(CAN)"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9320MPUMenuItem.PerformClick()
                End If
            End If
        ElseIf RealTimeData(170) = 9530 Then
            If Not InitValue(0) = "HGM9530" Then
                InitValue(0) = "HGM9530"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9530ToolStripMenuItem.PerformClick()
                End If
            End If
        ElseIf RealTimeData(170) = 9540 Then
            If Not InitValue(0) = "HGM9540" Then
                InitValue(0) = "HGM9540"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9540ToolStripMenuItem.PerformClick()
                End If
            End If
        End If
    End Sub
End Module
