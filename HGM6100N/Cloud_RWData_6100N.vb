' Reads and writes a controller's configuration and live data through the cloud link, driving a
' shared progress bar, cancel button and loading picture, and showing a message box at the end of
' each job. Cloud_ReadData and Cloud_WriteData walk the BigConfig blocks 1000, 1106 and 2000, plus
' 3000 only when CurrentDiffName is "HGM6100CAN". Each block goes through one of the three helper
' functions, and the walk stops at the first block that fails. ifReadPassword lets the module
' password be checked once and then skipped for later writes. Write_JZData writes single values
' and then calls Cloud_ReadMonitorData silently, using the OK flag to decide whether to report
' success.
Imports NorleNix.Common
Imports NorleNix.Common.ComCmd
Imports NorleNix.wDefine
Imports NorleNix
Imports NorleNix.Mod_HTTP


Module Cloud_RWData_6100N
    ''' <summary>
    ''' Set True once a password check has passed without a communication failure or a wrong
    ''' password. After that, Cloud_WriteData and Write_JZData no longer call ReadModulePassword.
    ''' </summary>
    Dim ifReadPassword As Boolean = False
 

    Public Cloud_ReadMonitorData_Flag As Boolean
    ''' <summary>
    ''' False at the start of every Cloud_ReadMonitorData call. It turns True only after the copy
    ''' and unlock succeed, so Write_JZData can tell whether its silent re-read worked.
    ''' </summary>
    Private Cloud_ReadMonitorData_OK As Boolean
    Public Cloud_Load_Pic As PictureBox

    ''' <summary>
    ''' Moves the progress bar to _barValue before reading one block. On failure it clears RConfig,
    ''' hides the bar, restores the initial password, unlocks and shows the cloud error text. It
    ''' returns False so the caller stops the chain.
    ''' </summary>
    Public Function ReadConfig_Cloud(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue
        If _BigConfig.ReadConfig() = False Then
            RConfig = False
            ProgressBar.Visible = False
            WorkMain_6100N.RestoreInitPassword()
            Unlock_Cloud()
            MsgBox(Info(ParaSet_6100N.info_Text.读取数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(ParaSet_6100N.info_Text.提示))
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Loads a block's module values as part of a write. This is why a failure clears WConfig and
    ''' shows the write-failed text, not the read-failed text.
    ''' </summary>
    Public Function ReadModConfig_Cloud(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue
        If _BigConfig.ReadModValue() = False Then
            WConfig = False
            ProgressBar.Visible = False
            Unlock_Cloud()
            MsgBox(Info(ParaSet_6100N.info_Text.写入数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(ParaSet_6100N.info_Text.提示))
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' In Cloud_WriteData each start value plus its span gives the next start value: 30+10=40,
    ''' 40+20=60, 60+20=80, 80+20=100. On failure it also hides the cancel button, which
    ''' Cloud_WriteData showed before its first write.
    ''' </summary>
    Public Function WriteConfig_Cloud(ByRef _BigConfig As BigConfig, ByVal _CurrBarValue As Integer, ByVal _barValue As Integer) As Boolean
        If _BigConfig.WriteConfig(_CurrBarValue, _barValue) = False Then

            WConfig = False
            ProgressBar.Visible = False
            BtnCancel.Visible = False
            Unlock_Cloud()
            MsgBox(Info(ParaSet_6100N.info_Text.写入数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(ParaSet_6100N.info_Text.提示))
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' The bar steps through 40, 60, 70 and then 80 if block 3000 is read. On success the bar is
    ''' set back to 0 and RConfig is cleared.
    ''' </summary>
    Public Sub Cloud_ReadData()


        If ReadConfig_Cloud(BigConfig_1000, 40) = False Then Exit Sub
        ' Runs only after block 1000 has been read. ReadConfig_Cloud also calls it when a read
        ' fails.
        WorkMain_6100N.RestoreInitPassword()
        If ReadConfig_Cloud(BigConfig_1106, 60) = False Then Exit Sub
        If ReadConfig_Cloud(BigConfig_2000, 70) = False Then Exit Sub

        If CurrentDiffName = "HGM6100CAN" Then
            If ReadConfig_Cloud(BigConfig_3000, 80) = False Then Exit Sub
        End If

        Unlock_Cloud()
        ProgressBar.Value = 100
        ProgressBar.Visible = False
        ProgressBar.Value = 0
        RConfig = False

        ' ReadValueFlag stays True only while fr is disabled and enabled again.
        ReadValueFlag = True
        fr.Enabled = False
        fr.Enabled = True
        ReadValueFlag = False

        ' Lets a later Cloud_WriteData skip its own ReadModValue pass over the blocks.
        ReadConfig_OK_Flag = True
        Dim sTime As String
        sTime = " = " & Format((Now.Ticks - StartTicks) / 10000 / 1000, "0.0") & "s"
        sTime = ""
        MsgBox(Info(ParaSet_6100N.info_Text.读取配置完成) & sTime, MsgBoxStyle.Information, Info(ParaSet_6100N.info_Text.提示))
    End Sub

    Public Sub Cloud_WriteData()
        ' A communication failure unlocks and reports the cloud error. A wrong password only hides
        ' the bar and exits without unlocking. Any other result goes on to the write.
        If ifReadPassword = False Then
            Select Case ReadModulePassword()
                Case ReadPWResult.通讯失败
                    WConfig = False
                    Unlock_Cloud()
                    MsgBox(Info(ParaSet_6100N.info_Text.写入数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(ParaSet_6100N.info_Text.提示))
                    Exit Sub
                Case ReadPWResult.密码错误
                    WConfig = False
                    ProgressBar.Visible = False
                    Exit Sub
            End Select

        End If
        ifReadPassword = True
        ProgressBar.Value = 8
        ReadValueFlag = False
        fr.Enabled = False
        fr.Enabled = True

        ' If no full read has been done yet, the module values of the same blocks are loaded
        ' first, at progress 10, 15, 20 and 30.
        If Not ReadConfig_OK_Flag Then
            If ReadModConfig_Cloud(BigConfig_1000, 10) = False Then Exit Sub
            If ReadModConfig_Cloud(BigConfig_1106, 15) = False Then Exit Sub
            If ReadModConfig_Cloud(BigConfig_2000, 20) = False Then Exit Sub
            If CurrentDiffName = "HGM6100CAN" Then
                If ReadModConfig_Cloud(BigConfig_3000, 30) = False Then Exit Sub
            End If
            ReadConfig_OK_Flag = True
        End If
        ' The cancel button stays visible for the whole write. The success path and every write
        ' failure hide it again.
        BtnCancel.Visible = True
        If WriteConfig_Cloud(BigConfig_1000, 30, 10) = False Then Exit Sub
        If WriteConfig_Cloud(BigConfig_1106, 40, 20) = False Then Exit Sub
        If WriteConfig_Cloud(BigConfig_2000, 60, 20) = False Then Exit Sub
        If CurrentDiffName = "HGM6100CAN" Then
            If WriteConfig_Cloud(BigConfig_3000, 80, 20) = False Then Exit Sub
        End If
        CancelFlag = False
        WConfig = False
        ProgressBar.Visible = False
        BtnCancel.Visible = False
        ' Runs only after every write has succeeded. It covers the same blocks that were written,
        ' so block 3000 is included only for HGM6100CAN.
        BigConfig_1000.IndataValue_to_ModValue()
        BigConfig_1106.IndataValue_to_ModValue()
        BigConfig_2000.IndataValue_to_ModValue()

        If CurrentDiffName = "HGM6100CAN" Then
            BigConfig_3000.IndataValue_to_ModValue()
        End If
        Dim sTime As String
        sTime = " = " & Format((Now.Ticks - StartTicks) / 10000 / 1000, "0.0") & "s"
        sTime = ""
        MsgBox(Info(ParaSet_6100N.info_Text.模块配置写入完成) & sTime, MsgBoxStyle.Information, Info(ParaSet_6100N.info_Text.提示))
        ' Because MsgBox is modal, the unlock happens only after the user closes the completion
        ' message.
        Unlock_Cloud()
    End Sub

    ''' <summary>
    ''' Pass ifMsgOK False to suppress the success message. Write_JZData does this and then checks
    ''' Cloud_ReadMonitorData_OK.
    ''' </summary>
    Public Sub Cloud_ReadMonitorData(Optional ByVal ifMsgOK As Boolean = True)
        Cloud_ReadMonitorData_OK = False
        Try


            ' Requests 85 values starting at 0 from ModAddr. If the error matches
            ' "hostiderror004", the user is asked and the unlock happens only on OK. Any other
            ' error clears the flag, unlocks and reports.
            If Not ReadWriteData(ModAddr, 3, 0, (85), (0)) Then
                If Cloud_RetrunData.errorMsg = GetErrorStr("hostiderror004") Then
                    If (MsgBox(Info(ParaSet_6100N.info_Text.被其它机器锁定中_是否解锁), MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, Info(ParaSet_6100N.info_Text.提示)) = MsgBoxResult.Ok) Then
                        Unlock_Cloud()
                    End If
                Else
                    Cloud_ReadMonitorData_Flag = False
                    Unlock_Cloud()
                    MsgBox(Info(ParaSet_6100N.info_Text.读取数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(ParaSet_6100N.info_Text.提示))
                End If
                Return
            End If

            ' Copies indices 0 through 84, the same 85 values that were requested.
            For i As Integer = 0 To 84
                RealTimeData(i) = InData(i)
            Next
            If ifMsgOK Then
                Cloud_Load_Pic.Visible = False
                MsgBox(Info(ParaSet_6100N.info_Text.读数据成功), MsgBoxStyle.Information, Info(ParaSet_6100N.info_Text.提示))
            End If

            Unlock_Cloud()
            Cloud_ReadMonitorData_OK = True
        Catch ex As Exception
            MsgBox("Error:Cloud_ReadMonitorData", MsgBoxStyle.Information, Info(ParaSet_6100N.info_Text.提示))
        Finally
            ' Also runs on the early Return and after an exception, so the flag is always cleared
            ' and the picture always hidden.
            Cloud_ReadMonitorData_Flag = False
            Cloud_Load_Pic.Visible = False
        End Try
    End Sub

    Public Sub Write_JZData()
        Try
            ' An empty controller name is treated as "no configuration read yet". Only the two
            ' named models may continue.
            If (Cloud_ContrName = "") Then
                MsgBox(Info(ParaSet_6100N.info_Text.请先读一次配置), MsgBoxStyle.Information, Info(ParaSet_6100N.info_Text.提示))
                Exit Sub
            End If
            If ((Cloud_ContrName <> "HGM6110N/NC/CAN") And (Cloud_ContrName <> "HGM6120N/NC/CAN")) Then
                MsgBox(Info(ParaSet_6100N.info_Text.请选择正确的控制器型号), MsgBoxStyle.Information, Info(ParaSet_6100N.info_Text.提示))
                Exit Sub
            End If
            Cloud_Load_Pic.Visible = True
            If ifReadPassword = False Then
                Select Case ReadModulePassword()
                    Case ReadPWResult.通讯失败

                        If Cloud_RetrunData.errorMsg = GetErrorStr("hostiderror004") Then
                            If (MsgBox(Info(ParaSet_6100N.info_Text.被其它机器锁定中_是否解锁), MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, Info(ParaSet_6100N.info_Text.提示)) = MsgBoxResult.Ok) Then
                                Unlock_Cloud()
                            End If
                        Else
                            Unlock_Cloud()
                            MsgBox(Info(ParaSet_6100N.info_Text.写入数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(ParaSet_6100N.info_Text.提示))
                        End If

                        Exit Sub
                    Case ReadPWResult.密码错误
                        ' Exits with no message. The Finally block still hides the loading picture
                        ' and resets WriteJZData.
                        Exit Sub
                End Select

            End If
            ifReadPassword = True
            ' Only one data item can be written at a time
            Dim j As Integer
            ' An entry of &HFFFF is skipped, and every other entry is written on its own. The
            ' address is the low 16 bits of WriteJZData plus the index, so with a base of 200,
            ' entry 3 goes to 203. The first failure stops the loop, and the later entries are not
            ' written.
            For j = 0 To JZDataBuf.Length - 1
                If JZDataBuf(j) <> &HFFFF Then
                    If Not ReadWriteData(0, 6, (WriteJZData And &HFFFF) + j, JZDataBuf(j), 0) Then
                        If Cloud_RetrunData.errorMsg = GetErrorStr("hostiderror004") Then
                            If (MsgBox(Info(ParaSet_6100N.info_Text.被其它机器锁定中_是否解锁), MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, Info(ParaSet_6100N.info_Text.提示)) = MsgBoxResult.Ok) Then
                                Unlock_Cloud()
                            End If
                        Else
                            Unlock_Cloud()
                            MsgBox(Info(ParaSet_6100N.info_Text.写入数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(ParaSet_6100N.info_Text.提示))
                        End If
                        WriteJZData = 0
                        Exit Sub
                    End If

                End If
            Next

            ' Re-reads the live data silently to refresh RealTimeData. If this fails,
            ' Cloud_ReadMonitorData has already handled the error, so the routine leaves without
            ' the success message.
            Cloud_ReadMonitorData(False)
            If Not Cloud_ReadMonitorData_OK Then
                Exit Sub
            End If
            Cloud_Load_Pic.Visible = False
            MsgBox(Info(ParaSet_6100N.info_Text.写数据成功), MsgBoxStyle.Information, Info(ParaSet_6100N.info_Text.提示))
            Unlock_Cloud()
        Catch ex As Exception
            MsgBox("Error:Write_JZData", MsgBoxStyle.Information, Info(ParaSet_6100N.info_Text.提示))
        Finally
            ' Clears WriteJZData on every exit path, so each pending write request is used only
            ' once.
            WriteJZData = 0
            Cloud_Load_Pic.Visible = False
        End Try
    End Sub

End Module
