' Edits the display-module part of the shared BigConfig_5000 configuration through a settings
' form. Load fills the fixed combo lists, applies the labels for the current language, and then
' ReadValue copies config entries into the controls. WriteValue copies them back; it runs when the
' form closes, or when the form is re-enabled while ReadValueFlag is False. Two digit-only
' password boxes are stored as a pair of 16-bit config entries each, and their check boxes also
' set the shared IFWriteContrPassword flags. Free-text fields are trimmed on every change so their
' UTF-8 size stays under a per-field byte limit.
Imports System.Math
Imports NorleNix.Common
Imports NorleNix.ControlModule
Imports System.Text

Public Class Frm_DisplaySet

    ''' <summary>
    ''' Only these digits, plus backspace, get through the KeyPress filter on both password boxes.
    ''' </summary>
    Private Const charSet As String = "0123456789" '定义允许输入的字符
    ''' <summary>
    ''' InitializeComponent must run here to create the controls, because Load and the handlers
    ''' below use them.
    ''' </summary>
    Public Sub New()
        Call InitializeComponent()
    End Sub
#Region "显示屏模块 事件处理程序"
    ''' <summary>
    ''' ReadValueFlag is shared state set outside this form. When the form turns enabled again, it
    ''' chooses between refreshing the controls from BigConfig_5000 and flushing the controls into
    ''' it. Turning disabled does nothing.
    ''' </summary>
    Private Sub Frm_Module_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing always flushes the current control values into BigConfig_5000, so edits are kept
    ''' even if the form is never re-enabled.
    ''' </summary>
    Private Sub Frm_Moudle_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Moudle_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' ComboBox4 and ComboBox5 are filled from the same ParaSet_FPC1000M_D lists, so a stored
        ' index means the same item in both.
        Common_FPC1000M_D.AddComboItem(ComboBox3, ParaSet_FPC1000M_D.Language_C, ParaSet_FPC1000M_D.Language_TW, ParaSet_FPC1000M_D.Language_E)
        Common_FPC1000M_D.AddComboItem(ComboBox4, ParaSet_FPC1000M_D.Partial_C, ParaSet_FPC1000M_D.Partial_TW, ParaSet_FPC1000M_D.Partial_E)
        Common_FPC1000M_D.AddComboItem(ComboBox5, ParaSet_FPC1000M_D.Partial_C, ParaSet_FPC1000M_D.Partial_TW, ParaSet_FPC1000M_D.Partial_E)

        ' ComboBox1 and ComboBox7 get the same four rates, so a stored index of 0 to 3 means the
        ' same rate in both.
        ComboBox1.Items.Add("2400")
        ComboBox1.Items.Add("4800")
        ComboBox1.Items.Add("9600")
        ComboBox1.Items.Add("19200")

        ComboBox7.Items.Add("2400")
        ComboBox7.Items.Add("4800")
        ComboBox7.Items.Add("9600")
        ComboBox7.Items.Add("19200")

        ' The stop-bit combos hold 1 and 2 at indexes 0 and 1. The config stores the index, so 1
        ' stop bit is stored as 0.
        ComboBox2.Items.Add(1)
        ComboBox2.Items.Add(2)

        ComboBox6.Items.Add(1)
        ComboBox6.Items.Add(2)
        ' ReadValue comes after all Items.Add calls because SetComboIndex can only select an index
        ' that already exists in the list.
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' Copies config entries into the controls. The password check boxes come first so that the
    ''' boxes they enable are set before their values are filled in.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' This repeats CheckBox1_CheckedChanged because setting Checked to the value it
            ' already has raises no event. Without it, the enabled state and colours could be
            ' stale.
            CheckBox1.Checked = IFWriteContrPassword
            TextBox1.Enabled = CheckBox1.Checked
            Label7.Enabled = CheckBox1.Checked
            PictureBox1.Enabled = CheckBox1.Checked
            If CheckBox1.Checked Then
                PictureBox1.BackColor = Me.TextBox1.BackColor
                IFWriteContrPassword = True
            Else
                PictureBox1.BackColor = Me.BackColor
                IFWriteContrPassword = False
            End If

            CheckBox3.Checked = IFWriteContrPassword1
            TextBox4.Enabled = CheckBox3.Checked
            Label16.Enabled = CheckBox3.Checked
            PictureBox2.Enabled = CheckBox3.Checked
            If CheckBox3.Checked Then
                PictureBox2.BackColor = Me.TextBox4.BackColor
                IFWriteContrPassword1 = True
            Else
                PictureBox2.BackColor = Me.BackColor
                IFWriteContrPassword1 = False
            End If
            ' The entry-to-control mapping is not in list order: entry 6 feeds EditConfig_1 and
            ' entry 5 feeds EditConfig_2. WriteValue must use the same indexes.
            Me.EditConfig_1.CValue = BigConfig_5000.ConfigList(6).IndataValue
            Me.EditConfig_2.CValue = BigConfig_5000.ConfigList(5).IndataValue
            Me.EditConfig_3.CValue = BigConfig_5000.ConfigList(14).IndataValue
            Me.EditConfig_4.CValue = BigConfig_5000.ConfigList(13).IndataValue
            ' Entry 2 is the high half and entry 1 the low half. For example, 15 and 16959 give
            ' 15*65536+16959 = 999999.
            Me.TextBox1.Text = BigConfig_5000.ConfigList(2).IndataValue * 65536 + BigConfig_5000.ConfigList(1).IndataValue
            Me.TextBox4.Text = BigConfig_5000.ConfigList(4).IndataValue * 65536 + BigConfig_5000.ConfigList(3).IndataValue
            Common_FPC1000M_D.SetComboIndex(Me.ComboBox3, BigConfig_5000.ConfigList(0).IndataValue)
            ' The stored value is the list index, not the baud rate, so the Items.Add order in
            ' Load defines the encoding: index 2 means 9600. An index outside the list leaves the
            ' combo as it is.
            Common_FPC1000M_D.SetComboIndex(Me.ComboBox1, BigConfig_5000.ConfigList(7).IndataValue)
            Common_FPC1000M_D.SetComboIndex(Me.ComboBox2, BigConfig_5000.ConfigList(8).IndataValue)
            Common_FPC1000M_D.SetComboIndex(Me.ComboBox4, BigConfig_5000.ConfigList(9).IndataValue)
            Common_FPC1000M_D.SetComboIndex(Me.ComboBox7, BigConfig_5000.ConfigList(10).IndataValue)
            Common_FPC1000M_D.SetComboIndex(Me.ComboBox6, BigConfig_5000.ConfigList(11).IndataValue)
            Common_FPC1000M_D.SetComboIndex(Me.ComboBox5, BigConfig_5000.ConfigList(12).IndataValue)
            ' Only a stored value of exactly 1 checks the box. Any other value, such as 2, leaves
            ' it unchecked.
            Me.CheckBox4.Checked = IIf(BigConfig_5000.ConfigList(27).IndataValue = 1, True, False) '20150602 双电源切换模块
            Me.CheckBox2.Checked = IIf(BigConfig_5000.ConfigList(15).IndataValue = 1, True, False)
            ' Each 16-bit entry holds two address octets, low byte first. For example, entry 16 =
            ' &HA8C0 gives Addr1 = 192 and Addr2 = 168. The shift has no mask, so bits above 16
            ' would reach Addr2 and Addr4.
            Me.IpAddr1.Addr1 = BigConfig_5000.ConfigList(16).IndataValue And 255
            Me.IpAddr1.Addr2 = BigConfig_5000.ConfigList(16).IndataValue >> 8
            Me.IpAddr1.Addr3 = BigConfig_5000.ConfigList(17).IndataValue And 255
            Me.IpAddr1.Addr4 = BigConfig_5000.ConfigList(17).IndataValue >> 8
            Me.IpAddr2.Addr1 = BigConfig_5000.ConfigList(23).IndataValue And 255
            Me.IpAddr2.Addr2 = BigConfig_5000.ConfigList(23).IndataValue >> 8
            Me.IpAddr2.Addr3 = BigConfig_5000.ConfigList(24).IndataValue And 255
            Me.IpAddr2.Addr4 = BigConfig_5000.ConfigList(24).IndataValue >> 8
            ' The boxes do not follow entry order: IpAddr3 reads entries 21 and 22, while IpAddr2
            ' reads 23 and 24.
            Me.IpAddr3.Addr1 = BigConfig_5000.ConfigList(21).IndataValue And 255
            Me.IpAddr3.Addr2 = BigConfig_5000.ConfigList(21).IndataValue >> 8
            Me.IpAddr3.Addr3 = BigConfig_5000.ConfigList(22).IndataValue And 255
            Me.IpAddr3.Addr4 = BigConfig_5000.ConfigList(22).IndataValue >> 8
            Me.IpAddr4.Addr1 = BigConfig_5000.ConfigList(25).IndataValue And 255
            Me.IpAddr4.Addr2 = BigConfig_5000.ConfigList(25).IndataValue >> 8
            Me.IpAddr4.Addr3 = BigConfig_5000.ConfigList(26).IndataValue And 255
            Me.IpAddr4.Addr4 = BigConfig_5000.ConfigList(26).IndataValue >> 8

            ' The five text fields come from 20-entry blocks starting at entries 30, 50, 70, 90
            ' and 110. These are the same offsets WriteValue writes to.
            Me.TextBox2.Text = Common_FPC1000M_D.stringFromConfig(BigConfig_5000, 30, 20, False)
            Me.TextBox3.Text = Common_FPC1000M_D.stringFromConfig(BigConfig_5000, 50, 20, False)
            Me.TextBox5.Text = Common_FPC1000M_D.stringFromConfig(BigConfig_5000, 70, 20, False)
            Me.TextBox6.Text = Common_FPC1000M_D.stringFromConfig(BigConfig_5000, 90, 20, False)
            Me.TextBox7.Text = Common_FPC1000M_D.stringFromConfig(BigConfig_5000, 110, 20, False)
            ' Masking is switched back on after every read, whatever the eye icons last showed.
            Me.TextBox1.PasswordChar = "*"
            Me.TextBox4.PasswordChar = "*"
        Catch ex As Exception
            ' Any failure, such as a missing config entry, stops the copy at that point. Controls
            ' not yet reached keep their previous values.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Copies the controls back into BigConfig_5000 using the same entry indexes as ReadValue.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_5000.ConfigList(6).IndataValue = EditConfig_1.CValue
            BigConfig_5000.ConfigList(5).IndataValue = Me.EditConfig_2.CValue
            BigConfig_5000.ConfigList(14).IndataValue = Me.EditConfig_3.CValue
            BigConfig_5000.ConfigList(13).IndataValue = Me.EditConfig_4.CValue
            ' Mirror of the read: the low 16 bits go into entry 1 and the rest into entry 2, and
            ' 999999 needs only 4 bits above that. An empty text is stored as 0, so the later
            ' assignments in this method, including the combo indexes and texts, still run.
            BigConfig_5000.ConfigList(1).IndataValue = CLng(Val(Me.TextBox1.Text)) And &HFFFF
            BigConfig_5000.ConfigList(2).IndataValue = CLng(Val(Me.TextBox1.Text)) >> 16
            BigConfig_5000.ConfigList(3).IndataValue = CLng(Val(Me.TextBox4.Text)) And &HFFFF
            BigConfig_5000.ConfigList(4).IndataValue = CLng(Val(Me.TextBox4.Text)) >> 16
            ' A combo with nothing selected has SelectedIndex -1, so -1 is stored. When ReadValue
            ' passes -1 to SetComboIndex, it is an index outside the list.
            BigConfig_5000.ConfigList(0).IndataValue = Me.ComboBox3.SelectedIndex
            BigConfig_5000.ConfigList(7).IndataValue = Me.ComboBox1.SelectedIndex
            BigConfig_5000.ConfigList(8).IndataValue = Me.ComboBox2.SelectedIndex
            BigConfig_5000.ConfigList(9).IndataValue = Me.ComboBox4.SelectedIndex
            BigConfig_5000.ConfigList(10).IndataValue = Me.ComboBox7.SelectedIndex
            BigConfig_5000.ConfigList(11).IndataValue = Me.ComboBox6.SelectedIndex
            BigConfig_5000.ConfigList(12).IndataValue = Me.ComboBox5.SelectedIndex
            '20130805
            '增加FPC1000的双电源切换模块功能
            '此功能只用于FPC1000T的需要
            BigConfig_5000.ConfigList(27).IndataValue = IIf(Me.CheckBox4.Checked, 1, 0)
            ' Each text is written back to the same block offset that ReadValue reads it from.
            Common_FPC1000M_D.string2Config(Me.TextBox2.Text, BigConfig_5000, 30, 20)
            Common_FPC1000M_D.string2Config(Me.TextBox3.Text, BigConfig_5000, 50, 20)
            Common_FPC1000M_D.string2Config(Me.TextBox5.Text, BigConfig_5000, 70, 20)
            Common_FPC1000M_D.string2Config(Me.TextBox6.Text, BigConfig_5000, 90, 20)
            Common_FPC1000M_D.string2Config(Me.TextBox7.Text, BigConfig_5000, 110, 10)

        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' 本窗口的语言设置
    ''' </summary>
    ''' <remarks></remarks>
    Sub Linguister()
        ' This runs once from Load. Any language other than Chinese or TaiWan takes the English
        ' branch.
        If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
            Me.GroupBox6.Text = "显示模块设置"
            Me.EditConfig_1.CName = "模块地址"
            Me.EditConfig_2.CName = "背光时间"           '背光延时 背光时间
            Me.EditConfig_3.CName = "背光亮度"
            Me.EditConfig_4.CName = "记录间隔"
            Me.Label7.Text = "密码1"
            Me.Label16.Text = "密码2"
            Me.Label1.Text = "语言选择"
            Me.Label20.Text = "产品型号"
            Me.Label17.Text = "公司网址"
            Me.Label3.Text = "公司名称"
            Me.Label4.Text = "公司地址"
            Me.Label18.Text = "公司电话"
            Me.Label5.Text = "波特率"
            Me.Label6.Text = "停止位"
            Me.Label2.Text = "校验位"
            Me.Label13.Text = "波特率"
            Me.Label10.Text = "停止位"
            Me.Label8.Text = "校验位"
            Me.Button1.Text = "设置LOGO"
            Me.CheckBox2.Text = "网络设置"
            Me.Label12.Text = "IP地址"
            Me.Label11.Text = "默认网关"
            Me.Label9.Text = "子网掩码"
            Me.CheckBox4.Text = "双电源切换模块"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TaiWan Then
            Me.GroupBox6.Text = "顯示模塊設置"
            Me.EditConfig_1.CName = "模塊地址"
            Me.EditConfig_2.CName = "背光時間"
            Me.Label5.Text = "波特率"
            Me.Label6.Text = "停止位"
            Me.CheckBox2.Text = "網絡設置"
            Me.Label12.Text = "IP地址"
            Me.Label11.Text = "默認網關"
            Me.Label9.Text = "子網掩碼"
        Else
            Me.GroupBox6.Text = "Display"
            Me.EditConfig_1.CName = "Module Address"
            Me.EditConfig_2.CName = "Backlight Time"
            Me.EditConfig_3.CName = "Backlight"
            Me.EditConfig_4.CName = "Timed Recording"
            Me.Label7.Text = "PassWord 1"
            Me.Label16.Text = "PassWord 2"
            Me.Label1.Text = "Language"
            Me.Label20.Text = "Module Name"
            Me.Label17.Text = "Web"
            Me.Label3.Text = "Company"
            Me.Label4.Text = "Address"
            Me.Label18.Text = "Tel"
            Me.Label5.Text = "Baud Rate"
            Me.Label6.Text = "Stop Bit"
            Me.Label2.Text = "Parity Bit"
            Me.Label13.Text = "Baud Rate"
            Me.Label10.Text = "Stop Bit"
            Me.Label8.Text = "Parity Bit"
            Me.Button1.Text = "Set LOGO"
            Me.CheckBox2.Text = "Network"
            Me.Label12.Text = "IP Address"
            Me.Label11.Text = "GateWay"
            Me.Label9.Text = "Subnet Mask"
            Me.CheckBox4.Text = "Dual Power ATS Module"
        End If
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress, TextBox4.KeyPress
        ' And binds tighter than Or, so this reads as (not a digit and not backspace) or '%' or
        ' apostrophe. Only digits and backspace get through. Pasted text does not raise KeyPress,
        ' and Val in WriteValue keeps only its leading number.
        If (charSet.IndexOf(e.KeyChar) = -1) And e.KeyChar <> vbBack Or e.KeyChar = "%" Or e.KeyChar = "'" Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Despite its name, this handles CheckBox2 and enables the network panel. It also fires when
    ''' ReadValue changes CheckBox2.Checked.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Me.Panel2.Enabled = Me.CheckBox2.Checked
    End Sub

    '************************************************************************
    '函数名称: MAC1_KeyPress 
    '输入参数: sender As Object, e As System.Windows.Forms.KeyPressEventArgs    
    '输出参数:    
    '功能说明: 获得两个字符中的一个数值 0~15
    '************************************************************************
    Private Sub MAC1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Backspace (code 8) passes through unchanged.
        If Asc(e.KeyChar) = 8 Then Exit Sub
        ' Accepts ASCII digits (48–57), lowercase letters (97–122) and uppercase letters (65–90).
        ' Any other key is replaced by the character 0 rather than rejected.
        If (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Or (Asc(e.KeyChar) >= 97 And Asc(e.KeyChar) <= 122) Or (Asc(e.KeyChar) >= 65 And Asc(e.KeyChar) <= 90) Then Exit Sub
        e.KeyChar = "0"
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The flag is raised only while the modal dialog is open, because ShowDialog blocks until
        ' it closes.
        NorleNix.PicDefine.warnFrmShow7200 = True
        NorleNix.PicDefine.warnFrm7200.ShowDialog()
        NorleNix.PicDefine.warnFrmShow7200 = False
    End Sub
    ''' <summary>
    ''' Keeps TextBox1, its label and the eye icon in step with the check box, and publishes the
    ''' choice in the shared IFWriteContrPassword flag.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Me.TextBox1.Enabled = CheckBox1.Checked
        Me.Label7.Enabled = CheckBox1.Checked
        PictureBox1.Enabled = CheckBox1.Checked
        If CheckBox1.Checked Then
            PictureBox1.BackColor = Me.TextBox1.BackColor
            IFWriteContrPassword = True
        Else
            PictureBox1.BackColor = Me.BackColor
            IFWriteContrPassword = False
        End If
    End Sub

    ''' <summary>
    ''' Does for TextBox4 and IFWriteContrPassword1 what CheckBox1_CheckedChanged does for the first
    ''' password.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Me.TextBox4.Enabled = CheckBox3.Checked
        Me.Label16.Enabled = CheckBox3.Checked
        PictureBox2.Enabled = CheckBox3.Checked
        If CheckBox3.Checked Then
            PictureBox2.BackColor = Me.TextBox4.BackColor
            IFWriteContrPassword1 = True
        Else
            PictureBox2.BackColor = Me.BackColor
            IFWriteContrPassword1 = False
        End If
    End Sub
    ''' <summary>
    ''' True while TextBox1 shows its text in plain form. Each click on PictureBox1 flips it and
    ''' swaps the eye image.
    ''' </summary>
    Dim isOpen1 As Boolean = False
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        If isOpen1 Then
            isOpen1 = False
            PictureBox1.Image = My.Resources.闭眼
            TextBox1.PasswordChar = "*"
        Else
            isOpen1 = True
            PictureBox1.Image = My.Resources.睁眼
            TextBox1.PasswordChar = ""
        End If
    End Sub
    ''' <summary>
    ''' Does for TextBox4 what isOpen1 does for TextBox1. The two toggles are independent.
    ''' </summary>
    Dim isOpen2 As Boolean = False
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        If isOpen2 Then
            isOpen2 = False
            PictureBox2.Image = My.Resources.闭眼
            TextBox4.PasswordChar = "*"
        Else
            isOpen2 = True
            PictureBox2.Image = My.Resources.睁眼
            TextBox4.PasswordChar = ""
        End If
    End Sub
    ''' <summary>
    ''' 将字符串按字节数截断
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="MaxByte">最大字节数</param>
    ''' <remarks></remarks>
    Sub ChkTxtMaxByte_UTF8(sender As Object, Optional MaxByte As Integer = 20)
        '以下代码用于将字符串按字节数截断
        If Encoding.UTF8.GetBytes(sender.Text).Length >= MaxByte - 1 Then
            ' Finds the longest leading part of the text whose UTF-8 size is at most MaxByte-1
            ' bytes, and trims the text to it.
            Dim i As Integer
            Dim r As Integer
            ' A character in the Basic Multilingual Plane takes at most 3 UTF-8 bytes. So for the
            ' limits used here (20 and 40), prefixes shorter than MaxByte\3 characters cannot
            ' reach the limit, and the loop skips them.
            For i = MaxByte \ 3 To MaxByte - 1
                r = System.Text.Encoding.UTF8.GetBytes(Strings.Left(sender.Text, i)).Length
                ' Hitting exactly MaxByte-1 bytes keeps the prefix. For example, with MaxByte 20
                ' and 25 ASCII characters, i = 19 gives 19 bytes, so 19 characters are kept.
                If r = MaxByte - 1 Then
                    sender.Text = Strings.Left(sender.Text, i)
                    ' Moves the caret to the end because replacing Text would otherwise leave it
                    ' at the start. Changing Text also raises TextChanged again, which re-runs
                    ' this check on the shorter text.
                    sender.SelectionStart = sender.Text.Length
                    Exit For
                ElseIf r >= MaxByte Then
                    sender.Text = Strings.Left(sender.Text, i - 1)
                    sender.SelectionStart = sender.Text.Length
                    Exit For
                End If

            Next
        End If
    End Sub
    Private Sub TextBox7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox7.TextChanged
        ' TextBox7 is capped at 19 UTF-8 bytes. The other four text fields use a limit of 40,
        ' which allows 39 bytes.
        ChkTxtMaxByte_UTF8(TextBox7, 20)
    End Sub
    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        ChkTxtMaxByte_UTF8(TextBox5, 40)
    End Sub
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        ChkTxtMaxByte_UTF8(TextBox2, 40)
    End Sub
    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        ChkTxtMaxByte_UTF8(TextBox3, 40)
    End Sub
    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged
        ChkTxtMaxByte_UTF8(TextBox6, 40)
    End Sub
#End Region
End Class
