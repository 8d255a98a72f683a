' Edits fourteen tuning parameters of the sync configuration, shown in two groups labelled kW and
' kvar control, each split into voltage and relay settings. On load the form sets ReadSyncConfig,
' applies language labels, copies each parameter's IndataValue from BigConfig_Sync.ConfigList into
' its adjuster control and starts Timer1, which then refreshes each readout from ModValue. A Set
' button puts that one value in JZDataBuf and its register address in WriteJZData. Closing clears
' ReadSyncConfig, writes the slider values back into the list and stops the timer.
Imports NorleNix
Imports NorleNix.Common
Imports NorleNix.Common.ComCmd

''' <summary>
''' Each adjuster is tied to one ConfigList index, and the control numbers do not follow index order
''' (MyConAdjust14 uses 15, MyConAdjust13 uses 29). The same pairing is repeated in ReadValue,
''' WriteValue, MulBtn_Click and Timer1_Tick, so a change to one mapping must be made in all four.
''' </summary>
Public Class Frm_3LoadControl

    ''' <summary>
    ''' Acts only when the form becomes enabled again, not when it is disabled. The shared
    ''' ReadValueFlag picks the direction: True reloads the controls from ConfigList, False stores
    ''' the controls' current values into it.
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
    Private Sub Frm_LoadControl_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Undoes the True set in Load before the final write-back.
        ReadSyncConfig = False
        ' Stores the slider positions in ConfigList even for values that were never sent with a
        ' Set button.
        WriteValue()
        ' Stopping the timer keeps Tick from updating controls on a closed form.
        Timer1.Enabled = False
    End Sub
    Private Sub Frm_LoadControl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Set before anything else, so the flag is already on when the controls are first filled.
        ReadSyncConfig = True

        Me.Linguister()
        ' Labels come first, then slider values. The timer starts last, so readouts begin only
        ' once both are in place.
        Me.ReadValue()

        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Assignments stop at the first exception, for example an index past the end of ConfigList.
    ''' The full exception text is shown, and the controls not yet reached keep their old values.
    ''' </summary>
    Private Sub ReadValue()
        Try
            MyConAdjust1.CTrackValue = BigConfig_Sync.ConfigList(13).IndataValue
            MyConAdjust2.CTrackValue = BigConfig_Sync.ConfigList(14).IndataValue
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
            MsgBox(ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Exact mirror of ReadValue, with the same index pairing. A failure part way leaves the
    ''' earlier entries already overwritten.
    ''' </summary>
    Private Sub WriteValue()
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
            MsgBox(ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' One handler serves the Set button of all fourteen adjusters. The sender is the adjuster
    ''' itself, so its Name identifies which parameter to send.
    ''' </summary>
    Private Sub MulBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyConAdjust2.myButton1_Click, MyConAdjust1.myButton1_Click, MyConAdjust3.myButton1_Click, MyConAdjust4.myButton1_Click, MyConAdjust5.myButton1_Click, MyConAdjust6.myButton1_Click, MyConAdjust7.myButton1_Click, MyConAdjust8.myButton1_Click, MyConAdjust14.myButton1_Click, MyConAdjust9.myButton1_Click, MyConAdjust10.myButton1_Click, MyConAdjust11.myButton1_Click, MyConAdjust12.myButton1_Click, MyConAdjust13.myButton1_Click
        Dim iv As UserControl.MyConAdjust = CType(sender, UserControl.MyConAdjust)

        ' ReDim without Preserve drops any previous buffer contents, so each Set carries exactly
        ' one value.
        ReDim JZDataBuf(0)
        JZDataBuf(0) = iv.CTrackValue

        Dim btnName As String = iv.Name
        ' The address is Addr_Config_Sync plus the same ConfigList index that ReadValue uses for
        ' this control; for example, MyConAdjust14 gives offset 15. A sender that matches no name
        ' leaves WriteJZData as it was, while JZDataBuf already holds the new value.
        If btnName = MyConAdjust1.Name Then
            WriteJZData = 0 + Addr_Config_Sync + 13 '增益(P)量程0-500 
        ElseIf btnName = MyConAdjust2.Name Then
            WriteJZData = 0 + Addr_Config_Sync + 14 '稳定度(I)量程0-2000
        ElseIf btnName = MyConAdjust3.Name Then
            WriteJZData = 0 + Addr_Config_Sync + 37 '响应量程0.25-4.00
        ElseIf btnName = MyConAdjust4.Name Then
            WriteJZData = 0 + Addr_Config_Sync + 36 '稳定度量程0.05-1.60
        ElseIf btnName = MyConAdjust5.Name Then
            WriteJZData = 0 + Addr_Config_Sync + 35 '增益量程0-100
        ElseIf btnName = MyConAdjust6.Name Then
            WriteJZData = 0 + Addr_Config_Sync + 34 '不工作区量程0-10.0
        ElseIf btnName = MyConAdjust7.Name Then
            WriteJZData = 0 + Addr_Config_Sync + 27 '增益(P)量程0-500 
        ElseIf btnName = MyConAdjust8.Name Then
            WriteJZData = 0 + Addr_Config_Sync + 28 '稳定度(I)量程0-2000
        ElseIf btnName = MyConAdjust9.Name Then
            WriteJZData = 0 + Addr_Config_Sync + 45 '响应量程0.25-4.00
        ElseIf btnName = MyConAdjust10.Name Then
            WriteJZData = 0 + Addr_Config_Sync + 44 '稳定度量程0.05-1.60
        ElseIf btnName = MyConAdjust11.Name Then
            WriteJZData = 0 + Addr_Config_Sync + 43 '增益量程0-100
        ElseIf btnName = MyConAdjust12.Name Then
            WriteJZData = 0 + Addr_Config_Sync + 42 '不工作区量程0-10.0
        ElseIf btnName = MyConAdjust13.Name Then
            WriteJZData = 0 + Addr_Config_Sync + 29 '变化率
        ElseIf btnName = MyConAdjust14.Name Then
            WriteJZData = 0 + Addr_Config_Sync + 15 '变化率量程0-2000
        End If


    End Sub
    ''' <summary>
    ''' The readout (CShow) shows ModValue, while the slider (CTrackValue) holds IndataValue. The
    ''' two are separate fields, so the text can differ from the slider position.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' While the communication error flag is set, every readout shows a bare "0" with no unit,
        ' and ModValue is not read at all.
        If ComData_Err = True Then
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

            Return

        End If
        ' Whole-number parameters are shown as-is with a percent sign; for example, ModValue 120
        ' gives "120%".
        MyConAdjust1.CShow = CStr(BigConfig_Sync.ConfigList(13).ModValue) + "%"
        MyConAdjust2.CShow = CStr(BigConfig_Sync.ConfigList(14).ModValue) + "%"
        ' Response values are stored in hundredths: ModValue 150 gives 150 / 100.0 = 1.5,
        ' formatted "0.00" as "1.50Hz/s". Stability at 36 and 44 uses the same scaling with a
        ' seconds unit.
        MyConAdjust3.CShow = Format(BigConfig_Sync.ConfigList(37).ModValue / 100.0, "0.00") + "Hz/s"
        MyConAdjust4.CShow = Format(BigConfig_Sync.ConfigList(36).ModValue / 100.0, "0.00") + "s"
        MyConAdjust5.CShow = CStr(BigConfig_Sync.ConfigList(35).ModValue) + "%"
        ' Dead band is stored in tenths: ModValue 25 gives 2.5, shown as "2.5%".
        MyConAdjust6.CShow = Format(BigConfig_Sync.ConfigList(34).ModValue / 10.0, "0.0") + "%"
        MyConAdjust7.CShow = CStr(BigConfig_Sync.ConfigList(27).ModValue) + "%"
        MyConAdjust8.CShow = CStr(BigConfig_Sync.ConfigList(28).ModValue) + "%"
        MyConAdjust9.CShow = Format(BigConfig_Sync.ConfigList(45).ModValue / 100.0, "0.00") + "Hz/s"
        MyConAdjust10.CShow = Format(BigConfig_Sync.ConfigList(44).ModValue / 100.0, "0.00") + "s"
        MyConAdjust11.CShow = CStr(BigConfig_Sync.ConfigList(43).ModValue) + "%"
        MyConAdjust12.CShow = Format(BigConfig_Sync.ConfigList(42).ModValue / 10.0, "0.0") + "%"
        MyConAdjust13.CShow = CStr(BigConfig_Sync.ConfigList(29).ModValue) + "%"
        MyConAdjust14.CShow = CStr(BigConfig_Sync.ConfigList(15).ModValue) + "%"

    End Sub
    ''' <summary>
    ''' Sets group titles, parameter names and button captions for the current Language. Only the
    ''' text properties change; values and timer state are left alone.
    ''' </summary>
    Private Sub Linguister()

        ' Simplified and traditional Chinese are matched explicitly. Any other Language value
        ' falls through to the English labels.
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

        ElseIf Language = _Language.Chinese_fan Then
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
            ' In the English labels, MyConAdjust14 and MyConAdjust13 read "Saltation(D)",
            ' alongside the Gain(P) and Stability(I) entries of the same group.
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
