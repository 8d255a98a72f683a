Partial Public Class Frm_Calibrate_AIN24
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' Timer1 is the only refresh source for the readings on this form. Its Tick handler both
    ''' redraws the labels and switches the GroupBox7 buttons on or off.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Err1 As System.Windows.Forms.ErrorProvider
    ''' <summary>
    ''' CheckBox1 is read on every tick and has no handler of its own. Changing it alters how
    ''' channels 14 to 18 are shown from the next tick on.
    ''' </summary>
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown25 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label

#Region "窗体事件与初始化"

    ''' <summary>
    ''' Enabling Timer1 starts the periodic refresh, so until the first tick the labels and buttons
    ''' keep their designer state. WorkNum is a shared value outside this class, set to 1 each time
    ''' the form loads.
    ''' </summary>
    Private Sub Frm_Calibrate_AIN24_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
        WorkNum = 1
    End Sub


    ''' <summary>
    ''' Only reads the shared arrays RealTimeData, AIN24_RValue and AIN24_15_19 and writes nothing
    ''' back. Whatever fills those arrays must run elsewhere for the labels to change.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The buttons in GroupBox7 are enabled or disabled again on every tick, so they follow the
        ' configured state soon after it changes.
        If RealTimeData(170) = 2596 Then '已经配置
            Dim temp1 As Object
            ' Only direct children of GroupBox7 are walked, and the exact type test matches plain
            ' Button controls, not controls of a derived type. Buttons inside nested containers or
            ' subclassed buttons are left as they are.
            For Each temp1 In Me.GroupBox7.Controls
                If temp1.GetType Is GetType(System.Windows.Forms.Button) Then
                    DirectCast(temp1, Button).Enabled = True
                End If
            Next
            ' Channels 0 to 13 are shown with two decimals, and channels 14 to 23 with one.
            Label47.Text = GetValue(AIN24_RValue(0), 2)
            Label21.Text = GetValue(AIN24_RValue(1), 2)
            Label19.Text = GetValue(AIN24_RValue(2), 2)
            Label65.Text = GetValue(AIN24_RValue(3), 2)
            Label68.Text = GetValue(AIN24_RValue(4), 2)

            Label2.Text = GetValue(AIN24_RValue(5), 2)
            Label4.Text = GetValue(AIN24_RValue(6), 2)

            Label8.Text = GetValue(AIN24_RValue(7), 2)
            Label9.Text = GetValue(AIN24_RValue(8), 2)
            Label10.Text = GetValue(AIN24_RValue(9), 2)

            Label12.Text = GetValue(AIN24_RValue(10), 2)
            Label16.Text = GetValue(AIN24_RValue(11), 2)
            Label14.Text = GetValue(AIN24_RValue(12), 2)

            Label27.Text = GetValue(AIN24_RValue(13), 2)
            ' With 4-wire chosen, channels 14 to 18 show resistance computed from AIN24_15_19
            ' entries 5 to 9 instead of the values in AIN24_RValue.
            If CheckBox1.Checked() Then '选择为4线
                ' Get_Value(5) reads AIN24_15_19(5) for channel 14, so entries 5 to 9 line up with
                ' channels 14 to 18 in order.
                Label36.Text = GetValue(Get_Value(5), 1)
                Label38.Text = GetValue(Get_Value(6), 1)
                Label40.Text = GetValue(Get_Value(7), 1)
                Label24.Text = GetValue(Get_Value(8), 1)
                Label30.Text = GetValue(Get_Value(9), 1)
            Else
                Label36.Text = GetValue(AIN24_RValue(14), 1)
                Label38.Text = GetValue(AIN24_RValue(15), 1)
                Label40.Text = GetValue(AIN24_RValue(16), 1)
                Label24.Text = GetValue(AIN24_RValue(17), 1)
                Label30.Text = GetValue(AIN24_RValue(18), 1)
            End If

            ' Channels 19 to 23 come from AIN24_RValue whatever CheckBox1 says.
            Label39.Text = GetValue(AIN24_RValue(19), 1)
            Label41.Text = GetValue(AIN24_RValue(20), 1)
            Label42.Text = GetValue(AIN24_RValue(21), 1)
            Label23.Text = GetValue(AIN24_RValue(22), 1)
            Label29.Text = GetValue(AIN24_RValue(23), 1)

        Else
            ' No label is rewritten in this branch. Each keeps the last text shown while
            ' configured, or its designer text if the configured state was never seen.
            Dim temp1 As Object
            For Each temp1 In Me.GroupBox7.Controls
                If temp1.GetType Is GetType(System.Windows.Forms.Button) Then
                    DirectCast(temp1, Button).Enabled = False
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' In VB, value / 10 and value / 100 are floating division, and Format rounds to the given
    ''' decimals. So 1235 with PointNum 1 gives "123.5", and 5 with PointNum 2 gives "0.05". Values
    ''' above the two markers, 32768 to 65535, are scaled like any other.
    ''' </summary>
    Private Function GetValue(ByVal value As UInt16, Optional ByVal PointNum As Integer = 1) As String
        Const INVALID_VALUE As UInt16 = &H7FFF
        Const VALUE_SMALL As UInt16 = &H7FFE
        ' Both markers are tested before scaling so they never show up as scaled numbers such as
        ' 3276.7.
        If (value = INVALID_VALUE) Then
            Return "++++"
        ElseIf (value = VALUE_SMALL) Then
            Return "####"
        Else
            If PointNum = 1 Then
                ' Example: 1234 gives "123.4" here and "12.34" with PointNum 2.
                Return Format(value / 10, "0.0")
            ElseIf PointNum = 2 Then
                Return Format(value / 100, "0.00")
            Else
                ' Any other PointNum divides by 10^PointNum but still formats with two decimals.
                Return Format(value / (10 ^ PointNum), "0.00")
            End If
        End If
    End Function
