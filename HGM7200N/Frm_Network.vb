''' <summary>
''' Edits the network entries of the shared table Define_7200N.BigConfig_4600.ConfigList: entries 0,
''' 1, 24 and 25 are on/off flags, 2–5 and 12–23 are four groups of four address octets, and 6–11
''' are the six MAC bytes. ReadValue copies those entries into the controls and WriteValue copies
''' the controls back, always using the same index-to-control mapping. On load, the captions are set
''' before the values are read. When the form becomes enabled again, Define_7200N.ReadValueFlag
''' decides which way to copy, and closing the form always writes back. The checkbox and radio
''' handlers enable or disable dependent panels, and the MAC key handlers limit the six boxes to hex
''' input and move focus between them.
''' </summary>
Public Class Frm_Network

    ''' <summary>
    ''' Runs only when the form turns enabled, not when it is disabled. A true ReadValueFlag
    ''' refreshes the controls from the table; otherwise the current control values are pushed into
    ''' the table.
    ''' </summary>
    Private Sub Frm_Maintenance_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_7200N.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing saves unconditionally, so edits reach ConfigList even if the form is never
    ''' re-enabled.
    ''' </summary>
    Private Sub Frm_Maintenance_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Maintenance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions are set first so that the handlers ReadValue calls act on a fully labelled
        ' form.
        Linguister()
        ReadValue()
    End Sub

#Region "ReadValue 读取值"

    ''' <summary>
    ''' A flag entry counts as checked only when it equals exactly 1, so 0, 2 or any other value
    ''' leaves the box unchecked. Any exception, such as a missing index, shows one message box, and
    ''' controls filled before the failure keep their new values.
    ''' </summary>
    Private Sub ReadValue()
        Try
            CheckBox1.Checked = IIf(Define_7200N.BigConfig_4600.ConfigList(0).IndataValue = 1, True, False)
            CheckBox2.Checked = IIf(Define_7200N.BigConfig_4600.ConfigList(24).IndataValue = 1, True, False)
            CheckBox3.Checked = IIf(Define_7200N.BigConfig_4600.ConfigList(25).IndataValue = 1, True, False)
            RadioButton0.Checked = IIf(Define_7200N.BigConfig_4600.ConfigList(1).IndataValue = 1, True, False)

            IpAddr1.Addr1 = Define_7200N.BigConfig_4600.ConfigList(2).IndataValue
            IpAddr1.Addr2 = Define_7200N.BigConfig_4600.ConfigList(3).IndataValue
            IpAddr1.Addr3 = Define_7200N.BigConfig_4600.ConfigList(4).IndataValue
            IpAddr1.Addr4 = Define_7200N.BigConfig_4600.ConfigList(5).IndataValue

            IpAddr2.Addr1 = Define_7200N.BigConfig_4600.ConfigList(12).IndataValue
            IpAddr2.Addr2 = Define_7200N.BigConfig_4600.ConfigList(13).IndataValue
            IpAddr2.Addr3 = Define_7200N.BigConfig_4600.ConfigList(14).IndataValue
            IpAddr2.Addr4 = Define_7200N.BigConfig_4600.ConfigList(15).IndataValue

            IpAddr3.Addr1 = Define_7200N.BigConfig_4600.ConfigList(16).IndataValue
            IpAddr3.Addr2 = Define_7200N.BigConfig_4600.ConfigList(17).IndataValue
            IpAddr3.Addr3 = Define_7200N.BigConfig_4600.ConfigList(18).IndataValue
            IpAddr3.Addr4 = Define_7200N.BigConfig_4600.ConfigList(19).IndataValue

            IpAddr4.Addr1 = Define_7200N.BigConfig_4600.ConfigList(20).IndataValue
            IpAddr4.Addr2 = Define_7200N.BigConfig_4600.ConfigList(21).IndataValue
            IpAddr4.Addr3 = Define_7200N.BigConfig_4600.ConfigList(22).IndataValue
            IpAddr4.Addr4 = Define_7200N.BigConfig_4600.ConfigList(23).IndataValue
            '-----------mac----------
            MAC1.Text = Strings.Right("00" & Hex(Define_7200N.BigConfig_4600.ConfigList(6).IndataValue), 2)
            MAC2.Text = Strings.Right("00" & Hex(Define_7200N.BigConfig_4600.ConfigList(7).IndataValue), 2)
            MAC3.Text = Strings.Right("00" & Hex(Define_7200N.BigConfig_4600.ConfigList(8).IndataValue), 2)
            MAC4.Text = Strings.Right("00" & Hex(Define_7200N.BigConfig_4600.ConfigList(9).IndataValue), 2)
            MAC5.Text = Strings.Right("00" & Hex(Define_7200N.BigConfig_4600.ConfigList(10).IndataValue), 2)
            MAC6.Text = Strings.Right("00" & Hex(Define_7200N.BigConfig_4600.ConfigList(11).IndataValue), 2)

            ' Calls the handlers directly because setting Checked to the value it already has
            ' raises no CheckedChanged event. Without this call, Panel2 and the radio pair could
            ' stay out of step with the loaded values. The handlers ignore the dummy sender and
            ' arguments.
            CheckBox1_CheckedChanged(New Object, New EventArgs)
            RadioButton0_CheckedChanged(New Object, New EventArgs)

        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

