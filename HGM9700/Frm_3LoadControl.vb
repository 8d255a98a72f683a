' Binds fourteen tuning controls for active power (kW) and reactive power (kvar) control to
' entries of BigConfig_Sync.ConfigList. The Load handler fills the controls from the list, and the
' closing and re-enable paths copy control positions back into it. Each control's Set button puts
' that control's value into JZDataBuf and assigns a target address to ComCmd.WriteJZData. A timer
' repaints every control's readout from ModValue. ComCmd.ReadSyncConfig is True only while the
' form is open.
Imports NorleNix.Common

Public Class Frm_3LoadControl

    ''' <summary>
    ''' Only the change to enabled does anything, and ReadValueFlag picks the direction. True
    ''' reloads the controls from ConfigList. False stores the controls' current positions into
    ''' ConfigList. Disabling the form leaves both sides untouched.
    ''' </summary>
    Private Sub Frm_LoadControl_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears ReadSyncConfig before saving, then writes the control positions into ConfigList so
    ''' the next Load shows them. The timer stops last, so no further Tick repaints the readouts.
    ''' </summary>
    Private Sub Frm_LoadControl_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.ReadSyncConfig = False
        WriteValue()
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' The order matters. ReadSyncConfig is raised first, labels are set before values, and the
    ''' timer starts only after ReadValue has filled every control.
    ''' </summary>
    Private Sub Frm_LoadControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ComCmd.ReadSyncConfig = True
        Linguister()
        ReadValue()
        Timer1.Enabled = True
    End Sub

    '读数据库里的值到界面
    Private Sub ReadValue()
        ' Copies IndataValue from fourteen fixed ConfigList indices into the controls. The pairs
        ' must match WriteValue and the offsets in MulBtn_Click, or a control would load one
        ' setting and save or send another.
        Try
            MyConAdjust1.CTrackValue = BigConfig_Sync.ConfigList(13).IndataValue
            MyConAdjust2.CTrackValue = BigConfig_Sync.ConfigList(14).IndataValue
            ' MyConAdjust14 sits at index 15, beside 13 and 14 rather than after 13. The two relay
            ' groups run backwards: MyConAdjust3 to 6 use 37 to 34, and MyConAdjust9 to 12 use 45
            ' to 42.
            MyConAdjust14.CTrackValue = BigConfig_Sync.ConfigList(15).IndataValue
            MyConAdjust3.CTrackValue = BigConfig_Sync.ConfigList(37).IndataValue
            MyConAdjust4.CTrackValue = BigConfig_Sync.ConfigList(36).IndataValue
            MyConAdjust5.CTrackValue = BigConfig_Sync.ConfigList(35).IndataValue
            MyConAdjust6.CTrackValue = BigConfig_Sync.ConfigList(34).IndataValue
            MyConAdjust7.CTrackValue = BigConfig_Sync.ConfigList(27).IndataValue
            MyConAdjust8.CTrackValue = BigConfig_Sync.ConfigList(28).IndataValue
            MyConAdjust13.CTrackValue = BigConfig_Sync.ConfigList(29).IndataValue
            MyConAdjust9.CTrackValue = BigConfig_Sync.ConfigList(45).IndataValue
            MyConAdjust10.CTrackValue = BigConfig_Sync.ConfigList(44).IndataValue
            MyConAdjust11.CTrackValue = BigConfig_Sync.ConfigList(43).IndataValue
            MyConAdjust12.CTrackValue = BigConfig_Sync.ConfigList(42).IndataValue
        Catch ex As Exception
            ' Any exception, such as a missing index, shows its full text in a message box.
            ' Controls set before the failing line keep their new values, and the later ones are
            ' skipped.
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub WriteValue()
        ' Mirror of ReadValue with the same fourteen index pairs. It copies CTrackValue into
        ' IndataValue, and a failure part-way leaves earlier entries already updated.
        Try
            BigConfig_Sync.ConfigList(13).IndataValue = MyConAdjust1.CTrackValue
            BigConfig_Sync.ConfigList(14).IndataValue = MyConAdjust2.CTrackValue
            BigConfig_Sync.ConfigList(15).IndataValue = MyConAdjust14.CTrackValue
            BigConfig_Sync.ConfigList(37).IndataValue = MyConAdjust3.CTrackValue
            BigConfig_Sync.ConfigList(36).IndataValue = MyConAdjust4.CTrackValue
            BigConfig_Sync.ConfigList(35).IndataValue = MyConAdjust5.CTrackValue
            BigConfig_Sync.ConfigList(34).IndataValue = MyConAdjust6.CTrackValue
            BigConfig_Sync.ConfigList(27).IndataValue = MyConAdjust7.CTrackValue
            BigConfig_Sync.ConfigList(28).IndataValue = MyConAdjust8.CTrackValue
            BigConfig_Sync.ConfigList(29).IndataValue = MyConAdjust13.CTrackValue
            BigConfig_Sync.ConfigList(45).IndataValue = MyConAdjust9.CTrackValue
            BigConfig_Sync.ConfigList(44).IndataValue = MyConAdjust10.CTrackValue
            BigConfig_Sync.ConfigList(43).IndataValue = MyConAdjust11.CTrackValue
            BigConfig_Sync.ConfigList(42).IndataValue = MyConAdjust12.CTrackValue

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all fourteen Set buttons. It works out which control raised the event and
    ''' sends only that control's value.
    ''' </summary>
    Private Sub MulBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyConAdjust5.myButton1_Click, MyConAdjust4.myButton1_Click, MyConAdjust3.myButton1_Click, MyConAdjust2.myButton1_Click, MyConAdjust1.myButton1_Click, MyConAdjust9.myButton1_Click, MyConAdjust8.myButton1_Click, MyConAdjust7.myButton1_Click, MyConAdjust6.myButton1_Click, MyConAdjust14.myButton1_Click, MyConAdjust13.myButton1_Click, MyConAdjust12.myButton1_Click, MyConAdjust11.myButton1_Click, MyConAdjust10.myButton1_Click
        ' sender is the MyConAdjust whose button was clicked. Its Name is what the Select Case
        ' below matches on.
        Dim mycon As UserControl.MyConAdjust = sender
        ' ReDim without Preserve replaces the shared buffer with a one-element array, so only this
        ' single value goes with the write.
        ReDim JZDataBuf(0)
        JZDataBuf(0) = mycon.CTrackValue
        ' The buffer is always filled before the address is assigned. If no name matches,
        ' WriteJZData is left unassigned.
        Select Case mycon.Name
            Case MyConAdjust1.Name
                ' Each offset equals the ConfigList index used for the same control in ReadValue.
                ' For example, MyConAdjust6 targets Addr_Config_Sync + 34, the same entry that
                ' fills and displays it.
                ComCmd.WriteJZData = Addr_Config_Sync + 13
            Case MyConAdjust2.Name
                ComCmd.WriteJZData = Addr_Config_Sync + 14
            Case MyConAdjust3.Name
                ComCmd.WriteJZData = Addr_Config_Sync + 37
            Case MyConAdjust4.Name
                ComCmd.WriteJZData = Addr_Config_Sync + 36
            Case MyConAdjust5.Name
                ComCmd.WriteJZData = Addr_Config_Sync + 35
            Case MyConAdjust6.Name
                ComCmd.WriteJZData = Addr_Config_Sync + 34
            Case MyConAdjust7.Name
                ComCmd.WriteJZData = Addr_Config_Sync + 27
            Case MyConAdjust8.Name
                ComCmd.WriteJZData = Addr_Config_Sync + 28
            Case MyConAdjust9.Name
                ComCmd.WriteJZData = Addr_Config_Sync + 45
            Case MyConAdjust10.Name
                ComCmd.WriteJZData = Addr_Config_Sync + 44
            Case MyConAdjust11.Name
                ComCmd.WriteJZData = Addr_Config_Sync + 43
            Case MyConAdjust12.Name
                ComCmd.WriteJZData = Addr_Config_Sync + 42
            Case MyConAdjust13.Name
                ComCmd.WriteJZData = Addr_Config_Sync + 29
            Case MyConAdjust14.Name
                ComCmd.WriteJZData = Addr_Config_Sync + 15
        End Select
    End Sub

    ''' <summary>
    ''' Runs while the form is open and refreshes each control's readout from ModValue, not from
    ''' IndataValue.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' While ComData_Err is set, every readout shows a bare "0" with no unit, whatever values
        ' are stored.
        If ComData_Err Then
            MyConAdjust1.CShow = "0"
            MyConAdjust2.CShow = "0"
            MyConAdjust3.CShow = "0"
            MyConAdjust4.CShow = "0"
            MyConAdjust5.CShow = "0"
            MyConAdjust6.CShow = "0"
            MyConAdjust7.CShow = "0"
            MyConAdjust8.CShow = "0"
            MyConAdjust9.CShow = "0"
            MyConAdjust10.CShow = "0"
            MyConAdjust11.CShow = "0"
            MyConAdjust12.CShow = "0"
            MyConAdjust13.CShow = "0"
            MyConAdjust14.CShow = "0"
            Exit Sub
        Else
            ' Gain, stability and rate entries are shown unscaled with a percent sign, for example
            ' a ModValue of 80 gives "80%".
            MyConAdjust1.CShow = BigConfig_Sync.ConfigList(13).ModValue & "%"
            MyConAdjust2.CShow = BigConfig_Sync.ConfigList(14).ModValue & "%"
            ' Response entries are divided by 100 and shown to two decimals. A ModValue of 150
            ' gives "1.50Hz/s", and entry 36 with 250 gives "2.50s".
            MyConAdjust3.CShow = Format(BigConfig_Sync.ConfigList(37).ModValue / 100, "0.00") & "Hz/s"
            MyConAdjust4.CShow = Format(BigConfig_Sync.ConfigList(36).ModValue / 100, "0.00") & "s"
            MyConAdjust5.CShow = BigConfig_Sync.ConfigList(35).ModValue & "%"
            ' Dead band entries are divided by 10 and shown to one decimal, so a ModValue of 25
            ' gives "2.5%". Entry 42 is scaled the same way.
            MyConAdjust6.CShow = Format(BigConfig_Sync.ConfigList(34).ModValue / 10, "0.0") & "%"
            MyConAdjust7.CShow = BigConfig_Sync.ConfigList(27).ModValue & "%"
            MyConAdjust8.CShow = BigConfig_Sync.ConfigList(28).ModValue & "%"
            MyConAdjust9.CShow = Format(BigConfig_Sync.ConfigList(45).ModValue / 100, "0.00") & "Hz/s"
            MyConAdjust10.CShow = Format(BigConfig_Sync.ConfigList(44).ModValue / 100, "0.00") & "s"
            MyConAdjust11.CShow = BigConfig_Sync.ConfigList(43).ModValue & "%"
            MyConAdjust12.CShow = Format(BigConfig_Sync.ConfigList(42).ModValue / 10, "0.0") & "%"
            MyConAdjust13.CShow = BigConfig_Sync.ConfigList(29).ModValue & "%"
            MyConAdjust14.CShow = BigConfig_Sync.ConfigList(15).ModValue & "%"
        End If
    End Sub

    ''' <summary>
    ''' Sets the group box titles, control captions and button texts for the current Language. It is
    ''' called in Load before ReadValue, and it changes only text, never values.
    ''' </summary>
    Private Sub Linguister()
        ' Simplified Chinese captions. Both power groups use the same gain, stability, rate,
        ' response and dead band wording.
        If Language = _Language.Chinese Then
            GroupBox1.Text = "有功功率控制"
            GroupBox2.Text = "电压控制"
            MyConAdjust1.CName = "增益"
            MyConAdjust2.CName = "稳定度"
            MyConAdjust14.CName = "变化率"
            GroupBox3.Text = "继电器控制"
            MyConAdjust3.CName = "响应"
            MyConAdjust4.CName = "稳定度"
            MyConAdjust5.CName = "增益"
            MyConAdjust6.CName = "不工作区"
            GroupBox4.Text = "无功功率控制"
            GroupBox6.Text = "电压控制"
            MyConAdjust7.CName = "增益"
            MyConAdjust8.CName = "稳定度"
            MyConAdjust13.CName = "变化率"
            GroupBox5.Text = "继电器控制"
            MyConAdjust9.CName = "响应"
            MyConAdjust10.CName = "稳定度"
            MyConAdjust11.CName = "增益"
            MyConAdjust12.CName = "不工作区"
            MyConAdjust1.CBtnText = "设置"
            MyConAdjust2.CBtnText = "设置"
            MyConAdjust6.CBtnText = "设置"
            MyConAdjust5.CBtnText = "设置"
            MyConAdjust3.CBtnText = "设置"
            MyConAdjust4.CBtnText = "设置"
            MyConAdjust7.CBtnText = "设置"
            MyConAdjust8.CBtnText = "设置"
            MyConAdjust9.CBtnText = "设置"
            MyConAdjust10.CBtnText = "设置"
            MyConAdjust11.CBtnText = "设置"
            MyConAdjust12.CBtnText = "设置"
            MyConAdjust13.CBtnText = "设置"
            MyConAdjust14.CBtnText = "设置"
        ElseIf Language = _Language.TChinese Then
            GroupBox1.Text = "有功功率控制"
            GroupBox2.Text = "電壓控制"
            MyConAdjust1.CName = "增益"
            MyConAdjust2.CName = "穩定度"
            MyConAdjust14.CName = "變化率"
            GroupBox3.Text = "繼電器控制"
            MyConAdjust3.CName = "響應"
            MyConAdjust4.CName = "穩定度"
            MyConAdjust5.CName = "增益"
            MyConAdjust6.CName = "不工作區"
            GroupBox4.Text = "無功功率控制"
            GroupBox6.Text = "電壓控制"
            MyConAdjust7.CName = "增益"
            MyConAdjust8.CName = "穩定度"
            MyConAdjust13.CName = "變化率"
            GroupBox5.Text = "繼電器控制"
            MyConAdjust9.CName = "響應"
            MyConAdjust10.CName = "穩定度"
            MyConAdjust11.CName = "增益"
            MyConAdjust12.CName = "不工作區"
            MyConAdjust1.CBtnText = "設置"
            MyConAdjust2.CBtnText = "設置"
            MyConAdjust6.CBtnText = "設置"
            MyConAdjust5.CBtnText = "設置"
            MyConAdjust3.CBtnText = "設置"
            MyConAdjust4.CBtnText = "設置"
            MyConAdjust7.CBtnText = "設置"
            MyConAdjust8.CBtnText = "設置"
            MyConAdjust9.CBtnText = "設置"
            MyConAdjust10.CBtnText = "設置"
            MyConAdjust11.CBtnText = "設置"
            MyConAdjust12.CBtnText = "設置"
            MyConAdjust13.CBtnText = "設置"
            MyConAdjust14.CBtnText = "設置"
        Else
            GroupBox1.Text = "kW Control"
            GroupBox2.Text = "Voltage Control"
            MyConAdjust1.CName = "Gain(P)"
            MyConAdjust2.CName = "Stability(I)"
            MyConAdjust14.CName = "Saltation(D)"
            GroupBox3.Text = "Relay  Control"
            MyConAdjust3.CName = "Response"
            MyConAdjust4.CName = "Stability"
            MyConAdjust5.CName = "Gain"
            MyConAdjust6.CName = "Dead Band"
            GroupBox4.Text = "kvar Control"
            GroupBox6.Text = "Voltage Control"
            MyConAdjust7.CName = "Gain(P)"
            MyConAdjust8.CName = "Stability(I)"
            MyConAdjust13.CName = "Saltation(D)"
            GroupBox5.Text = "Relay Control"
            MyConAdjust9.CName = "Response"
            MyConAdjust10.CName = "Stability"
            MyConAdjust11.CName = "Gain"
            MyConAdjust12.CName = "Dead Band"
            ' Every Set button gets the same caption. MulBtn_Click tells the buttons apart by
            ' control Name, not by this text.
            MyConAdjust1.CBtnText = "Set"
            MyConAdjust2.CBtnText = "Set"
            MyConAdjust6.CBtnText = "Set"
            MyConAdjust5.CBtnText = "Set"
            MyConAdjust3.CBtnText = "Set"
            MyConAdjust4.CBtnText = "Set"
            MyConAdjust7.CBtnText = "Set"
            MyConAdjust8.CBtnText = "Set"
            MyConAdjust9.CBtnText = "Set"
            MyConAdjust10.CBtnText = "Set"
            MyConAdjust11.CBtnText = "Set"
            MyConAdjust12.CBtnText = "Set"
            MyConAdjust13.CBtnText = "Set"
            MyConAdjust14.CBtnText = "Set"
        End If

    End Sub

End Class
