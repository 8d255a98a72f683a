' Edits module settings held in BigConfig_1600.ConfigList, plus the shared password state
' TempContrPassword and IfWriteContrPassword. On load it fills the combo boxes, sets captions
' through Linguister and then calls ReadValue to copy the stored entries into the controls.
' WriteValue copies them back when the form closes. When the form is re-enabled, ReadValueFlag
' decides which direction runs. When ComStyle is 4, GroupBox2 is hidden and Button2 does nothing,
' and a timer disables Button2 while ComData_Err is set.
Imports NorleNix.Common

Public Class Frm_Module
    ''' <summary>
    ''' Only these digits pass the TextBox1 KeyPress filter.
    ''' </summary>
    Const charSet As String = "0123456789" '指定密码只能输入的字符 
    ''' <summary>
    ''' Starts False, so the first click on PictureBox1 shows the password and the next click masks
    ''' it again.
    ''' </summary>
    Dim isOpen As Boolean = False
    Public Sub New()
        ' 此调用是设计器所必需的。
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Only the change to enabled triggers a transfer, and ReadValueFlag picks its direction;
    ''' disabling the form does nothing.
    ''' </summary>
    Private Sub Frm_Module_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Closing saves the controls' current state even if the form is never re-enabled.
    ''' </summary>
    Private Sub Frm_Moudle_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub
    Private Sub Frm_Moudle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Common_7200N.AddComboItem(ComboBox1, _
                       ParaSet_7200N.SDModule_C, _
                       ParaSet_7200N.SDModule_TW, _
                       ParaSet_7200N.SDModule_E)
        Common_7200N.AddComboItem(ComboBox2, _
                                  ParaSet_7200N.Language_C, _
                                  ParaSet_7200N.Language_TW, _
                                  ParaSet_7200N.Language_E)
        '主页显示选择
        Common_7200N.AddComboItem(ComboBox3, _
                       ParaSet_7200N.Home_Display_Item_C, _
                       ParaSet_7200N.Home_Display_Item_TW, _
                       ParaSet_7200N.Home_Display_Item_E)
        '停止位  
        ComboBox4.Items.Add(2)
        ' Index 0 shows 2 and index 1 shows 1, matching the mapping used in ReadValue and
        ' WriteValue.
        ComboBox4.Items.Add(1)
        '国际化
        Call Linguister()

        ' This runs after ComboBox1 to ComboBox4 are filled, because setting SelectedIndex beyond
        ' the item count throws, and ReadValue would then show its error box.
        ReadValue()

        If ComStyle = 4 Then
            GroupBox2.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' The assignments run in order inside one Try, so one failing entry skips every assignment
    ''' after it.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ComboBox1.SelectedIndex = BigConfig_1600.ConfigList(0).IndataValue
            EditConfig_1.CValue = BigConfig_1600.ConfigList(1).IndataValue
            EditConfig_2.CValue = BigConfig_1600.ConfigList(10).IndataValue
            ComboBox5.SelectedIndex = BigConfig_1600.ConfigList(11).IndataValue

            ComboBox2.SelectedIndex = BigConfig_1600.ConfigList(2).IndataValue
            CheckBox1.Checked = IfWriteContrPassword
            ' An empty password stays empty; otherwise it is padded to five digits, so "42" shows
            ' as "00042" and text Val cannot parse shows as "00000".
            TextBox1.Text = IIf(TempContrPassword = "", "", Format(Val(TempContrPassword), "00000"))
            If BigConfig_1600.ConfigList(9).IndataValue = 0 Then
                ' A stored 0 selects index 0, which is displayed as 2; any other value selects
                ' index 1, which is displayed as 1.
                ComboBox4.SelectedIndex = 0 '停止位
            Else
                ComboBox4.SelectedIndex = 1 '停止位
            End If
            ComboBox3.SelectedIndex = BigConfig_1600.ConfigList(6).IndataValue   '主页选择项设置
            ' Only exactly 1 ticks the box; 0 or any other value leaves it clear.
            CheckBox2.Checked = IIf(BigConfig_1600.ConfigList(7).IndataValue = 1, True, False)   '开机界面使能
            EditConfig_3.CValue = BigConfig_1600.ConfigList(8).IndataValue    '开机界面延时

            ' This is set directly because CheckedChanged does not fire when Checked keeps its
            ' previous value.
            GroupBox1.Enabled = CheckBox2.Checked
            CheckBox3.Checked = IIf(BigConfig_1600.ConfigList(12).IndataValue = 1, True, False)
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Reverses ReadValue, except that the password goes both to TempContrPassword as text and to
    ''' ConfigList(3) as a number.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_1600.ConfigList(0).IndataValue = ComboBox1.SelectedIndex
            BigConfig_1600.ConfigList(1).IndataValue = EditConfig_1.CValue
            BigConfig_1600.ConfigList(10).IndataValue = EditConfig_2.CValue
            BigConfig_1600.ConfigList(11).IndataValue = ComboBox5.SelectedIndex
            BigConfig_1600.ConfigList(2).IndataValue = ComboBox2.SelectedIndex
            TempContrPassword = TextBox1.Text
            IfWriteContrPassword = CheckBox1.Checked
            ' Val drops the leading zeros and gives 0 for empty text, so "00042" stores 42.
            BigConfig_1600.ConfigList(3).IndataValue = Val(TextBox1.Text)
            If ComboBox4.SelectedIndex = 0 Then
                BigConfig_1600.ConfigList(9).IndataValue = 0 '停止位
            Else
                ' Any index other than 0 stores 1, so a stored value such as 5 comes back as 1
                ' after a read and write.
                BigConfig_1600.ConfigList(9).IndataValue = 1 '停止位
            End If
            BigConfig_1600.ConfigList(6).IndataValue = ComboBox3.SelectedIndex   '主页选择项设置
            ' Booleans are stored as 1 or 0, matching the "= 1" tests in ReadValue.
            BigConfig_1600.ConfigList(7).IndataValue = IIf(CheckBox2.Checked, 1, 0)   '开机界面使能
            BigConfig_1600.ConfigList(8).IndataValue = EditConfig_3.CValue    '开机界面延时

            BigConfig_1600.ConfigList(12).IndataValue = IIf(CheckBox3.Checked, 1, 0)
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Any Language value other than Chinese or TraChinese falls through to the English captions.
    ''' </summary>
    Public Sub Linguister()
        '国际化语言
        If Language = _Language.Chinese Then
            GroupBox6.Text = "模块设置"
            Label1.Text = "模块上电模式"
            EditConfig_1.CName = "模块地址"
            EditConfig_2.CName = "LCD亮时间"
            Label3.Text = "语言选择"
            CheckBox1.Text = "密码设置"

            Label14.Text = "停止位"
            Label2.Text = "主页显示选择"

            CheckBox2.Text = "开机界面使能"
            EditConfig_3.CName = "开机界面延时"
            Button1.Text = "设置开机界面图片"
            Button2.Text = "恢复字库"
            Label20.Text = "压力单位"
            CheckBox3.Text = "ECU运行时间显示使能"
        ElseIf Language = _Language.TraChinese Then
            GroupBox6.Text = "模塊設置"
            Label1.Text = "模塊上電模式"
            EditConfig_1.CName = "模塊地址"
            EditConfig_2.CName = "LCD亮時間"
            Label3.Text = "語言選擇"
            CheckBox1.Text = "密碼設置"

            Label14.Text = "停止位"
            Label2.Text = "主頁顯示選擇"

            CheckBox2.Text = "開機界面使能"
            EditConfig_3.CName = "開機界面延時"
            Button1.Text = "設置開機界面圖片"
            Button2.Text = "恢復字庫"
            Label20.Text = "壓力單位"
            CheckBox3.Text = "ECU運行時間顯示使能"
        Else
            GroupBox6.Text = "Module Settings"
            Label1.Text = "Power On Mode"
            EditConfig_1.CName = "Module Address"
            EditConfig_2.CName = "LCD Light Time"
            Label3.Text = "Language"
            CheckBox1.Text = "Password"

            Label14.Text = "Stop Bit"
            Label2.Text = "Home Display"

            CheckBox2.Text = "Start Interface Enable"
            EditConfig_3.CName = "Delay"
            Button1.Text = "Set Start Interface Picture"
            Button2.Text = "Restore the character database"
            Label20.Text = "Pressure Unit"
            CheckBox3.Text = "ECU Run Time Display"
        End If
    End Sub

    '密码设置
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' VB's And binds tighter than Or, so a key is rejected when it is neither a digit nor
        ' backspace, or when it is % or '. Setting Handled drops the key.
        If charSet.IndexOf(e.KeyChar) = -1 And e.KeyChar <> vbBack Or e.KeyChar = "%" Or e.KeyChar = "'" Then
            e.Handled = True
        End If
    End Sub
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Typing "70000" replaces the text with "65535". That raises TextChanged again, which then
        ' finds the value in range and stops.
        If Val(TextBox1.Text) > 65535 Then
            TextBox1.Text = 65535
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged, CheckBox3.CheckedChanged
        ' The handler reads only CheckBox1, so a CheckBox3 change simply reapplies CheckBox1's
        ' current state.
        TextBox1.Enabled = CheckBox1.Checked
        Label19.Enabled = CheckBox1.Checked
        PictureBox1.Enabled = CheckBox1.Checked

        If CheckBox1.Checked Then
            PictureBox1.BackColor = TextBox1.BackColor
            ' The shared flag changes at once, before WriteValue runs.
            IfWriteContrPassword = True
        Else
            PictureBox1.BackColor = Me.BackColor
            IfWriteContrPassword = False
        End If
    End Sub


    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        If isOpen Then
            isOpen = False
            PictureBox1.Image = My.Resources.闭眼
            TextBox1.PasswordChar = "*"c
        Else
            isOpen = True
            PictureBox1.Image = My.Resources.睁眼
            ' ChrW(0) turns masking off, so the typed digits show.
            TextBox1.PasswordChar = ChrW(0)
        End If
    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        ' Hover tint; MouseLeave restores TextBox1's background.
        PictureBox1.BackColor = Color.FromArgb(10, 249, 207, 148)
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.BackColor = TextBox1.BackColor
    End Sub
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs)

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        warnFrmShow = True
        warnFrm.ShowDialog()
        warnFrmShow = False
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until warnFrm closes, so warnFrmShow is True only while that dialog is
    ''' open.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        warnFrmShow = True
        warnFrm.ShowDialog()
        warnFrmShow = False
    End Sub

    ''' <summary>
    ''' The GroupBox1 controls are usable only while CheckBox2 is ticked.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        GroupBox1.Enabled = CheckBox2.Checked
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' ComStyle 4 returns silently, and any value other than 2 shows an error, so the restore
        ' prompt appears only when ComStyle is 2.
        If ComStyle = 4 Then
            Exit Sub
        ElseIf ComStyle <> 2 Then
            MsgBox(Info(info_Text.只能通过USB写入), MsgBoxStyle.Critical, Info(info_Text.提示))
            Exit Sub
        End If


        ' If a restore request is already pending, the user is not asked again; the flag is set
        ' only when the user presses OK.
        If ComCmd_Loc.RestoreCharacterDB Then Exit Sub
        If MsgBox(Info(info_Text.是否恢复字库), MsgBoxStyle.OkCancel + MsgBoxStyle.Information, Info(info_Text.提示)) = MsgBoxResult.Ok Then
            ComCmd_Loc.RestoreCharacterDB = True
        End If
    End Sub

    ''' <summary>
    ''' Polls ComData_Err so Button2 is unavailable while it is set.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If ComData_Err Then
            Button2.Enabled = False
        Else
            Button2.Enabled = True
        End If
    End Sub

End Class
