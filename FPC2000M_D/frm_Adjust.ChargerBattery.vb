' Calibrates sensor channels from reference values typed into the form. Each handler either
' multiplies the entered value by a scale and the current coefficient and divides by the live
' reading in RealTimeData, or, for offset-type sensors, adds the gap between entered value and
' reading to the current offset. Results go into the shared JZDataBuf, with &HFFFF in any slot
' that is unreadable or rejected, and the handler then sets Common.ComCmd.WriteJZData to the
' target register address. A nonzero WriteJZData means a write is still pending, so every handler
' does nothing in that case. Ratio results are accepted only within 700 to 1300 and offsets within
' ±200, while the reset handlers write 1000 to a range of registers.
Imports NorleNix

Partial Public Class frm_Adjust
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reference inputs for the single channels: NumericUpDown3, 15, 12, 13, 8 and 9 pair, in that
    ''' order, with JZSJData 16 to 21 and RealTimeData 46 to 51.
    ''' </summary>
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown

    ''' <summary>
    ''' Builds a six-slot block for two external sensors, NumericUpDown11 against RealTimeData(20)
    ''' and NumericUpDown10 against RealTimeData(22), and queues it at Addr_9200; each sensor fills
    ''' only the slot chosen by its type (0 or 2, 1 or 3 for ratio types, 4 or 5 for offset), so the
    ''' other slots keep &amp;HFFFF.
    ''' </summary>
    Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim I As Integer
        ' Leaves the buffer untouched while an earlier block is still queued, since the pending
        ' write may still need it.
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub                                 ''有无发送命令
        ' Every slot starts as &HFFFF, the same value used below for rejected results, so slots
        ' not computed on this click carry that value too.
        ReDim JZDataBuf(5)
        For I = 0 To 5
            JZDataBuf(I) = &HFFFF                                               ''&HFFFF
        Next
        If ExtRSensorType = 1 Then
            ' A zero reading would divide by zero, so the slot stays &HFFFF.
            If RealTimeData(20) = 0 Then
                JZDataBuf(0) = &HFFFF
            Else
                ' Type 1 is a ratio with the entered value scaled by 100: for 2.00,
                ' JZSJDataShow(0) = 1000 and reading 196, 2*100*1000/196 = 1020.4, which CLng
                ' makes 1020, inside 700..1300.
                JZDataBuf(0) = CLng((NumericUpDown11.Value * 100 * JZSJDataShow(0)) / RealTimeData(20))
                ' A rejected result is marked on the input but does not stop the click; the block
                ' is still queued with &HFFFF in this slot.
                If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                    JZDataBuf(0) = &HFFFF
                    Err.SetIconAlignment(NumericUpDown11, ErrorIconAlignment.MiddleLeft)
                    Err.SetError(NumericUpDown11, Info(ParaSet_FPC2000M_D.info_Text.误差太大_不能写入))
                End If
            End If
        ElseIf ExtRSensorType = 2 Then
            If RealTimeData(20) = 0 Then
                JZDataBuf(2) = &HFFFF
            Else
                ' Type 2 uses the same ratio but keeps its coefficient in slot 2 with
                ' JZSJDataShow(2).
                JZDataBuf(2) = CLng((NumericUpDown11.Value * 100 * JZSJDataShow(2)) / RealTimeData(20))
                If JZDataBuf(2) < 700 Or JZDataBuf(2) > 1300 Then
                    JZDataBuf(2) = &HFFFF
                    Err.SetIconAlignment(NumericUpDown11, ErrorIconAlignment.MiddleLeft)
                    Err.SetError(NumericUpDown11, Info(ParaSet_FPC2000M_D.info_Text.误差太大_不能写入))
                End If
            End If
        Else
            ' Any other type is an offset: entered value times 10, minus the reading, plus the
            ' current offset; for 25.0, reading 240 and offset 5 this gives 250 - 240 + 5 = 15.
            JZDataBuf(4) = Cuint16(Cint16(CUShort(NumericUpDown11.Value * 10)) - Cint16(RealTimeData(20)) + Cint16(JZSJDataShow(4)))
            ' The offset is compared after Cint16 against -200..200, so 15 passes while 250 would
            ' be replaced by &HFFFF.
            If Cint16(JZDataBuf(4)) > 200 Or Cint16(JZDataBuf(4)) < -200 Then
                JZDataBuf(4) = &HFFFF
                Err.SetIconAlignment(NumericUpDown11, ErrorIconAlignment.MiddleLeft)
                Err.SetError(NumericUpDown11, Info(ParaSet_FPC2000M_D.info_Text.误差太大_不能写入))
            End If
        End If
        ' The second sensor repeats the three cases with NumericUpDown10, RealTimeData(22) and
        ' slots 1, 3 and 5.
        If ExtRSensorType2 = 1 Then
            If RealTimeData(22) = 0 Then
                JZDataBuf(1) = &HFFFF
            Else
                JZDataBuf(1) = CLng((NumericUpDown10.Value * 100 * JZSJDataShow(1)) / RealTimeData(22))
                If JZDataBuf(1) < 700 Or JZDataBuf(1) > 1300 Then
                    JZDataBuf(1) = &HFFFF
                    Err.SetIconAlignment(NumericUpDown10, ErrorIconAlignment.MiddleLeft)
                    Err.SetError(NumericUpDown10, Info(ParaSet_FPC2000M_D.info_Text.误差太大_不能写入))
                End If
            End If
        ElseIf ExtRSensorType2 = 2 Then
            If RealTimeData(22) = 0 Then
                JZDataBuf(3) = &HFFFF
            Else
                JZDataBuf(3) = CLng((NumericUpDown10.Value * 100 * JZSJDataShow(3)) / RealTimeData(22))
                If JZDataBuf(3) < 700 Or JZDataBuf(3) > 1300 Then
                    JZDataBuf(3) = &HFFFF
                    Err.SetIconAlignment(NumericUpDown10, ErrorIconAlignment.MiddleLeft)
                    Err.SetError(NumericUpDown10, Info(ParaSet_FPC2000M_D.info_Text.误差太大_不能写入))
                End If
            End If
        Else
            JZDataBuf(5) = Cuint16(Cint16(CUShort(NumericUpDown10.Value * 10)) - Cint16(RealTimeData(22)) + Cint16(JZSJDataShow(5)))
            If Cint16(JZDataBuf(5)) > 200 Or Cint16(JZDataBuf(5)) < -200 Then
                JZDataBuf(5) = &HFFFF
                Err.SetIconAlignment(NumericUpDown10, ErrorIconAlignment.MiddleLeft)
                Err.SetError(NumericUpDown10, Info(ParaSet_FPC2000M_D.info_Text.误差太大_不能写入))
            End If
        End If
        AdjustD = True
        ' Because a nonzero value marks the write as pending, it is set only after all six slots
        ' are final.
        Common.ComCmd.WriteJZData = 0 + Addr_9200
    End Sub

    ''' <summary>
    ''' Writes register 20 alone; exits when RealTimeData(50) is zero, so the division cannot fail,
    ''' or when a write is pending.
    ''' </summary>
    Private Sub Button18_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        If RealTimeData(50) = 0 Then Exit Sub
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub
        If RealTimeData(50) = 0 Then
            Exit Sub
        End If
        ReDim JZDataBuf(0)
        ' For NumericUpDown8 = 50.0, JZSJData(20) = 1000 and reading 490: 50*10*1000/490 = 1020.4,
        ' CLng gives 1020, which is accepted and queued at Addr_9000 + 20.
        JZDataBuf(0) = CLng((NumericUpDown8.Value * 10 * JZSJData(20)) / RealTimeData(50))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            Common.ComCmd.WriteJZData = 20 + Addr_9000
            Err.SetError(NumericUpDown8, "")
        Else
            ' Unlike the batch handlers, an out-of-range result here queues nothing and only shows
            ' a message box.
            MsgBox(Info(ParaSet_FPC2000M_D.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_FPC2000M_D.info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Same single-register write for register 18, using NumericUpDown12 and RealTimeData(48).
    ''' </summary>
    Private Sub Button17_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        If RealTimeData(48) = 0 Then Exit Sub
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub
        If RealTimeData(48) = 0 Then
            Exit Sub
        End If
        ReDim JZDataBuf(0)
        JZDataBuf(0) = CLng((NumericUpDown12.Value * 10 * JZSJData(18)) / RealTimeData(48))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            Common.ComCmd.WriteJZData = 18 + Addr_9000
            Err.SetError(NumericUpDown12, "")
        Else
            MsgBox(Info(ParaSet_FPC2000M_D.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_FPC2000M_D.info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Same single-register write for register 21, using NumericUpDown9 and RealTimeData(51).
    ''' </summary>
    Private Sub Button16_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If RealTimeData(51) = 0 Then Exit Sub
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub
        If RealTimeData(51) = 0 Then
            Exit Sub
        End If
        ReDim JZDataBuf(0)
        JZDataBuf(0) = CLng((NumericUpDown9.Value * 10 * JZSJData(21)) / RealTimeData(51))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            Common.ComCmd.WriteJZData = 21 + Addr_9000
            Err.SetError(NumericUpDown9, "")
        Else
            MsgBox(Info(ParaSet_FPC2000M_D.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_FPC2000M_D.info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Same single-register write for register 19, using NumericUpDown13 and RealTimeData(49).
    ''' </summary>
    Private Sub Button21_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        If RealTimeData(49) = 0 Then Exit Sub
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub
        If RealTimeData(49) = 0 Then
            Exit Sub
        End If
        ReDim JZDataBuf(0)
        JZDataBuf(0) = CLng((NumericUpDown13.Value * 10 * JZSJData(19)) / RealTimeData(49))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            Common.ComCmd.WriteJZData = 19 + Addr_9000
            Err.SetError(NumericUpDown13, "")
        Else
            MsgBox(Info(ParaSet_FPC2000M_D.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_FPC2000M_D.info_Text.提示))
        End If

    End Sub

    ''' <summary>
    ''' Resets registers 18 to 21 by writing 1000 to all four as one block starting at Addr_9000 +
    ''' 18, then removes every error mark on the form.
    ''' </summary>
    Private Sub Button20_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub                                 ''有无发送命令
        ReDim JZDataBuf(3)
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        JZDataBuf(2) = 1000
        JZDataBuf(3) = 1000
        Common.ComCmd.WriteJZData = 0 + Addr_9000 + 18
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Batch form of the four writes for registers 18 to 21; slots 0 to 3 land on registers 18 to
    ''' 21 because the block starts at Addr_9000 + 18, so the slot order must match the JZSJData
    ''' index order.
    ''' </summary>
    Private Sub Button19_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub                                 ''有无发送命令
        ReDim JZDataBuf(3)
        ' A zero reading puts &HFFFF in the slot instead of dividing, and the other channels are
        ' still computed.
        If RealTimeData(48) = 0 Then
            JZDataBuf(0) = &HFFFF
        Else
            JZDataBuf(0) = CLng((NumericUpDown12.Value * 10 * JZSJData(18)) / RealTimeData(48))
            ' An accepted result clears any earlier mark on the input; a rejected one sets a mark
            ' and becomes &HFFFF, but the block is queued either way.
            If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
                Err.SetError(NumericUpDown12, "")
            Else
                Err.SetError(NumericUpDown12, Info(ParaSet_FPC2000M_D.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown12, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(0) = &HFFFF
            End If
        End If
        If RealTimeData(49) = 0 Then
            JZDataBuf(1) = &HFFFF
        Else
            JZDataBuf(1) = CLng((NumericUpDown13.Value * 10 * JZSJData(19)) / RealTimeData(49))
            If JZDataBuf(1) >= 700 And JZDataBuf(1) <= 1300 Then
                Err.SetError(NumericUpDown13, "")
            Else
                Err.SetError(NumericUpDown13, Info(ParaSet_FPC2000M_D.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown13, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(1) = &HFFFF
            End If
        End If
        If RealTimeData(50) = 0 Then
            JZDataBuf(2) = &HFFFF
        Else
            JZDataBuf(2) = CLng((NumericUpDown8.Value * 10 * JZSJData(20)) / RealTimeData(50))
            If JZDataBuf(2) >= 700 And JZDataBuf(2) <= 1300 Then
                Err.SetError(NumericUpDown8, "")
            Else
                Err.SetError(NumericUpDown8, Info(ParaSet_FPC2000M_D.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown8, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(2) = &HFFFF
            End If
        End If
        If RealTimeData(51) = 0 Then
            JZDataBuf(3) = &HFFFF
        Else
            JZDataBuf(3) = CLng((NumericUpDown9.Value * 10 * JZSJData(21)) / RealTimeData(51))
            If JZDataBuf(3) >= 700 And JZDataBuf(3) <= 1300 Then
                Err.SetError(NumericUpDown9, "")
            Else
                Err.SetError(NumericUpDown9, Info(ParaSet_FPC2000M_D.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown9, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(3) = &HFFFF
            End If
        End If
        ' Queued after all four slots are set, even when every slot holds &HFFFF.
        Common.ComCmd.WriteJZData = 0 + Addr_9000 + 18
    End Sub

    ''' <summary>
    ''' Same single-register write for register 16, using NumericUpDown3 and RealTimeData(46).
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        If RealTimeData(46) = 0 Then Exit Sub
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub
        If RealTimeData(46) = 0 Then
            Exit Sub
        End If
        ReDim JZDataBuf(0)
        JZDataBuf(0) = CLng((NumericUpDown3.Value * 10 * JZSJData(16)) / RealTimeData(46))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            Common.ComCmd.WriteJZData = 16 + Addr_9000
            Err.SetError(NumericUpDown3, "")
        Else
            MsgBox(Info(ParaSet_FPC2000M_D.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_FPC2000M_D.info_Text.提示))
        End If

    End Sub

    ''' <summary>
    ''' Same single-register write for register 17, using NumericUpDown15 and RealTimeData(47).
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        If RealTimeData(47) = 0 Then Exit Sub
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub
        If RealTimeData(47) = 0 Then
            Exit Sub
        End If
        ReDim JZDataBuf(0)
        JZDataBuf(0) = CLng((NumericUpDown15.Value * 10 * JZSJData(17)) / RealTimeData(47))
        If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
            Common.ComCmd.WriteJZData = 17 + Addr_9000
            Err.SetError(NumericUpDown15, "")
        Else
            MsgBox(Info(ParaSet_FPC2000M_D.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_FPC2000M_D.info_Text.提示))
        End If

    End Sub

    ''' <summary>
    ''' Resets registers 16 and 17 to 1000 as a two-slot block at Addr_9000 + 16 and clears all
    ''' error marks.
    ''' </summary>
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub                                 ''有无发送命令
        ReDim JZDataBuf(1)
        JZDataBuf(0) = 1000
        JZDataBuf(1) = 1000
        Common.ComCmd.WriteJZData = 0 + Addr_9000 + 16
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Batch write for registers 16 and 17, following the same per-slot rules as the four-channel
    ''' batch: zero readings and out-of-range results become &amp;HFFFF, and the block is queued at
    ''' Addr_9000 + 16 regardless.
    ''' </summary>
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        If Common.ComCmd.WriteJZData <> 0 Then Exit Sub                                 ''有无发送命令
        ReDim JZDataBuf(1)
        If RealTimeData(46) = 0 Then
            JZDataBuf(0) = &HFFFF
        Else
            JZDataBuf(0) = CLng((NumericUpDown3.Value * 10 * JZSJData(16)) / RealTimeData(46))
            If JZDataBuf(0) >= 700 And JZDataBuf(0) <= 1300 Then
                Err.SetError(NumericUpDown3, "")
            Else
                Err.SetError(NumericUpDown3, Info(ParaSet_FPC2000M_D.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown3, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(0) = &HFFFF
            End If
        End If
        If RealTimeData(47) = 0 Then
            JZDataBuf(1) = &HFFFF
        Else
            JZDataBuf(1) = CLng((NumericUpDown15.Value * 10 * JZSJData(17)) / RealTimeData(47))
            If JZDataBuf(1) >= 700 And JZDataBuf(1) <= 1300 Then
                Err.SetError(NumericUpDown15, "")
            Else
                Err.SetError(NumericUpDown15, Info(ParaSet_FPC2000M_D.info_Text.误差太大_不能写入))
                Err.SetIconAlignment(NumericUpDown15, ErrorIconAlignment.MiddleLeft)
                JZDataBuf(1) = &HFFFF
            End If
        End If
        Common.ComCmd.WriteJZData = 0 + Addr_9000 + 16
    End Sub

End Class
