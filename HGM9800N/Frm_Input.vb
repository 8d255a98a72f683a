' Edits the settings of eight digital inputs held in the shared configuration BigConfig_2500,
' where each input owns a block of 15 consecutive ConfigList entries. Load fills the choice lists,
' applies the language captions and then calls ReadValue to copy the configuration into the
' controls. WriteValue copies the controls back; it runs when the form closes, and re-enabling the
' form runs either ReadValue or WriteValue as ReadValueFlag dictates. Each input's function combo
' passes through JC_ITEM, which rejects a function index above 0 that another input already uses,
' and then shows or hides that input's other controls. The delay track bars store tenths of a
' second, and their labels show seconds.
Imports NorleNix.Common
Imports NorleNix.ParaSet_9800N
Imports HGM9800N.Define_9800N
Imports HGM9800N.Common_9800N
Imports System.IO.Ports
Imports Microsoft.Win32


''' <summary>
''' Input n (1 to 8) starts at entry 15 × (n − 1). Its offset 0 is the function, 1 the InputAv
''' choice, 2 the range, 3 the action, 4 the delay, and 5 to 14 the ten entries of the name. Its
''' controls are ComboBox(5n−4) for the name, ComboBox(5n−3) for the function, ComboBox(5n−2) for
''' InputAv, ComboBox(5n−1) for the range, ComboBox(5n) for the action and TrackBar n for the delay.
''' For input 3 the base is 30, so the function is entry 30 in ComboBox12, the delay is entry 34 in
''' TrackBar3, and the name is entries 35 to 44 in ComboBox11.
''' </summary>
Friend Class Frm_Input
    '============================线程窗体======================================================
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then '开启
            If (ReadValueFlag) Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Commits on close, so edits made since the last WriteValue still reach BigConfig_2500
        ' after the form is gone; a failure inside only shows the error box and does not stop the
        ' close.
        WriteValue()        '关闭窗口时需要保存被过户的数值
    End Sub

    '=============================窗体初始化==================================================
    Private Sub Frm_Mains_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The eight function combos get the Input_20 lists; AddComboItem receives all three
        ' language variants (_C, _TW, _E) for every combo filled here.
        Common_9800N.AddComboItem(ComboBox2, ParaSet_9800N.Input_20_C, ParaSet_9800N.Input_20_TW, ParaSet_9800N.Input_20_E)
        Common_9800N.AddComboItem(ComboBox7, ParaSet_9800N.Input_20_C, ParaSet_9800N.Input_20_TW, ParaSet_9800N.Input_20_E)
        Common_9800N.AddComboItem(ComboBox12, ParaSet_9800N.Input_20_C, ParaSet_9800N.Input_20_TW, ParaSet_9800N.Input_20_E)
        Common_9800N.AddComboItem(ComboBox17, ParaSet_9800N.Input_20_C, ParaSet_9800N.Input_20_TW, ParaSet_9800N.Input_20_E)
        Common_9800N.AddComboItem(ComboBox22, ParaSet_9800N.Input_20_C, ParaSet_9800N.Input_20_TW, ParaSet_9800N.Input_20_E)
        Common_9800N.AddComboItem(ComboBox27, ParaSet_9800N.Input_20_C, ParaSet_9800N.Input_20_TW, ParaSet_9800N.Input_20_E)
        Common_9800N.AddComboItem(ComboBox32, ParaSet_9800N.Input_20_C, ParaSet_9800N.Input_20_TW, ParaSet_9800N.Input_20_E)
        Common_9800N.AddComboItem(ComboBox37, ParaSet_9800N.Input_20_C, ParaSet_9800N.Input_20_TW, ParaSet_9800N.Input_20_E)

        ' InputAv lists, whose selection is stored at offset 1 of each input's block.
        Common_9800N.AddComboItem(ComboBox3, ParaSet_9800N.InputAv_C, ParaSet_9800N.InputAv_TW, ParaSet_9800N.InputAv_E)
        Common_9800N.AddComboItem(ComboBox8, ParaSet_9800N.InputAv_C, ParaSet_9800N.InputAv_TW, ParaSet_9800N.InputAv_E)
        Common_9800N.AddComboItem(ComboBox13, ParaSet_9800N.InputAv_C, ParaSet_9800N.InputAv_TW, ParaSet_9800N.InputAv_E)
        Common_9800N.AddComboItem(ComboBox18, ParaSet_9800N.InputAv_C, ParaSet_9800N.InputAv_TW, ParaSet_9800N.InputAv_E)
        Common_9800N.AddComboItem(ComboBox23, ParaSet_9800N.InputAv_C, ParaSet_9800N.InputAv_TW, ParaSet_9800N.InputAv_E)
        Common_9800N.AddComboItem(ComboBox28, ParaSet_9800N.InputAv_C, ParaSet_9800N.InputAv_TW, ParaSet_9800N.InputAv_E)
        Common_9800N.AddComboItem(ComboBox33, ParaSet_9800N.InputAv_C, ParaSet_9800N.InputAv_TW, ParaSet_9800N.InputAv_E)
        Common_9800N.AddComboItem(ComboBox38, ParaSet_9800N.InputAv_C, ParaSet_9800N.InputAv_TW, ParaSet_9800N.InputAv_E)

        ' Action lists, stored at offset 3; for input n this is ComboBox(5n), the last control
        ' number of the group.
        Common_9800N.AddComboItem(ComboBox5, ParaSet_9800N.Action_C, ParaSet_9800N.Action_TW, ParaSet_9800N.Action_E)
        Common_9800N.AddComboItem(ComboBox10, ParaSet_9800N.Action_C, ParaSet_9800N.Action_TW, ParaSet_9800N.Action_E)
        Common_9800N.AddComboItem(ComboBox15, ParaSet_9800N.Action_C, ParaSet_9800N.Action_TW, ParaSet_9800N.Action_E)
        Common_9800N.AddComboItem(ComboBox20, ParaSet_9800N.Action_C, ParaSet_9800N.Action_TW, ParaSet_9800N.Action_E)
        Common_9800N.AddComboItem(ComboBox25, ParaSet_9800N.Action_C, ParaSet_9800N.Action_TW, ParaSet_9800N.Action_E)
        Common_9800N.AddComboItem(ComboBox30, ParaSet_9800N.Action_C, ParaSet_9800N.Action_TW, ParaSet_9800N.Action_E)
        Common_9800N.AddComboItem(ComboBox35, ParaSet_9800N.Action_C, ParaSet_9800N.Action_TW, ParaSet_9800N.Action_E)
        Common_9800N.AddComboItem(ComboBox40, ParaSet_9800N.Action_C, ParaSet_9800N.Action_TW, ParaSet_9800N.Action_E)

        ' Range lists, stored at offset 2.
        Common_9800N.AddComboItem(ComboBox4, ParaSet_9800N.InputRanage_C, ParaSet_9800N.InputRanage_TW, ParaSet_9800N.InputRanage_E)
        Common_9800N.AddComboItem(ComboBox9, ParaSet_9800N.InputRanage_C, ParaSet_9800N.InputRanage_TW, ParaSet_9800N.InputRanage_E)
        Common_9800N.AddComboItem(ComboBox14, ParaSet_9800N.InputRanage_C, ParaSet_9800N.InputRanage_TW, ParaSet_9800N.InputRanage_E)
        Common_9800N.AddComboItem(ComboBox19, ParaSet_9800N.InputRanage_C, ParaSet_9800N.InputRanage_TW, ParaSet_9800N.InputRanage_E)
        Common_9800N.AddComboItem(ComboBox24, ParaSet_9800N.InputRanage_C, ParaSet_9800N.InputRanage_TW, ParaSet_9800N.InputRanage_E)
        Common_9800N.AddComboItem(ComboBox29, ParaSet_9800N.InputRanage_C, ParaSet_9800N.InputRanage_TW, ParaSet_9800N.InputRanage_E)
        Common_9800N.AddComboItem(ComboBox34, ParaSet_9800N.InputRanage_C, ParaSet_9800N.InputRanage_TW, ParaSet_9800N.InputRanage_E)
        Common_9800N.AddComboItem(ComboBox39, ParaSet_9800N.InputRanage_C, ParaSet_9800N.InputRanage_TW, ParaSet_9800N.InputRanage_E)

        ' Captions and the name boxes' typing limits are set before any value is loaded.
        Linguister()
        ' ReadValue must come after the lists are filled, because it assigns SelectedIndex values;
        ' an index beyond a combo's item count throws, and the load then stops at the error box.
        ReadValue()
    End Sub
    ''' <summary>
    ''' All the assignments share one Try. The first value a control rejects, such as a track bar
    ''' value outside its Minimum..Maximum or an index past the item count, skips every assignment
    ''' after it. Those later controls keep whatever they showed before.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' Setting Value raises ValueChanged, so the seconds labels refresh through the
            ' TrackBar handlers at the end of the class without extra code here.
            TrackBar1.Value = BigConfig_2500.ConfigList(4).IndataValue
            TrackBar2.Value = BigConfig_2500.ConfigList(19).IndataValue
            TrackBar3.Value = BigConfig_2500.ConfigList(34).IndataValue
            TrackBar4.Value = BigConfig_2500.ConfigList(49).IndataValue
            TrackBar5.Value = BigConfig_2500.ConfigList(64).IndataValue
            TrackBar6.Value = BigConfig_2500.ConfigList(79).IndataValue
            TrackBar7.Value = BigConfig_2500.ConfigList(94).IndataValue
            TrackBar8.Value = BigConfig_2500.ConfigList(109).IndataValue


            ' Each assignment raises SelectedIndexChanged, which runs JC_ITEM. The new value is
            ' compared with the other inputs' current selections. Inputs not yet reloaded are
            ' cleared to −1 first, so they never clash. A clash above 0 shows a warning and
            ' reverts this input.
            ComboBox2.SelectedIndex = -1
            ComboBox7.SelectedIndex = -1
            ComboBox12.SelectedIndex = -1
            ComboBox17.SelectedIndex = -1
            ComboBox22.SelectedIndex = -1
            ComboBox27.SelectedIndex = -1
            ComboBox32.SelectedIndex = -1
            ComboBox37.SelectedIndex = -1
            ' Because inputs are reloaded in order, input 1 meets seven cleared boxes, input 2
            ' meets input 1 and six cleared ones, and so on. A warning can therefore come only
            ' from two stored inputs sharing a function above 0, and then the later one of the
            ' pair is reverted by JC_ITEM.
            ComboBox2.SelectedIndex = BigConfig_2500.ConfigList(0).IndataValue
            ComboBox7.SelectedIndex = BigConfig_2500.ConfigList(15).IndataValue
            ComboBox12.SelectedIndex = BigConfig_2500.ConfigList(30).IndataValue
            ComboBox17.SelectedIndex = BigConfig_2500.ConfigList(45).IndataValue
            ComboBox22.SelectedIndex = BigConfig_2500.ConfigList(60).IndataValue
            ComboBox27.SelectedIndex = BigConfig_2500.ConfigList(75).IndataValue
            ComboBox32.SelectedIndex = BigConfig_2500.ConfigList(90).IndataValue
            ComboBox37.SelectedIndex = BigConfig_2500.ConfigList(105).IndataValue


            ' No duplicate check applies to this column or the two below it, so any number of
            ' inputs may share the same InputAv, action or range value.
            ComboBox3.SelectedIndex = BigConfig_2500.ConfigList(1).IndataValue
            ComboBox8.SelectedIndex = BigConfig_2500.ConfigList(16).IndataValue
            ComboBox13.SelectedIndex = BigConfig_2500.ConfigList(31).IndataValue
            ComboBox18.SelectedIndex = BigConfig_2500.ConfigList(46).IndataValue
            ComboBox23.SelectedIndex = BigConfig_2500.ConfigList(61).IndataValue
            ComboBox28.SelectedIndex = BigConfig_2500.ConfigList(76).IndataValue
            ComboBox33.SelectedIndex = BigConfig_2500.ConfigList(91).IndataValue
            ComboBox38.SelectedIndex = BigConfig_2500.ConfigList(106).IndataValue

            ComboBox5.SelectedIndex = BigConfig_2500.ConfigList(3).IndataValue
            ComboBox10.SelectedIndex = BigConfig_2500.ConfigList(18).IndataValue
            ComboBox15.SelectedIndex = BigConfig_2500.ConfigList(33).IndataValue
            ComboBox20.SelectedIndex = BigConfig_2500.ConfigList(48).IndataValue
            ComboBox25.SelectedIndex = BigConfig_2500.ConfigList(63).IndataValue
            ComboBox30.SelectedIndex = BigConfig_2500.ConfigList(78).IndataValue
            ComboBox35.SelectedIndex = BigConfig_2500.ConfigList(93).IndataValue
            ComboBox40.SelectedIndex = BigConfig_2500.ConfigList(108).IndataValue

            ComboBox4.SelectedIndex = BigConfig_2500.ConfigList(2).IndataValue
            ComboBox9.SelectedIndex = BigConfig_2500.ConfigList(17).IndataValue
            ComboBox14.SelectedIndex = BigConfig_2500.ConfigList(32).IndataValue
            ComboBox19.SelectedIndex = BigConfig_2500.ConfigList(47).IndataValue
            ComboBox24.SelectedIndex = BigConfig_2500.ConfigList(62).IndataValue
            ComboBox29.SelectedIndex = BigConfig_2500.ConfigList(77).IndataValue
            ComboBox34.SelectedIndex = BigConfig_2500.ConfigList(92).IndataValue
            ComboBox39.SelectedIndex = BigConfig_2500.ConfigList(107).IndataValue

            ' Each name is built by stringFromConfig from the ten entries starting at offset 5 of
            ' its block (5, 20, 35 … 110). Assigning Text instead of SelectedIndex lets the box
            ' show any string, even one that matches no list item.
            ComboBox1.Text = HGM9800NMain_F.stringFromConfig(BigConfig_2500, 5, 10, False)
            ComboBox6.Text = HGM9800NMain_F.stringFromConfig(BigConfig_2500, 20, 10, False)
            ComboBox11.Text = HGM9800NMain_F.stringFromConfig(BigConfig_2500, 35, 10, False)
            ComboBox16.Text = HGM9800NMain_F.stringFromConfig(BigConfig_2500, 50, 10, False)

            ComboBox21.Text = HGM9800NMain_F.stringFromConfig(BigConfig_2500, 65, 10, False)
            ComboBox26.Text = HGM9800NMain_F.stringFromConfig(BigConfig_2500, 80, 10, False)
            ComboBox31.Text = HGM9800NMain_F.stringFromConfig(BigConfig_2500, 95, 10, False)
            ComboBox36.Text = HGM9800NMain_F.stringFromConfig(BigConfig_2500, 110, 10, False)

        Catch ex As Exception
            ' The message names the method so the user can tell whether loading or saving failed;
            ' the exception is not rethrown, and the form stays open with partly loaded controls.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Uses exactly the offsets of ReadValue, so the two methods have to change together. Track bar
    ''' values are always written. A combo with no selection (−1) is skipped, and its entry keeps
    ''' its previous value, so a cleared box never writes −1 into the configuration.
    ''' </summary>
    Private Sub WriteValue()

        Try
            ' Delays need no guard: a track bar's Value always lies within its own range, so any
            ' value read here can be loaded again by ReadValue.
            BigConfig_2500.ConfigList(4).IndataValue = TrackBar1.Value
            BigConfig_2500.ConfigList(19).IndataValue = TrackBar2.Value
            BigConfig_2500.ConfigList(34).IndataValue = TrackBar3.Value
            BigConfig_2500.ConfigList(49).IndataValue = TrackBar4.Value
            BigConfig_2500.ConfigList(64).IndataValue = TrackBar5.Value
            BigConfig_2500.ConfigList(79).IndataValue = TrackBar6.Value
            BigConfig_2500.ConfigList(94).IndataValue = TrackBar7.Value
            BigConfig_2500.ConfigList(109).IndataValue = TrackBar8.Value

            ' Example: if ComboBox2 shows index 3, entry 0 becomes 3; if it shows −1, entry 0 is
            ' left untouched.
            If ComboBox2.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(0).IndataValue = ComboBox2.SelectedIndex
            End If
            If ComboBox7.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(15).IndataValue = ComboBox7.SelectedIndex
            End If
            If ComboBox12.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(30).IndataValue = ComboBox12.SelectedIndex
            End If
            If ComboBox17.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(45).IndataValue = ComboBox17.SelectedIndex
            End If
            If ComboBox22.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(60).IndataValue = ComboBox22.SelectedIndex
            End If
            If ComboBox27.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(75).IndataValue = ComboBox27.SelectedIndex
            End If
            If ComboBox32.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(90).IndataValue = ComboBox32.SelectedIndex
            End If
            If ComboBox37.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(105).IndataValue = ComboBox37.SelectedIndex
            End If

            ' InputAv column, offset 1 of each block.
            If ComboBox3.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(1).IndataValue = ComboBox3.SelectedIndex
            End If
            If ComboBox8.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(16).IndataValue = ComboBox8.SelectedIndex
            End If
            If ComboBox13.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(31).IndataValue = ComboBox13.SelectedIndex
            End If
            If ComboBox18.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(46).IndataValue = ComboBox18.SelectedIndex
            End If
            If ComboBox23.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(61).IndataValue = ComboBox23.SelectedIndex
            End If
            If ComboBox28.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(76).IndataValue = ComboBox28.SelectedIndex
            End If
            If ComboBox33.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(91).IndataValue = ComboBox33.SelectedIndex
            End If
            If ComboBox38.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(106).IndataValue = ComboBox38.SelectedIndex
            End If

            ' Action column, offset 3 of each block.
            If ComboBox5.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(3).IndataValue = ComboBox5.SelectedIndex
            End If
            If ComboBox10.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(18).IndataValue = ComboBox10.SelectedIndex
            End If
            If ComboBox15.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(33).IndataValue = ComboBox15.SelectedIndex
            End If
            If ComboBox20.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(48).IndataValue = ComboBox20.SelectedIndex
            End If
            If ComboBox25.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(63).IndataValue = ComboBox25.SelectedIndex
            End If
            If ComboBox30.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(78).IndataValue = ComboBox30.SelectedIndex
            End If
            If ComboBox35.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(93).IndataValue = ComboBox35.SelectedIndex
            End If
            If ComboBox40.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(108).IndataValue = ComboBox40.SelectedIndex
            End If

            ' Range column, offset 2 of each block.
            If ComboBox4.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(2).IndataValue = ComboBox4.SelectedIndex
            End If
            If ComboBox9.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(17).IndataValue = ComboBox9.SelectedIndex
            End If
            If ComboBox14.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(32).IndataValue = ComboBox14.SelectedIndex
            End If
            If ComboBox19.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(47).IndataValue = ComboBox19.SelectedIndex
            End If
            If ComboBox24.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(62).IndataValue = ComboBox24.SelectedIndex
            End If
            If ComboBox29.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(77).IndataValue = ComboBox29.SelectedIndex
            End If
            If ComboBox34.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(92).IndataValue = ComboBox34.SelectedIndex
            End If
            If ComboBox39.SelectedIndex >= 0 Then
                BigConfig_2500.ConfigList(107).IndataValue = ComboBox39.SelectedIndex
            End If


            ' Names go back into the same ten-entry spans that ReadValue reads; the span length
            ' stays 10 whichever MaxLength Linguister set for the box.
            HGM9800NMain_F.string2Config(ComboBox1.Text, BigConfig_2500, 5, 10)
            HGM9800NMain_F.string2Config(ComboBox6.Text, BigConfig_2500, 20, 10)
            HGM9800NMain_F.string2Config(ComboBox11.Text, BigConfig_2500, 35, 10)
            HGM9800NMain_F.string2Config(ComboBox16.Text, BigConfig_2500, 50, 10)

            HGM9800NMain_F.string2Config(ComboBox21.Text, BigConfig_2500, 65, 10)
            HGM9800NMain_F.string2Config(ComboBox26.Text, BigConfig_2500, 80, 10)
            HGM9800NMain_F.string2Config(ComboBox31.Text, BigConfig_2500, 95, 10)
            HGM9800NMain_F.string2Config(ComboBox36.Text, BigConfig_2500, 110, 10)


        Catch ex As Exception
            ' Nothing is rolled back, so entries written before the exception stay updated and the
            ' later ones keep their old values.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub


    ''' <summary>
    ''' Picks captions and the name boxes' typing limit from the global Language, and any value
    ''' other than _CH or _TW falls into the English branch. It touches only captions and limits, so
    ''' calling it again changes the texts without disturbing any loaded value.
    ''' </summary>
    Public Sub Linguister()
        If (Language = _Language._CH) Then
            _Frame2_16.Text = "开关量输入口设置"
            ' Label1, 2, 4, 6, 8, 10, 25 and 29 are the delay captions of inputs 1 to 8, the same
            ' labels the function handlers hide.
            Label1.Text = "延时"
            Label2.Text = "延时"
            Label4.Text = "延时"
            Label6.Text = "延时"

            Label8.Text = "延时"
            Label10.Text = "延时"
            Label25.Text = "延时"
            Label29.Text = "延时"

            ' Chinese captions cap a name at 10 typed characters and the English branch at 20.
            ' MaxLength limits only what the user types, not Text assigned by ReadValue.
            ComboBox1.MaxLength = 10
            ComboBox6.MaxLength = 10
            ComboBox11.MaxLength = 10
            ComboBox16.MaxLength = 10

            ComboBox21.MaxLength = 10
            ComboBox26.MaxLength = 10
            ComboBox31.MaxLength = 10
            ComboBox36.MaxLength = 10

        ElseIf (Language = _Language._TW) Then
            _Frame2_16.Text = "開關量輸入口設置"
            Label1.Text = "延時"
            Label2.Text = "延時"
            Label4.Text = "延時"
            Label6.Text = "延時"

            Label8.Text = "延時"
            Label10.Text = "延時"
            Label25.Text = "延時"
            Label29.Text = "延時"

            ComboBox1.MaxLength = 10
            ComboBox6.MaxLength = 10
            ComboBox11.MaxLength = 10
            ComboBox16.MaxLength = 10

            ComboBox21.MaxLength = 10
            ComboBox26.MaxLength = 10
            ComboBox31.MaxLength = 10
            ComboBox36.MaxLength = 10

        Else
            _Frame2_16.Text = "Digit Inputs"
            Label1.Text = "Input delay"
            Label2.Text = "Input delay"
            Label4.Text = "Input delay"
            Label6.Text = "Input delay"

            Label8.Text = "Input delay"
            Label10.Text = "Input delay"
            Label25.Text = "Input delay"
            Label29.Text = "Input delay"

            ComboBox1.MaxLength = 20
            ComboBox6.MaxLength = 20
            ComboBox11.MaxLength = 20
            ComboBox16.MaxLength = 20

            ComboBox21.MaxLength = 20
            ComboBox26.MaxLength = 20
            ComboBox31.MaxLength = 20
            ComboBox36.MaxLength = 20

        End If


    End Sub

    ''' <summary>
    ''' Handler for input 1's function combo; the seven handlers after it follow the same pattern
    ''' with their own controls. JC_ITEM runs first and may revert the selection, which raises this
    ''' event again, so the visibility set below matches the index that is finally kept.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        JC_ITEM(ComboBox2)

        ' Any index above 0 hides the delay caption and its seconds label, the track bar, the name
        ' box, the range and action combos and Label18. Index 0, or no selection (−1), shows them
        ' all. Hidden controls keep their values, and WriteValue still saves them.
        If ComboBox2.SelectedIndex > 0 Then
            Label1.Visible = False
            Label19.Visible = False
            TrackBar1.Visible = False
            ComboBox1.Visible = False
            ComboBox4.Visible = False
            ComboBox5.Visible = False
            Label18.Visible = False
        Else
            Label1.Visible = True
            Label19.Visible = True
            TrackBar1.Visible = True
            ComboBox1.Visible = True
            ComboBox4.Visible = True
            ComboBox5.Visible = True
            Label18.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Input 2: delay caption Label2, seconds label Label3, TrackBar2, name ComboBox6, range
    ''' ComboBox9, action ComboBox10 and Label20.
    ''' </summary>
    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox7.SelectedIndexChanged
        JC_ITEM(ComboBox7)

        If ComboBox7.SelectedIndex > 0 Then
            Label2.Visible = False
            Label3.Visible = False
            TrackBar2.Visible = False
            ComboBox6.Visible = False
            ComboBox9.Visible = False
            ComboBox10.Visible = False
            Label20.Visible = False
        Else
            Label2.Visible = True
            Label3.Visible = True
            TrackBar2.Visible = True
            ComboBox6.Visible = True
            ComboBox9.Visible = True
            ComboBox10.Visible = True
            Label20.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Input 3: Label4 and seconds label Label5, TrackBar3, ComboBox11, 14 and 15, and Label21.
    ''' </summary>
    Private Sub ComboBox12_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox12.SelectedIndexChanged
        JC_ITEM(ComboBox12)

        If ComboBox12.SelectedIndex > 0 Then
            Label4.Visible = False
            Label5.Visible = False
            TrackBar3.Visible = False
            ComboBox11.Visible = False
            ComboBox14.Visible = False
            ComboBox15.Visible = False
            Label21.Visible = False
        Else
            Label4.Visible = True
            Label5.Visible = True
            TrackBar3.Visible = True
            ComboBox11.Visible = True
            ComboBox14.Visible = True
            ComboBox15.Visible = True
            Label21.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Input 4: Label6 and seconds label Label7, TrackBar4, ComboBox16, 19 and 20, and Label22.
    ''' </summary>
    Private Sub ComboBox17_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox17.SelectedIndexChanged
        JC_ITEM(ComboBox17)

        If ComboBox17.SelectedIndex > 0 Then
            Label6.Visible = False
            Label7.Visible = False
            TrackBar4.Visible = False
            ComboBox16.Visible = False
            ComboBox19.Visible = False
            ComboBox20.Visible = False
            Label22.Visible = False
        Else
            Label6.Visible = True
            Label7.Visible = True
            TrackBar4.Visible = True
            ComboBox16.Visible = True
            ComboBox19.Visible = True
            ComboBox20.Visible = True
            Label22.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Input 5: Label8 and seconds label Label9, TrackBar5, ComboBox21, 24 and 25, and Label23.
    ''' </summary>
    Private Sub ComboBox22_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox22.SelectedIndexChanged
        JC_ITEM(ComboBox22)

        If ComboBox22.SelectedIndex > 0 Then
            Label8.Visible = False
            Label9.Visible = False
            TrackBar5.Visible = False
            ComboBox21.Visible = False
            ComboBox24.Visible = False
            ComboBox25.Visible = False
            Label23.Visible = False
        Else
            Label8.Visible = True
            Label9.Visible = True
            TrackBar5.Visible = True
            ComboBox21.Visible = True
            ComboBox24.Visible = True
            ComboBox25.Visible = True
            Label23.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Input 6: Label10 and seconds label Label11, TrackBar6, ComboBox26, 29 and 30, and Label24.
    ''' </summary>
    Private Sub ComboBox27_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox27.SelectedIndexChanged
        JC_ITEM(ComboBox27)

        If ComboBox27.SelectedIndex > 0 Then
            Label10.Visible = False
            Label11.Visible = False
            TrackBar6.Visible = False
            ComboBox26.Visible = False
            ComboBox29.Visible = False
            ComboBox30.Visible = False
            Label24.Visible = False
        Else
            Label10.Visible = True
            Label11.Visible = True
            TrackBar6.Visible = True
            ComboBox26.Visible = True
            ComboBox29.Visible = True
            ComboBox30.Visible = True
            Label24.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Input 7 breaks the label numbering: delay caption Label25, seconds label Label27, extra
    ''' Label26, with TrackBar7 and ComboBox31, 34 and 35.
    ''' </summary>
    Private Sub ComboBox32_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox32.SelectedIndexChanged
        JC_ITEM(ComboBox32)

        If ComboBox32.SelectedIndex > 0 Then
            Label25.Visible = False
            Label27.Visible = False
            TrackBar7.Visible = False
            ComboBox31.Visible = False
            ComboBox34.Visible = False
            ComboBox35.Visible = False
            Label26.Visible = False
        Else
            Label25.Visible = True
            Label27.Visible = True
            TrackBar7.Visible = True
            ComboBox31.Visible = True
            ComboBox34.Visible = True
            ComboBox35.Visible = True
            Label26.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Input 8: delay caption Label29, seconds label Label31, extra Label30, with TrackBar8 and
    ''' ComboBox36, 39 and 40.
    ''' </summary>
    Private Sub ComboBox37_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox37.SelectedIndexChanged
        JC_ITEM(ComboBox37)

        If ComboBox37.SelectedIndex > 0 Then
            Label29.Visible = False
            Label31.Visible = False
            TrackBar8.Visible = False
            ComboBox36.Visible = False
            ComboBox39.Visible = False
            ComboBox40.Visible = False
            Label30.Visible = False
        Else
            Label29.Visible = True
            Label31.Visible = True
            TrackBar8.Visible = True
            ComboBox36.Visible = True
            ComboBox39.Visible = True
            ComboBox40.Visible = True
            Label30.Visible = True
        End If

    End Sub


    ''' <summary>
    ''' Checks one function combo against the other seven and records its accepted index in Tag. A
    ''' clash counts only when the shared index is above 0, so 0 and −1 may repeat freely. On a
    ''' clash it warns, naming the other input with a 1-based number, and restores the index held in
    ''' Tag. That restore raises SelectedIndexChanged again and re-runs this check with the old
    ''' value.
    ''' </summary>
    Private Sub JC_ITEM(ByVal ComBox1 As ComboBox)
        Dim i As Byte
        Dim j As Byte
        ' The array order sets the numbering used in the warning: position j is input j + 1.
        Dim allComb(7) As ComboBox
        allComb(0) = ComboBox2
        allComb(1) = ComboBox7
        allComb(2) = ComboBox12
        allComb(3) = ComboBox17
        allComb(4) = ComboBox22
        allComb(5) = ComboBox27
        allComb(6) = ComboBox32
        allComb(7) = ComboBox37


        ' Finds the caller's position; i keeps that value after Exit For and is used below to skip
        ' comparing the box with itself.
        For i = 0 To allComb.Length - 1
            If allComb(i) Is ComBox1 Then ' 是否相同
                Exit For
            End If
        Next i

        For j = 0 To allComb.Length - 1

            If i = j Then

            Else
                ' Example: input 1 holds 4 and the user picks 4 on input 3. At j = 0 the indices
                ' match, the warning names input 1, and input 3 goes back to its Tag.
                If ((ComBox1.SelectedIndex = allComb(j).SelectedIndex)) Then
                    If ComBox1.SelectedIndex > 0 Then
                        MsgBox(Info(ParaSet_9800N.info_Text.同样的设置已经存在输入口) & " " & j + 1, MsgBoxStyle.Exclamation, Info(ParaSet_9800N.info_Text.警告))
                        ' Tag holds the last index this method accepted for the box. The nested
                        ' event triggered here checks that old value again and stores it in Tag.
                        ComBox1.SelectedIndex = ComBox1.Tag
                        ' Leaving here keeps the rejected index out of Tag.
                        Exit Sub
                    End If
                End If
            End If
        Next
        ' Reached only when no clash was found, so Tag holds the latest accepted index for a later
        ' revert to return to.
        ComBox1.Tag = ComBox1.SelectedIndex
    End Sub

    ''' <summary>
    ''' Handles both ValueChanged and Scroll, so loading a value and dragging both refresh the
    ''' label. The stored unit is tenths of a second: Value 25 shows "2.5s" and Value 0 shows
    ''' "0.0s".
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged, TrackBar1.Scroll
        Label19.Text = Format(TrackBar1.Value / 10, "0.0") & "s"
    End Sub

    ''' <summary>
    ''' Input 2's delay, shown in Label3 with the same tenths-to-seconds rule.
    ''' </summary>
    Private Sub TrackBar2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.ValueChanged, TrackBar2.Scroll
        Label3.Text = Format(TrackBar2.Value / 10, "0.0") & "s"
    End Sub

    ''' <summary>
    ''' Input 3's delay, shown in Label5.
    ''' </summary>
    Private Sub TrackBar3_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar3.ValueChanged, TrackBar3.Scroll
        Label5.Text = Format(TrackBar3.Value / 10, "0.0") & "s"
    End Sub

    ''' <summary>
    ''' Input 4's delay, shown in Label7.
    ''' </summary>
    Private Sub TrackBar4_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar4.ValueChanged, TrackBar4.Scroll
        Label7.Text = Format(TrackBar4.Value / 10, "0.0") & "s"
    End Sub

    ''' <summary>
    ''' Input 5's delay, shown in Label9.
    ''' </summary>
    Private Sub TrackBar5_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar5.ValueChanged, TrackBar5.Scroll
        Label9.Text = Format(TrackBar5.Value / 10, "0.0") & "s"
    End Sub

    ''' <summary>
    ''' Input 6's delay, shown in Label11.
    ''' </summary>
    Private Sub TrackBar6_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar6.ValueChanged, TrackBar6.Scroll
        Label11.Text = Format(TrackBar6.Value / 10, "0.0") & "s"
    End Sub

    ''' <summary>
    ''' Input 7's delay, shown in Label27, the label its function handler hides.
    ''' </summary>
    Private Sub TrackBar7_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar7.ValueChanged, TrackBar7.Scroll
        Label27.Text = Format(TrackBar7.Value / 10, "0.0") & "s"
    End Sub

    ''' <summary>
    ''' Input 8's delay, shown in Label31, the label its function handler hides.
    ''' </summary>
    Private Sub TrackBar8_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar8.ValueChanged, TrackBar8.Scroll
        Label31.Text = Format(TrackBar8.Value / 10, "0.0") & "s"
    End Sub
End Class
