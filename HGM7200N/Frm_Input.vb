' Edits the settings of seven digital input ports by copying values between the form's controls
' and the shared Define_7200N.BigConfig_2500.ConfigList and Define_7200N.Config_string. Each port
' uses five list slots spaced 15 apart: port n (1 to 7) starts at base 15*(n-1). Offset 0 is the
' kind box, 1 the auxiliary box, 2 the range box, 3 the action box and 4 the delay trackbar. Load
' fills the item lists, sets captions and then reads values in. The form writes its values back
' when it closes, and on re-enabling it either reads or writes depending on
' Define_7200N.ReadValueFlag. Kind boxes are kept unique through JC_ITEM, and choosing a kind
' other than index 0 hides the rest of that port's row.
Imports NorleNix.Common

Friend Class Frm_Input


    ''' <summary>
    ''' Acts only when the form becomes enabled; disabling it does nothing. The shared flag picks
    ''' the direction: True refreshes the controls from the config list, and False pushes the
    ''' current control values into it.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If Define_7200N.ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing always writes back, so edits reach the shared config even if the form is never
    ''' re-enabled. Any failure is reported inside WriteValue and does not stop the close.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    ''' <summary>
    ''' Item lists must be filled before ReadValue runs, because ReadValue sets SelectedIndex values
    ''' that must fall within each box's item count. Otherwise the assignment throws and ReadValue
    ''' reports an error.
    ''' </summary>
    Private Sub Frm_Mains_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Kind boxes for ports 1 to 7 (slot offset 0). Each AddComboItem call receives three item
        ' sets for the same list.
        Common_7200N.AddComboItem(ComboBox2, ParaSet_7200N.Input_20_C, ParaSet_7200N.Input_20_TW, ParaSet_7200N.Input_20_E)
        Common_7200N.AddComboItem(ComboBox7, ParaSet_7200N.Input_20_C, ParaSet_7200N.Input_20_TW, ParaSet_7200N.Input_20_E)
        Common_7200N.AddComboItem(ComboBox12, ParaSet_7200N.Input_20_C, ParaSet_7200N.Input_20_TW, ParaSet_7200N.Input_20_E)
        Common_7200N.AddComboItem(ComboBox17, ParaSet_7200N.Input_20_C, ParaSet_7200N.Input_20_TW, ParaSet_7200N.Input_20_E)
        Common_7200N.AddComboItem(ComboBox22, ParaSet_7200N.Input_20_C, ParaSet_7200N.Input_20_TW, ParaSet_7200N.Input_20_E)
        Common_7200N.AddComboItem(ComboBox27, ParaSet_7200N.Input_20_C, ParaSet_7200N.Input_20_TW, ParaSet_7200N.Input_20_E)
        Common_7200N.AddComboItem(ComboBox32, ParaSet_7200N.Input_20_C, ParaSet_7200N.Input_20_TW, ParaSet_7200N.Input_20_E)

        ' Auxiliary boxes for ports 1 to 7 (slot offset 1).
        Common_7200N.AddComboItem(ComboBox3, ParaSet_7200N.InputAv_C, ParaSet_7200N.InputAv_TW, ParaSet_7200N.InputAv_E)
        Common_7200N.AddComboItem(ComboBox8, ParaSet_7200N.InputAv_C, ParaSet_7200N.InputAv_TW, ParaSet_7200N.InputAv_E)
        Common_7200N.AddComboItem(ComboBox13, ParaSet_7200N.InputAv_C, ParaSet_7200N.InputAv_TW, ParaSet_7200N.InputAv_E)
        Common_7200N.AddComboItem(ComboBox18, ParaSet_7200N.InputAv_C, ParaSet_7200N.InputAv_TW, ParaSet_7200N.InputAv_E)
        Common_7200N.AddComboItem(ComboBox23, ParaSet_7200N.InputAv_C, ParaSet_7200N.InputAv_TW, ParaSet_7200N.InputAv_E)
        Common_7200N.AddComboItem(ComboBox28, ParaSet_7200N.InputAv_C, ParaSet_7200N.InputAv_TW, ParaSet_7200N.InputAv_E)
        Common_7200N.AddComboItem(ComboBox33, ParaSet_7200N.InputAv_C, ParaSet_7200N.InputAv_TW, ParaSet_7200N.InputAv_E)

        ' Action boxes for ports 1 to 7 (slot offset 3).
        Common_7200N.AddComboItem(ComboBox5, ParaSet_7200N.Action_C, ParaSet_7200N.Action_TW, ParaSet_7200N.Action_E)
        Common_7200N.AddComboItem(ComboBox10, ParaSet_7200N.Action_C, ParaSet_7200N.Action_TW, ParaSet_7200N.Action_E)
        Common_7200N.AddComboItem(ComboBox15, ParaSet_7200N.Action_C, ParaSet_7200N.Action_TW, ParaSet_7200N.Action_E)
        Common_7200N.AddComboItem(ComboBox20, ParaSet_7200N.Action_C, ParaSet_7200N.Action_TW, ParaSet_7200N.Action_E)
        Common_7200N.AddComboItem(ComboBox25, ParaSet_7200N.Action_C, ParaSet_7200N.Action_TW, ParaSet_7200N.Action_E)
        Common_7200N.AddComboItem(ComboBox30, ParaSet_7200N.Action_C, ParaSet_7200N.Action_TW, ParaSet_7200N.Action_E)
        Common_7200N.AddComboItem(ComboBox35, ParaSet_7200N.Action_C, ParaSet_7200N.Action_TW, ParaSet_7200N.Action_E)

        ' Range boxes for ports 1 to 7 (slot offset 2).
        Common_7200N.AddComboItem(ComboBox4, ParaSet_7200N.InputRanage_C, ParaSet_7200N.InputRanage_TW, ParaSet_7200N.InputRanage_E)
        Common_7200N.AddComboItem(ComboBox9, ParaSet_7200N.InputRanage_C, ParaSet_7200N.InputRanage_TW, ParaSet_7200N.InputRanage_E)
        Common_7200N.AddComboItem(ComboBox14, ParaSet_7200N.InputRanage_C, ParaSet_7200N.InputRanage_TW, ParaSet_7200N.InputRanage_E)
        Common_7200N.AddComboItem(ComboBox19, ParaSet_7200N.InputRanage_C, ParaSet_7200N.InputRanage_TW, ParaSet_7200N.InputRanage_E)
        Common_7200N.AddComboItem(ComboBox24, ParaSet_7200N.InputRanage_C, ParaSet_7200N.InputRanage_TW, ParaSet_7200N.InputRanage_E)
        Common_7200N.AddComboItem(ComboBox29, ParaSet_7200N.InputRanage_C, ParaSet_7200N.InputRanage_TW, ParaSet_7200N.InputRanage_E)
        Common_7200N.AddComboItem(ComboBox34, ParaSet_7200N.InputRanage_C, ParaSet_7200N.InputRanage_TW, ParaSet_7200N.InputRanage_E)
        Call Linguister()

        ' Loading the kind boxes here raises their SelectedIndexChanged handlers, so the duplicate
        ' check and the row visibility are applied as part of the first load.
        ReadValue()
    End Sub
    ''' <summary>
    ''' Each slot is copied inside its own Try, so one bad value does not stop the others from
    ''' loading. Only the text of the last failure is kept, and all failures together produce a
    ''' single message at the end. For example, if slot 4 holds a value above TrackBar1.Maximum,
    ''' TrackBar1 keeps its old value while ports 2 to 7 still load.
    ''' </summary>
    Private Sub ReadValue()
        Dim iError As Boolean = False
        Dim strError As String = ""
        Try
            Try
                ' Delay trackbars use offset 4, which gives slots 4, 19, 34, 49, 64, 79 and 94.
                ' Setting Value raises ValueChanged, which refreshes the seconds label next to the
                ' bar.
                Me.TrackBar1.Value = Define_7200N.BigConfig_2500.ConfigList(4).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.TrackBar2.Value = Define_7200N.BigConfig_2500.ConfigList(19).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.TrackBar3.Value = Define_7200N.BigConfig_2500.ConfigList(34).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.TrackBar4.Value = Define_7200N.BigConfig_2500.ConfigList(49).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.TrackBar5.Value = Define_7200N.BigConfig_2500.ConfigList(64).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.TrackBar6.Value = Define_7200N.BigConfig_2500.ConfigList(79).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.TrackBar7.Value = Define_7200N.BigConfig_2500.ConfigList(94).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            'A17开关量输入端子设置(种类)
            ' Clear the kind boxes first, so the duplicate check only sees values loaded below.
            Me.ComboBox2.SelectedIndex = -1 : Me.ComboBox7.SelectedIndex = -1 : Me.ComboBox12.SelectedIndex = -1 : Me.ComboBox17.SelectedIndex = -1
            ' When a box's selection changes to -1 here, its SelectedIndexChanged handler runs.
            ' JC_ITEM then records -1 in Tag, and the port's row is shown because -1 is not
            ' greater than 0.
            Me.ComboBox22.SelectedIndex = -1 : Me.ComboBox27.SelectedIndex = -1 : Me.ComboBox32.SelectedIndex = -1
            Try
                ' Ports are loaded in order, and JC_ITEM compares each new kind against the ports
                ' already set. For example, if ports 1 and 3 both store kind 2, loading port 3
                ' shows a warning naming port 1 and reverts ComboBox12 to its Tag. WriteValue
                ' later skips a box left at -1, so slot 30 keeps its stored value.
                Me.ComboBox2.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(0).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.ComboBox7.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(15).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.ComboBox12.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(30).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.ComboBox17.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(45).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.ComboBox22.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(60).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.ComboBox27.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(75).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.ComboBox32.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(90).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            'A22辅助输入端子设置
            Try
                ' Auxiliary boxes take offset 1: slots 1, 16, 31, 46, 61, 76 and 91. These boxes
                ' are never hidden by the kind handlers.
                Me.ComboBox3.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(1).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.ComboBox8.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(16).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.ComboBox13.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(31).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.ComboBox18.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(46).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.ComboBox23.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(61).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.ComboBox28.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(76).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.ComboBox33.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(91).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try

            'A17 开关量输入动作设置
            Try
                ' Action boxes take offset 3: slots 3, 18, 33, 48, 63, 78 and 93.
                Me.ComboBox5.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(3).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.ComboBox10.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(18).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.ComboBox15.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(33).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.ComboBox20.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(48).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.ComboBox25.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(63).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.ComboBox30.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(78).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.ComboBox35.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(93).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try

            'A22 开关量输入信号选择具备 
            Try
                ' Range boxes take offset 2: slots 2, 17, 32, 47, 62, 77 and 92.
                Me.ComboBox4.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(2).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.ComboBox9.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(17).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.ComboBox14.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(32).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.ComboBox19.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(47).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.ComboBox24.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(62).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.ComboBox29.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(77).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try
            Try
                Me.ComboBox34.SelectedIndex = Define_7200N.BigConfig_2500.ConfigList(92).IndataValue
            Catch ex As Exception
                iError = True : strError = ex.ToString
            End Try

            'string
            Me.ComboBox1.Text = Define_7200N.Config_string.开关量输入口1显示字符串
            Me.ComboBox6.Text = Define_7200N.Config_string.开关量输入口2显示字符串
            Me.ComboBox11.Text = Define_7200N.Config_string.开关量输入口3显示字符串
            Me.ComboBox16.Text = Define_7200N.Config_string.开关量输入口4显示字符串
            Me.ComboBox21.Text = Define_7200N.Config_string.开关量输入口5显示字符串
            Me.ComboBox26.Text = Define_7200N.Config_string.开关量输入口6显示字符串
            Me.ComboBox31.Text = Define_7200N.Config_string.开关量输入口7显示字符串
            ' Slot errors are rethrown only after the display strings have been set. A failure in
            ' the string assignments themselves, which have no inner Try, jumps straight to the
            ' catch below.
            If iError Then Throw New Exception(strError)
        Catch ex As Exception
            ' The error is shown but not rethrown, so Load and the EnabledChanged handler carry on
            ' with whatever values did load.
            MsgBox(Me.Text & " - ReadValue() Error!" & "Please Read Config Again.", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Reverse of ReadValue, using the same slot mapping. A single Try wraps all the writes, so the
    ''' first exception stops the remaining writes and leaves the earlier slots already updated.
    ''' Combo values are written only when a selection exists, which keeps the stored value for any
    ''' box left empty.
    ''' </summary>
    Private Sub WriteValue()
        Try
            'opt param
            Define_7200N.BigConfig_2500.ConfigList(4).IndataValue = CUShort(Me.TrackBar1.Value)
            ' CUShort raises OverflowException for a value outside 0 to 65535. That would end the
            ' write at this point.
            Define_7200N.BigConfig_2500.ConfigList(19).IndataValue = CUShort(Me.TrackBar2.Value)
            Define_7200N.BigConfig_2500.ConfigList(34).IndataValue = CUShort(Me.TrackBar3.Value)
            Define_7200N.BigConfig_2500.ConfigList(49).IndataValue = CUShort(Me.TrackBar4.Value)
            Define_7200N.BigConfig_2500.ConfigList(64).IndataValue = CUShort(Me.TrackBar5.Value)
            Define_7200N.BigConfig_2500.ConfigList(79).IndataValue = CUShort(Me.TrackBar6.Value)
            Define_7200N.BigConfig_2500.ConfigList(94).IndataValue = CUShort(Me.TrackBar7.Value)
            'A17  开关量输入端子设置(种类)
            If Me.ComboBox2.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(0).IndataValue = Me.ComboBox2.SelectedIndex
            ' SelectedIndex -1 means nothing is selected, for example after a rejected duplicate
            ' during ReadValue. Skipping that case preserves the config slot instead of writing
            ' -1.
            If Me.ComboBox7.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(15).IndataValue = Me.ComboBox7.SelectedIndex
            If Me.ComboBox12.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(30).IndataValue = Me.ComboBox12.SelectedIndex
            If Me.ComboBox17.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(45).IndataValue = Me.ComboBox17.SelectedIndex
            If Me.ComboBox22.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(60).IndataValue = Me.ComboBox22.SelectedIndex
            If Me.ComboBox27.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(75).IndataValue = Me.ComboBox27.SelectedIndex
            If Me.ComboBox32.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(90).IndataValue = Me.ComboBox32.SelectedIndex

            'A22 辅助输入端子设置
            If Me.ComboBox3.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(1).IndataValue = Me.ComboBox3.SelectedIndex
            If Me.ComboBox8.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(16).IndataValue = Me.ComboBox8.SelectedIndex
            If Me.ComboBox13.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(31).IndataValue = Me.ComboBox13.SelectedIndex
            If Me.ComboBox18.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(46).IndataValue = Me.ComboBox18.SelectedIndex
            If Me.ComboBox23.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(61).IndataValue = Me.ComboBox23.SelectedIndex
            If Me.ComboBox28.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(76).IndataValue = Me.ComboBox28.SelectedIndex
            If Me.ComboBox33.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(91).IndataValue = Me.ComboBox33.SelectedIndex
            'A17 开关量输入动作设置
            If Me.ComboBox5.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(3).IndataValue = Me.ComboBox5.SelectedIndex
            If Me.ComboBox10.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(18).IndataValue = Me.ComboBox10.SelectedIndex
            If Me.ComboBox15.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(33).IndataValue = Me.ComboBox15.SelectedIndex
            If Me.ComboBox20.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(48).IndataValue = Me.ComboBox20.SelectedIndex
            If Me.ComboBox25.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(63).IndataValue = Me.ComboBox25.SelectedIndex
            If Me.ComboBox30.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(78).IndataValue = Me.ComboBox30.SelectedIndex
            If Me.ComboBox35.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(93).IndataValue = Me.ComboBox35.SelectedIndex

            'A22 开关量输入信号选择具备 
            If Me.ComboBox4.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(2).IndataValue = Me.ComboBox4.SelectedIndex
            If Me.ComboBox9.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(17).IndataValue = Me.ComboBox9.SelectedIndex
            If Me.ComboBox14.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(32).IndataValue = Me.ComboBox14.SelectedIndex
            If Me.ComboBox19.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(47).IndataValue = Me.ComboBox19.SelectedIndex
            If Me.ComboBox24.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(62).IndataValue = Me.ComboBox24.SelectedIndex
            If Me.ComboBox29.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(77).IndataValue = Me.ComboBox29.SelectedIndex
            If Me.ComboBox34.SelectedIndex >= 0 Then Define_7200N.BigConfig_2500.ConfigList(92).IndataValue = Me.ComboBox34.SelectedIndex

            'string
            Define_7200N.Config_string.开关量输入口1显示字符串 = LTrim(Me.ComboBox1.Text)
            ' LTrim removes only leading spaces. Trailing spaces are stored as typed.
            Define_7200N.Config_string.开关量输入口2显示字符串 = LTrim(Me.ComboBox6.Text)
            Define_7200N.Config_string.开关量输入口3显示字符串 = LTrim(Me.ComboBox11.Text)
            Define_7200N.Config_string.开关量输入口4显示字符串 = LTrim(Me.ComboBox16.Text)
            Define_7200N.Config_string.开关量输入口5显示字符串 = LTrim(Me.ComboBox21.Text)
            Define_7200N.Config_string.开关量输入口6显示字符串 = LTrim(Me.ComboBox26.Text)
            Define_7200N.Config_string.开关量输入口7显示字符串 = LTrim(Me.ComboBox31.Text)
        Catch ex As Exception
            ' Reports the failure without rolling back slots that were already written.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the frame caption and the seven delay captions (Label1, 2, 4, 6, 8, 10 and 25, each
    ''' hidden together with its port's trackbar) according to Language. All three branches set the
    ''' same MaxLength of 20 on the display-string boxes.
    ''' </summary>
    Public Sub Linguister()
        ' Language comes from the imported NorleNix.Common namespace. Any value other than Chinese
        ' or Taiwanese falls through to the English captions.
        If Language = NorleNix.Common._Language.Chinese Then
            Me._Frame2_16.Text = "开关量输入口设置"
            Me.Label1.Text = "延时"
            Me.Label2.Text = "延时"
            Me.Label4.Text = "延时"
            Me.Label6.Text = "延时"
            Me.Label8.Text = "延时"
            Me.Label10.Text = "延时"
            Me.Label25.Text = "延时"

            ' MaxLength caps the characters the user can type. The shared TextChanged handler also
            ' passes this same limit of 20 to Common_7200N.ChkTxtMaxByte.
            Me.ComboBox1.MaxLength = 20
            Me.ComboBox6.MaxLength = 20
            Me.ComboBox11.MaxLength = 20
            Me.ComboBox16.MaxLength = 20
            Me.ComboBox21.MaxLength = 20
            Me.ComboBox26.MaxLength = 20
            Me.ComboBox31.MaxLength = 20

        ElseIf Language = NorleNix.Common._Language.Taiwanese Then
            Me._Frame2_16.Text = "開關量輸入口設置"
            Me.Label1.Text = "延時"
            Me.Label2.Text = "延時"
            Me.Label4.Text = "延時"
            Me.Label6.Text = "延時"
            Me.Label8.Text = "延時"
            Me.Label10.Text = "延時"
            Me.Label25.Text = "延時"

            Me.ComboBox1.MaxLength = 20
            Me.ComboBox6.MaxLength = 20
            Me.ComboBox11.MaxLength = 20
            Me.ComboBox16.MaxLength = 20
            Me.ComboBox21.MaxLength = 20
            Me.ComboBox26.MaxLength = 20
            Me.ComboBox31.MaxLength = 20
        Else
            Me._Frame2_16.Text = "Digital Inputs"
            Me.Label1.Text = "Input Delay"
            Me.Label2.Text = "Input Delay"
            Me.Label4.Text = "Input Delay"
            Me.Label6.Text = "Input Delay"
            Me.Label8.Text = "Input Delay"
            Me.Label10.Text = "Input Delay"
            Me.Label25.Text = "Input Delay"

            Me.ComboBox1.MaxLength = 20
            Me.ComboBox6.MaxLength = 20
            Me.ComboBox11.MaxLength = 20
            Me.ComboBox16.MaxLength = 20
            Me.ComboBox21.MaxLength = 20
            Me.ComboBox26.MaxLength = 20
            Me.ComboBox31.MaxLength = 20
        End If
    End Sub
    'A17开关量输入端子设置(种类)
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' JC_ITEM runs first and may put the selection back, so the visibility test below sees the
        ' accepted index. Index 0 or -1 shows the port's delay caption, delay value label,
        ' trackbar, display-string box, range box, action box and Label18. Any higher index hides
        ' all of them; the auxiliary box stays visible either way.
        Call JC_ITEM(ComboBox2)
        ' For example, choosing kind 2 hides port 1's row. Returning to kind 0 shows it again.
        If Me.ComboBox2.SelectedIndex > 0 Then
            Me.Label1.Visible = False
            Me.Label19.Visible = False
            Me.TrackBar1.Visible = False

            Me.ComboBox1.Visible = False
            Me.ComboBox4.Visible = False
            Me.ComboBox5.Visible = False
            Me.Label18.Visible = False

        Else
            Me.Label1.Visible = True
            Me.Label19.Visible = True
            Me.TrackBar1.Visible = True

            Me.ComboBox1.Visible = True
            Me.ComboBox4.Visible = True
            Me.ComboBox5.Visible = True
            Me.Label18.Visible = True

        End If
    End Sub
    ''' <summary>
    ''' Same rule for port 2: its kind box controls Label2, Label3, TrackBar2, ComboBox6, ComboBox9,
    ''' ComboBox10 and Label20.
    ''' </summary>
    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox7.SelectedIndexChanged
        Call JC_ITEM(ComboBox7)
        If Me.ComboBox7.SelectedIndex > 0 Then
            Me.Label2.Visible = False
            Me.Label3.Visible = False
            Me.TrackBar2.Visible = False

            Me.ComboBox6.Visible = False
            Me.ComboBox9.Visible = False
            Me.ComboBox10.Visible = False
            Me.Label20.Visible = False

        Else
            Me.Label2.Visible = True
            Me.Label3.Visible = True
            Me.TrackBar2.Visible = True

            Me.ComboBox6.Visible = True
            Me.ComboBox9.Visible = True
            Me.ComboBox10.Visible = True
            Me.Label20.Visible = True

        End If
    End Sub
    ''' <summary>
    ''' Same rule for port 3: Label4, Label5, TrackBar3, ComboBox11, ComboBox14, ComboBox15 and
    ''' Label21.
    ''' </summary>
    Private Sub ComboBox12_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox12.SelectedIndexChanged
        Call JC_ITEM(ComboBox12)
        If Me.ComboBox12.SelectedIndex > 0 Then
            Me.Label4.Visible = False
            Me.Label5.Visible = False
            Me.TrackBar3.Visible = False

            Me.ComboBox11.Visible = False
            Me.ComboBox14.Visible = False
            Me.ComboBox15.Visible = False
            Me.Label21.Visible = False

        Else
            Me.Label4.Visible = True
            Me.Label5.Visible = True
            Me.TrackBar3.Visible = True

            Me.ComboBox11.Visible = True
            Me.ComboBox14.Visible = True
            Me.ComboBox15.Visible = True
            Me.Label21.Visible = True

        End If
    End Sub
    ''' <summary>
    ''' Same rule for port 4: Label6, Label7, TrackBar4, ComboBox16, ComboBox19, ComboBox20 and
    ''' Label22.
    ''' </summary>
    Private Sub ComboBox17_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox17.SelectedIndexChanged
        Call JC_ITEM(ComboBox17)
        If Me.ComboBox17.SelectedIndex > 0 Then
            Me.Label6.Visible = False
            Me.Label7.Visible = False
            Me.TrackBar4.Visible = False

            Me.ComboBox16.Visible = False
            Me.ComboBox19.Visible = False
            Me.ComboBox20.Visible = False
            Me.Label22.Visible = False

        Else
            Me.Label6.Visible = True
            Me.Label7.Visible = True
            Me.TrackBar4.Visible = True

            Me.ComboBox16.Visible = True
            Me.ComboBox19.Visible = True
            Me.ComboBox20.Visible = True
            Me.Label22.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Same rule for port 5: Label8, Label9, TrackBar5, ComboBox21, ComboBox24, ComboBox25 and
    ''' Label23.
    ''' </summary>
    Private Sub ComboBox22_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox22.SelectedIndexChanged
        Call JC_ITEM(ComboBox22)
        If Me.ComboBox22.SelectedIndex > 0 Then
            Me.Label8.Visible = False
            Me.Label9.Visible = False
            Me.TrackBar5.Visible = False

            Me.ComboBox21.Visible = False
            Me.ComboBox24.Visible = False
            Me.ComboBox25.Visible = False
            Me.Label23.Visible = False

        Else
            Me.Label8.Visible = True
            Me.Label9.Visible = True
            Me.TrackBar5.Visible = True

            Me.ComboBox21.Visible = True
            Me.ComboBox24.Visible = True
            Me.ComboBox25.Visible = True
            Me.Label23.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Same rule for port 6: Label10, Label11, TrackBar6, ComboBox26, ComboBox29, ComboBox30 and
    ''' Label24.
    ''' </summary>
    Private Sub ComboBox27_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox27.SelectedIndexChanged
        Call JC_ITEM(ComboBox27)
        If Me.ComboBox27.SelectedIndex > 0 Then
            Me.Label10.Visible = False
            Me.Label11.Visible = False
            Me.TrackBar6.Visible = False

            Me.ComboBox26.Visible = False
            Me.ComboBox29.Visible = False
            Me.ComboBox30.Visible = False
            Me.Label24.Visible = False

        Else
            Me.Label10.Visible = True
            Me.Label11.Visible = True
            Me.TrackBar6.Visible = True

            Me.ComboBox26.Visible = True
            Me.ComboBox29.Visible = True
            Me.ComboBox30.Visible = True
            Me.Label24.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Same rule for port 7: Label25, Label27, TrackBar7, ComboBox31, ComboBox34, ComboBox35 and
    ''' Label26.
    ''' </summary>
    Private Sub ComboBox32_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox32.SelectedIndexChanged
        Call JC_ITEM(ComboBox32)
        If Me.ComboBox32.SelectedIndex > 0 Then
            Me.Label25.Visible = False
            Me.Label27.Visible = False
            Me.TrackBar7.Visible = False

            Me.ComboBox31.Visible = False
            Me.ComboBox34.Visible = False
            Me.ComboBox35.Visible = False
            Me.Label26.Visible = False

        Else
            Me.Label25.Visible = True
            Me.Label27.Visible = True
            Me.TrackBar7.Visible = True


            Me.ComboBox31.Visible = True
            Me.ComboBox34.Visible = True
            Me.ComboBox35.Visible = True
            Me.Label26.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Keeps non-zero kinds unique across the seven kind boxes. It finds the passed box's port
    ''' position, then compares its index with every other port. Index 0 is exempt, so any number of
    ''' ports may share it. Tag holds the last accepted index and serves as the value to restore
    ''' when a duplicate is rejected.
    ''' </summary>
    Private Sub JC_ITEM(ByVal ComBox1 As ComboBox)
        Dim ComBox2(6) As ComboBox, i As Byte, j As Byte
        ComBox2(0) = Me.ComboBox2 '  '开关量输入4
        ComBox2(1) = Me.ComboBox7 '  '开关量输入7
        ComBox2(2) = Me.ComboBox12 '  '开关量输入10
        ComBox2(3) = Me.ComboBox17 '  '开关量输入13
        ComBox2(4) = Me.ComboBox22 '  '开关量输入16
        ComBox2(5) = Me.ComboBox27 '  '开关量输入19
        ComBox2(6) = Me.ComboBox32 '  '开关量输入22

        ' Matching is by reference. Exit For leaves i at the matching position, so that port is
        ' excluded from the comparison below.
        For i = 0 To ComBox2.Length - 1
            If (System.Object.ReferenceEquals(ComBox1, ComBox2(i))) Then Exit For
        Next i
        For j = 0 To ComBox2.Length - 1
            ' For example, if port 2 (i = 1) picks kind 3 while port 5 (j = 4) already has kind 3,
            ' the condition is true. The warning then names port 5.
            If Not (i = j) AndAlso ComBox1.SelectedIndex = ComBox2(j).SelectedIndex AndAlso ComBox1.SelectedIndex > 0 Then
                ' The warning text comes from Common_7200N.Info with a message key. j + 1 turns
                ' the 0-based position into the 1-based port number.
                MsgBox(Common_7200N.Info(ParaSet_7200N.info_Text.同样的设置已经存在输入口) & " " & j + 1, MsgBoxStyle.Exclamation, Common_7200N.Info(ParaSet_7200N.info_Text.警告))
                ' Assigning SelectedIndex re-raises SelectedIndexChanged, which re-enters JC_ITEM
                ' with the restored value, and that nested call updates Tag. Exit Sub ends the
                ' scan so only one warning is shown per rejected choice.
                ComBox1.SelectedIndex = ComBox1.Tag : Exit Sub
            End If
        Next j
        ' Reached only when there is no conflict, so Tag always holds an accepted index.
        ComBox1.Tag = ComBox1.SelectedIndex '记忆值
    End Sub
    ''' <summary>
    ''' Trackbar units are tenths of a second: a Value of 25 shows "2.5s". Handling ValueChanged as
    ''' well as Scroll means values set in code by ReadValue also refresh the label.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged, TrackBar1.Scroll
        Me.Label19.Text = Format(TrackBar1.Value / 10, "0.0") & "s"
    End Sub
    ''' <summary>
    ''' Port 2 delay shown in Label3, same tenths-of-a-second format.
    ''' </summary>
    Private Sub TrackBar2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.ValueChanged, TrackBar2.Scroll
        Me.Label3.Text = Format(TrackBar2.Value / 10, "0.0") & "s"
    End Sub
    ''' <summary>
    ''' Port 3 delay shown in Label5.
    ''' </summary>
    Private Sub TrackBar3_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar3.ValueChanged, TrackBar3.Scroll
        Me.Label5.Text = Format(TrackBar3.Value / 10, "0.0") & "s"
    End Sub
    ''' <summary>
    ''' Port 4 delay shown in Label7.
    ''' </summary>
    Private Sub TrackBar4_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar4.ValueChanged, TrackBar4.Scroll
        Me.Label7.Text = Format(TrackBar4.Value / 10, "0.0") & "s"
    End Sub
    ''' <summary>
    ''' Port 5 delay shown in Label9.
    ''' </summary>
    Private Sub TrackBar5_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar5.ValueChanged, TrackBar5.Scroll
        Me.Label9.Text = Format(TrackBar5.Value / 10, "0.0") & "s"
    End Sub

    ''' <summary>
    ''' Port 6 delay shown in Label11.
    ''' </summary>
    Private Sub TrackBar6_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar6.ValueChanged, TrackBar6.Scroll
        Me.Label11.Text = Format(TrackBar6.Value / 10, "0.0") & "s"
    End Sub
    ''' <summary>
    ''' Port 7 delay shown in Label27.
    ''' </summary>
    Private Sub TrackBar7_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar7.ValueChanged, TrackBar7.Scroll
        Me.Label27.Text = Format(TrackBar7.Value / 10, "0.0") & "s"
    End Sub


    ''' <summary>
    ''' One handler serves all seven display-string boxes and identifies the edited box through
    ''' sender. It does nothing while the form is disabled.
    ''' </summary>
    Private Sub ComboBox31_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox31.TextChanged, ComboBox26.TextChanged, ComboBox21.TextChanged, _
                    ComboBox16.TextChanged, ComboBox11.TextChanged, ComboBox6.TextChanged, ComboBox1.TextChanged
        If Not Me.Enabled Then Exit Sub
        Dim ComboBox As ComboBox = DirectCast(sender, ComboBox)
        ' Uses the same limit of 20 that Linguister applies as MaxLength.
        Common_7200N.ChkTxtMaxByte(ComboBox, 20)
    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

    End Sub
End Class
