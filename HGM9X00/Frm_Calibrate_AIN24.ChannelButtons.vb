''' <summary>
''' The write buttons of channels 6 to 23 and Button33/Button49. Each does what the buttons of
''' channels 0 to 5 do (Button26, Button11, Button10, Button44, Button45, Button1): the entered value
''' of its channel, scaled by the channel's coefficients, is queued for register &amp;H2710 + channel
''' when it lies within 700..1300. A button's channel is that of the box declared beside it (the
''' same boxes Button27 writes for the whole table).
''' </summary>
Partial Public Class Frm_Calibrate_AIN24
    Inherits System.Windows.Forms.Form

    Private Sub ChannelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click, Button12.Click, Button13.Click, Button14.Click, Button15.Click, Button16.Click, Button17.Click, Button18.Click, Button19.Click, Button20.Click, Button21.Click
        Dim n As Integer
        Dim num As NumericUpDown
        Select Case CType(sender, Button).Name
            Case "Button2" : n = 6 : num = NumericUpDown2
            Case "Button3" : n = 7 : num = NumericUpDown3
            Case "Button4" : n = 8 : num = NumericUpDown4
            Case "Button5" : n = 9 : num = NumericUpDown5
            Case "Button6" : n = 10 : num = NumericUpDown6
            Case "Button8" : n = 11 : num = NumericUpDown8
            Case "Button7" : n = 12 : num = NumericUpDown7
            Case "Button13" : n = 13 : num = NumericUpDown15
            Case "Button16" : n = 14 : num = NumericUpDown18
            Case "Button18" : n = 15 : num = NumericUpDown21
            Case "Button20" : n = 16 : num = NumericUpDown23
            Case "Button12" : n = 17 : num = NumericUpDown12
            Case "Button15" : n = 18 : num = NumericUpDown17
            Case "Button17" : n = 19 : num = NumericUpDown19
            Case "Button19" : n = 20 : num = NumericUpDown22
            Case "Button21" : n = 21 : num = NumericUpDown24
            Case "Button9" : n = 22 : num = NumericUpDown9
            Case Else : n = 23 : num = NumericUpDown16      ' Button14
        End Select
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        Try
            JZDataBuf(0) = Convert.ToUInt32(Decimal.Divide(Decimal.Multiply(Decimal.Multiply(num.Value, 100), AIN24_RXishu(n)), Math.Abs(AIN24_RValue(n) - 1) + 1))
            If JZDataBuf(0) < 700 Or JZDataBuf(0) > 1300 Then
                MsgBox(Common.Info(ParaSet.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ComCmd.WriteJZData = &H2710 + n
    End Sub

    ' The two remaining buttons do what they do on the sibling page Frm_Calibrate_AIN24_S02:
    ' Button49 queues &HFF under code 10024, Button33 resets the corrections (the five PT100 ones in
    ' PT100 mode, otherwise all 24 channels).
    Private Sub Button49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button49.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        JZDataBuf(0) = &HFF
        ComCmd.WriteJZData = 10024
    End Sub

    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Err1.Clear()
        If CheckBox1.Checked Then
            ReDim JZDataBuf(4)
            For i As Integer = 0 To 4
                JZDataBuf(i) = 0
            Next
            ComCmd.WriteJZData = AIN24_15_19_Addr
        Else
            ReDim JZDataBuf(23)
            For i As Byte = 0 To 13
                JZDataBuf(i) = &HFFC5          ' the offset constant as the 16-bit word written
            Next
            For i As Byte = 14 To 23
                JZDataBuf(i) = 1000
            Next
            ComCmd.WriteJZData = 10000
        End If
    End Sub
End Class
