' Edits a group of load-level settings held in BigConfig_Sync (entries 52, 67 to 70, 120, 121, 138
' and 139) and shows their live values on a timer. On Load the combo boxes are filled, sync-config
' reading is switched on through ComCmd, captions are localized, and ReadValue copies the
' configuration into the controls. WriteValue copies the controls back into the configuration when
' the form closes, or when it is re-enabled with ReadValueFlag false. TrackBar2 sets the active
' share, and TrackBar3 sets either a kvar share (RadioButton3) or a lagging power factor
' (RadioButton4). Each slider or mode change redraws Label22 and Label24 and updates H7Value,
' which WriteValue and Button4 use. The Set buttons fill JZDataBuf and then assign a start
' register to ComCmd.WriteJZData.
Imports NorleNix
Imports NorleNix.Common
Imports NorleNix.SharedFun
Public Class Frm_4LoadLevels
    ''' <summary>
    ''' Holds TrackBar3 converted to the other entry mode. In kvar mode it is the resulting power
    ''' factor, and in power-factor mode it is the kvar share of the rating. RadioButton3_Click
    ''' loads it back into TrackBar3 when the mode flips, and WriteValue and Button4 send it as
    ''' entry 70 in power-factor mode.
    ''' </summary>
    Private H7Value As Single
    ''' <summary>
    ''' Localized captions for the share display used when ComboBox1 is at index 3. They are set in
    ''' Load before ReadValue, so the first redraw already has them.
    ''' </summary>
    Private Mains_Str As String
    Private Gen_Str As String

    ''' <summary>
    ''' Re-enabling the form either refreshes the controls from the configuration or stores the
    ''' controls into it, depending on the shared ReadValueFlag. Disabling it does nothing.
    ''' </summary>
    Private Sub Frm_LoadLevels_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The timer is stopped before the final WriteValue so Tick no longer updates labels. The
    ''' sync-config reading switched on in Load is switched off here.
    ''' </summary>
    Private Sub Frm_LoadLevels_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        ComCmd.ReadSyncConfig = False
        WriteValue()
    End Sub

    ''' <summary>
    ''' The combo boxes must be filled before ReadValue sets their SelectedIndex, otherwise those
    ''' assignments would be out of range.
    ''' </summary>
    Private Sub Frm_LoadLevels_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        AddComboItem(ComboBox1, LoadMode_C, LoadMode_TW, LoadMode_E)
        AddComboItem(ComboBox2, PowerOutputMode_C, PowerOutputMode_TW, PowerOutputMode_E)
        AddComboItem(ComboBox3, varOutputMode_C, varOutputMode_TW, varOutputMode_E)
        AddComboItem(ComboBox4, Enable_C, Enable_TW, Enable_E)
        AddComboItem(ComboBox5, Enable_C, Enable_TW, Enable_E)
        ComCmd.ReadSyncConfig = True
        Call Linguister()
        Timer1.Enabled = True
        ' At index 2 the active share may be negative, so the slider range is widened before the
        ' stored value is assigned.
        If ComboBox1.SelectedIndex = 2 Then
            TrackBar2.Minimum = -1000
        End If
        ' TrackBar.Value throws ArgumentOutOfRangeException for a value outside Minimum..Maximum.
        ' In that case the Catch retries with the absolute value of entry 68.
        Try
            TrackBar2.Value = Cint16(BigConfig_Sync.ConfigList(68).IndataValue)
        Catch ex As Exception
            TrackBar2.Value = System.Math.Abs(Cint16(BigConfig_Sync.ConfigList(68).IndataValue))
        End Try
        If Language = _Language.C Then
            Mains_Str = "市电"
            Gen_Str = "发电"
        ElseIf Language = _Language.TW Then
            Mains_Str = "市電"
            Gen_Str = "發電"
        Else
            Mains_Str = "Mains"
            Gen_Str = "Gen"
        End If
        ' ReadValue runs last so the captions, combo items and Mains/Gen strings already exist
        ' when its change handlers redraw the labels.
        Call ReadValue()
    End Sub

    ''' <summary>
    ''' Sets every caption for Simplified Chinese or Traditional Chinese. Any other Language value
    ''' falls through to the English texts.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.C Then
            Label13.Text = "输出"
            Label14.Text = "输入"

            GroupBox3.Text = "负载大小控制"
            GroupBox4.Text = "最小带载百分比"
            GroupBox14.Text = "设置值"
            GroupBox6.Text = "负载模式"
            GroupBox8.Text = "有功功率"
            GroupBox7.Text = "无功功率"
            GroupBox13.Text = "模式选择"
            GroupBox9.Text = "当前数值"
            GroupBox12.Text = "当前数值"
            GroupBox10.Text = "当前数值"
            GroupBox11.Text = "当前数值"
            Button1.Text = "设置"
            Button2.Text = "设置"
            Button3.Text = "设置"
            Button4.Text = "设置"

            GroupBox2.Text = "有功输出模式"
            Button11.Text = "设置"
            GroupBox1.Text = "当前数值"
            GroupBox23.Text = "模拟量调节有功"
            Button13.Text = "设置"
            GroupBox22.Text = "当前数值"
            GroupBox20.Text = "无功输出模式"
            Button12.Text = "设置"
            GroupBox19.Text = "当前数值"
            GroupBox26.Text = "模拟量调节无功"
            Button14.Text = "设置"
            GroupBox25.Text = "当前数值"
        ElseIf Language = _Language.TW Then
            Label13.Text = "輸出"
            Label14.Text = "輸入"

            GroupBox3.Text = "負載大小控制"
            GroupBox4.Text = "最小帶載百分比"
            GroupBox14.Text = "設置值"
            GroupBox6.Text = "負載模式"
            GroupBox8.Text = "有功功率"
            GroupBox7.Text = "無功功率"
            GroupBox13.Text = "模式選擇"
            GroupBox9.Text = "當前數值"
            GroupBox12.Text = "當前數值"
            GroupBox10.Text = "當前數值"
            GroupBox11.Text = "當前數值"
            Button1.Text = "設置"
            Button2.Text = "設置"
            Button3.Text = "設置"
            Button4.Text = "設置"

            GroupBox2.Text = "有功輸出模式"
            Button11.Text = "設置"
            GroupBox1.Text = "當前數值"
            GroupBox23.Text = "模擬量調節有功"
            Button13.Text = "設置"
            GroupBox22.Text = "當前數值"
            GroupBox20.Text = "無功輸出模式"
            Button12.Text = "設置"
            GroupBox19.Text = "當前數值"
            GroupBox26.Text = "模擬量調節無功"
            Button14.Text = "設置"
            GroupBox25.Text = "當前數值"
        Else
            Label13.Text = "Export"
            Label14.Text = "Import"

            GroupBox3.Text = "Load Level"
            GroupBox4.Text = "Load Parallel Ramp Minimum"
            GroupBox14.Text = "Setting Value"
            GroupBox6.Text = "Load Mode"
            GroupBox8.Text = "Active Power"
            GroupBox7.Text = "Reactive Power"
            GroupBox13.Text = "Mode Select"
            GroupBox9.Text = "Current Value"
            GroupBox12.Text = "Current Value"
            GroupBox10.Text = "Current Value"
            GroupBox11.Text = "Current Value"
            Button1.Text = "Set"
            Button2.Text = "Set"
            Button3.Text = "Set"
            Button4.Text = "Set"

            GroupBox2.Text = "Export Mode(W)"
            Button11.Text = "Set"
            GroupBox1.Text = "Current Value"
            GroupBox23.Text = "Analogue Adj(W)"
            Button13.Text = "Set"
            GroupBox22.Text = "Current Value"
            GroupBox20.Text = "Export Mode(var)"
            Button12.Text = "Set"
            GroupBox19.Text = "Current Value"
            GroupBox26.Text = "Analogue Adj(var)"
            Button14.Text = "Set"
            GroupBox25.Text = "Current Value"
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the read-back column from the ModValue fields each tick. These are separate from
    ''' the IndataValue fields that the sliders edit.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' On a communication error, every readout label shows a placeholder instead of a stale
        ' value.
        If ComData_Err Then '通讯错误
            Label16.Text = "- - -"
            Label17.Text = "- - -"
            Label19.Text = "- - -"
            Label20.Text = "- - -"
            Label1.Text = "- - -"
            Label3.Text = "- - -"
            Label2.Text = "- - -"
            Label4.Text = "- - -"
        Else
            ' Despite the names, Load_Pf is the kW base and Load_Kw is the kvar base. They come
            ' from BigConfig_Load entries 2 and 3 when entry 67 is 0, and from BigConfig_Sync
            ' entries 75 and 76 when it is 1. Any other mode leaves both at zero.
            Dim Load_Kw As Single
            Dim Load_Pf As UInt16
            If BigConfig_Sync.ConfigList(67).ModValue = 0 Then
                Load_Kw = BigConfig_Load.ConfigList(3).ModValue
                Load_Pf = BigConfig_Load.ConfigList(2).ModValue
            ElseIf BigConfig_Sync.ConfigList(67).ModValue = 1 Then
                Load_Kw = BigConfig_Sync.ConfigList(76).ModValue
                Load_Pf = BigConfig_Sync.ConfigList(75).ModValue
            End If
            ' Entries 68 and 70 are shares in tenths of a percent. For example, 500 is 50.0%.
            Dim Pf As UInt16 = BigConfig_Sync.ConfigList(68).ModValue
            Dim Store As UInt16 = BigConfig_Sync.ConfigList(70).ModValue
            Dim PF1 As Single
            ' The guard avoids 0/0 when both the active and reactive parts are zero, and PF1 then
            ' stays 0. Example: Pf=500 and Load_Pf=100 give 50 kW; Store=750 and Load_Kw=80 give
            ' 60 kvar; PF1 = 50/sqrt(2500+3600) = 0.64.
            If Load_Pf * (Pf / 10) <> 0 Or Load_Kw * (Store / 10) <> 0 Then
                PF1 = Math.Abs(Cint16(Pf) / 10 * Load_Pf / 100 / Math.Sqrt((Cint16(Pf) / 10 * Load_Pf / 100) ^ 2 + ((Load_Kw * Store / 1000.0F) ^ 2)))
            End If
            ' Index 3 shows a split of 1000 between the two sources. For example, Store=300 shows
            ' 30.0% for Mains and 70.0% for Gen.
            If ComboBox1.SelectedIndex = 3 Then
                Label20.Text = Format$(Store / 10, "0.0") & "%(" & Mains_Str & Format$((Store / 10), "0.0") & "%:" & Gen_Str & Format$((1000 - Store) / 10, "0.0") & "%)"
            Else
                ' Only the order of the text depends on the radio buttons as currently checked,
                ' not on stored entry 69.
                If RadioButton3.Checked Then
                    Label20.Text = Format$(Store / 10, "###0.0") & "%(" & Format$(Load_Kw * Store / 1000.0F, "0.0") & "kvar " & Format$(PF1, "0.00") & " lag)"
                Else
                    Label20.Text = Format$(PF1, "0.00") & " lag (" & Format$(Load_Kw * Store / 1000.0F, "0.0") & "kvar " & Format$(Store / 10, "###0.0") & "%)"
                End If
            End If
            ' Example: entry 52 = 800 and Load_Pf = 100 show "80.0%(80.0kW)".
            Label16.Text = Format$(BigConfig_Sync.ConfigList(52).ModValue / 10, "###0.0") & "%(" & Format$(Val(Load_Pf) * BigConfig_Sync.ConfigList(52).ModValue / 1000, "###0.0") & "kW)"
            ' The raw register values are used directly as item indexes. They must be smaller than
            ' the combo's item count, or the Items lookup throws inside the tick.
            Label17.Text = ComboBox1.Items.Item(BigConfig_Sync.ConfigList(67).ModValue).ToString
            If ComboBox1.SelectedIndex = 3 Then
                Label19.Text = Format$(Cint16(Pf) / 10, "###0.0") & "%(" & Mains_Str & Format$(Pf / 10, "0.0") & "%:" & Gen_Str & Format$((1000 - Pf) / 10, "0.0") & "%)"
            Else
                Label19.Text = Format$(Cint16(Pf) / 10, "###0.0") & "%(" & Format$(Load_Pf * Cint16(Pf) / 1000, "###0.0") & " kW)"
            End If
            ' The same index rule applies to the four mode and enable readouts, each shown through
            ' the item text of its matching combo box.
            Label1.Text = ComboBox2.Items.Item(BigConfig_Sync.ConfigList(121).ModValue).ToString
            Label3.Text = ComboBox4.Items.Item(BigConfig_Sync.ConfigList(120).ModValue).ToString
            Label2.Text = ComboBox3.Items.Item(BigConfig_Sync.ConfigList(139).ModValue).ToString
            Label4.Text = ComboBox5.Items.Item(BigConfig_Sync.ConfigList(138).ModValue).ToString
        End If
    End Sub

    ''' <summary>
    ''' Label18 converts the tenths-of-percent value to kW on the base for the current mode.
    ''' Example: 650 on a base of 200 gives "65.0%(130.0 kW)". Indexes 2 and 3 leave the label
    ''' unchanged.
    ''' </summary>
    Private Sub TrackBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        If Me.ComboBox1.SelectedIndex = 0 Then
            Me.Label18.Text = Format$(Me.TrackBar1.Value / 10, "###0.0") & "%(" & Format$((BigConfig_Load.ConfigList(2).IndataValue * TrackBar1.Value) / 1000, "0.0") & " kW)"
        ElseIf Me.ComboBox1.SelectedIndex = 1 Then
            Me.Label18.Text = Format$(Me.TrackBar1.Value / 10, "###0.0") & "%(" & Format$((BigConfig_Sync.ConfigList(75).IndataValue * TrackBar1.Value) / 1000, "0.0") & " kW)"
        End If
    End Sub

    ''' <summary>
    ''' Handles both radio buttons. TrackBar3 is first loaded from H7Value times 1000, so the value
    ''' from the previous mode carries over; for example, a power factor of 0.64 becomes 640 in kvar
    ''' units. The label and H7Value are then recomputed in the new mode. Setting TrackBar3.Value
    ''' raises its ValueChanged handler when the value differs.
    ''' </summary>
    Private Sub RadioButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.Click, RadioButton3.Click
        TrackBar3.Value = Math.Abs(H7Value) * 1000.0F
        Dim PF1 As Single
        Dim WuGong As Single
        Dim YouGong As UInt16
        Dim PF2 As UInt16
        If Me.RadioButton3.Checked() Then
            ' In kvar mode a negative active share may not exceed TrackBar1 in magnitude, and
            ' positive values are left alone. Example: TrackBar1=300 and TrackBar2=-500 give -299.
            If TrackBar2.Value > 0 Then
            ElseIf Math.Abs(Me.TrackBar2.Value) > Me.TrackBar1.Value Then
                Me.TrackBar2.Value = (-1 * Me.TrackBar1.Value + 1)
            End If
            ' The power factor is P/sqrt(P²+Q²), with P taken from TrackBar2 on the kW base and Q
            ' from TrackBar3 on the kvar base.
            If Me.ComboBox1.SelectedIndex = 0 Then
                WuGong = BigConfig_Load.ConfigList(3).IndataValue
                If TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue <> 0 Or TrackBar3.Value * WuGong <> 0 Then
                    PF1 = Me.TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000 / Math.Sqrt(((TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000) ^ 2) + ((WuGong * Me.TrackBar3.Value / 1000.0F) ^ 2))
                End If
                Me.Label22.Text = Format$(Me.TrackBar3.Value / 10L, "###0.0") & "%(" & Format$(WuGong * Me.TrackBar3.Value / 1000.0F, "###0.0") & "kvar " & Format$(PF1, "###0.00") & " lag)"
                ' CInt(x*10000)/10000 keeps four decimals. For example, 0.64023 becomes 0.6402.
                ' CInt rounds halves to even.
                H7Value = CInt(PF1 * 10000.0F) / 10000
            ElseIf Me.ComboBox1.SelectedIndex = 1 Then
                WuGong = BigConfig_Sync.ConfigList(76).IndataValue
                If TrackBar2.Value * BigConfig_Sync.ConfigList(75).IndataValue <> 0 Or TrackBar3.Value * WuGong <> 0 Then
                    PF1 = Me.TrackBar2.Value * BigConfig_Sync.ConfigList(75).IndataValue / 1000 / Math.Sqrt(((TrackBar2.Value * BigConfig_Sync.ConfigList(75).IndataValue / 1000) ^ 2) + ((WuGong * Me.TrackBar3.Value / 1000.0F) ^ 2))
                End If
                Me.Label22.Text = Format$(Me.TrackBar3.Value / 10L, "###0.0") & "%(" & Format$(WuGong * Me.TrackBar3.Value / 1000.0F, "###0.0") & "kvar " & Format$(PF1, "###0.00") & " lag)"
                H7Value = CInt(PF1 * 10000.0F) / 10000
            ElseIf Me.ComboBox1.SelectedIndex = 3 Then
                Me.Label22.Text = Format$(Me.TrackBar3.Value / 10L, "###0.0") & "%(" & Mains_Str & Format$((Me.TrackBar3.Value / 10), "0.0") & "%:" & Gen_Str & Format$((1000 - Me.TrackBar3.Value) / 10L, "0.0") & "%)"
            End If
        ElseIf Me.RadioButton4.Checked() Then
            ' Despite its name, PF2 is the kvar rating and YouGong is the kW base. Both stay zero
            ' for indexes 2 and 3.
            If Me.ComboBox1.SelectedIndex = 0 Then
                PF2 = BigConfig_Load.ConfigList(3).IndataValue
                YouGong = BigConfig_Load.ConfigList(2).IndataValue
            ElseIf Me.ComboBox1.SelectedIndex = 1 Then
                PF2 = BigConfig_Sync.ConfigList(76).IndataValue
                YouGong = BigConfig_Sync.ConfigList(75).IndataValue
            End If
            If ComboBox1.SelectedIndex = 3 Then
                Label22.Text = Format$(TrackBar3.Value / 10, "###0.0") & "%(" & Mains_Str & Format$((TrackBar3.Value / 10), "0.0") & "%:" & Gen_Str & Format$((1000 - TrackBar3.Value) / 10, "0.0") & "%)"
            Else
                ' Here TrackBar3 is a power factor in thousandths, and the reactive part is Q =
                ' sqrt(P²/pf² - P²). Example: TrackBar2=500 on YouGong=100 gives P=50, and pf
                ' 0.800 gives Q = sqrt(3906.25-2500) = 37.5 kvar.
                If (Me.TrackBar3.Value / 10) <> 0 Then
                    WuGong = Math.Sqrt(((Me.TrackBar2.Value * YouGong / 1000) ^ 2) / ((Me.TrackBar3.Value / 1000) ^ 2) - ((Me.TrackBar2.Value * YouGong / 1000) ^ 2))
                End If
                ' Without a kvar rating no share can be shown, so the label shows "---".
                If PF2 <> 0 Then
                    ' When Q is within the rating, the share is shown and H7Value takes it.
                    ' Example: 37.5 of 80 shows 46.9% and stores 0.4688.
                    If ((WuGong / PF2) * 100.0F) <= 100.0F Then
                        Me.Label22.Text = Format$((Me.TrackBar3.Value / 1000), "###0.00") & " lag(" & Format$(WuGong, "###0.0") & " kvar:" & Format$(((WuGong / PF2) * 100.0F), "0.0") & "%)"
                        H7Value = CInt(WuGong / PF2 * 10000.0F) / 10000
                    ElseIf ((WuGong / PF2) * 100.0F) > 100.0F Then
                        If (YouGong <> 0) And (TrackBar3.Value <> 1000) Then
                            Me.TrackBar2.Value = Math.Sign(Me.TrackBar2.Value) * CInt(((PF2 * TrackBar3.Value) * 1000) / (YouGong * Math.Sqrt(1000000 - (TrackBar3.Value * TrackBar3.Value))))
                        End If
                        ' The label shows the rating at a 100% share, and H7Value is capped at
                        ' 1.0.
                        If WuGong > PF2 Then
                            Label22.Text = Format$((TrackBar3.Value / 1000), "###0.00") & " lag(" & Format$(PF2, "###0.0") & " kvar: 100.0%)"
                            H7Value = 1.0F
                        Else
                            If (Me.TrackBar3.Value / 10) <> 0 Then
                                WuGong = Math.Sqrt(((Me.TrackBar2.Value * YouGong / 1000) ^ 2) / ((Me.TrackBar3.Value / 1000) ^ 2) - ((Me.TrackBar2.Value * YouGong / 1000) ^ 2))
                            End If
                            Me.Label22.Text = Format$((Me.TrackBar3.Value / 1000), "###0.00") & " lag(" & Format$(WuGong, "###0.0") & " kvar: 100.0%)"
                            H7Value = 1.0F
                        End If
                    End If
                Else
                    Me.Label22.Text = "---"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' H7Value starts as the raw slider fraction, so 750 becomes 0.75. Only the branches below
    ''' replace it; at index 3, or at index 2 in kvar mode, it stays the raw fraction.
    ''' </summary>
    Private Sub TrackBar3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar3.ValueChanged
        H7Value = Me.TrackBar3.Value / 1000
        Dim PF1 As Single
        Dim WuGong As Single
        Dim YouGong As UInt16
        Dim PF2 As UInt16
        ' The kvar-mode branches repeat the calculation used in RadioButton3_Click.
        If Me.RadioButton3.Checked() Then
            If Me.ComboBox1.SelectedIndex = 0 Then
                WuGong = BigConfig_Load.ConfigList(3).IndataValue
                If TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue <> 0 Or TrackBar3.Value * WuGong <> 0 Then
                    PF1 = CType(Me.TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000 / Math.Sqrt(((TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000) ^ 2) + ((WuGong * Me.TrackBar3.Value / 1000.0F) ^ 2)), Single)
                End If
                Me.Label22.Text = Format$(Me.TrackBar3.Value / 10, "###0.0") & "%(" & Format$(WuGong * Me.TrackBar3.Value / 1000.0F, "0.0") & "kvar " & Format$(PF1, "0.00") & " lag)"
                H7Value = CInt(PF1 * 10000.0F) / 10000
            ElseIf Me.ComboBox1.SelectedIndex = 1 Then
                WuGong = BigConfig_Sync.ConfigList(76).IndataValue
                If TrackBar2.Value * BigConfig_Sync.ConfigList(75).IndataValue <> 0 Or TrackBar3.Value * WuGong <> 0 Then
                    PF1 = CType(Me.TrackBar2.Value * BigConfig_Sync.ConfigList(75).IndataValue / 1000 / Math.Sqrt(((TrackBar2.Value * BigConfig_Sync.ConfigList(75).IndataValue / 1000) ^ 2) + ((WuGong * Me.TrackBar3.Value / 1000.0F) ^ 2)), Single)
                End If
                Me.Label22.Text = Format$(Me.TrackBar3.Value / 10, "###0.0") & "%(" & Format$(WuGong * Me.TrackBar3.Value / 1000.0F, "0.0") & "kvar " & Format$(PF1, "0.00") & " lag)"
                H7Value = CInt(PF1 * 10000.0F) / 10000
            ElseIf Me.ComboBox1.SelectedIndex = 3 Then
                Me.Label22.Text = Format$(Me.TrackBar3.Value / 10, "###0.0") & "%(" & Mains_Str & Format$((Me.TrackBar3.Value / 10), "0.0") & "%:" & Gen_Str & Format$((1000 - Me.TrackBar3.Value) / 10, "0.0") & "%)"
            End If
        ElseIf Me.RadioButton4.Checked() Then
            ' Despite its name, PF2 is the kvar rating and YouGong is the kW base. Both stay zero
            ' for indexes 2 and 3.
            If Me.ComboBox1.SelectedIndex = 0 Then
                PF2 = BigConfig_Load.ConfigList(3).IndataValue
                YouGong = BigConfig_Load.ConfigList(2).IndataValue
            ElseIf Me.ComboBox1.SelectedIndex = 1 Then
                PF2 = BigConfig_Sync.ConfigList(76).IndataValue
                YouGong = BigConfig_Sync.ConfigList(75).IndataValue
            End If
            If ComboBox1.SelectedIndex = 3 Then
                Label22.Text = Format$(TrackBar3.Value / 10, "###0.0") & "%(" & Mains_Str & Format$((TrackBar3.Value / 10), "0.0") & "%:" & Gen_Str & Format$((1000 - TrackBar3.Value) / 10, "0.0") & "%)"
            Else
                ' This runs whenever YouGong is nonzero. PF1 is the power factor reached at the
                ' full kvar rating, and the slider is raised to at least that value so the
                ' requested kvar cannot exceed the rating. Example: P=50 and rating 80 give 0.530,
                ' so a slider below 530 becomes 530. Assigning TrackBar3.Value here re-enters this
                ' handler.
                If TrackBar2.Value * YouGong <> 0 Or YouGong <> 0 Then
                    PF1 = CType(Me.TrackBar2.Value * YouGong / 1000 / Math.Sqrt(((Me.TrackBar2.Value * YouGong / 1000) ^ 2) + (PF2 ^ 2)), Single)
                    If (PF1 * 1000) > Me.TrackBar3.Value Then
                        TrackBar3.Value = PF1 * 1000
                    End If
                    ' The square root is skipped when the active part is zero, when pf is exactly
                    ' 1.000, or when the slider is 0 (which would divide by zero). WuGong then
                    ' stays 0.
                    If ((Me.TrackBar2.Value * YouGong) ^ 2 / (Me.TrackBar3.Value / 1000) ^ 2 - (Me.TrackBar2.Value * YouGong) ^ 2) <> 0 And (Me.TrackBar3.Value / 100) <> 0 Then
                        WuGong = Math.Sqrt(((Me.TrackBar2.Value * YouGong / 1000) ^ 2) / ((Me.TrackBar3.Value / 1000) ^ 2) - ((Me.TrackBar2.Value * YouGong / 1000) ^ 2))
                    End If
                End If
                ' The display, clamp and H7Value rules match the power-factor branch of
                ' RadioButton3_Click.
                If PF2 <> 0 Then
                    If ((WuGong / PF2) * 100.0F) <= 100.0F Then
                        Me.Label22.Text = Format$(Me.TrackBar3.Value / 1000, "0.00") & " lag(" & Format$(WuGong, "0.0") & " kvar:" & Format$(((WuGong / PF2) * 100.0F), "0.0") & "%)"
                        H7Value = CInt(WuGong / PF2 * 10000.0F) / 10000
                    ElseIf ((WuGong / PF2) * 100.0F) > 100.0F Then
                        If (YouGong <> 0) And (TrackBar3.Value <> 1000) Then
                            Me.TrackBar2.Value = Math.Sign(Me.TrackBar2.Value) * CInt(((PF2 * TrackBar3.Value) * 1000) / (YouGong * Math.Sqrt(1000000 - (TrackBar3.Value * TrackBar3.Value))))
                        End If
                        If WuGong > PF2 Then
                            Label22.Text = Format$((TrackBar3.Value / 1000), "0.00") & " lag(" & Format$(PF2, "0.0") & " kvar: 100.0%)"
                            H7Value = 1.0F
                        Else
                            If (((Me.TrackBar2.Value * YouGong) ^ 2 / (Me.TrackBar3.Value / 1000) ^ 2 - (Me.TrackBar2.Value * YouGong) ^ 2) <> 0) And ((Me.TrackBar3.Value / 100) <> 0) Then
                                WuGong = Math.Sqrt((Me.TrackBar2.Value * YouGong / 1000) ^ 2 / (Me.TrackBar3.Value / 1000) ^ 2 - (Me.TrackBar2.Value * YouGong / 1000) ^ 2)
                            End If
                            Me.Label22.Text = Format$((Me.TrackBar3.Value / 1000), "0.00") & " lag(" & Format$(WuGong, "0.0") & " kvar: 100.0%)"
                            H7Value = 1.0F
                        End If
                    End If
                Else
                    Me.Label22.Text = "---"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Redraws Label24 (active share) and Label22 for the current mode. Index 2 redraws nothing.
    ''' </summary>
    Private Sub TrackBar2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.ValueChanged
        Dim WuGong As Single
        Dim PF1 As Single
        If Me.ComboBox1.SelectedIndex = 0 Then
            If Me.RadioButton3.Checked() Then
                WuGong = BigConfig_Load.ConfigList(3).IndataValue
                If TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue <> 0 Or TrackBar3.Value * WuGong <> 0 Then
                    PF1 = CType(Me.TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000 / Math.Sqrt(((TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000) ^ 2) + ((TrackBar3.Value * WuGong / 1000.0F) ^ 2)), Single)
                End If
                Label24.Text = Format$(TrackBar2.Value / 10, "###0.0") & "%(" & Format$((BigConfig_Load.ConfigList(2).IndataValue * TrackBar2.Value) / 1000, "0.0") & "kW)"
                Label22.Text = Format$(Me.TrackBar3.Value / 10, "###0.0") & "%(" & Format$(WuGong * Me.TrackBar3.Value / 1000.0F, "0.0") & "kvar " & Format$(PF1, "0.00") & " lag)"
                ' This branch rounds H7Value to three decimals, unlike the four used in
                ' RadioButton3_Click.
                H7Value = CInt(PF1 * 1000.0F) / 1000
            ElseIf Me.RadioButton4.Checked() Then
                ' Q = sqrt(P²/pf² - P²) on the BigConfig_Load bases. The guard leaves Q at 0 when
                ' P is zero, pf is 1.000, or the slider is 0.
                If ((Me.TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue) ^ 2 / (Me.TrackBar3.Value / 1000) ^ 2 - (Me.TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue) ^ 2) <> 0 And (Me.TrackBar3.Value / 100) <> 0 Then
                    WuGong = Math.Sqrt((Me.TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000) ^ 2 / (Me.TrackBar3.Value / 1000) ^ 2 - (Me.TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000) ^ 2)
                End If
                Me.Label24.Text = Format$(Me.TrackBar2.Value / 10, "###0.0") & "%(" & Format$((BigConfig_Load.ConfigList(2).IndataValue * TrackBar2.Value) / 1000, "0.0") & "kW)"
                If BigConfig_Load.ConfigList(3).IndataValue <> 0 Then
                    If ((WuGong / BigConfig_Load.ConfigList(3).IndataValue) * 100.0F) <= 100.0F Then
                        Me.Label22.Text = Format$(Me.TrackBar3.Value / 1000, "0.00") & " lag(" & Format$(WuGong, "0.0") & " kvar:" & Format$(((WuGong / BigConfig_Load.ConfigList(3).IndataValue) * 100.0F), "0.0") & "%)"
                        H7Value = CInt(WuGong / BigConfig_Load.ConfigList(3).IndataValue * 1000.0F) / 1000
                    ElseIf ((WuGong / BigConfig_Load.ConfigList(3).IndataValue) * 100.0F) > 100.0F Then
                        ' The clamp takes no sign here, because index 0 sets the slider's Minimum
                        ' to 0. Assigning TrackBar2.Value re-enters this handler with the reduced
                        ' value.
                        If BigConfig_Load.ConfigList(2).IndataValue <> 0 And TrackBar3.Value <> 1000 Then
                            TrackBar2.Value = (BigConfig_Load.ConfigList(3).IndataValue * TrackBar3.Value * 1000) / (BigConfig_Load.ConfigList(2).IndataValue * Math.Sqrt(1000000 - (TrackBar3.Value * TrackBar3.Value)))
                        End If
                        If WuGong > BigConfig_Load.ConfigList(3).IndataValue Then
                            Label22.Text = Format$((Me.TrackBar3.Value / 1000), "0.00") & " lag(" & Format$(BigConfig_Load.ConfigList(3).IndataValue, "0.0") & " kvar: 100.0%)"
                            H7Value = 1.0F
                        Else
                            If ((Me.TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue) ^ 2 / (Me.TrackBar3.Value / 1000) ^ 2 - (Me.TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue) ^ 2) <> 0 And (Me.TrackBar3.Value / 100) <> 0 Then
                                WuGong = Math.Sqrt((Me.TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000) ^ 2 / (Me.TrackBar3.Value / 1000) ^ 2 - (Me.TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000) ^ 2)
                            End If
                            Label22.Text = Format$(Me.TrackBar3.Value / 1000, "0.00") & " lag(" & Format$(WuGong, "0.0") & " kvar: 100.0%)"
                            H7Value = 1.0F
                        End If
                    End If
                Else
                    Me.Label22.Text = "---"
                End If
            End If
        ElseIf Me.ComboBox1.SelectedIndex = 1 Then
            If RadioButton3.Checked Then
                ' In mode 1 kvar entry, a zero or negative active share forces the kvar share to
                ' 0. Only positive values keep it.
                If Me.TrackBar2.Value > 0 Then
                Else
                    Me.TrackBar3.Value = 0
                End If
                WuGong = BigConfig_Sync.ConfigList(76).IndataValue
                If TrackBar2.Value * BigConfig_Sync.ConfigList(75).IndataValue <> 0 Or TrackBar3.Value * WuGong <> 0 Then
                    PF1 = CType(TrackBar2.Value * BigConfig_Sync.ConfigList(75).IndataValue / 1000 / Math.Sqrt(((TrackBar2.Value * BigConfig_Sync.ConfigList(75).IndataValue / 1000) ^ 2) + ((TrackBar3.Value * WuGong / 1000.0F) ^ 2)), Single)
                End If
                Me.Label24.Text = Format$(Me.TrackBar2.Value / 10L, "###0.0") & "%(" & Format$((BigConfig_Sync.ConfigList(75).IndataValue * TrackBar2.Value) / 1000, "0.0") & "kW)"
                ' The power factor is shown as an absolute value because a negative TrackBar2
                ' makes PF1 negative. H7Value keeps the sign.
                Me.Label22.Text = Format$(Me.TrackBar3.Value / 10L, "###0.0") & "%(" & Format$(WuGong * Me.TrackBar3.Value / 1000.0F, "0.0") & "kvar " & Format$(Math.Abs(PF1), "0.00") & " lag)"
                H7Value = CInt(PF1 * 10000.0F) / 10000
            ElseIf RadioButton4.Checked Then
                Label24.Text = Format$(TrackBar2.Value / 10, "###0.0") & "%(" & Format$((BigConfig_Sync.ConfigList(75).IndataValue * TrackBar2.Value) / 1000, "0.0") & "kW)"
                ' Power-factor entry in mode 1 is handled by CommanSub with the sync kvar rating
                ' (76) and kW base (75).
                CommanSub(BigConfig_Sync.ConfigList(76).IndataValue, BigConfig_Sync.ConfigList(75).IndataValue)
            End If
        ElseIf ComboBox1.SelectedIndex = 3 Then
            ' Index 3 shows the mains/gen split of 1000 for the active slider.
            Label24.Text = Format$(TrackBar2.Value / 10, "###0.0") & "%(" & Mains_Str & Format$((TrackBar2.Value / 10), "0.0") & "%:" & Gen_Str & Format$((1000 - TrackBar2.Value) / 10, "0.0") & "%)"
        End If
    End Sub

    ''' <summary>
    ''' Shared redraw for mode 1. The WuGong argument is the kvar rating and YouGong is the kW base,
    ''' and PF2 is the computed result in both branches. The kvar branch stores the power factor in
    ''' H7Value, and the power-factor branch stores the kvar share. Both round to three decimals.
    ''' </summary>
    Private Sub CommanSub(ByVal WuGong As Int32, ByVal YouGong As Int32)
        Dim PF1 As Single
        Dim PF2 As Single
        If Me.RadioButton3.Checked() Then
            PF1 = WuGong
            If TrackBar2.Value * YouGong <> 0 Or TrackBar3.Value * PF1 <> 0 Then
                PF2 = CType(Me.TrackBar2.Value * YouGong / 1000 / Math.Sqrt(((Me.TrackBar2.Value * YouGong / 1000) ^ 2) + ((PF1 * Me.TrackBar3.Value / 1000.0F) ^ 2)), Single)
            End If
            Me.Label22.Text = Format$(Me.TrackBar3.Value / 10L, "###0.0") & "%(" & Format$(PF1 * Me.TrackBar3.Value / 1000.0F, "0.0") & "kvar " & Format$(PF2, "0.00") & " lag)"
            Me.H7Value = CInt(PF2 * 1000.0F) / 1000
        ElseIf Me.RadioButton4.Checked() Then
            ' The guard skips the root when P is zero, pf is 1.000, or the slider is 0, and PF2
            ' then stays 0.
            If ((Me.TrackBar2.Value * YouGong) ^ 2 / (Me.TrackBar3.Value / 1000) ^ 2 - (Me.TrackBar2.Value * YouGong) ^ 2) <> 0 And (Me.TrackBar3.Value / 1000) <> 0 Then
                PF2 = Math.Sqrt((Me.TrackBar2.Value * YouGong / 1000) ^ 2 / (Me.TrackBar3.Value / 1000) ^ 2 - (Me.TrackBar2.Value * YouGong / 1000) ^ 2)
            End If
            ' A zero kvar rating leaves no share to show, so the label shows "---".
            If WuGong <> 0 Then
                If ((PF2 / WuGong) * 100.0F) <= 100.0F Then
                    Me.Label22.Text = Format$(Me.TrackBar3.Value / 1000, "0.00") & " lag(" & Format$(PF2, "0.0") & " kvar:" & Format$(((PF2 / WuGong) * 100.0F), "0.0") & "%)"
                    Me.H7Value = CInt((PF2 / WuGong) * 1000.0F) / 1000
                ElseIf ((PF2 / WuGong) * 100.0F) > 100.0F Then
                    ' The active share is reduced so Q equals the rating at this power factor, and
                    ' a negative share keeps its sign. A zero share is left unchanged. Each
                    ' assignment re-enters TrackBar2_ValueChanged.
                    If (YouGong <> 0) And (TrackBar3.Value <> 1000) Then
                        If TrackBar2.Value > 0 Then
                            TrackBar2.Value = ((WuGong * TrackBar3.Value) * 1000) / (YouGong * Math.Sqrt(1000000 - (TrackBar3.Value * TrackBar3.Value)))
                        ElseIf TrackBar2.Value < 0 Then
                            Me.TrackBar2.Value = -1 * CInt(((WuGong * TrackBar3.Value) * 1000) / (YouGong * Math.Sqrt(1000000 - (TrackBar3.Value * TrackBar3.Value))))
                        End If
                    End If
                    ' Q is recomputed from the reduced active share before it is shown against the
                    ' 100% cap.
                    If ((Me.TrackBar2.Value * YouGong) ^ 2 / (Me.TrackBar3.Value / 1000) ^ 2 - (Me.TrackBar2.Value * YouGong) ^ 2) <> 0 And (Me.TrackBar3.Value / 1000) <> 0 Then
                        PF2 = Math.Sqrt((Me.TrackBar2.Value * YouGong / 1000) ^ 2 / (Me.TrackBar3.Value / 1000) ^ 2 - (Me.TrackBar2.Value * YouGong / 1000) ^ 2)
                    End If
                    Me.Label22.Text = Format$(Me.TrackBar3.Value / 1000, "0.00") & " lag(" & Format$(PF2, "0.0") & " kvar: 100.0%)"
                    Me.H7Value = 1.0F
                End If
            Else
                Me.Label22.Text = "---"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Index 2 disables Panel2 and Panel3 and allows a negative active share. Only index 0 enables
    ''' Panel4 to Panel7. Each index then sets the slider range and redraws its labels.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim WuGong As Single
        Dim PF1 As Single
        If ComboBox1.SelectedIndex = 2 Then
            Me.Panel2.Enabled = False
            Me.Panel3.Enabled = False
            TrackBar2.Minimum = -1000
        Else
            Me.Panel2.Enabled = True
            Me.Panel3.Enabled = True
        End If
        If ComboBox1.SelectedIndex = 0 Then               'Bus
            Me.Panel4.Enabled = True
            Me.Panel6.Enabled = True
            Panel5.Enabled = True
            Me.Panel7.Enabled = True
        Else
            Me.Panel4.Enabled = False
            Me.Panel6.Enabled = False
            Panel5.Enabled = False
            Me.Panel7.Enabled = False
        End If
        If ComboBox1.SelectedIndex = 0 Then
            Me.Label13.Visible = False
            Me.Label14.Visible = False
            ' Indexes 0 and 3 allow only a non-negative active share. Index 1 allows a negative
            ' one and shows Label13 and Label14.
            Me.TrackBar2.Minimum = 0
            Me.Label18.Text = Format$(Me.TrackBar1.Value / 10, "###0.0") & "%(" & Format$((BigConfig_Load.ConfigList(2).IndataValue * TrackBar1.Value) / 1000, "0.0") & " KW)"
            Me.Label24.Text = Format$(Me.TrackBar2.Value / 10, "###0.0") & "%(" & Format$((BigConfig_Load.ConfigList(2).IndataValue * TrackBar2.Value) / 1000, "0.0") & "kW)"
            WuGong = BigConfig_Load.ConfigList(3).IndataValue
            If TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue <> 0 Or TrackBar3.Value * WuGong <> 0 Then
                PF1 = CType(Me.TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000 / Math.Sqrt(((TrackBar2.Value * BigConfig_Load.ConfigList(2).IndataValue / 1000) ^ 2) + ((WuGong * Me.TrackBar3.Value / 1000.0F) ^ 2)), Single)
            End If
            Me.Label22.Text = Format$(Me.TrackBar3.Value / 10, "###0.0") & "%(" & Format$(WuGong * Me.TrackBar3.Value / 1000.0F, "0.0") & "kvar " & Format$(PF1, "0.00") & " lag)"
            H7Value = CInt(PF1 * 1000.0F) / 1000
            ' In power-factor entry, the TrackBar2 handler is run so Label22 shows the
            ' power-factor form instead of the kvar form drawn above.
            If Me.RadioButton4.Checked() Then
                TrackBar2_ValueChanged(sender, e)
            End If
        ElseIf ComboBox1.SelectedIndex = 1 Then
            Me.Label13.Visible = True
            Me.Label14.Visible = True
            TrackBar2.Minimum = -1000
            If BigConfig_Sync.ConfigList(75).IndataValue <> 0 Or BigConfig_Sync.ConfigList(76).IndataValue <> 0 Then
                PF1 = CType(BigConfig_Sync.ConfigList(75).IndataValue / Math.Sqrt(((BigConfig_Sync.ConfigList(75).IndataValue) ^ 2) + ((BigConfig_Sync.ConfigList(76).IndataValue) ^ 2)), Single)
                If ((BigConfig_Sync.ConfigList(75).IndataValue ^ 2 / PF1 ^ 2) - (BigConfig_Sync.ConfigList(75).IndataValue ^ 2)) <> 0 And PF1 <> 0 Then
                    WuGong = Math.Sqrt((BigConfig_Sync.ConfigList(75).IndataValue ^ 2 / PF1 ^ 2) - (BigConfig_Sync.ConfigList(75).IndataValue ^ 2))
                End If
            End If
            Me.Label18.Text = Format$(Me.TrackBar1.Value / 10, "###0.0") & "%(" & Format$((BigConfig_Sync.ConfigList(75).IndataValue * TrackBar1.Value) / 1000, "0.0") & " KW)"
            Me.Label24.Text = Format$(Me.TrackBar2.Value / 10, "###0.0") & "%(" & Format$((BigConfig_Sync.ConfigList(75).IndataValue * TrackBar2.Value) / 1000, "0.0") & "kW)"
            ' Label22 and H7Value for mode 1 come from CommanSub with the sync ratings.
            Call CommanSub(BigConfig_Sync.ConfigList(76).IndataValue, BigConfig_Sync.ConfigList(75).IndataValue)
        ElseIf ComboBox1.SelectedIndex = 3 Then
            Label13.Visible = False
            Label14.Visible = False
            TrackBar2.Minimum = 0
            Label22.Text = Format$(TrackBar3.Value / 10, "###0.0") & "%(" & Mains_Str & Format$((TrackBar3.Value / 10), "0.0") & "%:" & Gen_Str & Format$((1000 - TrackBar3.Value) / 10, "0.0") & "%)"
            Label24.Text = Format$(TrackBar2.Value / 10, "###0.0") & "%(" & Mains_Str & Format$((TrackBar2.Value / 10), "0.0") & "%:" & Gen_Str & Format$((1000 - TrackBar2.Value) / 10, "0.0") & "%)"
        End If
    End Sub

    ''' <summary>
    ''' The order matters. Setting the mode first runs ComboBox1's handler, which sets TrackBar2's
    ''' range before the signed entry 68 is loaded. RadioButton3 is checked before TrackBar3 is
    ''' loaded, so entry 70 is read as a kvar share.
    ''' </summary>
    Private Sub ReadValue()
        Try
            TrackBar1.Value = BigConfig_Sync.ConfigList(52).IndataValue
            ComboBox1.SelectedIndex = BigConfig_Sync.ConfigList(67).IndataValue
            TrackBar2.Value = Cint16(BigConfig_Sync.ConfigList(68).IndataValue)
            RadioButton3.Checked = True
            TrackBar3.Value = BigConfig_Sync.ConfigList(70).IndataValue
            If BigConfig_Sync.ConfigList(69).IndataValue = 1 Then
                ' Register 70 holds the kvar share, so it is loaded in kvar entry first and then
                ' carried over into the PF slider.
                TrackBar3_ValueChanged(TrackBar3, System.EventArgs.Empty)
                RadioButton4.Checked = True
                ' Setting Checked does not raise Click, so the handler is called directly to load
                ' TrackBar3 from H7Value.
                RadioButton3_Click(RadioButton4, System.EventArgs.Empty)
            Else
                RadioButton3.Checked = True
            End If
            ComboBox2.SelectedIndex = BigConfig_Sync.ConfigList(121).IndataValue
            ComboBox4.SelectedIndex = BigConfig_Sync.ConfigList(120).IndataValue
            ComboBox3.SelectedIndex = BigConfig_Sync.ConfigList(139).IndataValue
            ComboBox5.SelectedIndex = BigConfig_Sync.ConfigList(138).IndataValue
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only updates the in-memory IndataValue entries; nothing is sent to the device here.
    ''' </summary>
    Private Sub WriteValue()
        BigConfig_Sync.ConfigList(52).IndataValue = TrackBar1.Value
        BigConfig_Sync.ConfigList(67).IndataValue = ComboBox1.SelectedIndex
        ' The signed active share is stored through Cuint16, and ReadValue reads it back through
        ' Cint16.
        BigConfig_Sync.ConfigList(68).IndataValue = Cuint16(TrackBar2.Value)
        ' Entry 69 records the entry mode, and entry 70 is written as a kvar share in thousandths
        ' in both modes. Example: in power-factor mode H7Value=0.4688 writes 469.
        If RadioButton4.Checked Then
            BigConfig_Sync.ConfigList(69).IndataValue = 1
            BigConfig_Sync.ConfigList(70).IndataValue = CInt(H7Value * 1000.0F)
        Else
            BigConfig_Sync.ConfigList(69).IndataValue = 0
            BigConfig_Sync.ConfigList(70).IndataValue = TrackBar3.Value
        End If
        BigConfig_Sync.ConfigList(121).IndataValue = ComboBox2.SelectedIndex
        BigConfig_Sync.ConfigList(120).IndataValue = ComboBox4.SelectedIndex
        BigConfig_Sync.ConfigList(139).IndataValue = ComboBox3.SelectedIndex
        BigConfig_Sync.ConfigList(138).IndataValue = ComboBox5.SelectedIndex
    End Sub

    ''' <summary>
    ''' Each Set handler sizes JZDataBuf to the number of registers, fills it, and assigns the start
    ''' address to ComCmd.WriteJZData last.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = TrackBar1.Value
        ComCmd.WriteJZData = Addr_Config_Sync + 52
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = ComboBox1.SelectedIndex
        ComCmd.WriteJZData = Addr_Config_Sync + 67
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ReDim JZDataBuf(0)
        ' The signed slider value is converted with Cuint16, as in WriteValue.
        JZDataBuf(0) = Cuint16(TrackBar2.Value)
        ComCmd.WriteJZData = Addr_Config_Sync + 68
    End Sub

    ''' <summary>
    ''' Writes two consecutive registers from 69: the entry-mode flag, then the kvar share in
    ''' thousandths. In power-factor mode that share is H7Value times 1000.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ReDim JZDataBuf(1)
        If RadioButton3.Checked Then
            JZDataBuf(0) = 0
            JZDataBuf(1) = TrackBar3.Value
        Else
            JZDataBuf(0) = 1
            JZDataBuf(1) = CInt(H7Value * 1000.0F)
        End If
        ComCmd.WriteJZData = Addr_Config_Sync + 69
    End Sub

    ''' <summary>
    ''' The step buttons move a slider by one unit within its range. Each step raises that slider's
    ''' ValueChanged handler and redraws its labels.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If Me.TrackBar1.Value > Me.TrackBar1.Minimum Then
            Me.TrackBar1.Value -= 1
        End If
    End Sub

    ''' <summary>
    ''' Steps TrackBar1 up by one, stopping at its Maximum.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If Me.TrackBar1.Value < Me.TrackBar1.Maximum Then
            Me.TrackBar1.Value += 1
        End If
    End Sub

    ''' <summary>
    ''' Steps TrackBar2 up by one.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If Me.TrackBar2.Value < Me.TrackBar2.Maximum Then
            Me.TrackBar2.Value += 1
        End If
    End Sub

    ''' <summary>
    ''' Steps TrackBar2 down by one. It can go below zero only when the current mode has set a
    ''' negative Minimum.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If Me.TrackBar2.Value > Me.TrackBar2.Minimum Then
            Me.TrackBar2.Value -= 1
        End If
    End Sub

    ''' <summary>
    ''' Steps TrackBar3 down by one, stopping at its Minimum.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If Me.TrackBar3.Value > Me.TrackBar3.Minimum Then
            Me.TrackBar3.Value -= 1
        End If
    End Sub

    ''' <summary>
    ''' Steps TrackBar3 up by one.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If Me.TrackBar3.Value < Me.TrackBar3.Maximum Then
            Me.TrackBar3.Value += 1
        End If
    End Sub

    ''' <summary>
    ''' Index 0 enables Panel6 and disables curve editing, and every other index does the opposite.
    ''' ComboBox1's handler also sets Panel6, and whichever handler runs last decides its state.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.SelectedIndex = 0 Then
            Me.Panel6.Enabled = True
            Me.Button15.Enabled = False
        Else
            Me.Panel6.Enabled = False
            Me.Button15.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The same rule applies to the var side: index 0 enables Panel7, and other indexes enable
    ''' Button16.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        If ComboBox3.SelectedIndex = 0 Then
            Me.Panel7.Enabled = True
            Me.Button16.Enabled = False
        Else
            Me.Panel7.Enabled = False
            Me.Button16.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Sends 17 registers starting at 121: the mode from ComboBox2, then entries 122 to 137 copied
    ''' unchanged from the configuration. For example, i=1 reads 122 and i=16 reads 137.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ReDim JZDataBuf(16)
        JZDataBuf(0) = ComboBox2.SelectedIndex
        For i As Integer = 1 To 16
            JZDataBuf(i) = BigConfig_Sync.ConfigList(122 + i - 1).IndataValue
        Next
        ComCmd.WriteJZData = Addr_Config_Sync + 121
    End Sub

    ''' <summary>
    ''' Sends the single register at 120 from ComboBox4.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = ComboBox4.SelectedIndex
        ComCmd.WriteJZData = Addr_Config_Sync + 120
    End Sub

    ''' <summary>
    ''' Same layout on the var side: the mode at 139, then entries 140 to 155 from the
    ''' configuration.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ReDim JZDataBuf(16)
        JZDataBuf(0) = ComboBox3.SelectedIndex
        For i As Integer = 1 To 16
            JZDataBuf(i) = BigConfig_Sync.ConfigList(140 + i - 1).IndataValue
        Next
        ComCmd.WriteJZData = Addr_Config_Sync + 139
    End Sub

    ''' <summary>
    ''' Sends the single register at 138 from ComboBox5.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = ComboBox5.SelectedIndex
        ComCmd.WriteJZData = Addr_Config_Sync + 138
    End Sub

    ''' <summary>
    ''' Fills the shared CurveDefine and then opens the curve editor modally. BaseX 122 and BaseY
    ''' 130 split the sixteen entries that Button11 sends after the mode into two runs of eight.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If Language = _Language.C Then
            CurveDefine.Curve_Name = "有功输出曲线"
        ElseIf Language = _Language.TW Then
            CurveDefine.Curve_Name = "有功輸出曲綫"
        Else
            CurveDefine.Curve_Name = "Export Curve(W)"
        End If
        CurveDefine.Curve_Caption = ComboBox2.Text()
        CurveDefine.Curve_DefineName = _Curve_DefineName.有功输出曲线kW
        CurveDefine.Curve_Pro_BaseX = 122
        CurveDefine.Curve_Pro_BaseY = 130
        Dim PowerCurveForm As New Frm_Powercurve
        PowerCurveForm.ShowDialog()
        PowerCurveForm.Close()
    End Sub

    ''' <summary>
    ''' Same as Button15 for the var curve, with 140 and 148 splitting entries 140 to 155 into two
    ''' runs of eight.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If Language = _Language.C Then
            CurveDefine.Curve_Name = "无功输出曲线"
        ElseIf Language = _Language.TW Then
            CurveDefine.Curve_Name = "無功輸出曲綫"
        Else
            CurveDefine.Curve_Name = "Export Curve(var)"
        End If
        CurveDefine.Curve_Caption = ComboBox3.Text()
        CurveDefine.Curve_DefineName = _Curve_DefineName.无功输出曲线kvar
        CurveDefine.Curve_Pro_BaseX = 140
        CurveDefine.Curve_Pro_BaseY = 148
        Dim PowerCurveForm As New Frm_Powercurve
        PowerCurveForm.ShowDialog()
        PowerCurveForm.Close()
    End Sub

End Class
