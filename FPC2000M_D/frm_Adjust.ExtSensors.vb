' Computes calibration words from an entered target value, a live reading in RealTimeData and the
' current calibration value, then queues them in JZDataBuf for writing. Per channel, sensor type 1
' or 2 yields a ratio coefficient kept within 700..1300, and any other type yields a signed offset
' kept within ±200. A nonzero ComCmd.WriteJZData marks a pending write and holds its target
' address. Every handler returns at once while it is nonzero, so JZDataBuf is never rebuilt under
' a pending request. Button7 sets five channels under Addr_9000, Button15 and Button14 each set
' one channel under Addr_9200, and Button10 resets those six Addr_9200 slots.
Imports NorleNix.Common
Imports NorleNix.SharedFun

Partial Public Class frm_Adjust
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Target inputs: NumericUpDown7 feeds Button7's first channel, NumericUpDown11 feeds Button15
    ''' and NumericUpDown10 feeds Button14.
    ''' </summary>
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown

    ''' <summary>
    ''' Sensor-type selectors, where 1 and 2 pick a ratio from different calibration slots and
    ''' anything else picks an offset. RSensorType drives Button7's first channel, ExtRSensorType
    ''' drives Button15 and ExtRSensorType2 drives Button14.
    ''' </summary>
    Dim RSensorType As UInt16
    Dim ExtRSensorType As UInt16
    Dim ExtRSensorType2 As UInt16
#Region "电压"
    ''' <summary>
    ''' Builds all 15 slots for five channels and queues one write, even when some channels are
    ''' rejected.
    ''' </summary>
    Private Sub Button7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        '写电压校准
        ReDim JZDataBuf(14)
        ' 65535 marks a slot to skip. A slot keeps it when its channel's sensor type did not
        ' choose it, its reading was zero or its range check failed.
        For i As Integer = 0 To 14
            JZDataBuf(i) = 65535
        Next
        ' Channel n (0..4) owns three slots: type 1 fills slot n, type 2 fills slot n+5 and other
        ' types fill slot n+10, so only one of the three is set.
        If RSensorType = 1 Then
            ' A zero reading would divide by zero, so the slot keeps 65535.
            If RealTimeData(10) = 0 Then
                JZDataBuf(0) = 65535
            Else
                ' Example: target 220, current coefficient JZSJData(1) = 1000 and reading 20000
                ' give 220*100*1000/20000 = 1100.
                JZDataBuf(0) = NumericUpDown7.Value * 100 * JZSJData(1) / RealTimeData(10)
                ' Limits the new coefficient to 700..1300. Outside that range the slot reverts to
                ' 65535 and the error provider marks the input.
                If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                    JZDataBuf(0) = 65535
                    Err.SetIconAlignment(Me.NumericUpDown7, ErrorIconAlignment.MiddleLeft)
                    Err.SetError(Me.NumericUpDown7, Info(info_Text.误差太大_不能写入))
                End If
            End If
        ElseIf RSensorType = 2 Then
            If RealTimeData(10) = 0 Then
                JZDataBuf(5) = 65535
            Else
                JZDataBuf(5) = NumericUpDown7.Value * 100 * JZSJData(6) / RealTimeData(10)
                If JZDataBuf(5) < 700 Or JZDataBuf(5) > 1300 Then
                    JZDataBuf(5) = 65535
                    Err.SetIconAlignment(Me.NumericUpDown7, ErrorIconAlignment.MiddleLeft)
                    Err.SetError(Me.NumericUpDown7, Info(info_Text.误差太大_不能写入))
                End If
            End If
        Else
            ' Example of an offset: target 12.3 gives 123, and with a reading of 118 and a current
            ' offset of 5 the result is 123-118+5 = 10.
            JZDataBuf(10) = Cuint16(Cint16(NumericUpDown7.Value * 10) - Cint16(RealTimeData(10)) + Cint16(JZSJData(11)))
            ' Read back through Cint16 so the ±200 limit applies to the signed value, not the
            ' unsigned slot.
            If Cint16(JZDataBuf(10)) > 200 Or Cint16(JZDataBuf(10)) < -200 Then
                JZDataBuf(10) = 65535
                Err.SetIconAlignment(Me.NumericUpDown7, ErrorIconAlignment.MiddleLeft)
                Err.SetError(Me.NumericUpDown7, Info(info_Text.误差太大_不能写入))
            End If
        End If

        ' Channel 2 repeats the pattern with NumericUpDown4, RealTimeData(12), JZSJData(2/7/12)
        ' and slots 1/6/11.
        If RSensorType2 = 1 Then
            If RealTimeData(12) = 0 Then
                JZDataBuf(1) = 65535
            Else
                JZDataBuf(1) = NumericUpDown4.Value * 100 * JZSJData(2) / RealTimeData(12)
                If JZDataBuf(1) < 700 Or JZDataBuf(1) > 1300 Then
                    JZDataBuf(1) = 65535
                    Err.SetIconAlignment(Me.NumericUpDown4, ErrorIconAlignment.MiddleLeft)
                    Err.SetError(Me.NumericUpDown4, Info(info_Text.误差太大_不能写入))
                End If
            End If
        ElseIf RSensorType2 = 2 Then
            If RealTimeData(12) = 0 Then
                JZDataBuf(6) = 65535
            Else
                JZDataBuf(6) = NumericUpDown4.Value * 100 * JZSJData(7) / RealTimeData(12)
                If JZDataBuf(6) < 700 Or JZDataBuf(6) > 1300 Then
                    JZDataBuf(6) = 65535
                    Err.SetIconAlignment(Me.NumericUpDown4, ErrorIconAlignment.MiddleLeft)
                    Err.SetError(Me.NumericUpDown4, Info(info_Text.误差太大_不能写入))
                End If
            End If
        Else
            JZDataBuf(11) = Cuint16(Cint16(NumericUpDown4.Value * 10) - Cint16(RealTimeData(12)) + Cint16(JZSJData(12)))
            If Cint16(JZDataBuf(11)) > 200 Or Cint16(JZDataBuf(11)) < -200 Then
                JZDataBuf(11) = 65535
                Err.SetIconAlignment(Me.NumericUpDown4, ErrorIconAlignment.MiddleLeft)
                Err.SetError(Me.NumericUpDown4, Info(info_Text.误差太大_不能写入))
            End If
        End If

        ' Channel 3 uses NumericUpDown5, RealTimeData(14), JZSJData(3/8/13) and slots 2/7/12.
        If RSensorType3 = 1 Then
            If RealTimeData(14) = 0 Then
                JZDataBuf(2) = 65535
            Else
                JZDataBuf(2) = NumericUpDown5.Value * 100 * JZSJData(3) / RealTimeData(14)
                If JZDataBuf(2) < 700 Or JZDataBuf(2) > 1300 Then
                    JZDataBuf(2) = 65535
                    Err.SetIconAlignment(Me.NumericUpDown5, ErrorIconAlignment.MiddleLeft)
                    Err.SetError(Me.NumericUpDown5, Info(info_Text.误差太大_不能写入))
                End If
            End If
        ElseIf RSensorType3 = 2 Then
            If RealTimeData(14) = 0 Then
                JZDataBuf(7) = 65535
            Else
                JZDataBuf(7) = NumericUpDown5.Value * 100 * JZSJData(8) / RealTimeData(14)
                If JZDataBuf(7) < 700 Or JZDataBuf(7) > 1300 Then
                    JZDataBuf(7) = 65535
                    Err.SetIconAlignment(Me.NumericUpDown5, ErrorIconAlignment.MiddleLeft)
                    Err.SetError(Me.NumericUpDown5, Info(info_Text.误差太大_不能写入))
                End If
            End If
        Else
            JZDataBuf(12) = Cuint16(Cint16(NumericUpDown5.Value * 10) - Cint16(RealTimeData(14)) + Cint16(JZSJData(13)))
            If Cint16(JZDataBuf(12)) > 200 Or Cint16(JZDataBuf(12)) < -200 Then
                JZDataBuf(12) = 65535
                Err.SetIconAlignment(Me.NumericUpDown5, ErrorIconAlignment.MiddleLeft)
                Err.SetError(Me.NumericUpDown5, Info(info_Text.误差太大_不能写入))
            End If
        End If

        ' Channel 4 uses NumericUpDown6, RealTimeData(16), JZSJData(4/9/14) and slots 3/8/13.
        If RSensorType4 = 1 Then
            If RealTimeData(16) = 0 Then
                JZDataBuf(3) = 65535
            Else
                JZDataBuf(3) = NumericUpDown6.Value * 100 * JZSJData(4) / RealTimeData(16)
                If JZDataBuf(3) < 700 Or JZDataBuf(3) > 1300 Then
                    JZDataBuf(3) = 65535
                    Err.SetIconAlignment(Me.NumericUpDown6, ErrorIconAlignment.MiddleLeft)
                    Err.SetError(Me.NumericUpDown6, Info(info_Text.误差太大_不能写入))
                End If
            End If
        ElseIf RSensorType4 = 2 Then
            If RealTimeData(16) = 0 Then
                JZDataBuf(8) = 65535
            Else
                JZDataBuf(8) = NumericUpDown6.Value * 100 * JZSJData(9) / RealTimeData(16)
                If JZDataBuf(8) < 700 Or JZDataBuf(8) > 1300 Then
                    JZDataBuf(8) = 65535
                    Err.SetIconAlignment(Me.NumericUpDown6, ErrorIconAlignment.MiddleLeft)
                    Err.SetError(Me.NumericUpDown6, Info(info_Text.误差太大_不能写入))
                End If
            End If
        Else
            JZDataBuf(13) = Cuint16(Cint16(NumericUpDown6.Value * 10) - Cint16(RealTimeData(16)) + Cint16(JZSJData(14)))
            If Cint16(JZDataBuf(13)) > 200 Or Cint16(JZDataBuf(13)) < -200 Then
                JZDataBuf(13) = 65535
                Err.SetIconAlignment(Me.NumericUpDown6, ErrorIconAlignment.MiddleLeft)
                Err.SetError(Me.NumericUpDown6, Info(info_Text.误差太大_不能写入))
            End If
        End If

        ' Channel 5 uses NumericUpDown26, RealTimeData(18), JZSJData(5/10/15) and slots 4/9/14.
        If RSensorType5 = 1 Then
            If RealTimeData(18) = 0 Then
                JZDataBuf(4) = 65535
            Else
                JZDataBuf(4) = NumericUpDown26.Value * 100 * JZSJData(5) / RealTimeData(18)
                If JZDataBuf(4) < 700 Or JZDataBuf(4) > 1300 Then
                    JZDataBuf(4) = 65535
                    Err.SetIconAlignment(Me.NumericUpDown26, ErrorIconAlignment.MiddleLeft)
                    Err.SetError(Me.NumericUpDown26, Info(info_Text.误差太大_不能写入))
                End If
            End If
        ElseIf RSensorType5 = 2 Then
            If RealTimeData(18) = 0 Then
                JZDataBuf(9) = 65535
            Else
                JZDataBuf(9) = NumericUpDown26.Value * 100 * JZSJData(10) / RealTimeData(18)
                If JZDataBuf(9) < 700 Or JZDataBuf(9) > 1300 Then
                    JZDataBuf(9) = 65535
                    Err.SetIconAlignment(Me.NumericUpDown26, ErrorIconAlignment.MiddleLeft)
                    Err.SetError(Me.NumericUpDown26, Info(info_Text.误差太大_不能写入))
                End If
            End If
        Else
            JZDataBuf(14) = Cuint16(Cint16(NumericUpDown26.Value * 10) - Cint16(RealTimeData(18)) + Cint16(JZSJData(15)))
            If Cint16(JZDataBuf(14)) > 200 Or Cint16(JZDataBuf(14)) < -200 Then
                JZDataBuf(14) = 65535
                Err.SetIconAlignment(Me.NumericUpDown26, ErrorIconAlignment.MiddleLeft)
                Err.SetError(Me.NumericUpDown26, Info(info_Text.误差太大_不能写入))
            End If
        End If
        ' Setting the field last makes it nonzero only after all 15 slots are final, which queues
        ' the write at Addr_9000 + 1.
        ComCmd.WriteJZData = CUInt(1 + Addr_9000)
    End Sub


    ''' <summary>
    ''' Calibrates one channel from NumericUpDown11 and RealTimeData(20) and queues one word at
    ''' Addr_9200 plus 0, 2 or 4, depending on ExtRSensorType.
    ''' </summary>
    Private Sub Button15_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        ' A zero reading would be the divisor of the ratio, so nothing is done.
        If RealTimeData(20) = 0 Then Exit Sub
        ' A companion reading of 32767 or 65535 also stops the handler before anything is built.
        If RealTimeData(21) = 32767 Or RealTimeData(21) = 65535 Then Exit Sub
        ' A single word, because the offset added to Addr_9200 picks the slot instead of a
        ' position in the buffer.
        ReDim JZDataBuf(0)
        If ExtRSensorType = 1 Then
            ' Uses JZSJDataShow as the current value. Here slot 0 is this channel's type-1
            ' coefficient, 2 its type-2 coefficient and 4 its offset.
            JZDataBuf(0) = NumericUpDown11.Value * 100 * JZSJDataShow(0) / RealTimeData(20)
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                ' Unlike Button7, an out-of-range value shows a message and returns. WriteJZData
                ' stays 0, so nothing is queued.
                MsgBox(Common_FPC2000M_D.Info(ParaSet_FPC2000M_D.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_FPC2000M_D.Info(ParaSet_FPC2000M_D.info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = CUInt(0 + Addr_9200)
        ElseIf ExtRSensorType = 2 Then
            JZDataBuf(0) = NumericUpDown11.Value * 100 * JZSJDataShow(2) / RealTimeData(20)
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Common_FPC2000M_D.Info(ParaSet_FPC2000M_D.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_FPC2000M_D.Info(ParaSet_FPC2000M_D.info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = CUInt(2 + Addr_9200)
        Else
            ' Example: target 5.0 gives 50, and with a reading of 40 and a current offset of 3 the
            ' result is 50-40+3 = 13, inside ±200.
            JZDataBuf(0) = Cuint16(Cint16(NumericUpDown11.Value * 10) - Cint16(RealTimeData(20)) + Cint16(JZSJDataShow(4)))
            If Cint16(JZDataBuf(0)) > 200 Or Cint16(JZDataBuf(0)) < -200 Then
                MsgBox(Common_FPC2000M_D.Info(ParaSet_FPC2000M_D.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_FPC2000M_D.Info(ParaSet_FPC2000M_D.info_Text.提示))
                Exit Sub
            End If
            ' AdjustD is set only on the offset path, before the write is queued.
            AdjustD = True
            ComCmd.WriteJZData = CUInt(4 + Addr_9200)
        End If
    End Sub

    ''' <summary>
    ''' Same logic as Button15 for the second channel, using NumericUpDown10, RealTimeData(22/23),
    ''' JZSJDataShow(1/3/5) and addresses Addr_9200 plus 1, 3 or 5.
    ''' </summary>
    Private Sub Button14_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        If RealTimeData(22) = 0 Then Exit Sub
        If RealTimeData(23) = 32767 Or RealTimeData(23) = 65535 Then Exit Sub
        ReDim JZDataBuf(0)
        If ExtRSensorType2 = 1 Then
            JZDataBuf(0) = NumericUpDown10.Value * 100 * JZSJDataShow(1) / RealTimeData(22)
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Common_FPC2000M_D.Info(ParaSet_FPC2000M_D.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_FPC2000M_D.Info(ParaSet_FPC2000M_D.info_Text.提示))
                Exit Sub
            End If

            ComCmd.WriteJZData = CUInt(1 + Addr_9200)
        ElseIf ExtRSensorType2 = 2 Then
            JZDataBuf(0) = NumericUpDown10.Value * 100 * JZSJDataShow(3) / RealTimeData(22)
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Common_FPC2000M_D.Info(ParaSet_FPC2000M_D.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_FPC2000M_D.Info(ParaSet_FPC2000M_D.info_Text.提示))
                Exit Sub
            End If
            ComCmd.WriteJZData = CUInt(3 + Addr_9200)
        Else
            JZDataBuf(0) = Cuint16(Cint16(NumericUpDown10.Value * 10) - Cint16(RealTimeData(22)) + Cint16(JZSJDataShow(5)))
            If Cint16(JZDataBuf(0)) > 200 Or Cint16(JZDataBuf(0)) < -200 Then
                MsgBox(Common_FPC2000M_D.Info(ParaSet_FPC2000M_D.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common_FPC2000M_D.Info(ParaSet_FPC2000M_D.info_Text.提示))
                Exit Sub
            End If
            AdjustD = True
            ComCmd.WriteJZData = CUInt(5 + Addr_9200)
        End If
    End Sub


#End Region
    ''' <summary>
    ''' Queues six words from Addr_9200 + 0, covering offsets 0..5, which are the six slots Button15
    ''' and Button14 write.
    ''' </summary>
    Private Sub Button10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If ComCmd.WriteJZData <> 0 Then Exit Sub
        '写阻值校准
        ReDim JZDataBuf(5)
        ' Offsets 0..3 are the ratio slots of both channels. 1000 is the centre of the accepted
        ' 700..1300 range.
        For i As Integer = 0 To 3
            JZDataBuf(i) = 1000
        Next
        ' Offsets 4 and 5 are the offset slots, and 0 there means no added correction.
        For i As Integer = 4 To 5
            JZDataBuf(i) = 0
        Next
        AdjustD = True
        ComCmd.WriteJZData = CUInt(0 + Addr_9200 + 0)
        ' Removes all error marks the error provider placed on the inputs.
        Err.Clear()
    End Sub
End Class
