' Provides a form for viewing and setting the frequency and voltage synchronisation parameters
' held in BigConfig_4300.ConfigList, with one MyConAdjust control per parameter. On load and on
' re-enable, ReadValue copies each entry's IndataValue into its control, and WriteValue copies the
' controls back when the form closes or is re-enabled without ReadValueFlag. A control's set
' button sends one value: its CTrackValue goes into JZDataBuf and its address goes into
' ComCmd.WriteJZData. Timer1 repaints each control's scaled ModValue text, and the
' ComCmd.ReadMonitorData and ReadSyncConfig flags are switched on and off along with the form's
' life.
Imports System.Windows.Forms
Imports System.Drawing
Imports NorleNix.Common
Public Class Frm_2SyncControl
#Region "resources"


#End Region

#Region "变量区"


#End Region

#Region "窗体初始化"
    ''' <summary>
    ''' Acts only when the form becomes enabled; disabling it changes nothing. ReadValueFlag picks
    ''' the direction: when it is set, the controls are reloaded from the config list and both
    ''' polling flags are turned on; otherwise the controls' values are pushed into the config list
    ''' and polling is turned off.
    ''' </summary>
    Private Sub Frm_SyncControl_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
                NorleNix.Common.ComCmd.ReadMonitorData = True
                NorleNix.Common.ComCmd.ReadSyncConfig = True
            Else
                WriteValue()
                NorleNix.Common.ComCmd.ReadMonitorData = False
                NorleNix.Common.ComCmd.ReadSyncConfig = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Saves the control values into the config list before stopping the refresh timer and clearing
    ''' both polling flags, so the last values entered survive the form being closed.
    ''' </summary>
    Private Sub Frm_SyncControl_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
        Timer1.Enabled = False
        NorleNix.Common.ComCmd.ReadMonitorData = False
        NorleNix.Common.ComCmd.ReadSyncConfig = False
    End Sub

    ''' <summary>
    ''' The polling flags are raised first. Linguister then sets the captions, and ReadValue fills
    ''' the controls before Timer1 starts, so the first tick repaints controls that already hold
    ''' their config values.
    ''' </summary>
    Private Sub Frm_SyncControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NorleNix.Common.ComCmd.ReadMonitorData = True
        NorleNix.Common.ComCmd.ReadSyncConfig = True
        Linguister()
        ReadValue()
        Timer1.Enabled = True

    End Sub

#End Region

#Region "私有函数"

    ''' <summary>
    ''' Each control is bound to a fixed ConfigList index, and the pairing is not sequential:
    ''' controls 4 to 7 read indexes 25, 24, 23, 22; controls 10 to 13 read 33 down to 30; control
    ''' 15 reads 86 and control 14 reads 87. WriteValue and MulBtn_Click use the same pairing, so
    ''' any change must be made in all three.
    ''' </summary>
    Private Sub ReadValue()
        Try
            '频率同步
            MyConAdjust1.CTrackValue = BigConfig_4300.ConfigList(5).IndataValue
            MyConAdjust2.CTrackValue = BigConfig_4300.ConfigList(10).IndataValue
            MyConAdjust3.CTrackValue = BigConfig_4300.ConfigList(11).IndataValue
            MyConAdjust4.CTrackValue = BigConfig_4300.ConfigList(25).IndataValue
            MyConAdjust5.CTrackValue = BigConfig_4300.ConfigList(24).IndataValue
            MyConAdjust6.CTrackValue = BigConfig_4300.ConfigList(23).IndataValue
            MyConAdjust7.CTrackValue = BigConfig_4300.ConfigList(22).IndataValue
            '电压同步
            MyConAdjust8.CTrackValue = BigConfig_4300.ConfigList(18).IndataValue
            MyConAdjust9.CTrackValue = BigConfig_4300.ConfigList(19).IndataValue
            MyConAdjust10.CTrackValue = BigConfig_4300.ConfigList(33).IndataValue
            MyConAdjust11.CTrackValue = BigConfig_4300.ConfigList(32).IndataValue
            MyConAdjust12.CTrackValue = BigConfig_4300.ConfigList(31).IndataValue
            MyConAdjust13.CTrackValue = BigConfig_4300.ConfigList(30).IndataValue

            MyConAdjust15.CTrackValue = BigConfig_4300.ConfigList(86).IndataValue
            MyConAdjust14.CTrackValue = BigConfig_4300.ConfigList(87).IndataValue
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors ReadValue index for index. There is no Try here, so an exception goes back to the
    ''' calling event handler, and any entries after the failing one are not written.
    ''' </summary>
    Private Sub WriteValue()
        '频率同步
        BigConfig_4300.ConfigList(5).IndataValue = MyConAdjust1.CTrackValue
        BigConfig_4300.ConfigList(10).IndataValue = MyConAdjust2.CTrackValue
        BigConfig_4300.ConfigList(11).IndataValue = MyConAdjust3.CTrackValue
        BigConfig_4300.ConfigList(25).IndataValue = MyConAdjust4.CTrackValue
        BigConfig_4300.ConfigList(24).IndataValue = MyConAdjust5.CTrackValue
        BigConfig_4300.ConfigList(23).IndataValue = MyConAdjust6.CTrackValue
        BigConfig_4300.ConfigList(22).IndataValue = MyConAdjust7.CTrackValue
        '电压同步
        BigConfig_4300.ConfigList(18).IndataValue = MyConAdjust8.CTrackValue
        BigConfig_4300.ConfigList(19).IndataValue = MyConAdjust9.CTrackValue
        BigConfig_4300.ConfigList(33).IndataValue = MyConAdjust10.CTrackValue
        BigConfig_4300.ConfigList(32).IndataValue = MyConAdjust11.CTrackValue
        BigConfig_4300.ConfigList(31).IndataValue = MyConAdjust12.CTrackValue
        BigConfig_4300.ConfigList(30).IndataValue = MyConAdjust13.CTrackValue

        BigConfig_4300.ConfigList(86).IndataValue = MyConAdjust15.CTrackValue
        BigConfig_4300.ConfigList(87).IndataValue = MyConAdjust14.CTrackValue

    End Sub

    ''' <summary>
    ''' One handler serves the set button of all fifteen controls, and the sender is cast to
    ''' MyConAdjust to learn which control was clicked.
    ''' </summary>
    Private Sub MulBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyConAdjust8.myButton1_Click, MyConAdjust7.myButton1_Click, MyConAdjust6.myButton1_Click, MyConAdjust5.myButton1_Click, MyConAdjust4.myButton1_Click, MyConAdjust3.myButton1_Click, MyConAdjust2.myButton1_Click, MyConAdjust15.myButton1_Click, MyConAdjust14.myButton1_Click, MyConAdjust13.myButton1_Click, MyConAdjust12.myButton1_Click, MyConAdjust11.myButton1_Click, MyConAdjust10.myButton1_Click, MyConAdjust9.myButton1_Click, MyConAdjust1.myButton1_Click
        Dim MyButton As UserControl.MyConAdjust = DirectCast(sender, UserControl.MyConAdjust)

        ' The buffer is resized to a single element and filled before the address is chosen, so it
        ' holds exactly the clicked control's value when WriteJZData is assigned.
        ReDim JZDataBuf(0)
        JZDataBuf(0) = MyButton.CTrackValue
        ' The match is made on the control's Name. The offset added to Addr_Config_4300 equals
        ' that control's ConfigList index in ReadValue, so MyConAdjust4 gives Addr_Config_4300 +
        ' 25. If no case matches, WriteJZData is left unchanged, but JZDataBuf has already been
        ' replaced.
        Select Case MyButton.Name
            '频率同步
            Case MyConAdjust1.Name
                ComCmd.WriteJZData = Addr_Config_4300 + 5
            Case MyConAdjust2.Name
                ComCmd.WriteJZData = Addr_Config_4300 + 10
            Case MyConAdjust3.Name
                ComCmd.WriteJZData = Addr_Config_4300 + 11
            Case MyConAdjust4.Name
                ComCmd.WriteJZData = Addr_Config_4300 + 25
            Case MyConAdjust5.Name
                ComCmd.WriteJZData = Addr_Config_4300 + 24
            Case MyConAdjust6.Name
                ComCmd.WriteJZData = Addr_Config_4300 + 23
            Case MyConAdjust7.Name
                ComCmd.WriteJZData = Addr_Config_4300 + 22
                '电压同步
            Case MyConAdjust8.Name
                ComCmd.WriteJZData = Addr_Config_4300 + 18
            Case MyConAdjust9.Name
                ComCmd.WriteJZData = Addr_Config_4300 + 19
            Case MyConAdjust10.Name
                ComCmd.WriteJZData = Addr_Config_4300 + 33
            Case MyConAdjust11.Name
                ComCmd.WriteJZData = Addr_Config_4300 + 32
            Case MyConAdjust12.Name
                ComCmd.WriteJZData = Addr_Config_4300 + 31
            Case MyConAdjust13.Name
                ComCmd.WriteJZData = Addr_Config_4300 + 30

            Case MyConAdjust14.Name
                ComCmd.WriteJZData = Addr_Config_4300 + 87
            Case MyConAdjust15.Name
                ComCmd.WriteJZData = Addr_Config_4300 + 86

        End Select
    End Sub
#End Region

#Region "刷新"
    ''' <summary>
    ''' Shows ModValue with a unit. Entries divided by 100 get two decimals, so 5025 shows as
    ''' "50.25Hz". Entries divided by 10 get one decimal, so 15 shows as "1.5%". All other entries
    ''' are printed unscaled with a "%" suffix.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '频率同步
        MyConAdjust1.CShow = Format(BigConfig_4300.ConfigList(5).ModValue / 100, "0.00") & "Hz"
        MyConAdjust2.CShow = BigConfig_4300.ConfigList(10).ModValue & "%"
        MyConAdjust3.CShow = BigConfig_4300.ConfigList(11).ModValue & "%"
        MyConAdjust4.CShow = Format(BigConfig_4300.ConfigList(25).ModValue / 100, "0.00") & "Hz/s"
        MyConAdjust5.CShow = Format(BigConfig_4300.ConfigList(24).ModValue / 100, "0.00") & "s"
        MyConAdjust6.CShow = BigConfig_4300.ConfigList(23).ModValue & "%"
        MyConAdjust7.CShow = Format(BigConfig_4300.ConfigList(22).ModValue / 10, "0.0") & "%"
        '电压同步
        MyConAdjust8.CShow = BigConfig_4300.ConfigList(18).ModValue & "%"
        MyConAdjust9.CShow = BigConfig_4300.ConfigList(19).ModValue & "%"
        MyConAdjust10.CShow = Format(BigConfig_4300.ConfigList(33).ModValue / 100, "0.00") & "Hz/s"
        MyConAdjust11.CShow = Format(BigConfig_4300.ConfigList(32).ModValue / 100, "0.00") & "s"
        MyConAdjust12.CShow = BigConfig_4300.ConfigList(31).ModValue & "%"
        MyConAdjust13.CShow = Format(BigConfig_4300.ConfigList(30).ModValue / 10, "0.0") & "%"

        MyConAdjust14.CShow = BigConfig_4300.ConfigList(87).ModValue & "%"
        MyConAdjust15.CShow = BigConfig_4300.ConfigList(86).ModValue & "%"

    End Sub
#End Region

#Region "语言函数"
    ''' <summary>
    ''' Selects one of three caption sets from Language. zh_cn gets simplified Chinese and zh_hk
    ''' gets traditional Chinese; every other value falls through to English. Only CName, CBtnText
    ''' and the group box titles are set here, not the values.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.zh_cn Then

            GroupBox1.Text = "频率同步"
            GroupBox2.Text = "电压控制"
            GroupBox3.Text = "继电器控制"

            MyConAdjust1.CName = "差频"
            MyConAdjust2.CName = "增益"
            MyConAdjust3.CName = "稳定度"
            MyConAdjust4.CName = "响应"
            MyConAdjust5.CName = "稳定度"
            MyConAdjust6.CName = "增益"
            MyConAdjust7.CName = "不工作区"

            MyConAdjust1.CBtnText = "设置"
            MyConAdjust2.CBtnText = "设置"
            MyConAdjust3.CBtnText = "设置"
            MyConAdjust4.CBtnText = "设置"
            MyConAdjust5.CBtnText = "设置"
            MyConAdjust6.CBtnText = "设置"
            MyConAdjust7.CBtnText = "设置"

            GroupBox4.Text = "电压同步"
            GroupBox6.Text = "电压控制"
            GroupBox5.Text = "继电器控制"

            MyConAdjust8.CName = "增益"
            MyConAdjust9.CName = "稳定度"
            MyConAdjust10.CName = "响应"
            MyConAdjust11.CName = "稳定度"
            MyConAdjust12.CName = "增益"
            MyConAdjust13.CName = "不工作区"

            MyConAdjust14.CName = "变化率"
            MyConAdjust15.CName = "变化率"

            MyConAdjust8.CBtnText = "设置"
            MyConAdjust9.CBtnText = "设置"
            MyConAdjust10.CBtnText = "设置"
            MyConAdjust11.CBtnText = "设置"
            MyConAdjust12.CBtnText = "设置"
            MyConAdjust13.CBtnText = "设置"

            MyConAdjust14.CBtnText = "设置"
            MyConAdjust15.CBtnText = "设置"
        ElseIf Language = _Language.zh_hk Then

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

            MyConAdjust14.CName = "變化率"
            MyConAdjust15.CName = "變化率"

            MyConAdjust8.CBtnText = "設置"
            MyConAdjust9.CBtnText = "設置"
            MyConAdjust10.CBtnText = "設置"
            MyConAdjust11.CBtnText = "設置"
            MyConAdjust12.CBtnText = "設置"
            MyConAdjust13.CBtnText = "設置"

            MyConAdjust14.CBtnText = "設置"
            MyConAdjust15.CBtnText = "設置"

        Else
            GroupBox1.Text = "Frequency Synchroniser"
            GroupBox2.Text = "Voltage Control"
            GroupBox3.Text = "Relays Control"

            MyConAdjust1.CName = "Slip Frequency"
            MyConAdjust2.CName = "Gain(P)"
            MyConAdjust3.CName = "Stability(I)"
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

            MyConAdjust8.CName = "Gain(P)"
            MyConAdjust9.CName = "Stability(I)"
            MyConAdjust10.CName = "Response"
            MyConAdjust11.CName = "Stability"
            MyConAdjust12.CName = "Gain"
            MyConAdjust13.CName = "Dead Band"

            MyConAdjust14.CName = "Saltation(D)"
            MyConAdjust15.CName = "Saltation(D)"

            MyConAdjust8.CBtnText = "Set"
            MyConAdjust9.CBtnText = "Set"
            MyConAdjust10.CBtnText = "Set"
            MyConAdjust11.CBtnText = "Set"
            MyConAdjust12.CBtnText = "Set"
            MyConAdjust13.CBtnText = "Set"

            MyConAdjust14.CBtnText = "Set"
            MyConAdjust15.CBtnText = "Set"

        End If
    End Sub

#End Region

End Class
