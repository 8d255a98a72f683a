' Shows and edits the device's network settings, which live in the shared list
' Define_6100LT.BigConfig_4000.ConfigList. ReadValue copies list entries into the form's controls,
' and WriteValue copies the controls back into the same indexes. On load, captions are set first
' and then values are read. Later, each re-enable of the form either refreshes or saves, depending
' on Define_6100LT.ReadValueFlag, and closing the form always saves. The index layout is 0 for
' enable, 1 for automatic IP, 2-5, 12-15, 16-19 and 20-23 for the four address boxes, 6-11 for the
' MAC bytes, and 24-25 for the two protocol switches.
Imports NorleNix.Module_6100LT
Imports NorleNix.Common

Public Class Frm_Network


    ''' <summary>
    ''' Runs only when the form becomes enabled again. The shared flag decides the direction: a set
    ''' flag reloads the controls from the list, so outside changes show up, and a clear flag pushes
    ''' the current control values into the list.
    ''' </summary>
    Private Sub Frm_Maintenance_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_6100LT.ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves on close so that edits reach the shared list even when no re-enable follows.
    ''' </summary>
    Private Sub Frm_Maintenance_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    ''' <summary>
    ''' Captions are set before the values are read, so the controls show the right language as soon
    ''' as they are filled.
    ''' </summary>
    Private Sub Frm_Maintenance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Linguister()
        Call ReadValue()
    End Sub

    ''' <summary>
    ''' Every step sits in one Try block, so the first failing conversion stops the rest. Controls
    ''' already assigned keep their new values, and the later ones keep their old ones.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' A stored value of exactly 1 means checked, and any other value means unchecked.
            Me.CheckBox1.Checked = IIf(Define_6100LT.BigConfig_4000.ConfigList(0).IndataValue = 1, True, False)
            CheckBox2.Checked = IIf(Define_6100LT.BigConfig_4000.ConfigList(24).IndataValue = 1, True, False)
            CheckBox3.Checked = IIf(Define_6100LT.BigConfig_4000.ConfigList(25).IndataValue = 1, True, False)
            RadioButton0.Checked = IIf(Define_6100LT.BigConfig_4000.ConfigList(1).IndataValue = 1, True, False)
            IpAddr1.Addr1 = Define_6100LT.BigConfig_4000.ConfigList(2).IndataValue
            IpAddr1.Addr2 = Define_6100LT.BigConfig_4000.ConfigList(3).IndataValue
            IpAddr1.Addr3 = Define_6100LT.BigConfig_4000.ConfigList(4).IndataValue
            IpAddr1.Addr4 = Define_6100LT.BigConfig_4000.ConfigList(5).IndataValue
            IpAddr2.Addr1 = Define_6100LT.BigConfig_4000.ConfigList(12).IndataValue
            IpAddr2.Addr2 = Define_6100LT.BigConfig_4000.ConfigList(13).IndataValue
            IpAddr2.Addr3 = Define_6100LT.BigConfig_4000.ConfigList(14).IndataValue
            IpAddr2.Addr4 = Define_6100LT.BigConfig_4000.ConfigList(15).IndataValue
            IpAddr3.Addr1 = Define_6100LT.BigConfig_4000.ConfigList(16).IndataValue
            IpAddr3.Addr2 = Define_6100LT.BigConfig_4000.ConfigList(17).IndataValue
            IpAddr3.Addr3 = Define_6100LT.BigConfig_4000.ConfigList(18).IndataValue
            IpAddr3.Addr4 = Define_6100LT.BigConfig_4000.ConfigList(19).IndataValue
            IpAddr4.Addr1 = Define_6100LT.BigConfig_4000.ConfigList(20).IndataValue
            IpAddr4.Addr2 = Define_6100LT.BigConfig_4000.ConfigList(21).IndataValue
            IpAddr4.Addr3 = Define_6100LT.BigConfig_4000.ConfigList(22).IndataValue
            IpAddr4.Addr4 = Define_6100LT.BigConfig_4000.ConfigList(23).IndataValue
            ' Each MAC byte is shown as two upper-case hex digits, padded on the left. For
            ' example, 10 becomes Hex "A", then "00A", then Right 2 gives "0A"; 255 gives "FF".
            MAC1.Text = Strings.Right("00" + Hex(Define_6100LT.BigConfig_4000.ConfigList(6).IndataValue), 2)
            MAC2.Text = Strings.Right("00" + Hex(Define_6100LT.BigConfig_4000.ConfigList(7).IndataValue), 2)
            MAC3.Text = Strings.Right("00" + Hex(Define_6100LT.BigConfig_4000.ConfigList(8).IndataValue), 2)
            MAC4.Text = Strings.Right("00" + Hex(Define_6100LT.BigConfig_4000.ConfigList(9).IndataValue), 2)
            MAC5.Text = Strings.Right("00" + Hex(Define_6100LT.BigConfig_4000.ConfigList(10).IndataValue), 2)
            MAC6.Text = Strings.Right("00" + Hex(Define_6100LT.BigConfig_4000.ConfigList(11).IndataValue), 2)
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Writes in the same index layout as ReadValue. If a conversion throws, such as non-hex MAC
    ''' text, the entries written before it stay changed and the rest are not written.
    ''' </summary>
    Private Sub WriteValue()
        Try
            Define_6100LT.BigConfig_4000.ConfigList(0).IndataValue = IIf(Me.CheckBox1.Checked, 1, 0)
            Define_6100LT.BigConfig_4000.ConfigList(24).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            Define_6100LT.BigConfig_4000.ConfigList(25).IndataValue = IIf(CheckBox3.Checked, 1, 0)
            ' RadioButton0 is the automatic-address option, so 1 is stored only when automatic
            ' mode is chosen.
            Define_6100LT.BigConfig_4000.ConfigList(1).IndataValue = IIf(RadioButton0.Checked, 1, 0)
            Define_6100LT.BigConfig_4000.ConfigList(2).IndataValue = CUShort(IpAddr1.Addr1)
            Define_6100LT.BigConfig_4000.ConfigList(3).IndataValue = CUShort(IpAddr1.Addr2)
            Define_6100LT.BigConfig_4000.ConfigList(4).IndataValue = CUShort(IpAddr1.Addr3)
            Define_6100LT.BigConfig_4000.ConfigList(5).IndataValue = CUShort(IpAddr1.Addr4)
            Define_6100LT.BigConfig_4000.ConfigList(12).IndataValue = CUShort(IpAddr2.Addr1)
            Define_6100LT.BigConfig_4000.ConfigList(13).IndataValue = CUShort(IpAddr2.Addr2)
            Define_6100LT.BigConfig_4000.ConfigList(14).IndataValue = CUShort(IpAddr2.Addr3)
            Define_6100LT.BigConfig_4000.ConfigList(15).IndataValue = CUShort(IpAddr2.Addr4)
            Define_6100LT.BigConfig_4000.ConfigList(16).IndataValue = CUShort(IpAddr3.Addr1)
            Define_6100LT.BigConfig_4000.ConfigList(17).IndataValue = CUShort(IpAddr3.Addr2)
            Define_6100LT.BigConfig_4000.ConfigList(18).IndataValue = CUShort(IpAddr3.Addr3)
            Define_6100LT.BigConfig_4000.ConfigList(19).IndataValue = CUShort(IpAddr3.Addr4)
            Define_6100LT.BigConfig_4000.ConfigList(20).IndataValue = CUShort(IpAddr4.Addr1)
            Define_6100LT.BigConfig_4000.ConfigList(21).IndataValue = CUShort(IpAddr4.Addr2)
            Define_6100LT.BigConfig_4000.ConfigList(22).IndataValue = CUShort(IpAddr4.Addr3)
            Define_6100LT.BigConfig_4000.ConfigList(23).IndataValue = CUShort(IpAddr4.Addr4)
            ' Prefixing "&H0" makes CLng read the text as hex. For example, "0A" becomes "&H00A",
            ' which is 10. An empty box becomes "&H0", which is 0, so a blank field stores zero
            ' instead of failing.
            Define_6100LT.BigConfig_4000.ConfigList(6).IndataValue = CUShort(CLng("&H0" & MAC1.Text))
            Define_6100LT.BigConfig_4000.ConfigList(7).IndataValue = CUShort(CLng("&H0" & MAC2.Text))
            Define_6100LT.BigConfig_4000.ConfigList(8).IndataValue = CUShort(CLng("&H0" & MAC3.Text))
            Define_6100LT.BigConfig_4000.ConfigList(9).IndataValue = CUShort(CLng("&H0" & MAC4.Text))
            Define_6100LT.BigConfig_4000.ConfigList(10).IndataValue = CUShort(CLng("&H0" & MAC5.Text))
            Define_6100LT.BigConfig_4000.ConfigList(11).IndataValue = CUShort(CLng("&H0" & MAC6.Text))
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Uses the global Language value. Any value other than the two Chinese variants falls through
    ''' to the English captions.
    ''' </summary>
    Public Sub Linguister()
        If Language = _Language.Chinese Then '中文简体
            Me.CheckBox1.Text = "网络通信"
            Me.CheckBox2.Text = "TCP/IP Modbus通信使能"
            Me.CheckBox3.Text = "云监控通信使能"
            Me.RadioButton0.Text = "自动获取IP地址"
            Me.RadioButton1.Text = "使用下面的IP地址"
            Me.Label5.Text = "IP地址"
            Me.Label2.Text = "子网掩码"
            Me.Label1.Text = "默认网关"
            Me.Label3.Text = "DNS地址"
            Me.Label4.Text = "MAC地址"
        ElseIf Language = _Language.Taiwanese Then '中文繁体
            Me.CheckBox1.Text = "網絡通信"
            Me.CheckBox2.Text = "TCP/IP Modbus通信使能"
            Me.CheckBox3.Text = "云監控通信使能"
            Me.RadioButton0.Text = "自動獲取IP地址"
            Me.RadioButton1.Text = "使用下面的IP地址"
            Me.Label5.Text = "IP地址"
            Me.Label2.Text = "子網掩碼"
            Me.Label1.Text = "默認網關"
            Me.Label3.Text = "DNS地址"
            Me.Label4.Text = "MAC地址"
        Else
            Me.CheckBox1.Text = "NetWork"
            Me.CheckBox2.Text = "TCP/IP Modbus Enable"
            Me.CheckBox3.Text = "Cloud Enable"
            Me.RadioButton0.Text = "Obtain an IP address automatically"
            Me.RadioButton1.Text = "Use the following IP address"
            Me.Label5.Text = "IP Address"
            Me.Label2.Text = "Subnet Mask"
            Me.Label1.Text = "Gateway"
            Me.Label3.Text = "DNS Address"
            Me.Label4.Text = "MAC Address"
        End If
    End Sub

    ''' <summary>
    ''' Panel2 holds the settings that depend on network communication being switched on, so it
    ''' follows CheckBox1.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Me.Panel2.Enabled = Me.CheckBox1.Checked
    End Sub

    ''' <summary>
    ''' Shared by all six MAC boxes. Enter or "." acts as a move to the next box, in the way IP
    ''' address fields commonly behave.
    ''' </summary>
    Private Sub MAC1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MAC6.KeyPress, MAC5.KeyPress, MAC4.KeyPress, MAC3.KeyPress, MAC2.KeyPress, MAC1.KeyPress
        If e.KeyChar = ControlChars.Cr Or e.KeyChar = "." Then
            e.Handled = True
            ' MAC6 has no case here, so in the last box the key is only swallowed and focus stays
            ' put.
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
            Exit Sub
        End If
        ' Only hex digits and backspace get through. Lower-case a-f are turned into upper case,
        ' and every other key is discarded.
        Select Case e.KeyChar
            Case "0" To "9", ControlChars.Back, "."

            Case "a" To "f"
                ' Subtracting 32 maps ASCII lower case to upper case. For example, "a" (97)
                ' becomes "A" (65).
                e.KeyChar = Chr((Asc(e.KeyChar) - 32))
            Case "A" To "F"

            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' KeyDown is used because backspace in an empty box changes no text. Here it moves focus back
    ''' to the previous box with the caret at its end, so the user can keep deleting across boxes.
    ''' </summary>
    Private Sub MAC1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MAC6.KeyDown, MAC5.KeyDown, MAC4.KeyDown, MAC3.KeyDown, MAC2.KeyDown, MAC1.KeyDown
        If Len(sender.text) = 0 And e.KeyValue = Keys.Back Then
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
    ''' Keeps the two options opposite. Setting RadioButton1 raises its own handler, which sets this
    ''' one back to the value it already has. No further event fires then, because CheckedChanged is
    ''' raised only on an actual change.
    ''' </summary>
    Private Sub RadioButton0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton0.CheckedChanged
        RadioButton1.Checked = Not RadioButton0.Checked
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        RadioButton0.Checked = Not RadioButton1.Checked
        ' The manual address group can be edited only when the manual option is selected. Since
        ' the other handler always sets RadioButton1, this line runs whichever button the user
        ' clicks.
        GroupBox2.Enabled = RadioButton1.Checked
    End Sub
End Class
