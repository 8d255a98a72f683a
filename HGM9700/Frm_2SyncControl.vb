' Edits the synchronisation settings held in BigConfig_Sync. There are 23 MyConAdjust controls in
' three groups: frequency, voltage and phase matching, each with voltage-control and relay-control
' subgroups. Each control is tied to one fixed ConfigList index. Load raises
' ComCmd.ReadSyncConfig, sets the labels, copies each IndataValue into its control and starts
' Timer1; closing copies the controls back, stops the timer and clears the flag. A control's Set
' button puts its value in JZDataBuf and Addr_Config_Sync plus that index in ComCmd.WriteJZData,
' while Timer1 shows each item's ModValue with its scale and unit. Each control's index must match
' in ReadValue, WriteValue, MulBtn_Click and Timer1_Tick.
Imports NorleNix.Common

Public Class Frm_2SyncControl

    ''' <summary>
    ''' Acts only when the form becomes enabled again; disabling it does nothing here.
    ''' </summary>
    Private Sub Frm_SyncControl_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            ' ReadValueFlag picks the direction: True reloads the controls from BigConfig_Sync,
            ' False pushes the controls' current values into it.
            If ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs in this order: WriteValue first, so the controls' last values reach BigConfig_Sync
    ''' before the form goes away.
    ''' </summary>
    Private Sub Frm_SyncControl_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
        ' Stops the display refresh so Timer1_Tick no longer touches the closing form's controls.
        Timer1.Enabled = False
        ' Undoes the flag raised in Load, so ReadSyncConfig is True only while this form is open.
        ComCmd.ReadSyncConfig = False
    End Sub

    Private Sub Frm_SyncControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Raised before anything else, so the flag is already set when the controls are filled and
        ' the timer starts.
        ComCmd.ReadSyncConfig = True
        Call Linguister()
        Call ReadValue()
        ' Started last, once labels and values are in place, so the first tick updates fully
        ' set-up controls.
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Copies each stored IndataValue into its control's CTrackValue. WriteValue is the exact
    ''' mirror, with the same control-to-index pairs in reverse direction.
    ''' </summary>
    Private Sub ReadValue()
        ' If any assignment throws, the rest are skipped: controls before the failing line keep
        ' their new values and later ones keep their old ones, and only a message box reports it.
        Try
            'Syncronisation冲频同步
            '频率同步
            MyConAdjust1.CTrackValue = BigConfig_Sync.ConfigList(5).IndataValue
            '电压控制
            MyConAdjust2.CTrackValue = BigConfig_Sync.ConfigList(10).IndataValue
            MyConAdjust3.CTrackValue = BigConfig_Sync.ConfigList(11).IndataValue
            MyConAdjust15.CTrackValue = BigConfig_Sync.ConfigList(12).IndataValue
            '继电器控制
            MyConAdjust4.CTrackValue = BigConfig_Sync.ConfigList(33).IndataValue
            ' Relay controls map to indices in descending order: MyConAdjust4 to 33, 5 to 32, 6 to
            ' 31 and 7 to 30. The other two relay groups follow the same reversed pattern.
            MyConAdjust5.CTrackValue = BigConfig_Sync.ConfigList(32).IndataValue
            MyConAdjust6.CTrackValue = BigConfig_Sync.ConfigList(31).IndataValue
            MyConAdjust7.CTrackValue = BigConfig_Sync.ConfigList(30).IndataValue
            '------------------------------------

            '电压同步
            '电压控制
            MyConAdjust8.CTrackValue = BigConfig_Sync.ConfigList(24).IndataValue
            ' Voltage-matching voltage control uses indices 24 to 26, with MyConAdjust14 on 26
            ' rather than a control numbered in sequence.
            MyConAdjust9.CTrackValue = BigConfig_Sync.ConfigList(25).IndataValue
            MyConAdjust14.CTrackValue = BigConfig_Sync.ConfigList(26).IndataValue
            '继电器控制
            MyConAdjust10.CTrackValue = BigConfig_Sync.ConfigList(41).IndataValue
            MyConAdjust11.CTrackValue = BigConfig_Sync.ConfigList(40).IndataValue
            MyConAdjust12.CTrackValue = BigConfig_Sync.ConfigList(39).IndataValue
            MyConAdjust13.CTrackValue = BigConfig_Sync.ConfigList(38).IndataValue

            '相位同步
            '电压控制
            MyConAdjust23.CTrackValue = BigConfig_Sync.ConfigList(16).IndataValue
            ' Phase-matching controls are numbered downward: MyConAdjust23 on 16 through
            ' MyConAdjust20 on 19.
            MyConAdjust22.CTrackValue = BigConfig_Sync.ConfigList(17).IndataValue
            MyConAdjust21.CTrackValue = BigConfig_Sync.ConfigList(18).IndataValue
            MyConAdjust20.CTrackValue = BigConfig_Sync.ConfigList(19).IndataValue
            '继电器控制
            MyConAdjust17.CTrackValue = BigConfig_Sync.ConfigList(49).IndataValue
            MyConAdjust16.CTrackValue = BigConfig_Sync.ConfigList(48).IndataValue
            MyConAdjust18.CTrackValue = BigConfig_Sync.ConfigList(47).IndataValue
            MyConAdjust19.CTrackValue = BigConfig_Sync.ConfigList(46).IndataValue

        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Stores each control's CTrackValue back into IndataValue using the same pairs as ReadValue.
    ''' Called on close and from EnabledChanged when ReadValueFlag is False.
    ''' </summary>
    Private Sub WriteValue()
        ' As in ReadValue, a failure part-way leaves earlier items written and later ones
        ' unchanged.
        Try
            'Syncronisation冲频同步
            '频率同步
            BigConfig_Sync.ConfigList(5).IndataValue = MyConAdjust1.CTrackValue
            '电压控制
            BigConfig_Sync.ConfigList(10).IndataValue = MyConAdjust2.CTrackValue
            BigConfig_Sync.ConfigList(11).IndataValue = MyConAdjust3.CTrackValue
            BigConfig_Sync.ConfigList(12).IndataValue = MyConAdjust15.CTrackValue
            '继电器控制
            BigConfig_Sync.ConfigList(33).IndataValue = MyConAdjust4.CTrackValue
            BigConfig_Sync.ConfigList(32).IndataValue = MyConAdjust5.CTrackValue
            BigConfig_Sync.ConfigList(31).IndataValue = MyConAdjust6.CTrackValue
            BigConfig_Sync.ConfigList(30).IndataValue = MyConAdjust7.CTrackValue
            '------------------------------------

            '电压同步
            '电压控制
            BigConfig_Sync.ConfigList(24).IndataValue = MyConAdjust8.CTrackValue
            BigConfig_Sync.ConfigList(25).IndataValue = MyConAdjust9.CTrackValue
            BigConfig_Sync.ConfigList(26).IndataValue = MyConAdjust14.CTrackValue
            '继电器控制
            BigConfig_Sync.ConfigList(41).IndataValue = MyConAdjust10.CTrackValue
            BigConfig_Sync.ConfigList(40).IndataValue = MyConAdjust11.CTrackValue
            BigConfig_Sync.ConfigList(39).IndataValue = MyConAdjust12.CTrackValue
            BigConfig_Sync.ConfigList(38).IndataValue = MyConAdjust13.CTrackValue

            '相位同步
            '电压控制
            BigConfig_Sync.ConfigList(16).IndataValue = MyConAdjust23.CTrackValue
            BigConfig_Sync.ConfigList(17).IndataValue = MyConAdjust22.CTrackValue
            BigConfig_Sync.ConfigList(18).IndataValue = MyConAdjust21.CTrackValue
            BigConfig_Sync.ConfigList(19).IndataValue = MyConAdjust20.CTrackValue
            '继电器控制
            BigConfig_Sync.ConfigList(49).IndataValue = MyConAdjust17.CTrackValue
            BigConfig_Sync.ConfigList(48).IndataValue = MyConAdjust16.CTrackValue
            BigConfig_Sync.ConfigList(47).IndataValue = MyConAdjust18.CTrackValue
            BigConfig_Sync.ConfigList(46).IndataValue = MyConAdjust19.CTrackValue

        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Shared handler for every control's Set button. It sends one value: the clicked control's
    ''' value goes into JZDataBuf and its address into ComCmd.WriteJZData.
    ''' </summary>
    Private Sub MulBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles MyConAdjust1.myButton1_Click, MyConAdjust2.myButton1_Click, MyConAdjust3.myButton1_Click, _
    MyConAdjust4.myButton1_Click, MyConAdjust5.myButton1_Click, MyConAdjust6.myButton1_Click, _
    MyConAdjust7.myButton1_Click, MyConAdjust8.myButton1_Click, MyConAdjust9.myButton1_Click, _
    MyConAdjust14.myButton1_Click, MyConAdjust10.myButton1_Click, MyConAdjust11.myButton1_Click, _
    MyConAdjust12.myButton1_Click, MyConAdjust13.myButton1_Click, MyConAdjust15.myButton1_Click, _
    MyConAdjust16.myButton1_Click, MyConAdjust17.myButton1_Click, MyConAdjust18.myButton1_Click, MyConAdjust19.myButton1_Click, _
    MyConAdjust20.myButton1_Click, MyConAdjust21.myButton1_Click, MyConAdjust22.myButton1_Click, MyConAdjust23.myButton1_Click
        ' The sender is the MyConAdjust whose button was clicked; the Handles list only names
        ' MyConAdjust controls.
        Dim A As UserControl.MyConAdjust = sender

        ' ReDim without Preserve replaces the shared buffer with a single fresh element, so any
        ' earlier contents are dropped.
        ReDim JZDataBuf(0)
        ' The value is put into the buffer before the address is set, so the two form a matched
        ' value/address pair once the handler returns.
        JZDataBuf(0) = A.CTrackValue

        ' Picks the control by its Name. If no branch matches, WriteJZData is left unchanged even
        ' though JZDataBuf has already been overwritten.
        Dim M As String = A.Name
        If M = MyConAdjust1.Name Then
            ' The address is Addr_Config_Sync plus the same index the form uses in ConfigList; for
            ' example, MyConAdjust1 maps to offset 5, its index in ReadValue.
            ComCmd.WriteJZData = 0 + Addr_Config_Sync + 5
        ElseIf M = MyConAdjust2.Name Then
            ComCmd.WriteJZData = 0 + Addr_Config_Sync + 10
        ElseIf M = MyConAdjust3.Name Then
            ComCmd.WriteJZData = 0 + Addr_Config_Sync + 11
        ElseIf M = MyConAdjust15.Name Then
            ComCmd.WriteJZData = 0 + Addr_Config_Sync + 12
        ElseIf M = MyConAdjust4.Name Then
            ' Relay offsets follow the reversed order used in ReadValue: MyConAdjust4 is offset 33
            ' and MyConAdjust7 is offset 30.
            ComCmd.WriteJZData = 0 + Addr_Config_Sync + 33
        ElseIf M = MyConAdjust5.Name Then
            ComCmd.WriteJZData = 0 + Addr_Config_Sync + 32
        ElseIf M = MyConAdjust6.Name Then
            ComCmd.WriteJZData = 0 + Addr_Config_Sync + 31
        ElseIf M = MyConAdjust7.Name Then
            ComCmd.WriteJZData = 0 + Addr_Config_Sync + 30
        ElseIf M = MyConAdjust8.Name Then
            ComCmd.WriteJZData = 0 + Addr_Config_Sync + 24
        ElseIf M = MyConAdjust9.Name Then
            ComCmd.WriteJZData = 0 + Addr_Config_Sync + 25
        ElseIf M = MyConAdjust14.Name Then
            ComCmd.WriteJZData = 0 + Addr_Config_Sync + 26
        ElseIf M = MyConAdjust10.Name Then
            ComCmd.WriteJZData = 0 + Addr_Config_Sync + 41
        ElseIf M = MyConAdjust11.Name Then
            ComCmd.WriteJZData = 0 + Addr_Config_Sync + 40
        ElseIf M = MyConAdjust12.Name Then
            ComCmd.WriteJZData = 0 + Addr_Config_Sync + 39
        ElseIf M = MyConAdjust13.Name Then
            ComCmd.WriteJZData = 0 + Addr_Config_Sync + 38

        ElseIf M = MyConAdjust23.Name Then
            ' Phase-matching voltage control: MyConAdjust23 to 20 give offsets 16 to 19.
            ComCmd.WriteJZData = 0 + Addr_Config_Sync + 16
        ElseIf M = MyConAdjust22.Name Then
            ComCmd.WriteJZData = 0 + Addr_Config_Sync + 17
        ElseIf M = MyConAdjust21.Name Then
            ComCmd.WriteJZData = 0 + Addr_Config_Sync + 18
        ElseIf M = MyConAdjust20.Name Then
            ComCmd.WriteJZData = 0 + Addr_Config_Sync + 19

        ElseIf M = MyConAdjust17.Name Then
            ' Phase-matching relay control: MyConAdjust17 is offset 49 and MyConAdjust16 is offset
            ' 48, matching their ConfigList pairs.
            ComCmd.WriteJZData = 0 + Addr_Config_Sync + 49
        ElseIf M = MyConAdjust16.Name Then
            ComCmd.WriteJZData = 0 + Addr_Config_Sync + 48
        ElseIf M = MyConAdjust18.Name Then
            ComCmd.WriteJZData = 0 + Addr_Config_Sync + 47
        ElseIf M = MyConAdjust19.Name Then
            ComCmd.WriteJZData = 0 + Addr_Config_Sync + 46
        End If
    End Sub

    ''' <summary>
    ''' Refreshes each control's CShow text from the ModValue of the same ConfigList item that
    ''' control edits.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' While ComData_Err is set, every display shows a bare "0" with no unit, not the last
        ' known values.
        If ComData_Err Then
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
            ' ModValue holds hundredths of a hertz: 250 becomes 2.5 and is formatted "2.50Hz".
            MyConAdjust1.CShow = Format(BigConfig_Sync.ConfigList(5).ModValue / 100.0, "0.00") & "Hz"

            ' Percentages are shown as the raw ModValue, unscaled; for example, 40 gives "40%".
            MyConAdjust2.CShow = (BigConfig_Sync.ConfigList(10).ModValue) & "%"
            MyConAdjust3.CShow = (BigConfig_Sync.ConfigList(11).ModValue) & "%"
            MyConAdjust15.CShow = (BigConfig_Sync.ConfigList(12).ModValue) & "%"

            ' Hundredths again: 125 shows as "1.25Hz/s", and index 32 in the next line gives
            ' seconds the same way.
            MyConAdjust4.CShow = Format(BigConfig_Sync.ConfigList(33).ModValue / 100.0, "0.00") & "Hz/s"
            MyConAdjust5.CShow = Format(BigConfig_Sync.ConfigList(32).ModValue / 100.0, "0.00") & "s"
            MyConAdjust6.CShow = (BigConfig_Sync.ConfigList(31).ModValue) & "%"
            ' Tenths of a percent: VB's "/" always gives a floating result, so 15 / 10 = 1.5 and
            ' formats as "1.5%".
            MyConAdjust7.CShow = Format(BigConfig_Sync.ConfigList(30).ModValue / 10, "0.0") & "%"

            MyConAdjust8.CShow = (BigConfig_Sync.ConfigList(24).ModValue) & "%"
            MyConAdjust9.CShow = (BigConfig_Sync.ConfigList(25).ModValue) & "%"
            MyConAdjust14.CShow = (BigConfig_Sync.ConfigList(26).ModValue) & "%"

            MyConAdjust10.CShow = Format(BigConfig_Sync.ConfigList(41).ModValue / 100.0, "0.00") & "Hz/s"
            MyConAdjust11.CShow = Format(BigConfig_Sync.ConfigList(40).ModValue / 100.0, "0.00") & "s"
            MyConAdjust12.CShow = (BigConfig_Sync.ConfigList(39).ModValue) & "%"
            ' Same tenths scaling as MyConAdjust7 for the voltage-matching relay control.
            MyConAdjust13.CShow = Format(BigConfig_Sync.ConfigList(38).ModValue / 10, "0.0") & "%"

            ' Tenths of a second: ModValue 35 shows as "3.5s".
            MyConAdjust23.CShow = Format(BigConfig_Sync.ConfigList(16).ModValue / 10, "0.0") & "s"
            MyConAdjust22.CShow = (BigConfig_Sync.ConfigList(17).ModValue) & "%"
            MyConAdjust21.CShow = (BigConfig_Sync.ConfigList(18).ModValue) & "%"
            MyConAdjust20.CShow = (BigConfig_Sync.ConfigList(19).ModValue) & "%"

            ' Integer literal 100 still gives floating division with "/", so 125 shows as
            ' "1.25Hz/s" like the other groups.
            MyConAdjust17.CShow = Format(BigConfig_Sync.ConfigList(49).ModValue / 100, "0.00") & "Hz/s"
            MyConAdjust16.CShow = Format(BigConfig_Sync.ConfigList(48).ModValue / 100, "0.00") & "s"
            MyConAdjust18.CShow = (BigConfig_Sync.ConfigList(47).ModValue) & "%"
            MyConAdjust19.CShow = Format(BigConfig_Sync.ConfigList(46).ModValue / 10, "0.0") & "%"

        End If

    End Sub

    ''' <summary>
    ''' Sets group captions, control names and button captions for the current Language. Called once
    ''' from Load, before values are read.
    ''' </summary>
    Private Sub Linguister()
        ' Simplified Chinese branch.
        If Language = _Language.Chinese Then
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
        ElseIf Language = _Language.Tradition Then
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
    ''' Gives Panel1 the focus whenever the pointer enters the panel or the form, so keyboard and
    ''' mouse-wheel input go to the panel.
    ''' </summary>
    Private Sub Frm_2SyncControl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.MouseEnter, Me.MouseEnter
        Panel1.Focus()
    End Sub

    ''' <summary>
    ''' Returning the current AutoScrollPosition stops the form from scrolling by itself when a
    ''' child control gets focus, so the view stays where the user left it.
    ''' </summary>
    Protected Overrides Function ScrollToControl(ByVal activeControl As System.Windows.Forms.Control) As System.Drawing.Point
        Return Me.AutoScrollPosition
    End Function
End Class
