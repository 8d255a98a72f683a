' Shows live readings for two AIN16-M02 expansion modules, each in its own group box. Load sets
' ReadModdataCount and ComCmd_Loc.ReadAIN16_M02Config, translates the captions, then saves them as
' defaults. Closing the form clears that flag again. Each Timer1 tick redraws every row from the
' module's BigConfig settings and the RealTimeData words. A communication error or a module
' switched off in its config puts the default captions back and shows "---" for the values.
Imports NorleNix

Public Class Frm_AIN16_M02_Monitor
    ''' <summary>
    ''' Default captions saved by GetLoadName, one array per module: indexes 14-23 are programmable
    ''' sensors 1-10, 12-13 the K sensors, 1-3 the mA outputs; the other slots stay Nothing.
    ''' </summary>
    Dim tempStr1(23) As String, tempStr2(23) As String
    Private Sub Frm_AIN24_Monitor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Undoes the flag set to True in Load, so the two must stay paired.
        ComCmd_Loc.ReadAIN16_M02Config = False
    End Sub

    Private Sub Frm_AIN24_Monitor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ReadModdataCount = 7
        ComCmd_Loc.ReadAIN16_M02Config = True

        ' Linguister must run before GetLoadName so the saved defaults are the translated
        ' captions, and the timer starts last so the first tick already finds tempStr1/tempStr2
        ' filled.
        Linguister()
        GetLoadName()
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' On a communication error both modules get their default names and "---" values, and the
        ' tick ends before any config or RealTimeData is read; group box Enabled states are left
        ' as they were.
        If Common.ComData_Err Then
            InitName(0)
            InitLabel(0)
            Exit Sub
        End If

        ' Config item 0 of a module acts as its on/off switch: 0 resets that module's rows and
        ' disables its whole group box.
        If BigConfig_AIN16_M02_1.ConfigList.Item(0).ModValue = 0 Then
            InitName(1)
            InitLabel(1)
            GroupBox1.Enabled = False
        Else
            GroupBox1.Enabled = True
            ' Arguments per row: name label, value label, config index of the sensor-type setting,
            ' config index where the custom name text starts, fallback caption, RealTimeData
            ' index. Setting indexes step by 49 (2, 51, 100 … 541), names start 39 after each
            ' setting, and module 1 reads RealTimeData 400-411. The two K sensor rows come last,
            ' at settings 492 and 541.
            SetValue_15_24(Label28, Label27, 2, 41, tempStr1(14), 400, BigConfig_AIN16_M02_1)
            SetValue_15_24(Label31, Label29, 51, 90, tempStr1(15), 401, BigConfig_AIN16_M02_1)
            SetValue_15_24(Label32, Label33, 100, 139, tempStr1(16), 402, BigConfig_AIN16_M02_1)
            SetValue_15_24(Label34, Label36, 149, 188, tempStr1(17), 403, BigConfig_AIN16_M02_1)
            SetValue_15_24(Label37, Label38, 198, 237, tempStr1(18), 404, BigConfig_AIN16_M02_1)
            SetValue_15_24(Label39, Label40, 247, 286, tempStr1(19), 405, BigConfig_AIN16_M02_1)
            SetValue_15_24(Label48, Label44, 296, 335, tempStr1(20), 406, BigConfig_AIN16_M02_1)
            SetValue_15_24(Label47, Label43, 345, 384, tempStr1(21), 407, BigConfig_AIN16_M02_1)
            SetValue_15_24(Label46, Label42, 394, 433, tempStr1(22), 408, BigConfig_AIN16_M02_1)
            SetValue_15_24(Label45, Label41, 443, 482, tempStr1(23), 409, BigConfig_AIN16_M02_1)
            SetValue_15_24(Label24, Label23, 492, 531, tempStr1(12), 410, BigConfig_AIN16_M02_1)
            SetValue_15_24(Label26, Label25, 541, 580, tempStr1(13), 411, BigConfig_AIN16_M02_1)
            ' Output settings sit at 590, 602 and 614, 12 apart. A nonzero setting shows
            ' RealTimeData 424-426 after SharedFun.Cint16, divided by 100: a word that converts to
            ' 1234 shows "12.34mA".
            If BigConfig_AIN16_M02_1.ConfigList.Item(590).ModValue = 0 Then
                Label5.Enabled = False
                Label6.Enabled = False
                Label6.Text = "---"
            Else
                Label5.Enabled = True
                Label6.Enabled = True
                Label6.Text = Format((SharedFun.Cint16(RealTimeData(424)) / 100), "0.00") & "mA"
            End If
            If BigConfig_AIN16_M02_1.ConfigList.Item(602).ModValue = 0 Then
                Label1.Enabled = False
                Label2.Enabled = False
                Label2.Text = "---"
            Else
                Label1.Enabled = True
                Label2.Enabled = True
                Label2.Text = Format((SharedFun.Cint16(RealTimeData(425)) / 100), "0.00") & "mA"
            End If
            If BigConfig_AIN16_M02_1.ConfigList.Item(614).ModValue = 0 Then
                Label3.Enabled = False
                Label4.Enabled = False
                Label4.Text = "---"
            Else
                Label3.Enabled = True
                Label4.Enabled = True
                Label4.Text = Format((SharedFun.Cint16(RealTimeData(426)) / 100), "0.00") & "mA"
            End If
        End If

        ' Module 2 uses the same config offsets on its own BigConfig, with RealTimeData 412-423
        ' for sensors and 427-429 for outputs.
        If BigConfig_AIN16_M02_2.ConfigList.Item(0).ModValue = 0 Then
            InitName(2)
            InitLabel(2)
            GroupBox2.Enabled = False
        Else
            GroupBox2.Enabled = True
            SetValue_15_24(Label68, Label67, 2, 41, tempStr2(14), 412, BigConfig_AIN16_M02_2)
            SetValue_15_24(Label66, Label61, 51, 90, tempStr2(15), 413, BigConfig_AIN16_M02_2)
            SetValue_15_24(Label65, Label60, 100, 139, tempStr2(16), 414, BigConfig_AIN16_M02_2)
            SetValue_15_24(Label64, Label59, 149, 188, tempStr2(17), 415, BigConfig_AIN16_M02_2)
            SetValue_15_24(Label63, Label58, 198, 237, tempStr2(18), 416, BigConfig_AIN16_M02_2)
            SetValue_15_24(Label62, Label57, 247, 286, tempStr2(19), 417, BigConfig_AIN16_M02_2)
            SetValue_15_24(Label56, Label52, 296, 335, tempStr2(20), 418, BigConfig_AIN16_M02_2)
            SetValue_15_24(Label55, Label51, 345, 384, tempStr2(21), 419, BigConfig_AIN16_M02_2)
            SetValue_15_24(Label54, Label50, 394, 433, tempStr2(22), 420, BigConfig_AIN16_M02_2)
            SetValue_15_24(Label53, Label49, 443, 482, tempStr2(23), 421, BigConfig_AIN16_M02_2)
            SetValue_15_24(Label72, Label71, 492, 531, tempStr2(12), 422, BigConfig_AIN16_M02_2)
            SetValue_15_24(Label70, Label69, 541, 580, tempStr2(13), 423, BigConfig_AIN16_M02_2)
            If BigConfig_AIN16_M02_2.ConfigList.Item(590).ModValue = 0 Then
                Label11.Enabled = False
                Label12.Enabled = False
                Label12.Text = "---"
            Else
                Label11.Enabled = True
                Label12.Enabled = True
                Label12.Text = Format((SharedFun.Cint16(RealTimeData(427)) / 100), "0.00") & "mA"
            End If
            If BigConfig_AIN16_M02_2.ConfigList.Item(602).ModValue = 0 Then
                Label7.Enabled = False
                Label8.Enabled = False
                Label8.Text = "---"
            Else
                Label7.Enabled = True
                Label8.Enabled = True
                Label8.Text = Format((SharedFun.Cint16(RealTimeData(428)) / 100), "0.00") & "mA"
            End If
            If BigConfig_AIN16_M02_2.ConfigList.Item(614).ModValue = 0 Then
                Label9.Enabled = False
                Label10.Enabled = False
                Label10.Text = "---"
            Else
                Label9.Enabled = True
                Label10.Enabled = True
                Label10.Text = Format((SharedFun.Cint16(RealTimeData(429)) / 100), "0.00") & "mA"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Captures the captions as they are when Load calls this, before any tick can replace them
    ''' with names from the config. Indexes 1-3 also store the output captions, although InitName
    ''' restores only the sensor names.
    ''' </summary>
    Private Sub GetLoadName()

        tempStr1(1) = Label5.Text
        tempStr1(2) = Label1.Text
        tempStr1(3) = Label3.Text
        tempStr1(12) = Label24.Text
        tempStr1(13) = Label26.Text
        tempStr1(14) = Label28.Text
        tempStr1(15) = Label31.Text
        tempStr1(16) = Label32.Text
        tempStr1(17) = Label34.Text
        tempStr1(18) = Label37.Text
        tempStr1(19) = Label39.Text
        tempStr1(20) = Label48.Text
        tempStr1(21) = Label47.Text
        tempStr1(22) = Label46.Text
        tempStr1(23) = Label45.Text

        tempStr2(12) = Label72.Text
        tempStr2(13) = Label70.Text
        tempStr2(14) = Label68.Text
        tempStr2(15) = Label66.Text
        tempStr2(16) = Label65.Text
        tempStr2(17) = Label64.Text
        tempStr2(18) = Label63.Text
        tempStr2(19) = Label62.Text
        tempStr2(20) = Label56.Text
        tempStr2(21) = Label55.Text
        tempStr2(22) = Label54.Text
        tempStr2(23) = Label53.Text
        tempStr2(1) = Label11.Text
        tempStr2(2) = Label7.Text
        tempStr2(3) = Label9.Text
    End Sub

    ''' <summary>
    ''' flag 0 restores both modules, 1 only module 1, 2 only module 2. Only the 12 sensor names per
    ''' module are restored, since those are the labels SetValue_15_24 may overwrite with config
    ''' text.
    ''' </summary>
    Private Sub InitName(ByVal flag As Int32)

        If flag = 0 Or flag = 1 Then

            Label24.Text = tempStr1(12)
            Label26.Text = tempStr1(13)
            Label28.Text = tempStr1(14)
            Label31.Text = tempStr1(15)
            Label32.Text = tempStr1(16)
            Label34.Text = tempStr1(17)
            Label37.Text = tempStr1(18)
            Label39.Text = tempStr1(19)
            Label48.Text = tempStr1(20)
            Label47.Text = tempStr1(21)
            Label46.Text = tempStr1(22)
            Label45.Text = tempStr1(23)

        End If
        If flag = 0 Or flag = 2 Then
            Label72.Text = tempStr2(12)
            Label70.Text = tempStr2(13)
            Label68.Text = tempStr2(14)
            Label66.Text = tempStr2(15)
            Label65.Text = tempStr2(16)
            Label64.Text = tempStr2(17)
            Label63.Text = tempStr2(18)
            Label62.Text = tempStr2(19)
            Label56.Text = tempStr2(20)
            Label55.Text = tempStr2(21)
            Label54.Text = tempStr2(22)
            Label53.Text = tempStr2(23)
        End If

    End Sub
    ''' <summary>
    ''' Same flag scheme as InitName: sets every value label of the chosen module, including the
    ''' three mA outputs, to "---". Enabled states are left unchanged.
    ''' </summary>
    Private Sub InitLabel(ByVal flag As Int32)
        If flag = 0 Or flag = 1 Then
            ''-----------------扩展模块1 ----------
            Label23.Text = "---"
            Label25.Text = "---"
            Label27.Text = "---"
            Label29.Text = "---"
            Label33.Text = "---"
            Label36.Text = "---"
            Label38.Text = "---"
            Label40.Text = "---"
            Label44.Text = "---"
            Label43.Text = "---"
            Label42.Text = "---"
            Label41.Text = "---"
            Label6.Text = "---"
            Label2.Text = "---"
            Label4.Text = "---"
        End If
        If flag = 0 Or flag = 2 Then

            ''-----------------扩展模块2 ----------


            Label71.Text = "---"
            Label69.Text = "---"
            Label67.Text = "---"
            Label61.Text = "---"
            Label60.Text = "---"
            Label59.Text = "---"
            Label58.Text = "---"
            Label57.Text = "---"
            Label52.Text = "---"
            Label51.Text = "---"
            Label50.Text = "---"
            Label49.Text = "---"
            Label12.Text = "---"
            Label8.Text = "---"
            Label10.Text = "---"
        End If


    End Sub
    ''' <summary>
    ''' Enables the row only if bit (Index_Sensor And 15) of ModValue is set: Index_Sensor 18 tests
    ''' bit 2, mask 4. The word is read as tenths of a degree: a converted value of 255 gives
    ''' "25.5°C,78°F", because 32 + 25.5 × 1.8 = 77.9 is rounded by the "0" format.
    ''' </summary>
    Private Sub SetValue_1_14(ByRef LblName As Label, ByRef LblValue As Label, ByVal ModValue As UInt16, ByVal Index_Sensor As UInt16, ByVal Index_MonitorValue As UInt16)
        Dim temp16 As UInt16


        temp16 = ModValue And (1 << (Index_Sensor And 15))
        If temp16 = 0 Then
            LblName.Enabled = False
            LblValue.Enabled = False
            LblValue.Text = "---"
        Else
            ' &H7FFF and &H7FFE are matched before any conversion and shown as "++++" and "####"
            ' in both units.
            If RealTimeData(Index_MonitorValue) = &H7FFF Then
                LblValue.Text = "++++" & "°C" & ","
                LblValue.Text = LblValue.Text + "++++" & "°F"
            ElseIf RealTimeData(Index_MonitorValue) = &H7FFE Then
                LblValue.Text = "####" & "°C" & ","
                LblValue.Text = LblValue.Text + "####" & "°F"
            Else
                LblValue.Text = SharedFun.Cint16(RealTimeData(Index_MonitorValue)) / 10 & "°C" & ","
                LblValue.Text = LblValue.Text + Format(((32 + ((SharedFun.Cint16(RealTimeData(Index_MonitorValue)) / 10) * 1.8))), "0") & "°F"
            End If

            LblName.Enabled = True
            LblValue.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Runs every tick for each sensor row. The name is refreshed first, even when the row ends up
    ''' disabled. The value at config item SetIndex then selects the display: 0 disables the row, 1
    ''' is temperature, 2 is pressure, 3 is percent, and any other value shows "****".
    ''' </summary>
    Private Sub SetValue_15_24(ByRef LblName As Label, ByRef LblValue As Label, ByVal SetIndex As UInt16, ByVal Index_Word1 As UInt16, ByVal InitName As String, ByVal Index_MonitorValue As UInt16, ByVal CurBigconfig As BigConfig)
        Dim tempStr As String


        tempStr = Mod_WriteFont.stringFromConfig(CurBigconfig, Index_Word1, 10, True)       '显示编程左边的文字

        ' An empty name from the config falls back to the saved caption, so the label never goes
        ' blank.
        If Len(tempStr) = 0 Then
            LblName.Text = InitName
        Else
            LblName.Text = tempStr
        End If

        ' The same setting turns the row on and picks its unit, so a 0 here both disables the
        ' labels and shows "---".
        If CurBigconfig.ConfigList.Item(SetIndex).ModValue = 0 Then
            LblName.Enabled = False
            LblValue.Enabled = False
            LblValue.Text = "---"
        Else
            Select Case CurBigconfig.ConfigList.Item(SetIndex).ModValue
                Case 1
                    ' In every unit the sentinel words &H7FFF and &H7FFE show as "++++" and "####"
                    ' instead of a number.
                    If RealTimeData(Index_MonitorValue) = &H7FFF Then
                        LblValue.Text = "++++" & "°C" & ","
                        LblValue.Text = LblValue.Text + "++++" & "°F"
                    ElseIf RealTimeData(Index_MonitorValue) = &H7FFE Then
                        LblValue.Text = "####" & "°C" & ","
                        LblValue.Text = LblValue.Text + "####" & "°F"
                    Else
                        ' Whole degrees here, unlike SetValue_1_14: a converted 25 gives
                        ' "25°C,77°F" (32 + 25 × 1.8 = 77).
                        LblValue.Text = CStr(SharedFun.Cint16(RealTimeData(Index_MonitorValue))) & "°C" & ","
                        LblValue.Text = LblValue.Text + Format(((32 + ((SharedFun.Cint16(RealTimeData(Index_MonitorValue))) * 1.8))), "0") & "°F"
                    End If
                Case 2
                    If RealTimeData(Index_MonitorValue) = &H7FFF Then
                        LblValue.Text = "++++kPa,++++bar,++++psi"
                    ElseIf RealTimeData(Index_MonitorValue) = &H7FFE Then
                        LblValue.Text = "####kPa,####bar,####psi"
                    Else
                        ' The word is used without SharedFun.Cint16 as kPa: 350 gives
                        ' "350kPa,3.50bar,50.75psi", since 350 / 100 = 3.5 and 350 × 0.145 =
                        ' 50.75.
                        LblValue.Text = CStr(RealTimeData(Index_MonitorValue)) & "kPa" & ","
                        LblValue.Text = LblValue.Text + Format((RealTimeData(Index_MonitorValue) / 100), "0.00") & "bar" & ","
                        LblValue.Text = LblValue.Text + Format((RealTimeData(Index_MonitorValue) * 0.145), "0.00") & "psi"
                    End If
                Case 3
                    If RealTimeData(Index_MonitorValue) = &H7FFF Then
                        LblValue.Text = "++++" & "%"
                    ElseIf RealTimeData(Index_MonitorValue) = &H7FFE Then
                        LblValue.Text = "####" & "%"
                    Else
                        ' The raw word is shown directly as a percentage, with no scaling or
                        ' Cint16 conversion.
                        LblValue.Text = CStr(RealTimeData(Index_MonitorValue)) & "%"
                    End If
                Case Else
                    LblValue.Text = "****"
            End Select
            ' Both labels are enabled for every nonzero setting, including ones that fall to
            ' "****".
            LblName.Enabled = True
            LblValue.Enabled = True
        End If

    End Sub


    ''' <summary>
    ''' Chooses captions from NorleNix.Common.Language: Simplified Chinese, Traditional Chinese, and
    ''' English for any other value. GetLoadName saves these as defaults, so a change here also
    ''' changes the fallback names that InitName and SetValue_15_24 show.
    ''' </summary>
    Private Sub Linguister()
        If NorleNix.Common.Language = Common._Language.Chinese_S Then
            ' Group box titles are set only here; InitName and InitLabel never change them.
            GroupBox1.Text = "扩展AIN16-M02 1"
            Label28.Text = "可编程传感器1"
            Label31.Text = "可编程传感器2"
            Label32.Text = "可编程传感器3"
            Label34.Text = "可编程传感器4"
            Label37.Text = "可编程传感器5"
            Label39.Text = "可编程传感器6"
            Label48.Text = "可编程传感器7"
            Label47.Text = "可编程传感器8"
            Label46.Text = "可编程传感器9"
            Label45.Text = "可编程传感器10"
            Label24.Text = "K分度传感器1"
            Label26.Text = "K分度传感器2"
            Label5.Text = "4-20mA输出1"
            Label1.Text = "4-20mA输出2"
            Label3.Text = "4-20mA输出3"

            GroupBox2.Text = "扩展AIN16-M02 2"
            Label68.Text = "可编程传感器1"
            Label66.Text = "可编程传感器2"
            Label65.Text = "可编程传感器3"
            Label64.Text = "可编程传感器4"
            Label63.Text = "可编程传感器5"
            Label62.Text = "可编程传感器6"
            Label56.Text = "可编程传感器7"
            Label55.Text = "可编程传感器8"
            Label54.Text = "可编程传感器9"
            Label53.Text = "可编程传感器10"
            Label72.Text = "K分度传感器1"
            Label70.Text = "K分度传感器2"
            Label11.Text = "4-20mA输出1"
            Label7.Text = "4-20mA输出2"
            Label9.Text = "4-20mA输出3"

        ElseIf NorleNix.Common.Language = Common._Language.Chinese_T Then
            GroupBox1.Text = "擴展AIN16-M02 1"
            Label28.Text = "可編程傳感器1"
            Label31.Text = "可編程傳感器2"
            Label32.Text = "可編程傳感器3"
            Label34.Text = "可編程傳感器4"
            Label37.Text = "可編程傳感器5"
            Label39.Text = "可編程傳感器6"
            Label48.Text = "可編程傳感器7"
            Label47.Text = "可編程傳感器8"
            Label46.Text = "可編程傳感器9"
            Label45.Text = "可編程傳感器10"
            Label24.Text = "K分度傳感器1"
            Label26.Text = "K分度傳感器2"
            Label5.Text = "4-20mA輸出1"
            Label1.Text = "4-20mA輸出2"
            Label3.Text = "4-20mA輸出3"

            GroupBox2.Text = "擴展AIN16-M02 2"
            Label68.Text = "可編程傳感器1"
            Label66.Text = "可編程傳感器2"
            Label65.Text = "可編程傳感器3"
            Label64.Text = "可編程傳感器4"
            Label63.Text = "可編程傳感器5"
            Label62.Text = "可編程傳感器6"
            Label56.Text = "可編程傳感器7"
            Label55.Text = "可編程傳感器8"
            Label54.Text = "可編程傳感器9"
            Label53.Text = "可編程傳感器10"
            Label72.Text = "K分度傳感器1"
            Label70.Text = "K分度傳感器2"
            Label11.Text = "4-20mA輸出1"
            Label7.Text = "4-20mA輸出2"
            Label9.Text = "4-20mA輸出3"
        Else
            ' English is the default branch, so any language not checked above gets these
            ' captions.
            GroupBox1.Text = "Expansion AIN16-M02 1"
            Label28.Text = "Sensor 1"
            Label31.Text = "Sensor 2"
            Label32.Text = "Sensor 3"
            Label34.Text = "Sensor 4"
            Label37.Text = "Sensor 5"
            Label39.Text = "Sensor 6"
            Label48.Text = "Sensor 7"
            Label47.Text = "Sensor 8"
            Label46.Text = "Sensor 9"
            Label45.Text = "Sensor 10"
            Label24.Text = "K Sensor 1"
            Label26.Text = "K Sensor 2"
            Label5.Text = "4-20mA Output 1"
            Label1.Text = "4-20mA Output 2"
            Label3.Text = "4-20mA Output 3"

            GroupBox2.Text = "Expansion AIN16-M02 2"
            Label68.Text = "Sensor 1"
            Label66.Text = "Sensor 2"
            Label65.Text = "Sensor 3"
            Label64.Text = "Sensor 4"
            Label63.Text = "Sensor 5"
            Label62.Text = "Sensor 6"
            Label56.Text = "Sensor 7"
            Label55.Text = "Sensor 8"
            Label54.Text = "Sensor 9"
            Label53.Text = "Sensor 10"
            Label72.Text = "K Sensor 1"
            Label70.Text = "K Sensor 2"
            Label11.Text = "4-20mA Output 1"
            Label7.Text = "4-20mA Output 2"
            Label9.Text = "4-20mA Output 3"

        End If

    End Sub

End Class
