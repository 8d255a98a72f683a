' Shows a live monitor of eight expansion analog inputs, refreshed by a timer. On load the form
' sets the read flag, localizes its captions, then saves those captions as fallback names before
' it starts the timer. Each tick either resets the display, on a communication error or when
' config entry 0 has a type of zero, or refreshes it by calling SetValue_15_24 once per sensor
' row. That method pairs a name label with a value label. It takes the name from the config and
' formats the RealTimeData reading by the row's configured type. Closing the form clears the read
' flag set at load.
Imports NorleNix

Public Class Frm_AIN8_Monitor

    ''' <summary>
    ''' Slots 14 to 21 hold the default caption of each of the eight sensor name labels; GetLoadName
    ''' fills them, and InitName and SetValue_15_24 read them back.
    ''' </summary>
    Dim tempStr1(0 To 23) As String
    Dim tempStr2(0 To 23) As String


    Private Sub Frm_AIN8_Monitor_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Clears the flag that load set, so it stays true only while this form is open.
        ComCmd_Loc.ReadAIN8Config = False
    End Sub

    Private Sub Frm_AIN24_Monitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReadModdataCount = 7
        ComCmd_Loc.ReadAIN8Config = True
        ' Linguister must run before GetLoadName so the saved fallback names are the localized
        ' captions rather than the designer text.
        Linguister()

        GetLoadName()
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' On a communication error, names and values are reset, but the group box keeps whatever
        ' enabled state it had.
        If Common.ComData_Err Then
            InitName(0)
            InitLabel(0)
        ElseIf BigConfig_AIN8.ConfigList(0).ModValue = 0 Then
            InitName(1)
            InitLabel(1)
            GroupBox1.Enabled = False
        Else
            GroupBox1.Enabled = True

            ' From one row to the next, the setting index and the name word index both step by 49,
            ' and the monitor index steps by one.
            SetValue_15_24(Label28, Label27, 2, 41, tempStr1(14), &H1BD, BigConfig_AIN8)
            SetValue_15_24(Label31, Label29, 51, 90, tempStr1(15), &H1BE, BigConfig_AIN8)
            SetValue_15_24(Label32, Label33, 100, 139, tempStr1(16), &H1BF, BigConfig_AIN8)
            SetValue_15_24(Label34, Label36, 149, 188, tempStr1(17), &H1C0, BigConfig_AIN8)
            SetValue_15_24(Label37, Label38, 198, 237, tempStr1(18), &H1C1, BigConfig_AIN8)
            SetValue_15_24(Label39, Label40, 247, 286, tempStr1(19), &H1C2, BigConfig_AIN8)
            SetValue_15_24(Label48, Label44, 296, 335, tempStr1(20), &H1C3, BigConfig_AIN8)
            SetValue_15_24(Label47, Label43, 345, 384, tempStr1(21), &H1C4, BigConfig_AIN8)
        End If
    End Sub

    Private Sub GetLoadName()
        tempStr1(14) = Label28.Text
        tempStr1(15) = Label31.Text
        tempStr1(16) = Label32.Text
        tempStr1(17) = Label34.Text
        tempStr1(18) = Label37.Text
        tempStr1(19) = Label39.Text
        tempStr1(20) = Label48.Text
        tempStr1(21) = Label47.Text
    End Sub

    Private Sub InitName(ByVal flag As Integer)
        ' Both callers pass 0 or 1; any other flag leaves the labels unchanged.
        If flag = 0 Or flag = 1 Then
            Label28.Text = tempStr1(14)
            Label31.Text = tempStr1(15)
            Label32.Text = tempStr1(16)
            Label34.Text = tempStr1(17)
            Label37.Text = tempStr1(18)
            Label39.Text = tempStr1(19)
            Label48.Text = tempStr1(20)
            Label47.Text = tempStr1(21)
        End If
    End Sub

    Private Sub InitLabel(ByVal flag As Integer)
        If flag = 0 Or flag = 1 Then
            Label27.Text = "---"
            Label29.Text = "---"
            Label33.Text = "---"
            Label36.Text = "---"
            Label38.Text = "---"
            Label40.Text = "---"
            Label44.Text = "---"
            Label43.Text = "---"
        End If
    End Sub

    ''' <summary>
    ''' Fills one sensor row. The name comes from stringFromConfig at Index_Word1, or from InitName
    ''' when that returns empty. The value is formatted from RealTimeData according to the type in
    ''' ConfigList(SetIndex).
    ''' </summary>
    Private Sub SetValue_15_24(ByRef LblName As Label, ByRef LblValue As Label, ByVal SetIndex As UInt16, ByVal Index_Word1 As UInt16, ByVal InitName As String, ByVal Index_MonitorValue As UInt16, ByVal CurBigconfig As BigConfig)
        Dim strTemp As String
        strTemp = stringFromConfig(CurBigconfig, CShort(Index_Word1), 10, True)
        If Len(strTemp) = 0 Then
            LblName.Text = InitName
        Else
            LblName.Text = strTemp
        End If
        ' A type of 0 greys out both labels and shows dashes.
        If CurBigconfig.ConfigList(SetIndex).ModValue = 0 Then
            LblName.Enabled = False
            LblValue.Enabled = False
            LblValue.Text = "---"
        Else
            Select Case CurBigconfig.ConfigList(SetIndex).ModValue
                Case 1
                    ' In every type, the values &H7FFF and &H7FFE are shown as ++++ and ####
                    ' instead of a number.
                    If RealTimeData(Index_MonitorValue) = &H7FFF Then
                        LblValue.Text = "++++°C" & "," & "++++°F"
                    ElseIf RealTimeData(Index_MonitorValue) = &H7FFE Then
                        LblValue.Text = "####°C" & "," & "####°F"
                    Else
                        ' Temperature is read as signed through SharedFun.Cint16; a reading of 25
                        ' displays 25°C,77°F, since 32 + 25 × 1.8 = 77.
                        LblValue.Text = CInt(SharedFun.Cint16(RealTimeData(Index_MonitorValue))) & "°C" & "," & Format(32 + CInt(SharedFun.Cint16(RealTimeData(Index_MonitorValue))) * 1.8, "0") & "°F"
                    End If
                Case 2
                    If RealTimeData(Index_MonitorValue) = &H7FFF Then
                        LblValue.Text = "++++kPa" & "," & "++++bar" & "," & "++++psi"
                    ElseIf RealTimeData(Index_MonitorValue) = &H7FFE Then
                        LblValue.Text = "####kPa" & "," & "####bar" & "," & "####psi"
                    Else
                        ' Pressure is treated as unsigned; a reading of 250 displays
                        ' 250kPa,2.50bar,36.25psi.
                        LblValue.Text = CUInt(RealTimeData(Index_MonitorValue)) & "kPa" & "," & Format(RealTimeData(Index_MonitorValue) / 100, "0.00") & "bar" & "," & Format(RealTimeData(Index_MonitorValue) * 0.145, "0.00") & "psi"
                    End If
                Case 3
                    If RealTimeData(Index_MonitorValue) = &H7FFF Then
                        LblValue.Text = "++++%"
                    ElseIf RealTimeData(Index_MonitorValue) = &H7FFE Then
                        LblValue.Text = "####%"
                    Else
                        LblValue.Text = CUInt(RealTimeData(Index_MonitorValue)) & "%"
                    End If
                Case Else
                    ' Any other type shows ****, and the row is still enabled below.
                    LblValue.Text = "****"
            End Select
            LblName.Enabled = True
            LblValue.Enabled = True
        End If
    End Sub

    Private Sub Linguister()
        ' Chooses the group title and default sensor captions by Common.Language; any language
        ' other than the two Chinese ones gets English.
        If Common.Language = Common._Language.SimpChinese Then
            GroupBox1.Text = "扩展AIN8"
            Label28.Text = "可编程传感器1"
            Label31.Text = "可编程传感器2"
            Label32.Text = "可编程传感器3"
            Label34.Text = "可编程传感器4"
            Label37.Text = "可编程传感器5"
            Label39.Text = "可编程传感器6"
            Label48.Text = "可编程传感器7"
            Label47.Text = "可编程传感器8"
        ElseIf Common.Language = Common._Language.TradChinese Then
            GroupBox1.Text = "擴展8"
            Label28.Text = "可編程傳感器1"
            Label31.Text = "可編程傳感器2"
            Label32.Text = "可編程傳感器3"
            Label34.Text = "可編程傳感器4"
            Label37.Text = "可編程傳感器5"
            Label39.Text = "可編程傳感器6"
            Label48.Text = "可編程傳感器7"
            Label47.Text = "可編程傳感器8"
        Else
            GroupBox1.Text = "Expansion AIN8"
            Label28.Text = "Sensor 1"
            Label31.Text = "Sensor 2"
            Label32.Text = "Sensor 3"
            Label34.Text = "Sensor 4"
            Label37.Text = "Sensor 5"
            Label39.Text = "Sensor 6"
            Label48.Text = "Sensor 7"
            Label47.Text = "Sensor 8"
        End If
    End Sub
End Class
