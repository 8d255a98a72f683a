' Polls shared real-time data on a timer and shows eight expansion analog input channels, each as
' a name label and a value label. On load it sets a read count, sets a flag asking the
' communication layer to read this module's configuration, and caches the designer's label
' captions as fallback names before starting the timer. Each tick either blanks every channel (on
' a communication error, or when configuration entry 0 is zero) or refreshes each channel through
' the seven-argument SetValue_1_8. Closing the form clears the read flag again.
Imports NorleNix

Public Class Frm_AIN8_Monitor
    ''' <summary>
    ''' Fallback names in channel order 0..7, filled once by GetLoadName so InitName can restore
    ''' them after a configured name has replaced a label's text.
    ''' </summary>
    Dim tempStr1(7) As String '缓存通道名称

    Private Sub Frm_AIN8_Monitor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Undoes the flag set in Load.
        ComCmd_Loc.ReadAIN8Config = False
    End Sub

    Private Sub Frm_AIN8_Monitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ReadModdataCount = 7
        ComCmd_Loc.ReadAIN8Config = True
        ' Must run before the timer starts, because the first tick may overwrite the name labels
        ' with configured names.
        GetLoadName()
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        If Common.ComData_Err = True Then
            InitName(0)
            InitLabel(0)
            Exit Sub
        End If
        ' Entry 0 gates the whole group: zero restores default names, dashes every value and
        ' disables the group box.
        If BigConfig_EXPAIN8.ConfigList(0).ModValue = 0 Then
            InitName(1)
            InitLabel(1)
            GroupBox1.Enabled = False
            Exit Sub
        Else
            GroupBox1.Enabled = True
        End If
        ' Per channel: config entry index, name word index (both step by 49), fallback name, and a
        ' real-time data index (375 to 382 in order).
        SetValue_1_8(Label28, Label27, 2, 41, tempStr1(0), 375, BigConfig_EXPAIN8)
        SetValue_1_8(Label31, Label29, 51, 90, tempStr1(1), 376, BigConfig_EXPAIN8)
        SetValue_1_8(Label32, Label33, 100, 139, tempStr1(2), 377, BigConfig_EXPAIN8)
        SetValue_1_8(Label34, Label36, 149, 188, tempStr1(3), 378, BigConfig_EXPAIN8)
        SetValue_1_8(Label37, Label38, 198, 237, tempStr1(4), 379, BigConfig_EXPAIN8)
        SetValue_1_8(Label39, Label40, 247, 286, tempStr1(5), 380, BigConfig_EXPAIN8)
        SetValue_1_8(Label48, Label44, 296, 335, tempStr1(6), 381, BigConfig_EXPAIN8)
        SetValue_1_8(Label47, Label43, 345, 384, tempStr1(7), 382, BigConfig_EXPAIN8)

    End Sub
    Private Sub GetLoadName()
        tempStr1(0) = Label28.Text
        tempStr1(1) = Label31.Text
        tempStr1(2) = Label32.Text
        tempStr1(3) = Label34.Text
        tempStr1(4) = Label37.Text
        tempStr1(5) = Label39.Text
        tempStr1(6) = Label48.Text
        tempStr1(7) = Label47.Text
    End Sub
    Private Sub InitName(ByVal flag As Integer)
        If flag = 0 Or flag = 1 Then
            Label28.Text = tempStr1(0)
            Label31.Text = tempStr1(1)
            Label32.Text = tempStr1(2)
            Label34.Text = tempStr1(3)
            Label37.Text = tempStr1(4)
            Label39.Text = tempStr1(5)
            Label48.Text = tempStr1(6)
            Label47.Text = tempStr1(7)
        End If
    End Sub
    ''' <summary>
    ''' Only flags 0 and 1 do anything; both callers in Timer1_Tick pass one of these.
    ''' </summary>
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
    ''' Uses bit (Index_Sensor And 15) of ModValue; for example, Index_Sensor 3 with ModValue
    ''' &amp;H0008 has the bit set, so the value is shown.
    ''' </summary>
    Private Sub SetValue_1_8(ByRef LblName As Label, ByRef LblValue As Label, ByVal ModValue As UInt16, ByVal Index_Sensor As UInt16, ByVal Index_MonitorValue As UInt16)
        '传感器故障--显示---
        If ((ModValue >> (Index_Sensor And &HF)) And 1) = 0 Then
            LblName.Enabled = False
            LblValue.Enabled = False
            LblValue.Text = "---"
            Exit Sub
        End If
        ' &H7FFF and &H7FFE are shown as "++++" and "####" instead of a number.
        If RealTimeData(Index_MonitorValue) = &H7FFF Then
            LblValue.Text = "++++°C,++++°F"
        ElseIf RealTimeData(Index_MonitorValue) = &H7FFE Then
            LblValue.Text = "####°C,####°F"
            '显示正常值
        Else
            ' Tenths of a degree: if Cint16 gives 253, this shows "25.3°C," and 32+25.3*1.8=77.54
            ' formats as "78°F".
            LblValue.Text = CStr(SharedFun.Cint16(RealTimeData(Index_MonitorValue)) / 10.0) & "°C," & Format(32 + SharedFun.Cint16(RealTimeData(Index_MonitorValue)) / 10.0 * 1.8, "###") & "°F"
        End If
        LblName.Enabled = True
        LblValue.Enabled = True
    End Sub
    Private Sub SetValue_1_8(ByRef LblName As Label, ByRef LblValue As Label, ByVal SetIndex As UInt16, ByVal Index_Word1 As UInt16, ByVal InitName As String, ByVal Index_MonitorValue As UInt16, ByVal CurBigconfig As BigConfig)
        Dim ValidTextFlag As Boolean
        Dim CurLangName As String

        ' Reads a name starting at word Index_Word1 of the configuration; an empty result falls
        ' back to InitName.
        CurLangName = Mod_WriteFont.stringFromConfig(CurBigconfig, Index_Word1, 10, True)
        ' Converting the length to Boolean makes zero False and any other length True.
        ValidTextFlag = Len(CurLangName)
        If ValidTextFlag = False Then
            LblName.Text = InitName
        Else
            LblName.Text = CurLangName
        End If
        ' The channel's own entry selects the display type: 1 temperature, 2 pressure, 3
        ' percentage; other codes show "****".
        Select Case CurBigconfig.ConfigList(SetIndex).ModValue
            Case 0
                '传感器不输入,显示-
                LblName.Enabled = False
                LblValue.Enabled = False
                LblValue.Text = "---"
                Exit Sub
            Case 1
                If RealTimeData(Index_MonitorValue) = &H7FFF Then
                    LblValue.Text = "++++°C,++++°F"
                ElseIf RealTimeData(Index_MonitorValue) = &H7FFE Then
                    LblValue.Text = "####°C,####°F"
                    '显示正常值
                Else
                    ' Whole degrees: if Cint16 gives -5, this shows "-5°C," and 32-9=23 gives
                    ' "23°F".
                    LblValue.Text = SharedFun.Cint16(RealTimeData(Index_MonitorValue)) & "°C," & Format(32 + SharedFun.Cint16(RealTimeData(Index_MonitorValue)) * 1.8, "0") & "°F"
                End If
            Case 2
                If RealTimeData(Index_MonitorValue) = &H7FFF Then
                    LblValue.Text = "++++kPa,++++bar,++++psi"
                ElseIf RealTimeData(Index_MonitorValue) = &H7FFE Then
                    LblValue.Text = "####kPa,####bar,####psi"
                Else
                    ' The raw value is used as kPa: 250 shows "250kPa,2.50bar,36.25psi".
                    LblValue.Text = RealTimeData(Index_MonitorValue) & "kPa," & Format(RealTimeData(Index_MonitorValue) / 100.0, "0.00") & "bar," & Format(RealTimeData(Index_MonitorValue) * 0.145, "0.00") & "psi"
                End If
            Case 3
                If RealTimeData(Index_MonitorValue) = &H7FFF Then
                    LblValue.Text = "++++%"
                ElseIf RealTimeData(Index_MonitorValue) = &H7FFE Then
                    LblValue.Text = "####%"
                Else
                    LblValue.Text = RealTimeData(Index_MonitorValue) & "%"
                End If
            Case Else
                LblValue.Text = "****"
        End Select
        ' Reached from every case except 0, re-enabling labels that an earlier tick may have
        ' disabled.
        LblName.Enabled = True
        LblValue.Enabled = True

    End Sub

End Class
