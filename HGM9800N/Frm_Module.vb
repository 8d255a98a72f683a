' Shows and edits the module settings held in the shared BigConfig_1600 table: power-on mode,
' address, backlight time, language, password, stop bit, parallel and network options, units, IP
' settings, MAC and two description strings. ReadValue copies table entries into the controls, and
' WriteValue copies them back using the same index for each control in both directions. Load fills
' the fixed combo lists, applies the language texts and then reads. Closing the form writes, and
' re-enabling it reads or writes depending on the shared ReadValueFlag. Both methods stop at the
' first exception and only show a message, so entries after the failing step are not copied.
Imports System.Windows.Forms
Imports NorleNix

Public Class Frm_Module
    ''' <summary>
    ''' Only these digits may be typed into the password box TextBox1; TextBox1_KeyPress also lets
    ''' backspace through.
    ''' </summary>
    Const charSet As String = "0123456789"
    Private isOpen As Boolean = False 'true: 密码可见
    Private Sub Frm_Module_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Runs only when the form becomes enabled. The shared ReadValueFlag chooses the direction:
        ' refresh the controls from the table, or push the current control values into it.
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Moudle_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing the form saves the controls into BigConfig_1600, so edits are kept even if no
        ' other write happens.
        WriteValue()
    End Sub


    Private Sub Frm_Moudle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '（1）ComboBox
        '-->Language
        Common_9800N.AddComboItem(ComboBox1, SDModule_C, SDModule_TW, SDModule_E)
        ' The fixed lists must be filled before ReadValue runs, because setting SelectedIndex to
        ' an index with no item throws, and the catch would skip every setting after it.
        Common_9800N.AddComboItem(ComboBox2, Language_C, Language_TW, Language_E)
        Common_9800N.AddComboItem(ComboBox3, Mute_Item_C, Mute_Item_TW, Mute_Item_E)
        ' The stop-bit list is ordered 2 then 1, so index 0 shows "2". ReadValue and WriteValue
        ' map table value 0 to index 0 and any other value to index 1.
        ComboBox4.Items.Add(2)
        ComboBox4.Items.Add(1)
        '-->Tempreture
        ComboBox5.Items.Add("℃")
        ComboBox5.Items.Add("℉")
        '-->Pressure
        ComboBox6.Items.Add("kPa")
        ComboBox6.Items.Add("psi")
        ComboBox6.Items.Add("bar")
        '(2) Language
        Linguister()
        ' Linguister must run before ReadValue because it is what fills ComboBox9, whose index
        ' ReadValue sets from entry 62.
        ReadValue()
    End Sub

    Private Sub Frm_Moudle_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
    End Sub
    '//功能：将硬件的现时值读到软件界面上显示
    '//时间：2011-5-4
    Private Sub ReadValue()
        Dim ex As Exception
        Try

            ' Each stored value is used directly as a list index or control value. The combo boxes
            ' assume the table value matches the order in which their items were added.
            ComboBox1.SelectedIndex = BigConfig_1600.ConfigList(0).IndataValue   'Module Power
            EditConfig_1.CValue = BigConfig_1600.ConfigList(1).IndataValue  'module address 
            EditConfig_2.CValue = BigConfig_1600.ConfigList(60).IndataValue 'back-light time
            ComboBox2.SelectedIndex = BigConfig_1600.ConfigList(2).IndataValue     'Language

            ' The password checkbox follows the shared IFWriteContrPassword flag, not a table
            ' entry. If the state changes, CheckBox1_CheckedChanged fires and enables or disables
            ' the password box to match.
            CheckBox1.Checked = IFWriteContrPassword
            CheckBox2.Checked = BigConfig_1600.ConfigList(6).IndataValue

            ' The password is shown as five digits with leading zeros, e.g. 42 becomes "00042".
            ' TextBox1_TextChanged caps the box at 65535, which fits in five digits.
            TextBox1.Text = Format(BigConfig_1600.ConfigList(3).IndataValue, "00000")
            'item 9 Stop bit
            If BigConfig_1600.ConfigList(9).IndataValue = 0 Then
                ComboBox4.SelectedIndex = 0
            Else
                ComboBox4.SelectedIndex = 1
            End If
            '并机

            If BigConfig_1600.ConfigList(10).IndataValue = 0 Then
                ' Panel2 is set here as well as in CheckBox3_CheckedChanged, because that handler
                ' fires only when Checked actually changes.
                CheckBox3.Checked = False
                Me.Panel2.Enabled = False
            Else
                CheckBox3.Checked = True
                Me.Panel2.Enabled = True
            End If
            'Module Mute
            ComboBox3.SelectedIndex = BigConfig_1600.ConfigList(34).IndataValue
            ' Temperature index 0 is ℃ and 1 is ℉. Pressure index 0 is kPa, 1 is psi and 2 is bar,
            ' following the order Load adds them.
            ComboBox5.SelectedIndex = BigConfig_1600.ConfigList(35).IndataValue
            ComboBox6.SelectedIndex = BigConfig_1600.ConfigList(36).IndataValue
            ComboBox9.SelectedIndex = BigConfig_1600.ConfigList(62).IndataValue
            ' The table order is IP 17-20, subnet mask 21-24, gateway 25-28, DNS 29-32 (Mod_Enum_9800N).
            ' The control numbers do not follow this order; IpAddr3 is the mask and IpAddr2 is the
            ' gateway.
            IpAddr1.Addr1 = BigConfig_1600.ConfigList(17).IndataValue
            IpAddr1.Addr2 = BigConfig_1600.ConfigList(18).IndataValue
            IpAddr1.Addr3 = BigConfig_1600.ConfigList(19).IndataValue
            IpAddr1.Addr4 = BigConfig_1600.ConfigList(20).IndataValue

            IpAddr3.Addr1 = BigConfig_1600.ConfigList(21).IndataValue
            IpAddr3.Addr2 = BigConfig_1600.ConfigList(22).IndataValue
            IpAddr3.Addr3 = BigConfig_1600.ConfigList(23).IndataValue
            IpAddr3.Addr4 = BigConfig_1600.ConfigList(24).IndataValue

            IpAddr2.Addr1 = BigConfig_1600.ConfigList(25).IndataValue
            IpAddr2.Addr2 = BigConfig_1600.ConfigList(26).IndataValue
            IpAddr2.Addr3 = BigConfig_1600.ConfigList(27).IndataValue
            IpAddr2.Addr4 = BigConfig_1600.ConfigList(28).IndataValue

            IpAddr4.Addr1 = BigConfig_1600.ConfigList(29).IndataValue
            IpAddr4.Addr2 = BigConfig_1600.ConfigList(30).IndataValue
            IpAddr4.Addr3 = BigConfig_1600.ConfigList(31).IndataValue
            IpAddr4.Addr4 = BigConfig_1600.ConfigList(32).IndataValue

            'mac 由高到低
            MAC1.Text = Strings.Right("00" & Hex(BigConfig_1600.ConfigList(11).IndataValue), 2)
            MAC2.Text = Strings.Right("00" & Hex(BigConfig_1600.ConfigList(12).IndataValue), 2)
            MAC3.Text = Strings.Right("00" & Hex(BigConfig_1600.ConfigList(13).IndataValue), 2)
            MAC4.Text = Strings.Right("00" & Hex(BigConfig_1600.ConfigList(14).IndataValue), 2)
            MAC5.Text = Strings.Right("00" & Hex(BigConfig_1600.ConfigList(15).IndataValue), 2)
            MAC6.Text = Strings.Right("00" & Hex(BigConfig_1600.ConfigList(16).IndataValue), 2)

            ' Both description strings go through the main form's helpers with start indexes 39
            ' and 49 and a count of 10. WriteValue uses the same arguments, so reading and writing
            ' address the same entries.
            ComboBox7.Text = HGM9800NMain_F.stringFromConfig(BigConfig_1600, 39, 10, False)
            ComboBox8.Text = HGM9800NMain_F.stringFromConfig(BigConfig_1600, 49, 10, False)

        Catch ex
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    '//功能：将软件可组态的选项值映射到相应的位置
    '//注意：如果在读屏界面中存在容错异常，这个函数可能不能正确执行，需要用vb帮助当前的错误处理进行规避

    '//时间：2011-5-4
    Private Sub WriteValue()
        Try
            ' Entries are written in the same index-to-control pairing ReadValue uses. Any
            ' mismatch between the two methods would move a value to a different entry on the next
            ' save.
            BigConfig_1600.ConfigList(0).IndataValue = (ComboBox1.SelectedIndex)
            BigConfig_1600.ConfigList(1).IndataValue = EditConfig_1.CValue
            BigConfig_1600.ConfigList(60).IndataValue = EditConfig_2.CValue

            BigConfig_1600.ConfigList(2).IndataValue = ComboBox2.SelectedIndex
            ' IIf turns each checkbox into 1 or 0 for the table.
            BigConfig_1600.ConfigList(6).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            'item 10: 并联模式
            BigConfig_1600.ConfigList(10).IndataValue = IIf(CheckBox3.Checked, 1, 0)
            'Password
            IFWriteContrPassword = CheckBox1.Checked
            ' Val reads the leading digits of the password box as a number. The key filter and the
            ' 65535 cap keep it to an unsigned 16-bit value.
            BigConfig_1600.ConfigList(3).IndataValue = Val(TextBox1.Text)
            'item9 
            If ComboBox4.SelectedIndex = 0 Then
                BigConfig_1600.ConfigList(9).IndataValue = 0
            Else
                BigConfig_1600.ConfigList(9).IndataValue = 1
            End If
            'Module Mute
            BigConfig_1600.ConfigList(34).IndataValue = ComboBox3.SelectedIndex
            BigConfig_1600.ConfigList(35).IndataValue = ComboBox5.SelectedIndex
            BigConfig_1600.ConfigList(36).IndataValue = ComboBox6.SelectedIndex
            BigConfig_1600.ConfigList(62).IndataValue = ComboBox9.SelectedIndex

            BigConfig_1600.ConfigList(17).IndataValue = IpAddr1.Addr1
            BigConfig_1600.ConfigList(18).IndataValue = IpAddr1.Addr2
            BigConfig_1600.ConfigList(19).IndataValue = IpAddr1.Addr3
            BigConfig_1600.ConfigList(20).IndataValue = IpAddr1.Addr4

            BigConfig_1600.ConfigList(21).IndataValue = IpAddr3.Addr1
            BigConfig_1600.ConfigList(22).IndataValue = IpAddr3.Addr2
            BigConfig_1600.ConfigList(23).IndataValue = IpAddr3.Addr3
            BigConfig_1600.ConfigList(24).IndataValue = IpAddr3.Addr4

            BigConfig_1600.ConfigList(25).IndataValue = IpAddr2.Addr1
            BigConfig_1600.ConfigList(26).IndataValue = IpAddr2.Addr2
            BigConfig_1600.ConfigList(27).IndataValue = IpAddr2.Addr3
            BigConfig_1600.ConfigList(28).IndataValue = IpAddr2.Addr4

            BigConfig_1600.ConfigList(29).IndataValue = IpAddr4.Addr1
            BigConfig_1600.ConfigList(30).IndataValue = IpAddr4.Addr2
            BigConfig_1600.ConfigList(31).IndataValue = IpAddr4.Addr3
            BigConfig_1600.ConfigList(32).IndataValue = IpAddr4.Addr4

            ' Prefixing "&H0" lets CLng read the box as hexadecimal, e.g. "0A" becomes "&H00A",
            ' which is 10. Either letter case is accepted.
            BigConfig_1600.ConfigList(11).IndataValue = CLng("&H0" & MAC1.Text)
            BigConfig_1600.ConfigList(12).IndataValue = CLng("&H0" & MAC2.Text)
            BigConfig_1600.ConfigList(13).IndataValue = CLng("&H0" & MAC3.Text)
            BigConfig_1600.ConfigList(14).IndataValue = CLng("&H0" & MAC4.Text)
            BigConfig_1600.ConfigList(15).IndataValue = CLng("&H0" & MAC5.Text)
            BigConfig_1600.ConfigList(16).IndataValue = CLng("&H0" & MAC6.Text)

            HGM9800NMain_F.string2Config(ComboBox7.Text, BigConfig_1600, 39, 10)
            HGM9800NMain_F.string2Config(ComboBox8.Text, BigConfig_1600, 49, 10)

        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    '//功能：刷新本屏幕的各种界面元件的语言显示
    '//注意：仅仅用VB代码生硬的套装语言包各元件(因无统一的控件数据库)，需要在每个读屏界面完成
    '//时间：2011-5-4
    Public Sub Linguister()
        ' Each branch sets the same controls, so a new control label must be added to all three.
        ' ComboBox9's items are cleared and re-added, which also drops its current selection.
        If Common.Language = Common._Language.C Then
            GroupBox6.Text = "模块设置"
            Label1.Text = "上电模式"
            EditConfig_1.CName = "模块地址"
            EditConfig_2.CName = "背光时间"
            Label3.Text = "语言选择"
            CheckBox1.Text = "密码"
            Label14.Text = "停止位"
            CheckBox2.Text = "非并联模式"
            CheckBox3.Text = "网络"
            Label2.Text = "模块静音"
            Label4.Text = "温度单位"
            Label5.Text = "压力单位"
            Label6.Text = "模块描述1"
            Label7.Text = "模块描述2"
            Label8.Text = "DNS地址"
            Label9.Text = "子网掩码"
            Label10.Text = "MAC地址"
            Label11.Text = "网关"
            Label12.Text = "IP地址"
            GroupBox2.Text = "并联应用模式"
            Label13.Text = "模式"
            ComboBox9.Items.Clear()
            ComboBox9.Items.Add("机组和机组")
            ComboBox9.Items.Add("单机组和市电")
        ElseIf Common.Language = Common._Language.TW Then
            GroupBox6.Text = "模塊設置"
            Label1.Text = "上電模式"
            EditConfig_1.CName = "模塊地址"
            EditConfig_2.CName = "背光時間"
            Label3.Text = "語言選擇"
            CheckBox1.Text = "密碼"
            Label14.Text = "停止位"
            CheckBox2.Text = "非並聯模式"
            CheckBox3.Text = "網絡"
            Label2.Text = "模塊靜音"
            Label4.Text = "溫度單位"
            Label5.Text = "壓力單位"
            Label6.Text = "模塊描述1"
            Label7.Text = "模塊描述2"
            Label8.Text = "DNS地址"
            Label9.Text = "子網掩碼"
            Label10.Text = "MAC地址"
            Label11.Text = "網關"
            Label12.Text = "IP地址"
            GroupBox2.Text = "並聯應用模式"
            Label13.Text = "模式"
            ComboBox9.Items.Clear()
            ComboBox9.Items.Add("機組和機組")
            ComboBox9.Items.Add("單機組和市電")
        Else
            GroupBox6.Text = "Module Settings"
            Label1.Text = "Power On Mode"
            EditConfig_1.CName = "Module Address"
            EditConfig_2.CName = "LCD Light Time"
            Label3.Text = "Language"
            CheckBox1.Text = "Password"
            Label14.Text = "Stop Bit"
            CheckBox2.Text = "Non-parallel Mode"
            CheckBox3.Text = "Network"
            Label2.Text = "Module Mute"
            Label4.Text = "Temperature Unit"
            Label5.Text = "Pressure Unit"
            Label6.Text = "Comments 1"
            Label7.Text = "Comments 2"
            Label8.Text = "DNS Address"
            Label9.Text = "Subnet Mask"
            Label10.Text = "MAC Address"
            Label11.Text = "GateWay"
            Label12.Text = "IP Address"
            GroupBox2.Text = "Parallel Application Mode"
            Label13.Text = "Mode"
            ComboBox9.Items.Clear()
            ComboBox9.Items.Add("Genset And Genset")
            ComboBox9.Items.Add("Single Genset And Mains")
        End If
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' And binds tighter than Or, so the test reads as (not a digit and not backspace) or '%'
        ' or apostrophe. In effect, only digits and backspace reach the box.
        If charSet.IndexOf(e.KeyChar) = -1 And Not e.KeyChar = vbBack Or e.KeyChar = "%" Or e.KeyChar = Chr(39) Then
            e.Handled = True '屏蔽非法字符
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' A pasted or typed value above 65535 is replaced by 65535. Setting Text raises this event
        ' again, but then the value is no longer above the limit, so it stops there.
        If Val(TextBox1.Text) > 65535 Then
            TextBox1.Text = 65535
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The password box, its label and the show/hide picture are usable only while the password
        ' option is checked. The shared IFWriteContrPassword flag is updated at once, not only on
        ' WriteValue.
        TextBox1.Enabled = CheckBox1.Checked
        Label19.Enabled = CheckBox1.Checked
        PictureBox1.Enabled = CheckBox1.Checked
        If CheckBox1.Checked = True Then
            PictureBox1.BackColor = Me.TextBox1.BackColor
            IFWriteContrPassword = True
        Else
            PictureBox1.BackColor = Me.BackColor
            IFWriteContrPassword = False
        End If

    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        ' The network address controls inside Panel2 can be edited only while the network option
        ' is checked.
        Me.Panel2.Enabled = Me.CheckBox3.Checked
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Each click toggles isOpen and swaps both the eye image and TextBox1's masking together,
        ' so the image always matches whether the password is shown.
        If isOpen Then  '密码可见状态下，单击切换为隐藏
            isOpen = False
            PictureBox1.Image = My.Resources.闭眼
            TextBox1.PasswordChar = "*"
        Else '密码隐藏状态下，单击切换为可见
            isOpen = True
            PictureBox1.Image = My.Resources.睁眼
            TextBox1.PasswordChar = ""
        End If
    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        ' Alpha 10 out of 255 gives a faint tint over the picture while the mouse is over it.
        PictureBox1.BackColor = Color.FromArgb(10, 249, 207, 148)
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.BackColor = Me.TextBox1.BackColor
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Common.warnFrmShow = True
        Common.warnFrm.ShowDialog()
        Common.warnFrmShow = False
    End Sub

    Private Sub MAC1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MAC1.KeyPress, MAC2.KeyPress, MAC3.KeyPress, MAC4.KeyPress, MAC5.KeyPress, MAC6.KeyPress

        ' Accepted keys are backspace, 0-9 (48-57), a-f (97-102) and A-F (65-70); the empty
        ' branches let these through unchanged.
        If Asc(e.KeyChar) = Keys.Back Then '删除键
        ElseIf (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Or (Asc(e.KeyChar) >= 97 And Asc(e.KeyChar) <= 102) Or (Asc(e.KeyChar) >= 65 And Asc(e.KeyChar) <= 70) Then
        Else
            ' A key that is not a hex digit is dropped. Both
            ' letter cases are kept, and CLng accepts either when writing.
            e.Handled = True
        End If
    End Sub

 
End Class
