' Lets the user edit the settings of six numbered inputs, moving values between the shared
' IndataConfig array, the Config_string text fields and this form's controls. ReadValue copies
' stored values into the combo boxes, track bars and text boxes, and WriteValue copies them back.
' Load fills the choice lists for the language in InitValue(1) and then reads. A change of the
' Enabled state reads when ReadWriteFlag is set and writes otherwise, and closing the form always
' writes. The first three inputs also carry a function choice, which must be unique among them and
' hides that input's other controls when above 0.
Imports HGM9X00.Common
Imports HGM9X00.ParaSet

Friend Class Frm_Input_9120
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Twelve slots, indexed 0 to 11, filled once in Load from IndataConfig. No other method shown
    ''' reads them.
    ''' </summary>
    Dim selectindex(11) As Integer

    ''' <summary>
    ''' Acts as the sync point with shared state: enabling with ReadWriteFlag set reloads the form
    ''' from storage, and any other Enabled change flushes the form back to storage.
    ''' </summary>
    Private Sub Frm_Input_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If ReadWriteFlag Then
            Dim Allcom() As ComboBox = New ComboBox() {ComboBox1, ComboBox6, ComboBox11, _
                                                        ComboBox16, ComboBox21, ComboBox26}
            Dim temp_Combo As ComboBox
            ' Must run before the placeholder loop, because it overwrites every text box with its
            ' stored string, which may be empty.
            ReadValue()
            For Each temp_Combo In Allcom
                If Len(Trim(temp_Combo.Text)) = 0 Then
                    temp_Combo.Text = Info(ParaSet.info_Text.输入显示内容)
                    temp_Combo.ForeColor = Color.FromArgb(124, 124, 124)
                End If
            Next
        Else
            WriteValue()
        End If

    End Sub

    Private Sub Frm_Input_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' The list fill must finish before ReadValue, which selects items by stored index.
    ''' </summary>
    Private Sub Frm_Input_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        '--------------------     初始化comboBox的项目   ---------------------
        Dim Allcom() As ComboBox = New ComboBox() {ComboBox1, ComboBox6, ComboBox11, ComboBox16, ComboBox21, ComboBox26}
        Dim temp_Combo As ComboBox
        ' Language codes handled here: 0 selects the _C lists, 2 the _TW lists and 1 the _E lists.
        ' Only code 1 raises the text limit from 10 to 20 characters.
        If InitValue(1) = 0 Then
            ' MaxLength only limits what the user types into the six text boxes. Text set in code,
            ' such as a longer stored string, is not cut.
            ComboBox1.MaxLength = 10
            ComboBox6.MaxLength = 10
            ComboBox11.MaxLength = 10
            ComboBox16.MaxLength = 10
            ComboBox21.MaxLength = 10
            ComboBox26.MaxLength = 10

            ' Only the first three inputs have a function list. Each one gets its drop-down width
            ' set after it is filled.
            ComboBox2.Items.AddRange(CType(ConfigControl.Input_C, Object()))
            SetCombobox_DroplistWidth(ComboBox2)
            ComboBox7.Items.AddRange(CType(ConfigControl.Input_C, Object()))
            SetCombobox_DroplistWidth(ComboBox7)
            ComboBox12.Items.AddRange(CType(ConfigControl.Input_C, Object()))
            SetCombobox_DroplistWidth(ComboBox12)

            ' Seven boxes get this list. ComboBox33 is the seventh, and its value is stored at
            ' 595, the +1 slot of a seventh input block.
            ComboBox3.Items.AddRange(CType(InputAv_C, Object()))
            ComboBox8.Items.AddRange(CType(InputAv_C, Object()))
            ComboBox13.Items.AddRange(CType(InputAv_C, Object()))
            ComboBox18.Items.AddRange(CType(InputAv_C, Object()))
            ComboBox23.Items.AddRange(CType(InputAv_C, Object()))
            ComboBox28.Items.AddRange(CType(InputAv_C, Object()))
            ComboBox33.Items.AddRange(CType(InputAv_C, Object()))
            ComboBox5.Items.AddRange(CType(Action_C, Object()))
            ComboBox10.Items.AddRange(CType(Action_C, Object()))
            ComboBox15.Items.AddRange(CType(Action_C, Object()))
            ComboBox20.Items.AddRange(CType(Action_C, Object()))
            ComboBox25.Items.AddRange(CType(Action_C, Object()))
            ComboBox30.Items.AddRange(CType(Action_C, Object()))
            ComboBox4.Items.AddRange(CType(InputRanage_C, Object()))
            ComboBox9.Items.AddRange(CType(InputRanage_C, Object()))
            ComboBox14.Items.AddRange(CType(InputRanage_C, Object()))
            ComboBox19.Items.AddRange(CType(InputRanage_C, Object()))
            ComboBox24.Items.AddRange(CType(InputRanage_C, Object()))
            ComboBox29.Items.AddRange(CType(InputRanage_C, Object()))
        ElseIf InitValue(1) = 2 Then
            ComboBox1.MaxLength = 10
            ComboBox6.MaxLength = 10
            ComboBox11.MaxLength = 10
            ComboBox16.MaxLength = 10
            ComboBox21.MaxLength = 10
            ComboBox26.MaxLength = 10

            ComboBox2.Items.AddRange(CType(ConfigControl.Input_TW, Object()))
            SetCombobox_DroplistWidth(ComboBox2)
            ComboBox7.Items.AddRange(CType(ConfigControl.Input_TW, Object()))
            SetCombobox_DroplistWidth(ComboBox7)
            ComboBox12.Items.AddRange(CType(ConfigControl.Input_TW, Object()))
            SetCombobox_DroplistWidth(ComboBox12)

            ComboBox3.Items.AddRange(ParaSet.InputAv_TW)
            ComboBox8.Items.AddRange(ParaSet.InputAv_TW)
            ComboBox13.Items.AddRange(ParaSet.InputAv_TW)
            ComboBox18.Items.AddRange(ParaSet.InputAv_TW)
            ComboBox23.Items.AddRange(ParaSet.InputAv_TW)
            ComboBox28.Items.AddRange(ParaSet.InputAv_TW)
            ComboBox33.Items.AddRange(ParaSet.InputAv_TW)
            ComboBox5.Items.AddRange(ParaSet.Action_TW)
            ComboBox10.Items.AddRange(ParaSet.Action_TW)
            ComboBox15.Items.AddRange(ParaSet.Action_TW)
            ComboBox20.Items.AddRange(ParaSet.Action_TW)
            ComboBox25.Items.AddRange(ParaSet.Action_TW)
            ComboBox30.Items.AddRange(ParaSet.Action_TW)
            ComboBox4.Items.AddRange(ParaSet.InputRanage_TW)
            ComboBox9.Items.AddRange(ParaSet.InputRanage_TW)
            ComboBox14.Items.AddRange(ParaSet.InputRanage_TW)
            ComboBox19.Items.AddRange(ParaSet.InputRanage_TW)
            ComboBox24.Items.AddRange(ParaSet.InputRanage_TW)
            ComboBox29.Items.AddRange(ParaSet.InputRanage_TW)
        ElseIf InitValue(1) = 1 Then
            ComboBox1.MaxLength = 20
            ComboBox6.MaxLength = 20
            ComboBox11.MaxLength = 20
            ComboBox16.MaxLength = 20
            ComboBox21.MaxLength = 20
            ComboBox26.MaxLength = 20

            ComboBox2.Items.AddRange(CType(ConfigControl.Input_E, Object()))
            SetCombobox_DroplistWidth(ComboBox2)
            ComboBox7.Items.AddRange(CType(ConfigControl.Input_E, Object()))
            SetCombobox_DroplistWidth(ComboBox7)
            ComboBox12.Items.AddRange(CType(ConfigControl.Input_E, Object()))
            SetCombobox_DroplistWidth(ComboBox12)

            ComboBox3.Items.AddRange(ParaSet.InputAv_E)
            ComboBox8.Items.AddRange(ParaSet.InputAv_E)
            ComboBox13.Items.AddRange(ParaSet.InputAv_E)
            ComboBox18.Items.AddRange(ParaSet.InputAv_E)
            ComboBox23.Items.AddRange(ParaSet.InputAv_E)
            ComboBox28.Items.AddRange(ParaSet.InputAv_E)
            ComboBox33.Items.AddRange(ParaSet.InputAv_E)
            ComboBox5.Items.AddRange(ParaSet.Action_E)
            ComboBox10.Items.AddRange(ParaSet.Action_E)
            ComboBox15.Items.AddRange(ParaSet.Action_E)
            ComboBox20.Items.AddRange(ParaSet.Action_E)
            ComboBox25.Items.AddRange(ParaSet.Action_E)
            ComboBox30.Items.AddRange(ParaSet.Action_E)
            ComboBox4.Items.AddRange(ParaSet.InputRanage_E)
            ComboBox9.Items.AddRange(ParaSet.InputRanage_E)
            ComboBox14.Items.AddRange(ParaSet.InputRanage_E)
            ComboBox19.Items.AddRange(ParaSet.InputRanage_E)
            ComboBox24.Items.AddRange(ParaSet.InputRanage_E)
            ComboBox29.Items.AddRange(ParaSet.InputRanage_E)
        End If

        '-------------------------      赋值     ------------------------------

        ReadValue()

        Dim i As Integer
        For i = 0 To 11
            ' For i = 0 the enum member "开关量输入口1设置" is parsed, and its integer value is added to
            ' 504 to give the IndataConfig index. Enum.Parse throws if a member with that name is
            ' missing.
            selectindex(i) = IndataConfig(504 + CInt([Enum].Parse(GetType(Mod_ComProtocol.HGM7200_Config_Input), "开关量输入口" + CStr(i + 1) + "设置")))
        Next

        ' Empty text boxes get the placeholder from Info, shown in grey (124,124,124), so an unset
        ' name stays visible to the user.
        For Each temp_Combo In Allcom
            If Len(Trim(temp_Combo.Text)) = 0 Then
                temp_Combo.Text = Info(ParaSet.info_Text.输入显示内容)
                temp_Combo.ForeColor = Color.FromArgb(124, 124, 124)
            End If
        Next

    End Sub

    Private Sub ReadValue()
        ' Setting SelectedIndex raises SelectedIndexChanged, so the duplicate check and the
        ' visibility switching also run here. If the stored data already holds a clash, the
        ' warning appears and the later box is reverted. Each list must be filled before this
        ' runs, because an index at or beyond Items.Count throws. Boxes not yet reloaded are
        ' cleared to -1 first, so they never clash.
        ComboBox2.SelectedIndex = -1
        ComboBox7.SelectedIndex = -1
        ComboBox12.SelectedIndex = -1
        ' Each input uses a block of 15 registers starting at 504 + 15 × (input − 1), holding
        ' function at +0, the list at +1, range at +2, action at +3 and delay at +4. For input 3
        ' the base is 534, so the values sit at 534, 535, 536, 537 and 538.
        ComboBox2.SelectedIndex = CInt(IndataConfig(504))
        ComboBox7.SelectedIndex = CInt(IndataConfig(519))
        ComboBox12.SelectedIndex = CInt(IndataConfig(534))

        ' Input 4 has base 549, so its values start at 550; slot 549 is never touched because
        ' inputs 4 to 6 have no function box.
        ComboBox3.SelectedIndex = CInt(IndataConfig(505))
        ComboBox8.SelectedIndex = CInt(IndataConfig(520))
        ComboBox13.SelectedIndex = CInt(IndataConfig(535))
        ComboBox18.SelectedIndex = CInt(IndataConfig(550))
        ComboBox23.SelectedIndex = CInt(IndataConfig(565))
        ComboBox28.SelectedIndex = CInt(IndataConfig(580))
        ComboBox33.SelectedIndex = CInt(IndataConfig(595))

        ComboBox5.SelectedIndex = CInt(IndataConfig(507))
        ComboBox10.SelectedIndex = CInt(IndataConfig(522))
        ComboBox15.SelectedIndex = CInt(IndataConfig(537))
        ComboBox20.SelectedIndex = CInt(IndataConfig(552))
        ComboBox25.SelectedIndex = CInt(IndataConfig(567))
        ComboBox30.SelectedIndex = CInt(IndataConfig(582))

        ComboBox4.SelectedIndex = CInt(IndataConfig(506))
        ComboBox9.SelectedIndex = CInt(IndataConfig(521))
        ComboBox14.SelectedIndex = CInt(IndataConfig(536))
        ComboBox19.SelectedIndex = CInt(IndataConfig(551))
        ComboBox24.SelectedIndex = CInt(IndataConfig(566))
        ComboBox29.SelectedIndex = CInt(IndataConfig(581))

        ' TrackBar.Value throws if the stored number is outside the bar's Minimum to Maximum
        ' range.
        TrackBar1.Value = CInt(IndataConfig(508))
        TrackBar2.Value = CInt(IndataConfig(523))
        TrackBar3.Value = CInt(IndataConfig(538))
        TrackBar4.Value = CInt(IndataConfig(553))
        TrackBar5.Value = CInt(IndataConfig(568))
        TrackBar6.Value = CInt(IndataConfig(583))

        ' Only strings 1 to 6 are loaded, one per text box.
        ReadValue(ComboBox1, 1)
        ReadValue(ComboBox6, 2)
        ReadValue(ComboBox11, 3)
        ReadValue(ComboBox16, 4)
        ReadValue(ComboBox21, 5)
        ReadValue(ComboBox26, 6)

        ' The labels are set here as well as in the ValueChanged handlers, because assigning a
        ' Value equal to the current one raises no event. A value of 25 shows as "2.5s".
        Label19.Text = Format(TrackBar1.Value / 10, "0.0") + "s"
        Label3.Text = Format(TrackBar2.Value / 10, "0.0") + "s"
        Label5.Text = Format(TrackBar3.Value / 10, "0.0") + "s"
        Label7.Text = Format(TrackBar4.Value / 10, "0.0") + "s"
        Label9.Text = Format(TrackBar5.Value / 10, "0.0") + "s"
        Label11.Text = Format(TrackBar6.Value / 10, "0.0") + "s"
    End Sub

    ''' <summary>
    ''' Maps an input number from 1 to 12 to its Config_string field and puts the trimmed text into
    ''' the box. A number outside 1 to 12 leaves the box empty.
    ''' </summary>
    Private Sub ReadValue(ByRef ComBox As ComboBox, ByVal inputindex As Integer)
        Dim zfc As String
        zfc = ""
        Select Case inputindex
            Case 1
                zfc = Config_string.开关量输入口1显示字符串
            Case 2
                zfc = Config_string.开关量输入口2显示字符串
            Case 3
                zfc = Config_string.开关量输入口3显示字符串
            Case 4
                zfc = Config_string.开关量输入口4显示字符串
            Case 5
                zfc = Config_string.开关量输入口5显示字符串
            Case 6
                zfc = Config_string.开关量输入口6显示字符串
            Case 7
                zfc = Config_string.开关量输入口7显示字符串
            Case 8
                zfc = Config_string.开关量输入口8显示字符串
            Case 9
                zfc = Config_string.开关量输入口9显示字符串
            Case 10
                zfc = Config_string.开关量输入口10显示字符串
            Case 11
                zfc = Config_string.开关量输入口11显示字符串
            Case 12
                zfc = Config_string.开关量输入口12显示字符串
        End Select

        ComBox.Text = Trim(zfc)

    End Sub

    ''' <summary>
    ''' Public, so other code can flush the form's current choices into IndataConfig and
    ''' Config_string without closing it. It writes the same registers that ReadValue reads.
    ''' </summary>
    Public Sub WriteValue()
        ' The selected list position is stored as the register value, so the order of items in the
        ' language lists decides what gets stored.
        IndataConfig(504) = CUShort(ComboBox2.SelectedIndex)
        IndataConfig(519) = CUShort(ComboBox7.SelectedIndex)
        IndataConfig(534) = CUShort(ComboBox12.SelectedIndex)
        IndataConfig(505) = CUShort(ComboBox3.SelectedIndex)
        IndataConfig(520) = CUShort(ComboBox8.SelectedIndex)
        IndataConfig(535) = CUShort(ComboBox13.SelectedIndex)
        IndataConfig(550) = CUShort(ComboBox18.SelectedIndex)
        IndataConfig(565) = CUShort(ComboBox23.SelectedIndex)
        IndataConfig(580) = CUShort(ComboBox28.SelectedIndex)
        IndataConfig(595) = CUShort(ComboBox33.SelectedIndex)
        IndataConfig(507) = CUShort(ComboBox5.SelectedIndex)
        IndataConfig(522) = CUShort(ComboBox10.SelectedIndex)
        IndataConfig(537) = CUShort(ComboBox15.SelectedIndex)
        IndataConfig(552) = CUShort(ComboBox20.SelectedIndex)
        IndataConfig(567) = CUShort(ComboBox25.SelectedIndex)
        IndataConfig(582) = CUShort(ComboBox30.SelectedIndex)
        IndataConfig(506) = CUShort(ComboBox4.SelectedIndex)
        IndataConfig(521) = CUShort(ComboBox9.SelectedIndex)
        IndataConfig(536) = CUShort(ComboBox14.SelectedIndex)
        IndataConfig(551) = CUShort(ComboBox19.SelectedIndex)
        IndataConfig(566) = CUShort(ComboBox24.SelectedIndex)
        IndataConfig(581) = CUShort(ComboBox29.SelectedIndex)
        ' Delays are stored as raw bar positions in tenths of a second. Position 25 is stored as
        ' 25 and shown as 2.5s.
        IndataConfig(508) = CUShort(TrackBar1.Value)
        IndataConfig(523) = CUShort(TrackBar2.Value)
        IndataConfig(538) = CUShort(TrackBar3.Value)
        IndataConfig(553) = CUShort(TrackBar4.Value)
        IndataConfig(568) = CUShort(TrackBar5.Value)
        IndataConfig(583) = CUShort(TrackBar6.Value)
        WriteValue(ComboBox1, 1)
        WriteValue(ComboBox6, 2)
        WriteValue(ComboBox11, 3)
        WriteValue(ComboBox16, 4)
        WriteValue(ComboBox21, 5)
        WriteValue(ComboBox26, 6)
    End Sub


    ''' <summary>
    ''' Stores one text box into the Config_string field for input number 1 to 12. Any other number
    ''' stores nothing.
    ''' </summary>
    Private Sub WriteValue(ByRef ComBox As ComboBox, ByVal inputindex As Integer)

        Dim zfc As String
        ' This is an exact match against entry 47 of all three language tables, not a prefix test.
        ' A box still showing that text in any language is stored as an empty string, so it reads
        ' back empty and gets the placeholder again.
        If ComBox.Text = info_Text_C(47) Or ComBox.Text = info_Text_TW(47) Or ComBox.Text = info_Text_E(47) Then     '以[输入]开头的内容不写入
            zfc = ""
        Else
            ' Only leading spaces are removed before storing. The box is updated too, so the form
            ' shows what was saved, and ReadValue later trims both ends.
            zfc = LTrim(ComBox.Text)
            ComBox.Text = zfc
        End If

        Select Case inputindex
            Case 1
                Config_string.开关量输入口1显示字符串 = zfc
            Case 2
                Config_string.开关量输入口2显示字符串 = zfc
            Case 3
                Config_string.开关量输入口3显示字符串 = zfc
            Case 4
                Config_string.开关量输入口4显示字符串 = zfc
            Case 5
                Config_string.开关量输入口5显示字符串 = zfc
            Case 6
                Config_string.开关量输入口6显示字符串 = zfc
            Case 7
                Config_string.开关量输入口7显示字符串 = zfc
            Case 8
                Config_string.开关量输入口8显示字符串 = zfc
            Case 9
                Config_string.开关量输入口9显示字符串 = zfc
            Case 10
                Config_string.开关量输入口10显示字符串 = zfc
            Case 11
                Config_string.开关量输入口11显示字符串 = zfc
            Case 12
                Config_string.开关量输入口12显示字符串 = zfc
        End Select
    End Sub

    ''' <summary>
    ''' Handling ValueChanged as well as Scroll keeps the label right when Value is set from code,
    ''' as ReadValue does.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll, TrackBar1.ValueChanged
        Label19.Text = Format(TrackBar1.Value / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll, TrackBar2.ValueChanged
        Label3.Text = Format(TrackBar2.Value / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar3_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll, TrackBar3.ValueChanged
        Label5.Text = Format(TrackBar3.Value / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar4_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar4.Scroll, TrackBar4.ValueChanged
        Label7.Text = Format(TrackBar4.Value / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar5_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar5.Scroll, TrackBar5.ValueChanged
        Label9.Text = Format(TrackBar5.Value / 10, "0.0") + "s"
    End Sub

    Private Sub TrackBar6_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar6.Scroll, TrackBar6.ValueChanged
        Label11.Text = Format(TrackBar6.Value / 10, "0.0") + "s"
    End Sub
    ''' <summary>
    ''' Handles the function choice for the first input, while ComboBox7 and ComboBox12 below do the
    ''' same for inputs 2 and 3 with their own controls.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' Runs before the visibility switch. If JC_ITEM reverts the index, this handler runs again
        ' for the restored value inside the call, and the check below then uses the restored
        ' index.
        JC_ITEM(ComboBox2)
        ' A function above 0 hides this input's range, action, delay and text controls along with
        ' their labels. A value of 0 or -1 shows them all again.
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
            ComboBox1.Visible = True
            TrackBar1.Visible = True
            ComboBox4.Visible = True
            ComboBox5.Visible = True
            Label18.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same checks as ComboBox2, applied to the second input's label, delay bar, text box, range
    ''' and action controls.
    ''' </summary>
    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox7.SelectedIndexChanged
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
            ComboBox6.Visible = True
            TrackBar2.Visible = True
            ComboBox9.Visible = True
            ComboBox10.Visible = True
            Label20.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Same checks as ComboBox2, applied to the third input's controls.
    ''' </summary>
    Private Sub ComboBox12_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox12.SelectedIndexChanged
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
            ComboBox11.Visible = True
            TrackBar3.Visible = True
            ComboBox14.Visible = True
            ComboBox15.Visible = True
            Label21.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Collects the new non-ASCII characters of a text box into the shared label tables. Empty text
    ''' and the active language's entry 47 are skipped.
    ''' </summary>
    Private Sub InPortZK(ByVal ComBox As ComboBox)
        Dim i As Integer
        Dim zfc As String
        Dim temp_str As String
        temp_str = ""
        If Len(Trim(ComBox.Text)) = 0 Then Exit Sub
        ' Any other language code leaves temp_str empty. Empty text has already exited above, so
        ' nothing is skipped by this comparison.
        Select Case InitValue(1)
            Case 0
                temp_str = info_Text_C(47)
            Case 2
                temp_str = info_Text_TW(47)
            Case 1
                temp_str = info_Text_E(47)
        End Select
        If ComBox.Text = temp_str Then
        Else
            For i = 1 To Len(ComBox.Text)
                zfc = Mid(ComBox.Text, i, 1)
                ' Asc gives the code in the current ANSI code page, so only characters outside 0
                ' to 127 go on to the next tests.
                If Asc(zfc) < 0 Or Asc(zfc) >= 128 Then
                    ' Characters with Asc equal to 128, or a UTF-16 code below 247, are skipped by
                    ' jumping to the end of the loop body.
                    If Asc(zfc) = 128 Or AscW(zfc) < 247 Then GoTo 401
                    ' A character already in StrWord, OtherStrWord or LabelStrWord is not added.
                    ' LabelStrWord therefore holds each character once across calls, and ByteNum
                    ' and Wi count each character only once.
                    If InStr(StrWord, zfc) = 0 And InStr(OtherStrWord, zfc) = 0 And InStr(LabelStrWord, zfc) = 0 Then
                        LabelStrWord = LabelStrWord + zfc
                        ' Adding 65536 forces a five-digit hex string, and Mid then keeps the last
                        ' four digits with any leading zeros. Code 0x4E2D gives "14E2D" and stores
                        ' "4E2D", while code 0x00F8 gives "100F8" and stores "00F8".
                        LabelStrWordUcode = LabelStrWordUcode + Mid(Hex(AscW(zfc) + 65536), 2, 4) '将标签文字转化成对应的Ucode，以后用于查找
                        ' ByteNum grows by whatever GetZiku returns for this code point, Wi counts
                        ' the added characters, and WriteChinese records that at least one was
                        ' added.
                        ByteNum = ByteNum + WriteWordAndStr.GetZiku(CUShort(AscW(zfc)))
                        Wi = CShort(Wi + 1)
                        WriteChinese = True
                    End If
                End If
401:
            Next
        End If

    End Sub
    ''' <summary>
    ''' Keeps the function choice of the first three inputs unique. It checks the given box against
    ''' the other two, and on a clash it warns and restores the last accepted index saved in Tag.
    ''' </summary>
    Private Sub JC_ITEM(ByVal ComBox1 As ComboBox)
        Dim i, j As Byte
        Dim Allcom() As ComboBox = New ComboBox() {ComboBox2, ComboBox7, ComboBox12}
        ' Finds the position of the given box among the three. A box not in the array leaves i at
        ' 3, so it would be compared with all three.
        For i = 0 To 2
            If ComBox1 Is Allcom(i) Then Exit For
        Next
        For j = 0 To 2
            ' Index 0 and -1 are exempt, so any number of inputs may share them. If ComboBox7
            ' picks 3 while ComboBox2 already holds 3, the message names input 1, since j = 0
            ' gives j + 1 = 1.
            If i <> j AndAlso ComBox1.SelectedIndex = Allcom(j).SelectedIndex AndAlso ComBox1.SelectedIndex > 0 Then
                MsgBox(Common.Info(ParaSet.info_Text.同样的设置已经存在输入口) & " " & CStr(j + 1), MsgBoxStyle.Exclamation, Common.Info(ParaSet.info_Text.警告))
                ' Tag is Nothing until a choice has been accepted, and CInt(Nothing) gives 0, so a
                ' first clash falls back to item 0. Setting the index raises SelectedIndexChanged
                ' again, and that nested check passes and stores the restored value.
                ComBox1.SelectedIndex = CInt(ComBox1.Tag)
                Exit Sub
            End If
        Next
        ' Reached only when there is no clash. This value becomes the one to restore on the next
        ' clash.
        ComBox1.Tag = ComBox1.SelectedIndex
    End Sub


    ''' <summary>
    ''' Works together with the MouseClick handler: leaving a box empty brings back the grey
    ''' placeholder, and clicking a box that shows it clears it for typing.
    ''' </summary>
    Private Sub ComboBox1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.LostFocus, ComboBox6.LostFocus, ComboBox11.LostFocus, ComboBox16.LostFocus, ComboBox21.LostFocus, ComboBox26.LostFocus
        Dim ComBox As ComboBox = CType(sender, ComboBox)
        If Len(Trim(ComBox.Text)) = 0 Then
            ComBox.Text = Info(ParaSet.info_Text.输入显示内容)
            ComBox.ForeColor = Color.FromArgb(124, 124, 124)
        End If
    End Sub

    Private Sub MultiComboBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBox1.MouseClick, ComboBox6.MouseClick, ComboBox11.MouseClick, ComboBox16.MouseClick, ComboBox21.MouseClick, ComboBox26.MouseClick
        Dim ComBox As ComboBox = CType(sender, ComboBox)
        ' Both placeholder texts are recognised, so a box clears when it shows either one. The
        ' text colour goes back to black so typed text does not stay grey.
        If ComBox.Text = Info(ParaSet.info_Text.输入显示内容) Or ComBox.Text = Info(ParaSet.info_Text.输入显示内容9560) Then
            ComBox.Text = ""
            ComBox.ForeColor = Color.Black
        End If
    End Sub

End Class
