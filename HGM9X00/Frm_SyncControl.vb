''' <summary>
''' Lets the user view and tune thirteen synchroniser settings, each held by one MyConAdjust control
''' and stored at a fixed IndataConfig index. ReadValue copies the stored values into the controls
''' and WriteValue copies them back. Load and EnabledChanged call one or the other, and closing the
''' form always writes. Each control's button sends its single value through JZDataBuf and
''' ComCmd.WriteJZData. Timer1 refreshes each control's live readout from RealTimeSync while the
''' form is open.
''' </summary>
Public Class Frm_SyncControl

    Private Sub Frm_SyncControl_EnabledChanged( _
           ByVal sender As Object, _
           ByVal e As System.EventArgs) Handles Me.EnabledChanged

        ' ReadWriteFlag picks the direction every time Enabled toggles in either direction. True
        ' pulls the stored values into the controls; False saves what the user entered.
        If ReadWriteFlag Then
            ReadValue()
        Else
            WriteValue()
        End If

    End Sub
    ' 关闭窗体的时候,写入参数
    Private Sub Frm_SyncControl_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Edits are saved even if no button was pressed. The timer is stopped so Tick no longer
        ' writes to the closing controls.
        WriteValue()
        Timer1.Enabled = False

    End Sub

    Private Sub Frm_SyncControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Linguister must run before the model check below. That check blanks the GroupBox2 and
        ' GroupBox6 captions Linguister sets, so running it afterwards would bring them back.
        Linguister()
        ReadValue()
        ' For these two models the relay groups 3 and 5 are hidden. GroupBox1 is shortened and
        ' GroupBox4 is moved up to Top 190 to close the gap.
        If InitValue(&H0) = "HGM9560" Or InitValue(&H0) = "HGM9580" Then
            GroupBox1.Height = 172
            GroupBox4.Height = 142
            GroupBox4.Top = 190
            GroupBox3.Visible = False
            GroupBox5.Visible = False

            GroupBox2.Text = ""
            GroupBox6.Text = ""
        End If
        ' Live readouts start only after the controls hold their loaded values.
        Timer1.Enabled = True
    End Sub

    Private Sub ReadValue()
        ' If any read throws, the exception text is shown and the remaining controls keep their
        ' old values. Controls assigned before the failure keep the new ones.
        Try
            MyConAdjust1.CTrackValue = IndataConfig(&H3C3)
            MyConAdjust2.CTrackValue = IndataConfig(&H3C8)
            MyConAdjust3.CTrackValue = IndataConfig(&H3C9)
            MyConAdjust4.CTrackValue = IndataConfig(&H3D7)
            MyConAdjust5.CTrackValue = IndataConfig(&H3D6)
            MyConAdjust6.CTrackValue = IndataConfig(&H3D5)
            MyConAdjust7.CTrackValue = IndataConfig(&H3D4)
            MyConAdjust8.CTrackValue = IndataConfig(&H3D0)
            MyConAdjust9.CTrackValue = IndataConfig(&H3D1)
            MyConAdjust10.CTrackValue = IndataConfig(&H3DF)
            MyConAdjust11.CTrackValue = IndataConfig(&H3DE)
            MyConAdjust12.CTrackValue = IndataConfig(&H3DD)
            MyConAdjust13.CTrackValue = IndataConfig(&H3DC)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same index-to-control pairing as ReadValue, so any index changed in one must change
    ''' in the other. There is no Try here, so an exception reaches the caller.
    ''' </summary>
    Private Sub WriteValue()
        IndataConfig(&H3C3) = MyConAdjust1.CTrackValue
        IndataConfig(&H3C8) = MyConAdjust2.CTrackValue
        IndataConfig(&H3C9) = MyConAdjust3.CTrackValue
        IndataConfig(&H3D7) = MyConAdjust4.CTrackValue
        IndataConfig(&H3D6) = MyConAdjust5.CTrackValue
        IndataConfig(&H3D5) = MyConAdjust6.CTrackValue
        IndataConfig(&H3D4) = MyConAdjust7.CTrackValue
        IndataConfig(&H3D0) = MyConAdjust8.CTrackValue
        IndataConfig(&H3D1) = MyConAdjust9.CTrackValue
        IndataConfig(&H3DF) = MyConAdjust10.CTrackValue
        IndataConfig(&H3DE) = MyConAdjust11.CTrackValue
        IndataConfig(&H3DD) = MyConAdjust12.CTrackValue
        IndataConfig(&H3DC) = MyConAdjust13.CTrackValue
    End Sub

    '-----------------------------------------
    ' 函数名称：MulBtn_Click()
    ' 函数功能: 所有的单个控制按钮的响应函数
    ' 参数说明：
    '           无
    ' 返 回 值：无
    '-----------------------------------------
    Private Sub MulBtn_Click( _
            ByVal sender As Object, ByVal e As EventArgs) _
            Handles MyConAdjust1.myButton1_Click, _
                    MyConAdjust2.myButton1_Click, _
                    MyConAdjust3.myButton1_Click, _
                    MyConAdjust4.myButton1_Click, _
                    MyConAdjust5.myButton1_Click, _
                    MyConAdjust6.myButton1_Click, _
                    MyConAdjust7.myButton1_Click, _
                    MyConAdjust8.myButton1_Click, _
                    MyConAdjust9.myButton1_Click, _
                    MyConAdjust10.myButton1_Click, _
                    MyConAdjust11.myButton1_Click, _
                    MyConAdjust12.myButton1_Click, _
                    MyConAdjust13.myButton1_Click

        ' Every button is wired to this one handler, so sender identifies which control was
        ' pressed.
        Dim ConBtn As UserControl.MyConAdjust = sender
        ' ReDim gives a one-element buffer, so only the pressed control's value is sent.
        ReDim JZDataBuf(0)
        JZDataBuf(0) = ConBtn.CTrackValue

        ' Each command code is the control's IndataConfig index plus 3342. For example,
        ' MyConAdjust1 uses &H3C3 = 963, and 963 + 3342 = 4305. The code minus 4300 is also the
        ' RealTimeSync index its readout uses in Timer1_Tick, so 4305 pairs with RealTimeSync(5).
        ' A name matching no case leaves WriteJZData unchanged.
        Select Case (ConBtn.Name)
            Case MyConAdjust1.Name
                ComCmd.WriteJZData = 4305

            Case MyConAdjust2.Name
                ComCmd.WriteJZData = 4310
            Case MyConAdjust3.Name
                ComCmd.WriteJZData = 4311

            Case MyConAdjust4.Name
                ComCmd.WriteJZData = 4325
            Case MyConAdjust5.Name
                ComCmd.WriteJZData = 4324
            Case MyConAdjust6.Name
                ComCmd.WriteJZData = 4323
            Case MyConAdjust7.Name
                ComCmd.WriteJZData = 4322

            Case MyConAdjust8.Name
                ComCmd.WriteJZData = 4318
            Case MyConAdjust9.Name
                ComCmd.WriteJZData = 4319

            Case MyConAdjust10.Name
                ComCmd.WriteJZData = 4333
            Case MyConAdjust11.Name
                ComCmd.WriteJZData = 4332
            Case MyConAdjust12.Name
                ComCmd.WriteJZData = 4331
            Case MyConAdjust13.Name
                ComCmd.WriteJZData = 4330
        End Select

    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' Values divided by 100 are shown with two decimals, so a raw 5000 displays as "50.00Hz".
        ' Indices 22 and 30 are divided by 10, so a raw 15 gives "1.5%". The other percentages are
        ' shown raw.
        MyConAdjust1.CShow = (Format(RealTimeSync(5) / 100, "0.00") & "Hz")
        MyConAdjust2.CShow = (RealTimeSync(10)) & "%"
        MyConAdjust3.CShow = (RealTimeSync(11)) & "%"

        MyConAdjust4.CShow = (Format(RealTimeSync(25) / 100, "0.00") & "Hz/s")
        MyConAdjust5.CShow = (Format(RealTimeSync(24) / 100, "0.00") & "s")
        MyConAdjust6.CShow = (RealTimeSync(23)) & "%"
        MyConAdjust7.CShow = (Format(RealTimeSync(22) / 10, "0.0") & "%")

        MyConAdjust8.CShow = (RealTimeSync(18)) & "%"
        MyConAdjust9.CShow = (RealTimeSync(19)) & "%"

        MyConAdjust10.CShow = (Format(RealTimeSync(33) / 100, "0.00") & "Hz/s")
        MyConAdjust11.CShow = (Format(RealTimeSync(32) / 100, "0.00") & "s")
        MyConAdjust12.CShow = (RealTimeSync(31)) & "%"
        MyConAdjust13.CShow = (Format(RealTimeSync(30) / 10, "0.0") & "%")
    End Sub

    Private Sub Linguister()
        ' Value 1 selects English captions and value 2 Traditional Chinese ones. Any other value
        ' leaves the designer's captions in place.
        If InitValue(1) = 1 Then
            GroupBox1.Text = "Frequency Synchroniser"
            GroupBox2.Text = "Voltage Control"
            GroupBox3.Text = "Relays Control"
            MyConAdjust1.CName = "Slip Frequency"
            MyConAdjust2.CName = "Gain"
            MyConAdjust3.CName = "Stability"
            MyConAdjust4.CName = "Response"
            MyConAdjust5.CName = "Stability"
            MyConAdjust6.CName = "Gain"
            MyConAdjust7.CName = "Dead Band"

            MyConAdjust1.CBtnText = "Set"
            MyConAdjust2.CBtnText = "Set"
            MyConAdjust3.CBtnText = "Set"
            MyConAdjust4.CBtnText = "Set"
            MyConAdjust5.CBtnText = "Set"
            MyConAdjust6.CBtnText = "Set"
            MyConAdjust7.CBtnText = "Set"

            GroupBox4.Text = "Voltage Matching"
            GroupBox6.Text = "Voltage Control"
            GroupBox5.Text = "Relays Control"
            ' MyConAdjust8 to 13 reuse the names of MyConAdjust2 to 7, except that there is no
            ' counterpart to the slip frequency control.
            MyConAdjust8.CName = "Gain"
            MyConAdjust9.CName = "Stability"
            MyConAdjust10.CName = "Response"
            MyConAdjust11.CName = "Stability"
            MyConAdjust12.CName = "Gain"
            MyConAdjust13.CName = "Dead Band"

            MyConAdjust8.CBtnText = "Set"
            MyConAdjust9.CBtnText = "Set"
            MyConAdjust10.CBtnText = "Set"
            MyConAdjust11.CBtnText = "Set"
            MyConAdjust12.CBtnText = "Set"
            MyConAdjust13.CBtnText = "Set"
        ElseIf InitValue(1) = 2 Then
            GroupBox1.Text = "頻率同步"
            GroupBox2.Text = "電壓控制"
            GroupBox3.Text = "繼電器控制"
            MyConAdjust1.CName = "差頻"
            MyConAdjust2.CName = "增益"
            MyConAdjust3.CName = "穩定度"
            MyConAdjust4.CName = "響應"
            MyConAdjust5.CName = "穩定度"
            MyConAdjust6.CName = "增益"
            MyConAdjust7.CName = "不工作區"

            MyConAdjust1.CBtnText = "設置"
            MyConAdjust2.CBtnText = "設置"
            MyConAdjust3.CBtnText = "設置"
            MyConAdjust4.CBtnText = "設置"
            MyConAdjust5.CBtnText = "設置"
            MyConAdjust6.CBtnText = "設置"
            MyConAdjust7.CBtnText = "設置"

            GroupBox4.Text = "電壓同步"
            GroupBox6.Text = "電壓控制"
            GroupBox5.Text = "繼電器控制"
            MyConAdjust8.CName = "增益"
            MyConAdjust9.CName = "穩定度"
            MyConAdjust10.CName = "響應"
            MyConAdjust11.CName = "穩定度"
            MyConAdjust12.CName = "增益"
            MyConAdjust13.CName = "不工作區"

            MyConAdjust8.CBtnText = "設置"
            MyConAdjust9.CBtnText = "設置"
            MyConAdjust10.CBtnText = "設置"
            MyConAdjust11.CBtnText = "設置"
            MyConAdjust12.CBtnText = "設置"
            MyConAdjust13.CBtnText = "設置"
        End If

    End Sub

    Private Sub MyConAdjust3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyConAdjust3.Load
    
    End Sub
End Class
