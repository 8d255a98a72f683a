''' <summary>
''' Edits four load-level settings and mirrors them in the shared IndataConfig array. The settings
''' are TrackBar1, a mode picked in ComboBox1, TrackBar2, and TrackBar3, which is read either as a
''' kvar percentage (RadioButton3) or as a lag power factor (RadioButton4). Each setting is sent on
''' demand by filling JZDataBuf and setting ComCmd.WriteJZData. ReadValue fills the controls from
''' IndataConfig slots 998 and 1009–1012 and WriteValue stores them back; this runs at Load, on
''' EnabledChanged according to the shared ReadWriteFlag, and at FormClosed. The ValueChanged
''' handlers and CommanSub turn bar positions and the full-scale values in IndataConfig (1019/1020
''' for index 0, 1022/1023 for index 1) into kW, kvar and power-factor text, leaving the derived
''' figure in H7Value, while Timer1 shows live figures from RealTimeSync.
''' </summary>
Public Class Frm_LoadLevels
    ''' <summary>
    ''' Holds the figure derived alongside TrackBar3. In kvar mode it is the resulting power factor;
    ''' in power-factor mode it is kvar as a fraction of the full-scale value, or 1 when capped.
    ''' RadioButton clicks, WriteValue and Button4 read it.
    ''' </summary>
    Dim H7Value As Single
    ''' <summary>
    ''' Prefixes for the two-sided percentage text shown in Load Control mode; Load sets both
    ''' according to the language and model.
    ''' </summary>
    Dim Mains_Str As String
    Dim Gen_Str As String
    Dim RB_3_Flag As Boolean
    Dim RB_4_Flag As Boolean

    ''' <summary>
    ''' The shared ReadWriteFlag picks the direction: True reloads the controls from IndataConfig,
    ''' False saves them into it.
    ''' </summary>
    Private Sub Frm_LoadLevels_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag = True Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Frm_LoadLevels_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The timer is stopped before saving so that no tick updates labels on a closing form.
        Timer1.Enabled = False
        WriteValue()
    End Sub

    Private Sub Frm_LoadLevels_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Linguister runs first because it refills ComboBox1, and every index test below depends
        ' on that item order.
        Linguister()

        Timer1.Enabled = True

        ' Items.Clear in Linguister leaves no item selected here; ComboBox1_SelectedIndexChanged
        ' repeats this visibility and minimum setup once ReadValue selects the stored index.
        If Me.ComboBox1.SelectedIndex = 2 Then
            GroupBox8.Visible = False : GroupBox7.Visible = False : GroupBox18.Visible = False : GroupBox17.Visible = False
            TrackBar2.Minimum = -1000
        Else
            GroupBox8.Visible = True : GroupBox7.Visible = True : GroupBox18.Visible = True : GroupBox17.Visible = True
        End If

        ' Assigning a value outside the bar's Minimum..Maximum throws. In that case the catch
        ' retries with the absolute value of the same Cint16 result.
        Try
            TrackBar2.Value = Cint16(IndataConfig(1010))
        Catch ex As Exception
            TrackBar2.Value = Math.Abs(Cint16(IndataConfig(1010)))
        End Try

        ' InitValue(1) picks the text language: 0 gives simplified Chinese, 2 gives traditional
        ' Chinese, and any other value gives English. Two model strings in InitValue(0) replace
        ' the second side's name with the bus wording.
        If InitValue(1) = 0 Then
            If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                Mains_Str = "市电"
                Gen_Str = "母排"
            Else
                Mains_Str = "市电"
                Gen_Str = "发电"
            End If
        ElseIf InitValue(1) = 2 Then
            If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                Mains_Str = "市電"
                Gen_Str = "母排"
            Else
                Mains_Str = "市電"
                Gen_Str = "發電"
            End If
        Else
            If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                Mains_Str = "Mains"
                Gen_Str = "Bus"
            Else
                Mains_Str = "Mains"
                Gen_Str = "Gen"
            End If
        End If

        ' ReadValue sets ComboBox1.SelectedIndex, which raises SelectedIndexChanged and redraws
        ' the labels for the stored mode.
        ReadValue()
    End Sub

    Private Sub Linguister()
        ' The English branch changes only the ComboBox1 list, so labels and buttons keep their
        ' designer text. In every language the list order is the same: 0 Gen or Bus, 1 Mains, 2
        ' Takeover, 3 Load Control.
        If InitValue(1) = 0 Then
            With Me
                .Label13.Text = "输出"
                .Label14.Text = "输入"
                .GroupBox3.Text = "负载大小控制"
                .GroupBox4.Text = "最小带载百分比"
                .GroupBox14.Text = "设置值"
                .GroupBox6.Text = "负载模式"
                .GroupBox8.Text = "有功功率"
                .GroupBox7.Text = "无功功率"
                .GroupBox13.Text = "模式选择"
                .GroupBox9.Text = "当前数值"
                .GroupBox12.Text = "当前数值"
                .GroupBox10.Text = "当前数值"
                .GroupBox11.Text = "当前数值"
                .Button1.Text = "设置"
                .Button2.Text = "设置"
                .Button3.Text = "设置"
                .Button4.Text = "设置"

                ComboBox1.Items.Clear()
                If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                    ComboBox1.Items.Add("母排控制模式")
                Else
                    ComboBox1.Items.Add("发电控制模式")
                End If
                ComboBox1.Items.Add("市电控制模式")
                ComboBox1.Items.Add("负载接收模式")
                ComboBox1.Items.Add("负载控制模式")
            End With
        ElseIf InitValue(1) = 2 Then
            With Me
                .Label13.Text = "輸出"
                .Label14.Text = "輸入"
                .GroupBox3.Text = "負載大小控制"
                .GroupBox4.Text = "最小帶載百分比"
                .GroupBox14.Text = "設置值"
                .GroupBox6.Text = "負載模式"
                .GroupBox8.Text = "有功功率"
                .GroupBox7.Text = "無功功率"
                .GroupBox13.Text = "模式選擇"
                .GroupBox9.Text = "當前數值"
                .GroupBox12.Text = "當前數值"
                .GroupBox10.Text = "當前數值"
                .GroupBox11.Text = "當前數值"
                .Button1.Text = "設置"
                .Button2.Text = "設置"
                .Button3.Text = "設置"
                .Button4.Text = "設置"

                ComboBox1.Items.Clear()
                If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                    ComboBox1.Items.Add("母排控制模式")
                Else
                    ComboBox1.Items.Add("發電控制模式")
                End If
                ComboBox1.Items.Add("市電控制模式")
                ComboBox1.Items.Add("負載接收模式")
                ComboBox1.Items.Add("負載控制模式")
            End With
        Else
            ComboBox1.Items.Clear()
            If InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9580" Then
                ComboBox1.Items.Add("Bus")
            Else
                ComboBox1.Items.Add("Gen")
            End If
            ComboBox1.Items.Add("Mains")
            ComboBox1.Items.Add("Takeover")
            ComboBox1.Items.Add("Load Control")
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim Old_H7 As Single
        Dim Old_19, Old_67, Old_66 As UInt16
        Dim Tmp_pf As Single

        ' RealTimeSync(51) picks which pair of live values to use. For any value other than 0 or 1
        ' both stay 0, so the power factor below is skipped and stays 0.
        If RealTimeSync(51) = 0 Then  '发电
            Old_H7 = RealTimeSync(62)
            Old_19 = RealTimeSync(61)
        ElseIf RealTimeSync(51) = 1 Then  '市电
            Old_H7 = RealTimeSync(65)
            Old_19 = RealTimeSync(64)
        End If
        Old_67 = RealTimeSync(52)
        Old_66 = RealTimeSync(54)

        ' The guard avoids 0/0 when both products are zero.
        If Old_19 * (Old_67 / 10) <> 0 Or Old_H7 * (Old_66 / 10) <> 0 Then
            ' Power factor is |P|/√(P²+Q²), with P = Old_67·Old_19/1000 and Q =
            ' Old_H7·Old_66/1000. Example: Old_67=500, Old_19=200 gives P=100; Old_H7=150,
            ' Old_66=500 gives Q=75; the result is 100/125 = 0.80.
            Tmp_pf = Math.Abs((Cint16(Old_67) / 10) * Old_19 / 100 / _
                                       (Math.Sqrt(Math.Pow((Cint16(Old_67) / 10) * Old_19 / 100, 2) + Math.Pow((Old_H7 * Old_66 / 1000), 2))))
        End If

        ' Load Control mode shows both shares of the tenths-of-percent value. Example: Old_66=600
        ' displays "60.0%(Mains60.0%:Gen40.0%)".
        If Me.ComboBox1.SelectedIndex = 3 Then  '负载控制
            Label20.Text = Format(Old_66 / 10, "0.0") & "%(" & Mains_Str & Format(Old_66 / 10, "0.0") & "%:" _
                            & Gen_Str & Format((1000 - Old_66) / 10, "0.0") & "%)"
        ElseIf Me.RadioButton3.Checked = True Then  'kvar
            Label20.Text = Format(Old_66 / 10, "###0.0") & "%(" & Format(Old_H7 * Old_66 / 1000, "0.0") _
                           & "kvar " & Format(Tmp_pf, "0.00") & " lag)"
        Else  'pf
            Label20.Text = Format(Tmp_pf, "0.00") & " lag (" & Format(Old_H7 * Old_66 / 1000, "0.0") _
                           & "kvar " & Format(Old_66 / 10, "###0.0") & "%)"
        End If

        ' RealTimeSync(40) is read in tenths of a percent. The kW figure scales Old_19 by it, so
        ' 400 with Old_19=250 shows "40.0%(100.0kW)".
        Label16.Text = Format(RealTimeSync(40) / 10, "###0.0") & "%(" & Format(Val(Old_19) * RealTimeSync(40) / 1000, "###0.0") & "kW)"

        ' RealTimeSync(51) is used directly as an item index, so it must lie within 0–3 or this
        ' line throws.
        Label17.Text = ComboBox1.Items(RealTimeSync(51)).ToString

        If Me.ComboBox1.SelectedIndex = 3 Then  '负载控制
            Label19.Text = Format(Cint16(Old_67) / 10, "###0.0") & "%(" & Mains_Str & Format(Old_67 / 10, "0.0") & "%:" _
                & Gen_Str & Format((1000 - Old_67) / 10, "0.0") & "%)"
        Else
            Label19.Text = Format(Cint16(Old_67) / 10, "###0.0") & "%(" & Format(Old_19 * Cint16(Old_67) / 1000, "###0.0") & " kW)"
        End If
    End Sub


    ''' <summary>
    ''' Bar units are tenths of a percent. Example: 250 with a full-scale value of 400 shows
    ''' "25.0%(100.0 kW)". Modes 2 and 3 leave the label unchanged.
    ''' </summary>
    Private Sub TrackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        If Me.ComboBox1.SelectedIndex = 0 Then   '母排
            Label18.Text = Format(TrackBar1.Value / 10, "###0.0") & "%(" & Format(IndataConfig(1019) * TrackBar1.Value / 1000, "0.0") & " kW)"
        ElseIf Me.ComboBox1.SelectedIndex = 1 Then  '市电
            Label18.Text = Format(TrackBar1.Value / 10, "###0.0") & "%(" & Format(IndataConfig(1022) * TrackBar1.Value / 1000, "0.0") & " kW)"
        End If
    End Sub

    ''' <summary>
    ''' Runs after the clicked radio button is already checked, so the code below works in the newly
    ''' chosen mode.
    ''' </summary>
    Private Sub RadioButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton4.Click, RadioButton3.Click
        ' H7Value still holds the counterpart figure from the previous mode, and it becomes the
        ' new bar position. Example: a kvar-mode result of 0.9363 moves the bar to 936 (0.94 lag).
        ' The assignment raises TrackBar3_ValueChanged.
        TrackBar3.Value = Math.Abs(H7Value) * 1000

        If RadioButton3.Checked = True Then

            ' In kvar mode a negative TrackBar2 whose magnitude exceeds TrackBar1 is pulled back
            ' to one step inside it. Example: TrackBar1=300 with TrackBar2=-500 becomes -299.
            If TrackBar2.Value <= 0 Then
                If Math.Abs(TrackBar2.Value) > TrackBar1.Value Then
                    TrackBar2.Value = (-1) * TrackBar1.Value + 1
                End If
            End If

            If Me.ComboBox1.SelectedIndex = 0 Then
                Dim TmpGy As Single
                Dim TmpWg As Single
                TmpGy = IndataConfig(1020)
                ' The guard avoids 0/0. If both products are zero, TmpWg stays 0 and the label
                ' shows 0.00.
                If TrackBar2.Value * IndataConfig(1019) <> 0 Or TrackBar3.Value * TmpGy <> 0 Then
                    ' Power factor = P/√(P²+Q²). Example: TrackBar2=800 with full scale 100 gives
                    ' P=80; TrackBar3=600 with full scale 50 gives Q=30; TmpWg = 80/85.44 ≈ 0.936,
                    ' shown as "60.0%(30.0kvar 0.94 lag)". H7Value keeps four decimals, 0.9363.
                    TmpWg = (TrackBar2.Value * IndataConfig(1019) / 1000) / _
                    Math.Sqrt(Math.Pow(TrackBar2.Value * IndataConfig(1019) / 1000, 2) + Math.Pow(TmpGy * TrackBar3.Value / 1000, 2))
                End If
                Label22.Text = Format(TrackBar3.Value / 10, "###0.0") & "%(" & Format(TmpGy * TrackBar3.Value / 1000, "###0.0") & "kvar " & Format(TmpWg, "###0.00") & " lag)"
                H7Value = CInt(TmpWg * 10000) / 10000
            ElseIf Me.ComboBox1.SelectedIndex = 1 Then
                Dim TmpGy As Single
                Dim TmpWg As Single
                TmpGy = IndataConfig(1023)
                If TrackBar2.Value * IndataConfig(1022) <> 0 Or TrackBar3.Value * TmpGy <> 0 Then
                    TmpWg = (TrackBar2.Value * IndataConfig(1022) / 1000) / _
                    Math.Sqrt(Math.Pow(TrackBar2.Value * IndataConfig(1022) / 1000, 2) + Math.Pow(TmpGy * TrackBar3.Value / 1000, 2))
                End If
                Label22.Text = Format(TrackBar3.Value / 10, "###0.0") & "%(" & Format(TmpGy * TrackBar3.Value / 1000, "###0.0") & "kvar " & Format(TmpWg, "###0.00") & " lag)"
                H7Value = CInt(TmpWg * 10000) / 10000
            ElseIf Me.ComboBox1.SelectedIndex = 3 Then
                Label22.Text = Format(TrackBar3.Value / 10, "###0.0") & "%(" & Mains_Str & Format(TrackBar3.Value / 10, "0.0") & "%:" _
                               & Gen_Str & Format((1000 - TrackBar3.Value) / 10, "0.0") & "%)"
            End If

        ElseIf RadioButton4.Checked = True Then

            ' In power-factor mode TrackBar3 is read as pf·1000. The kvar needed for the active
            ' setting is compared with the full-scale kvar value.
            Dim TmpGy As Single
            Dim TmpWuGong, TmpYouGong As UInt16
            If Me.ComboBox1.SelectedIndex = 0 Then
                TmpWuGong = IndataConfig(1020)
                TmpYouGong = IndataConfig(1019)
            ElseIf Me.ComboBox1.SelectedIndex = 1 Then
                TmpWuGong = IndataConfig(1023)
                TmpYouGong = IndataConfig(1022)
            End If
            If Me.ComboBox1.SelectedIndex = 3 Then
                Label22.Text = Format(TrackBar3.Value / 10, "###0.0") & "%(" & Mains_Str & Format(TrackBar3.Value / 10, "0.0") & "%:" _
                & Gen_Str & Format((1000 - TrackBar3.Value) / 10, "0.0") & "%)"
            Else
                ' The guard skips the division when the power factor is zero; TmpGy then stays 0.
                If TrackBar3.Value / 10 <> 0 Then
                    ' kvar = √(P²/pf² − P²). Example: P=80 at pf 0.80 (bar 800) gives
                    ' √(10000−6400) = 60. With full scale 100 the label shows "0.80 lag(60.0
                    ' kvar:60.0%)" and H7Value becomes 0.6.
                    TmpGy = Math.Sqrt(Math.Pow(TrackBar2.Value * TmpYouGong / 1000, 2) / Math.Pow(TrackBar3.Value / 1000, 2) - Math.Pow(TrackBar2.Value * TmpYouGong / 1000, 2))
                End If
                ' With a zero full-scale kvar value no percentage can be formed, so the label
                ' shows "---".
                If TmpWuGong <> 0 Then
                    If TmpGy / TmpWuGong * 100 <= 100 Then
                        Label22.Text = Format(TrackBar3.Value / 1000, "###0.00") & " lag(" & Format(TmpGy, "###0.0") & " kvar:" & Format(TmpGy / TmpWuGong * 100, "0.0") & "%)"
                        H7Value = CInt(TmpGy / TmpWuGong * 10000) / 10000
                    ElseIf TmpGy / TmpWuGong * 100 > 100 Then
                        ' TrackBar2 is moved to the active setting at which kvar just equals full
                        ' scale, WuGong·pf/√(1−pf²) rescaled to bar units. Example: full scales 50
                        ' kvar and 100 kW at bar 800 give 40,000,000/(100·600) ≈ 666.7, stored as
                        ' 667. Bar 1000 is excluded because the root would be zero.
                        If TmpYouGong <> 0 And TrackBar3.Value <> 1000 Then
                            ' Changing TrackBar2 here raises TrackBar2_ValueChanged, which runs
                            ' fully before the label below is written.
                            TrackBar2.Value = (TmpWuGong * TrackBar3.Value * 1000) / (TmpYouGong * Math.Sqrt(1000 * 1000 - TrackBar3.Value * TrackBar3.Value))
                        End If
                        If TmpGy > TmpWuGong Then
                            Label22.Text = Format(TrackBar3.Value / 1000, "###0.00") & " lag(" & Format(TmpWuGong, "###0.0") & " kvar: 100.0%)"
                            H7Value = 1
                        Else
                            If TrackBar3.Value / 10 <> 0 Then
                                TmpGy = Math.Sqrt(Math.Pow(TrackBar2.Value * TmpYouGong / 1000, 2) / Math.Pow(TrackBar3.Value / 1000, 2) - Math.Pow(TrackBar2.Value * TmpYouGong / 1000, 2))
                            End If
                            Label22.Text = Format(TrackBar3.Value / 1000, "###0.00") & " lag(" & Format(TmpGy, "###0.0") & " kvar: 100.0%)"
                            H7Value = 1
                        End If
                    End If
                Else
                    Label22.Text = "---"
                End If
            End If

        End If
    End Sub

    Private Sub TrackBar3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar3.ValueChanged
        ' Seeds H7Value with the raw reading. The branches below overwrite it except in modes 2
        ' and 3.
        H7Value = TrackBar3.Value / 1000

        If RadioButton3.Checked = True Then
            If Me.ComboBox1.SelectedIndex = 0 Then
                Dim TmpGy As Single
                Dim TmpWg As Single
                TmpGy = IndataConfig(1020)
                If TrackBar2.Value * IndataConfig(1019) <> 0 Or TrackBar3.Value * TmpGy <> 0 Then
                    TmpWg = (TrackBar2.Value * IndataConfig(1019) / 1000) / _
                    Math.Sqrt(Math.Pow(TrackBar2.Value * IndataConfig(1019) / 1000, 2) + Math.Pow(TmpGy * TrackBar3.Value / 1000, 2))
                End If
                Label22.Text = Format(TrackBar3.Value / 10, "###0.0") & "%(" & Format(TmpGy * TrackBar3.Value / 1000, "0.0") & "kvar " & Format(TmpWg, "0.00") & " lag)"
                H7Value = CInt(TmpWg * 10000) / 10000
            ElseIf Me.ComboBox1.SelectedIndex = 1 Then
                Dim TmpGy As Single
                Dim TmpWg As Single
                TmpGy = IndataConfig(1023)
                If TrackBar2.Value * IndataConfig(1022) <> 0 Or TrackBar3.Value * TmpGy <> 0 Then
                    TmpWg = (TrackBar2.Value * IndataConfig(1022) / 1000) / _
                    Math.Sqrt(Math.Pow(TrackBar2.Value * IndataConfig(1022) / 1000, 2) + Math.Pow(TmpGy * TrackBar3.Value / 1000, 2))
                End If
                Label22.Text = Format(TrackBar3.Value / 10, "###0.0") & "%(" & Format(TmpGy * TrackBar3.Value / 1000, "0.0") & "kvar " & Format(TmpWg, "0.00") & " lag)"
                H7Value = CInt(TmpWg * 10000) / 10000
            ElseIf Me.ComboBox1.SelectedIndex = 3 Then
                Label22.Text = Format(TrackBar3.Value / 10, "###0.0") & "%(" & Mains_Str & Format(TrackBar3.Value / 10, "0.0") & "%:" _
                               & Gen_Str & Format((1000 - TrackBar3.Value) / 10, "0.0") & "%)"
            End If
        ElseIf RadioButton4.Checked = True Then
            Dim TmpGy, Tmpcos As Single
            Dim TmpWuGong, TmpYouGong As UInt16
            If Me.ComboBox1.SelectedIndex = 0 Then
                TmpWuGong = IndataConfig(1020) : TmpYouGong = IndataConfig(1019)
            ElseIf Me.ComboBox1.SelectedIndex = 1 Then
                TmpWuGong = IndataConfig(1023) : TmpYouGong = IndataConfig(1022)
            End If
            If Me.ComboBox1.SelectedIndex = 3 Then
                Label22.Text = Format(TrackBar3.Value / 10, "###0.0") & "%(" & Mains_Str & Format(TrackBar3.Value / 10, "0.0") & "%:" _
                               & Gen_Str & Format((1000 - TrackBar3.Value) / 10, "0.0") & "%)"
            Else
                ' The first test is true only when TmpYouGong is nonzero, so the second test
                ' decides the condition.
                If TrackBar2.Value * TmpYouGong <> 0 Or TmpYouGong <> 0 Then
                    ' Tmpcos is the power factor at which kvar would exactly reach full scale for
                    ' the current active setting.
                    Tmpcos = (TrackBar2.Value * TmpYouGong / 1000) / _
                    Math.Sqrt(Math.Pow(TrackBar2.Value * TmpYouGong / 1000, 2) + Math.Pow(TmpWuGong, 2))
                    ' Keeps the power factor at or above that floor so the kvar need not exceed
                    ' full scale. Example: P=80 with full scale 60 gives 0.8, so a bar at 700
                    ' jumps to 800. That jump re-enters this handler.
                    If Tmpcos * 1000 > TrackBar3.Value Then
                        TrackBar3.Value = Tmpcos * 1000
                    End If
                    ' The guard skips the root when the power factor is zero or the radicand would
                    ' be zero; TmpGy then keeps its prior value, initially 0.
                    If Math.Pow(TrackBar2.Value * TmpYouGong, 2) / Math.Pow(TrackBar3.Value / 100, 2) - Math.Pow(TrackBar2.Value * TmpYouGong, 2) <> 0 And TrackBar3.Value / 100 <> 0 Then
                        TmpGy = Math.Sqrt(Math.Pow(TrackBar2.Value * TmpYouGong / 1000, 2) / Math.Pow(TrackBar3.Value / 1000, 2) - Math.Pow(TrackBar2.Value * TmpYouGong / 1000, 2))
                    End If
                End If


                If TmpWuGong <> 0 Then
                    If TmpGy / TmpWuGong * 100 <= 100 Then
                        Label22.Text = Format(TrackBar3.Value / 1000, "0.00") & " lag(" & Format(TmpGy, "0.0") & " kvar:" & Format(TmpGy / TmpWuGong * 100, "0.0") & "%)"
                        H7Value = CInt(TmpGy / TmpWuGong * 10000) / 10000
                    ElseIf TmpGy / TmpWuGong * 100 > 100 Then
                        If TmpYouGong <> 0 And TrackBar3.Value <> 1000 Then
                            ' As in the radio click handler, TrackBar2 is set so that kvar meets
                            ' full scale. This re-enters TrackBar2_ValueChanged before the label
                            ' below is written.
                            TrackBar2.Value = (TmpWuGong * TrackBar3.Value * 1000) / (TmpYouGong * Math.Sqrt(1000 * 1000 - TrackBar3.Value * TrackBar3.Value))
                        End If
                        If TmpGy > TmpWuGong Then
                            Label22.Text = Format(TrackBar3.Value / 1000, "0.00") & " lag(" & Format(TmpWuGong, "0.0") & " kvar: 100.0%)"
                            H7Value = 1
                        Else
                            If Math.Pow(TrackBar2.Value * TmpYouGong, 2) / Math.Pow(TrackBar3.Value / 100, 2) - Math.Pow(TrackBar2.Value * TmpYouGong, 2) <> 0 And TrackBar3.Value / 100 <> 0 Then
                                TmpGy = Math.Sqrt(Math.Pow(TrackBar2.Value * TmpYouGong / 1000, 2) / Math.Pow(TrackBar3.Value / 1000, 2) - Math.Pow(TrackBar2.Value * TmpYouGong / 1000, 2))
                            End If
                            Label22.Text = Format(TrackBar3.Value / 1000, "0.00") & " lag(" & Format(TmpGy, "0.0") & " kvar: 100.0%)"
                            H7Value = 1
                        End If
                    End If
                Else
                    Label22.Text = "---"
                End If
            End If
        End If
    End Sub

    Private Sub TrackBar2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.ValueChanged
        Dim TmpGy As Single
        Dim TmpWg As Single
        If Me.ComboBox1.SelectedIndex = 0 Then
            If RadioButton3.Checked = True Then
                TmpGy = IndataConfig(1020)
                If TrackBar2.Value * IndataConfig(1019) <> 0 Or TrackBar3.Value * TmpGy <> 0 Then
                    TmpWg = (TrackBar2.Value * IndataConfig(1019) / 1000) / _
                Math.Sqrt(Math.Pow(TrackBar2.Value * IndataConfig(1019) / 1000, 2) + Math.Pow(TrackBar3.Value * TmpGy / 1000, 2))
                End If
                Label24.Text = Format(TrackBar2.Value / 10, "###0.0") & "%(" & Format(IndataConfig(1019) * TrackBar2.Value / 1000, "0.0") & "kW)"
                Label22.Text = Format(TrackBar3.Value / 10, "###0.0") & "%(" & Format(TmpGy * TrackBar3.Value / 1000, "0.0") & "kvar " & Format(TmpWg, "0.00") & " lag)"
                ' Here H7Value keeps three decimals, not four.
                H7Value = CInt(TmpWg * 1000) / 1000
            ElseIf RadioButton4.Checked = True Then
                ' Power-factor mode for index 0 repeats the kvar-from-pf calculation inline using
                ' slots 1019 and 1020. Index 1 delegates the same work to CommanSub.
                If Math.Pow(TrackBar2.Value * IndataConfig(1019), 2) / Math.Pow(TrackBar3.Value / 100, 2) - Math.Pow(TrackBar2.Value * IndataConfig(1019), 2) <> 0 And TrackBar3.Value / 100 <> 0 Then
                    TmpGy = Math.Sqrt(Math.Pow(TrackBar2.Value * IndataConfig(1019) / 1000, 2) / Math.Pow(TrackBar3.Value / 1000, 2) - Math.Pow(TrackBar2.Value * IndataConfig(1019) / 1000, 2))
                End If
                Label24.Text = Format(TrackBar2.Value / 10, "###0.0") & "%(" & Format(IndataConfig(1019) * TrackBar2.Value / 1000, "0.0") & "kW)"


                If IndataConfig(1020) <> 0 Then
                    If TmpGy / IndataConfig(1020) * 100 <= 100 Then
                        Label22.Text = Format(TrackBar3.Value / 1000, "0.00") & " lag(" & Format(TmpGy, "0.0") & " kvar:" & Format(TmpGy / IndataConfig(1020) * 100, "0.0") & "%)"
                        H7Value = CInt(TmpGy / IndataConfig(1020) * 1000) / 1000
                    ElseIf TmpGy / IndataConfig(1020) * 100 > 100 Then
                        If IndataConfig(1019) <> 0 And TrackBar3.Value <> 1000 Then
                            ' Setting TrackBar2 inside its own ValueChanged handler re-enters this
                            ' method with the capped value; the outer call then writes the final
                            ' label.
                            TrackBar2.Value = (IndataConfig(1020) * TrackBar3.Value * 1000) / (IndataConfig(1019) * Math.Sqrt(1000 * 1000 - TrackBar3.Value * TrackBar3.Value))
                        End If
                        If TmpGy > IndataConfig(1020) Then
                            Label22.Text = Format(TrackBar3.Value / 1000, "0.00") & " lag(" & Format(IndataConfig(1020), "0.0") & " kvar: 100.0%)"
                            H7Value = 1
                        Else
                            If Math.Pow(TrackBar2.Value * IndataConfig(1019), 2) / Math.Pow(TrackBar3.Value / 100, 2) - Math.Pow(TrackBar2.Value * IndataConfig(1019), 2) <> 0 And TrackBar3.Value / 100 <> 0 Then
                                TmpGy = Math.Sqrt(Math.Pow(TrackBar2.Value * IndataConfig(1019) / 1000, 2) / Math.Pow(TrackBar3.Value / 1000, 2) - Math.Pow(TrackBar2.Value * IndataConfig(1019) / 1000, 2))
                            End If
                            Label22.Text = Format(TrackBar3.Value / 1000, "0.00") & " lag(" & Format(TmpGy, "0.0") & " kvar: 100.0%)"
                            H7Value = 1
                        End If
                    End If
                Else
                    Label22.Text = "---"
                End If

            End If
        ElseIf Me.ComboBox1.SelectedIndex = 1 Then   '市电
            If RadioButton3.Checked = True Then
                ' On the mains side a zero or negative active setting forces TrackBar3 to 0, which
                ' runs TrackBar3_ValueChanged first.
                If TrackBar2.Value <= 0 Then
                    TrackBar3.Value = 0
                End If

                TmpGy = IndataConfig(1023)
                If TrackBar2.Value * IndataConfig(1022) <> 0 Or TrackBar3.Value * TmpGy <> 0 Then
                    TmpWg = (TrackBar2.Value * IndataConfig(1022) / 1000) / _
                    Math.Sqrt(Math.Pow(TrackBar2.Value * IndataConfig(1022) / 1000, 2) + Math.Pow(TrackBar3.Value * TmpGy / 1000, 2))
                End If
                Label24.Text = Format(TrackBar2.Value / 10, "###0.0") & "%(" & Format(IndataConfig(1022) * TrackBar2.Value / 1000, "0.0") & "kW)"
                ' A negative TrackBar2 makes TmpWg negative, so the text uses its absolute value
                ' while H7Value keeps the sign.
                Label22.Text = Format(TrackBar3.Value / 10, "###0.0") & "%(" & Format(TmpGy * TrackBar3.Value / 1000, "0.0") & "kvar " & Format(Math.Abs(TmpWg), "0.00") & " lag)"
                H7Value = CInt(TmpWg * 10000) / 10000
            ElseIf RadioButton4.Checked = True Then
                Label24.Text = Format(TrackBar2.Value / 10, "###0.0") & "%(" & Format(IndataConfig(1022) * TrackBar2.Value / 1000, "0.0") & "kW)"
                CommanSub(IndataConfig(1023), IndataConfig(1022))
            End If

        ElseIf Me.ComboBox1.SelectedIndex = 3 Then
            ' Load Control mode splits TrackBar2 between the two sides. Example: 300 shows
            ' "30.0%(Mains30.0%:Gen70.0%)".
            Label24.Text = Format(TrackBar2.Value / 10, "###0.0") & "%(" & Mains_Str & Format(TrackBar2.Value / 10, "0.0") & "%:" _
                           & Gen_Str & Format((1000 - TrackBar2.Value) / 10, "0.0") & "%)"
        End If
    End Sub

    ''' <summary>
    ''' Does the label and H7Value work for the current radio mode from the two full-scale values
    ''' passed in: the kvar value first, then the kW value.
    ''' </summary>
    Private Sub CommanSub(ByVal WuGong As Integer, ByVal YouGong As Integer)
        Dim TmpGy As Single
        Dim TmpWg As Single
        If RadioButton3.Checked = True Then
            TmpGy = WuGong
            If TrackBar2.Value * YouGong <> 0 Or TrackBar3.Value * TmpGy <> 0 Then
                TmpWg = (TrackBar2.Value * YouGong / 1000) / _
                Math.Sqrt(Math.Pow(TrackBar2.Value * YouGong / 1000, 2) + Math.Pow(TmpGy * TrackBar3.Value / 1000, 2))
            End If
            Label22.Text = Format(TrackBar3.Value / 10, "###0.0") & "%(" & Format(TmpGy * TrackBar3.Value / 1000, "0.0") & "kvar " & Format(TmpWg, "0.00") & " lag)"
            H7Value = CInt(TmpWg * 1000) / 1000
        ElseIf RadioButton4.Checked = True Then
            If Math.Pow(TrackBar2.Value * YouGong, 2) / Math.Pow(TrackBar3.Value / 1000, 2) - Math.Pow(TrackBar2.Value * YouGong, 2) <> 0 And TrackBar3.Value / 1000 <> 0 Then
                TmpGy = Math.Sqrt(Math.Pow(TrackBar2.Value * YouGong / 1000, 2) / Math.Pow(TrackBar3.Value / 1000, 2) - Math.Pow(TrackBar2.Value * YouGong / 1000, 2))
            End If
            If WuGong <> 0 Then
                If TmpGy / WuGong * 100 <= 100 Then
                    Label22.Text = Format(TrackBar3.Value / 1000, "0.00") & " lag(" & Format(TmpGy, "0.0") & " kvar:" & Format(TmpGy / WuGong * 100, "0.0") & "%)"
                    H7Value = CInt(TmpGy / WuGong * 1000) / 1000
                ElseIf TmpGy / WuGong * 100 > 100 Then
                    If YouGong <> 0 And TrackBar3.Value <> 1000 Then
                        If TrackBar2.Value > 0 Then
                            ' TrackBar2 keeps its sign when capped: a positive setting becomes the
                            ' positive limit and a negative one its negation. Example: 667 or
                            ' -667. The assignment re-enters TrackBar2_ValueChanged, and from
                            ' there this method.
                            TrackBar2.Value = (WuGong * TrackBar3.Value * 1000) / (YouGong * Math.Sqrt(1000 * 1000 - TrackBar3.Value * TrackBar3.Value))
                        ElseIf TrackBar2.Value < 0 Then
                            TrackBar2.Value = (-1) * CInt((WuGong * TrackBar3.Value * 1000) / (YouGong * Math.Sqrt(1000 * 1000 - TrackBar3.Value * TrackBar3.Value)))
                        End If
                    End If

                    ' The kvar is recomputed from the adjusted TrackBar2 before the final "100.0%"
                    ' label is written. The label always reports the capped state.
                    If Math.Pow(TrackBar2.Value * YouGong, 2) / Math.Pow(TrackBar3.Value / 1000, 2) - Math.Pow(TrackBar2.Value * YouGong, 2) <> 0 And TrackBar3.Value / 1000 <> 0 Then
                        TmpGy = Math.Sqrt(Math.Pow(TrackBar2.Value * YouGong / 1000, 2) / Math.Pow(TrackBar3.Value / 1000, 2) - Math.Pow(TrackBar2.Value * YouGong / 1000, 2))
                    End If
                    Label22.Text = Format(TrackBar3.Value / 1000, "0.00") & " lag(" & Format(TmpGy, "0.0") & " kvar: 100.0%)"
                    H7Value = 1
                End If
            Else
                Label22.Text = "---"
            End If
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Index 2 (Takeover) hides the active and reactive group boxes and allows negative
        ' TrackBar2 values. No recalculation follows for it.
        If Me.ComboBox1.SelectedIndex = 2 Then
            GroupBox8.Visible = False : GroupBox7.Visible = False : GroupBox18.Visible = False : GroupBox17.Visible = False
            GroupBox10.Visible = False : GroupBox11.Visible = False
            TrackBar2.Minimum = -1000
        Else
            GroupBox8.Visible = True : GroupBox7.Visible = True : GroupBox18.Visible = True : GroupBox17.Visible = True
            GroupBox10.Visible = True : GroupBox11.Visible = True
        End If

        Dim TmpGy As Single
        Dim TmpWg As Single
        If Me.ComboBox1.SelectedIndex = 0 Then   '母排
            Label13.Visible = False : Label14.Visible = False
            ' Indexes 0 and 3 allow only non-negative TrackBar2 values. Index 1 widens the range
            ' to -1000 so that negative settings can be entered.
            TrackBar2.Minimum = 0

            Label18.Text = Format(TrackBar1.Value / 10, "###0.0") & "%(" & Format(IndataConfig(1019) * TrackBar1.Value / 1000, "0.0") & " KW)"
            Label24.Text = Format(TrackBar2.Value / 10, "###0.0") & "%(" & Format(IndataConfig(1019) * TrackBar2.Value / 1000, "0.0") & "kW)"

            TmpGy = IndataConfig(1020)
            If TrackBar2.Value * IndataConfig(1019) <> 0 Or TrackBar3.Value * TmpGy <> 0 Then
                TmpWg = (TrackBar2.Value * IndataConfig(1019) / 1000) / _
                Math.Sqrt(Math.Pow(TrackBar2.Value * IndataConfig(1019) / 1000, 2) + Math.Pow(TmpGy * TrackBar3.Value / 1000, 2))
            End If
            Label22.Text = Format(TrackBar3.Value / 10, "###0.0") & "%(" & Format(TmpGy * TrackBar3.Value / 1000, "0.0") & "kvar " & Format(TmpWg, "0.00") & " lag)"
            H7Value = CInt(TmpWg * 1000) / 1000
            ' In power-factor mode the TrackBar2 handler redoes the index-0 kvar and cap logic
            ' that the kvar-style lines above do not cover.
            If RadioButton4.Checked = True Then
                TrackBar2_ValueChanged(sender, e)
            End If

        ElseIf Me.ComboBox1.SelectedIndex = 1 Then   '市电
            ' The two side labels around TrackBar2 appear only in Mains mode, with text in the
            ' selected language.
            If InitValue(1) = 0 Then
                Label13.Text = "输出" : Label14.Text = "输入"
            ElseIf InitValue(1) = 2 Then
                Label13.Text = "輸出" : Label14.Text = "輸入"
            Else
                Label13.Text = "Export" : Label14.Text = "Import"
            End If
            Label13.Visible = True : Label14.Visible = True
            TrackBar2.Minimum = -1000

            If IndataConfig(1022) <> 0 Or IndataConfig(1023) <> 0 Then
                TmpWg = IndataConfig(1022) / Math.Sqrt(Math.Pow(IndataConfig(1022), 2) + Math.Pow(IndataConfig(1023), 2))
                If Math.Pow(IndataConfig(1022), 2) / Math.Pow(TmpWg, 2) - Math.Pow(IndataConfig(1022), 2) <> 0 And TmpWg <> 0 Then
                    TmpGy = Math.Sqrt(Math.Pow(IndataConfig(1022), 2) / Math.Pow(TmpWg, 2) - Math.Pow(IndataConfig(1022), 2))
                End If
            End If

            Label18.Text = Format(TrackBar1.Value / 10, "###0.0") & "%(" & Format(IndataConfig(1022) * TrackBar1.Value / 1000, "0.0") & " KW)"
            Label24.Text = Format(TrackBar2.Value / 10, "###0.0") & "%(" & Format(IndataConfig(1022) * TrackBar2.Value / 1000, "0.0") & "kW)"
            ' CommanSub produces Label22 and H7Value for the current radio mode, replacing the
            ' TmpWg and TmpGy computed just above.
            CommanSub(IndataConfig(1023), IndataConfig(1022))
        ElseIf Me.ComboBox1.SelectedIndex = 3 Then
            Label13.Visible = False : Label14.Visible = False
            TrackBar2.Minimum = 0
            Label22.Text = Format(TrackBar3.Value / 10, "###0.0") & "%(" & Mains_Str & Format(TrackBar3.Value / 10, "0.0") & "%:" _
                           & Gen_Str & Format((1000 - TrackBar3.Value) / 10, "0.0") & "%)"
            Label24.Text = Format(TrackBar2.Value / 10, "###0.0") & "%(" & Mains_Str & Format(TrackBar2.Value / 10, "0.0") & "%:" _
                           & Gen_Str & Format((1000 - TrackBar2.Value) / 10, "0.0") & "%)"
        End If
    End Sub

    ''' <summary>
    ''' Setting order matters. ComboBox1 is selected before TrackBar2 so that its handler can lower
    ''' TrackBar2.Minimum to -1000 before a negative value arrives. Any exception is shown in a
    ''' message box, and the remaining assignments are skipped.
    ''' </summary>
    Private Sub ReadValue()
        Try
            Me.TrackBar1.Value = IndataConfig(998)
            Me.ComboBox1.SelectedIndex = IndataConfig(1009)
            Me.TrackBar2.Value = Cint16(IndataConfig(1010))
            Me.TrackBar3.Value = IndataConfig(1012)
            ' Setting Checked from code does not raise Click, so TrackBar3 keeps its stored value
            ' without conversion.
            If IndataConfig(1011) = 1 Then
                Me.RadioButton4.Checked = True
            Else
                Me.RadioButton3.Checked = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each control is written to the slot ReadValue reads it from. TrackBar2 goes through Cuint16,
    ''' and ReadValue reads it back through Cint16.
    ''' </summary>
    Private Sub WriteValue()
        IndataConfig(998) = TrackBar1.Value
        IndataConfig(1009) = ComboBox1.SelectedIndex
        IndataConfig(1010) = Cuint16(TrackBar2.Value)
        ' Slot 1011 stores the mode. Slot 1012 stores either the TrackBar3 kvar percentage or, in
        ' pf mode, H7Value·1000. Example: 0.6 becomes 600.
        If RadioButton4.Checked = True Then
            IndataConfig(1011) = 1
            IndataConfig(1012) = CInt(H7Value * 1000)
        Else
            IndataConfig(1011) = 0
            IndataConfig(1012) = TrackBar3.Value
        End If
    End Sub

#Region "用户控件部分"

    ''' <summary>
    ''' Each Set button places its value or values in a new JZDataBuf and then sets
    ''' ComCmd.WriteJZData to a command number. Here that is one element, TrackBar1.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        JZDataBuf = New UInt32(0) {}
        JZDataBuf(0) = TrackBar1.Value
        ComCmd.WriteJZData = 4340
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        JZDataBuf = New UInt32(0) {}
        JZDataBuf(0) = Me.ComboBox1.SelectedIndex
        ComCmd.WriteJZData = 4351
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        JZDataBuf = New UInt32(0) {}
        ' TrackBar2 is converted through Cuint16 before sending, as in WriteValue.
        JZDataBuf(0) = Cuint16(TrackBar2.Value)
        ComCmd.WriteJZData = 4352
    End Sub

    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Two elements: the mode flag (0 for kvar, 1 for pf) and then the matching value. This
        ' follows the IndataConfig 1011/1012 layout that WriteValue uses.
        JZDataBuf = New UInt32(1) {}
        If RadioButton3.Checked = True Then
            JZDataBuf(0) = 0
            JZDataBuf(1) = TrackBar3.Value
        Else
            JZDataBuf(0) = 1
            JZDataBuf(1) = CInt(H7Value * 1000)
        End If

        ComCmd.WriteJZData = 4353
    End Sub

    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' The arrow buttons step a bar by one unit only while it stays within its range. Each step
        ' raises that bar's ValueChanged handler.
        If TrackBar1.Value > TrackBar1.Minimum Then TrackBar1.Value -= 1
    End Sub

    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click
        If TrackBar1.Value < TrackBar1.Maximum Then TrackBar1.Value += 1
    End Sub

    Private Sub Button7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button7.Click
        If TrackBar2.Value < TrackBar2.Maximum Then TrackBar2.Value += 1
    End Sub

    Private Sub Button8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button8.Click
        If TrackBar2.Value > TrackBar2.Minimum Then TrackBar2.Value -= 1
    End Sub

    Private Sub Button10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button10.Click
        If TrackBar3.Value > TrackBar3.Minimum Then TrackBar3.Value -= 1
    End Sub

    Private Sub Button9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button9.Click
        If TrackBar3.Value < TrackBar3.Maximum Then TrackBar3.Value += 1
    End Sub

#End Region

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
    End Sub
End Class