#End Region

    ''' <summary>
    ''' num must be a valid index of AIN24_15_19, or the array access throws; Timer1_Tick passes 5
    ''' to 9. The raw entry goes through Get_3LinePT100Res, and the result is in tenths, meant for
    ''' GetValue with one decimal.
    ''' </summary>
    Private Function Get_Value(ByVal num As Byte) As UInt16
        Return Get_3LinePT100Res(AIN24_15_19(num))
    End Function

    ''' <summary>
    ''' The result is in tenths of the shown unit. A reading of 0 gives 0 × 33000 ÷ 40950 + 510 =
    ''' 510, shown as "51.0".
    ''' </summary>
    Private Function Get_3LinePT100Res(ByVal Ad As UInt16) As UInt16
        ' Readings above 9200 are capped at 10000, which GetValue shows as "1000.0" rather than as
        ' either marker.
        If Cint16(Ad) > 9200 Then
            Return 10000
        Else
            ' Example: 4095 gives 4095 × 33000 ÷ 36855 + 510 = 4176.67, rounded to 4177 and shown
            ' as "417.7".
            Return Cuint16(CShort(Cint16(Ad) * 33000 / (40950 - Cint16(Ad)) + 510))
        End If
    End Function

#Region "矫正点相关按钮"

    ''' <summary>
    ''' Each of these six handlers writes the correction for one channel, index 0 to 5. They differ
    ''' only in the input box they read and in the request code, &amp;H2710 to &amp;H2715.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        ' A nonzero request means an earlier write is still pending. Leaving here keeps JZDataBuf
        ' from being replaced while that write waits.
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ' ReDim without Preserve makes a fresh one-element array, so any value left from a refused
        ' attempt is discarded.
        ReDim JZDataBuf(0)
        ' The whole quotient is worked in Decimal, so no floating rounding enters before
        ' Convert.ToUInt32 rounds once. If the quotient is negative or too large for UInt32, that
        ' conversion throws, and the Catch leaves with no message and no request.
        Try
            ' New factor = target × 100 × current factor ÷ reading. The divisor is never below 1,
            ' so a zero reading cannot divide by zero, and for readings of 1 or more it equals the
            ' reading. Example: target 25.00, factor 1000 and reading 2400 give 2500 × 1000 ÷ 2400
            ' = 1041.67, stored as 1042.
            JZDataBuf(0) = Convert.ToUInt32(Decimal.Divide(Decimal.Multiply(Decimal.Multiply(NumericUpDown20.Value, 100), AIN24_RXishu(0)), Math.Abs(AIN24_RValue(0) - 1) + 1))
            ' Factors outside 700 to 1300 are refused and nothing is sent.
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                ' After a refusal JZDataBuf still holds the rejected factor, but WriteJZData stays
                ' as it was, so no request code is set for it.
                MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ' This is set only after JZDataBuf holds a value that passed the range check.
        ComCmd.WriteJZData = &H2710
    End Sub

    ''' <summary>
    ''' Channel 1, read from NumericUpDown11, with request &amp;H2711. The six handlers share
    ''' WriteJZData and JZDataBuf, so a pending request from any of them blocks all the others.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            JZDataBuf(0) = Convert.ToUInt32(Decimal.Divide(Decimal.Multiply(Decimal.Multiply(NumericUpDown11.Value, 100), AIN24_RXishu(1)), Math.Abs(AIN24_RValue(1) - 1) + 1))
            ' The range applies to the new factor itself, not to its change from AIN24_RXishu(1).
            ' Example: target 25.00, factor 1000 and reading 1800 give 2500 × 1000 ÷ 1800 =
            ' 1388.89, stored as 1389 and refused.
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ' Set last, only after the range check passes, as in Button26_Click.
        ComCmd.WriteJZData = &H2711
    End Sub

    ''' <summary>
    ''' Channel 2, read from NumericUpDown10, with request &amp;H2712.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            JZDataBuf(0) = Convert.ToUInt32(Decimal.Divide(Decimal.Multiply(Decimal.Multiply(NumericUpDown10.Value, 100), AIN24_RXishu(2)), Math.Abs(AIN24_RValue(2) - 1) + 1))
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ComCmd.WriteJZData = &H2712
    End Sub

    ''' <summary>
    ''' Channel 3, read from NumericUpDown13, with request &amp;H2713.
    ''' </summary>
    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            JZDataBuf(0) = Convert.ToUInt32(Decimal.Divide(Decimal.Multiply(Decimal.Multiply(NumericUpDown13.Value, 100), AIN24_RXishu(3)), Math.Abs(AIN24_RValue(3) - 1) + 1))
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ComCmd.WriteJZData = &H2713
    End Sub

    ''' <summary>
    ''' Channel 4, read from NumericUpDown14, with request &amp;H2714.
    ''' </summary>
    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button45.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            JZDataBuf(0) = Convert.ToUInt32(Decimal.Divide(Decimal.Multiply(Decimal.Multiply(NumericUpDown14.Value, 100), AIN24_RXishu(4)), Math.Abs(AIN24_RValue(4) - 1) + 1))
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ComCmd.WriteJZData = &H2714
    End Sub

    ''' <summary>
    ''' Channel 5, read from NumericUpDown1, with request &amp;H2715. The input box numbers do not
    ''' follow channel order, so match each box to its handler before changing one.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            ' The reading and factor come from index 5 of AIN24_RValue and AIN24_RXishu. That is
            ' the same channel Timer1_Tick shows in Label2, so the operator compares the target
            ' against that label.
            JZDataBuf(0) = Convert.ToUInt32(Decimal.Divide(Decimal.Multiply(Decimal.Multiply(NumericUpDown1.Value, 100), AIN24_RXishu(5)), Math.Abs(AIN24_RValue(5) - 1) + 1))
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ComCmd.WriteJZData = &H2715
    End Sub

#End Region

End Class
