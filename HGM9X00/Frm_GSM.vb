''' <summary>
''' Edits the GSM settings of the shared configuration: an alarm enable flag held in
''' IndataConfig(152), five phone numbers with their own enable flags, and a site-information text
''' kept in Config_string. Values are loaded into the controls on Load and whenever Enabled changes
''' while Define.ReadWriteFlag is True. They are written back on close and whenever Enabled changes
''' while the flag is False. Each checkbox enables its matching textbox or panel. TextBox6 shows a
''' grey prompt whenever it is empty, and WriteValue stores that prompt as an empty string. Phone
''' numbers are packed two characters per slot, and ReadValue(TextBox, …) and WriteValue(TextBox, …)
''' decode and encode them. ReadValueDes and WriteValueDes handle a 19-slot text block that starts
''' at slot 208 in the same way.
''' </summary>
Public Class Frm_GSM
    ''' <summary>
    ''' The only characters Textbox_KeyPress lets into the five phone-number boxes, besides
    ''' backspace.
    ''' </summary>
    Const charSet As String = "0123456789"
    ''' <summary>
    ''' Define.ReadWriteFlag sets the direction of the transfer: True reloads the controls from the
    ''' configuration, and False commits the controls back into it.
    ''' </summary>
    Private Sub Frm_GSM_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Define.ReadWriteFlag = True Then
            init()
        Else : WriteValue()
        End If

    End Sub

    Private Sub Frm_GSM_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Commits the controls on close, so edits made since the last Enabled change are not lost.
        WriteValue()
    End Sub


    ''' <summary>
    ''' ReadValue runs first because the MaxLength and Enabled settings below depend on the checkbox
    ''' states it loads.
    ''' </summary>
    Private Sub init()
        ReadValue()
        ' InitValue(1) selects the language table: 0 and 2 allow 19 characters of site text and 1
        ' allows 38. Any other value leaves MaxLength unchanged.
        If InitValue(1) = 0 Then
            TextBox6.MaxLength = 19
        ElseIf InitValue(1) = 2 Then
            TextBox6.MaxLength = 19
        ElseIf InitValue(1) = 1 Then
            TextBox6.MaxLength = 38
        End If

        ' Enabled states are synced here explicitly because CheckedChanged fires only when Checked
        ' actually changes. A loaded value equal to the current one would otherwise leave a
        ' textbox in the wrong state.
        Panel2.Enabled = CheckBox8.Checked
        TextBox1.Enabled = CheckBox6.Checked
        TextBox2.Enabled = CheckBox2.Checked
        TextBox3.Enabled = CheckBox3.Checked
        TextBox4.Enabled = CheckBox4.Checked
        TextBox5.Enabled = CheckBox5.Checked

        ' CheckBox9 exists only for the HGM9120 model, matching the three-valued encoding of slot
        ' 152 in ReadValue and WriteValue.
        If InitValue(0) = "HGM9120" Then
            CheckBox9.Visible = True
        Else
            CheckBox9.Visible = False
        End If
    End Sub

    Private Sub Frm_GSM_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        init()
        ' Disabling the IME keeps composed input out of the number boxes, alongside the KeyPress
        ' filter.
        TextBox1.ImeMode = Windows.Forms.ImeMode.Disable
        TextBox2.ImeMode = Windows.Forms.ImeMode.Disable
        TextBox3.ImeMode = Windows.Forms.ImeMode.Disable
        TextBox4.ImeMode = Windows.Forms.ImeMode.Disable
        TextBox5.ImeMode = Windows.Forms.ImeMode.Disable
        If Len(Trim(TextBox6.Text)) = 0 Then
            TextBox6.Text = Info(info_Text.输入站点信息)
            TextBox6.ForeColor = Color.FromArgb(124, 124, 124)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Show is modeless, so this form stays usable while the detail form floats above it
        ' without a taskbar entry.
        Frm_GSMDetail.TopMost = True
        Frm_GSMDetail.ShowInTaskbar = False
        Frm_GSMDetail.Show()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Frm_GSMDetail1.TopMost = True
        Frm_GSMDetail1.ShowInTaskbar = False
        Frm_GSMDetail1.Show()
    End Sub

    ''' <summary>
    ''' The empty Catch ends the load at the first exception without any message, so controls filled
    ''' before the failure keep their new values and later ones keep their old values.
    ''' </summary>
    Public Sub ReadValue()
        Try
            If InitValue(0) = "HGM9120" Then
                ' For HGM9120, slot 152 is three-valued: 0 clears both boxes, 1 checks CheckBox8
                ' only and 2 checks CheckBox9 only. Any other value leaves both boxes as they
                ' were.
                Select Case IndataConfig(152)
                    Case 0
                        CheckBox8.Checked = False
                        CheckBox9.Checked = False
                    Case 1
                        CheckBox8.Checked = True
                        CheckBox9.Checked = False
                    Case 2
                        CheckBox8.Checked = False
                        CheckBox9.Checked = True
                End Select
            Else
                ' On other models, slot 152 is treated as a plain Boolean for CheckBox8.
                CheckBox8.Checked = IndataConfig(152)
            End If

            ' The five number-enable flags sit 11 slots apart, at 153, 164, 175, 186 and 197.
            CheckBox6.Checked = IndataConfig(153)
            CheckBox2.Checked = IndataConfig(164)
            CheckBox3.Checked = IndataConfig(175)
            CheckBox4.Checked = IndataConfig(186)
            CheckBox5.Checked = IndataConfig(197)
            ' Slot 258 indexes the action-name table of the language chosen by InitValue(1).
            If InitValue(1) = 0 Then
                Label2.Text = Action_C(IndataConfig(258))
            ElseIf InitValue(1) = 2 Then
                Label2.Text = Action_TW(IndataConfig(258))
            ElseIf InitValue(1) = 1 Then
                Label2.Text = Action_E(IndataConfig(258))
            End If
            ' Each phone number is decoded from 20 bytes, which is 10 slots, found through the
            ' enum member for its TelIndex.
            ReadValue(TextBox1, 11, 20)
            ReadValue(TextBox2, 21, 20)
            ReadValue(TextBox3, 31, 20)
            ReadValue(TextBox4, 41, 20)
            ReadValue(TextBox5, 51, 20)

            ' A stored value sets the text to black, so grey left over from an earlier prompt does
            ' not stay on real text.
            TextBox6.Text = Config_string.GSM站点信息
            If Len(Trim(TextBox6.Text)) = 0 Then
                TextBox6.Text = Info(info_Text.输入站点信息)
                TextBox6.ForeColor = Color.FromArgb(124, 124, 124)
            Else
                TextBox6.ForeColor = Color.Black
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Decodes the 19 slots (38 bytes) of block 209 into text, using the scheme that matches the
    ''' language mode.
    ''' </summary>
    Public Sub ReadValueDes(ByVal text As TextBox, ByVal bitint As Integer)
        text.Text = ""
        Dim j As Byte = 0
        Dim m As Byte = 0
        Dim n As Byte = 0
        Dim temp1() As Byte
        Dim temp2() As Byte
        ReDim temp1(18)
        ReDim temp2(18)
        If InitValue(1) = 0 Then
            While (j < 38)
                ' In modes 0 and 2 each byte pair is one UTF-16 code unit with the first byte low.
                ' For example, bytes &H41 and &H00 give code &H0041, which is "A".
                Dim TempHight As Byte = ByteDataG(CType(209, HGM7200_Config_GSM), j)
                j += 1
                Dim TempLow As Byte = ByteDataG(CType(209, HGM7200_Config_GSM), j)
                j += 1
                Dim code As UShort
                code = TempHight
                code = (TempLow * 256 + Cint16(code))
                text.Text = text.Text & ChrW(code)
            End While
        ElseIf InitValue(1) = 2 Then
            While (j < 38)
                Dim TempHight As Byte = ByteDataG(CType(209, HGM7200_Config_GSM), j)
                j += 1
                Dim TempLow As Byte = ByteDataG(CType(209, HGM7200_Config_GSM), j)
                j += 1
                Dim code As UShort
                code = TempHight
                code = (TempLow * 256 + Cint16(code))
                text.Text = text.Text & ChrW(code)
            End While
        ElseIf InitValue(1) = 1 Then
            ' Mode 1 uses the same byte split as the phone-number ReadValue below, over 38 bytes
            ' and into 19 character pairs.
            While (j < 38)
                Dim TempHight As Byte = ByteData(CType(209, HGM7200_Config_GSM), j)
                j += 1
                If TempHight >= 128 Then
                    Dim TempLow As Byte = ByteData(CType(209, HGM7200_Config_GSM), j)
                    j += 1
                    Dim code As UShort
                    code = TempHight
                    temp1(m) = code
                    m += 1
                    code = TempLow
                    temp2(n) = code
                    n += 1
                ElseIf TempHight = 0 Then

                Else
                    If j Mod 2 = 0 Then
                        temp1(m) = TempHight
                        m += 1
                    Else
                        temp2(n) = TempHight
                        n += 1
                    End If
                End If
            End While
            j = 0
            While j < 19
                text.Text = text.Text & Chr(temp1(j)) + Chr(temp2(j))
                j += 1
            End While
        End If
        text.Text = Trim(text.Text)
    End Sub
    ''' <summary>
    ''' Rebuilds a phone number from bitint bytes. Single-byte characters are sorted into two queues
    ''' by byte position, and the queues are then interleaved pair by pair.
    ''' </summary>
    Public Sub ReadValue(ByVal text As TextBox, ByVal TelIndex As Integer, ByVal bitint As Integer)
        text.Text = ""
        Dim j As Byte = 0
        Dim m As Byte = 0
        Dim n As Byte = 0
        ' Both queues hold bitint/2 entries, which is 10 for the 20-byte numbers. Entries that are
        ' never filled stay zero.
        Dim temp1((bitint / 2) - 1) As UShort
        Dim temp2((bitint / 2) - 1) As UShort
        While (j < bitint)
            ' The base slot is 152 plus the value of the enum member named "电话号码" followed by
            ' TelIndex, for example "电话号码11". Enum.Parse throws ArgumentException when no such
            ' member exists.
            Dim TempHight As Byte = ByteData(152 + CInt(System.Enum.Parse(GetType(HGM7200_Config_GSM), "电话号码" & TelIndex)), j)
            j += 1
            ' A byte of 128 or more starts a double-byte pair: it goes to temp1 and the byte after
            ' it goes to temp2. Zero bytes are skipped.
            If TempHight >= 128 Then
                Dim TempLow As Byte = ByteData(152 + CInt(System.Enum.Parse(GetType(HGM7200_Config_GSM), "电话号码" & TelIndex)), j)
                j += 1
                Dim code As UShort
                code = TempHight
                temp1(m) = code
                m += 1
                code = TempLow
                temp2(n) = code
                n += 1
            ElseIf TempHight = 0 Then

            Else
                ' j has already been advanced, so bytes at odd offsets go to temp1 and bytes at
                ' even offsets go to temp2.
                If j Mod 2 = 0 Then
                    temp1(m) = TempHight
                    m += 1
                Else
                    temp2(n) = TempHight
                    n += 1
                End If
            End If
        End While
        j = 0
        While j < bitint / 2
            text.Text = text.Text & Chr(temp1(j)) + Chr(temp2(j))
            j += 1
        End While
        text.Text = Trim(text.Text)
    End Sub
    ''' <summary>
    ''' Mirrors ReadValue, writing the checkbox states and the phone numbers back to IndataConfig.
    ''' </summary>
    Public Sub WriteValue()
        If InitValue(0) = "HGM9120" Then
            ' If both boxes are checked, no branch matches and slot 152 keeps its previous value.
            ' The CheckedChanged handlers normally keep the two boxes from both being checked.
            If Me.CheckBox8.Checked = False And CheckBox9.Checked = False Then
                IndataConfig(152) = 0
            ElseIf Me.CheckBox8.Checked = True And CheckBox9.Checked = False Then
                IndataConfig(152) = 1
            ElseIf Me.CheckBox8.Checked = False And CheckBox9.Checked = True Then
                IndataConfig(152) = 2
            End If
        Else
            IndataConfig(152) = IIf(Me.CheckBox8.Checked = True, 1, 0)
        End If
        IndataConfig(153) = IIf(Me.CheckBox6.Checked = True, 1, 0)
        IndataConfig(164) = IIf(Me.CheckBox2.Checked = True, 1, 0)
        IndataConfig(175) = IIf(Me.CheckBox3.Checked = True, 1, 0)
        IndataConfig(186) = IIf(CheckBox4.Checked = True, 1, 0)
        IndataConfig(197) = IIf(CheckBox5.Checked = True, 1, 0)
        WriteValue(TextBox1, 11, 20)
        WriteValue(TextBox2, 21, 20)
        WriteValue(TextBox3, 31, 20)
        WriteValue(TextBox4, 41, 20)
        WriteValue(TextBox5, 51, 20)
        ' The site text is saved only if it differs from the prompt in every language table (entry
        ' 48), so a prompt still on screen is stored as empty.
        If (TextBox6.Text <> info_Text_C(48)) And (TextBox6.Text <> info_Text_E(48)) And (TextBox6.Text <> info_Text_TW(48)) Then
            Config_string.GSM站点信息 = Trim(TextBox6.Text)
        Else
            Config_string.GSM站点信息 = ""
        End If
    End Sub
    ''' <summary>
    ''' Encodes text into block 208: slot 208 gets the character count and the following slots get
    ''' the codes. The encoding depends on InitValue(1).
    ''' </summary>
    Public Sub WriteValueDes(ByVal text As TextBox, ByVal bitint As Integer)
        Dim o As Byte = 1
        Dim n As Byte = 1
        Dim code As UShort = 0
        Dim nextCode As UShort = 0
        text.Text = Trim(text.Text)

        If InitValue(1) = 0 Then

            ' Modes 0 and 2 store one character per slot. n goes up by 2 and the slot is 208 +
            ' n\2, so bitint 40 gives n = 3, 5, …, 39, filling slots 209 to 227. Code formatted
            ' with "00000" converts back to the numeric code when assigned to the UShort.
            If (text.Text <> info_Text_C(48)) And (text.Text <> info_Text_E(48)) Then
                IndataConfig(208) = Len(text.Text)
                While n < bitint - 2
                    n = n + 2
                    If o <= Len(text.Text) Then
                        code = Format((Cuint16(Cint16(AscW(Mid(text.Text, o, 1))))), "00000")
                        o = o + 1

                        IndataConfig(208 + (n \ 2)) = code
                    Else
                        IndataConfig(208 + (n \ 2)) = "00000"
                    End If
                End While
            Else
                ' Prompt text counts as empty: the length is 0 and all 19 slots are zeroed.
                IndataConfig(208) = 0
                For o = 1 To 19
                    IndataConfig(208 + o) = "00000"
                Next
            End If
        ElseIf InitValue(1) = 2 Then
            If (text.Text <> info_Text_TW(48)) And (text.Text <> info_Text_E(48)) Then
                IndataConfig(208) = Len(text.Text)
                While n < bitint - 2
                    n = n + 2
                    If o <= Len(text.Text) Then
                        code = Format((Cuint16(Cint16(AscW(Mid(text.Text, o, 1))))), "00000")
                        o = o + 1
                        IndataConfig(208 + (n \ 2)) = code
                    Else
                        IndataConfig(208 + (n \ 2)) = "00000"
                    End If
                End While
            Else
                IndataConfig(208) = 0
                For o = 1 To 19
                    IndataConfig(208 + o) = "00000"
                Next
            End If
        ElseIf InitValue(1) = 1 Then
            ' Mode 1 packs two single-byte characters per slot using the same scheme as the
            ' phone-number WriteValue below. It differs in the slot formula 208 + n\2 and in
            ' padding with &H2020 (two spaces).
            If (text.Text <> info_Text_C(48)) And (text.Text <> info_Text_E(48)) Then
                IndataConfig(208) = Len(text.Text)
                While (n < bitint - 2)
                    If o <= Len(text.Text) Then
                        If nextCode > 128 Then
                            code = nextCode And 255
                        Else
                            code = Cuint16(Asc(Mid(text.Text, o, 1)))
                            o = o + 1
                            nextCode = 0
                        End If

                        If (o <= Len(text.Text)) Then
                            n = n + 1
                            nextCode = Cuint16(Asc(Mid(text.Text, o, 1)))
                            o = o + 1
                            If (nextCode > 128) Then
                                code = (CType(CType(nextCode >> 8, UInt16) << 8, UInt16)) + code
                                n = n + 1
                            Else
                                code = code + CType(nextCode << 8, UInt16)
                                n = n + 1
                            End If
                        Else
                            code = 8192 + code
                            n = n + 1
                        End If
                        IndataConfig(208 + (n \ 2)) = code
                    Else
                        If nextCode >= 256 Then
                            code = nextCode And 255
                            nextCode = 0
                        Else
                            code = &H20
                        End If
                        n = n + 2
                        code = &H20 + CType(code << 8, UInt16)
                        IndataConfig(208 + (n \ 2)) = code
                    End If
                End While
            Else
                IndataConfig(208) = 0
                For o = 1 To 19
                    IndataConfig(208 + o) = &H2020
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Packs a phone number into bitint/2 slots starting at the enum-derived base. The first
    ''' character goes in the low byte and the second in the high byte. For example, "12" gives
    ''' &amp;H3231 in base+0.
    ''' </summary>
    Public Sub WriteValue(ByVal text As TextBox, ByVal TelIndex As Integer, ByVal bitint As Integer)
        Dim o As Byte = 1
        Dim n As Byte = 1
        Dim code As UShort = 0
        Dim nextCode As UShort = 0
        text.Text = Trim(text.Text)
        ' n counts the bytes consumed. The slot is base + n\2 - 1, so two bytes per iteration
        ' advance one slot until n reaches bitint.
        While n < bitint
            If o <= Len(text.Text) Then
                If nextCode > 128 Then
                    code = nextCode And 255
                Else
                    code = Cuint16(Asc(Mid(text.Text, o, 1)))
                    o = o + 1
                    nextCode = 0
                End If

                ' A code of 256 or more has its bytes swapped and fills a whole slot. For example,
                ' &HB0A1 becomes &HA100 + &HB0 = &HA1B0.
                If code >= 256 Then
                    code = ((code Mod 256) << 8) + CType(code >> 8, UInt16)
                    n = n + 2
                ElseIf o <= Len(text.Text) Then
                    n = n + 1
                    nextCode = Cuint16(Asc(Mid(text.Text, o, 1)))
                    o = o + 1
                    ' A following code above 128 keeps only its high byte here. nextCode stays
                    ' set, so the next iteration takes its low byte through nextCode And 255.
                    If (nextCode > 128) Then
                        code = (CType(CType(nextCode >> 8, UInt16) << 8, UInt16)) + code
                        n = n + 1
                    Else
                        code = code + CType(nextCode << 8, UInt16)
                        n = n + 1
                    End If
                Else
                    ' A trailing odd character is paired with a space (&H20) in the high byte. For
                    ' example, the "3" of "123" becomes &H2033 in base+1.
                    code = 8192 + code
                    n = n + 1
                End If
                IndataConfig(152 + CInt(System.Enum.Parse(GetType(HGM7200_Config_GSM), "电话号码" & TelIndex)) + (n \ 2) - 1) = code
            Else
                ' Past the end of the text, each remaining slot is padded with &H2020, or carries
                ' the low byte of a pending nextCode of 256 or more in its high byte.
                If nextCode >= 256 Then
                    code = nextCode And 255
                    nextCode = 0
                Else
                    code = &H20
                End If
                n = n + 2
                code = &H20 + CType(code << 8, UInt16)
                IndataConfig(152 + CInt(System.Enum.Parse(GetType(HGM7200_Config_GSM), "电话号码" & TelIndex)) + (n \ 2) - 1) = code
            End If
        End While
    End Sub

    ''' <summary>
    ''' On HGM9120, checking CheckBox8 clears CheckBox9 so slot 152 gets a single mode. Panel2
    ''' follows CheckBox8 on every model.
    ''' </summary>
    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        If InitValue(0) = "HGM9120" Then
            If CheckBox8.Checked = True Then
                CheckBox9.Checked = False
            End If
        End If
        Panel2.Enabled = CheckBox8.Checked
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        TextBox1.Enabled = CheckBox6.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        TextBox2.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        TextBox3.Enabled = CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        TextBox4.Enabled = CheckBox4.Checked
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        TextBox5.Enabled = CheckBox5.Checked
    End Sub

    ''' <summary>
    ''' And binds tighter than Or, so a key is swallowed when it is neither a digit nor backspace,
    ''' or when it is ChrW(37) or ChrW(39).
    ''' </summary>
    Private Sub Textbox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5.KeyPress, TextBox4.KeyPress, TextBox3.KeyPress, TextBox2.KeyPress, TextBox1.KeyPress
        Dim tbx1 As TextBox = sender
        If charSet.IndexOf(e.KeyChar) = -1 And e.KeyChar <> vbBack Or e.KeyChar = ChrW(37) Or e.KeyChar = ChrW(39) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Puts the grey prompt back when the user leaves the box empty, and WriteValue recognises it.
    ''' </summary>
    Private Sub TextBox6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.LostFocus
        If Len(Trim(TextBox6.Text)) = 0 Then
            TextBox6.Text = Info(info_Text.输入站点信息)
            TextBox6.ForeColor = Color.FromArgb(124, 124, 124)
        End If
    End Sub

    ''' <summary>
    ''' Clicking on the prompt clears it and switches to black for typing. Real text is left
    ''' untouched.
    ''' </summary>
    Private Sub TextBox6_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox6.MouseClick
        If (TextBox6.Text <> info_Text_C(48)) And (TextBox6.Text <> info_Text_E(48)) And (TextBox6.Text <> info_Text_TW(48)) Then


        Else
            TextBox6.Text = ""
            TextBox6.ForeColor = Color.Black
        End If

    End Sub

    ''' <summary>
    ''' On HGM9120, checking CheckBox9 clears CheckBox8. That clear triggers CheckBox8's handler,
    ''' which then disables Panel2.
    ''' </summary>
    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        If InitValue(0) = "HGM9120" Then
            If CheckBox9.Checked = True Then
                CheckBox8.Checked = False
            End If
        End If
    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged

    End Sub
End Class
