''' <summary>
''' Edits engine settings held in the shared array Define.IndataConfig, at indices 39 to 42, 72 to
''' 76 and 2463, through a form of track bars, numeric boxes, labels and check boxes. ReadValue
''' copies stored values into the controls on load, and again whenever Enabled changes while
''' Define.ReadWriteFlag is true. WriteValue copies them back when that flag is false and when the
''' form closes. Each track bar and its numeric box mirror each other through paired handlers. Three
''' check boxes are packed into one code, 0 to 6, stored at index 73: startIndex builds the code
''' from the boxes and selectCheck rebuilds the boxes from it.
''' </summary>
Public Class Frm_Engine
    ''' <summary>
    ''' Holds the check-box code that WriteValue stores at index 73; startIndex recomputes it each
    ''' time one of the three boxes changes, and leaves it unchanged when none is checked.
    ''' </summary>
    Dim sucessIndex As Integer
    Private Sub Frm_Engine_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Define.ReadWriteFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub
    Private Sub Frm_Engine_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Makes sure at least one of the three boxes is checked before the final write. Checking
        ' CheckBox6 here runs startIndex, so the stored code becomes 0.
        If CheckBox6.Checked = False And CheckBox10.Checked = False And CheckBox9.Checked = False Then CheckBox6.Checked = True
        WriteValue()
    End Sub
    Private Sub Frm_Engine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo box sits on top of NumericUpDown1's column.
        ComboBox1.Left = NumericUpDown1.Left
        ' Only the two MPU(CAN) models use the TrackBar3 and NumericUpDown8 setting; for all other
        ' models its controls are hidden, and ReadValue and WriteValue skip index 2463.
        If (Define.InitValue(0) = "HGM9310MPU(CAN)") Or (Define.InitValue(0) = "HGM9320MPU(CAN)") Then
        Else
            Label15.Visible = False
            NumericUpDown8.Visible = False
            Label14.Visible = False
            TrackBar3.Visible = False
            Label16.Visible = False
            Label17.Visible = False
        End If
        ' Chooses the engine-type list by the value of InitValue(1) (0, 2 or anything else) and by
        ' model family. The list must be filled before ReadValue sets SelectedIndex from index 39,
        ' or that assignment throws.
        If CDbl(Define.InitValue(1)) = 0 Then
            If Define.InitValue(0) = "HGM9510" Or Define.InitValue(0) = "HGM9520" Or Define.InitValue(0) = "HGM9530" Or Define.InitValue(0) = "HGM9540" Then
                ComboBox1.Items.AddRange(ParaSet.EngineType_HGM9500_C)
            ElseIf (Define.InitValue(0) = "HGM9310MPU(CAN)") Or (Define.InitValue(0) = "HGM9320MPU(CAN)") Then
                ComboBox1.Items.AddRange(ParaSet.EngineType_HGM9300MPU_C)
            Else
                ComboBox1.Items.AddRange(ParaSet.EngineType_C)
            End If
        ElseIf CDbl(Define.InitValue(1)) = 2 Then
            If Define.InitValue(0) = "HGM9510" Or Define.InitValue(0) = "HGM9520" Or Define.InitValue(0) = "HGM9530" Or Define.InitValue(0) = "HGM9540" Then
                ComboBox1.Items.AddRange(ParaSet.EngineType_HGM9500_TW)
            ElseIf (Define.InitValue(0) = "HGM9310MPU(CAN)") Or (Define.InitValue(0) = "HGM9320MPU(CAN)") Then
                ComboBox1.Items.AddRange(ParaSet.EngineType_HGM9300MPU_TW)
            Else
                ComboBox1.Items.AddRange(ParaSet.EngineType_TW)
            End If
        Else
            If Define.InitValue(0) = "HGM9510" Or Define.InitValue(0) = "HGM9520" Or Define.InitValue(0) = "HGM9530" Or Define.InitValue(0) = "HGM9540" Then
                ComboBox1.Items.AddRange(ParaSet.EngineType_HGM9500_E)
            ElseIf (Define.InitValue(0) = "HGM9310MPU(CAN)") Or (Define.InitValue(0) = "HGM9320MPU(CAN)") Then
                ComboBox1.Items.AddRange(ParaSet.EngineType_HGM9300MPU_E)
            Else
                ComboBox1.Items.AddRange(ParaSet.EngineType_E)
            End If
        End If

        Common.SetCombobox_DroplistWidth(ComboBox1)
        ' ReadValue runs selectCheck, which sets sucessIndex through the check-box handlers, so
        ' the code is valid before any write.
        ReadValue()
        CheckBox1.Checked = Define.SpeedFlag
        NumericUpDown1.Enabled = CheckBox1.Checked
        NumericUpDown6.Enabled = CheckBox1.Checked

        Label7.Enabled = CheckBox6.Checked
        Label74.Enabled = CheckBox6.Checked
        TrackBar24.Enabled = CheckBox6.Checked
        Label9.Enabled = CheckBox6.Checked
        NumericUpDown5.Enabled = CheckBox6.Checked

        Label8.Enabled = CheckBox9.Checked
        Label75.Enabled = CheckBox9.Checked
        TrackBar25.Enabled = CheckBox9.Checked
        Label10.Enabled = CheckBox9.Checked
        NumericUpDown6.Enabled = CheckBox9.Checked


        Label13.Enabled = CheckBox10.Checked
        Label76.Enabled = CheckBox10.Checked
        TrackBar26.Enabled = CheckBox10.Checked
        Label12.Enabled = CheckBox10.Checked
        NumericUpDown7.Enabled = CheckBox10.Checked
        ' For HGM9120 the engine type is forced to the first list entry and locked, whatever index
        ' 39 held.
        If Define.InitValue(0) = "HGM9120" Then
            ComboBox1.Enabled = False
            ComboBox1.SelectedIndex = 0
        Else
            ComboBox1.Enabled = True
        End If
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        NumericUpDown5.Enabled = CheckBox6.Checked

        Label7.Enabled = CheckBox6.Checked
        Label74.Enabled = CheckBox6.Checked
        TrackBar24.Enabled = CheckBox6.Checked
        Label9.Enabled = CheckBox6.Checked

        ' Recomputes the stored code after every toggle. selectCheck and CheckBox1_Click also pass
        ' through here when they set the boxes.
        startIndex()
    End Sub
    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        NumericUpDown6.Enabled = CheckBox9.Checked

        Label8.Enabled = CheckBox9.Checked
        Label75.Enabled = CheckBox9.Checked
        TrackBar25.Enabled = CheckBox9.Checked
        Label10.Enabled = CheckBox9.Checked
        startIndex()
    End Sub
    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        NumericUpDown7.Enabled = CheckBox10.Checked

        Label13.Enabled = CheckBox10.Checked
        Label76.Enabled = CheckBox10.Checked
        TrackBar26.Enabled = CheckBox10.Checked
        Label12.Enabled = CheckBox10.Checked
        startIndex()
    End Sub

    Private Sub ReadValue()
        Try
            ' Track-bar and numeric-box assignments throw if a stored value is outside the
            ' control's range. The catch then shows one message, and every later step in the block
            ' is skipped. Only index 2463 is range-checked first.
            NumericUpDown1.Value = Define.IndataConfig(40)
            ComboBox1.SelectedIndex = Define.IndataConfig(39)
            TrackBar1.Value = Define.IndataConfig(41)
            TrackBar2.Value = Define.IndataConfig(42)
            If (Define.InitValue(0) = "HGM9310MPU(CAN)") Or (Define.InitValue(0) = "HGM9320MPU(CAN)") Then
                If Define.IndataConfig(2463) >= TrackBar3.Minimum And Define.IndataConfig(2463) <= TrackBar3.Maximum Then
                    TrackBar3.Value = Define.IndataConfig(2463)
                End If
            End If
            NumericUpDown2.Value = Define.IndataConfig(72)
            TrackBar24.Value = Define.IndataConfig(74)
            TrackBar25.Value = Define.IndataConfig(75)
            TrackBar26.Value = Define.IndataConfig(76)
            ' Must run after the track bars are set, because the enable lines below read the boxes
            ' that it sets.
            selectCheck()
            ' Frequency is IndataConfig(81) times the percentage divided by 1000. For example, 500
            ' and 90% give 45.0 Hz.
            Label9.Text = CStr(TrackBar24.Value) + "%(" + Format(Define.IndataConfig(81) * TrackBar24.Value / 1000, "0.0") + "Hz)"
            ' Speed is the rated speed from TrackBar1 times the percentage over 100, rounded by
            ' CLng. For example, 1500 r/min at 90% shows 1350 r/min.
            Label10.Text = CStr(TrackBar25.Value) + "%(" + CStr(CLng(TrackBar1.Value * TrackBar25.Value / 100)) + "r/min)"
            Label16.Text = CStr(TrackBar3.Value) + "r/min"
            Label12.Text = CStr(TrackBar26.Value) + "kPa"
            Label42.Text = CStr(TrackBar1.Value) + "r/min"
            Label44.Text = CStr(TrackBar2.Value) + "%(" + CStr(CLng(TrackBar1.Value * TrackBar2.Value / 100)) + "r/min)"
            TrackBar24.Enabled = CheckBox6.Checked
            Label9.Enabled = CheckBox6.Checked
            TrackBar25.Enabled = CheckBox9.Checked
            Label10.Enabled = CheckBox9.Checked
            TrackBar26.Enabled = CheckBox10.Checked
            Label12.Enabled = CheckBox10.Checked
        Catch ex As Exception
            MsgBox(Text + "   " + Common.Info(ParaSet.info_Text.读取配置数据错误), MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Public, so other code can save this form's settings. Index 2463 is written only for the
    ''' MPU(CAN) models, so other models leave whatever it held.
    ''' </summary>
    Public Sub WriteValue()
        Define.IndataConfig(40) = NumericUpDown1.Value
        Define.IndataConfig(39) = ComboBox1.SelectedIndex
        Define.IndataConfig(41) = TrackBar1.Value
        Define.IndataConfig(42) = TrackBar2.Value
        If (Define.InitValue(0) = "HGM9310MPU(CAN)") Or (Define.InitValue(0) = "HGM9320MPU(CAN)") Then
            Define.IndataConfig(2463) = TrackBar3.Value
        End If
        Define.IndataConfig(72) = NumericUpDown2.Value
        Define.IndataConfig(74) = TrackBar24.Value
        Define.IndataConfig(75) = TrackBar25.Value
        Define.IndataConfig(76) = TrackBar26.Value
        Define.IndataConfig(73) = sucessIndex
    End Sub

    ''' <summary>
    ''' Also handles ValueChanged, so setting the value in code mirrors it into NumericUpDown3. That
    ''' box then sets the track bar back to the same value, which raises no further event, so the
    ''' loop stops. Both speed labels derive from TrackBar1, so both are refreshed.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll, TrackBar1.ValueChanged
        NumericUpDown3.Value = TrackBar1.Value
        Label42.Text = CStr(TrackBar1.Value) + "r/min"
        Label44.Text = CStr(TrackBar2.Value) + "%(" + CStr(CLng(TrackBar1.Value * TrackBar2.Value / 100)) + "r/min)"
        Label10.Text = CStr(TrackBar25.Value) + "%(" + CStr(CLng(TrackBar1.Value * TrackBar25.Value / 100)) + "r/min)"
    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll, TrackBar2.ValueChanged
        NumericUpDown4.Value = TrackBar2.Value
        Label44.Text = CStr(TrackBar2.Value) + "%(" + CStr(CLng(TrackBar1.Value * TrackBar2.Value / 100)) + "r/min)"
    End Sub
    Private Sub TrackBar3_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll, TrackBar3.ValueChanged
        NumericUpDown8.Value = TrackBar3.Value
        Label16.Text = CStr(TrackBar3.Value) + "r/min"
    End Sub
    Private Sub TrackBar24_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar24.Scroll, TrackBar24.ValueChanged
        NumericUpDown5.Value = TrackBar24.Value
        ' Same formula as in ReadValue, but with a different format string.
        Label9.Text = CStr(TrackBar24.Value) + "%(" + Format(Define.IndataConfig(81) * TrackBar24.Value / 1000, "#####.0") + "Hz)"
    End Sub

    Private Sub TrackBar25_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar25.Scroll, TrackBar25.ValueChanged
        NumericUpDown6.Value = TrackBar25.Value
        Label10.Text = CStr(TrackBar25.Value) + "%(" + CStr(CLng(TrackBar1.Value * TrackBar25.Value / 100)) + "r/min)"
    End Sub

    Private Sub TrackBar26_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar26.Scroll, TrackBar26.ValueChanged
        NumericUpDown7.Value = TrackBar26.Value
        Label12.Text = CStr(TrackBar26.Value) + "kPa"
    End Sub

    ''' <summary>
    ''' Clears all three boxes, then checks the ones matching the code at index 72+1 (index 73). If
    ''' the code is outside 0 to 6, all three stay unchecked. Each change runs startIndex, so
    ''' sucessIndex ends matching the boxes whenever at least one is checked.
    ''' </summary>
    Private Sub selectCheck()
        CheckBox9.Checked = False
        CheckBox10.Checked = False
        CheckBox6.Checked = False
        ' Decoding rule: weight CheckBox6 as 1, CheckBox9 as 2 and CheckBox10 as 4, add the
        ' weights of the checked boxes, then subtract 1. For example, code 4 is 5 minus 1, which
        ' means CheckBox10 and CheckBox6.
        Select Case Val(Define.IndataConfig(73))
            Case 0
                CheckBox6.Checked = True
            Case 1
                CheckBox9.Checked = True
            Case 2
                CheckBox9.Checked = True
                CheckBox6.Checked = True
            Case 3
                CheckBox10.Checked = True
            Case 4
                CheckBox10.Checked = True
                CheckBox6.Checked = True
            Case 5
                CheckBox10.Checked = True
                CheckBox9.Checked = True
            Case 6
                CheckBox10.Checked = True
                CheckBox9.Checked = True
                CheckBox6.Checked = True
        End Select

    End Sub

    ''' <summary>
    ''' Encodes the boxes by the same rule as selectCheck: the weighted sum minus 1. For example,
    ''' CheckBox9 alone gives 2 minus 1, which is 1. At most one condition below can be true. With
    ''' no box checked, the code keeps its previous value.
    ''' </summary>
    Private Sub startIndex()
        If (CheckBox6.Checked = True And CheckBox10.Checked = False And CheckBox9.Checked = False) Then   '0
            sucessIndex = 0
        End If
        If CheckBox9.Checked And CheckBox10.Checked = False And CheckBox6.Checked = False Then  '1
            sucessIndex = 1
        End If
        If CheckBox10.Checked And CheckBox6.Checked = False And CheckBox9.Checked = False Then '3
            sucessIndex = 3
        End If
        If CheckBox10.Checked = False And CheckBox6.Checked And CheckBox9.Checked Then   '2
            sucessIndex = 2
        End If
        If CheckBox10.Checked And CheckBox6.Checked And CheckBox9.Checked = False Then  '4
            sucessIndex = 4
        End If
        If CheckBox10.Checked And CheckBox6.Checked = False And CheckBox9.Checked Then  '5
            sucessIndex = 5
        End If
        If CheckBox9.Checked And CheckBox10.Checked And CheckBox6.Checked Then '6
            sucessIndex = 6
        End If
    End Sub

    Private Sub GroupBox11_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox11.MouseLeave
        ' Re-checks CheckBox6 when the pointer leaves the group with no box checked, so the code
        ' never depends on an empty selection.
        If CheckBox6.Checked = False And CheckBox10.Checked = False And CheckBox9.Checked = False Then CheckBox6.Checked = True
    End Sub

    Private Sub CheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.Click
        ' Stores the state in a shared flag, which Frm_Engine_Load reads to restore the box.
        Define.SpeedFlag = CheckBox1.Checked
        NumericUpDown1.Enabled = CheckBox1.Checked
        ' With the first engine type selected, CheckBox9 follows CheckBox1 and is disabled with
        ' it. Unchecking CheckBox1 therefore also removes CheckBox9 from the stored code.
        If ComboBox1.SelectedIndex = 0 Then
            CheckBox9.Checked = CheckBox1.Checked
            CheckBox9.Enabled = CheckBox1.Checked
            NumericUpDown6.Enabled = CheckBox1.Checked
        End If
    End Sub

    Private Sub MultiNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown3.ValueChanged, NumericUpDown4.ValueChanged, NumericUpDown5.ValueChanged, NumericUpDown6.ValueChanged, NumericUpDown7.ValueChanged, NumericUpDown8.ValueChanged
        ' One handler serves six boxes and picks the matching track bar by control name, so
        ' renaming a control breaks its mirror. The Decimal value converts to the track bar's
        ' Integer. The assignment throws if the box allows values outside the track bar's range.
        Dim temp As NumericUpDown = CType(sender, NumericUpDown)
        Select Case temp.Name
            Case "NumericUpDown3"
                TrackBar1.Value = NumericUpDown3.Value
            Case "NumericUpDown4"
                TrackBar2.Value = NumericUpDown4.Value
            Case "NumericUpDown5"
                TrackBar24.Value = NumericUpDown5.Value
            Case "NumericUpDown6"
                TrackBar25.Value = NumericUpDown6.Value
            Case "NumericUpDown7"
                TrackBar26.Value = NumericUpDown7.Value
            Case "NumericUpDown8"
                TrackBar3.Value = NumericUpDown8.Value
        End Select
    End Sub

End Class
