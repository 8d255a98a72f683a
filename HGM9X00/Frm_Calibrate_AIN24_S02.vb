Imports NorleNix.SharedFun
Imports NorleNix

''' <summary>
''' Shows the 24 analog channel readings and lets the user queue calibration writes. Each action
''' fills the shared JZDataBuf and then sets ComCmd.WriteJZData to a non-zero code that names the
''' target. Nothing in this form sets that code back to zero; the handlers here only test it for
''' zero before they start.
''' </summary>
Public Class Frm_Calibrate_AIN24_S02


    Private Sub Frm_Calibrate_AIN24_S02_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Polling starts when the form loads; the buttons keep their designer state until the
        ' first tick.
        Timer1.Enabled = True
        ' WorkNum is a shared value set to 1 whenever this form opens. Nothing in this form reads
        ' it afterwards.
        WorkNum = 1
    End Sub


    ''' <summary>
    ''' Runs at the Timer default interval of 100 ms, since no Interval is set.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Buttons in GroupBox7 are enabled only while RealTimeData(170) holds 10788, and are
        ' disabled again on every other tick. Button22 and CheckBox1 sit outside the group and are
        ' never toggled here. The type test matches Button exactly, not subclasses.
        If RealTimeData(170) = 10788 Then
            ' Controls is walked on every tick, so any Button placed in GroupBox7 is handled
            ' without changes here.
            For Each cntrl As Object In GroupBox7.Controls
                If cntrl.GetType Is GetType(Button) Then
                    CType(cntrl, Button).Enabled = True
                End If
            Next
            ' Channels 0 to 4 go to Label47, Label21, Label19, Label65 and Label68, in that order.
            ' The label numbers do not follow the channels, so check the designer before moving a
            ' reading. Each value is shown with one decimal, so a raw 2985 reads 298.5.
            Label47.Text = GetValue(AIN24_RValue(0), 1)
            Label21.Text = GetValue(AIN24_RValue(1), 1)
            Label19.Text = GetValue(AIN24_RValue(2), 1)
            Label65.Text = GetValue(AIN24_RValue(3), 1)
            Label68.Text = GetValue(AIN24_RValue(4), 1)

            ' Channels 5 to 9 fill Label2, Label4, Label8, Label9 and Label10.
            Label2.Text = GetValue(AIN24_RValue(5), 1)
            Label4.Text = GetValue(AIN24_RValue(6), 1)
            Label8.Text = GetValue(AIN24_RValue(7), 1)
            Label9.Text = GetValue(AIN24_RValue(8), 1)
            Label10.Text = GetValue(AIN24_RValue(9), 1)

            ' Channels 10 to 12 fill Label12, Label16 and Label14, so Label16 comes before
            ' Label14.
            Label12.Text = GetValue(AIN24_RValue(10), 1)
            Label16.Text = GetValue(AIN24_RValue(11), 1)
            Label14.Text = GetValue(AIN24_RValue(12), 1)

            ' Channel 13 is the last offset channel shown the same way in both modes.
            Label27.Text = GetValue(AIN24_RValue(13), 1)
            ' In PT100 mode, channels 14 to 18 show resistance computed from AIN24_15_19(5) to (9)
            ' instead of AIN24_RValue.
            If CheckBox1.Checked Then
                ' CheckBox1 is read on every tick, so ticking it switches these five labels within
                ' one timer period with no other refresh. Get_Value(5) feeds Label36, and so on up
                ' to Get_Value(9) for Label30.
                Label36.Text = GetValue(Get_Value(5), 1)
                Label38.Text = GetValue(Get_Value(6), 1)
                Label40.Text = GetValue(Get_Value(7), 1)
                Label24.Text = GetValue(Get_Value(8), 1)
                Label30.Text = GetValue(Get_Value(9), 1)
            Else
                ' When the box is unticked, the same five labels take channels 14 to 18 straight
                ' from AIN24_RValue and scale them like the rest.
                Label36.Text = GetValue(AIN24_RValue(14), 1)
                Label38.Text = GetValue(AIN24_RValue(15), 1)
                Label40.Text = GetValue(AIN24_RValue(16), 1)
                Label24.Text = GetValue(AIN24_RValue(17), 1)
                Label30.Text = GetValue(AIN24_RValue(18), 1)
            End If
            ' Channels 19 to 23 fill Label39, Label41, Label42, Label23 and Label29, whatever the
            ' mode.
            Label39.Text = GetValue(AIN24_RValue(19), 1)
            Label41.Text = GetValue(AIN24_RValue(20), 1)
            Label42.Text = GetValue(AIN24_RValue(21), 1)
            Label23.Text = GetValue(AIN24_RValue(22), 1)
            Label29.Text = GetValue(AIN24_RValue(23), 1)
        Else
            ' Labels are not cleared in this branch, so they keep the last values shown while the
            ' buttons stay disabled.
            For Each cntrl As Object In GroupBox7.Controls
                If cntrl.GetType Is GetType(Button) Then
                    CType(cntrl, Button).Enabled = False
                End If
            Next

        End If
    End Sub
    ''' <summary>
    ''' Formats a raw reading for a label. Every call in this form passes PointNum 1.
    ''' </summary>
    Private Function GetValue(ByVal value As UInt16, Optional ByVal PointNum As Integer = 1) As String
        ' 0x7FFF and 0x7FFE are shown as the markers "++++" and "####" before any scaling.
        If value = &H7FFF Then
            Return "++++"
        ElseIf value = &H7FFE Then
            Return "####"
        Else
            ' PointNum is the number of implied decimals. Example: 1234 with PointNum 1 shows
            ' 123.4. The value is unsigned, so nothing shown here is negative.
            Select Case PointNum
                Case 1
                    ' In Visual Basic, / always divides as Double, so 5 becomes "0.5" rather than
                    ' 0. Format then rounds to one place.
                    Return Format(value / 10, "0.0")
                Case 2
                    Return Format(value / 100, "0.00")
                Case Else
                    ' Beyond two decimals, the format still shows only two places.
                    Return Format((value / (10 ^ PointNum)), "0.00")

            End Select
        End If
    End Function
    ''' <summary>
    ''' num indexes AIN24_15_19; entries 5 to 9 are the ones displayed for channels 14 to 18.
    ''' </summary>
    Private Function Get_Value(ByVal num As Byte) As UInt16

        ' Turns the stored raw count at index num into resistance in tenths through
        ' Get_3LinePT100Res. The result then goes through GetValue like any other reading.
        Return (Get_3LinePT100Res(AIN24_15_19(num)))
    End Function
    ''' <summary>
    ''' Only Get_Value calls this, so it feeds the PT100-mode labels only. Example: Ad 2000 gives
    ''' 66000000 / 38950 ≈ 1694.48; adding 510 gives about 2204.48, which is stored as 2204 and
    ''' shown as 220.4.
    ''' </summary>
    Private Function Get_3LinePT100Res(ByVal Ad As UInt16) As UInt16
        ' Counts above 9200 are clamped to 10000, shown as 1000.0. This also keeps the divisor
        ' 40950 - Ad away from zero.
        If Common.Cint16(Ad) > 9200 Then
            ' The clamp value is returned directly, without going through the signed conversion
            ' used in the other branch.
            Return (10000)
        Else
            ' Converts a raw count to resistance in tenths: Ad * 33000 / (40950 - Ad) + 510.
            ' Example: Ad 4095 gives 3666.7 + 510, stored as 4177 and shown as 417.7. Ad 0 gives
            ' 510, shown as 51.0.
            Return (Common.Cuint16(CShort(Common.Cint16(Ad) * 33000 / (40950 - Common.Cint16(Ad)) + 510)))
        End If
    End Function

    ''' <summary>
    ''' Calibrates the channel 0 offset using the reference in NumericUpDown20. The handlers that
    ''' follow for channels 1 to 13 repeat this body and change only the control, the array index
    ''' and the code.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        ' A non-zero WriteJZData means a write is still pending. Returning here, before the ReDim,
        ' keeps that pending buffer intact. Every per-channel button repeats this guard in the
        ' same order.
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ' ReDim allocates a fresh one-entry buffer and drops whatever the previous write left
        ' there.
        ReDim JZDataBuf(0)
        Try

            ' New offset = old offset + (reference × 10 - reading), all in tenths. Example:
            ' reference 300.0, reading 2985 and old offset 50 give 3000 - 2985 + 50 = 65.
            JZDataBuf(0) = SharedFun.Cint32(NumericUpDown20.Value) * 10 - Math.Abs(AIN24_RValue(0)) + SharedFun.Cint32(AIN24_RXishu(0))

            ' The stored value is read as signed 16-bit, so negative offsets compare as negative.
            ' Anything beyond ±200 is refused before a write is queued.
            If (SharedFun.Cint16(JZDataBuf(0)) > 200) Or (SharedFun.Cint16(JZDataBuf(0)) < -200) Then
                ' Info supplies both the message and the caption from ParaSet.info_Text. The click
                ' ends with WriteJZData still at zero, so another click can retry at once.
                MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                Dim dd As Int16 = SharedFun.Cint16(JZDataBuf(0))
                Exit Sub
            End If
        Catch ex As Exception
            ' Any conversion failure abandons the click without queuing a write.
            Exit Sub
        End Try

        ' 10000 plus the channel index selects the target. It is set last, so only a fully
        ' validated value is ever queued.
        ComCmd.WriteJZData = 10000
    End Sub

    ''' <summary>
    ''' Channel 1 takes its reference from NumericUpDown11 and is queued as 10001. Example:
    ''' reference 100.0, reading 1010 and old offset -5 give 1000 - 1010 - 5 = -15, which passes.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try

            JZDataBuf(0) = SharedFun.Cint32(NumericUpDown11.Value) * 10 - Math.Abs(AIN24_RValue(1)) + SharedFun.Cint32(AIN24_RXishu(1))
            If (SharedFun.Cint16(JZDataBuf(0)) > 200) Or (SharedFun.Cint16(JZDataBuf(0)) < -200) Then
                MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ComCmd.WriteJZData = 10001
    End Sub

    ''' <summary>
    ''' Channel 2 takes its reference from NumericUpDown10 and is queued as 10002. Example:
    ''' reference 50.0, reading 250 and old offset 0 give 250, which exceeds 200 and is refused with
    ''' the message.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try

            JZDataBuf(0) = SharedFun.Cint32(NumericUpDown10.Value) * 10 - Math.Abs(AIN24_RValue(2)) + SharedFun.Cint32(AIN24_RXishu(2))
            If (SharedFun.Cint16(JZDataBuf(0)) > 200) Or (SharedFun.Cint16(JZDataBuf(0)) < -200) Then
                MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ComCmd.WriteJZData = 10002
    End Sub

    ''' <summary>
    ''' Channel 3 is queued as 10003. Its reference control does not match the button number, as
    ''' noted below.
    ''' </summary>
    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click


        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try

            ' Control names do not follow channel numbers: channel 3 takes its reference from
            ' NumericUpDown13.
            JZDataBuf(0) = SharedFun.Cint32(NumericUpDown13.Value) * 10 - Math.Abs(AIN24_RValue(3)) + SharedFun.Cint32(AIN24_RXishu(3))
            If (SharedFun.Cint16(JZDataBuf(0)) > 200) Or (SharedFun.Cint16(JZDataBuf(0)) < -200) Then
                MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ' Reached only when the Try finished without taking either Exit Sub.
        ComCmd.WriteJZData = 10003

    End Sub

    ''' <summary>
    ''' Channel 4 takes its reference from NumericUpDown14 and is queued as 10004.
    ''' </summary>
    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button45.Click

        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            JZDataBuf(0) = SharedFun.Cint32(NumericUpDown14.Value) * 10 - Math.Abs(AIN24_RValue(4)) + SharedFun.Cint32(AIN24_RXishu(4))
            If (SharedFun.Cint16(JZDataBuf(0)) > 200) Or (SharedFun.Cint16(JZDataBuf(0)) < -200) Then
                MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ComCmd.WriteJZData = 10004
    End Sub

    ''' <summary>
    ''' Channel 5. From here, Button1 to Button6 serve channels 5 to 10, and each reads the
    ''' NumericUpDown with its own number.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            ' Example: reference 80.0, reading 805 and old offset 10 give 800 - 805 + 10 = 5.
            JZDataBuf(0) = SharedFun.Cint32(NumericUpDown1.Value) * 10 - Math.Abs(AIN24_RValue(5)) + SharedFun.Cint32(AIN24_RXishu(5))

            If (SharedFun.Cint16(JZDataBuf(0)) > 200) Or (SharedFun.Cint16(JZDataBuf(0)) < -200) Then
                MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ComCmd.WriteJZData = 10005
    End Sub

    ''' <summary>
    ''' Channel 6 uses NumericUpDown2 and code 10006.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            JZDataBuf(0) = SharedFun.Cint32(NumericUpDown2.Value) * 10 - Math.Abs(AIN24_RValue(6)) + SharedFun.Cint32(AIN24_RXishu(6))

            If (SharedFun.Cint16(JZDataBuf(0)) > 200) Or (SharedFun.Cint16(JZDataBuf(0)) < -200) Then
                MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ComCmd.WriteJZData = 10006
    End Sub

    ''' <summary>
    ''' Channel 7 uses NumericUpDown3 and code 10007.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            JZDataBuf(0) = SharedFun.Cint32(NumericUpDown3.Value) * 10 - Math.Abs(AIN24_RValue(7)) + SharedFun.Cint32(AIN24_RXishu(7))

            If (SharedFun.Cint16(JZDataBuf(0)) > 200) Or (SharedFun.Cint16(JZDataBuf(0)) < -200) Then
                MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ComCmd.WriteJZData = 10007
    End Sub

    ''' <summary>
    ''' Channel 8 uses NumericUpDown4 and code 10008.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            JZDataBuf(0) = SharedFun.Cint32(NumericUpDown4.Value) * 10 - Math.Abs(AIN24_RValue(8)) + SharedFun.Cint32(AIN24_RXishu(8))

            If (SharedFun.Cint16(JZDataBuf(0)) > 200) Or (SharedFun.Cint16(JZDataBuf(0)) < -200) Then
                MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ComCmd.WriteJZData = 10008
    End Sub

    ''' <summary>
    ''' Channel 9 uses NumericUpDown5 and code 10009.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            JZDataBuf(0) = SharedFun.Cint32(NumericUpDown5.Value) * 10 - Math.Abs(AIN24_RValue(9)) + SharedFun.Cint32(AIN24_RXishu(9))

            If (SharedFun.Cint16(JZDataBuf(0)) > 200) Or (SharedFun.Cint16(JZDataBuf(0)) < -200) Then
                MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ComCmd.WriteJZData = 10009
    End Sub

    ''' <summary>
    ''' Channel 10 uses NumericUpDown6 and code 10010.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            JZDataBuf(0) = SharedFun.Cint32(NumericUpDown6.Value) * 10 - Math.Abs(AIN24_RValue(10)) + SharedFun.Cint32(AIN24_RXishu(10))

            If (SharedFun.Cint16(JZDataBuf(0)) > 200) Or (SharedFun.Cint16(JZDataBuf(0)) < -200) Then
                MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ComCmd.WriteJZData = 10010
    End Sub

    ''' <summary>
    ''' Channel 11 is served by Button8 and NumericUpDown8, with code 10011.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            JZDataBuf(0) = SharedFun.Cint32(NumericUpDown8.Value) * 10 - Math.Abs(AIN24_RValue(11)) + SharedFun.Cint32(AIN24_RXishu(11))

            If (SharedFun.Cint16(JZDataBuf(0)) > 200) Or (SharedFun.Cint16(JZDataBuf(0)) < -200) Then
                MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ComCmd.WriteJZData = 10011
    End Sub

    ''' <summary>
    ''' Channel 12 is served by Button7 and NumericUpDown7, with code 10012. Button7 and Button8 are
    ''' swapped relative to channel order.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click


        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            JZDataBuf(0) = SharedFun.Cint32(NumericUpDown7.Value) * 10 - Math.Abs(AIN24_RValue(12)) + SharedFun.Cint32(AIN24_RXishu(12))

            If (SharedFun.Cint16(JZDataBuf(0)) > 200) Or (SharedFun.Cint16(JZDataBuf(0)) < -200) Then
                MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ComCmd.WriteJZData = 10012
    End Sub

    ''' <summary>
    ''' Channel 13, the last offset channel, takes its reference from NumericUpDown15 and queues
    ''' 10013.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            JZDataBuf(0) = SharedFun.Cint32(NumericUpDown15.Value) * 10 - Math.Abs(AIN24_RValue(13)) + SharedFun.Cint32(AIN24_RXishu(13))

            If (SharedFun.Cint16(JZDataBuf(0)) > 200) Or (SharedFun.Cint16(JZDataBuf(0)) < -200) Then
                MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ComCmd.WriteJZData = 10013
    End Sub

    ''' <summary>
    ''' Channel 14. The formula and the target depend on CheckBox1 at the moment of the click, not
    ''' on the mode in force when the labels were last drawn.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            ' PT100 mode uses AIN24_15_19 entries 0 and 5, with the gain in AIN24_RXishu(14). The
            ' other mode works from AIN24_RValue(14) and the reference in NumericUpDown18.
            If CheckBox1.Checked Then
                ' The correction is raw(n) minus raw(n+5) * 9000 / gain, kept as signed 16-bit.
                ' Example: raw(n) 1000, raw(n+5) 1200 and gain 9000 give 1000 - 1200 = -200. The
                ' product is formed in UInt32, so it cannot wrap at 16 bits. A zero gain, or a
                ' quotient above 65535, fails the UInt16 conversion and ends in the Catch without
                ' queuing.
                JZDataBuf(0) = Common.Cuint16(-Common.Cint16(-Common.Cint16(AIN24_15_19(0)) + Common.Cint16(CType((CUInt(AIN24_15_19(5)) * 9000) / AIN24_RXishu(14), UInt16))))


                ' PT100 limits are ±2000 counts, ten times wider than the offset channels.
                If (Common.Cint16(JZDataBuf(0)) > 2000) Or (Common.Cint16(JZDataBuf(0)) < -2000) Then
                    ' A refused value leaves WriteJZData at zero, and JZDataBuf holds the rejected
                    ' number until the next ReDim.
                    MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                    Exit Sub


                End If
                ' PT100 corrections go to AIN24_15_19_Addr + n, not to the 10014 to 10018 codes
                ' used in resistance mode.
                ComCmd.WriteJZData = AIN24_15_19_Addr

            Else
                ' Reverses the resistance formula of Get_3LinePT100Res, Ad = 40950 / (33000 / (R -
                ' 510) + 1), to turn both the reference and the live reading back into raw counts.
                ' It then scales the old ratio by their quotient. Example with an old ratio of
                ' 1000: a reference of 300.0 gives about 2873.1 counts and a reading of 295.0
                ' gives about 2819.3, so the new ratio is about 1019. A reference or reading of
                ' exactly 51.0 makes a divisor zero. The click then ends in the Catch or the range
                ' check, and nothing is queued.
                JZDataBuf(0) = (40950 / (33000 / (NumericUpDown18.Value * 10 - 510) + 1)) * AIN24_RXishu(14) / (40950 / (33000 / (AIN24_RValue(14) - 510) + 1))
                ' This 700 to 1300 window matches the ratio window used by PDValue and by channels
                ' 19 to 23.
                If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                    MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                    Exit Sub
                End If

                ' Set inside the Try after the range check, so an exception anywhere above skips
                ' it.
                ComCmd.WriteJZData = 10014
            End If
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Channel 15. PT100 mode uses AIN24_15_19 entries 1 and 6 and queues AIN24_15_19_Addr + 1.
    ''' Otherwise it uses NumericUpDown21 and code 10015.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            If CheckBox1.Checked Then
                ' Example: raw(1) 500, raw(6) 1100 and gain 10000 give 1100 × 9000 / 10000 = 990,
                ' then 500 - 990 = -490, which is inside ±2000.
                JZDataBuf(0) = Common.Cuint16(-Common.Cint16(-Common.Cint16(AIN24_15_19(1)) + Common.Cint16(CType((CUInt(AIN24_15_19(6)) * 9000) / AIN24_RXishu(15), UInt16))))
                If (Common.Cint16(JZDataBuf(0)) > 2000) Or (Common.Cint16(JZDataBuf(0)) < -2000) Then
                    MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                    Exit Sub
                End If

                ComCmd.WriteJZData = 1 + AIN24_15_19_Addr
            Else
                JZDataBuf(0) = (40950 / (33000 / (NumericUpDown21.Value * 10 - 510) + 1)) * AIN24_RXishu(15) / (40950 / (33000 / (AIN24_RValue(15) - 510) + 1))
                If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                    MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                    Exit Sub
                End If

                ComCmd.WriteJZData = 10015
            End If
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Channel 16. PT100 mode uses entries 2 and 7 with target AIN24_15_19_Addr + 2. Otherwise it
    ''' uses NumericUpDown23 and code 10016.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            If CheckBox1.Checked Then
                JZDataBuf(0) = Common.Cuint16(-Common.Cint16(-Common.Cint16(AIN24_15_19(2)) + Common.Cint16(CType((CUInt(AIN24_15_19(7)) * 9000) / AIN24_RXishu(16), UInt16))))
                If (Common.Cint16(JZDataBuf(0)) > 2000) Or (Common.Cint16(JZDataBuf(0)) < -2000) Then
                    MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                    Exit Sub
                End If

                ComCmd.WriteJZData = 2 + AIN24_15_19_Addr
            Else
                JZDataBuf(0) = (40950 / (33000 / (NumericUpDown23.Value * 10 - 510) + 1)) * AIN24_RXishu(16) / (40950 / (33000 / (AIN24_RValue(16) - 510) + 1))
                If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                    MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 10016
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Channel 17. PT100 mode uses entries 3 and 8 with target AIN24_15_19_Addr + 3. Otherwise it
    ''' uses NumericUpDown12 and code 10017.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            If CheckBox1.Checked Then
                JZDataBuf(0) = Common.Cuint16(-Common.Cint16(-Common.Cint16(AIN24_15_19(3)) + Common.Cint16(CType((CUInt(AIN24_15_19(8)) * 9000) / AIN24_RXishu(17), UInt16))))
                If (Common.Cint16(JZDataBuf(0)) > 2000) Or (Common.Cint16(JZDataBuf(0)) < -2000) Then
                    MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                    Exit Sub
                End If

                ComCmd.WriteJZData = 3 + AIN24_15_19_Addr
            Else
                JZDataBuf(0) = (40950 / (33000 / (NumericUpDown12.Value * 10 - 510) + 1)) * AIN24_RXishu(17) / (40950 / (33000 / (AIN24_RValue(17) - 510) + 1))
                If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                    MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 10017
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Channel 18. PT100 mode uses entries 4 and 9 with target AIN24_15_19_Addr + 4. Otherwise it
    ''' uses NumericUpDown17 and code 10018.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            If CheckBox1.Checked Then
                JZDataBuf(0) = Common.Cuint16(-Common.Cint16(-Common.Cint16(AIN24_15_19(4)) + Common.Cint16(CType((CUInt(AIN24_15_19(9)) * 9000) / AIN24_RXishu(18), UInt16))))
                If (Common.Cint16(JZDataBuf(0)) > 2000) Or (Common.Cint16(JZDataBuf(0)) < -2000) Then
                    MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                    Exit Sub
                End If

                ComCmd.WriteJZData = 4 + AIN24_15_19_Addr
            Else
                ' When the reading already equals the reference, the two count terms cancel and
                ' the old ratio is written back unchanged.
                JZDataBuf(0) = (40950 / (33000 / (NumericUpDown17.Value * 10 - 510) + 1)) * AIN24_RXishu(18) / (40950 / (33000 / (AIN24_RValue(18) - 510) + 1))
                If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                    MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                    Exit Sub
                End If
                ComCmd.WriteJZData = 10018
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Channel 19 is the first of five ratio channels that use a plain proportional correction.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            ' Plain ratio for channels 19 to 23: reference × 10 × old ratio / reading. Example:
            ' reference 12.0, old ratio 1000 and reading 118 give 1200000 / 118 ≈ 1016.9, stored
            ' as 1017. Abs(x - 1) + 1 equals the reading for readings of 1 or more and gives 2 for
            ' a zero reading, so the divisor is never zero.
            JZDataBuf(0) = CUInt((NumericUpDown19.Value * 10) * AIN24_RXishu(19) / ((Math.Abs(AIN24_RValue(19) - 1)) + 1))
            ' Only ratios from 700 to 1300 are accepted, around the 1000 that the reset button
            ' writes.
            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                Exit Sub
            End If

        Catch ex As Exception
            Exit Sub
        End Try
        ' This line is outside the Try, yet it is reached only when neither Exit Sub ran.
        ComCmd.WriteJZData = 10019
    End Sub

    ''' <summary>
    ''' Channel 20 uses NumericUpDown22 and code 10020. Example: reference 5.0, old ratio 1000 and
    ''' reading 55 give 50000 / 55 ≈ 909.1, which is stored as 909 and accepted.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            JZDataBuf(0) = CUInt((NumericUpDown22.Value * 10) * AIN24_RXishu(20) / ((Math.Abs(AIN24_RValue(20) - 1)) + 1))
            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ComCmd.WriteJZData = 10020
    End Sub

    ''' <summary>
    ''' Channel 21 uses NumericUpDown24 and code 10021.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            JZDataBuf(0) = CUInt((NumericUpDown24.Value * 10) * AIN24_RXishu(21) / ((Math.Abs(AIN24_RValue(21) - 1)) + 1))
            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ComCmd.WriteJZData = 10021
    End Sub

    ''' <summary>
    ''' Channel 22 uses NumericUpDown9 and code 10022. Example: reference 10.0, old ratio 1000 and
    ''' reading 150 give 100000 / 150 ≈ 666.7, stored as 667. That is below 700, so it is refused.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            JZDataBuf(0) = CUInt((NumericUpDown9.Value * 10) * AIN24_RXishu(22) / ((Math.Abs(AIN24_RValue(22) - 1)) + 1))
            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ComCmd.WriteJZData = 10022
    End Sub

    ''' <summary>
    ''' Channel 23 uses NumericUpDown16 and code 10023, the last per-channel code.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            JZDataBuf(0) = CUInt((NumericUpDown16.Value * 10) * AIN24_RXishu(23) / ((Math.Abs(AIN24_RValue(23) - 1)) + 1))
            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                MsgBox(Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ComCmd.WriteJZData = 10023
    End Sub

    ''' <summary>
    ''' This handler has no Try and no range check, because the value it writes is fixed.
    ''' </summary>
    Private Sub Button49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button49.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        ' A single entry queued under code 10024, only while no other write is pending.
        JZDataBuf(0) = &HFF
        ComCmd.WriteJZData = 10024
    End Sub

    ''' <summary>
    ''' Resets calibration to default values. Like the per-channel handlers, it does nothing while a
    ''' write is pending, and in that case it also leaves the Err1 icons untouched.
    ''' </summary>
    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ' Clears overflow icons left by a previous batch.
        Err1.Clear()
        ' The mode at the moment of the click decides whether the five PT100 corrections or all 24
        ' channel values are reset.
        If CheckBox1.Checked Then
            ' PT100 mode resets all five corrections to zero at AIN24_15_19_Addr.
            ReDim JZDataBuf(4)
            For i As Integer = 0 To 4
                JZDataBuf(i) = 0
            Next
            ' The five-entry buffer is written from AIN24_15_19_Addr, the same base to which the
            ' PT100 per-channel buttons add 0 to 4.
            ComCmd.WriteJZData = AIN24_15_19_Addr
        Else
            ' Otherwise all 24 channels are reset. Channels 0 to 13 get the offset word &HFFC5 (-59
            ' as a signed 16-bit value), and channels 14 to 23 get the ratio 1000.
            ReDim JZDataBuf(23)
            ' A Byte loop counter is enough for indices up to 23.
            For i As Byte = 0 To 13
                JZDataBuf(i) = &HFFC5
            Next
            For i As Byte = 14 To 23
                JZDataBuf(i) = 1000
            Next
            ' 10000 is the channel 0 code. With a 24-entry buffer, the batch covers channels 0 to
            ' 23.
            ComCmd.WriteJZData = 10000
        End If

    End Sub

    ''' <summary>
    ''' Recalibrates every channel of the current mode in one write. Unlike the single-channel
    ''' buttons it does not refuse the batch on a bad value; it replaces and marks bad entries and
    ''' queues the batch with them.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ' Icons from the last batch are cleared first, so after this click only this batch's
        ' failures are shown.
        Err1.Clear()
        ' In PT100 mode, this branch computes the five corrections with the same formula that
        ' Button16, Button18, Button20, Button12 and Button15 use one at a time.
        If CheckBox1.Checked Then
            ReDim JZDataBuf(4)
            Try
                ' Each channel has its own Try, so a failure marks only that entry: &H8000 fails the
                ' signed check below, which flags it and replaces it with 0xFFFF.
                JZDataBuf(0) = Common.Cuint16(-Common.Cint16(-Common.Cint16(AIN24_15_19(0)) + Common.Cint16(CType((CUInt(AIN24_15_19(5)) * 9000) / AIN24_RXishu(14), UInt16))))
            Catch ex As Exception
                JZDataBuf(0) = &H8000
            End Try
            Try
                JZDataBuf(1) = Common.Cuint16(-Common.Cint16(-Common.Cint16(AIN24_15_19(1)) + Common.Cint16(CType((CUInt(AIN24_15_19(6)) * 9000) / AIN24_RXishu(15), UInt16))))

            Catch ex As Exception
                JZDataBuf(1) = &H8000
            End Try
            Try
                JZDataBuf(2) = Common.Cuint16(-Common.Cint16(-Common.Cint16(AIN24_15_19(2)) + Common.Cint16(CType((CUInt(AIN24_15_19(7)) * 9000) / AIN24_RXishu(16), UInt16))))

            Catch ex As Exception
                JZDataBuf(2) = &H8000
            End Try
            Try
                JZDataBuf(3) = Common.Cuint16(-Common.Cint16(-Common.Cint16(AIN24_15_19(3)) + Common.Cint16(CType((CUInt(AIN24_15_19(8)) * 9000) / AIN24_RXishu(17), UInt16))))

            Catch ex As Exception
                JZDataBuf(3) = &H8000
            End Try
            Try
                JZDataBuf(4) = Common.Cuint16(-Common.Cint16(-Common.Cint16(AIN24_15_19(4)) + Common.Cint16(CType((CUInt(AIN24_15_19(9)) * 9000) / AIN24_RXishu(18), UInt16))))
            Catch ex As Exception
                JZDataBuf(4) = &H8000
            End Try
            ' Out-of-range entries become 0xFFFF and get an error icon, but the batch is still
            ' queued with them.
            PDValue1(JZDataBuf(0), NumericUpDown18)
            PDValue1(JZDataBuf(1), NumericUpDown21)
            PDValue1(JZDataBuf(2), NumericUpDown23)
            PDValue1(JZDataBuf(3), NumericUpDown12)
            PDValue1(JZDataBuf(4), NumericUpDown17)


            ' Uses the same base address as the PT100 reset, with five entries.
            ComCmd.WriteJZData = AIN24_15_19_Addr
        Else
            ' The 24 entries hold offsets for channels 0 to 13, resistance ratios for 14 to 18 and
            ' plain ratios for 19 to 23.
            ReDim JZDataBuf(23)
            ' Batch form of the per-channel formulas. Nothing here aborts the write; PDValue_S02
            ' and PDValue below replace bad entries instead.
            JZDataBuf(0) = SharedFun.Cint32(NumericUpDown20.Value) * 10 - Math.Abs(AIN24_RValue(0)) + SharedFun.Cint32(AIN24_RXishu(0))
            JZDataBuf(1) = SharedFun.Cint32(NumericUpDown11.Value) * 10 - Math.Abs(AIN24_RValue(1)) + SharedFun.Cint32(AIN24_RXishu(1))
            JZDataBuf(2) = SharedFun.Cint32(NumericUpDown10.Value) * 10 - Math.Abs(AIN24_RValue(2)) + SharedFun.Cint32(AIN24_RXishu(2))
            JZDataBuf(3) = SharedFun.Cint32(NumericUpDown13.Value) * 10 - Math.Abs(AIN24_RValue(3)) + SharedFun.Cint32(AIN24_RXishu(3))
            JZDataBuf(4) = SharedFun.Cint32(NumericUpDown14.Value) * 10 - Math.Abs(AIN24_RValue(4)) + SharedFun.Cint32(AIN24_RXishu(4))

            JZDataBuf(5) = SharedFun.Cint32(NumericUpDown1.Value) * 10 - Math.Abs(AIN24_RValue(5)) + SharedFun.Cint32(AIN24_RXishu(5))
            JZDataBuf(6) = SharedFun.Cint32(NumericUpDown2.Value) * 10 - Math.Abs(AIN24_RValue(6)) + SharedFun.Cint32(AIN24_RXishu(6))
            JZDataBuf(7) = SharedFun.Cint32(NumericUpDown3.Value) * 10 - Math.Abs(AIN24_RValue(7)) + SharedFun.Cint32(AIN24_RXishu(7))
            JZDataBuf(8) = SharedFun.Cint32(NumericUpDown4.Value) * 10 - Math.Abs(AIN24_RValue(8)) + SharedFun.Cint32(AIN24_RXishu(8))
            JZDataBuf(9) = SharedFun.Cint32(NumericUpDown5.Value) * 10 - Math.Abs(AIN24_RValue(9)) + SharedFun.Cint32(AIN24_RXishu(9))
            JZDataBuf(10) = SharedFun.Cint32(NumericUpDown6.Value) * 10 - Math.Abs(AIN24_RValue(10)) + SharedFun.Cint32(AIN24_RXishu(10))
            JZDataBuf(11) = SharedFun.Cint32(NumericUpDown8.Value) * 10 - Math.Abs(AIN24_RValue(11)) + SharedFun.Cint32(AIN24_RXishu(11))
            JZDataBuf(12) = SharedFun.Cint32(NumericUpDown7.Value) * 10 - Math.Abs(AIN24_RValue(12)) + SharedFun.Cint32(AIN24_RXishu(12))
            JZDataBuf(13) = SharedFun.Cint32(NumericUpDown15.Value) * 10 - Math.Abs(AIN24_RValue(13)) + SharedFun.Cint32(AIN24_RXishu(13))
            Try
                ' CType to UInt32 rounds the ratio and throws on a result it cannot hold, such as
                ' a negative one. The Catch then stores 0xFFFF, which PDValue later flags as above
                ' 1300.
                JZDataBuf(14) = CType((40950 / (33000 / (NumericUpDown18.Value * 10 - 510) + 1)) * AIN24_RXishu(14) / (40950 / (33000 / (AIN24_RValue(14) - 510) + 1)), UInt32)
            Catch ex As Exception
                JZDataBuf(14) = &HFFFF
            End Try
            Try
                JZDataBuf(15) = CType((40950 / (33000 / (NumericUpDown21.Value * 10 - 510) + 1)) * AIN24_RXishu(15) / (40950 / (33000 / (AIN24_RValue(15) - 510) + 1)), UInt32)
            Catch ex As Exception
                JZDataBuf(15) = &HFFFF
            End Try
            Try
                JZDataBuf(16) = CType((40950 / (33000 / (NumericUpDown23.Value * 10 - 510) + 1)) * AIN24_RXishu(16) / (40950 / (33000 / (AIN24_RValue(16) - 510) + 1)), UInt32)
            Catch ex As Exception
                JZDataBuf(16) = &HFFFF
            End Try
            Try
                JZDataBuf(17) = CType((40950 / (33000 / (NumericUpDown12.Value * 10 - 510) + 1)) * AIN24_RXishu(17) / (40950 / (33000 / (AIN24_RValue(17) - 510) + 1)), UInt32)
            Catch ex As Exception
                JZDataBuf(17) = &HFFFF
            End Try
            Try
                JZDataBuf(18) = CType((40950 / (33000 / (NumericUpDown17.Value * 10 - 510) + 1)) * AIN24_RXishu(18) / (40950 / (33000 / (AIN24_RValue(18) - 510) + 1)), UInt32)
            Catch ex As Exception
                JZDataBuf(18) = &HFFFF
            End Try
            ' Channels 19 to 23 use the same proportional formula as Button17, Button19, Button21,
            ' Button9 and Button14. The Abs(x - 1) + 1 divisor keeps them from dividing by zero.
            JZDataBuf(19) = CType((NumericUpDown19.Value * 10) * AIN24_RXishu(19) / ((Math.Abs(AIN24_RValue(19) - 1)) + 1), UInt32)
            JZDataBuf(20) = CType((NumericUpDown22.Value * 10) * AIN24_RXishu(20) / ((Math.Abs(AIN24_RValue(20) - 1)) + 1), UInt32)
            JZDataBuf(21) = CType((NumericUpDown24.Value * 10) * AIN24_RXishu(21) / ((Math.Abs(AIN24_RValue(21) - 1)) + 1), UInt32)
            JZDataBuf(22) = CType((NumericUpDown9.Value * 10) * AIN24_RXishu(22) / ((Math.Abs(AIN24_RValue(22) - 1)) + 1), UInt32)
            JZDataBuf(23) = CType((NumericUpDown16.Value * 10) * AIN24_RXishu(23) / ((Math.Abs(AIN24_RValue(23) - 1)) + 1), UInt32)
            ' Checks run only after all entries are computed. Each out-of-range offset becomes
            ' 0xFFFF, and its reference control gets an icon.
            PDValue_S02(JZDataBuf(0), NumericUpDown20)
            PDValue_S02(JZDataBuf(1), NumericUpDown11)
            PDValue_S02(JZDataBuf(2), NumericUpDown10)
            PDValue_S02(JZDataBuf(3), NumericUpDown13)
            PDValue_S02(JZDataBuf(4), NumericUpDown14)

            PDValue_S02(JZDataBuf(5), NumericUpDown1)
            PDValue_S02(JZDataBuf(6), NumericUpDown2)
            PDValue_S02(JZDataBuf(7), NumericUpDown3)
            PDValue_S02(JZDataBuf(8), NumericUpDown4)
            PDValue_S02(JZDataBuf(9), NumericUpDown5)
            PDValue_S02(JZDataBuf(10), NumericUpDown6)
            PDValue_S02(JZDataBuf(11), NumericUpDown8)
            PDValue_S02(JZDataBuf(12), NumericUpDown7)
            PDValue_S02(JZDataBuf(13), NumericUpDown15)


            ' Ratios for channels 14 to 23 all go through PDValue. A 0xFFFF already placed by a
            ' failed Catch fails the upper bound there and is marked the same way.
            PDValue(JZDataBuf(14), NumericUpDown18)
            PDValue(JZDataBuf(15), NumericUpDown21)
            PDValue(JZDataBuf(16), NumericUpDown23)
            PDValue(JZDataBuf(17), NumericUpDown12)
            PDValue(JZDataBuf(18), NumericUpDown17)
            PDValue(JZDataBuf(19), NumericUpDown19)
            PDValue(JZDataBuf(20), NumericUpDown22)
            PDValue(JZDataBuf(21), NumericUpDown24)
            PDValue(JZDataBuf(22), NumericUpDown9)
            PDValue(JZDataBuf(23), NumericUpDown16)


            ' Code 10000 with a 24-entry buffer starts at channel 0.
            ComCmd.WriteJZData = 10000
        End If

    End Sub
    ''' <summary>
    ''' ByRef lets the 0xFFFF replacement land back in JZDataBuf. The ratio range is 700 to 1300,
    ''' compared unsigned.
    ''' </summary>
    Private Sub PDValue(ByRef Value As UInt16, ByRef Num As NumericUpDown)
        ' Example: 1350 is replaced and marked, while 700 and 1300 themselves pass.
        If (Value < 700) Or (Value > 1300) Then
            Value = &HFFFF
            Err1.SetError(Num, "Overflow")
            Err1.SetIconAlignment(Num, ErrorIconAlignment.MiddleLeft)
        End If
    End Sub
    ''' <summary>
    ''' The offset range is ±200, read as signed 16-bit.
    ''' </summary>
    Private Sub PDValue_S02(ByRef Value As UInt16, ByRef Num As NumericUpDown)
        ' Example: a stored 0xFF00 reads as -256 and is replaced, while 0x00C8 reads as 200 and
        ' passes.
        If (SharedFun.Cint16(Value) > 200) Or (SharedFun.Cint16(Value) < -200) Then
            Value = &HFFFF
            Err1.SetError(Num, "Overflow")
            Err1.SetIconAlignment(Num, ErrorIconAlignment.MiddleLeft)
        End If
    End Sub
    ''' <summary>
    ''' The PT100 correction range is ±2000, read as signed 16-bit.
    ''' </summary>
    Private Sub PDValue1(ByRef Value As UInt16, ByRef Num As NumericUpDown)
        ' Example: 0xF830 reads as -2000 and passes, while 0xF82F reads as -2001 and is replaced.
        If (Common.Cint16(Value) < -2000) Or (Common.Cint16(Value) > 2000) Then
            Value = &HFFFF
            Err1.SetError(Num, "Overflow")
            Err1.SetIconAlignment(Num, ErrorIconAlignment.MiddleLeft)
        End If
    End Sub

    ''' <summary>
    ''' Switches the reference defaults of channels 14 to 18 to suit the mode: 51.0 in PT100 mode,
    ''' 300.0 otherwise. Both lie within the 0 to 1000 range of the controls.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Assigning Value here replaces any reference the user typed into these five controls
        ' whenever the mode changes.
        If CheckBox1.Checked Then
            NumericUpDown18.Value = 51
            NumericUpDown21.Value = 51
            NumericUpDown23.Value = 51
            NumericUpDown12.Value = 51
            NumericUpDown17.Value = 51
        Else
            NumericUpDown18.Value = 300
            NumericUpDown21.Value = 300
            NumericUpDown23.Value = 300
            NumericUpDown12.Value = 300
            NumericUpDown17.Value = 300
        End If
    End Sub

    ''' <summary>
    ''' Queues a single reference value. It shares the same pending-write guard as every other
    ''' button in this form.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        ' The reference is sent in tenths: the default 25.0 sends 250, and the maximum 1000.0
        ' sends 10000.
        JZDataBuf(0) = NumericUpDown25.Value * 10

        ' Code 10030 lies outside the 10000 to 10024 range used by the channel and reset buttons.
        ComCmd.WriteJZData = 10030
    End Sub
End Class
