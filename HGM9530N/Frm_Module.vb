' Shows the module settings held in BigConfig_Module.ConfigList in WinForms controls and writes
' the edits back. ReadValue copies config entries into controls and WriteValue copies them back,
' using the same index-to-control map. Load fills the combo lists, sets the captions through
' Linguister, then reads. Whenever the form becomes enabled, the shared ReadValueFlag picks the
' direction, and closing always writes. The password text and its on/off flag live in the shared
' TempContrPassword and IFWriteContrPassword rather than only in ConfigList. Key handlers limit
' the password box to digits and the MAC boxes to hex digits.
Imports NorleNix.Common

Public Class Frm_Module
    ''' <summary>
    ''' TextBox1_KeyPress rejects any typed character not found in this string, except backspace.
    ''' </summary>
    Const charSet = "0123456789" '设定密码只能包括数字
    ''' <summary>
    ''' Only the change to enabled does anything. A true ReadValueFlag refreshes the controls from
    ''' ConfigList, and false pushes the controls into ConfigList. Disabling the form reads and
    ''' writes nothing.
    ''' </summary>
    Private Sub Frm_Module_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Moudle_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Writes on every close, so edits reach ConfigList even if the form is never re-enabled
        ' afterwards.
        Call WriteValue()
    End Sub

    Private Sub Frm_Moudle_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Items must exist before ReadValue sets SelectedIndex. An index past the list end throws,
        ' and the Catch in ReadValue turns that into its error message.
        Call AddComboItem(ComboBox1, SDModule_C, SDModule_TW, SDModule_E)
        Call AddComboItem(ComboBox2, Language_C, Language_TW, Language_E)
        Call AddComboItem(ComboBox3, Mute_Item_C, Mute_Item_TW, Mute_Item_E)
        ' Index 0 shows 2 and index 1 shows 1. ReadValue maps entry 9 = 0 to index 0 and any other
        ' value to index 1, and WriteValue reverses this. So a stored 0 displays "2".
        ComboBox4.Items.Add(2)
        ComboBox4.Items.Add(1)
        ' Only the index is stored. For entry 35, ℃ is 0 and ℉ is 1. For entry 36, kPa is 0, psi
        ' is 1 and bar is 2.
        ComboBox5.Items.Add("℃")
        ComboBox5.Items.Add("℉")
        ComboBox6.Items.Add("kPa")
        ComboBox6.Items.Add("psi")
        ComboBox6.Items.Add("bar")
        Call AddComboItem(ComboBox7, Month_C, Month_TW, Month_E)
        Call AddComboItem(ComboBox8, WeekNum_C, WeekNum_TW, WeekNum_E)
        Call AddComboItem(ComboBox9, Week_C, Week_TW, Week_E)
        Call AddComboItem(ComboBox10, Hour_C, Hour_TW, Hour_E)
        ' The second month/week/hour set is filled in reverse control order. ReadValue binds
        ' ComboBox14, 13, 12 and 11 to entries 67, 68, 69 and 70.
        Call AddComboItem(ComboBox14, Month_C, Month_TW, Month_E)
        Call AddComboItem(ComboBox13, WeekNum_C, WeekNum_TW, WeekNum_E)
        Call AddComboItem(ComboBox12, Week_C, Week_TW, Week_E)
        Call AddComboItem(ComboBox11, Hour_C, Hour_TW, Hour_E)
        Call AddComboItem(ComboBox15, FnFunction_C, FnFunction_TW, FnFunction_E)
        Call AddComboItem(ComboBox16, Main_Redundant_C, Main_Redundant_TW, Main_Redundant_E)
        ' Captions are set before ReadValue so the controls show the chosen language when their
        ' values appear.
        Call Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_Moudle_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
    End Sub

    Private Sub ReadValue()
        ' The whole copy sits in one Try, so a failure stops every later assignment in this
        ' method. The controls after the failing line keep their previous values.
        Try
            ComboBox1.SelectedIndex = BigConfig_Module.ConfigList(0).IndataValue
            ComboBox2.SelectedIndex = BigConfig_Module.ConfigList(2).IndataValue
            CheckBox1.Checked = IFWriteContrPassword
            ' A stored "42" is shown as "00042". An empty string stays empty instead of becoming
            ' "00000". The source is TempContrPassword, not config entry 3.
            TextBox1.Text = IIf(TempContrPassword = "", "", Format(Val(TempContrPassword), "00000"))

            ComboBox5.SelectedIndex = BigConfig_Module.ConfigList(35).IndataValue
            ComboBox6.SelectedIndex = BigConfig_Module.ConfigList(36).IndataValue
            ComboBox3.SelectedIndex = BigConfig_Module.ConfigList(34).IndataValue
            ' Any nonzero entry 9 selects index 1. WriteValue then stores it back as exactly 1.
            If BigConfig_Module.ConfigList(9).IndataValue = 0 Then
                ComboBox4.SelectedIndex = 0
            Else
                ComboBox4.SelectedIndex = 1
            End If
            EditConfig_1.CValue = BigConfig_Module.ConfigList(1).IndataValue
            EditConfig_2.CValue = BigConfig_Module.ConfigList(60).IndataValue
            EditConfig_3.CValue = BigConfig_Module.ConfigList(72).IndataValue
            ' Entries 39 and 49 are read with a count of 10. WriteValue passes the same start and
            ' count to string2Config, so both pairs must change together.
            TextBox4.Text = stringFromConfig(BigConfig_Module, 39, 10, False)
            TextBox5.Text = stringFromConfig(BigConfig_Module, 49, 10, False)
            ' Only the exact value 1 ticks a box. Any other stored number shows unticked and is
            ' written back as 0.
            CheckBox2.Checked = IIf(BigConfig_Module.ConfigList(6).IndataValue = 1, True, False)
            CheckBox4.Checked = IIf(BigConfig_Module.ConfigList(71).IndataValue = 1, True, False)
            CheckBox6.Checked = IIf(BigConfig_Module.ConfigList(74).IndataValue = 1, True, False)
            CheckBox3.Checked = IIf(BigConfig_Module.ConfigList(10).IndataValue = 1, True, False)
            ' The config order is IpAddr1 at 17-20, IpAddr3 at 21-24, IpAddr2 at 25-28 and IpAddr4
            ' at 29-32. This is not the control numbering, and WriteValue repeats the same
            ' mapping.
            IpAddr1.Addr1 = BigConfig_Module.ConfigList(17).IndataValue
            IpAddr1.Addr2 = BigConfig_Module.ConfigList(18).IndataValue
            IpAddr1.Addr3 = BigConfig_Module.ConfigList(19).IndataValue
            IpAddr1.Addr4 = BigConfig_Module.ConfigList(20).IndataValue
            IpAddr2.Addr1 = BigConfig_Module.ConfigList(25).IndataValue
            IpAddr2.Addr2 = BigConfig_Module.ConfigList(26).IndataValue
            IpAddr2.Addr3 = BigConfig_Module.ConfigList(27).IndataValue
            IpAddr2.Addr4 = BigConfig_Module.ConfigList(28).IndataValue
            IpAddr3.Addr1 = BigConfig_Module.ConfigList(21).IndataValue
            IpAddr3.Addr2 = BigConfig_Module.ConfigList(22).IndataValue
            IpAddr3.Addr3 = BigConfig_Module.ConfigList(23).IndataValue
            IpAddr3.Addr4 = BigConfig_Module.ConfigList(24).IndataValue
            IpAddr4.Addr1 = BigConfig_Module.ConfigList(29).IndataValue
            IpAddr4.Addr2 = BigConfig_Module.ConfigList(30).IndataValue
            IpAddr4.Addr3 = BigConfig_Module.ConfigList(31).IndataValue
            IpAddr4.Addr4 = BigConfig_Module.ConfigList(32).IndataValue
            ' Each MAC byte shows as two upper-case hex digits. For 10, Hex gives "A", "00A"
            ' becomes "0A" and 255 gives "FF". A value above 255 keeps only its last two digits,
            ' so &H1AB shows "AB".
            MAC1.Text = Strings.Right("00" & Hex(BigConfig_Module.ConfigList(11).IndataValue), 2)
            MAC2.Text = Strings.Right("00" & Hex(BigConfig_Module.ConfigList(12).IndataValue), 2)
            MAC3.Text = Strings.Right("00" & Hex(BigConfig_Module.ConfigList(13).IndataValue), 2)
            MAC4.Text = Strings.Right("00" & Hex(BigConfig_Module.ConfigList(14).IndataValue), 2)
            MAC5.Text = Strings.Right("00" & Hex(BigConfig_Module.ConfigList(15).IndataValue), 2)
            MAC6.Text = Strings.Right("00" & Hex(BigConfig_Module.ConfigList(16).IndataValue), 2)
            CheckBox7.Checked = IIf(BigConfig_Module.ConfigList(62).IndataValue = 1, True, False)
            ' Months are stored 1-based and the combos are 0-based, so a stored 3 selects index 2.
            ' A stored 0 gives -1, which leaves the box with no selection.
            ComboBox7.SelectedIndex = BigConfig_Module.ConfigList(63).IndataValue - 1
            ' Week number, weekday and hour are stored as raw 0-based indexes.
            ComboBox8.SelectedIndex = BigConfig_Module.ConfigList(64).IndataValue
            ComboBox9.SelectedIndex = BigConfig_Module.ConfigList(65).IndataValue
            ComboBox10.SelectedIndex = BigConfig_Module.ConfigList(66).IndataValue
            ComboBox14.SelectedIndex = BigConfig_Module.ConfigList(67).IndataValue - 1
            ComboBox13.SelectedIndex = BigConfig_Module.ConfigList(68).IndataValue
            ComboBox12.SelectedIndex = BigConfig_Module.ConfigList(69).IndataValue
            ComboBox11.SelectedIndex = BigConfig_Module.ConfigList(70).IndataValue
            ComboBox15.SelectedIndex = BigConfig_Module.ConfigList(75).IndataValue
            ComboBox16.SelectedIndex = BigConfig_Module.ConfigList(73).IndataValue
        Catch ex As Exception
            ' Any exception lands here, and all that follows is the message box.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        ' Mirror of ReadValue. An exception midway leaves ConfigList partly updated, with the
        ' entries before the failing line already changed.
        Try
            BigConfig_Module.ConfigList(0).IndataValue = ComboBox1.SelectedIndex
            BigConfig_Module.ConfigList(2).IndataValue = ComboBox2.SelectedIndex
            ' The password is kept twice: as raw text for the next ReadValue, and as a number in
            ' entry 3. Val("") gives 0, and Val("00042") gives 42. TextBox1_TextChanged keeps the
            ' text at or below 65535.
            TempContrPassword = TextBox1.Text
            IFWriteContrPassword = CheckBox1.Checked
            BigConfig_Module.ConfigList(3).IndataValue = Val(TextBox1.Text)
            If ComboBox4.SelectedIndex = 0 Then
                BigConfig_Module.ConfigList(9).IndataValue = 0
            Else
                BigConfig_Module.ConfigList(9).IndataValue = 1
            End If
            BigConfig_Module.ConfigList(35).IndataValue = ComboBox5.SelectedIndex
            BigConfig_Module.ConfigList(36).IndataValue = ComboBox6.SelectedIndex
            BigConfig_Module.ConfigList(34).IndataValue = ComboBox3.SelectedIndex
            BigConfig_Module.ConfigList(1).IndataValue = EditConfig_1.CValue
            BigConfig_Module.ConfigList(60).IndataValue = EditConfig_2.CValue
            BigConfig_Module.ConfigList(72).IndataValue = EditConfig_3.CValue
            ' The start and count pairs must match those in ReadValue, or the descriptions read
            ' back shifted.
            string2Config(TextBox4.Text, BigConfig_Module, 39, 10)
            string2Config(TextBox5.Text, BigConfig_Module, 49, 10)
            BigConfig_Module.ConfigList(6).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            BigConfig_Module.ConfigList(71).IndataValue = IIf(CheckBox4.Checked, 1, 0)
            BigConfig_Module.ConfigList(74).IndataValue = IIf(CheckBox6.Checked, 1, 0)
            BigConfig_Module.ConfigList(10).IndataValue = IIf(CheckBox3.Checked, 1, 0)
            BigConfig_Module.ConfigList(17).IndataValue = IpAddr1.Addr1
            BigConfig_Module.ConfigList(18).IndataValue = IpAddr1.Addr2
            BigConfig_Module.ConfigList(19).IndataValue = IpAddr1.Addr3
            BigConfig_Module.ConfigList(20).IndataValue = IpAddr1.Addr4
            BigConfig_Module.ConfigList(25).IndataValue = IpAddr2.Addr1
            BigConfig_Module.ConfigList(26).IndataValue = IpAddr2.Addr2
            BigConfig_Module.ConfigList(27).IndataValue = IpAddr2.Addr3
            BigConfig_Module.ConfigList(28).IndataValue = IpAddr2.Addr4
            BigConfig_Module.ConfigList(21).IndataValue = IpAddr3.Addr1
            BigConfig_Module.ConfigList(22).IndataValue = IpAddr3.Addr2
            BigConfig_Module.ConfigList(23).IndataValue = IpAddr3.Addr3
            BigConfig_Module.ConfigList(24).IndataValue = IpAddr3.Addr4
            BigConfig_Module.ConfigList(29).IndataValue = IpAddr4.Addr1
            BigConfig_Module.ConfigList(30).IndataValue = IpAddr4.Addr2
            BigConfig_Module.ConfigList(31).IndataValue = IpAddr4.Addr3
            BigConfig_Module.ConfigList(32).IndataValue = IpAddr4.Addr4
            ' The "&H0" prefix makes an empty box parse as 0, and "0A" becomes &H00A = 10. A
            ' pasted non-hex character makes CLng throw, which the Catch below reports.
            BigConfig_Module.ConfigList(11).IndataValue = CLng("&H0" & MAC1.Text)
            BigConfig_Module.ConfigList(12).IndataValue = CLng("&H0" & MAC2.Text)
            BigConfig_Module.ConfigList(13).IndataValue = CLng("&H0" & MAC3.Text)
            BigConfig_Module.ConfigList(14).IndataValue = CLng("&H0" & MAC4.Text)
            BigConfig_Module.ConfigList(15).IndataValue = CLng("&H0" & MAC5.Text)
            BigConfig_Module.ConfigList(16).IndataValue = CLng("&H0" & MAC6.Text)
            BigConfig_Module.ConfigList(62).IndataValue = IIf(CheckBox7.Checked, 1, 0)
            ' Adding 1 restores the 1-based month. No selection (-1) stores 0, which ReadValue
            ' turns back into -1.
            BigConfig_Module.ConfigList(63).IndataValue = ComboBox7.SelectedIndex + 1
            BigConfig_Module.ConfigList(64).IndataValue = ComboBox8.SelectedIndex
            BigConfig_Module.ConfigList(65).IndataValue = ComboBox9.SelectedIndex
            BigConfig_Module.ConfigList(66).IndataValue = ComboBox10.SelectedIndex
            BigConfig_Module.ConfigList(67).IndataValue = ComboBox14.SelectedIndex + 1
            BigConfig_Module.ConfigList(68).IndataValue = ComboBox13.SelectedIndex
            BigConfig_Module.ConfigList(69).IndataValue = ComboBox12.SelectedIndex
            BigConfig_Module.ConfigList(70).IndataValue = ComboBox11.SelectedIndex
            BigConfig_Module.ConfigList(75).IndataValue = ComboBox15.SelectedIndex
            BigConfig_Module.ConfigList(73).IndataValue = ComboBox16.SelectedIndex
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    '语言界面
    Public Sub Linguister()
        ' Only Chinese and TradChinese get their own captions. Every other Language value falls
        ' through to English. Only captions change here, not combo items or control values.
        If Language = _Language.Chinese Then '中文
            GroupBox6.Text = "模块设置"
            Label1.Text = "上电模式"
            Label3.Text = "语言选择"
            CheckBox1.Text = "密码设置"
            Label4.Text = "温度单位"
            Label5.Text = "压力单位"
            Label2.Text = "模块静音"
            Label14.Text = "停止位"
            EditConfig_1.CName = "模块地址"
            EditConfig_2.CName = "背光时间"
            EditConfig_3.CName = "报警数据记录间隔"
            Label6.Text = "模块描述1"
            Label7.Text = "模块描述2"
            CheckBox2.Text = "非并联模式使能"
            CheckBox4.Text = "J1939-75使能"
            CheckBox6.Text = "MSC2使能"
            CheckBox3.Text = "网络设置"
            Label12.Text = "IP地址"
            Label11.Text = "默认网关"
            Label10.Text = "MAC地址"
            Label9.Text = "子网掩码"
            Label8.Text = "DNS地址"
            CheckBox7.Text = "夏令时设置"
            GroupBox3.Text = "夏令时开始时间"
            Label13.Text = "月份"
            Label15.Text = "第几周"
            Label16.Text = "周几"
            Label17.Text = "时间"
            GroupBox4.Text = "夏令时结束时间"
            Label22.Text = "月份"
            Label21.Text = "第几周"
            Label20.Text = "周几"
            Label18.Text = "时间"
            Label23.Text = "Fn按键功能"
            Label24.Text = "主控/冗余"
        ElseIf Language = _Language.TradChinese Then   '繁体
            GroupBox6.Text = "模塊設置"
            Label1.Text = "上電模式"
            Label3.Text = "語言選擇"
            CheckBox1.Text = "密碼設置"
            Label4.Text = "溫度單位"
            Label5.Text = "壓力單位"
            Label2.Text = "模塊靜音"
            Label14.Text = "停止位"
            EditConfig_1.CName = "模塊地址"
            EditConfig_2.CName = "背光時間"
            EditConfig_3.CName = "報警數據記錄間隔"
            Label6.Text = "模塊描述1"
            Label7.Text = "模塊描述2"
            CheckBox2.Text = "非幷聯模式使能"
            CheckBox4.Text = "J1939-75使能"
            CheckBox6.Text = "MSC2使能"
            CheckBox3.Text = "網絡設置"
            Label12.Text = "IP地址"
            Label11.Text = "默認網關"
            Label10.Text = "MAC地址"
            Label9.Text = "子網掩碼"
            Label8.Text = "DNS地址"
            CheckBox7.Text = "夏令時設置"
            GroupBox3.Text = "夏令時開始時間"
            Label13.Text = "月份"
            Label15.Text = "第幾周"
            Label16.Text = "周幾"
            Label17.Text = "時間"
            GroupBox4.Text = "夏令時結束時間"
            Label22.Text = "月份"
            Label21.Text = "第幾周"
            Label20.Text = "周幾"
            Label18.Text = "時間"
            Label23.Text = "Fn按鍵功能"
            Label24.Text = "主控/冗餘"
        Else
            GroupBox6.Text = "Module Settings"
            Label1.Text = "Power On Mode"
            Label3.Text = "Language"
            CheckBox1.Text = "Password"
            Label4.Text = "Temperature Unit"
            Label5.Text = "Pressure Unit"
            Label2.Text = "Module Mute"
            Label14.Text = "Stop Bit"
            EditConfig_1.CName = "Module Address"
            EditConfig_2.CName = "Backlight Time"
            EditConfig_3.CName = "Alarm Data Interv."
            Label6.Text = "Description 1"
            Label7.Text = "Description 2"
            CheckBox2.Text = "Non-parallel Mode"
            CheckBox4.Text = "J1939-75"
            CheckBox6.Text = "MSC2"
            CheckBox3.Text = "Network"
            Label12.Text = "IP Address"
            Label11.Text = "GateWay"
            Label10.Text = "MAC Address"
            Label9.Text = "Subnet Mask"
            Label8.Text = "DNS Address"
            CheckBox7.Text = "DST"
            GroupBox3.Text = "Start"
            Label13.Text = "Month"
            Label15.Text = "nth Weekday"
            Label16.Text = "Weekday"
            Label17.Text = "Time"
            GroupBox4.Text = "End"
            Label22.Text = "Month"
            Label21.Text = "nth Weekday"
            Label20.Text = "Weekday"
            Label18.Text = "Time"
            Label23.Text = "Fn Function"
            Label24.Text = "Main/Redundant"
        End If
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Setting Handled drops the key. Digits and backspace pass, and every other character,
        ' including % and ', is rejected because it is not in charSet.
        If ((charSet.IndexOf(e.KeyChar) = -1) And (e.KeyChar <> vbBack)) Or ("%"c = e.KeyChar) Or ("'"c = e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Val reads the leading digits, so "70000" gives 70000. That number is replaced by
        ' "65535", and the caret is moved to the end because setting Text resets it. Setting Text
        ' raises this event again, but 65535 is not above the limit, so it stops.
        If Val(TextBox1.Text) > 65535 Then
            TextBox1.Text = 65535
            TextBox1.SelectionStart = TextBox1.Text.Length
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' ReadValue setting Checked raises this handler only when the value actually changes. If
        ' it doesn't, the password controls keep their designer enable state.
        TextBox1.Enabled = CheckBox1.Checked
        Label19.Enabled = CheckBox1.Checked
        PictureBox1.Enabled = CheckBox1.Checked
        If CheckBox1.Checked Then
            PictureBox1.BackColor = TextBox1.BackColor
            ' This sets the shared flag at once, without waiting for WriteValue, which sets it
            ' again from the same checkbox.
            IFWriteContrPassword = True
        Else
            PictureBox1.BackColor = Me.BackColor
            IFWriteContrPassword = False
        End If
    End Sub
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        ' The network panel is editable only while its checkbox is ticked. Its values are still
        ' written either way.
        Panel2.Enabled = CheckBox3.Checked
    End Sub
    ''' <summary>
    ''' Tracks whether the password is currently shown in clear text. Each click on PictureBox1
    ''' flips it.
    ''' </summary>
    Dim isOpen As Boolean = False
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        If isOpen Then
            isOpen = False
            PictureBox1.Image = My.Resources.闭眼
            ' ChrW(42) is '*', which masks the password. Setting PasswordChar to Nothing in the
            ' other branch shows it in clear text.
            TextBox1.PasswordChar = ChrW(42)
        Else
            isOpen = True
            PictureBox1.Image = My.Resources.睁眼
            TextBox1.PasswordChar = Nothing
        End If
    End Sub
    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        ' An alpha of 10 gives only a faint hover tint. MouseLeave restores TextBox1's background.
        PictureBox1.BackColor = Color.FromArgb(10, 249, 207, 148)
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.BackColor = TextBox1.BackColor
    End Sub
    ''' <summary>
    ''' One handler serves all six MAC boxes. Codes 48-57, 97-102 and 65-70 are 0-9, a-f and A-F.
    ''' Lowercase is accepted because CLng parses hex in either case.
    ''' </summary>
    Private Sub MAC1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MAC1.KeyPress, MAC2.KeyPress, MAC5.KeyPress, MAC6.KeyPress, MAC4.KeyPress, MAC3.KeyPress
        If Asc(e.KeyChar) = 8 Then Return                '退格键    
        If (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Or (Asc(e.KeyChar) >= 97 And Asc(e.KeyChar) <= 102) Or (Asc(e.KeyChar) >= 65 And Asc(e.KeyChar) <= 70) Then

        Else
            ' A character outside 0-9, a-f and A-F is dropped.
            ' MaxLength 2 still caps each box at two characters.
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        ' The limit 20 is passed to ChkTxtMaxByte_UTF8 on every edit. TextBox5 below uses the same
        ' limit.
        Call ChkTxtMaxByte_UTF8(TextBox4, 20)
    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        Call ChkTxtMaxByte_UTF8(TextBox5, 20)
    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        ' The daylight-saving panel follows CheckBox7. Its combo values are still written to
        ' entries 63-70 when it is unticked.
        Panel4.Enabled = CheckBox7.Checked
    End Sub
End Class
