' Edits fourteen load-control tuning values, each tied to one fixed slot of
' BigConfig_4300.ConfigList through one MyConAdjust control. On load the form raises the ComCmd
' monitor and sync-config read flags, copies each slot's IndataValue into its control's
' CTrackValue, and starts Timer1. Timer1 then keeps refreshing each control's display text from
' the slot's ModValue. Pressing a control's button queues a single-value write through
' Define_9800N.JZDataBuf and ComCmd.WriteJZData. Closing the form, or re-enabling it while
' ReadValueFlag is False, lowers the read flags and copies control values back into the slots; the
' control-to-slot pairing is repeated in ReadValue, WriteValue, MulBtn_Click and Timer1_Tick and
' must match in all four.
Imports NorleNix.Common

Public Class Frm_3LoadControl
    ''' <summary>
    ''' Acts only when the form becomes enabled, and does nothing when it is disabled. The shared
    ''' ReadValueFlag picks the direction: True resumes both reads and reloads the controls from the
    ''' list, while False stops both reads and pushes the current control values into the list.
    ''' </summary>
    Private Sub Frm_LoadControl_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ComCmd.ReadMonitorData = True
                ComCmd.ReadSyncConfig = True
                ReadValue()
            Else
                ComCmd.ReadMonitorData = False
                ComCmd.ReadSyncConfig = False
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lowers both read flags and saves the controls' current values into the list before stopping
    ''' the timer, so values that were adjusted but never sent with a button still reach ConfigList.
    ''' </summary>
    Private Sub Frm_LoadControl_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.ReadMonitorData = False
        ComCmd.ReadSyncConfig = False
        WriteValue()
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Timer1 is enabled last, so its first tick finds the controls already captioned by Linguister
    ''' and filled by ReadValue.
    ''' </summary>
    Private Sub Frm_LoadControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComCmd.ReadMonitorData = True
        ComCmd.ReadSyncConfig = True
        Call Linguister()
        ReadValue()
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Copies IndataValue of each mapped slot into its control's CTrackValue. The indices do not
    ''' follow control order (control 3 reads slot 29, control 6 reads slot 26), so check each
    ''' pairing rather than assuming a pattern. Any exception, such as an index outside ConfigList,
    ''' shows its full text in a message box and skips the remaining assignments, leaving later
    ''' controls at their previous values.
    ''' </summary>
    Private Sub ReadValue()
        Try
            MyConAdjust1.CTrackValue = Define_9800N.BigConfig_4300.ConfigList(12).IndataValue
            MyConAdjust2.CTrackValue = Define_9800N.BigConfig_4300.ConfigList(13).IndataValue
            MyConAdjust3.CTrackValue = Define_9800N.BigConfig_4300.ConfigList(29).IndataValue
            MyConAdjust4.CTrackValue = Define_9800N.BigConfig_4300.ConfigList(28).IndataValue
            MyConAdjust5.CTrackValue = Define_9800N.BigConfig_4300.ConfigList(27).IndataValue
            MyConAdjust6.CTrackValue = Define_9800N.BigConfig_4300.ConfigList(26).IndataValue
            MyConAdjust7.CTrackValue = Define_9800N.BigConfig_4300.ConfigList(20).IndataValue
            MyConAdjust8.CTrackValue = Define_9800N.BigConfig_4300.ConfigList(21).IndataValue
            MyConAdjust9.CTrackValue = Define_9800N.BigConfig_4300.ConfigList(37).IndataValue
            MyConAdjust10.CTrackValue = Define_9800N.BigConfig_4300.ConfigList(36).IndataValue
            MyConAdjust11.CTrackValue = Define_9800N.BigConfig_4300.ConfigList(35).IndataValue
            MyConAdjust12.CTrackValue = Define_9800N.BigConfig_4300.ConfigList(34).IndataValue
            MyConAdjust13.CTrackValue = Define_9800N.BigConfig_4300.ConfigList(89).IndataValue
            MyConAdjust14.CTrackValue = Define_9800N.BigConfig_4300.ConfigList(88).IndataValue
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reverse of ReadValue, using the same control-to-slot pairs; it has no handler, so an
    ''' exception here passes to whichever event called it.
    ''' </summary>
    Private Sub WriteValue()
        BigConfig_4300.ConfigList(12).IndataValue = MyConAdjust1.CTrackValue
        BigConfig_4300.ConfigList(13).IndataValue = MyConAdjust2.CTrackValue
        BigConfig_4300.ConfigList(29).IndataValue = MyConAdjust3.CTrackValue
        BigConfig_4300.ConfigList(28).IndataValue = MyConAdjust4.CTrackValue
        BigConfig_4300.ConfigList(27).IndataValue = MyConAdjust5.CTrackValue
        BigConfig_4300.ConfigList(26).IndataValue = MyConAdjust6.CTrackValue
        BigConfig_4300.ConfigList(20).IndataValue = MyConAdjust7.CTrackValue
        BigConfig_4300.ConfigList(21).IndataValue = MyConAdjust8.CTrackValue
        BigConfig_4300.ConfigList(37).IndataValue = MyConAdjust9.CTrackValue
        BigConfig_4300.ConfigList(36).IndataValue = MyConAdjust10.CTrackValue
        BigConfig_4300.ConfigList(35).IndataValue = MyConAdjust11.CTrackValue
        BigConfig_4300.ConfigList(34).IndataValue = MyConAdjust12.CTrackValue
        BigConfig_4300.ConfigList(89).IndataValue = MyConAdjust13.CTrackValue
        BigConfig_4300.ConfigList(88).IndataValue = MyConAdjust14.CTrackValue
    End Sub

    ''' <summary>
    ''' One handler serves the button of all fourteen controls; sender is assigned to a MyConAdjust
    ''' variable, so it must only be wired to such controls.
    ''' </summary>
    Private Sub MulBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        MyConAdjust1.myButton1_Click, MyConAdjust2.myButton1_Click, _
        MyConAdjust3.myButton1_Click, MyConAdjust4.myButton1_Click, _
        MyConAdjust5.myButton1_Click, MyConAdjust6.myButton1_Click, _
        MyConAdjust7.myButton1_Click, MyConAdjust8.myButton1_Click, _
        MyConAdjust9.myButton1_Click, MyConAdjust10.myButton1_Click, _
        MyConAdjust11.myButton1_Click, MyConAdjust12.myButton1_Click, _
        MyConAdjust13.myButton1_Click, MyConAdjust14.myButton1_Click
        Dim senderAdjust As UserControl.MyConAdjust = sender
        ' A new one-element buffer holds the single value to send, and the sender's Name then
        ' selects the target address as Addr_Config_4300 plus the slot index. For example,
        ' MyConAdjust3 sends to Addr_Config_4300 + 29, the same slot ReadValue loads into it. If
        ' the name matches no case, the buffer is still replaced but WriteJZData is left as it
        ' was.
        Define_9800N.JZDataBuf = New Long(0) {}
        Define_9800N.JZDataBuf(0) = senderAdjust.CTrackValue
        Select Case senderAdjust.Name
            Case MyConAdjust1.Name
                ComCmd.WriteJZData = 0 + Mod_Enum_9800N.Addr_Config_4300 + 12
            Case MyConAdjust2.Name
                ComCmd.WriteJZData = 0 + Mod_Enum_9800N.Addr_Config_4300 + 13
            Case MyConAdjust3.Name
                ComCmd.WriteJZData = 0 + Mod_Enum_9800N.Addr_Config_4300 + 29
            Case MyConAdjust4.Name
                ComCmd.WriteJZData = 0 + Mod_Enum_9800N.Addr_Config_4300 + 28
            Case MyConAdjust5.Name
                ComCmd.WriteJZData = 0 + Mod_Enum_9800N.Addr_Config_4300 + 27
            Case MyConAdjust6.Name
                ComCmd.WriteJZData = 0 + Mod_Enum_9800N.Addr_Config_4300 + 26
            Case MyConAdjust7.Name
                ComCmd.WriteJZData = 0 + Mod_Enum_9800N.Addr_Config_4300 + 20
            Case MyConAdjust8.Name
                ComCmd.WriteJZData = 0 + Mod_Enum_9800N.Addr_Config_4300 + 21
            Case MyConAdjust9.Name
                ComCmd.WriteJZData = 0 + Mod_Enum_9800N.Addr_Config_4300 + 37
            Case MyConAdjust10.Name
                ComCmd.WriteJZData = 0 + Mod_Enum_9800N.Addr_Config_4300 + 36
            Case MyConAdjust11.Name
                ComCmd.WriteJZData = 0 + Mod_Enum_9800N.Addr_Config_4300 + 35
            Case MyConAdjust12.Name
                ComCmd.WriteJZData = 0 + Mod_Enum_9800N.Addr_Config_4300 + 34
            Case MyConAdjust13.Name
                ComCmd.WriteJZData = 0 + Mod_Enum_9800N.Addr_Config_4300 + 89
            Case MyConAdjust14.Name
                ComCmd.WriteJZData = 0 + Mod_Enum_9800N.Addr_Config_4300 + 88
        End Select
    End Sub

    ''' <summary>
    ''' Shows each slot's ModValue, not the control's CTrackValue, so the display can differ from
    ''' the control's own value until ModValue changes. Raw integers are scaled per slot: slots 29,
    ''' 28, 37 and 36 are divided by 100 with two decimals, slots 26 and 34 by 10 with one decimal,
    ''' and the rest are shown unscaled with a percent sign. For example, ModValue 125 in slot 29
    ''' shows "1.25Hz/s", and 45 in slot 26 shows "4.5%".
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        MyConAdjust1.CShow = Define_9800N.BigConfig_4300.ConfigList(12).ModValue & "%"
        MyConAdjust2.CShow = Define_9800N.BigConfig_4300.ConfigList(13).ModValue & "%"
        MyConAdjust3.CShow = Format(Define_9800N.BigConfig_4300.ConfigList(29).ModValue / 100, "0.00") & "Hz/s"
        MyConAdjust4.CShow = Format(Define_9800N.BigConfig_4300.ConfigList(28).ModValue / 100, "0.00") & "s"
        MyConAdjust5.CShow = Define_9800N.BigConfig_4300.ConfigList(27).ModValue & "%"
        MyConAdjust6.CShow = Format(Define_9800N.BigConfig_4300.ConfigList(26).ModValue / 10, "0.0") & "%"
        MyConAdjust7.CShow = Define_9800N.BigConfig_4300.ConfigList(20).ModValue & "%"
        MyConAdjust8.CShow = Define_9800N.BigConfig_4300.ConfigList(21).ModValue & "%"
        MyConAdjust9.CShow = Format(Define_9800N.BigConfig_4300.ConfigList(37).ModValue / 100, "0.00") & "Hz/s"
        MyConAdjust10.CShow = Format(Define_9800N.BigConfig_4300.ConfigList(36).ModValue / 100, "0.00") & "s"
        MyConAdjust11.CShow = Define_9800N.BigConfig_4300.ConfigList(35).ModValue & "%"
        MyConAdjust12.CShow = Format(Define_9800N.BigConfig_4300.ConfigList(34).ModValue / 10, "0.0") & "%"
        MyConAdjust13.CShow = Define_9800N.BigConfig_4300.ConfigList(89).ModValue & "%"
        MyConAdjust14.CShow = Define_9800N.BigConfig_4300.ConfigList(88).ModValue & "%"
    End Sub

    ''' <summary>
    ''' Sets group and control captions for the current Language: one branch for CHN, one for TW,
    ''' and English for any other value. Each branch sets the same set of properties, because a
    ''' caption missing from one branch would keep its previous text in that language.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.CHN Then
            Me.GroupBox1.Text = "有功功率控制"
            Me.GroupBox2.Text = "电压控制"
            Me.GroupBox3.Text = "继电器控制"
            Me.GroupBox4.Text = "无功功率控制"
            Me.GroupBox6.Text = "电压控制"
            Me.GroupBox5.Text = "继电器控制"
            ' Different controls get the same caption (1, 5, 7 and 11 are all gain), so the group
            ' box they sit in is what tells them apart on screen.
            MyConAdjust1.CName = "增益"
            MyConAdjust2.CName = "稳定度"
            MyConAdjust3.CName = "响应"
            MyConAdjust4.CName = "稳定度"
            MyConAdjust5.CName = "增益"
            MyConAdjust6.CName = "不工作区"
            MyConAdjust7.CName = "增益"
            MyConAdjust8.CName = "稳定度"
            MyConAdjust9.CName = "响应"
            MyConAdjust10.CName = "稳定度"
            MyConAdjust11.CName = "增益"
            MyConAdjust12.CName = "不工作区"
            MyConAdjust13.CName = "变化率"
            MyConAdjust14.CName = "变化率"
            ' Button captions are assigned out of numeric order, but all fourteen are covered in
            ' each branch.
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
        ElseIf Language = _Language.TW Then
            Me.GroupBox1.Text = "有功功率控制"
            Me.GroupBox2.Text = "電壓控制"
            Me.GroupBox3.Text = "繼電器控制"
            Me.GroupBox4.Text = "無功功率控制"
            Me.GroupBox6.Text = "電壓控制"
            Me.GroupBox5.Text = "繼電器控制"
            MyConAdjust1.CName = "增益"
            MyConAdjust2.CName = "穩定度"
            MyConAdjust3.CName = "響應"
            MyConAdjust4.CName = "穩定度"
            MyConAdjust5.CName = "增益"
            MyConAdjust6.CName = "不工作區"
            MyConAdjust7.CName = "增益"
            MyConAdjust8.CName = "穩定度"
            MyConAdjust9.CName = "響應"
            MyConAdjust10.CName = "穩定度"
            MyConAdjust11.CName = "增益"
            MyConAdjust12.CName = "不工作區"
            MyConAdjust13.CName = "變化率"
            MyConAdjust14.CName = "變化率"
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
            Me.GroupBox1.Text = "kW Control"
            Me.GroupBox2.Text = "Voltage Control"
            Me.GroupBox3.Text = "Relay  Control"
            Me.GroupBox4.Text = "kvar Control"
            Me.GroupBox6.Text = "Voltage Control"
            Me.GroupBox5.Text = "Relay Control"
            MyConAdjust1.CName = "Gain(P)"
            MyConAdjust2.CName = "Stability(I)"
            MyConAdjust3.CName = "Response"
            MyConAdjust4.CName = "Stability"
            MyConAdjust5.CName = "Gain"
            MyConAdjust6.CName = "Dead Band"
            MyConAdjust7.CName = "Gain(P)"
            MyConAdjust8.CName = "Stability(I)"
            MyConAdjust9.CName = "Response"
            MyConAdjust10.CName = "Stability"
            MyConAdjust11.CName = "Gain"
            MyConAdjust12.CName = "Dead Band"
            MyConAdjust13.CName = "Saltation(D)"
            MyConAdjust14.CName = "Saltation(D)"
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
