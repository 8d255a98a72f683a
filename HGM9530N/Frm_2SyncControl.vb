''' <summary>
''' Edits and monitors a device's synchronising parameters through 23 MyConAdjust controls, grouped
''' into frequency, voltage and phase sections, each tied to one fixed index of
''' Define_9530N.BigConfig_Sync.ConfigList. ReadValue loads the sliders from IndataValue, and
''' WriteValue copies them back when the form closes or is re-enabled with ReadValueFlag clear. A
''' Set button instead puts one raw value into JZDataBuf and the matching register address into
''' ComCmd.WriteJZData. Timer1 separately renders each entry's ModValue as scaled text, or zeros
''' while ComData_Err is set. Load raises ReadSyncConfig, sets captions, reads values and then
''' starts the timer, and FormClosed reverses that sequence.
''' </summary>
Public Class Frm_2SyncControl

    ''' <summary>
    ''' When the form is enabled again, ReadValueFlag decides the direction. It either loads the
    ''' sliders from the config list or pushes the slider values into it.
    ''' </summary>
    Private Sub Frm_SyncControl_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' EnabledChanged fires both when the form is disabled and when it is enabled again. The
        ' disabling transition is ignored, so values move only as the form becomes usable.
        If Me.Enabled Then
            ' ReadValueFlag is read here but never assigned in this form. Its value must therefore
            ' already be settled by the time Enabled turns True, or the wrong direction runs and
            ' either the sliders or the list are overwritten.
            If Define_9530N.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_SyncControl_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Slider values are written back to the config list before the timer stops, so closing
        ' never discards the operator's settings.
        WriteValue() '一定要写参数，合闸 2009.3.2
        ' Stopping the timer after the write keeps later ticks from updating controls on a form
        ' that has already closed.
        Timer1.Enabled = False
        ' This flag is cleared only after the final write. Load sets it to True and this handler
        ' sets it back to False.
        Global.NorleNix.Common.ComCmd.ReadSyncConfig = False
    End Sub

    Private Sub Frm_SyncControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The sync config flag is raised before anything is read from the list.
        Global.NorleNix.Common.ComCmd.ReadSyncConfig = True
        ' Captions are set before values are read, and the timer starts last, so the first tick
        ' finds the sliders already loaded.
        Linguister()
        ReadValue()
        ' Once started, the timer runs until FormClosed. ReadValue is not called again unless the
        ' form is disabled and re-enabled with ReadValueFlag set.
        Timer1.Enabled = True
    End Sub

    '读取同步参数
    Private Sub ReadValue()
        Try
            ' Slider positions come straight from IndataValue in raw device units. The index pairs
            ' here must match WriteValue, MulBtn_Click and Timer1_Tick.
            MyConAdjust1.CTrackValue = Define_9530N.BigConfig_Sync.ConfigList(5).IndataValue
            ' The frequency group uses ConfigList indices 5, 10 to 12 and 30 to 33. Control
            ' numbers do not follow index order, so look up each pair here rather than assuming
            ' MyConAdjustN maps to a sequential index.
            MyConAdjust2.CTrackValue = Define_9530N.BigConfig_Sync.ConfigList(10).IndataValue
            MyConAdjust3.CTrackValue = Define_9530N.BigConfig_Sync.ConfigList(11).IndataValue
            MyConAdjust15.CTrackValue = Define_9530N.BigConfig_Sync.ConfigList(12).IndataValue
            ' In every relay block the indices run downward: Response takes the highest index and
            ' Dead Band the lowest. Here that is 33, 32, 31 and 30; the voltage block uses 41 to
            ' 38 and the phase block 49 to 46.
            MyConAdjust4.CTrackValue = Define_9530N.BigConfig_Sync.ConfigList(33).IndataValue
            MyConAdjust5.CTrackValue = Define_9530N.BigConfig_Sync.ConfigList(32).IndataValue
            MyConAdjust6.CTrackValue = Define_9530N.BigConfig_Sync.ConfigList(31).IndataValue
            MyConAdjust7.CTrackValue = Define_9530N.BigConfig_Sync.ConfigList(30).IndataValue

            ' The voltage matching group uses ConfigList indices 24 to 26 and 38 to 41.
            MyConAdjust8.CTrackValue = Define_9530N.BigConfig_Sync.ConfigList(24).IndataValue
            MyConAdjust9.CTrackValue = Define_9530N.BigConfig_Sync.ConfigList(25).IndataValue
            MyConAdjust14.CTrackValue = Define_9530N.BigConfig_Sync.ConfigList(26).IndataValue
            MyConAdjust10.CTrackValue = Define_9530N.BigConfig_Sync.ConfigList(41).IndataValue
            MyConAdjust11.CTrackValue = Define_9530N.BigConfig_Sync.ConfigList(40).IndataValue
            MyConAdjust12.CTrackValue = Define_9530N.BigConfig_Sync.ConfigList(39).IndataValue
            MyConAdjust13.CTrackValue = Define_9530N.BigConfig_Sync.ConfigList(38).IndataValue

            ' The phase matching group uses ConfigList indices 16 to 19 and 46 to 49.
            MyConAdjust23.CTrackValue = Define_9530N.BigConfig_Sync.ConfigList(16).IndataValue
            ' In the phase group the control numbers run backwards (23, 22, 21, 20) while the
            ' indices run forwards (16 to 19). Index 16 is the stability time, and 17 to 19 are
            ' the gain, stability and saltation controls.
            MyConAdjust22.CTrackValue = Define_9530N.BigConfig_Sync.ConfigList(17).IndataValue
            MyConAdjust21.CTrackValue = Define_9530N.BigConfig_Sync.ConfigList(18).IndataValue
            MyConAdjust20.CTrackValue = Define_9530N.BigConfig_Sync.ConfigList(19).IndataValue

            MyConAdjust17.CTrackValue = Define_9530N.BigConfig_Sync.ConfigList(49).IndataValue
            MyConAdjust16.CTrackValue = Define_9530N.BigConfig_Sync.ConfigList(48).IndataValue
            MyConAdjust18.CTrackValue = Define_9530N.BigConfig_Sync.ConfigList(47).IndataValue
            MyConAdjust19.CTrackValue = Define_9530N.BigConfig_Sync.ConfigList(46).IndataValue

        Catch ex As Exception
            ' A failure part way through leaves the earlier sliders updated and the later ones
            ' unchanged.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    '设置
    Private Sub WriteValue()
        ' WriteValue changes only IndataValue. Timer1_Tick displays ModValue, so the readings on
        ' screen do not change as a result of this call, and nothing is sent to the device from
        ' here.
        Try
            ' Each raw track value is narrowed to UShort. The designer ranges (at most 2000) fit,
            ' but a value outside 0 to 65535 throws. Entries already assigned before the throw
            ' keep their new values.
            Define_9530N.BigConfig_Sync.ConfigList(5).IndataValue = CType(MyConAdjust1.CTrackValue, UShort)
            ' The assignment order matches ReadValue line for line, which keeps the two methods
            ' easy to compare when an index is changed.
            Define_9530N.BigConfig_Sync.ConfigList(10).IndataValue = CType(MyConAdjust2.CTrackValue, UShort)
            Define_9530N.BigConfig_Sync.ConfigList(11).IndataValue = CType(MyConAdjust3.CTrackValue, UShort)
            Define_9530N.BigConfig_Sync.ConfigList(12).IndataValue = CType(MyConAdjust15.CTrackValue, UShort)
            Define_9530N.BigConfig_Sync.ConfigList(33).IndataValue = CType(MyConAdjust4.CTrackValue, UShort)
            Define_9530N.BigConfig_Sync.ConfigList(32).IndataValue = CType(MyConAdjust5.CTrackValue, UShort)
            Define_9530N.BigConfig_Sync.ConfigList(31).IndataValue = CType(MyConAdjust6.CTrackValue, UShort)
            Define_9530N.BigConfig_Sync.ConfigList(30).IndataValue = CType(MyConAdjust7.CTrackValue, UShort)

            Define_9530N.BigConfig_Sync.ConfigList(24).IndataValue = CType(MyConAdjust8.CTrackValue, UShort)
            Define_9530N.BigConfig_Sync.ConfigList(25).IndataValue = CType(MyConAdjust9.CTrackValue, UShort)
            Define_9530N.BigConfig_Sync.ConfigList(26).IndataValue = CType(MyConAdjust14.CTrackValue, UShort)
            Define_9530N.BigConfig_Sync.ConfigList(41).IndataValue = CType(MyConAdjust10.CTrackValue, UShort)
            Define_9530N.BigConfig_Sync.ConfigList(40).IndataValue = CType(MyConAdjust11.CTrackValue, UShort)
            Define_9530N.BigConfig_Sync.ConfigList(39).IndataValue = CType(MyConAdjust12.CTrackValue, UShort)
            Define_9530N.BigConfig_Sync.ConfigList(38).IndataValue = CType(MyConAdjust13.CTrackValue, UShort)

            Define_9530N.BigConfig_Sync.ConfigList(16).IndataValue = CType(MyConAdjust23.CTrackValue, UShort)
            Define_9530N.BigConfig_Sync.ConfigList(17).IndataValue = CType(MyConAdjust22.CTrackValue, UShort)
            Define_9530N.BigConfig_Sync.ConfigList(18).IndataValue = CType(MyConAdjust21.CTrackValue, UShort)
            Define_9530N.BigConfig_Sync.ConfigList(19).IndataValue = CType(MyConAdjust20.CTrackValue, UShort)

            Define_9530N.BigConfig_Sync.ConfigList(49).IndataValue = CType(MyConAdjust17.CTrackValue, UShort)
            Define_9530N.BigConfig_Sync.ConfigList(48).IndataValue = CType(MyConAdjust16.CTrackValue, UShort)
            Define_9530N.BigConfig_Sync.ConfigList(47).IndataValue = CType(MyConAdjust18.CTrackValue, UShort)
            Define_9530N.BigConfig_Sync.ConfigList(46).IndataValue = CType(MyConAdjust19.CTrackValue, UShort)
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    '数据调整
    Private Sub MulBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyConAdjust1.myButton1_Click, MyConAdjust2.myButton1_Click, MyConAdjust3.myButton1_Click, MyConAdjust4.myButton1_Click, MyConAdjust5.myButton1_Click, MyConAdjust6.myButton1_Click, MyConAdjust7.myButton1_Click, MyConAdjust8.myButton1_Click, MyConAdjust9.myButton1_Click, MyConAdjust10.myButton1_Click, MyConAdjust11.myButton1_Click, MyConAdjust12.myButton1_Click, MyConAdjust13.myButton1_Click, MyConAdjust14.myButton1_Click, MyConAdjust15.myButton1_Click, MyConAdjust16.myButton1_Click, MyConAdjust17.myButton1_Click, MyConAdjust18.myButton1_Click, MyConAdjust19.myButton1_Click, MyConAdjust20.myButton1_Click, MyConAdjust21.myButton1_Click, MyConAdjust22.myButton1_Click, MyConAdjust23.myButton1_Click
        ' Every Set button on the screen lands here, so the sender is always one of the
        ' MyConAdjust controls.
        Dim MyButton As UserControl.MyConAdjust
        ' Assigning Object to a typed variable relies on implicit narrowing. If a non-MyConAdjust
        ' sender ever reached this handler, the conversion would throw before any buffer or
        ' address changed.
        MyButton = sender
        ' The buffer is reset to a single element holding the raw track value. For example, slip
        ' frequency 0.35 Hz is stored as 35, because CNTScale is 100.
        ReDim Define_9530N.JZDataBuf(0)
        ' The buffer is filled before WriteJZData is assigned, so the value is already in place by
        ' the time the address is published. The value is raw, exactly as the slider holds it,
        ' with no scaling applied.
        Define_9530N.JZDataBuf(0) = MyButton.CTrackValue
        ' The register address is the sync base address plus the same ConfigList index that
        ' ReadValue and WriteValue use for this control. If you change an index in one place,
        ' change it in all four methods. A sender whose name matches no case leaves WriteJZData
        ' unchanged.
        Select Case MyButton.Name
            ' Controls are matched by their Name string rather than by reference. Renaming a
            ' control in the designer still works, because both sides of each Case read the same
            ' property at run time.
            Case MyConAdjust1.Name
                ' The leading 0 adds nothing. For example, MyConAdjust1 gives Addr_Config_Sync +
                ' 5, and MyConAdjust7 (Dead Band) gives Addr_Config_Sync + 30.
                Global.NorleNix.Common.ComCmd.WriteJZData = 0 + Mod_Enum_9530N.Addr_Config_Sync + 5
            Case MyConAdjust2.Name
                Global.NorleNix.Common.ComCmd.WriteJZData = 0 + Mod_Enum_9530N.Addr_Config_Sync + 10
            Case MyConAdjust3.Name
                Global.NorleNix.Common.ComCmd.WriteJZData = 0 + Mod_Enum_9530N.Addr_Config_Sync + 11
            Case MyConAdjust15.Name
                Global.NorleNix.Common.ComCmd.WriteJZData = 0 + Mod_Enum_9530N.Addr_Config_Sync + 12

            Case MyConAdjust4.Name
                ' The relay block addresses descend from 33 to 30 exactly as in ReadValue.
                ' Response therefore sits at the highest offset.
                Global.NorleNix.Common.ComCmd.WriteJZData = 0 + Mod_Enum_9530N.Addr_Config_Sync + 33
            Case MyConAdjust5.Name
                Global.NorleNix.Common.ComCmd.WriteJZData = 0 + Mod_Enum_9530N.Addr_Config_Sync + 32
            Case MyConAdjust6.Name
                Global.NorleNix.Common.ComCmd.WriteJZData = 0 + Mod_Enum_9530N.Addr_Config_Sync + 31
            Case MyConAdjust7.Name
                Global.NorleNix.Common.ComCmd.WriteJZData = 0 + Mod_Enum_9530N.Addr_Config_Sync + 30

            Case MyConAdjust8.Name
                Global.NorleNix.Common.ComCmd.WriteJZData = 0 + Mod_Enum_9530N.Addr_Config_Sync + 24
            Case MyConAdjust9.Name
                Global.NorleNix.Common.ComCmd.WriteJZData = 0 + Mod_Enum_9530N.Addr_Config_Sync + 25
            Case MyConAdjust14.Name
                Global.NorleNix.Common.ComCmd.WriteJZData = 0 + Mod_Enum_9530N.Addr_Config_Sync + 26

            Case MyConAdjust10.Name
                Global.NorleNix.Common.ComCmd.WriteJZData = 0 + Mod_Enum_9530N.Addr_Config_Sync + 41
            Case MyConAdjust11.Name
                Global.NorleNix.Common.ComCmd.WriteJZData = 0 + Mod_Enum_9530N.Addr_Config_Sync + 40
            Case MyConAdjust12.Name
                Global.NorleNix.Common.ComCmd.WriteJZData = 0 + Mod_Enum_9530N.Addr_Config_Sync + 39
            Case MyConAdjust13.Name
                Global.NorleNix.Common.ComCmd.WriteJZData = 0 + Mod_Enum_9530N.Addr_Config_Sync + 38

            ' MyConAdjust23 is the phase stability time at offset 16. Its Case sits first in this
            ' block even though its control number is the highest.
            Case MyConAdjust23.Name
                Global.NorleNix.Common.ComCmd.WriteJZData = 0 + Mod_Enum_9530N.Addr_Config_Sync + 16
            Case MyConAdjust22.Name
                Global.NorleNix.Common.ComCmd.WriteJZData = 0 + Mod_Enum_9530N.Addr_Config_Sync + 17
            Case MyConAdjust21.Name
                Global.NorleNix.Common.ComCmd.WriteJZData = 0 + Mod_Enum_9530N.Addr_Config_Sync + 18
            Case MyConAdjust20.Name
                Global.NorleNix.Common.ComCmd.WriteJZData = 0 + Mod_Enum_9530N.Addr_Config_Sync + 19

            Case MyConAdjust17.Name
                Global.NorleNix.Common.ComCmd.WriteJZData = 0 + Mod_Enum_9530N.Addr_Config_Sync + 49
            Case MyConAdjust16.Name
                Global.NorleNix.Common.ComCmd.WriteJZData = 0 + Mod_Enum_9530N.Addr_Config_Sync + 48
            Case MyConAdjust18.Name
                Global.NorleNix.Common.ComCmd.WriteJZData = 0 + Mod_Enum_9530N.Addr_Config_Sync + 47
            Case MyConAdjust19.Name
                Global.NorleNix.Common.ComCmd.WriteJZData = 0 + Mod_Enum_9530N.Addr_Config_Sync + 46

        End Select
    End Sub

    ''' <summary>
    ''' Each tick redraws all 23 readings from ModValue, so the display follows whatever values
    ''' other code has placed there since the previous tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' While the communication error flag is set, every reading shows "0" instead of the last
        ' known value.
        If Global.NorleNix.Common.ComData_Err Then
            MyConAdjust1.CShow = "0"
            MyConAdjust2.CShow = "0"
            MyConAdjust3.CShow = "0"
            MyConAdjust15.CShow = "0"
            MyConAdjust4.CShow = "0"
            MyConAdjust5.CShow = "0"
            MyConAdjust6.CShow = "0"
            MyConAdjust7.CShow = "0"
            MyConAdjust8.CShow = "0"
            MyConAdjust9.CShow = "0"
            MyConAdjust14.CShow = "0"

            MyConAdjust10.CShow = "0"
            MyConAdjust11.CShow = "0"
            MyConAdjust12.CShow = "0"
            MyConAdjust13.CShow = "0"

            MyConAdjust23.CShow = "0"
            MyConAdjust22.CShow = "0"
            MyConAdjust21.CShow = "0"
            MyConAdjust20.CShow = "0"

            MyConAdjust17.CShow = "0"
            MyConAdjust16.CShow = "0"
            MyConAdjust18.CShow = "0"
            MyConAdjust19.CShow = "0"

        Else
            ' The live display reads ModValue, not the IndataValue the sliders use, and divides it
            ' by the control's scale. For example, a ModValue of 35 shows as "0.35Hz".
            MyConAdjust1.CShow = Format(Define_9530N.BigConfig_Sync.ConfigList(5).ModValue / 100, "0.00") & "Hz"
            ' Percent entries are shown as the raw integer with no scaling. For example, a
            ' ModValue of 20 shows as "20%".
            MyConAdjust2.CShow = Define_9530N.BigConfig_Sync.ConfigList(10).ModValue & "%"
            MyConAdjust3.CShow = Define_9530N.BigConfig_Sync.ConfigList(11).ModValue & "%"
            MyConAdjust15.CShow = Define_9530N.BigConfig_Sync.ConfigList(12).ModValue & "%"
            ' Response is in hundredths of Hz per second. For example, a ModValue of 150 shows as
            ' "1.50Hz/s", and 5 shows as "0.05Hz/s" because the "0.00" format pads the decimals.
            MyConAdjust4.CShow = Format(Define_9530N.BigConfig_Sync.ConfigList(33).ModValue / 100, "0.00") & "Hz/s"
            ' Relay stability is in hundredths of a second. For example, a ModValue of 250 shows
            ' as "2.50s".
            MyConAdjust5.CShow = Format(Define_9530N.BigConfig_Sync.ConfigList(32).ModValue / 100, "0.00") & "s"
            MyConAdjust6.CShow = Define_9530N.BigConfig_Sync.ConfigList(31).ModValue & "%"
            ' Dead band values are in tenths. A ModValue of 25 shows as "2.5%".
            MyConAdjust7.CShow = Format(Define_9530N.BigConfig_Sync.ConfigList(30).ModValue / 10, "0.0") & "%"

            MyConAdjust8.CShow = Define_9530N.BigConfig_Sync.ConfigList(24).ModValue & "%"
            MyConAdjust9.CShow = Define_9530N.BigConfig_Sync.ConfigList(25).ModValue & "%"
            MyConAdjust14.CShow = Define_9530N.BigConfig_Sync.ConfigList(26).ModValue & "%"
            ' The voltage relay block uses the same scales as the frequency relay block:
            ' hundredths for Response and Stability, whole percent for Gain, and tenths for Dead
            ' Band.
            MyConAdjust10.CShow = Format(Define_9530N.BigConfig_Sync.ConfigList(41).ModValue / 100, "0.00") & "Hz/s"
            MyConAdjust11.CShow = Format(Define_9530N.BigConfig_Sync.ConfigList(40).ModValue / 100, "0.00") & "s"
            MyConAdjust12.CShow = Define_9530N.BigConfig_Sync.ConfigList(39).ModValue & "%"
            MyConAdjust13.CShow = Format(Define_9530N.BigConfig_Sync.ConfigList(38).ModValue / 10, "0.0") & "%"

            ' Stability time is in tenths of a second. A ModValue of 150 shows as "15.0s".
            MyConAdjust23.CShow = Format(Define_9530N.BigConfig_Sync.ConfigList(16).ModValue / 10, "0.0") & "s"
            ' The phase group's gain, stability and saltation are plain percentages like those of
            ' the other two groups. Only the stability time above them is scaled.
            MyConAdjust22.CShow = Define_9530N.BigConfig_Sync.ConfigList(17).ModValue & "%"
            MyConAdjust21.CShow = Define_9530N.BigConfig_Sync.ConfigList(18).ModValue & "%"
            MyConAdjust20.CShow = Define_9530N.BigConfig_Sync.ConfigList(19).ModValue & "%"

            ' The phase relay block repeats the frequency relay scaling. For example, a ModValue
            ' of 12 at index 46 shows as "1.2%".
            MyConAdjust17.CShow = Format(Define_9530N.BigConfig_Sync.ConfigList(49).ModValue / 100, "0.00") & "Hz/s"
            MyConAdjust16.CShow = Format(Define_9530N.BigConfig_Sync.ConfigList(48).ModValue / 100, "0.00") & "s"
            MyConAdjust18.CShow = Define_9530N.BigConfig_Sync.ConfigList(47).ModValue & "%"
            MyConAdjust19.CShow = Format(Define_9530N.BigConfig_Sync.ConfigList(46).ModValue / 10, "0.0") & "%"
        End If
    End Sub

    ''' <summary>
    ''' Linguister is called only from Load. A language change made while the form is open therefore
    ''' does not update the captions until the form is opened again.
    ''' </summary>
    Private Sub Linguister()

        ' Any language other than the two Chinese variants falls through to English.
        If Global.NorleNix.Common.Language = Global.NorleNix.Common._Language.Chinese Then
            ' Each branch sets the same nine group captions, 23 control names and 23 button texts.
            ' Whichever branch runs, it replaces every caption this form shows with text for the
            ' current language.
            GroupBox1.Text = "频率同步"
            MyConAdjust1.CName = "差频"
            GroupBox2.Text = "电压控制"
            MyConAdjust2.CName = "增益"
            MyConAdjust3.CName = "稳定度"
            MyConAdjust15.CName = "变化率"
            GroupBox3.Text = "继电器控制"
            MyConAdjust4.CName = "响应"
            MyConAdjust5.CName = "稳定度"
            MyConAdjust6.CName = "增益"
            MyConAdjust7.CName = "不工作区"
            GroupBox4.Text = "电压同步"
            GroupBox6.Text = "电压控制"
            MyConAdjust8.CName = "增益"
            MyConAdjust9.CName = "稳定度"
            MyConAdjust14.CName = "变化率"
            GroupBox5.Text = "继电器控制"
            MyConAdjust10.CName = "响应"
            MyConAdjust11.CName = "稳定度"
            MyConAdjust12.CName = "增益"
            MyConAdjust13.CName = "不工作区"

            GroupBox7.Text = "相位同步"
            MyConAdjust23.CName = "稳定时间"
            GroupBox9.Text = "电压控制"
            MyConAdjust22.CName = "增益"
            MyConAdjust21.CName = "稳定度"
            MyConAdjust20.CName = "变化率"
            GroupBox8.Text = "继电器控制"
            MyConAdjust17.CName = "响应"
            MyConAdjust16.CName = "稳定度"
            MyConAdjust18.CName = "增益"
            MyConAdjust19.CName = "不工作区"

            ' All 23 buttons receive the same text. The button text has no effect on MulBtn_Click,
            ' which identifies the sender by Name.
            MyConAdjust1.CBtnText = "设置"
            MyConAdjust2.CBtnText = "设置"
            MyConAdjust3.CBtnText = "设置"
            MyConAdjust4.CBtnText = "设置"
            MyConAdjust5.CBtnText = "设置"
            MyConAdjust6.CBtnText = "设置"
            MyConAdjust7.CBtnText = "设置"
            MyConAdjust8.CBtnText = "设置"
            MyConAdjust9.CBtnText = "设置"
            MyConAdjust10.CBtnText = "设置"
            MyConAdjust11.CBtnText = "设置"
            MyConAdjust12.CBtnText = "设置"
            MyConAdjust13.CBtnText = "设置"
            MyConAdjust14.CBtnText = "设置"
            MyConAdjust15.CBtnText = "设置"
            MyConAdjust16.CBtnText = "设置"
            MyConAdjust17.CBtnText = "设置"
            MyConAdjust18.CBtnText = "设置"
            MyConAdjust19.CBtnText = "设置"
            MyConAdjust20.CBtnText = "设置"
            MyConAdjust21.CBtnText = "设置"
            MyConAdjust22.CBtnText = "设置"
            MyConAdjust23.CBtnText = "设置"

        ElseIf Global.NorleNix.Common.Language = Global.NorleNix.Common._Language.ChineseT Then
            GroupBox1.Text = "頻率同步"
            MyConAdjust1.CName = "差頻"
            GroupBox2.Text = "電壓控制"
            MyConAdjust2.CName = "增益"
            MyConAdjust3.CName = "穩定度"
            MyConAdjust15.CName = "變化率"
            GroupBox3.Text = "繼電器控制"
            MyConAdjust4.CName = "響應"
            MyConAdjust5.CName = "穩定度"
            MyConAdjust6.CName = "增益"
            MyConAdjust7.CName = "不工作區"
            GroupBox4.Text = "電壓同步"
            GroupBox6.Text = "電壓控制"
            MyConAdjust8.CName = "增益"
            MyConAdjust9.CName = "穩定度"
            MyConAdjust14.CName = "變化率"
            GroupBox5.Text = "繼電器控制"
            MyConAdjust10.CName = "響應"
            MyConAdjust11.CName = "穩定度"
            MyConAdjust12.CName = "增益"
            MyConAdjust13.CName = "不工作區"

            GroupBox7.Text = "相位同步"
            MyConAdjust23.CName = "穩定時間"
            GroupBox9.Text = "電壓控制"
            MyConAdjust22.CName = "增益"
            MyConAdjust21.CName = "穩定度"
            MyConAdjust20.CName = "變化率"
            GroupBox8.Text = "繼電器控制"
            MyConAdjust17.CName = "響應"
            MyConAdjust16.CName = "穩定度"
            MyConAdjust18.CName = "增益"
            MyConAdjust19.CName = "不工作區"

            MyConAdjust1.CBtnText = "設置"
            MyConAdjust2.CBtnText = "設置"
            MyConAdjust3.CBtnText = "設置"
            MyConAdjust4.CBtnText = "設置"
            MyConAdjust5.CBtnText = "設置"
            MyConAdjust6.CBtnText = "設置"
            MyConAdjust7.CBtnText = "設置"
            MyConAdjust8.CBtnText = "設置"
            MyConAdjust9.CBtnText = "設置"
            MyConAdjust10.CBtnText = "設置"
            MyConAdjust11.CBtnText = "設置"
            MyConAdjust12.CBtnText = "設置"
            MyConAdjust13.CBtnText = "設置"
            MyConAdjust14.CBtnText = "設置"
            MyConAdjust15.CBtnText = "設置"
            MyConAdjust16.CBtnText = "設置"
            MyConAdjust17.CBtnText = "設置"
            MyConAdjust18.CBtnText = "設置"
            MyConAdjust19.CBtnText = "設置"
            MyConAdjust20.CBtnText = "設置"
            MyConAdjust21.CBtnText = "設置"
            MyConAdjust22.CBtnText = "設置"
            MyConAdjust23.CBtnText = "設置"
        Else
            GroupBox1.Text = "Frequency Synchroniser"
            MyConAdjust1.CName = "Slip Frequency"
            GroupBox2.Text = "Voltage Control"
            MyConAdjust2.CName = "Gain(P)"
            MyConAdjust3.CName = "Stability(I)"
            MyConAdjust15.CName = "Saltation(D)"
            GroupBox3.Text = "Relays Control"
            MyConAdjust4.CName = "Response"
            MyConAdjust5.CName = "Stability"
            MyConAdjust6.CName = "Gain"
            MyConAdjust7.CName = "Dead Band"

            GroupBox4.Text = "Voltage Matching"
            GroupBox6.Text = "Voltage Control"
            MyConAdjust8.CName = "Gain(P)"
            MyConAdjust9.CName = "Stability(I)"
            MyConAdjust14.CName = "Saltation(D)"
            GroupBox5.Text = "Relays Control"
            MyConAdjust10.CName = "Response"
            MyConAdjust11.CName = "Stability"
            MyConAdjust12.CName = "Gain"
            MyConAdjust13.CName = "Dead Band"

            GroupBox7.Text = "Phase Matching"
            MyConAdjust23.CName = "Stability Time"
            GroupBox9.Text = "Voltage Control"
            MyConAdjust22.CName = "Gain(P)"
            MyConAdjust21.CName = "Stability(I)"
            MyConAdjust20.CName = "Saltation(D)"
            GroupBox8.Text = "Relays Control"
            MyConAdjust17.CName = "Response"
            MyConAdjust16.CName = "Stability"
            MyConAdjust18.CName = "Gain"
            MyConAdjust19.CName = "Dead Band"

            MyConAdjust1.CBtnText = "Set"
            MyConAdjust2.CBtnText = "Set"
            MyConAdjust3.CBtnText = "Set"
            MyConAdjust4.CBtnText = "Set"
            MyConAdjust5.CBtnText = "Set"
            MyConAdjust6.CBtnText = "Set"
            MyConAdjust7.CBtnText = "Set"
            MyConAdjust8.CBtnText = "Set"
            MyConAdjust9.CBtnText = "Set"
            MyConAdjust10.CBtnText = "Set"
            MyConAdjust11.CBtnText = "Set"
            MyConAdjust12.CBtnText = "Set"
            MyConAdjust13.CBtnText = "Set"
            MyConAdjust14.CBtnText = "Set"
            MyConAdjust15.CBtnText = "Set"
            MyConAdjust16.CBtnText = "Set"
            MyConAdjust17.CBtnText = "Set"
            MyConAdjust18.CBtnText = "Set"
            MyConAdjust19.CBtnText = "Set"
            MyConAdjust20.CBtnText = "Set"
            MyConAdjust21.CBtnText = "Set"
            MyConAdjust22.CBtnText = "Set"
            MyConAdjust23.CBtnText = "Set"
        End If
    End Sub

    ''' <summary>
    ''' Panel1 receives focus whenever the pointer enters the form or the panel.
    ''' </summary>
    Private Sub Frm_2SyncControl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter, Panel1.MouseEnter
        ' Focusing a child control normally makes a scrollable form scroll that control into view.
        ' The ScrollToControl override below keeps the view where it is, so this focus change does
        ' not jump the scroll position.
        Panel1.Focus()
    End Sub

    ''' <summary>
    ''' Returning the current scroll position stops the form from scrolling to a child control when
    ''' that control gets focus.
    ''' </summary>
    Protected Overrides Function ScrollToControl(ByVal activeControl As System.Windows.Forms.Control) As System.Drawing.Point
        ' AutoScrollPosition reads back as negative offsets, for example (0, -120) after scrolling
        ' 120 pixels down. That is the same form ScrollToControl returns, so handing it back
        ' leaves the view unchanged.
        Return Me.AutoScrollPosition
    End Function

End Class
