''' <summary>
''' Keeps twelve adjustment controls in step with fixed slots of the shared Define.IndataConfig
''' array. ReadValue fills the controls on load, and again when the form's enabled state changes
''' while Define.ReadWriteFlag is set. WriteValue copies the controls back when that state changes
''' with the flag clear, and on close. Pressing a control's button puts its value in JZDataBuf and
''' picks a ComCmd.WriteJZData code for that control. Timer1 runs from the end of load until close
''' and refreshes each control's live reading from RealTimeSync.
''' </summary>
Public Class Frm_LoadControl

    Private Sub Frm_LoadControl_EnabledChanged(ByVal sender As Object, _
ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' The flag sets the direction of the sync on every enable or disable. Set means the
        ' controls are reloaded from the config array, so any unsaved edits are lost. Clear means
        ' the controls' current values are saved into the array.
        If Define.ReadWriteFlag = True Then
            ReadValue()

        Else
            WriteValue()
        End If

    End Sub

    Private Sub Frm_LoadControl_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Saving here keeps edits made since the last WriteValue in IndataConfig after the form is
        ' gone. Stopping the timer ends the display refresh.
        WriteValue()
        Timer1.Enabled = False

    End Sub

    Private Sub Frm_LoadControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Linguister runs before the model check below, so the blank titles set for GroupBox2 and
        ' GroupBox6 override the labels it assigns.
        Linguister()
        ReadValue()

        ' On these two models the right-hand groups (3 and 5) are hidden. GroupBox1 and GroupBox4
        ' shrink to 143 pixels, and GroupBox4 moves up to top 170 to fill the space.
        If Define.InitValue(0) = "HGM9560" Or Define.InitValue(0) = "HGM9580" Then

            GroupBox1.Height = 143
            GroupBox3.Visible = False

            GroupBox4.Height = 143
            GroupBox4.Top = 170
            GroupBox5.Visible = False

            GroupBox2.Text = ""
            GroupBox6.Text = ""

        End If

        ' Started only after ReadValue and the layout changes, so the first tick already finds the
        ' controls populated.
        Timer1.Enabled = True

    End Sub

    Private Sub ReadValue()
        ' An exception from any assignment skips the remaining ones and is shown as text in a
        ' message box. The slot order here must mirror WriteValue exactly.
        Try
            MyConAdjust2.CTrackValue = Define.IndataConfig(970)
            MyConAdjust3.CTrackValue = Define.IndataConfig(971)
            MyConAdjust4.CTrackValue = Define.IndataConfig(987)
            MyConAdjust5.CTrackValue = Define.IndataConfig(986)
            MyConAdjust6.CTrackValue = Define.IndataConfig(985)
            MyConAdjust7.CTrackValue = Define.IndataConfig(984)
            MyConAdjust8.CTrackValue = Define.IndataConfig(978)
            MyConAdjust9.CTrackValue = Define.IndataConfig(979)
            MyConAdjust10.CTrackValue = Define.IndataConfig(995)
            MyConAdjust11.CTrackValue = Define.IndataConfig(994)
            MyConAdjust12.CTrackValue = Define.IndataConfig(993)
            MyConAdjust13.CTrackValue = Define.IndataConfig(992)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' There is no Try here, so an exception propagates to whichever handler called this. Slots run
    ''' 970, 971, then 987 down to 984, then 978, 979, then 995 down to 992.
    ''' </summary>
    Private Sub WriteValue()

        Define.IndataConfig(970) = MyConAdjust2.CTrackValue
        Define.IndataConfig(971) = MyConAdjust3.CTrackValue
        Define.IndataConfig(987) = MyConAdjust4.CTrackValue
        Define.IndataConfig(986) = MyConAdjust5.CTrackValue
        Define.IndataConfig(985) = MyConAdjust6.CTrackValue
        Define.IndataConfig(984) = MyConAdjust7.CTrackValue
        Define.IndataConfig(978) = MyConAdjust8.CTrackValue
        Define.IndataConfig(979) = MyConAdjust9.CTrackValue
        Define.IndataConfig(995) = MyConAdjust10.CTrackValue
        Define.IndataConfig(994) = MyConAdjust11.CTrackValue
        Define.IndataConfig(993) = MyConAdjust12.CTrackValue
        Define.IndataConfig(992) = MyConAdjust13.CTrackValue


    End Sub

    Private Sub MulBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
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

        ' The cast relies on every handled event coming from a MyConAdjust control.
        Dim con As UserControl.MyConAdjust
        con = CType(sender, UserControl.MyConAdjust)

        ' Rebuilds the buffer as a single element, discarding any earlier contents.
        ReDim JZDataBuf(0)

        JZDataBuf(0) = con.CTrackValue
        ' Each code is the control's IndataConfig slot plus 3342. For example, MyConAdjust2 uses
        ' slot 970 and code 4312, and MyConAdjust10 uses slot 995 and code 4337. Keep both tables
        ' in step when adding a control.
        Select Case con.Name
            Case MyConAdjust2.Name
                ComCmd.WriteJZData = 4312
            Case MyConAdjust3.Name
                ComCmd.WriteJZData = 4313
            Case MyConAdjust4.Name
                ComCmd.WriteJZData = 4329
            Case MyConAdjust5.Name
                ComCmd.WriteJZData = 4328
            Case MyConAdjust6.Name
                ComCmd.WriteJZData = 4327
            Case MyConAdjust7.Name
                ComCmd.WriteJZData = 4326

            Case MyConAdjust8.Name
                ComCmd.WriteJZData = 4320
            Case MyConAdjust9.Name
                ComCmd.WriteJZData = 4321
            Case MyConAdjust10.Name
                ComCmd.WriteJZData = 4337
            Case MyConAdjust11.Name
                ComCmd.WriteJZData = 4336
            Case MyConAdjust12.Name
                ComCmd.WriteJZData = 4335
            Case MyConAdjust13.Name
                ComCmd.WriteJZData = 4334

        End Select


    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Whole-number readings are shown as they are. The others are fixed-point: 125 in slot 29
        ' becomes "1.25Hz/s" (divided by 100), and 37 in slot 26 becomes "3.7%" (divided by 10,
        ' "0.0").
        MyConAdjust2.CShow = RealTimeSync(12) & "%"
        MyConAdjust3.CShow = RealTimeSync(13) & "%"
        MyConAdjust4.CShow = Format(RealTimeSync(29) / 100, "0.00") & "Hz/s"
        MyConAdjust5.CShow = Format(RealTimeSync(28) / 100, "0.00") & "s"
        MyConAdjust6.CShow = RealTimeSync(27) & "%"
        MyConAdjust7.CShow = Format(RealTimeSync(26) / 10, "0.0") & "%"

        ' The second column mirrors the first, reading RealTimeSync slots 8 higher (20 and 21
        ' against 12 and 13, 37 to 34 against 29 to 26).
        MyConAdjust8.CShow = RealTimeSync(20) & "%"
        MyConAdjust9.CShow = RealTimeSync(21) & "%"
        MyConAdjust10.CShow = Format(RealTimeSync(37) / 100, "0.00") & "Hz/s"
        MyConAdjust11.CShow = Format(RealTimeSync(36) / 100, "0.00") & "s"
        MyConAdjust12.CShow = RealTimeSync(35) & "%"
        MyConAdjust13.CShow = Format(RealTimeSync(34) / 10, "0.0") & "%"

    End Sub

#Region "Linguister"

    Private Sub Linguister()
        ' A value of 1 selects English text and 2 selects Chinese text. Any other value leaves the
        ' controls with whatever text they already carry.
        If InitValue(1) = 1 Then
            GroupBox1.Text = "kW Control"
            GroupBox2.Text = "Voltage Control"
            GroupBox3.Text = "Relay  Control"
            MyConAdjust2.CName = "Gain"
            MyConAdjust3.CName = "Stability"
            MyConAdjust4.CName = "Response"
            MyConAdjust5.CName = "Stability"
            MyConAdjust6.CName = "Gain"
            MyConAdjust7.CName = "Dead Band"


            MyConAdjust2.CBtnText = "Set"
            MyConAdjust3.CBtnText = "Set"
            MyConAdjust4.CBtnText = "Set"
            MyConAdjust5.CBtnText = "Set"
            MyConAdjust6.CBtnText = "Set"
            MyConAdjust7.CBtnText = "Set"


            GroupBox4.Text = "kvar Control"
            GroupBox6.Text = "Voltage Control"
            GroupBox5.Text = "Relay Control"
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
            ' Assigns the same captions, names and button texts as the English branch, one for
            ' one, so both branches must be changed together.
            GroupBox1.Text = "有功功率控制"
            GroupBox2.Text = "電壓控制"
            GroupBox3.Text = "繼電器控制"
            MyConAdjust2.CName = "增益"
            MyConAdjust3.CName = "穩定度"
            MyConAdjust4.CName = "響應"
            MyConAdjust5.CName = "穩定度"
            MyConAdjust6.CName = "增益"
            MyConAdjust7.CName = "不工作區"


            MyConAdjust2.CBtnText = "設置"
            MyConAdjust3.CBtnText = "設置"
            MyConAdjust4.CBtnText = "設置"
            MyConAdjust5.CBtnText = "設置"
            MyConAdjust6.CBtnText = "設置"
            MyConAdjust7.CBtnText = "設置"


            GroupBox4.Text = "無功功率控制"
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

#End Region


End Class
