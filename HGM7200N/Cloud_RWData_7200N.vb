' Drives cloud-mode configuration and data transfers for 18 configuration groups, each held in a
' BigConfig object. Cloud_ReadData reads every group in a fixed order. Cloud_WriteData checks the
' module password, reads the groups first if no full read has yet succeeded, then writes them in
' the same order; both stop at the first failing group. The three *_Cloud helpers share one
' failure routine: clear a ComCmd flag, hide the progress bar, call Unlock_Cloud and show
' Cloud_RetrunData.errorMsg. Cloud_ReadMonitorData copies a 33-value block into RealTimeData, and
' Write_JZData writes JZDataBuf entry by entry and then rereads that block to confirm.
Imports NorleNix.Common
Imports NorleNix.My.Resources
Imports NorleNix.CLanguage
Imports NorleNix.Mod_HTTP
Imports HGM7200N.ParaSet_7200N

Module Cloud_RWData_7200N
    ''' <summary>
    ''' Cleared in the Finally of Cloud_ReadMonitorData whether the read succeeds, fails or throws,
    ''' and also on the non-lock failure path before its message box.
    ''' </summary>
    Public Cloud_ReadMonitorData_Flag As Boolean  '读遥测数据标志
    ''' <summary>
    ''' Set True only at the very end of a successful Cloud_ReadMonitorData; Write_JZData calls that
    ''' Sub and then tests this field to decide whether to report success.
    ''' </summary>
    Private Cloud_ReadMonitorData_OK As Boolean
    ''' <summary>
    ''' Must be assigned before Cloud_ReadMonitorData or Write_JZData runs, because both hide it in
    ''' a Finally block, where a Nothing reference would throw.
    ''' </summary>
    Public Cloud_Load_Pic As PictureBox

  ''' <summary>
  ''' Sets the bar to _barValue before the read, so the bar shows the group's position even when the
  ''' read fails; on failure it clears ComCmd.RConfig, hides the bar, releases the cloud lock and
  ''' shows the server error, returning False so the caller stops.
  ''' </summary>
  Public Function ReadConfig_Cloud(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue
        If Not _BigConfig.ReadConfig() Then '接收配置失败。
            ComCmd.RConfig = False
            ProgressBar.Visible = False
            Unlock_Cloud()
            MsgBox(Info(info_Text.读取数据失败) + "-" + Cloud_RetrunData.errorMsg, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(info_Text.提示))
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Same pattern as ReadConfig_Cloud but calls ReadModValue and, as part of the write sequence,
    ''' clears ComCmd.WConfig and reports the failure with the write-failed text.
    ''' </summary>
    Public Function ReadModConfig_Cloud(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue '进度条
        If Not _BigConfig.ReadModValue() Then
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            Unlock_Cloud()
            MsgBox(Info(info_Text.写入数据失败) + "-" + Cloud_RetrunData.errorMsg, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(info_Text.提示))
            Return False '接收Mod配置失败
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Does not move the progress bar itself; both bar values are handed to WriteConfig, and on
    ''' failure the cancel button is hidden too, since Cloud_WriteData shows it only for the write
    ''' phase.
    ''' </summary>
    Public Function WriteConfig_Cloud(ByRef _BigConfig As BigConfig, ByVal _CurrBarValue As Integer, ByVal _barValue As Integer) As Boolean
        If Not _BigConfig.WriteConfig(_CurrBarValue, _barValue) Then

            ComCmd.WConfig = False
            ProgressBar.Visible = False '进度条显示
            BtnCancel.Visible = False
            Unlock_Cloud()
            MsgBox(Info(info_Text.写入数据失败) + "-" + Cloud_RetrunData.errorMsg, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(info_Text.提示))
            Return False
        Else
            Return True

        End If
    End Function


    '****************************************************
    '功能：读数据
    '***************************************************
    Public Sub Cloud_ReadData()
        ' Groups are read strictly in this order and the bar arguments only increase, from 12 up
        ' to 94; the first False return exits at once, so later groups are not read and none of
        ' the completion steps below run.
        SumCount = 0
        

        '第1组
        If Not ReadConfig_Cloud(BigConfig_1000, 12) Then
            Exit Sub
        End If
        '第2组
        If Not ReadConfig_Cloud(BigConfig_1100, 14) Then
            Exit Sub
        End If
        '第3组
        If Not ReadConfig_Cloud(BigConfig_1200, 16) Then
            Exit Sub
        End If
        '第4组
        If Not ReadConfig_Cloud(BigConfig_1300, 20) Then
            Exit Sub
        End If
        '第5组
        If Not ReadConfig_Cloud(BigConfig_1400, 23) Then
            Exit Sub
        End If
        '第6组
        If Not ReadConfig_Cloud(BigConfig_1500, 30) Then
            Exit Sub
        End If
        '第7组
        If Not ReadConfig_Cloud(BigConfig_1600, 35) Then
            Exit Sub
        End If
        '第8组
        If Not ReadConfig_Cloud(BigConfig_GSM_1700, 38) Then
            Exit Sub
        End If
        '第9组
        If Not ReadConfig_Cloud(BigConfig_1900, 41) Then
            Exit Sub
        End If
        '第10组
        If Not ReadConfig_Cloud(BigConfig_2000, 47) Then
            Exit Sub
        End If
        '第11组
        If Not ReadConfig_Cloud(BigConfig_2500, 53) Then
            Exit Sub
        End If
        '第12组
        If Not ReadConfig_Cloud(BigConfig_3000, 58) Then
            Exit Sub
        End If
        '第13组
        If Not ReadConfig_Cloud(BigConfig_4000, 64) Then
            Exit Sub
        End If
        '第14组
        If Not ReadConfig_Cloud(BigConfig_4100, 70) Then
            Exit Sub
        End If

        '第15组
        If Not ReadConfig_Cloud(BigConfig_4200, 76) Then
            Exit Sub
        End If
        '第16组
        If Not ReadConfig_Cloud(BigConfig_4500, 80) Then
            Exit Sub
        End If
        '第17组
        If Not ReadConfig_Cloud(BigConfig_4600, 82) Then
            Exit Sub
        End If

        '第18组
        If Not ReadConfig_Cloud(BigConfig_4700, 94) Then
            Exit Sub
        End If

        ' Reached only when all 18 reads returned True; the bar is shown full at 100, then hidden
        ' and reset to 0 so the next operation starts from an empty bar.
        Unlock_Cloud()
        ProgressBar.Value = 100
        ProgressBar.Visible = False
        ProgressBar.Value = 0
        ComCmd.RConfig = False
        ' ReadValueFlag is held True only across the disable and re-enable of fr and cleared
        ' straight after; Cloud_WriteData does the same toggle with the flag False.
        ReadValueFlag = True
        fr.Enabled = False
        fr.Enabled = True
        ReadValueFlag = False
        ' Marks that a full read has succeeded, which lets Cloud_WriteData skip its own pre-read
        ' of the 18 groups.
        ReadConfig_OK_Flag = True
        Dim str_Time = " = " + Format((Now.Ticks - StartTicks) / 10000.0 / 1000.0, "0.0") + "s"
        str_Time = ""
        MsgBox(Info(info_Text.读取配置完成) + str_Time, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(info_Text.提示))

    End Sub

    ''' <summary>
    ''' Writes all 18 groups after a password check; if no full read has yet succeeded it first
    ''' reads each group's module values, so the bar goes to 8, then 10 to 40 during the pre-read,
    ''' then upward from 40 while writing.
    ''' </summary>
    Public Sub Cloud_WriteData()
        ' Only the two result values named here stop the write; any other result falls through to
        ' the write sequence. The communication failure path releases the lock and shows the
        ' server error, while the password path only clears the flag and hides the bar.
        Select Case ReadModulePassword()
            Case ReadPWResult.通讯失败
                ComCmd.WConfig = False
                Unlock_Cloud()
                MsgBox(Info(info_Text.写入数据失败) + "-" + Cloud_RetrunData.errorMsg, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(info_Text.提示))
                Exit Sub
            Case ReadPWResult.密码错误
                ComCmd.WConfig = False
                ProgressBar.Visible = False '进度条显示
                Exit Sub
        End Select
        ProgressBar.Value = 8
        ' Same fr toggle as at the end of Cloud_ReadData, but with ReadValueFlag left False.
        ReadValueFlag = False
        fr.Enabled = False
        fr.Enabled = True

        '先读取
        If Not ReadConfig_OK_Flag Then
            '第1组
            If Not ReadModConfig_Cloud(BigConfig_1000, 10) Then
                Exit Sub
            End If
            '第2组
            If Not ReadModConfig_Cloud(BigConfig_1100, 12) Then
                Exit Sub
            End If
            '第3组
            If Not ReadModConfig_Cloud(BigConfig_1200, 14) Then
                Exit Sub
            End If
            '第4组
            If Not ReadModConfig_Cloud(BigConfig_1300, 16) Then
                Exit Sub
            End If
            '第5组
            If Not ReadModConfig_Cloud(BigConfig_1400, 18) Then
                Exit Sub
            End If
            '第6组
            If Not ReadModConfig_Cloud(BigConfig_1500, 20) Then
                Exit Sub
            End If
            '第7组
            If Not ReadModConfig_Cloud(BigConfig_1600, 22) Then
                Exit Sub
            End If
            '第8组
            If Not ReadModConfig_Cloud(BigConfig_GSM_1700, 24) Then
                Exit Sub
            End If
            '第9组
            If Not ReadModConfig_Cloud(BigConfig_1900, 26) Then
                Exit Sub
            End If
            '第10组
            If Not ReadModConfig_Cloud(BigConfig_2000, 28) Then
                Exit Sub
            End If
            '第11组
            If Not ReadModConfig_Cloud(BigConfig_2500, 30) Then
                Exit Sub
            End If
            '第12组
            If Not ReadModConfig_Cloud(BigConfig_3000, 32) Then
                Exit Sub
            End If
            '第13组
            If Not ReadModConfig_Cloud(BigConfig_4000, 34) Then
                Exit Sub
            End If
            '第14组
            If Not ReadModConfig_Cloud(BigConfig_4100, 36) Then
                Exit Sub
            End If
            '第15组
            If Not ReadModConfig_Cloud(BigConfig_4200, 37) Then
                Exit Sub
            End If
            '第16组
            If Not ReadModConfig_Cloud(BigConfig_4500, 38) Then
                Exit Sub
            End If
            '第17组
            If Not ReadModConfig_Cloud(BigConfig_4600, 39) Then
                Exit Sub
            End If
            '第18组
            If Not ReadModConfig_Cloud(BigConfig_4700, 40) Then
                Exit Sub
            End If

            ' Set only after all 18 pre-reads succeed, so a failed pre-read leaves it False and
            ' the next write attempt reads every group again.
            ReadConfig_OK_Flag = True
        End If

        ' The cancel button is visible only for the write phase; every failing write and the
        ' success path below hide it again.
        BtnCancel.Visible = True
        '写入
        '第1组
        If Not WriteConfig_Cloud(BigConfig_1000, 40, 3) Then
            Exit Sub
        End If
        '第2组
        If Not WriteConfig_Cloud(BigConfig_1100, 43, 3) Then
            Exit Sub
        End If
        '第3组
        If Not WriteConfig_Cloud(BigConfig_1200, 46, 3) Then
            Exit Sub
        End If
        '第4组
        If Not WriteConfig_Cloud(BigConfig_1300, 49, 3) Then
            Exit Sub
        End If
        '第5组
        If Not WriteConfig_Cloud(BigConfig_1400, 52, 3) Then
            Exit Sub
        End If
        '第6组
        If Not WriteConfig_Cloud(BigConfig_1500, 55, 3) Then
            Exit Sub
        End If
        '第7组
        If Not WriteConfig_Cloud(BigConfig_1600, 58, 1) Then
            Exit Sub
        End If
        '第8组
        If Not WriteConfig_Cloud(BigConfig_GSM_1700, 59, 2) Then
            Exit Sub
        End If
        '第9组
        If Not WriteConfig_Cloud(BigConfig_1900, 61, 3) Then
            Exit Sub
        End If
        '第10组
        If Not WriteConfig_Cloud(BigConfig_2000, 64, 3) Then
            Exit Sub
        End If
        '第11组
        If Not WriteConfig_Cloud(BigConfig_2500, 67, 3) Then
            Exit Sub
        End If
        '第12组
        If Not WriteConfig_Cloud(BigConfig_3000, 70, 3) Then
            Exit Sub
        End If
        '第13组
        If Not WriteConfig_Cloud(BigConfig_4000, 73, 3) Then
            Exit Sub
        End If
        '第14组
        If Not WriteConfig_Cloud(BigConfig_4100, 76, 3) Then
            Exit Sub
        End If
        '第15组
        If Not WriteConfig_Cloud(BigConfig_4200, 79, 3) Then
            Exit Sub
        End If
        '第16组
        If Not WriteConfig_Cloud(BigConfig_4500, 82, 3) Then
            Exit Sub
        End If
        '第17组
        If Not WriteConfig_Cloud(BigConfig_4600, 85, 3) Then
            Exit Sub
        End If
        '第18组
        If Not WriteConfig_Cloud(BigConfig_4700, 88, 2) Then
            Exit Sub
        End If

        ' CancelFlag and ComCmd.WConfig are cleared here only on the success path; on a failed
        ' write WConfig is cleared inside WriteConfig_Cloud instead.
        CancelFlag = False
        ComCmd.WConfig = False
        ProgressBar.Visible = False '进度条显示
        BtnCancel.Visible = False

        ' Runs for every group in the write order and only after all writes succeeded, so a failed
        ' write exits before any group reaches this step.
        BigConfig_1000.IndataValue_to_ModValue()
        BigConfig_1100.IndataValue_to_ModValue()
        BigConfig_1200.IndataValue_to_ModValue()
        BigConfig_1300.IndataValue_to_ModValue()
        BigConfig_1400.IndataValue_to_ModValue()
        BigConfig_1500.IndataValue_to_ModValue()
        BigConfig_1600.IndataValue_to_ModValue()
        BigConfig_GSM_1700.IndataValue_to_ModValue()
        BigConfig_1900.IndataValue_to_ModValue()
        BigConfig_2000.IndataValue_to_ModValue()
        BigConfig_2500.IndataValue_to_ModValue()
        BigConfig_3000.IndataValue_to_ModValue()
        BigConfig_4000.IndataValue_to_ModValue()
        BigConfig_4100.IndataValue_to_ModValue()
        BigConfig_4200.IndataValue_to_ModValue()
        BigConfig_4500.IndataValue_to_ModValue()
        BigConfig_4600.IndataValue_to_ModValue()
        BigConfig_4700.IndataValue_to_ModValue()

        Dim str_Time = " = " + Format((Now.Ticks - StartTicks) / 10000.0 / 1000.0, "0.0") + "s"
        str_Time = ""
        MsgBox(Info(info_Text.模块配置写入完成) + str_Time, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, Info(info_Text.提示))
        ' The lock is released only after the completion message is closed, whereas Cloud_ReadData
        ' releases it before showing its message.
        Unlock_Cloud()
    End Sub


    '**************************************
    '说明：云模式下 读取实时数据
    '**************************************
    Public Sub Cloud_ReadMonitorData(Optional ByVal ifMsgOK As Boolean = True)
        ' Reads 33 values at offset 152 from Addr_Monitor into RealTimeData; with ifMsgOK False no
        ' success message is shown, which Write_JZData uses for a silent confirmation read.
        Dim i As Integer
        ' Reset first so that a failure, an early exit or an exception all leave it False for the
        ' caller.
        Cloud_ReadMonitorData_OK = False

        Try
            ' Address Addr_Monitor + 152 with count 33 lines up with the copy loop below, which
            ' fills RealTimeData(152) through RealTimeData(184).
            If Not ReadWriteData(ModAddr, 3, Addr_Monitor + 152, 33, 0, -1) Then
                ' One specific server error gets a different prompt: the user picks OK or Cancel
                ' and the lock is released only on OK; every other error releases the lock
                ' unconditionally and shows the message.
                If Cloud_RetrunData.errorMsg = GetErrorStr("hostiderror004") Then
                    Dim x = MsgBox(Info(info_Text.被其它机器锁定中_是否解锁), MsgBoxStyle.Information + MsgBoxStyle.OkCancel, Info(info_Text.提示))
                    If x = vbOK Then
                        Unlock_Cloud()
                    End If

                Else
                    Cloud_ReadMonitorData_Flag = False
                    Unlock_Cloud()
                    MsgBox(Info(info_Text.读取数据失败) + "-" + Cloud_RetrunData.errorMsg, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(info_Text.提示))
                End If
                ' Both failure paths leave without touching RealTimeData, so the previous values
                ' stay in place.
                Exit Sub
            End If

            ' InData(0) goes to RealTimeData(152) and InData(32) to RealTimeData(184); the shift
            ' keeps each value at the same offset it has relative to Addr_Monitor.
            For i = 0 To 32
                RealTimeData(i + 152) = InData(i)
            Next
            If ifMsgOK Then
                Cloud_Load_Pic.Visible = False
                MsgBox(Info(info_Text.读数据成功), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(info_Text.提示))
            End If
            ' The lock is released before the OK flag is set, so a True flag means the read, the
            ' copy and the unlock all ran.
            Unlock_Cloud()
            Cloud_ReadMonitorData_OK = True
        Catch ex As Exception
            MsgBox("Error:Cloud_ReadMonitorData", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(info_Text.提示))
        Finally
            ' Runs on every exit, including the early Exit Sub, so the busy flag and the loading
            ' picture are always cleared.
            Cloud_ReadMonitorData_Flag = False
            Cloud_Load_Pic.Visible = False
        End Try


    End Sub

    ''' <summary>
    ''' Writes the JZDataBuf entries one at a time after checking that a model name is stored and is
    ''' one of the two accepted names, then rereads the monitor block silently to confirm before
    ''' reporting success.
    ''' </summary>
    Public Sub Write_JZData()
        Try


            '初值判断
            If Cloud_ContrName = "" Then
                ' With no model name stored, or with any name other than the two accepted below,
                ' the Sub returns before showing the loading picture or contacting the module.
                MsgBox(Info(info_Text.请先读一次配置), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(info_Text.提示))
                Exit Sub
            End If

            If Not Cloud_ContrName = "HGM7220N" And Not Cloud_ContrName = "HGM7220S" Then
                MsgBox(Info(info_Text.请选择正确的控制器型号), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(info_Text.提示))
                Exit Sub
            End If

            Cloud_Load_Pic.Visible = True


            ' Mirrors the password check in Cloud_WriteData, but a communication failure caused by
            ' the lock error asks the user before releasing the lock; on the password path the
            ' Finally block still hides the loading picture.
            Select Case ReadModulePassword()
                Case ReadPWResult.通讯失败
                    If Cloud_RetrunData.errorMsg = GetErrorStr("hostiderror004") Then
                        Dim x = MsgBox(Info(info_Text.被其它机器锁定中_是否解锁), MsgBoxStyle.Information + MsgBoxStyle.OkCancel, Info(info_Text.提示))
                        If x = vbOK Then
                            Unlock_Cloud()
                        End If
                    Else
                        Unlock_Cloud()
                        MsgBox(Info(info_Text.写入数据失败) + "-" + Cloud_RetrunData.errorMsg, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(info_Text.提示))
                    End If

                    Exit Sub
                Case ReadPWResult.密码错误
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False '进度条显示
                    Exit Sub
                Case Else

            End Select

            ' j runs over every JZDataBuf index and entry j goes to address ComCmd.WriteJZData +
            ' j, so with a base of B the third entry lands at B + 2.
            Dim j As Integer = 0
            For j = 0 To JZDataBuf.Length - 1
                ' Entries equal to 65535 are skipped without a write, so their addresses are left
                ' untouched while later entries still go to their own offsets.
                If Not JZDataBuf(j) = 65535 Then
                    ' A failure stops the loop at once; entries before j have already been written
                    ' and stay written.
                    If Not ReadWriteData(0, 6, ComCmd.WriteJZData + j, JZDataBuf(j), 0, -1) Then              '通讯失败，中止程序
                        If Cloud_RetrunData.errorMsg = GetErrorStr("hostiderror004") Then
                            Dim x = MsgBox(Info(info_Text.被其它机器锁定中_是否解锁), MsgBoxStyle.Information + MsgBoxStyle.OkCancel, Info(info_Text.提示))
                            If x = vbOK Then
                                Unlock_Cloud()
                            End If
                        Else
                            Unlock_Cloud()
                            MsgBox(Info(info_Text.写入数据失败) + "-" + Cloud_RetrunData.errorMsg, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(info_Text.提示))
                        End If

                        ' WriteJZData is reset to 0 here and again in Finally, so the base address
                        ' does not outlive this call.
                        ComCmd.WriteJZData = 0

                        Exit Sub
                    End If
                End If
            Next

            ' Confirmation read with no success message of its own; every failure path inside it
            ' already shows a message, so this Sub just returns when the OK field is False.
            Cloud_ReadMonitorData(False)
            If Not Cloud_ReadMonitorData_OK Then
                Exit Sub
            End If

            Cloud_Load_Pic.Visible = False
            MsgBox(Info(info_Text.写数据成功), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(info_Text.提示))
            Unlock_Cloud()
        Catch ex As Exception
            MsgBox("Error:Write_JZData", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Info(info_Text.提示))
        Finally
            ' Runs on every exit, so the write base address is cleared and the loading picture
            ' hidden even after an exception or an early return.
            ComCmd.WriteJZData = 0
            Cloud_Load_Pic.Visible = False
        End Try
    End Sub

End Module
