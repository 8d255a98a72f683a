' Lets the user view and edit a block of module, interface and supply-voltage settings held in
' BigConfig_Module.ConfigList, moving each entry between a control and the list by a fixed index.
' Load fills the combo boxes, sets the captions for the current language and then calls ReadValue.
' WriteValue copies the controls back when the form closes, and EnabledChanged repeats either step
' whenever the form is re-enabled. The password box accepts only digits up to 65535, and the four
' alarm threshold fields show a percentage plus a figure scaled by the rated-voltage field.
Imports NorleNix

Public Class Frm_Module
    ''' <summary>
    ''' Digits the password KeyPress filter accepts; any character not found here by IndexOf is
    ''' rejected unless it is backspace.
    ''' </summary>
    Const charSet As String = "0123456789" '就是我们指定字符组合
    ''' <summary>
    ''' True while the password is shown unmasked; it starts False, matching the masked state, and
    ''' only PictureBox1_Click flips it.
    ''' </summary>
    Dim isOpen As Boolean = False

    ''' <summary>
    ''' Re-entering the enabled state refreshes the form from the shared state, or pushes the edits
    ''' into it, depending on ReadValueFlag at that moment; becoming disabled does nothing.
    ''' </summary>
    Private Sub Frm_Module_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()         '读操作
            Else
                WriteValue()           '写操作
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing always commits the current control values, so edits are kept without any explicit
    ''' save step.
    ''' </summary>
    Private Sub Frm_Moudle_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' The combo boxes must be filled before ReadValue runs, because assigning a SelectedIndex
    ''' beyond the item count throws, and ReadValue would then stop and show its error box.
    ''' Linguister runs first so the captions are set before the values appear.
    ''' </summary>
    Private Sub Frm_Moudle_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Common_HES7120_PV.AddComboItem(Me.ComboBox1, ParaSet_HES7120_PV.SDModule_C, ParaSet_HES7120_PV.SDModule_TW, ParaSet_HES7120_PV.SDModule_E)
        Common_HES7120_PV.AddComboItem(Me.ComboBox2, ParaSet_HES7120_PV.Language_C, ParaSet_HES7120_PV.Language_TW, ParaSet_HES7120_PV.Language_E)
        Me.ComboBox6.Items.Add("psi")
        Me.ComboBox6.Items.Add("bar")
        ' The list stores the index, not the rate: a stored 2 selects the third item, 9600, and
        ' WriteValue writes 2 back.
        Me.ComboBox3.Items.Add(2400)
        Me.ComboBox3.Items.Add(4800)
        Me.ComboBox3.Items.Add(9600)
        Me.ComboBox3.Items.Add(19200)
        ' Index 0 means 2 stop bits and index 1 means 1 stop bit, the reverse of the numeric
        ' order.
        Me.ComboBox4.Items.Add(2)
        Me.ComboBox4.Items.Add(1)
        Common_HES7120_PV.AddComboItem(Me.ComboBox5, ParaSet_HES7120_PV.PageDisplay_C, ParaSet_HES7120_PV.PageDisplay_TW, ParaSet_HES7120_PV.PageDisplay_E)
        Common_HES7120_PV.AddComboItem(Me.ComboBox7, ParaSet_HES7120_PV.Action_C, ParaSet_HES7120_PV.Action_TW, ParaSet_HES7120_PV.Action_E)
        Common_HES7120_PV.AddComboItem(Me.ComboBox8, ParaSet_HES7120_PV.Action_C, ParaSet_HES7120_PV.Action_TW, ParaSet_HES7120_PV.Action_E)
        Call Linguister()           '多语言处理
        ReadValue()
    End Sub

    ''' <summary>
    ''' Copies ConfigList entries into the controls by fixed index; the index numbers do not follow
    ''' screen order. Any exception, such as an out-of-range index, skips every assignment after it
    ''' and shows one message.
    ''' </summary>
    Private Sub ReadValue()
        Try
            Me.ComboBox1.SelectedIndex = BigConfig_Module.ConfigList(0).IndataValue   '( 上电模式)
            Me.ComboBox2.SelectedIndex = BigConfig_Module.ConfigList(2).IndataValue   '语言
            Me.CheckBox1.Checked = IFWriteContrPassword     ' 密码设置使能
            ' An empty password stays empty; otherwise it is shown as a five-digit number, so "42"
            ' appears as "00042".
            Me.TextBox1.Text = IIf(TempContrPassword = "", "", Format(Val(TempContrPassword), "00000")) '密码
            Me.ComboBox6.SelectedIndex = BigConfig_Module.ConfigList(24).IndataValue     '压力单位

            Me.ComboBox3.SelectedIndex = BigConfig_Module.ConfigList(9).IndataValue   '波特率
            Me.ComboBox4.SelectedIndex = BigConfig_Module.ConfigList(10).IndataValue   '停止位

            ' EditConfig_5 (rated voltage) is loaded before the threshold fields, so their
            ' CValueChange handlers can use the new rated value when building their views.
            Me.EditConfig_1.CValue = BigConfig_Module.ConfigList(1).IndataValue   '模块地址
            Me.EditConfig_3.CValue = BigConfig_Module.ConfigList(12).IndataValue   '报警数据记录间隔

            Me.ComboBox5.SelectedIndex = BigConfig_Module.ConfigList(6).IndataValue     '首页显示                                
            Me.EditConfig_4.CValue = BigConfig_Module.ConfigList(8).IndataValue      '开机界面延时
            Me.EditConfig_2.CValue = BigConfig_Module.ConfigList(11).IndataValue      '背光时间
            ' Only a stored 1 checks the box; 0 or any other value leaves it unchecked.
            Me.CheckBox2.Checked = IIf(BigConfig_Module.ConfigList(7).IndataValue = 1, True, False) ' 开机启动屏使能

            Me.EditConfig_5.CValue = BigConfig_Module.ConfigList(13).IndataValue     '额定电压
            Me.CheckBox3.Checked = IIf(BigConfig_Module.ConfigList(14).IndataValue = 1, True, False)  '过压警报使能

            Me.ComboBox7.SelectedIndex = BigConfig_Module.ConfigList(18).IndataValue   '过压报警动作
            Me.EditConfig_6.CValue = BigConfig_Module.ConfigList(15).IndataValue   '过压告警设定值
            Me.EditConfig_7.CValue = BigConfig_Module.ConfigList(16).IndataValue  '过压告警返回值
            Me.EditConfig_8.CValue = BigConfig_Module.ConfigList(17).IndataValue  '过压告警延时

            Me.CheckBox4.Checked = IIf(BigConfig_Module.ConfigList(19).IndataValue = 1, True, False)  '欠压报警使能
            Me.ComboBox8.SelectedIndex = BigConfig_Module.ConfigList(23).IndataValue   '欠压报警动作
            Me.EditConfig_11.CValue = BigConfig_Module.ConfigList(20).IndataValue   '欠压告警设定值
            Me.EditConfig_10.CValue = BigConfig_Module.ConfigList(21).IndataValue  '欠压告警返回值
            Me.EditConfig_9.CValue = BigConfig_Module.ConfigList(22).IndataValue  '欠压告警延时
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors ReadValue by writing each control back to the same index, plus ConfigList(3), which
    ''' ReadValue never reads. Several values are cast to UInt16, so a negative or too-large CValue
    ''' throws; the catch then shows a message, and the remaining entries are not written.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_Module.ConfigList(0).IndataValue = Me.ComboBox1.SelectedIndex
            BigConfig_Module.ConfigList(2).IndataValue = Me.ComboBox2.SelectedIndex    '语言

            ' The raw text and the enable flag go to the shared password variables, which
            ' ReadValue reads back next time.
            TempContrPassword = Me.TextBox1.Text    '密码
            IFWriteContrPassword = Me.CheckBox1.Checked   '密码设置使能

            ' The same password is also stored as a number; an empty box gives Val 0, and "00042"
            ' gives 42.
            BigConfig_Module.ConfigList(3).IndataValue = Val(Me.TextBox1.Text)
            BigConfig_Module.ConfigList(24).IndataValue = Me.ComboBox6.SelectedIndex     '压力单位

            BigConfig_Module.ConfigList(9).IndataValue = Me.ComboBox3.SelectedIndex
            BigConfig_Module.ConfigList(10).IndataValue = Me.ComboBox4.SelectedIndex

            BigConfig_Module.ConfigList(1).IndataValue = CType(Me.EditConfig_1.CValue, UInt16)
            BigConfig_Module.ConfigList(12).IndataValue = CType(Me.EditConfig_3.CValue, UInt16)

            BigConfig_Module.ConfigList(6).IndataValue = CType(Me.ComboBox5.SelectedIndex, UInt16)     '首页显示                                
            BigConfig_Module.ConfigList(8).IndataValue = CType(Me.EditConfig_4.CValue, UInt16)      '开机界面延时
            BigConfig_Module.ConfigList(11).IndataValue = CType(Me.EditConfig_2.CValue, UInt16)      '背光时间
            ' Check boxes are written as 1 or 0, matching the "= 1" test used when reading.
            BigConfig_Module.ConfigList(7).IndataValue = CType(IIf(Me.CheckBox2.Checked = True, 1, 0), UInt16) ' 开机启动屏使能

            BigConfig_Module.ConfigList(13).IndataValue = CType(Me.EditConfig_5.CValue, UInt16)     '额定电压
            BigConfig_Module.ConfigList(14).IndataValue = CType(IIf(Me.CheckBox3.Checked = True, 1, 0), UInt16)  '过压警报使能

            BigConfig_Module.ConfigList(18).IndataValue = Me.ComboBox7.SelectedIndex   '过压告警动作
            BigConfig_Module.ConfigList(15).IndataValue = CType(Me.EditConfig_6.CValue, UInt16)    '过压告警设定值
            BigConfig_Module.ConfigList(16).IndataValue = CType(Me.EditConfig_7.CValue, UInt16)  '过压告警返回值
            BigConfig_Module.ConfigList(17).IndataValue = CType(Me.EditConfig_8.CValue, UInt16)  '过压告警延时

            BigConfig_Module.ConfigList(19).IndataValue = CType(IIf(Me.CheckBox4.Checked = True, 1, 0), UInt16)  '欠压报警使能
            BigConfig_Module.ConfigList(23).IndataValue = Me.ComboBox8.SelectedIndex   '欠压告警动作
            BigConfig_Module.ConfigList(20).IndataValue = CType(Me.EditConfig_11.CValue, UInt16)     '欠压告警设定值
            BigConfig_Module.ConfigList(21).IndataValue = CType(Me.EditConfig_10.CValue, UInt16)    '欠压告警返回值
            BigConfig_Module.ConfigList(22).IndataValue = CType(Me.EditConfig_9.CValue, UInt16)  '欠压告警延时
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
        End Try
    End Sub


    ''' <summary>
    ''' 语言选择
    ''' </summary>
    ''' <remarks></remarks>
    Sub Linguister()
        If Language = Common._Language.SimpleChinese Then
            GroupBox6.Text = "模块设置"
            Label1.Text = "上电模式"
            Label3.Text = "语言选择"
            CheckBox1.Text = "密码设置"
            Label5.Text = "压力单位"
            Label2.Text = "通信波特率"
            Label14.Text = "停止位"
            EditConfig_1.CName = "模块地址"
            EditConfig_3.CName = "报警数据记录间隔"
            GroupBox1.Text = "界面设置"
            Label4.Text = "主页显示选择"
            EditConfig_4.CName = "开机界面延时"
            EditConfig_2.CName = "背光时间"
            CheckBox2.Text = "开机界面使能"
            GroupBox2.Text = "电源设置"
            EditConfig_5.CName = "额定电压"
            CheckBox3.Text = "电源过压"
            Label6.Text = "动作"
            EditConfig_6.CName = "设置值"
            EditConfig_7.CName = "返回值"
            EditConfig_8.CName = "延时值"
            CheckBox4.Text = "电源欠压"
            Label7.Text = "动作"
            EditConfig_11.CName = "设置值"
            EditConfig_10.CName = "返回值"
            EditConfig_9.CName = "延时值"
            Button1.Text = "设置开机界面图片"
            Button2.Text = "恢复字库"
            Button3.Text = "恢复到标准字库"

        ElseIf Language = Common._Language.TraditionalChinese Then
            GroupBox6.Text = "模塊設置"
            Label1.Text = "上電模式"
            Label3.Text = "語言選擇"
            CheckBox1.Text = "密碼設置"
            Label5.Text = "壓力單位"
            Label2.Text = "通信波特率"
            Label14.Text = "停止位"
            EditConfig_1.CName = "模塊地址"
            EditConfig_3.CName = "報警數據記錄間隔"
            GroupBox1.Text = "界面設置"
            Label4.Text = "主頁顯示選擇"
            EditConfig_4.CName = "開機界面延時"
            EditConfig_2.CName = "背光時間"
            CheckBox2.Text = "開機界面使能"
            GroupBox2.Text = "電源設置"
            EditConfig_5.CName = "額定電壓"
            CheckBox3.Text = "電源過壓"
            Label6.Text = "動作"
            EditConfig_6.CName = "設置值"
            EditConfig_7.CName = "返回值"
            EditConfig_8.CName = "延時值"
            CheckBox4.Text = "電源欠壓"
            Label7.Text = "動作"
            EditConfig_11.CName = "設置值"
            EditConfig_10.CName = "返回值"
            EditConfig_9.CName = "延時值"
            Button1.Text = "設置開機界面圖片"
            Button2.Text = "恢復字庫"
            Button3.Text = "恢復到標準字庫"
        Else
            GroupBox6.Text = "Module Settings"
            Label1.Text = "Power On Mode"
            Label3.Text = "Language"
            CheckBox1.Text = "Password"
            Label5.Text = "Pressure Unit"
            Label2.Text = "Baud Rate"
            Label14.Text = "Stop Bit"
            EditConfig_1.CName = "Module Address"
            EditConfig_3.CName = "Alarm Data Interv."
            GroupBox1.Text = "Interface"
            Label4.Text = "Main Interface"
            EditConfig_4.CName = "Delay"
            EditConfig_2.CName = "Backlight Time"
            CheckBox2.Text = "Start Interface"
            GroupBox2.Text = "Supply Power"
            EditConfig_5.CName = "Rated Supply Power"
            CheckBox3.Text = "Supply Power Over"
            Label6.Text = "Action"
            EditConfig_6.CName = "SetVal"
            EditConfig_7.CName = "Return"
            EditConfig_8.CName = "Delay"
            CheckBox4.Text = "Supply Power Under"
            Label7.Text = "Action"
            EditConfig_11.CName = "SetVal"
            EditConfig_10.CName = "Return"
            EditConfig_9.CName = "Delay"
            Button1.Text = "Set Start Interface Picture"
            Button2.Text = "Restore the character database"
            Button3.Text = "Restore the standard character database"
        End If
    End Sub
 
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' And is evaluated before Or, so a key is dropped when it is neither a digit nor
        ' backspace, or when it is % or '. Only digits and backspace get through.
        If charSet.IndexOf(e.KeyChar) = -1 And e.KeyChar <> ControlChars.Back Or e.KeyChar = "%" Or e.KeyChar = "'" Then '只能输入指定范围内的字符（"%"，"'"除外）与退格
            e.Handled = True  '何时输入的字符不符合要求，让此事件失效
        End If
    End Sub

    ''' <summary>
    ''' Caps the numeric value at 65535, the largest UInt16: typing 70000 turns the text into 65535.
    ''' The change raises TextChanged once more, but 65535 is not greater than the limit, so it
    ''' stops there.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If Val(Me.TextBox1.Text) > 65535 Then
            Me.TextBox1.Text = 65535
            ' Replacing Text moves the caret to the start, so it is put back at the end to let
            ' typing continue.
            Me.TextBox1.SelectionStart = Me.TextBox1.Text.Length
        End If
    End Sub

    ''' <summary>
    ''' Enables the password box, its label and the eye icon together, and updates
    ''' IFWriteContrPassword at once rather than waiting for WriteValue.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        TextBox1.Enabled = CheckBox1.Checked
        Label19.Enabled = CheckBox1.Checked
        PictureBox1.Enabled = CheckBox1.Checked
        If CheckBox1.Checked = True Then
            PictureBox1.BackColor = TextBox1.BackColor
            IFWriteContrPassword = True
        Else
            PictureBox1.BackColor = Me.BackColor
            IFWriteContrPassword = False
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Panel2.Enabled = CheckBox3.Checked
    End Sub

    ''' <summary>
    ''' Toggles between masked and plain display, swapping the eye image to match.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        If isOpen = True Then
            isOpen = False
            PictureBox1.Image = My.Resources.闭眼
            TextBox1.PasswordChar = "*"
        Else
            isOpen = True
            PictureBox1.Image = My.Resources.睁眼
            TextBox1.PasswordChar = ""
        End If
    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        ' An alpha of 10 gives only a faint tint over the background while the pointer hovers.
        PictureBox1.BackColor = Color.FromArgb(10, 249, 207, 148)
    End Sub
    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.BackColor = TextBox1.BackColor
    End Sub


    Private Sub MAC1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If Asc(e.KeyChar) = 8 Then '只能输入指定范围内的字符与退格
        ElseIf (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Or (Asc(e.KeyChar) >= 97 And Asc(e.KeyChar) <= 122) Or (Asc(e.KeyChar) >= 65 And Asc(e.KeyChar) <= 90) Then

        Else
            e.KeyChar = "0"
        End If
    End Sub

    ''' <summary>
    ''' A change of rated voltage rebuilds the views of all four threshold fields, because each view
    ''' depends on it. Example: rated 2200 and setting 1100 show "110.0%(" followed by GetDoubleNum
    ''' of 2200*1100/10000 = 242, then "V)".
    ''' </summary>
    Private Sub EditConfig_5_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        Me.EditConfig_6.CView = Format(Me.EditConfig_6.CValue / 10, "0.0") & "%(" & GetDoubleNum(Me.EditConfig_5.CValue * Me.EditConfig_6.CValue / 10000, 2, 0) & "V)"
        Me.EditConfig_7.CView = Format(Me.EditConfig_7.CValue / 10, "0.0") & "%(" & GetDoubleNum(Me.EditConfig_5.CValue * Me.EditConfig_7.CValue / 10000, 2, 0) & "V)"
        Me.EditConfig_11.CView = Format(Me.EditConfig_11.CValue / 10, "0.0") & "%(" & GetDoubleNum(Me.EditConfig_5.CValue * Me.EditConfig_11.CValue / 10000, 2, 0) & "V)"
        Me.EditConfig_10.CView = Format(Me.EditConfig_10.CValue / 10, "0.0") & "%(" & GetDoubleNum(Me.EditConfig_5.CValue * Me.EditConfig_10.CValue / 10000, 2, 0) & "V)"
    End Sub

    ''' <summary>
    ''' One handler serves all four threshold fields; sender tells which one changed, and only that
    ''' field's view is rebuilt, using the same formula as above.
    ''' </summary>
    Private Sub EditConfig_6_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_6.CValueChange, EditConfig_7.CValueChange, EditConfig_11.CValueChange, EditConfig_10.CValueChange
        Dim sendEV As UserControl.EditConfig_ = CType(sender, UserControl.EditConfig_)
        sendEV.CView = Format(sendEV.CValue / 10, "0.0") & "%(" & GetDoubleNum(Me.EditConfig_5.CValue * sendEV.CValue / 10000, 2, 0) & "V)"
    End Sub

    ''' <summary>
    ''' Panel4 follows the over-voltage box, and Panel5 below follows the under-voltage box,
    ''' including when ReadValue changes them.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel4.Enabled = CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel5.Enabled = CheckBox4.Checked
    End Sub

    ''' <summary>
    ''' Ignored when ComStyle is 4, and also while an earlier request is still flagged. On OK it
    ''' only sets RestoreCharacterDB; this form sends nothing itself.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ComStyle = 4 Then '不支持
            Exit Sub
        End If
        If ComCmd_Loc.RestoreCharacterDB = True Then  '正在操作中
            Exit Sub
        End If
        If MsgBox(Info(ParaSet_HES7120_PV.info_Text.是否恢复字库), MsgBoxStyle.Information + MsgBoxStyle.OkCancel, Info(ParaSet_HES7120_PV.info_Text.提示)) = MsgBoxResult.Ok Then
            ComCmd_Loc.RestoreCharacterDB = True
        End If
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until warnFrm closes, so warnFrmShow is True exactly while that dialog is
    ''' open.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        warnFrmShow = True
        warnFrm.ShowDialog()  '轮询过程要停止
        warnFrmShow = False
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel6.Enabled = CheckBox2.Checked
    End Sub

    ''' <summary>
    ''' Same guard and confirm pattern as Button2, but with a warning-style box, and it sets
    ''' RestoreStandardCharDB instead.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        If ComStyle = 4 Then '不支持
            Exit Sub
        End If
        If ComCmd_Loc.RestoreStandardCharDB = True Then  '正在操作中
            Exit Sub
        End If
        If MsgBox(Info(ParaSet_HES7120_PV.info_Text.是否恢复到标准字库), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Info(ParaSet_HES7120_PV.info_Text.警告)) = MsgBoxResult.Ok Then
            ComCmd_Loc.RestoreStandardCharDB = True
        End If
    End Sub
End Class
