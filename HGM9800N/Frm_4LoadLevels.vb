' Lets the user view and edit five load-level settings, entries 40 and 51 to 54 of
' BigConfig_4300.ConfigList: a start percentage, a load mode, an active percentage, a
' reactive-mode flag and a reactive value. ReadValue copies the stored IndataValue fields into
' three track bars, a mode combo box and two radio buttons. WriteValue copies them back when the
' form closes, or when it is re-enabled while ReadValueFlag is False. While the form is open, the
' slider and radio handlers rebuild the preview labels and the shared H7Value field. Timer1 shows
' the device-side ModValue figures. Each Set button fills JZDataBuf and then sets
' Common.ComCmd.WriteJZData to the matching address.
Imports System.Resources
Imports System
Imports NorleNix
Public Class Frm_4LoadLevels
    ''' <summary>
    ''' Holds the last ratio worked out by the slider handlers. When RadioButton4 is selected,
    ''' WriteValue and Button4 send it scaled by 1000, so 0.6 goes out as 600. RadioButton3_Click
    ''' uses it to reposition TrackBar3.
    ''' </summary>
    Dim H7Value As Single

    ''' <summary>
    ''' Caption fragments used in the Mains/Gen split texts. Load sets them from BigConfig_1600
    ''' entry 62, and every timer tick sets them again from RealTimeData(170).
    ''' </summary>
    Dim Mains_Str As String
    Dim Gen_Str As String

    ''' <summary>
    ''' Acts only when the form becomes enabled again. If ReadValueFlag is True, the controls are
    ''' reloaded and polling restarts. Otherwise the current control values are stored into the
    ''' config list and polling stays off.
    ''' </summary>
    Private Sub Frm_LoadLevels_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If (Me.Enabled) Then
            If ReadValueFlag = True Then
                ReadValue()
                Common.ComCmd.ReadMonitorData = True
                Common.ComCmd.ReadSyncConfig = True
            Else
                WriteValue()
                Common.ComCmd.ReadMonitorData = False
                Common.ComCmd.ReadSyncConfig = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The timer is stopped before anything else, so no tick can touch the labels after closing.
    ''' WriteValue runs last, so unsent edits are still kept in the IndataValue fields.
    ''' </summary>
    Private Sub Frm_LoadLevels_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Timer1.Enabled = False
        Common.ComCmd.ReadMonitorData = False
        Common.ComCmd.ReadSyncConfig = False
        Call WriteValue()
    End Sub
    ''' <summary>
    ''' Order matters here: Linguister must refill ComboBox1's items before ReadValue sets
    ''' SelectedIndex, because an index with no item behind it cannot be selected. The two strings
    ''' must also be set first, because ReadValue's assignments fire the handlers that use them.
    ''' </summary>
    Private Sub Frm_LoadLevels_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Common.ComCmd.ReadMonitorData = True
        Common.ComCmd.ReadSyncConfig = True
        Linguister()
        Timer1.Enabled = True
        Dim ex As Exception
        ' ComboBox1_SelectedIndexChanged repeats this visibility logic, and also hides GroupBox10
        ' and GroupBox11, when ReadValue sets the stored mode at the end of Load.
        If (ComboBox1.SelectedIndex = 2) Then
            GroupBox8.Visible = False
            GroupBox7.Visible = False

            GroupBox18.Visible = False
            GroupBox17.Visible = False
            ' A minimum of -1000 lets TrackBar2 hold a signed per-mille value in mode 2.
            TrackBar2.Minimum = -1000
        Else
            GroupBox8.Visible = True
            GroupBox7.Visible = True

            GroupBox18.Visible = True
            GroupBox17.Visible = True
        End If
        ' If the signed value lies outside TrackBar2's range (for example negative while the
        ' minimum is 0), the assignment throws. The fallback then uses the magnitude, so -200
        ' becomes 200.
        Try
            TrackBar2.Value = SharedFun.Cint16(BigConfig_4300.ConfigList(52).IndataValue)
        Catch ex
            TrackBar2.Value = Math.Abs(SharedFun.Cint16(BigConfig_4300.ConfigList(52).IndataValue))
        End Try
        ' The second word depends on the language and on whether BigConfig_1600 entry 62 is
        ' nonzero. Nonzero picks the generator word; zero picks the busbar word ("Bus" in
        ' English).
        If Common.Language = Common._Language.Chinese Then
            If Not BigConfig_1600.ConfigList(62).ModValue = 0 Then
                Mains_Str = "市电"
                Gen_Str = "发电"
            Else
                Mains_Str = "市电"
                Gen_Str = "母排"
            End If
        ElseIf Common.Language = Common._Language.Taiwan Then
            If Not BigConfig_1600.ConfigList(62).ModValue = 0 Then
                Mains_Str = "市電"
                Gen_Str = "發電"
            Else
                Mains_Str = "市電"
                Gen_Str = "母排"
            End If
        Else
            If Not BigConfig_1600.ConfigList(62).ModValue = 0 Then
                Mains_Str = "Mains"
                Gen_Str = "Gen"
            Else
                Mains_Str = "Mains"
                Gen_Str = "Bus"
            End If
        End If
        Call ReadValue()
    End Sub
    ''' <summary>
    ''' Sets captions for Chinese or Taiwan and exits early. For any other language only the combo
    ''' items are replaced, and the designer captions stay. All three branches add the modes in the
    ''' same order, so the index stored in entry 51 means the same mode in every language.
    ''' </summary>
    Private Sub Linguister()
        If Common.Language = Common._Language.Chinese Then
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

            ' Clearing before adding keeps the list at exactly three items, even if Linguister
            ' runs more than once.
            ComboBox1.Items.Clear()
            ComboBox1.Items.Add("发电控制模式")
            ComboBox1.Items.Add("市电控制模式")
            ComboBox1.Items.Add("负载接收模式")
            Exit Sub
        ElseIf Common.Language = Common._Language.Taiwan Then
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

            ComboBox1.Items.Clear()
            ComboBox1.Items.Add("發電控制模式")
            ComboBox1.Items.Add("市電控制模式")
            ComboBox1.Items.Add("負載接收模式")
            Exit Sub
        End If
        ComboBox1.Items.Clear()
        ComboBox1.Items.Add("Gen")
        ComboBox1.Items.Add("Mains")
        ComboBox1.Items.Add("Takeover")
    End Sub
    ''' <summary>
    ''' Refreshes the "current value" labels from the ModValue fields, the device-side copies. The
    ''' edited IndataValue fields are not used here.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim ActiveP1 As Single
        Dim ActivePH7 As UInt16
        Dim NomialActivePH7 As UInt16
        Dim RP1 As UInt16

        Dim Cosphi7 As Single
        ' Same word choice as in Load, but driven by RealTimeData(170): a value of 9810 selects
        ' the busbar word, and anything else selects the generator word.
        If Common.Language = Common._Language.Chinese Then
            If Not RealTimeData(170) = 9810 Then
                Mains_Str = "市电"
                Gen_Str = "发电"
            Else
                Mains_Str = "市电"
                Gen_Str = "母排"
            End If
        ElseIf Common.Language = Common._Language.Taiwan Then
            If Not RealTimeData(170) = 9810 Then
                Mains_Str = "市電"
                Gen_Str = "發電"
            Else
                Mains_Str = "市電"
                Gen_Str = "母排"
            End If
        Else
            If Not RealTimeData(170) = 9810 Then
                Mains_Str = "Mains"
                Gen_Str = "Gen"
            Else
                Mains_Str = "Mains"
                Gen_Str = "Bus"
            End If
        End If
        ' Mode 0 reads entries 62 and 61, and mode 1 reads entries 65 and 64. For any other mode
        ' both stay 0, so the power figures below show 0 and Cosphi7 is not computed.
        If BigConfig_4300.ConfigList(51).ModValue = 0 Then
            'Gen
            ActiveP1 = BigConfig_4300.ConfigList(62).ModValue
            RP1 = BigConfig_4300.ConfigList(61).ModValue

        ElseIf BigConfig_4300.ConfigList(51).ModValue = 1 Then
            ActiveP1 = BigConfig_4300.ConfigList(65).ModValue
            RP1 = BigConfig_4300.ConfigList(64).ModValue

        End If
        ' Both values are kept as raw unsigned numbers. SharedFun.Cint16 gives the signed reading
        ' wherever a sign matters.
        ActivePH7 = BigConfig_4300.ConfigList(52).ModValue
        NomialActivePH7 = BigConfig_4300.ConfigList(54).ModValue
        ' Skips the division when both terms are zero, which leaves Cosphi7 at 0. Example:
        ' ActivePH7 800 and RP1 100 give 80, and NomialActivePH7 600 with ActiveP1 100 gives 60.
        ' Then Cosphi7 = 80 / √(6400 + 3600) = 0.80.
        If RP1 * (ActivePH7 / 10) <> 0 Or ActiveP1 * (NomialActivePH7 / 10) <> 0 Then
            Cosphi7 = Math.Abs(SharedFun.Cint16(ActivePH7) / 10 * RP1 / 100 / Math.Sqrt(((SharedFun.Cint16(ActivePH7) / 10 * RP1 / 100) ^ 2 + (ActiveP1 * NomialActivePH7 / 1000) ^ 2)))
        End If
        If (ComboBox1.SelectedIndex = 3) Then
            Label20.Text = Format(NomialActivePH7 / 10, "0.0") + "%(" + Mains_Str + Format(NomialActivePH7 / 10, "0.0") + "%:" + Gen_Str + Format((1000 - NomialActivePH7) / 10, "0.0") + "%)"
        Else
            ' The RadioButton3 layout puts the percentage first. The other layout puts the power
            ' factor first. Both show the same three figures.
            If RadioButton3.Checked Then
                Label20.Text = Format(NomialActivePH7 / 10, "###0.0") + "%(" + Format(ActiveP1 * NomialActivePH7 / 1000, "0.0") + "kvar " + Format(Cosphi7, "0.00") + " lag)"
            Else
                Label20.Text = Format(Cosphi7, "0.00") + " lag (" + Format(ActiveP1 * NomialActivePH7 / 1000, "0.0") + "kvar " + Format(NomialActivePH7 / 10, "###0.0") + "%)"
            End If
        End If
        ' Entry 40 is in per-mille, so 500 shows as 50.0%. With RP1 at 200 the kW figure is 200 ×
        ' 500 / 1000 = 100.0.
        Label16.Text = Format(BigConfig_4300.ConfigList(40).ModValue / 10, "###0.0") + "%" + "(" _
            & Format(Val(RP1) * BigConfig_4300.ConfigList(40).ModValue / 1000, "###0.0") + "kW)"
        ' The stored mode is used directly as an item index, so it has to match one of the three
        ' items Linguister adds.
        Label17.Text = ComboBox1.Items(BigConfig_4300.ConfigList(51).ModValue).ToString
        If (ComboBox1.SelectedIndex = 3) Then
            Label19.Text = Format(SharedFun.Cint16(ActivePH7) / 10, "###0.0") + "%(" + Mains_Str + Format(ActivePH7 / 10, "0.0") + "%:" + Gen_Str + Format((1000 - ActivePH7) / 10, "0.0") + "%)"
        Else
            ' Signed percentage plus kW: ActivePH7 read as -300 with RP1 100 shows "-30.0%( -30.0
            ' kW)".
            Label19.Text = Format(SharedFun.Cint16(ActivePH7) / 10, "###0.0") + "%(" _
    & Format(RP1 * SharedFun.Cint16(ActivePH7) / 1000, "###0.0") + " kW)"
        End If
    End Sub
    '负载大小百分比控制
    Private Sub TrackBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        ' Converts the per-mille slider value into a percentage and kW, using entry 61 in mode 0
        ' and entry 64 in mode 1. Example: 750 with 400 gives "75.0%(300.0 kW)". In mode 2 the
        ' label is left as it was.
        If ComboBox1.SelectedIndex = 0 Then
            Label18.Text = Format(TrackBar1.Value / 10, "###0.0") + "%(" _
            & Format(BigConfig_4300.ConfigList(61).IndataValue * TrackBar1.Value / 1000, "0.0") + " kW)"
        ElseIf ComboBox1.SelectedIndex = 1 Then
            Label18.Text = Format(TrackBar1.Value / 10, "###0.0") + "%(" _
            & Format(BigConfig_4300.ConfigList(64).IndataValue * TrackBar1.Value / 1000, "0.0") + " kW)"
        End If
    End Sub
    '无功无功率选择
    Private Sub RadioButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.Click, RadioButton3.Click
        ' Restores TrackBar3 from the magnitude of H7Value, so 0.85 becomes 850. A change in value
        ' fires TrackBar3_ValueChanged before the code below runs.
        TrackBar3.Value = Math.Abs(H7Value) * 1000
        If RadioButton3.Checked = True Then
            ' With RadioButton3, a negative TrackBar2 whose size exceeds TrackBar1 is pulled just
            ' inside it. Example: TrackBar1 200 and TrackBar2 -300 give -199.
            If TrackBar2.Value > 0 Then
            Else
                If Math.Abs(TrackBar2.Value) > TrackBar1.Value Then
                    TrackBar2.Value = (-1 * TrackBar1.Value) + 1
                End If
            End If
            '外部有功功率改变，同时改变无功功率
            Dim Cosphi2 As Single
            Dim ActiveP1 As Single
            If ComboBox1.SelectedIndex = 0 Then
                ActiveP1 = BigConfig_4300.ConfigList(62).IndataValue

                If TrackBar2.Value * BigConfig_4300.ConfigList(61).IndataValue <> 0 Or TrackBar3.Value * ActiveP1 <> 0 Then
                    ' Power factor = kW / √(kW² + kvar²), with kW = TrackBar2 × entry 61 / 1000
                    ' and kvar = entry 62 × TrackBar3 / 1000. Example: 800 × 100 gives 80 and 100
                    ' × 600 gives 60, so the result is 0.80. The guard avoids 0 / 0 and leaves
                    ' Cosphi2 at 0.
                    Cosphi2 = (TrackBar2.Value * BigConfig_4300.ConfigList(61).IndataValue / 1000) / (Math.Sqrt(((TrackBar2.Value * BigConfig_4300.ConfigList(61).IndataValue / 1000) ^ 2 + (ActiveP1 * TrackBar3.Value / 1000) ^ 2)))
                End If
                Label22.Text = Format(TrackBar3.Value / 10, "###0.0") + "%(" + Format(ActiveP1 * TrackBar3.Value / 1000, "###0.0") + "kvar " + Format(Cosphi2, "###0.00") + " lag)"
                ' Rounds to four decimals. TrackBar2_ValueChanged, CommanSub and mode 0 of
                ' ComboBox1_SelectedIndexChanged round to three.
                H7Value = CInt(Cosphi2 * 10000) / 10000

            ElseIf ComboBox1.SelectedIndex = 1 Then
                ActiveP1 = BigConfig_4300.ConfigList(65).IndataValue

                If TrackBar2.Value * BigConfig_4300.ConfigList(64).IndataValue <> 0 Or TrackBar3.Value * ActiveP1 <> 0 Then
                    Cosphi2 = (TrackBar2.Value * BigConfig_4300.ConfigList(64).IndataValue / 1000) / (Math.Sqrt(((TrackBar2.Value * BigConfig_4300.ConfigList(64).IndataValue / 1000) ^ 2 + (ActiveP1 * TrackBar3.Value / 1000) ^ 2)))
                End If
                Label22.Text = Format(TrackBar3.Value / 10, "###0.0") + "%(" + Format(ActiveP1 * TrackBar3.Value / 1000, "###0.0") + "kvar " + Format(Cosphi2, "###0.00") + " lag)"
                H7Value = CInt(Cosphi2 * 10000) / 10000
            ElseIf ComboBox1.SelectedIndex = 3 Then
                Label22.Text = Format(TrackBar3.Value / 10, "###0.0") + "%(" + Mains_Str + Format(TrackBar3.Value / 10, "0.0") + "%:" + Gen_Str + Format((1000 - TrackBar3.Value) / 10, "0.0") + "%)"
            End If
        ElseIf RadioButton4.Checked = True Then
            ' In this branch TrackBar3 is read as a power factor in thousandths, and the kvar it
            ' implies is checked against the kvar capacity in ActiveP1.
            Dim ActiveP1 As UInt16
            Dim CosPhi1 As UInt16

            If ComboBox1.SelectedIndex = 0 Then
                ActiveP1 = BigConfig_4300.ConfigList(62).IndataValue
                CosPhi1 = BigConfig_4300.ConfigList(61).IndataValue
            ElseIf ComboBox1.SelectedIndex = 1 Then
                ActiveP1 = BigConfig_4300.ConfigList(65).IndataValue
                CosPhi1 = BigConfig_4300.ConfigList(64).IndataValue
            ElseIf ComboBox1.SelectedIndex = 3 Then
                '负载百分比
                Label22.Text = Format(TrackBar3.Value / 10, "###0.0") + "%(" + Mains_Str + Format(TrackBar3.Value / 10, "0.0") + "%:" + Gen_Str + Format((1000 - TrackBar3.Value) / 10, "0.0") + "%)"
                Exit Sub
            End If
            '改变无功百分比
            Dim ReactP As Single
            If TrackBar3.Value / 10 <> 0 Then
                ' kvar = √(kW² / pf² − kW²). Example: kW 80 and TrackBar3 800 (pf 0.8) give
                ' √(10000 − 6400) = 60. When TrackBar3 is 0 this is skipped, and ReactP stays 0.
                ReactP = Math.Sqrt((TrackBar2.Value * CosPhi1 / 1000) ^ 2 / (TrackBar3.Value / 1000) ^ 2 - (TrackBar2.Value * CosPhi1 / 1000) ^ 2)
            End If
            If ActiveP1 <> 0 Then
                ' Within capacity, H7Value becomes kvar / capacity. Example: 60 against 100 gives
                ' 60.0% and H7Value 0.6.
                If ReactP / ActiveP1 * 100 <= 100 Then
                    Label22.Text = Format(TrackBar3.Value / 1000, "###0.00") + " lag(" & Format(ReactP, "###0.0") + " kvar:" & Format(ReactP / ActiveP1 * 100, "0.0") + "%)"
                    H7Value = CInt(ReactP / ActiveP1 * 10000) / 10000
                ElseIf ReactP / ActiveP1 * 100 > 100 Then
                    If CosPhi1 <> 0 And TrackBar3.Value <> 1000 Then
                        TrackBar2.Value = ActiveP1 * TrackBar3.Value * 1000 / (CosPhi1 * Math.Sqrt(1000000 - (TrackBar3.Value * TrackBar3.Value)))
                    End If
                    ' Over capacity, the label shows the capacity itself at 100%, and H7Value is
                    ' set to 1.
                    If ReactP > ActiveP1 Then
                        Label22.Text = Format(TrackBar3.Value / 1000, "###0.00") + " lag(" & Format(ActiveP1, "###0.0") + " kvar: 100.0%)"
                        H7Value = 1
                    Else
                        If TrackBar3.Value / 10 <> 0 Then
                            ReactP = Math.Sqrt((TrackBar2.Value * CosPhi1 / 1000) ^ 2 / (TrackBar3.Value / 1000) ^ 2 - (TrackBar2.Value * CosPhi1 / 1000) ^ 2)
                        End If
                        Label22.Text = Format(TrackBar3.Value / 1000, "###0.00") + " lag(" & Format(ReactP, "###0.0") + " kvar: 100.0%)"
                        H7Value = 1
                    End If

                End If
            Else
                ' A zero capacity would divide by zero, so only a placeholder is shown.
                Label22.Text = "---"
            End If

        End If

    End Sub
    '无功百分比
    Private Sub TrackBar3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar3.ValueChanged
        ' Starts with the raw slider fraction, so 850 gives 0.85. The branches below replace it
        ' with a computed ratio wherever they can work one out.
        H7Value = TrackBar3.Value / 1000
        '改变无功功率百分比的大小，不影响有功功率
        If RadioButton3.Checked = True Then
            ' The same power-factor preview as in RadioButton3_Click, repeated so that moving
            ' TrackBar3 alone updates Label22.
            Dim Cosphi2 As Single
            Dim ActiveP1 As Single
            If ComboBox1.SelectedIndex = 0 Then
                ActiveP1 = BigConfig_4300.ConfigList(62).IndataValue

                If TrackBar2.Value * BigConfig_4300.ConfigList(61).IndataValue <> 0 Or TrackBar3.Value * ActiveP1 <> 0 Then
                    Cosphi2 = (TrackBar2.Value * BigConfig_4300.ConfigList(61).IndataValue / 1000) / (Math.Sqrt(((TrackBar2.Value * BigConfig_4300.ConfigList(61).IndataValue / 1000) ^ 2 + (TrackBar3.Value * ActiveP1 / 1000) ^ 2)))
                End If
                Label22.Text = Format(TrackBar3.Value / 10, "###0.0") + "%(" + Format(ActiveP1 * TrackBar3.Value / 1000, "0.0") + "kvar " + Format(Cosphi2, "0.00") + " lag)"
                H7Value = CInt(Cosphi2 * 10000) / 10000
            ElseIf ComboBox1.SelectedIndex = 1 Then
                ActiveP1 = BigConfig_4300.ConfigList(65).IndataValue

                If TrackBar2.Value * BigConfig_4300.ConfigList(64).IndataValue <> 0 Or TrackBar3.Value * ActiveP1 <> 0 Then
                    Cosphi2 = (TrackBar2.Value * BigConfig_4300.ConfigList(64).IndataValue / 1000) / (Math.Sqrt(((TrackBar2.Value * BigConfig_4300.ConfigList(64).IndataValue / 1000) ^ 2 + (TrackBar3.Value * ActiveP1 / 1000) ^ 2)))
                End If
                Label22.Text = Format(TrackBar3.Value / 10, "###0.0") + "%(" + Format(ActiveP1 * TrackBar3.Value / 1000, "0.0") + "kvar " + Format(Cosphi2, "0.00") + " lag)"
                H7Value = CInt(Cosphi2 * 10000) / 10000
            ElseIf ComboBox1.SelectedIndex = 3 Then
                Label22.Text = Format(TrackBar3.Value / 10, "###0.0") + "%(" + Mains_Str + Format(TrackBar3.Value / 10, "0.0") + "%:" + Gen_Str + Format((1000 - TrackBar3.Value) / 10, "0.0") + "%)"
            End If
        ElseIf RadioButton4.Checked = True Then
            Dim ActiveP1 As UInt16
            Dim CosPhi1 As UInt16

            If ComboBox1.SelectedIndex = 0 Then
                ActiveP1 = BigConfig_4300.ConfigList(62).IndataValue
                CosPhi1 = BigConfig_4300.ConfigList(61).IndataValue

            ElseIf ComboBox1.SelectedIndex = 1 Then
                ActiveP1 = BigConfig_4300.ConfigList(65).IndataValue
                CosPhi1 = BigConfig_4300.ConfigList(64).IndataValue

            ElseIf ComboBox1.SelectedIndex = 3 Then
                Label22.Text = Format(TrackBar3.Value / 10, "###0.0") + "%(" + Mains_Str + Format(TrackBar3.Value / 10, "0.0") + "%:" + Gen_Str + Format((1000 - TrackBar3.Value) / 10, "0.0") + "%)"
                Exit Sub
            End If
            Dim ReactPower As Single
            Dim ReactP As Single
            ' This condition holds exactly when CosPhi1 is nonzero.
            If TrackBar2.Value * CosPhi1 <> 0 Or CosPhi1 <> 0 Then
                ' This is the power factor at which the kvar equals ActiveP1. Example: kW 80 with
                ' ActiveP1 60 gives 80 / 100 = 0.8, so TrackBar3 cannot stay below 800. Raising
                ' the value re-enters this handler once, and that inner call finds no further
                ' raise needed.
                ReactPower = (TrackBar2.Value * CosPhi1 / 1000) / (Math.Sqrt(((TrackBar2.Value * CosPhi1 / 1000) ^ 2 + (ActiveP1) ^ 2)))
                If ReactPower * 1000 > TrackBar3.Value Then
                    TrackBar3.Value = ReactPower * 1000
                End If

                ' Leaves ReactP at 0 when TrackBar3 is 0 or when TrackBar2 × CosPhi1 is 0.
                If ((TrackBar2.Value * CosPhi1) ^ 2 / (TrackBar3.Value / 100) ^ 2 - (TrackBar2.Value * CosPhi1) ^ 2) <> 0 And TrackBar3.Value / 100 <> 0 Then
                    ReactP = Math.Sqrt((TrackBar2.Value * CosPhi1 / 1000) ^ 2 / (TrackBar3.Value / 1000) ^ 2 - (TrackBar2.Value * CosPhi1 / 1000) ^ 2)
                End If
                '改变无功百分比
            End If

            If ActiveP1 <> 0 Then
                If ReactP / ActiveP1 * 100 <= 100 Then
                    Label22.Text = Format(TrackBar3.Value / 1000, "0.00") + " lag(" & Format(ReactP, "0.0") + " kvar:" & Format(ReactP / ActiveP1 * 100, "0.0") + "%)"
                    H7Value = CInt(ReactP / ActiveP1 * 10000) / 10000
                ElseIf ReactP / ActiveP1 * 100 > 100 Then
                    ' Assigning TrackBar2 here fires TrackBar2_ValueChanged, which rewrites
                    ' Label24 and may rewrite Label22. The lines below then overwrite Label22
                    ' again.
                    If CosPhi1 <> 0 And TrackBar3.Value <> 1000 Then
                        TrackBar2.Value = ActiveP1 * TrackBar3.Value * 1000 / (CosPhi1 * Math.Sqrt(1000000 - (TrackBar3.Value * TrackBar3.Value)))
                    End If

                    If ReactP > ActiveP1 Then
                        Label22.Text = Format(TrackBar3.Value / 1000, "0.00") + " lag(" & Format(ActiveP1, "0.0") + " kvar: 100.0%)"
                        H7Value = 1
                    Else
                        If ((TrackBar2.Value * CosPhi1) ^ 2 / (TrackBar3.Value / 100) ^ 2 - (TrackBar2.Value * CosPhi1) ^ 2) <> 0 And TrackBar3.Value / 100 <> 0 Then
                            ReactP = Math.Sqrt((TrackBar2.Value * CosPhi1 / 1000) ^ 2 / (TrackBar3.Value / 1000) ^ 2 - (TrackBar2.Value * CosPhi1 / 1000) ^ 2)
                        End If
                        Label22.Text = Format(TrackBar3.Value / 1000, "0.00") + " lag(" & Format(ReactP, "0.0") + " kvar: 100.0%)"
                        H7Value = 1
                    End If

                End If
            Else
                Label22.Text = "---"

            End If

        End If
    End Sub

    '有功百分比选择
    Private Sub TrackBar2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.ValueChanged
        ' Each mode rebuilds the active-power label Label24 and the reactive preview Label22 as
        ' TrackBar2 moves. Mode 2 leaves both labels unchanged.
        If ComboBox1.SelectedIndex = 0 Then
            '外部有功功率改变，同时改变无功功率
            If RadioButton3.Checked = True Then
                Dim Cosphi2 As Single
                Dim ActiveP1 As Single
                ActiveP1 = BigConfig_4300.ConfigList(62).IndataValue
                If TrackBar2.Value * BigConfig_4300.ConfigList(61).IndataValue <> 0 Or TrackBar3.Value * ActiveP1 <> 0 Then
                    Cosphi2 = (TrackBar2.Value * BigConfig_4300.ConfigList(61).IndataValue / 1000) / (Math.Sqrt(((TrackBar2.Value * BigConfig_4300.ConfigList(61).IndataValue / 1000) ^ 2 + (TrackBar3.Value * ActiveP1 / 1000) ^ 2)))
                End If
                Label24.Text = Format(TrackBar2.Value / 10, "###0.0") + "%(" & Format(BigConfig_4300.ConfigList(61).IndataValue * TrackBar2.Value / 1000, "0.0") + "kW)"
                Label22.Text = Format(TrackBar3.Value / 10, "###0.0") + "%(" + Format(ActiveP1 * TrackBar3.Value / 1000, "0.0") + "kvar " + Format(Cosphi2, "0.00") + " lag)"
                ' Rounds to three decimals here, while TrackBar3's handlers round to four.
                H7Value = CInt(Cosphi2 * 1000) / 1000
            ElseIf RadioButton4.Checked = True Then

                Dim CosPhi1 As UInt16
                '外部有功功率改变，对应的功率因素改变
                CosPhi1 = BigConfig_4300.ConfigList(61).IndataValue
                Dim ReactP As Single
                ' Same kvar formula as in TrackBar3_ValueChanged, using entry 61 as the kW scale
                ' and entry 62 as the kvar capacity.
                If ((TrackBar2.Value * CosPhi1) ^ 2 / (TrackBar3.Value / 100) ^ 2 - (TrackBar2.Value * CosPhi1) ^ 2) <> 0 And TrackBar3.Value / 100 <> 0 Then
                    ReactP = Math.Sqrt((TrackBar2.Value * CosPhi1 / 1000) ^ 2 / (TrackBar3.Value / 1000) ^ 2 - (TrackBar2.Value * CosPhi1 / 1000) ^ 2)
                End If
                Label24.Text = Format(TrackBar2.Value / 10, "###0.0") + "%(" + Format(CosPhi1 * TrackBar2.Value / 1000, "0.0") + "kW)"
                If BigConfig_4300.ConfigList(62).IndataValue <> 0 Then
                    If ReactP / BigConfig_4300.ConfigList(62).IndataValue * 100 <= 100 Then
                        Label22.Text = Format(TrackBar3.Value / 1000, "0.00") + " lag(" & Format(ReactP, "0.0") + " kvar:" & Format(ReactP / BigConfig_4300.ConfigList(62).IndataValue * 100, "0.0") + "%)"

                        H7Value = CInt(ReactP / BigConfig_4300.ConfigList(62).IndataValue * 1000) / 1000
                    ElseIf ReactP / BigConfig_4300.ConfigList(62).IndataValue * 100 > 100 Then
                        ' Capping TrackBar2 re-enters this handler with the lower value. That
                        ' inner run rebuilds the labels before the outer run finishes.
                        If BigConfig_4300.ConfigList(61).IndataValue <> 0 And TrackBar3.Value <> 1000 Then
                            TrackBar2.Value = BigConfig_4300.ConfigList(62).IndataValue * TrackBar3.Value * 1000 / (BigConfig_4300.ConfigList(61).IndataValue * Math.Sqrt(1000000 - (TrackBar3.Value * TrackBar3.Value)))
                        End If
                        If ReactP > BigConfig_4300.ConfigList(62).IndataValue Then
                            Label22.Text = Format(TrackBar3.Value / 1000, "0.00") + " lag(" & Format(BigConfig_4300.ConfigList(62).IndataValue, "0.0") + " kvar: 100.0%)"
                            H7Value = 1
                        Else
                            If ((TrackBar2.Value * BigConfig_4300.ConfigList(61).IndataValue) ^ 2 / (TrackBar3.Value / 100) ^ 2 - (TrackBar2.Value * BigConfig_4300.ConfigList(61).IndataValue) ^ 2) <> 0 And TrackBar3.Value / 100 <> 0 Then
                                ReactP = Math.Sqrt(((TrackBar2.Value * BigConfig_4300.ConfigList(61).IndataValue / 1000) ^ 2 / (TrackBar3.Value / 1000) ^ 2) - (TrackBar2.Value * BigConfig_4300.ConfigList(61).IndataValue / 1000) ^ 2)
                            End If
                            Label22.Text = Format(TrackBar3.Value / 1000, "0.00") + " lag(" & Format(ReactP, "0.0") + " kvar: 100.0%)"
                            H7Value = 1
                        End If
                    End If

                Else
                    Label22.Text = "---"
                End If
            End If
        ElseIf ComboBox1.SelectedIndex = 1 Then

            '外部有功功率改变，同时改变无功功率
            If RadioButton3.Checked = True Then
                ' In mode 1 with RadioButton3, a TrackBar2 value of zero or below forces TrackBar3
                ' to 0, which fires TrackBar3_ValueChanged.
                If TrackBar2.Value > 0 Then
                Else
                    TrackBar3.Value = 0
                End If
                Dim Cosphi2 As Single
                Dim ActiveP1 As Single
                ActiveP1 = BigConfig_4300.ConfigList(65).IndataValue

                If TrackBar2.Value * BigConfig_4300.ConfigList(64).IndataValue <> 0 Or TrackBar3.Value * ActiveP1 <> 0 Then
                    Cosphi2 = (TrackBar2.Value * BigConfig_4300.ConfigList(64).IndataValue / 1000) / (Math.Sqrt(((TrackBar2.Value * BigConfig_4300.ConfigList(64).IndataValue / 1000) ^ 2 + (TrackBar3.Value * ActiveP1 / 1000) ^ 2)))
                End If
                Label24.Text = Format(TrackBar2.Value / 10, "###0.0") + "%(" & Format(BigConfig_4300.ConfigList(64).IndataValue * TrackBar2.Value / 1000, "0.0") + "kW)"
                ' A negative TrackBar2 makes Cosphi2 negative. The label shows the magnitude,
                ' while H7Value keeps the sign.
                Label22.Text = Format(TrackBar3.Value / 10, "###0.0") + "%(" + Format(ActiveP1 * TrackBar3.Value / 1000, "0.0") + "kvar " + Format(Math.Abs(Cosphi2), "0.00") + " lag)"
                H7Value = CInt(Cosphi2 * 10000) / 10000
            ElseIf RadioButton4.Checked = True Then
                Label24.Text = Format(TrackBar2.Value / 10, "###0.0") + "%(" + Format(BigConfig_4300.ConfigList(64).IndataValue * TrackBar2.Value / 1000, "0.0") + "kW)"

                ' Mode 1 with RadioButton4 passes the kvar capacity (entry 65) first and the kW
                ' scale (entry 64) second.
                CommanSub(BigConfig_4300.ConfigList(65).IndataValue, BigConfig_4300.ConfigList(64).IndataValue)
            End If
        ElseIf ComboBox1.SelectedIndex = 3 Then
            Label24.Text = Format(TrackBar2.Value / 10, "###0.0") + "%(" + Mains_Str + Format(TrackBar2.Value / 10, "0.0") + "%:" + Gen_Str + Format((1000 - TrackBar2.Value) / 10, "0.0") + "%)"

        End If
    End Sub
    ''' <summary>
    ''' Shared preview for mode 1. WuGong is the kvar capacity and YouGong is the kW scale, and the
    ''' two are used in the same way as entries 62 and 61 in mode 0. It writes Label22 and H7Value,
    ''' and it may move TrackBar2.
    ''' </summary>
    Private Sub CommanSub(ByVal WuGong As Integer, ByVal YouGong As Integer)
        If RadioButton3.Checked = True Then
            Dim Cosphi2 As Single
            Dim ActiveP1 As Single
            ActiveP1 = WuGong
            If TrackBar2.Value * YouGong <> 0 Or TrackBar3.Value * ActiveP1 <> 0 Then
                Cosphi2 = (TrackBar2.Value * YouGong / 1000) / (Math.Sqrt(((TrackBar2.Value * YouGong / 1000) ^ 2 + (ActiveP1 * TrackBar3.Value / 1000) ^ 2)))
            End If
            Label22.Text = Format(TrackBar3.Value / 10, "###0.0") + "%(" + Format(ActiveP1 * TrackBar3.Value / 1000, "0.0") + "kvar " + Format(Cosphi2, "0.00") + " lag)"
            H7Value = CInt(Cosphi2 * 1000) / 1000
        ElseIf RadioButton4.Checked = True Then

            Dim ReactPower As Single
            ' Skipped when TrackBar3 is 0 or 1000, or when TrackBar2 × YouGong is 0. The 1000 case
            ' makes the difference zero, so ReactPower stays 0.
            If ((TrackBar2.Value * YouGong) ^ 2 / (TrackBar3.Value / 1000) ^ 2 - (TrackBar2.Value * YouGong) ^ 2) <> 0 And (TrackBar3.Value / 1000) <> 0 Then
                ReactPower = Math.Sqrt(((TrackBar2.Value * YouGong / 1000) ^ 2 / (TrackBar3.Value / 1000) ^ 2) - (TrackBar2.Value * YouGong / 1000) ^ 2)
            End If
            '输入有功的时候，无功是固定的，只不过功率因素在变
            If (WuGong <> 0) Then
                ' Within capacity, H7Value is kvar / capacity rounded to three decimals. Example:
                ' 30 against 50 gives 0.6.
                If ReactPower / WuGong * 100 <= 100 Then
                    Label22.Text = Format(TrackBar3.Value / 1000, "0.00") + " lag(" & Format(ReactPower, "0.0") + " kvar:" & Format(ReactPower / WuGong * 100, "0.0") + "%)"
                    H7Value = CInt(ReactPower / WuGong * 1000) / 1000
                ElseIf ReactPower / WuGong * 100 > 100 Then
                    ' Over capacity, the slider is cut back to the kW at which kvar equals WuGong.
                    ' Zero kW or a pf of 1000 would break the division, so both are excluded.
                    If YouGong <> 0 And TrackBar3.Value <> 1000 Then
                        If (TrackBar2.Value > 0) Then
                            TrackBar2.Value = WuGong * TrackBar3.Value * 1000 / (YouGong * Math.Sqrt(1000000 - (TrackBar3.Value * TrackBar3.Value)))
                        ElseIf TrackBar2.Value < 0 Then
                            ' Keeps the sign of a negative TrackBar2. Example: a magnitude of
                            ' 666.67 rounds through CInt to -667.
                            TrackBar2.Value = -1 * CInt(WuGong * TrackBar3.Value * 1000 / (YouGong * Math.Sqrt(1000000 - (TrackBar3.Value * TrackBar3.Value))))
                        End If

                    End If
                    ' Recomputes the kvar from the capped TrackBar2, so the 100% label shows the
                    ' value that was actually reached.
                    If ((TrackBar2.Value * YouGong) ^ 2 / (TrackBar3.Value / 1000) ^ 2 - (TrackBar2.Value * YouGong) ^ 2) <> 0 And (TrackBar3.Value / 1000) <> 0 Then
                        ReactPower = Math.Sqrt(((TrackBar2.Value * YouGong / 1000) ^ 2 / (TrackBar3.Value / 1000) ^ 2) - (TrackBar2.Value * YouGong / 1000) ^ 2)
                    End If
                    Label22.Text = Format(TrackBar3.Value / 1000, "0.00") + " lag(" & Format(ReactPower, "0.0") + " kvar: 100.0%)"
                    H7Value = 1
                End If
            Else
                Label22.Text = "---"
            End If

        End If

    End Sub
    ''' <summary>
    ''' Mode 2 hides the active and reactive groups and allows negative TrackBar2 values. Modes 0
    ''' and 1 each rebuild their labels and H7Value and then exit.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim ActiveP1 As Single, Cosphi2 As Single
        If ComboBox1.SelectedIndex = 2 Then
            GroupBox8.Visible = False
            GroupBox7.Visible = False

            GroupBox18.Visible = False
            GroupBox17.Visible = False
            GroupBox10.Visible = False
            GroupBox11.Visible = False
            TrackBar2.Minimum = -1000
        Else
            GroupBox8.Visible = True
            GroupBox7.Visible = True

            GroupBox18.Visible = True
            GroupBox17.Visible = True
            GroupBox10.Visible = True
            GroupBox11.Visible = True
        End If

        ' Mode 0 does not use the sign, so TrackBar2's range starts at 0 and the two direction
        ' labels are hidden.
        If (ComboBox1.SelectedIndex = 0) Then
            Label13.Visible = False
            Label14.Visible = False
            TrackBar2.Minimum = 0
            Label18.Text = Format(TrackBar1.Value / 10, "###0.0") + "%(" _
                & Format(BigConfig_4300.ConfigList(61).IndataValue * TrackBar1.Value / 1000, "0.0") + " KW)"
            Label24.Text = Format(TrackBar2.Value / 10, "###0.0") + "%(" + Format(BigConfig_4300.ConfigList(61).IndataValue * TrackBar2.Value / 1000, "0.0") + "kW)"
            ActiveP1 = BigConfig_4300.ConfigList(62).IndataValue
            If TrackBar2.Value * BigConfig_4300.ConfigList(61).IndataValue <> 0 Or TrackBar3.Value * ActiveP1 <> 0 Then
                Cosphi2 = (TrackBar2.Value * BigConfig_4300.ConfigList(61).IndataValue / 1000) / (Math.Sqrt(((TrackBar2.Value * BigConfig_4300.ConfigList(61).IndataValue / 1000) ^ 2 + (ActiveP1 * TrackBar3.Value / 1000) ^ 2)))
            End If
            Label22.Text = Format(TrackBar3.Value / 10, "###0.0") + "%(" + Format(ActiveP1 * TrackBar3.Value / 1000, "0.0") + "kvar " + Format(Cosphi2, "0.00") + " lag)"
            H7Value = CInt(Cosphi2 * 1000) / 1000
            ' The block above always writes the RadioButton3-style text. With RadioButton4
            ' selected, TrackBar2_ValueChanged replaces it with the power-factor view.
            If RadioButton4.Checked = True Then
                TrackBar2_ValueChanged(sender, e)
            End If
            Exit Sub
        End If
        ' Mode 1 is signed: the two labels name the two directions of TrackBar2, and its range
        ' runs down to -1000.
        If ComboBox1.SelectedIndex = 1 Then

            If Common.Language = Common._Language.Chinese Then
                Label13.Text = "输出"
                Label14.Text = "输入"
            ElseIf Common.Language = Common._Language.Taiwan Then
                Label13.Text = "輸出"
                Label14.Text = "輸入"
            Else
                Label13.Text = "Export"
                Label14.Text = "Import"
            End If
            Label13.Visible = True
            Label14.Visible = True
            TrackBar2.Minimum = -1000
            If (BigConfig_4300.ConfigList(64).IndataValue <> 0 Or BigConfig_4300.ConfigList(65).IndataValue <> 0) Then
                Cosphi2 = BigConfig_4300.ConfigList(64).IndataValue / _
                 (Math.Sqrt((BigConfig_4300.ConfigList(64).IndataValue ^ 2) + (BigConfig_4300.ConfigList(65).IndataValue ^ 2)))
                If ((BigConfig_4300.ConfigList(64).IndataValue ^ 2 / Cosphi2 ^ 2 - BigConfig_4300.ConfigList(64).IndataValue ^ 2) <> 0 And Cosphi2 <> 0) Then
                    ActiveP1 = Math.Sqrt(((BigConfig_4300.ConfigList(64).IndataValue ^ 2) / (Cosphi2 ^ 2)) - (BigConfig_4300.ConfigList(64).IndataValue ^ 2))

                End If
            End If

            Label18.Text = Format(TrackBar1.Value / 10, "###0.0") + "%(" _
                            & Format(BigConfig_4300.ConfigList(64).IndataValue * TrackBar1.Value / 1000, "0.0") + " KW)"
            Label24.Text = Format(TrackBar2.Value / 10, "###0.0") + "%(" + Format(BigConfig_4300.ConfigList(64).IndataValue * TrackBar2.Value / 1000, "0.0") + "kW)"
            ' CommanSub rebuilds Label22 and H7Value for mode 1, reusing the code that
            ' TrackBar2_ValueChanged calls.
            CommanSub(BigConfig_4300.ConfigList(65).IndataValue, BigConfig_4300.ConfigList(64).IndataValue)
            Exit Sub
        End If
        If (ComboBox1.SelectedIndex = 3) Then
            Label13.Visible = False
            Label14.Visible = False
            TrackBar2.Minimum = 0
            Label22.Text = Format(TrackBar3.Value / 10, "###0.0") + "%(" + Mains_Str + Format(TrackBar3.Value / 10, "0.0") + "%:" + Gen_Str + Format((1000 - TrackBar3.Value) / 10, "0.0") + "%)"
            Label24.Text = Format(TrackBar2.Value / 10, "###0.0") + "%(" + Mains_Str + Format(TrackBar2.Value / 10, "0.0") + "%:" + Gen_Str + Format((1000 - TrackBar2.Value) / 10, "0.0") + "%)"
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Order matters here: setting the mode first lets SelectedIndexChanged widen TrackBar2 to
    ''' -1000 before a negative value arrives. Each assignment that changes a value fires its
    ''' handler, so the labels and H7Value are recomputed by the time ReadValue returns.
    ''' </summary>
    Private Sub ReadValue()
        Dim ex As Exception
        Try
            TrackBar1.Value = BigConfig_4300.ConfigList(40).IndataValue
            ' Entry 51 must be a valid item index; otherwise the assignment throws and the rest of
            ' the loading is skipped.
            ComboBox1.SelectedIndex = BigConfig_4300.ConfigList(51).IndataValue
            TrackBar2.Value = SharedFun.Cint16(BigConfig_4300.ConfigList(52).IndataValue)
            TrackBar3.Value = BigConfig_4300.ConfigList(54).IndataValue
            ' Entry 53 chooses how entry 54 is read: 1 selects RadioButton4 (power-factor view),
            ' and any other value selects RadioButton3.
            If BigConfig_4300.ConfigList(53).IndataValue = 1 Then
                RadioButton4.Checked = True
            Else
                RadioButton3.Checked = True
            End If
        Catch ex
            ' Any out-of-range value is reported in a message box. The controls that were assigned
            ' before the failure keep their new values.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors ReadValue and writes into the IndataValue fields only. Sending to the device is left
    ''' to the Set buttons.
    ''' </summary>
    Private Sub WriteValue()
        BigConfig_4300.ConfigList(40).IndataValue = TrackBar1.Value
        BigConfig_4300.ConfigList(51).IndataValue = ComboBox1.SelectedIndex
        ' The signed slider value is stored in unsigned form, and SharedFun.Cint16 in ReadValue
        ' turns it back.
        BigConfig_4300.ConfigList(52).IndataValue = SharedFun.Cuint16(TrackBar2.Value)
        ' Entry 54 holds a different quantity depending on entry 53. With flag 1 it holds the
        ' computed H7Value in thousandths, so 0.6 is stored as 600. With flag 0 it holds
        ' TrackBar3's value directly.
        If RadioButton4.Checked = True Then
            BigConfig_4300.ConfigList(53).IndataValue = 1
            BigConfig_4300.ConfigList(54).IndataValue = H7Value * 1000
        Else
            BigConfig_4300.ConfigList(53).IndataValue = 0
            BigConfig_4300.ConfigList(54).IndataValue = TrackBar3.Value
        End If
    End Sub
    '负载大小百分比设置
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The buffer size matches the number of entries written, and WriteJZData is set only after
        ' the buffer is filled. The address offset is the same index used in ConfigList.
        ReDim JZDataBuf(0)
        JZDataBuf(0) = TrackBar1.Value
        Common.ComCmd.WriteJZData = Mod_Enum_9800N.Addr_Config_4300 + 40
    End Sub
    '负载模式
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = ComboBox1.SelectedIndex
        Common.ComCmd.WriteJZData = Mod_Enum_9800N.Addr_Config_4300 + 51
    End Sub
    '有功功率百分比
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ReDim JZDataBuf(0)
        JZDataBuf(0) = SharedFun.Cuint16(TrackBar2.Value)
        Common.ComCmd.WriteJZData = Mod_Enum_9800N.Addr_Config_4300 + 52
    End Sub
    '无功功率百分比
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Writes two consecutive entries starting at 53: the mode flag, then the value, using the
        ' same choice that WriteValue makes.
        ReDim JZDataBuf(1)
        If RadioButton3.Checked = True Then
            JZDataBuf(0) = 0
            JZDataBuf(1) = TrackBar3.Value
        Else
            JZDataBuf(0) = 1
            JZDataBuf(1) = CInt(H7Value * 1000)
        End If
        Common.ComCmd.WriteJZData = Mod_Enum_9800N.Addr_Config_4300 + 53

    End Sub
    '负载开始百分比
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Steps by one unit, which is 0.1% for per-mille sliders. The bound check prevents setting
        ' a value outside the range, which the track bar would reject.
        If TrackBar1.Value > TrackBar1.Minimum Then
            TrackBar1.Value = TrackBar1.Value - 1
        End If

    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If TrackBar1.Value < TrackBar1.Maximum Then
            TrackBar1.Value = TrackBar1.Value + 1
        End If
    End Sub
    '有功功率百分比增加键
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' The upper bound is checked before stepping up, so the step never goes past Maximum.
        If TrackBar2.Value < TrackBar2.Maximum Then
            TrackBar2.Value = TrackBar2.Value + 1
        End If
    End Sub
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If TrackBar2.Value > TrackBar2.Minimum Then
            TrackBar2.Value = TrackBar2.Value - 1
        End If
    End Sub
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ' Same one-step rule for TrackBar3. Any change fires TrackBar3_ValueChanged, which may
        ' raise the value again in RadioButton4 mode.
        If TrackBar3.Value > TrackBar3.Minimum Then
            TrackBar3.Value = TrackBar3.Value - 1
        End If
    End Sub
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If TrackBar3.Value < TrackBar3.Maximum Then
            TrackBar3.Value = TrackBar3.Value + 1
        End If
    End Sub
End Class