#End Region

#Region "WriteValue 写值"

    ''' <summary>
    ''' Mirrors ReadValue index for index. A checked box writes 1 and an unchecked one writes 0. If
    ''' an exception occurs, the entries written before it keep their new values.
    ''' </summary>
    Private Sub WriteValue()
        Try
            Define_7200N.BigConfig_4600.ConfigList(0).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            Define_7200N.BigConfig_4600.ConfigList(24).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            Define_7200N.BigConfig_4600.ConfigList(25).IndataValue = IIf(CheckBox3.Checked, 1, 0)
            Define_7200N.BigConfig_4600.ConfigList(1).IndataValue = IIf(RadioButton0.Checked, 1, 0)

            Define_7200N.BigConfig_4600.ConfigList(2).IndataValue = IpAddr1.Addr1
            Define_7200N.BigConfig_4600.ConfigList(3).IndataValue = IpAddr1.Addr2
            Define_7200N.BigConfig_4600.ConfigList(4).IndataValue = IpAddr1.Addr3
            Define_7200N.BigConfig_4600.ConfigList(5).IndataValue = IpAddr1.Addr4

            Define_7200N.BigConfig_4600.ConfigList(12).IndataValue = IpAddr2.Addr1
            Define_7200N.BigConfig_4600.ConfigList(13).IndataValue = IpAddr2.Addr2
            Define_7200N.BigConfig_4600.ConfigList(14).IndataValue = IpAddr2.Addr3
            Define_7200N.BigConfig_4600.ConfigList(15).IndataValue = IpAddr2.Addr4

            Define_7200N.BigConfig_4600.ConfigList(16).IndataValue = IpAddr3.Addr1
            Define_7200N.BigConfig_4600.ConfigList(17).IndataValue = IpAddr3.Addr2
            Define_7200N.BigConfig_4600.ConfigList(18).IndataValue = IpAddr3.Addr3
            Define_7200N.BigConfig_4600.ConfigList(19).IndataValue = IpAddr3.Addr4

            Define_7200N.BigConfig_4600.ConfigList(20).IndataValue = IpAddr4.Addr1
            Define_7200N.BigConfig_4600.ConfigList(21).IndataValue = IpAddr4.Addr2
            Define_7200N.BigConfig_4600.ConfigList(22).IndataValue = IpAddr4.Addr3
            Define_7200N.BigConfig_4600.ConfigList(23).IndataValue = IpAddr4.Addr4
            '-----------mac----------
            Define_7200N.BigConfig_4600.ConfigList(6).IndataValue = CLng("&H0" & MAC1.Text)
            Define_7200N.BigConfig_4600.ConfigList(7).IndataValue = CLng("&H0" & MAC2.Text)
            Define_7200N.BigConfig_4600.ConfigList(8).IndataValue = CLng("&H0" & MAC3.Text)
            Define_7200N.BigConfig_4600.ConfigList(9).IndataValue = CLng("&H0" & MAC4.Text)
            Define_7200N.BigConfig_4600.ConfigList(10).IndataValue = CLng("&H0" & MAC5.Text)
            Define_7200N.BigConfig_4600.ConfigList(11).IndataValue = CLng("&H0" & MAC6.Text)

        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

#End Region

