' Handles four per-channel calibration buttons and one reset button on the adjustment form, each
' turning an operator-entered reference value and the live reading into a calibration word. Each
' handler checks the live reading in RealTimeData and computes either a gain factor or an offset,
' according to the channel's RSensorType field. It range-checks the result and places it in
' JZDataBuf. Setting WriteJZData to Addr_9000 plus a slot index marks the pending write target;
' while it is nonzero every handler here does nothing, and none of them resets it.
Imports NorleNix.Common.ComCmd
Imports NorleNix.SharedFun

Partial Public Class frm_Adjust
    Inherits System.Windows.Forms.Form

    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents NumericUpDown26 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown

    ''' <summary>
    ''' Per-channel sensor type for channels 2 to 5: 1 selects the first gain slot, 2 the second
    ''' gain slot, and any other value the offset calculation; they are only read here.
    ''' </summary>
    Dim RSensorType2 As UInt16
    Dim RSensorType3 As UInt16
    Dim RSensorType4 As UInt16
    Dim RSensorType5 As UInt16

    ''' <summary>
    ''' Calibrates the channel read from RealTimeData(12) against NumericUpDown4. The other three
    ''' buttons repeat this logic with readings and slot indices shifted by one, two and three.
    ''' </summary>
    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' A zero reading would divide by zero in the gain formulas. The click is also ignored when
        ' reading 13 holds 32767 or 65535, or when a previous write is still pending (WriteJZData
        ' nonzero).
        If RealTimeData(12) = 0 OrElse RealTimeData(13) = 32767 OrElse RealTimeData(13) = 65535 OrElse WriteJZData <> 0 Then

        Else
            ' Only one calibration word is sent per channel, so the buffer is reallocated to a
            ' single element, discarding anything left from an earlier request.
            ReDim JZDataBuf(0)

            If RSensorType2 = 1 Then
                ' Gain is scaled so that 1000 means unchanged: reference 5.0, current factor
                ' JZSJData(2) = 1000 and reading 500 give 5.0*100*1000/500 = 1000, while a reading
                ' of 550 gives about 909.
                JZDataBuf(0) = NumericUpDown4.Value * 100 * JZSJData(2) / RealTimeData(12)

                ' Gains more than 30% away from 1000 are refused with a message, and nothing is
                ' queued.
                If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                    Exit Sub
                Else
                    ' Queues the write to slot 2; type 2 sensors use the second gain slot, index
                    ' 7, instead.
                    WriteJZData = 2 + Addr_9000
                End If
            ElseIf RSensorType2 = 2 Then
                JZDataBuf(0) = NumericUpDown4.Value * 100 * JZSJData(7) / RealTimeData(12)

                If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                    Exit Sub
                Else
                    WriteJZData = 7 + Addr_9000
                End If
            Else
                ' Other sensor types get an additive offset in tenths: reference 25.3 gives 253,
                ' and with reading 250 and existing offset JZSJData(12) = 5 the result is 253 -
                ' 250 + 5 = 8.
                JZDataBuf(0) = Cuint16(Cint16(NumericUpDown4.Value * 10) - Cint16(RealTimeData(12)) + Cint16(JZSJData(12)))

                ' The stored word is read back through Cint16, so a negative offset such as -15
                ' passes while anything beyond ±200 is rejected.
                If Cint16(JZDataBuf(0)) > 200 Or Cint16(JZDataBuf(0)) < -200 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                    Exit Sub
                Else
                    WriteJZData = 12 + Addr_9000
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as Button4, for reading 14 with NumericUpDown5 and slots 3, 8 and 13.
    ''' </summary>
    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If RealTimeData(14) = 0 OrElse RealTimeData(15) = 32767 OrElse RealTimeData(15) = 65535 OrElse WriteJZData <> 0 Then

        Else
            ReDim JZDataBuf(0)

            If RSensorType3 = 1 Then
                JZDataBuf(0) = NumericUpDown5.Value * 100 * JZSJData(3) / RealTimeData(14)

                If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                    Exit Sub
                Else
                    WriteJZData = 3 + Addr_9000
                End If

            ElseIf RSensorType3 = 2 Then
                JZDataBuf(0) = NumericUpDown5.Value * 100 * JZSJData(8) / RealTimeData(14)

                If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                    Exit Sub
                Else
                    WriteJZData = 8 + Addr_9000
                End If

            Else
                JZDataBuf(0) = Cuint16(Cint16(NumericUpDown5.Value * 10) - Cint16(RealTimeData(14)) + (Cint16(JZSJData(13))))

                If Cint16(JZDataBuf(0)) > 200 Or Cint16(JZDataBuf(0)) < -200 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                    Exit Sub
                Else
                    WriteJZData = 13 + Addr_9000
                End If
            End If


        End If
    End Sub

    ''' <summary>
    ''' Same as Button4, for reading 16 with NumericUpDown6 and slots 4, 9 and 14.
    ''' </summary>
    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If RealTimeData(16) = 0 OrElse RealTimeData(17) = 32767 OrElse RealTimeData(17) = 65535 OrElse WriteJZData <> 0 Then

        Else
            ReDim JZDataBuf(0)

            If RSensorType4 = 1 Then
                JZDataBuf(0) = NumericUpDown6.Value * 100 * JZSJData(4) / RealTimeData(16)

                If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                    Exit Sub
                Else
                    WriteJZData = 4 + Addr_9000
                End If
            ElseIf RSensorType4 = 2 Then
                JZDataBuf(0) = NumericUpDown6.Value * 100 * JZSJData(9) / RealTimeData(16)

                If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                    Exit Sub
                Else
                    WriteJZData = 9 + Addr_9000
                End If
            Else
                JZDataBuf(0) = Cuint16(Cint16(NumericUpDown6.Value * 10) - Cint16(RealTimeData(16)) + Cint16(JZSJData(14)))

                If Cint16(JZDataBuf(0)) > 200 Or Cint16(JZDataBuf(0)) < -200 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                    Exit Sub
                Else
                    WriteJZData = 14 + Addr_9000
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same as Button4, for reading 18 with NumericUpDown26 and slots 5, 10 and 15.
    ''' </summary>
    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        If RealTimeData(18) = 0 OrElse RealTimeData(19) = 32767 OrElse RealTimeData(19) = 65535 OrElse WriteJZData <> 0 Then

        Else
            ReDim JZDataBuf(0)

            If RSensorType5 = 1 Then

                JZDataBuf(0) = NumericUpDown26.Value * 100 * JZSJData(5) / RealTimeData(18)

                If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                    Exit Sub
                Else
                    WriteJZData = 5 + Addr_9000
                End If
            ElseIf RSensorType5 = 2 Then
                JZDataBuf(0) = NumericUpDown26.Value * 100 * JZSJData(10) / RealTimeData(18)

                If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                    Exit Sub
                Else
                    WriteJZData = 10 + Addr_9000
                End If
            Else
                JZDataBuf(0) = Cuint16(Cint16(NumericUpDown26.Value * 10) - Cint16(RealTimeData(18)) + Cint16(JZSJData(15)))

                If Cint16(JZDataBuf(0)) > 200 Or Cint16(JZDataBuf(0)) < -200 Then
                    MsgBox(Info(info_Text.误差太大_不能写入), vbInformation, Info(info_Text.提示))
                    Exit Sub
                Else
                    WriteJZData = 15 + Addr_9000
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Resets every calibration slot to its neutral value in a single request.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If WriteJZData <> 0 Then

        Else
            ' Fifteen entries are written starting at Addr_9000 + 1, so entry i lands on slot i +
            ' 1. Entries 0–9 cover gain slots 1–10 and entries 10–14 cover offset slots 11–15.
            ReDim JZDataBuf(14)

            For i As Integer = 0 To 9
                ' 1000 is the neutral gain, matching the centre of the 700–1300 check.
                JZDataBuf(i) = 1000
            Next

            For i As Integer = 10 To 14
                ' A zero offset leaves the readings unshifted.
                JZDataBuf(i) = 0
            Next
            WriteJZData = 0 + Addr_9000 + 1
            ' Removes any error markers the ErrorProvider is showing on the form's controls.
            Err.Clear()
        End If
    End Sub

End Class
