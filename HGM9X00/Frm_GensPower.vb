''' <summary>
''' Edits a set of power ratings and three protection groups held in the shared IndataConfig array,
''' using custom track-bar controls, combo boxes and check boxes. Load fills the action lists from
''' one of several text arrays chosen by InitValue(0) and InitValue(1), applies labels through
''' Linguister, then copies stored values into the controls with ReadValue. WriteValue copies them
''' back at the same indices; it runs when the form closes and when Enabled changes while
''' ReadWriteFlag is False, while a change with the flag True reloads instead. Value-change handlers
''' keep each control's CView text showing derived kVA, power factor and absolute kW or kvar values.
''' </summary>
Public Class Frm_GensPower

    ''' <summary>
    ''' ReadWriteFlag alone picks the direction of every Enabled toggle: True refreshes the controls
    ''' from IndataConfig, False saves them into it; whether the form became enabled or disabled is
    ''' not checked.
    ''' </summary>
    Private Sub Frm_LoadFp_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

        If ReadWriteFlag = True Then
            ReadValue()
        Else
            WriteValue()
        End If

    End Sub

    Private Sub Frm_LoadFp_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saving on close means edits reach IndataConfig even if no Enabled change follows.
        WriteValue()
    End Sub

    Private Sub Frm_LoadFp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' InitValue(0) picks between the _9560 action arrays and the general ones, and
            ' InitValue(1) picks the text set: 0 uses the _C arrays, 2 the _TW arrays, any other
            ' value the _E arrays.
            If InitValue(0) = "HGM9560" Then
                GroupBox1.Height = 272
                '2008-3-30
                If InitValue(1) = 0 Then
                    ' Linguister changes no text when InitValue(1) is 0, so the captions for this
                    ' case are set only here.
                    GroupBox1.Text = "母排功率"
                    GroupBox3.Text = "母排容量不足报警"
                End If

                If InitValue(1) = 0 Then
                    ' ComboBox1 gets three entries and each protection action box four, so the
                    ' stored index must be 0 to 2 at 1014 and 0 to 3 at 129, 134 and 933, or
                    ' ReadValue fails on SelectedIndex.
                    ComboBox1.Items.Add(Action_9560_C(0))
                    ComboBox1.Items.Add(Action_9560_C(1))
                    ComboBox1.Items.Add(Action_9560_C(2))

                    For i As Integer = 0 To 3
                        ComboBox2.Items.Add(Action_9560_C(i))
                        ComboBox3.Items.Add(Action_9560_C(i))
                        ComboBox4.Items.Add(Action_9560_C(i))
                    Next
                ElseIf InitValue(1) = 2 Then
                    ComboBox1.Items.Add(Action_9560_TW(0))
                    ComboBox1.Items.Add(Action_9560_TW(1))
                    ComboBox1.Items.Add(Action_9560_TW(2))

                    For i As Integer = 0 To 3
                        ComboBox2.Items.Add(Action_9560_TW(i))
                        ComboBox3.Items.Add(Action_9560_TW(i))
                        ComboBox4.Items.Add(Action_9560_TW(i))
                    Next
                Else
                    ComboBox1.Items.Add(Action_9560_E(0))
                    ComboBox1.Items.Add(Action_9560_E(1))
                    ComboBox1.Items.Add(Action_9560_E(2))

                    For i As Integer = 0 To 3
                        ComboBox2.Items.Add(Action_9560_E(i))
                        ComboBox3.Items.Add(Action_9560_E(i))
                        ComboBox4.Items.Add(Action_9560_E(i))
                    Next
                End If
            Else
                If InitValue(1) = 0 Then
                    ComboBox1.Items.Add(Action_C(0))
                    ComboBox1.Items.Add(Action_C(1))
                    ComboBox1.Items.Add(Action_C(2))

                    For i As Integer = 0 To 3
                        ComboBox2.Items.Add(Action_C(i))
                        ComboBox3.Items.Add(Action_C(i))
                        ComboBox4.Items.Add(Action_C(i))
                    Next
                ElseIf InitValue(1) = 2 Then
                    ComboBox1.Items.Add(Action_TW(0))
                    ComboBox1.Items.Add(Action_TW(1))
                    ComboBox1.Items.Add(Action_TW(2))

                    For i As Integer = 0 To 3
                        ComboBox2.Items.Add(Action_TW(i))
                        ComboBox3.Items.Add(Action_TW(i))
                        ComboBox4.Items.Add(Action_TW(i))
                    Next
                Else
                    ComboBox1.Items.Add(Action_E(0))
                    ComboBox1.Items.Add(Action_E(1))
                    ComboBox1.Items.Add(Action_E(2))

                    For i As Integer = 0 To 3
                        ComboBox2.Items.Add(Action_E(i))
                        ComboBox3.Items.Add(Action_E(i))
                        ComboBox4.Items.Add(Action_E(i))
                    Next
                End If
            End If

            '2008-9-5
            Panel5.Enabled = CheckBox1.Checked
            ' Panels are synced here because ReadValue's assignment raises CheckedChanged only
            ' when the value actually differs; these lines cover the case where it stays the same.
            Panel2.Enabled = CheckBox2.Checked
            Panel6.Enabled = CheckBox3.Checked

            ' The return-value control is shown only when action index 0 is selected; the
            ' SelectedIndexChanged handlers repeat this rule and take over when ReadValue changes
            ' the index.
            If ComboBox2.SelectedIndex = 0 Then
                MyControl7.Visible = True
            Else
                MyControl7.Visible = False
            End If

            If ComboBox3.SelectedIndex = 0 Then
                MyControl10.Visible = True
            Else
                MyControl10.Visible = False
            End If

            If ComboBox4.SelectedIndex = 0 Then
                MyControl13.Visible = True
            Else
                MyControl13.Visible = False
            End If

            Linguister()

            ReadValue()

            ' GroupBox3 is disabled for these two InitValue(0) strings after ReadValue, so its
            ' controls still receive their stored values first.
            If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9530" Then
                GroupBox3.Enabled = False
            End If
        Catch ex As Exception
            ' Any failure during setup shows the full exception text and leaves the form in
            ' whatever state was reached.
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub ReadValue()
        Try

            ' Each index read here is written back by WriteValue at the same index; a new setting
            ' needs a matching line in both methods.
            MyControl1.CTrackValue = IndataConfig(1019) 'kW
            MyControl2.CTrackValue = IndataConfig(1020) 'kva
            MyControl3.CTrackValue = IndataConfig(1001) 'TR  
            MyControl4.CTrackValue = IndataConfig(1013) 'TrS
            ' If the stored index is outside the list filled in Load, this assignment throws and
            ' the Catch skips every later read, leaving those controls at their previous values.
            ComboBox1.SelectedIndex = IndataConfig(1014) 'TrA

            MyControl5.CTrackValue = IndataConfig(1026)
            MyControl15.CTrackValue = IndataConfig(1027)

            ' Each protection group uses a run of indices: enable flag, then threshold, return and
            ' delay, then action (125 to 129, 130 to 134, 929 to 933). A nonzero flag reads as
            ' checked.
            CheckBox1.Checked = IndataConfig(125)
            ComboBox2.SelectedIndex = IndataConfig(129)
            MyControl6.CTrackValue = IndataConfig(126)
            MyControl7.CTrackValue = IndataConfig(127)
            MyControl8.CTrackValue = IndataConfig(128)

            CheckBox2.Checked = IndataConfig(130)
            ComboBox3.SelectedIndex = IndataConfig(134)
            MyControl9.CTrackValue = IndataConfig(131)
            MyControl10.CTrackValue = IndataConfig(132)
            MyControl11.CTrackValue = IndataConfig(133)

            CheckBox3.Checked = IndataConfig(929)
            ComboBox4.SelectedIndex = IndataConfig(933)
            MyControl14.CTrackValue = IndataConfig(930) '阈值                     
            MyControl13.CTrackValue = IndataConfig(931) '返回值
            MyControl12.CTrackValue = IndataConfig(932) 

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub WriteValue()
        ' For these five InitValue(0) strings the kW rating is also stored at index 118, so 118
        ' and 1019 hold the same value; ReadValue reads only 1019.
        If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
            IndataConfig(118) = MyControl1.CTrackValue
        End If

        IndataConfig(1019) = MyControl1.CTrackValue 'kW
        IndataConfig(1020) = MyControl2.CTrackValue 'kva
        IndataConfig(1001) = MyControl3.CTrackValue 'Tr
        IndataConfig(1013) = MyControl4.CTrackValue
        IndataConfig(1014) = ComboBox1.SelectedIndex
        IndataConfig(1026) = MyControl5.CTrackValue
        IndataConfig(1027) = MyControl15.CTrackValue

        ' Check states are stored as 1 or 0 rather than as Boolean.
        IndataConfig(125) = IIf(CheckBox1.Checked = True, 1, 0)
        IndataConfig(129) = ComboBox2.SelectedIndex
        IndataConfig(126) = MyControl6.CTrackValue
        IndataConfig(127) = MyControl7.CTrackValue
        IndataConfig(128) = MyControl8.CTrackValue

        IndataConfig(130) = IIf(CheckBox2.Checked = True, 1, 0)
        IndataConfig(134) = ComboBox3.SelectedIndex
        IndataConfig(131) = MyControl9.CTrackValue
        IndataConfig(132) = MyControl10.CTrackValue
        IndataConfig(133) = MyControl11.CTrackValue

        IndataConfig(929) = IIf(CheckBox3.Checked = True, 1, 0)
        IndataConfig(933) = ComboBox4.SelectedIndex
        IndataConfig(930) = MyControl14.CTrackValue '阈值                         
        IndataConfig(931) = MyControl13.CTrackValue '返回值
        IndataConfig(932) = MyControl12.CTrackValue '延时值

    End Sub

    '2008-11-13
    Private Sub MyControl1_myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyControl1.myTrackBar1_ValueChange
        ' Shows kW with apparent power sqrt(kW² + kvar²) rounded to a whole number, and kvar with
        ' power factor kW / kVA to two decimals; 300 kW and 400 kvar give 300kW(500kVA) and
        ' 400kvar(0.60pf).
        MyControl1.CView = MyControl1.CTrackValue & "kW(" & Format(Math.Pow(Math.Pow(MyControl1.CTrackValue, 2) + Math.Pow(MyControl2.CTrackValue, 2), 0.5), "0") & "kVA)"
        MyControl2.CView = MyControl2.CTrackValue & "kvar(" & Format(MyControl1.CTrackValue / Math.Pow(Math.Pow(MyControl2.CTrackValue, 2) + Math.Pow(MyControl1.CTrackValue, 2), 0.5), "0.00") & "pf)"

        ' Percent settings based on the kW rating are rebuilt because their absolute value depends
        ' on it; 10% of 300 shows 10%(30kW), and format 0.# keeps at most one decimal, so 15% of
        ' 250 gives 37.5kW.
        MyControl6.CView = MyControl6.CTrackValue & "%(" & Format(MyControl1.CTrackValue * MyControl6.CTrackValue / 100, "0.#") & "kW)"
        MyControl7.CView = MyControl7.CTrackValue & "%(" & Format(MyControl1.CTrackValue * MyControl7.CTrackValue / 100, "0.#") & "kW)"
        MyControl9.CView = MyControl9.CTrackValue & "%(" & Format(MyControl1.CTrackValue * MyControl9.CTrackValue / 100, "0.#") & "kW)"
        MyControl10.CView = MyControl10.CTrackValue & "%(" & Format(MyControl1.CTrackValue * MyControl10.CTrackValue / 100, "0.#") & "kW)"
    End Sub

    ''' <summary>
    ''' Same two texts as the kW handler, but here the threshold and return of the third group,
    ''' which are percentages of the kvar rating, are refreshed instead of the kW-based ones.
    ''' </summary>
    Private Sub MyControl2_myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyControl2.myTrackBar1_ValueChange
        MyControl2.CView = MyControl2.CTrackValue & "kvar(" & Format(MyControl1.CTrackValue / Math.Pow(Math.Pow(MyControl2.CTrackValue, 2) + Math.Pow(MyControl1.CTrackValue, 2), 0.5), "0.00") & "pf)"
        MyControl1.CView = MyControl1.CTrackValue & "kW(" & Format(Math.Pow(Math.Pow(MyControl1.CTrackValue, 2) + Math.Pow(MyControl2.CTrackValue, 2), 0.5), "0") & "kVA)"
        MyControl14.CView = MyControl14.CTrackValue & "%(" & Format(MyControl2.CTrackValue * MyControl14.CTrackValue / 100, "0.#") & "kvar)"
        MyControl13.CView = MyControl13.CTrackValue & "%(" & Format(MyControl2.CTrackValue * MyControl13.CTrackValue / 100, "0.#") & "kvar)"

    End Sub


    ''' <summary>
    ''' Only InitValue(1) equal to 1 or 2 changes text; for 0 the form keeps its existing text plus
    ''' the captions set in Load. Group captions also follow the same InitValue(0) test as Load.
    ''' </summary>
    Private Sub Linguister()
        If InitValue(1) = 1 Then
            '2008-1-30
            If InitValue(0) = "HGM9560" Then
                GroupBox1.Text = "Bus Power"
            Else
                GroupBox1.Text = "Generator Power"
            End If

            GroupBox3.Text = "Insufficient Capacity"
            MyControl1.CName = "Full kW Rating"
            MyControl2.CName = "Full kvar Rating"
            MyControl3.CName = "Load Ramp Rate"
            MyControl4.CName = "Delay"
            Label1.Text = "Action"
            MyControl5.CName = "Load Ramp Point"
            MyControl15.CName = "Load Ramp Delay"

            CheckBox1.Text = "Reverse Power Protection"  '逆功率
            Label12.Text = "Action"
            MyControl6.CName = "Set Value"
            MyControl7.CName = "Return"
            MyControl8.CName = "Delay"

            CheckBox2.Text = "Overload Protection"  '过功率
            Label16.Text = "Action"
            MyControl9.CName = "Set Value"
            MyControl10.CName = "Return"
            MyControl11.CName = "Delay"

            CheckBox3.Text = "Loss of Excitation"  '失磁
            Label2.Text = "Action"
            MyControl14.CName = "Set Value"
            MyControl13.CName = "Return"
            MyControl12.CName = "Delay"
        ElseIf InitValue(1) = 2 Then
            If InitValue(0) = "HGM9560" Then
                GroupBox1.Text = "母排功率"
                GroupBox3.Text = "母排容量不足報警"
            Else
                GroupBox1.Text = "發電機功率"
                GroupBox3.Text = "發電容量不足報警"
            End If

            MyControl1.CName = "滿載額定有功功率"
            MyControl2.CName = "滿載額定無功功率"
            MyControl3.CName = "帶載斜率"
            MyControl4.CName = "延時"
            Label1.Text = "動作"
            MyControl5.CName = "帶載斜率延時點"
            MyControl15.CName = "帶載斜率延時"
            CheckBox1.Text = "逆功率保護"  '逆功率
            Label12.Text = "動作"
            MyControl6.CName = "閾值"
            MyControl7.CName = "返回值"
            MyControl8.CName = "延時值"

            CheckBox2.Text = "過功率保護"  '过功率
            Label16.Text = "動作"
            MyControl9.CName = "閾值"
            MyControl10.CName = "返回值"
            MyControl11.CName = "延時值"

            CheckBox3.Text = "失磁"
            Label2.Text = "動作"
            MyControl14.CName = "閾值"
            MyControl13.CName = "返回值"
            MyControl12.CName = "延時值"
        End If

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Disabling the panel only blocks editing; WriteValue still saves its settings together
        ' with the 0 flag.
        Panel5.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel2.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel6.Enabled = CheckBox3.Checked
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.SelectedIndex = 0 Then
            MyControl7.Visible = True
        Else
            MyControl7.Visible = False
        End If
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        If ComboBox3.SelectedIndex = 0 Then
            MyControl10.Visible = True
        Else
            MyControl10.Visible = False
        End If
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        If ComboBox4.SelectedIndex = 0 Then
            MyControl13.Visible = True
        Else
            MyControl13.Visible = False
        End If
    End Sub

    '2008-8-25
    Private Sub MyControl6_myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyControl6.myTrackBar1_ValueChange, MyControl9.myTrackBar1_ValueChange, MyControl14.myTrackBar1_ValueChange, _
        MyControl13.myTrackBar1_ValueChange, MyControl7.myTrackBar1_ValueChange, MyControl10.myTrackBar1_ValueChange

        ' One handler serves six percentage controls: sender is converted to
        ' UserControl.EditConfig_ and matched by Name to pick the base, MyControl1 (kW) for 6, 7,
        ' 9 and 10 and MyControl2 (kvar) for 14 and 13. The delay controls 8, 11 and 12 are not
        ' attached, so their views are not formatted here.
        Dim v As UserControl.EditConfig_ = sender

        Select Case v.Name
            Case MyControl6.Name
                v.CView = v.CTrackValue & "%(" & Format(MyControl1.CTrackValue * v.CTrackValue / 100, "0.#") & "kW)"
            Case MyControl7.Name
                v.CView = v.CTrackValue & "%(" & Format(MyControl1.CTrackValue * v.CTrackValue / 100, "0.#") & "kW)"
            Case MyControl9.Name
                v.CView = v.CTrackValue & "%(" & Format(MyControl1.CTrackValue * v.CTrackValue / 100, "0.#") & "kW)"
            Case MyControl10.Name
                v.CView = v.CTrackValue & "%(" & Format(MyControl1.CTrackValue * v.CTrackValue / 100, "0.#") & "kW)"
            ' With a 400 kvar rating, 20% shows 20%(80kvar).
            Case MyControl14.Name
                v.CView = v.CTrackValue & "%(" & Format(MyControl2.CTrackValue * v.CTrackValue / 100, "0.#") & "kvar)"
            Case MyControl13.Name
                v.CView = v.CTrackValue & "%(" & Format(MyControl2.CTrackValue * v.CTrackValue / 100, "0.#") & "kvar)"
        End Select

    End Sub
End Class
