' Calibrates four sensor channels and a 4-20mA output through shared command state in
' NorleNix.Common. Loading the form sets the shared read flags and starts a timer, and closing it
' clears them again. On each tick with no comms error, if RealTimeData(170) holds 3585, the timer
' copies four coefficients and four readings into this form's arrays and shows the readings in
' tenths. Each button fills JZDataBuf and then sets ComCmd.WriteJZData to a nonzero code that
' selects the write. While that code is above zero, every button handler returns without touching
' the buffer.
Imports System.Data.DataTable
Imports System.Data.DataColumn
Imports NorleNix.Common
Public Class Frm_Calibrate_E01

    ''' <summary>
    ''' Coefficients for channels 0-3, copied from E01_RXishu(2..5) on each matching tick. They stay
    ''' zero until the first 3585 frame arrives, and they feed the offset check in the per-channel
    ''' Set handlers.
    ''' </summary>
    Dim ReadXiShu(3) As UShort
    ''' <summary>
    ''' Readings for channels 0-3 in tenths, copied from E01_RValue(5..8). 32767 and 65535 are
    ''' marker values shown as "+ + +" and "x x x", and Button27_Click treats those and 0 as no
    ''' reading.
    ''' </summary>
    Dim ReadValue(3) As UShort

    ''' <summary>
    ''' Undoes the Load handler: stops the timer and clears the three read flags it set.
    ''' </summary>
    Private Sub Frm_Calibrate_MultiSet_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        NorleNix.Common.ComCmd.ReadExpJZData = False
        NorleNix.Common.ComCmd.ReadMonitorData = False
        NorleNix.Common.ComCmd.ReadJZData = False
    End Sub

    Private Sub Frm_Calibrate_MultiSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Linguister()

        Timer1.Enabled = True
        NorleNix.Common.ComCmd.ReadExpJZData = True
        NorleNix.Common.ComCmd.ReadMonitorData = True
        NorleNix.Common.ComCmd.ReadJZData = True
        ' ReadUcode is cleared here and again on every tick that has no comms error.
        ComCmd.ReadUcode = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Nothing is refreshed while ComData_Err is set, so the labels keep their last text.
        If NorleNix.Common.ComData_Err Then
        Else
            ComCmd.ReadUcode = False
            ' Only frames tagged 3585 carry this form's data; any other value leaves the arrays
            ' and labels as they were.
            If (RealTimeData(170) = 3585) Then  '0x0E01
                ReadXiShu(0) = E01_RXishu(2)
                ReadXiShu(1) = E01_RXishu(3)
                ReadXiShu(2) = E01_RXishu(4)
                ReadXiShu(3) = E01_RXishu(5)

                ReadValue(0) = E01_RValue(5)
                ReadValue(1) = E01_RValue(6)
                ReadValue(2) = E01_RValue(7)
                ReadValue(3) = E01_RValue(8)

                ' Readings are in tenths, so 253 shows as 25.3; the two marker values get symbols
                ' instead of a number.
                If ReadValue(0) = 32767 Then
                    Label47.Text = "+ + +"
                ElseIf ReadValue(0) = 65535 Then
                    Label47.Text = "x x x"
                Else
                    Label47.Text = Format(ReadValue(0) / 10, "#0.0")

                End If

                ' Same decoding for channel 1 into Label21; channel 2 goes to Label19 and channel
                ' 3 to Label65.
                If ReadValue(1) = 32767 Then
                    Label21.Text = "+ + +"
                ElseIf ReadValue(1) = 65535 Then
                    Label21.Text = "x x x"
                Else
                    Label21.Text = Format(ReadValue(1) / 10, "#0.0")

                End If

                If ReadValue(2) = 32767 Then
                    Label19.Text = "+ + +"
                ElseIf ReadValue(2) = 65535 Then
                    Label19.Text = "x x x"
                Else
                    Label19.Text = Format(ReadValue(2) / 10, "#0.0")

                End If


                If ReadValue(3) = 32767 Then
                    Label65.Text = "+ + +"
                ElseIf ReadValue(3) = 65535 Then
                    Label65.Text = "x x x"
                Else
                    Label65.Text = Format(ReadValue(3) / 10, "#0.0")

                End If
            Else

            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes channel 0 with command code 1, and is skipped while an earlier write code is still
    ''' pending.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub

        Try
            ReDim JZDataBuf(0)
            ' Offset is the target in tenths, minus the current reading, plus the stored
            ' coefficient. For example, target 25.0, reading 248 and coefficient 3 give 250 - 248
            ' + 3 = 5, which passes; a reading of 40 would give 213 and be refused.
            JZDataBuf(0) = NorleNix.SharedFun.Cuint16(NorleNix.SharedFun.Cint16(NumericUpDown20.Value * 10) - NorleNix.SharedFun.Cint16(ReadValue(0)) + NorleNix.SharedFun.Cint16(ReadXiShu(0)))

            ' Offsets of 200 or more in either direction (20.0 in display units) are rejected with
            ' the error-too-large message, and no code is set.
            If NorleNix.SharedFun.Cint16(JZDataBuf(0)) <= -200 Or NorleNix.SharedFun.Cint16(JZDataBuf(0)) >= 200 Then    '收集的有效数据
                MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
                Exit Sub
            End If

            ' The offset is used only for the check; the buffer is overwritten with the bare
            ' target in tenths before the code is set.
            JZDataBuf(0) = NorleNix.SharedFun.Cuint16(NorleNix.SharedFun.Cint16(NumericUpDown20.Value * 10))
            ' Set last, after the buffer is final.
            ComCmd.WriteJZData = 1

        Catch ex As Exception
            ' Any exception from the conversions or arithmetic lands here and shows the same
            ' message, leaving WriteJZData unchanged.
            MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
        End Try

    End Sub

    ''' <summary>
    ''' Same as Button26_Click for channel 1 (NumericUpDown11, ReadValue(1), ReadXiShu(1)), with
    ''' command code 2.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub

        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = NorleNix.SharedFun.Cuint16(NorleNix.SharedFun.Cint16(NumericUpDown11.Value * 10) - NorleNix.SharedFun.Cint16(ReadValue(1)) + NorleNix.SharedFun.Cint16(ReadXiShu(1)))

            If NorleNix.SharedFun.Cint16(JZDataBuf(0)) <= -200 Or NorleNix.SharedFun.Cint16(JZDataBuf(0)) >= 200 Then    '收集的有效数据
                MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
                Exit Sub
            End If

            JZDataBuf(0) = NorleNix.SharedFun.Cuint16(NorleNix.SharedFun.Cint16(NumericUpDown11.Value * 10))
            ComCmd.WriteJZData = 2


        Catch ex As Exception
            MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
        End Try

    End Sub

    ''' <summary>
    ''' Channel 2 variant using NumericUpDown10 and index 2, with command code 3.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub

        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = NorleNix.SharedFun.Cuint16(NorleNix.SharedFun.Cint16(NumericUpDown10.Value * 10) - NorleNix.SharedFun.Cint16(ReadValue(2)) + NorleNix.SharedFun.Cint16(ReadXiShu(2)))

            If NorleNix.SharedFun.Cint16(JZDataBuf(0)) <= -200 Or NorleNix.SharedFun.Cint16(JZDataBuf(0)) >= 200 Then    '收集的有效数据
                MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
                Exit Sub
            End If

            JZDataBuf(0) = NorleNix.SharedFun.Cuint16(NorleNix.SharedFun.Cint16(NumericUpDown10.Value * 10))
            ComCmd.WriteJZData = 3

        Catch ex As Exception
            MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
        End Try

    End Sub

    ''' <summary>
    ''' Channel 3 variant using NumericUpDown13 and index 3, with command code 4.
    ''' </summary>
    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub

        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = NorleNix.SharedFun.Cuint16(NorleNix.SharedFun.Cint16(NumericUpDown13.Value * 10) - NorleNix.SharedFun.Cint16(ReadValue(3)) + NorleNix.SharedFun.Cint16(ReadXiShu(3)))

            If NorleNix.SharedFun.Cint16(JZDataBuf(0)) <= -200 Or NorleNix.SharedFun.Cint16(JZDataBuf(0)) >= 200 Then    '收集的有效数据
                MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
                Exit Sub
            End If

            JZDataBuf(0) = NorleNix.SharedFun.Cuint16(NorleNix.SharedFun.Cint16(NumericUpDown13.Value * 10))
            ComCmd.WriteJZData = 4

        Catch ex As Exception
            MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
        End Try

    End Sub

    ''' <summary>
    ''' Writes the output calibration factor under command code 7, computed from the two values
    ''' entered for the two switched points.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub

        Try
            ReDim JZDataBuf(0)

            Dim AAA As Double = CDbl(NumericUpDown2.Value - NumericUpDown1.Value)
            ' Factor is 55535 divided by the span between the two entered values; for example,
            ' 1000 and 100 give 55535 / 900 = 61.7, stored as 62.
            Dim BBB As Double = 55535 / AAA
            ' Converting Double to UShort rounds to the nearest integer and throws
            ' OverflowException when the result is negative, above 65535 or infinite. That covers
            ' equal entries (span 0), a second value below the first, and spans below roughly
            ' 0.85; in each case the Catch shows the message.
            Dim CCC As UShort = BBB
            JZDataBuf(0) = CCC
            ComCmd.WriteJZData = 7

        Catch ex As Exception
            MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
        End Try
    End Sub

    ''' <summary>
    ''' Requests calibration point 1 with command code 5; the buffer holds the single value 1.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub

        ReDim JZDataBuf(0)
        JZDataBuf(0) = 1
        ComCmd.WriteJZData = 5

    End Sub

    ''' <summary>
    ''' Same as Button2_Click for point 2, with command code 6.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub

        ReDim JZDataBuf(0)
        JZDataBuf(0) = 1

        ComCmd.WriteJZData = 6
    End Sub

    ''' <summary>
    ''' Test output under command code 8; the entered value is sent scaled by 100, so 12.5 becomes
    ''' 1250.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = NumericUpDown3.Value * 100

        ComCmd.WriteJZData = 8
    End Sub

    ''' <summary>
    ''' Sets captions for Simplified Chinese, Traditional Chinese, or English for any other
    ''' language; only text changes, not values or layout.
    ''' </summary>
    Public Sub Linguister()
        If (NorleNix.Common.Language = NorleNix.Common._Language.简体中文) Then  'CHN
            GroupBox7.Text = "传感器系数"
            GroupBox1.Text = "4-20mA输出口校准"

            Label48.Text = "可编程 3"
            Label22.Text = "可编程 4"
            Label20.Text = "可编程 5"
            Label64.Text = "可编程 6"

            Button26.Text = "设置"
            Button11.Text = "设置"
            Button10.Text = "设置"
            Button44.Text = "设置"

            Button1.Text = "写入校准"
            Button2.Text = "切换校准点1"
            Button3.Text = "切换校准点2"
            Button4.Text = "测试输出"
            Button33.Text = "默认值"
            Button27.Text = "设置全部"
            Label67.Text = "请分别切换输入点,并记录下对应测量值"
            Label1.Text = "然后点击"" 写入校准"""
            Button5.Text = "默认值"

        ElseIf (NorleNix.Common.Language = NorleNix.Common._Language.繁体中文) Then    'For TW

            GroupBox7.Text = "傳感器系數"
            GroupBox1.Text = "4-20mA輸出口校準"

            Label48.Text = "可編程 3"
            Label22.Text = "可編程 4"
            Label20.Text = "可編程 5"
            Label64.Text = "可編程 6"

            Button26.Text = "設置"
            Button11.Text = "設置"
            Button10.Text = "設置"
            Button44.Text = "設置"

            Button1.Text = "寫入校準"
            Button2.Text = "切換校準點1"
            Button3.Text = "切換校準點2"
            Button4.Text = "測試輸出"
            Button33.Text = "默認值"
            Button27.Text = "設置全部"
            Label67.Text = "請分別切換輸入點,並記錄下對應測量值"
            Label1.Text = "然後點擊"" 寫入校準"""
            Button5.Text = "默認值"
        Else
            GroupBox7.Text = "Sensor Value"
            GroupBox1.Text = "4-20mA Output"

            Label48.Text = "Program 3"
            Label22.Text = "Program 4"
            Label20.Text = "Program 5"
            Label64.Text = "Program 6"

            Button26.Text = "Set"
            Button11.Text = "Set"
            Button10.Text = "Set"
            Button44.Text = "Set"

            Button1.Text = "Set Value"
            Button2.Text = "Switch Point 1"
            Button3.Text = "Switch Point 2"
            Button4.Text = "Test "
            Button33.Text = "Default"
            Button27.Text = "Set All"
            Label67.Text = "Please switch entrance point respectively, and write down corresponding measured value,"
            Label1.Text = "then click Write and Calibrate"
            Button5.Text = "Default"
        End If

    End Sub

    ''' <summary>
    ''' Writes all four targets at once under code 1, the same code Button26_Click uses, but with a
    ''' four-entry buffer and no offset check.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub

        ReDim JZDataBuf(3)

        JZDataBuf(0) = NorleNix.SharedFun.Cuint16(NorleNix.SharedFun.Cint16((NumericUpDown20.Value * 10)))
        JZDataBuf(1) = NorleNix.SharedFun.Cuint16(NorleNix.SharedFun.Cint16((NumericUpDown11.Value * 10)))
        JZDataBuf(2) = NorleNix.SharedFun.Cuint16(NorleNix.SharedFun.Cint16((NumericUpDown10.Value * 10)))
        JZDataBuf(3) = NorleNix.SharedFun.Cuint16(NorleNix.SharedFun.Cint16((NumericUpDown13.Value * 10)))

        ' A channel whose latest reading is 0, 65535 or 32767 gets 65535 instead of its target.
        ' Before the first 3585 frame every reading is 0, so all four would be sent as 65535.
        If (ReadValue(0) = 0) Or (ReadValue(0) = 65535) Or (ReadValue(0) = 32767) Then JZDataBuf(0) = 65535
        If (ReadValue(1) = 0) Or (ReadValue(1) = 65535) Or (ReadValue(1) = 32767) Then JZDataBuf(1) = 65535
        If (ReadValue(2) = 0) Or (ReadValue(2) = 65535) Or (ReadValue(2) = 32767) Then JZDataBuf(2) = 65535
        If (ReadValue(3) = 0) Or (ReadValue(3) = 65535) Or (ReadValue(3) = 32767) Then JZDataBuf(3) = 65535

        ComCmd.WriteJZData = 1
    End Sub

    ''' <summary>
    ''' Button33, captioned Default, sends command code 10 with a buffer value of 0.
    ''' </summary>
    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub

        ReDim JZDataBuf(0)
        JZDataBuf(0) = 0

        ComCmd.WriteJZData = 10
    End Sub


    ''' <summary>
    ''' Button5, also captioned Default, sends command code 11 with a buffer value of 0.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub

        ReDim JZDataBuf(0)
        JZDataBuf(0) = 0

        ComCmd.WriteJZData = 11
    End Sub

End Class
