''' <summary>
''' Edits the network settings held in the shared IndataConfig array: an enable flag, a six-byte MAC
''' address, four dotted IP addresses and a dynamic IP flag. ReadValue copies array slots 934 to 957
''' into the controls and WriteValue copies them back, so both must keep the same slot mapping.
''' Values are loaded on Load and written back on FormClosed, and on each Enabled change the global
''' ReadWriteFlag chooses the direction. The six MAC boxes share key handlers that accept only hex
''' digits and move focus forward or backward.
''' </summary>
Public Class Frm_Network

    ''' <summary>
    ''' An Enabled change acts as a sync signal: with ReadWriteFlag set the controls are refreshed
    ''' from IndataConfig, otherwise their current values are stored into it.
    ''' </summary>
    Private Sub Frm_Network_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag Then
            '读取operator数据并显示
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Frm_Network_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stores the edits into IndataConfig even when the form closes without an Enabled change.
        WriteValue()
    End Sub

    Private Sub Frm_Network_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '读取operator数据并显示
        ReadValue()
        ' Runs after ReadValue so the panel's enabled state matches the flag just loaded; later
        ' changes are tracked by CheckBox1_CheckedChanged.
        Panel2.Enabled = CheckBox1.Checked
    End Sub

    Private Sub ReadValue()
        ' Slot 934 holds the enable flag; any nonzero value checks the box, and WriteValue stores
        ' it back as 1 or 0.
        CheckBox1.Checked = IndataConfig(934)
        IpAddr1.Addr1 = IndataConfig(941)
        IpAddr1.Addr2 = IndataConfig(942)
        IpAddr1.Addr3 = IndataConfig(943)
        IpAddr1.Addr4 = IndataConfig(944)
        IpAddr2.Addr1 = IndataConfig(945)
        IpAddr2.Addr2 = IndataConfig(946)
        IpAddr2.Addr3 = IndataConfig(947)
        IpAddr2.Addr4 = IndataConfig(948)
        IpAddr3.Addr1 = IndataConfig(949)
        IpAddr3.Addr2 = IndataConfig(950)
        IpAddr3.Addr3 = IndataConfig(951)
        IpAddr3.Addr4 = IndataConfig(952)
        IpAddr4.Addr1 = IndataConfig(953)
        IpAddr4.Addr2 = IndataConfig(954)
        IpAddr4.Addr3 = IndataConfig(955)
        IpAddr4.Addr4 = IndataConfig(956)
        ' Each MAC byte is shown as two hex digits: Hex gives uppercase digits without padding,
        ' and prefixing "00" then keeping the right two pads it, e.g. 10 gives "A", then "00A",
        ' then "0A".
        MAC1.Text = Microsoft.VisualBasic.Right("00" & Hex(IndataConfig(935)), 2)
        MAC2.Text = Microsoft.VisualBasic.Right("00" & Hex(IndataConfig(936)), 2)
        MAC3.Text = Microsoft.VisualBasic.Right("00" & Hex(IndataConfig(937)), 2)
        MAC4.Text = Microsoft.VisualBasic.Right("00" & Hex(IndataConfig(938)), 2)
        MAC5.Text = Microsoft.VisualBasic.Right("00" & Hex(IndataConfig(939)), 2)
        MAC6.Text = Microsoft.VisualBasic.Right("00" & Hex(IndataConfig(940)), 2)
        '动态IP
        CheckBox2.Checked = IIf(IndataConfig(957) = 1, True, False)
    End Sub
    Private Sub WriteValue()
        IndataConfig(934) = IIf(CheckBox1.Checked, 1, 0)
        IndataConfig(941) = IpAddr1.Addr1
        IndataConfig(942) = IpAddr1.Addr2
        IndataConfig(943) = IpAddr1.Addr3
        IndataConfig(944) = IpAddr1.Addr4
        IndataConfig(945) = IpAddr2.Addr1
        IndataConfig(946) = IpAddr2.Addr2
        IndataConfig(947) = IpAddr2.Addr3
        IndataConfig(948) = IpAddr2.Addr4
        IndataConfig(949) = IpAddr3.Addr1
        IndataConfig(950) = IpAddr3.Addr2
        IndataConfig(951) = IpAddr3.Addr3
        IndataConfig(952) = IpAddr3.Addr4
        IndataConfig(953) = IpAddr4.Addr1
        IndataConfig(954) = IpAddr4.Addr2
        IndataConfig(955) = IpAddr4.Addr3
        IndataConfig(956) = IpAddr4.Addr4
        ' The "0" after "&H" makes an empty box parse as "&H0", giving 0; a box holding "0A"
        ' becomes "&H00A", which Val reads as 10.
        IndataConfig(935) = CLng(Val("&H" & "0" & MAC1.Text))
        IndataConfig(936) = CLng(Val("&H" & "0" & MAC2.Text))
        IndataConfig(937) = CLng(Val("&H" & "0" & MAC3.Text))
        IndataConfig(938) = CLng(Val("&H" & "0" & MAC4.Text))
        IndataConfig(939) = CLng(Val("&H" & "0" & MAC5.Text))
        IndataConfig(940) = CLng(Val("&H" & "0" & MAC6.Text))
        '动态IP
        IndataConfig(957) = IIf(CheckBox2.Checked, 1, 0)
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel2.Enabled = CheckBox1.Checked
    End Sub

    Private Sub MAC1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MAC1.KeyPress, MAC6.KeyPress, MAC5.KeyPress, MAC4.KeyPress, MAC3.KeyPress, MAC2.KeyPress
        ' Enter or a period jumps to the next box instead of being typed; in MAC6 there is no next
        ' box, so the key is only swallowed.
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
            Exit Sub
        End If

        ' Digits and Backspace pass through, lowercase a to f are shifted to uppercase by
        ' subtracting 32 from the character code, e.g. "b" (98) becomes "B" (66), and anything
        ' else is discarded.
        Select Case e.KeyChar
            Case "0" To "9", ControlChars.Back, "."
            Case "a" To "f"
                e.KeyChar = Chr(Asc(e.KeyChar) - 32)
            Case "A" To "F"
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Checks the physical key rather than the typed character, covering top-row digits, keypad
    ''' digits and the A to F letter keys whether or not Shift is held.
    ''' </summary>
    Private Function IsHexKey(ByVal k As System.Windows.Forms.Keys) As Boolean
        Return (k >= System.Windows.Forms.Keys.D0 AndAlso k <= System.Windows.Forms.Keys.D9) _
            OrElse (k >= System.Windows.Forms.Keys.NumPad0 AndAlso k <= System.Windows.Forms.Keys.NumPad9) _
            OrElse (k >= System.Windows.Forms.Keys.A AndAlso k <= System.Windows.Forms.Keys.F)
    End Function

    Private Sub MAC1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MAC1.KeyUp, MAC6.KeyUp, MAC5.KeyUp, MAC4.KeyUp, MAC3.KeyUp, MAC2.KeyUp
        ' After two characters typed with a hex digit key, focus moves forward, but not on
        ' Backspace, so deleting does not jump ahead.
        If Len(sender.text) >= 2 And e.KeyValue <> Keys.Back And IsHexKey(e.KeyCode) Then
            ' MAC6 has no case, so typing its second digit leaves focus where it is.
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


        End If
    End Sub

    Private Sub MAC1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MAC1.KeyDown, MAC6.KeyDown, MAC5.KeyDown, MAC4.KeyDown, MAC3.KeyDown, MAC2.KeyDown
        ' Backspace in an empty box steps back to the previous box with the caret at its end, so
        ' deleting can continue across boxes; MAC1 has no case, so nothing happens there.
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

   
End Class