#Region "Linguister 语言"

    '语言本地化
    Sub Linguister()
        ' Any language other than the two Chinese variants falls through to the English captions.
        If [NorleNix].Common.Language = [NorleNix].Common._Language.Chinese Then
            CheckBox1.Text = "网络通信"
            CheckBox2.Text = "TCPMODBUS通信使能"
            CheckBox3.Text = "云监控通信使能"
            RadioButton0.Text = "自动获取IP地址"
            RadioButton1.Text = "使用下面的IP地址"
            Label5.Text = "IP地址"
            Label2.Text = "子网掩码"
            Label1.Text = "默认网关"
            Label3.Text = "DNS地址"
            Label4.Text = "MAC地址"
        ElseIf [NorleNix].Common.Language = [NorleNix].Common._Language.Taiwanese Then
            CheckBox1.Text = "網絡通信"
            CheckBox2.Text = "TCPMODBUS通信使能"
            CheckBox3.Text = "云監控通信使能"
            RadioButton0.Text = "自動獲取IP地址"
            RadioButton1.Text = "使用下面的IP地址"
            Label5.Text = "IP地址"
            Label2.Text = "子網掩碼"
            Label1.Text = "默認網關"
            Label3.Text = "DNS地址"
            Label4.Text = "MAC地址"
        Else
            CheckBox1.Text = "NetWork"
            CheckBox2.Text = "TCPMODBUS Enable"
            CheckBox3.Text = "Cloud Enable"
            RadioButton0.Text = "Obtain an IP address automatically"
            RadioButton1.Text = "Use the following IP address"
            Label5.Text = "IP Address"
            Label2.Text = "Subnet Mask"
            Label1.Text = "Gateway"
            Label3.Text = "DNS Address"
            Label4.Text = "MAC Address"
        End If
    End Sub

#End Region

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Unchecking the network box disables every control inside Panel2.
        Panel2.Enabled = CheckBox1.Checked
    End Sub

    Private Sub MAC1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MAC1.KeyPress, MAC2.KeyPress, _
    MAC3.KeyPress, MAC4.KeyPress, MAC5.KeyPress, MAC6.KeyPress
        ' Enter or "." acts as a field separator. The key is swallowed and focus jumps to the next
        ' box with its text selected, so typing replaces it. MAC6 has no next box, so there the
        ' key is simply discarded.
        If e.KeyChar = ControlChars.Cr Or e.KeyChar = "." Then
            e.Handled = True
            Select Case sender.name
                Case MAC1.Name
                    MAC2.Focus()
                    MAC2.SelectAll()
                Case MAC2.Name
                    MAC3.Focus()
                    MAC3.SelectAll()
                Case MAC3.Name
                    MAC4.Focus()
                    MAC4.SelectAll()
                Case MAC4.Name
                    MAC5.Focus()
                    MAC5.SelectAll()
                Case MAC5.Name
                    MAC6.Focus()
                    MAC6.SelectAll()
            End Select

        Else
            ' Only hex digits and Backspace reach the text box. Lowercase a–f is shifted to
            ' uppercase by subtracting 32 from the character code, so 'a' (97) becomes 'A' (65).
            Select Case e.KeyChar
                Case "0" To "9", ControlChars.Back, "."
                Case "a" To "f"
                    e.KeyChar = Chr(Asc(e.KeyChar) - 32)
                Case "A" To "F"
                Case Else
                    e.Handled = True
            End Select
        End If
    End Sub

    Private Sub MAC1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MAC1.KeyDown, MAC2.KeyDown, MAC3.KeyDown, _
    MAC4.KeyDown, MAC5.KeyDown, MAC6.KeyDown
        ' Backspace in an empty box moves to the end of the previous box. MAC1 has no previous
        ' box.
        If Len(sender.text) = 0 And e.KeyValue = Keys.Back Then
            ' Uses late binding on sender to find which MAC box fired, then compares its name
            ' against each box.
            Select Case sender.name
                Case MAC6.Name
                    MAC5.Focus()
                    MAC5.SelectionStart = Len(MAC5.Text)
                Case MAC5.Name
                    MAC4.Focus()
                    MAC4.SelectionStart = Len(MAC4.Text)
                Case MAC4.Name
                    MAC3.Focus()
                    MAC3.SelectionStart = Len(MAC3.Text)
                Case MAC3.Name
                    MAC2.Focus()
                    MAC2.SelectionStart = Len(MAC2.Text)
                Case MAC2.Name
                    MAC1.Focus()
                    MAC1.SelectionStart = Len(MAC1.Text)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Keeps the pair mutually exclusive even when they are set from code. Changing RadioButton1
    ''' here raises its own handler, which sets RadioButton0 to the value it already holds, so the
    ''' chain stops after one round.
    ''' </summary>
    Private Sub RadioButton0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton0.CheckedChanged
        RadioButton1.Checked = Not RadioButton0.Checked()
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        RadioButton0.Checked = Not RadioButton1.Checked()
        ' The manual address group, GroupBox2, can be edited only while "use the following
        ' address" is selected. It is updated only when RadioButton1 actually changes.
        GroupBox2.Enabled = RadioButton1.Checked
    End Sub

End Class
