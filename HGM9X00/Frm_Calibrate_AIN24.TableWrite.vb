' Builds calibration tables from the form's spin boxes and stored coefficient arrays, range-checks
' each entry and passes the buffer to the shared ComCmd object for writing. Both write buttons
' follow one handshake: they return while ComCmd.WriteJZData is above zero, fill JZDataBuf, then
' set WriteJZData last so the buffer is complete before it is flagged. Button27 has two modes,
' chosen by CheckBox1: five entries derived from AIN24_15_19 and AIN24_RXishu, or twenty-four
' entries scaled from the spin boxes. PDValue and PDValue1 turn out-of-range entries into &HFFFF
' and pin an "Overflow" icon on the matching control through Err1.
Partial Public Class Frm_Calibrate_AIN24
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends one of two calibration tables depending on CheckBox1; flagged entries stay in the
    ''' buffer as &amp;HFFFF and the write is still requested.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        ' A value above zero means an earlier table has not been taken yet, so refilling JZDataBuf
        ' now would change data already queued.
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ' Clearing first removes icons left from the last click, so only entries failing this pass
        ' are marked.
        Err1.Clear()

        If CheckBox1.Checked = True Then
            ' Upper bound 4 gives five entries, indices 0 to 4, and discards the previous
            ' contents.
            ReDim JZDataBuf(4)
            Try
                ' Entry i pairs AIN24_15_19(i) with AIN24_15_19(i + 5) and AIN24_RXishu(14 + i);
                ' for example 2 * 9000 / 3 gives 6000. CUShort throws when a value is negative or
                ' above 65535, so any failing conversion leaves the entry at &H8000, which the
                ' signed check below marks and replaces with &HFFFF.
                JZDataBuf(0) = Cuint16(-Cint16(CUShort(-Cint16(AIN24_15_19(0)) + Cint16(CUShort(AIN24_15_19(5) * 9000 / AIN24_RXishu(14))))))
            Catch ex As Exception
                JZDataBuf(0) = &H8000UI
            End Try
            Try
                JZDataBuf(1) = Cuint16(-Cint16(CUShort(-Cint16(AIN24_15_19(1)) + Cint16(CUShort(AIN24_15_19(6) * 9000 / AIN24_RXishu(15))))))
            Catch ex As Exception
                JZDataBuf(1) = &H8000UI
            End Try
            Try
                JZDataBuf(2) = Cuint16(-Cint16(CUShort(-Cint16(AIN24_15_19(2)) + Cint16(CUShort(AIN24_15_19(7) * 9000 / AIN24_RXishu(16))))))
            Catch ex As Exception
                JZDataBuf(2) = &H8000UI
            End Try
            Try
                JZDataBuf(3) = Cuint16(-Cint16(CUShort(-Cint16(AIN24_15_19(3)) + Cint16(CUShort(AIN24_15_19(8) * 9000 / AIN24_RXishu(17))))))
            Catch ex As Exception
                JZDataBuf(3) = &H8000UI
            End Try
            Try
                JZDataBuf(4) = Cuint16(-Cint16(CUShort(-Cint16(AIN24_15_19(4)) + Cint16(CUShort(AIN24_15_19(9) * 9000 / AIN24_RXishu(18))))))
            Catch ex As Exception
                JZDataBuf(4) = &H8000UI
            End Try


            ' These checks run after all five values exist and rewrite their entries in place, so
            ' a value outside -2000 to 2000 goes out as &HFFFF. The icons go on the five spin
            ' boxes that CheckBox1_CheckedChanged resets, though this branch does not read their
            ' values.
            PDValue1(JZDataBuf(0), NumericUpDown18)
            PDValue1(JZDataBuf(1), NumericUpDown21)
            PDValue1(JZDataBuf(2), NumericUpDown23)
            PDValue1(JZDataBuf(3), NumericUpDown12)
            PDValue1(JZDataBuf(4), NumericUpDown17)

            ' Assigned only after the buffer is final; the target is taken from AIN24_15_19_Addr.
            ComCmd.WriteJZData = 0 + AIN24_15_19_Addr

        Else


            ' Upper bound 23 gives twenty-four entries, one per spin box, in the same order as the
            ' checks below.
            ReDim JZDataBuf(23)
            ' Each entry is the spin value times 10 times AIN24_RXishu(i), divided by one more
            ' than the distance of AIN24_RValue(i) from 1, so the divisor is at least 1. For
            ' example, a value of 100 with coefficient 1 and RValue 1 gives 1000, which passes;
            ' with RValue 3 it gives 1000 / 3, which rounds to 333, and PDValue flags it.
            ' Convert.ToUInt32 rounds to the nearest whole number, with ties going to even.
            JZDataBuf(0) = Convert.ToUInt32((NumericUpDown20.Value * 10 * AIN24_RXishu(0)) / (Math.Abs(AIN24_RValue(0) - 1) + 1))
            JZDataBuf(1) = Convert.ToUInt32((NumericUpDown11.Value * 10 * AIN24_RXishu(1)) / (Math.Abs(AIN24_RValue(1) - 1) + 1))
            JZDataBuf(2) = Convert.ToUInt32((NumericUpDown10.Value * 10 * AIN24_RXishu(2)) / (Math.Abs(AIN24_RValue(2) - 1) + 1))
            JZDataBuf(3) = Convert.ToUInt32((NumericUpDown13.Value * 10 * AIN24_RXishu(3)) / (Math.Abs(AIN24_RValue(3) - 1) + 1))
            JZDataBuf(4) = Convert.ToUInt32((NumericUpDown14.Value * 10 * AIN24_RXishu(4)) / (Math.Abs(AIN24_RValue(4) - 1) + 1))
            JZDataBuf(5) = Convert.ToUInt32((NumericUpDown1.Value * 10 * AIN24_RXishu(5)) / (Math.Abs(AIN24_RValue(5) - 1) + 1))
            JZDataBuf(6) = Convert.ToUInt32((NumericUpDown2.Value * 10 * AIN24_RXishu(6)) / (Math.Abs(AIN24_RValue(6) - 1) + 1))
            JZDataBuf(7) = Convert.ToUInt32((NumericUpDown3.Value * 10 * AIN24_RXishu(7)) / (Math.Abs(AIN24_RValue(7) - 1) + 1))
            JZDataBuf(8) = Convert.ToUInt32((NumericUpDown4.Value * 10 * AIN24_RXishu(8)) / (Math.Abs(AIN24_RValue(8) - 1) + 1))
            JZDataBuf(9) = Convert.ToUInt32((NumericUpDown5.Value * 10 * AIN24_RXishu(9)) / (Math.Abs(AIN24_RValue(9) - 1) + 1))
            JZDataBuf(10) = Convert.ToUInt32((NumericUpDown6.Value * 10 * AIN24_RXishu(10)) / (Math.Abs(AIN24_RValue(10) - 1) + 1))
            JZDataBuf(11) = Convert.ToUInt32((NumericUpDown8.Value * 10 * AIN24_RXishu(11)) / (Math.Abs(AIN24_RValue(11) - 1) + 1))
            JZDataBuf(12) = Convert.ToUInt32((NumericUpDown7.Value * 10 * AIN24_RXishu(12)) / (Math.Abs(AIN24_RValue(12) - 1) + 1))
            JZDataBuf(13) = Convert.ToUInt32((NumericUpDown15.Value * 10 * AIN24_RXishu(13)) / (Math.Abs(AIN24_RValue(13) - 1) + 1))
            JZDataBuf(14) = Convert.ToUInt32((NumericUpDown18.Value * 10 * AIN24_RXishu(14)) / (Math.Abs(AIN24_RValue(14) - 1) + 1))
            JZDataBuf(15) = Convert.ToUInt32((NumericUpDown21.Value * 10 * AIN24_RXishu(15)) / (Math.Abs(AIN24_RValue(15) - 1) + 1))
            JZDataBuf(16) = Convert.ToUInt32((NumericUpDown23.Value * 10 * AIN24_RXishu(16)) / (Math.Abs(AIN24_RValue(16) - 1) + 1))
            JZDataBuf(17) = Convert.ToUInt32((NumericUpDown12.Value * 10 * AIN24_RXishu(17)) / (Math.Abs(AIN24_RValue(17) - 1) + 1))
            JZDataBuf(18) = Convert.ToUInt32((NumericUpDown17.Value * 10 * AIN24_RXishu(18)) / (Math.Abs(AIN24_RValue(18) - 1) + 1))
            JZDataBuf(19) = Convert.ToUInt32((NumericUpDown19.Value * 10 * AIN24_RXishu(19)) / (Math.Abs(AIN24_RValue(19) - 1) + 1))
            JZDataBuf(20) = Convert.ToUInt32((NumericUpDown22.Value * 10 * AIN24_RXishu(20)) / (Math.Abs(AIN24_RValue(20) - 1) + 1))
            JZDataBuf(21) = Convert.ToUInt32((NumericUpDown24.Value * 10 * AIN24_RXishu(21)) / (Math.Abs(AIN24_RValue(21) - 1) + 1))
            JZDataBuf(22) = Convert.ToUInt32((NumericUpDown9.Value * 10 * AIN24_RXishu(22)) / (Math.Abs(AIN24_RValue(22) - 1) + 1))
            JZDataBuf(23) = Convert.ToUInt32((NumericUpDown16.Value * 10 * AIN24_RXishu(23)) / (Math.Abs(AIN24_RValue(23) - 1) + 1))

            PDValue(JZDataBuf(0), NumericUpDown20)
            PDValue(JZDataBuf(1), NumericUpDown11)
            PDValue(JZDataBuf(2), NumericUpDown10)
            PDValue(JZDataBuf(3), NumericUpDown13)
            PDValue(JZDataBuf(4), NumericUpDown14)

            PDValue(JZDataBuf(5), NumericUpDown1)
            PDValue(JZDataBuf(6), NumericUpDown2)
            PDValue(JZDataBuf(7), NumericUpDown3)
            PDValue(JZDataBuf(8), NumericUpDown4)
            PDValue(JZDataBuf(9), NumericUpDown5)

            PDValue(JZDataBuf(10), NumericUpDown6)
            PDValue(JZDataBuf(11), NumericUpDown8)
            PDValue(JZDataBuf(12), NumericUpDown7)
            PDValue(JZDataBuf(13), NumericUpDown15)
            ' Indices 14 to 18 reuse the five spin boxes of the checked mode, so those controls
            ' show errors from either mode.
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

            ' Set last, after every entry has been range-checked; this also arms the guard at the
            ' top.
            ComCmd.WriteJZData = &H2710
        End If
    End Sub
    ''' <summary>
    ''' 0700 is decimal 700, because Visual Basic reads octal only with &amp;O. Valid entries lie
    ''' from 700 to 1300 inclusive; any other value becomes &amp;HFFFF, with an icon left of the
    ''' control.
    ''' </summary>
    Private Sub PDValue(ByRef Value As UShort, ByRef Num As NumericUpDown)
        If Value < 0700 Or Value > 1300 Then
            Value = &HFFFFUS
            Err1.SetError(Num, "Overflow")
            Err1.SetIconAlignment(Num, ErrorIconAlignment.MiddleLeft)
        End If
    End Sub
    ''' <summary>
    ''' Marks entries the same way as PDValue, but judges the value after it passes through Cint16,
    ''' and the result must lie between -2000 and 2000 inclusive.
    ''' </summary>
    Private Sub PDValue1(ByRef Value As UShort, ByRef Num As NumericUpDown)
        If Cint16(Value) < -2000 Or Cint16(Value) > 2000 Then
            Value = &HFFFFUS
            Err1.SetError(Num, "Overflow")
            Err1.SetIconAlignment(Num, ErrorIconAlignment.MiddleLeft)
        End If
    End Sub

    ''' <summary>
    ''' Loads a starting value into the five spin boxes shared by both modes: 51 when CheckBox1 is
    ''' checked and 300 otherwise. Toggling the box therefore overwrites whatever was entered there.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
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
    ''' Writes a single entry behind the same pending-write guard as Button27, but it does not
    ''' range-check the entry or clear Err1.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        ' The spin value is scaled by 10, so 12.5 is stored as 125.
        JZDataBuf(0) = NumericUpDown25.Value * 10
        ' Set after the entry is in place, so the buffer is complete when the write is flagged.
        ComCmd.WriteJZData = &H272E
    End Sub
End Class
