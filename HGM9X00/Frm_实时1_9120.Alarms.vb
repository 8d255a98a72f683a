' Part of a live-status form that labels the digital inputs and outputs and lists active alarms
' grouped by category. InputOutput picks label text and button visibility from the ModConfig
' table, or from fixed per-language names when a communication error flag is set. AlarmsDisplay
' turns 544 status bits into action names, sorts them into category rows by ActionType, and
' refills each list box only when its row changed. The grouping from the last pass stays in
' ActionStr between calls, and each call toggles the colours of the visible headers, so repeated
' calls make them flash.
Partial Class Frm_实时1_9120
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' Both are copied from ModConfig(0) and ModConfig(77) on every InputOutput call.
    ''' </summary>
    Private MainsACSystem As UShort
    Private GensACSystem As UShort
    '显示报警
    Public ActionStr(5, 50) As String   '判断标志

    ''' <summary>
    ''' Shows GroupBox3 and Label90 together only when ModConfig(267) is 1, and chooses between
    ''' generic and configured names for three inputs and two outputs.
    ''' </summary>
    Private Sub InputOutput()
        Common.Check_MonitoringControl()

        MainsACSystem = ModConfig(0)
        GensACSystem = ModConfig(77)
        GroupBox3.Visible = IIf(ModConfig(267) = 1, True, False)
        Label90.Visible = GroupBox3.Visible
        ' While either communication error flag is set, configured names can't be shown, so fixed
        ' names are used in the language chosen by InitValue(1): 0 simplified Chinese, 2
        ' traditional Chinese, 1 English. Any other value leaves the labels unchanged.
        If (NorleNix.Common.ComData_Err Or NorleNix.Common.Com_Err) Then
            If InitValue(1) = 0 Then
                Label56.Text = "输入口 1"
                Label66.Text = "输入口 2"
                Label55.Text = "输入口 3"
                Label42.Text = "输出口 1"
                Label21.Text = "输出口 2"
            ElseIf InitValue(1) = 2 Then
                Label56.Text = "輸入口 1"
                Label66.Text = "輸入口 2"
                Label55.Text = "輸入口 3"
                Label42.Text = "輸出口 1"
                Label21.Text = "輸出口 2"
            ElseIf InitValue(1) = 1 Then
                Label56.Text = "Input 1"
                Label66.Text = "Input 2"
                Label55.Text = "Input 3"
                Label42.Text = "Output 1"
                Label21.Text = "Output 2"
            End If
            Button1.Visible = False
            Button2.Visible = False
            Button3.Visible = False
            Button4.Visible = False
        Else
            ' Each label is its port number followed by the name that DInItemStr or OutItemStr
            ' gives for the configured item code.
            Label56.Text = "1  " + DInItemStr(ModConfig(504))
            Label66.Text = "2  " + DInItemStr(ModConfig(519))
            Label55.Text = "3  " + DInItemStr(ModConfig(534))

            Label42.Text = "1  " + OutItemStr(ModConfig(685))
            Label21.Text = "2  " + OutItemStr(ModConfig(687))
            ' Each output's button pair is shown only when that output's configured item is 26,
            ' and is hidden for any other item and in the error branch.
            If ModConfig(685) = 26 Then
                Button1.Visible = True
                Button2.Visible = True
            Else
                Button1.Visible = False
                Button2.Visible = False
            End If
            If ModConfig(687) = 26 Then
                Button3.Visible = True
                Button4.Visible = True
            Else
                Button3.Visible = False
                Button4.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Action, ActionNo and ActionNo1 are new locals on every call, so each pass builds its
    ''' grouping from scratch.
    ''' </summary>
    Sub AlarmsDisplay()
        ' Action holds rows 0 to 5 with 544 slots each, and ActionNo holds one counter per row.
        ' Rows 0 to 4 feed ListBox1 to ListBox5 in that order.
        Dim Action(5, 543) As String : Dim ActionNo(5) As Byte : Dim ActionNo1(543) As String
        Dim i As UShort, j As UShort

        ' During a communication error every list and header is hidden, and ActionStr is left as
        ' it was, so the next good pass is compared with the last good grouping.
        If NorleNix.Common.ComData_Err Or NorleNix.Common.Com_Err Then
            ListBox1.Visible = False
            ListBox2.Visible = False
            ListBox3.Visible = False
            ListBox4.Visible = False
            ListBox5.Visible = False

            Label43.Visible = False
            Label44.Visible = False
            Label45.Visible = False
            Label46.Visible = False
            Label47.Visible = False
        Else
            ' Name slot i comes from GetActionName(16 + i), so slot 0 uses name 16 and slot 543
            ' uses name 559.
            For i = 0 To UBound(ActionNo1)
                ActionNo1(i) = GetActionName(16 + i)
            Next
            For i = 0 To 543
                ' Bit i is read as word i \ 16 + 1, bit i Mod 16. For example, i = 37 tests word
                ' 3, bit 5. A set bit appends its name at the next free slot of row ActionType(i),
                ' which must be 0 to 5. Rows therefore fill in ascending bit order.
                If BitDataN(i \ 16 + 1, i Mod 16) = True Then : Action(ActionType(i), ActionNo(ActionType(i))) = ActionNo1(i)
                    ActionNo(ActionType(i)) += 1
                End If
            Next

            ' Each list is rebuilt only when one of its slots differs from the previous
            ' pass. An unchanged list is left untouched between refreshes.
            For j = 0 To UBound(ActionStr, 2)
                If ActionStr(0, j) <> Action(0, j) Then
                    ListBox1.Items.Clear()
                    ' Adds slots 0 to ActionNo(0) - 1, which are exactly the names placed in row 0
                    ' this pass. A count of zero leaves the list empty.
                    For i = 1 To ActionNo(0)
                        ListBox1.Items.Add(Action(0, i - 1))
                    Next
                    Exit For
                End If
            Next
            For j = 0 To UBound(ActionStr, 2)
                If ActionStr(1, j) <> Action(1, j) Then
                    ListBox2.Items.Clear()
                    For i = 1 To ActionNo(1)
                        ListBox2.Items.Add(Action(1, i - 1))
                    Next
                    Exit For
                End If
            Next
            For j = 0 To UBound(ActionStr, 2)
                If ActionStr(2, j) <> Action(2, j) Then
                    ListBox3.Items.Clear()
                    For i = 1 To ActionNo(2)
                        ListBox3.Items.Add(Action(2, i - 1))
                    Next
                    Exit For
                End If
            Next
            For j = 0 To UBound(ActionStr, 2)
                If ActionStr(3, j) <> Action(3, j) Then
                    ListBox4.Items.Clear()
                    For i = 1 To ActionNo(3)
                        ListBox4.Items.Add(Action(3, i - 1))
                    Next
                    Exit For
                End If
            Next
            For j = 0 To UBound(ActionStr, 2)
                If ActionStr(4, j) <> Action(4, j) Then
                    ListBox5.Items.Clear()
                    For i = 1 To ActionNo(4)
                        ListBox5.Items.Add(Action(4, i - 1))
                    Next
                    Exit For
                End If
            Next
            ' ActionStr now refers to this pass's array, which becomes the baseline for the next
            ' call's comparison. No copy is needed, because Action is rebuilt fresh on each call.
            ActionStr = Action

            ' Each header and list box pair is visible only while its list has items, so a
            ' category with no active alarms disappears entirely.
            If ListBox1.Items.Count = 0 Then
                Label43.Visible = False : ListBox1.Visible = False
            Else

                ' The Chinese headers include the item count in brackets, while the English
                ' headers show only the category name.
                If InitValue(1) = 0 Then
                    Label43.Text = "停机报警 (" + CStr(ListBox1.Items.Count) + ")"
                ElseIf InitValue(1) = 2 Then
                    Label43.Text = "停機報警 (" + CStr(ListBox1.Items.Count) + ")"
                ElseIf InitValue(1) = 1 Then
                    Label43.Text = "Shutdown"
                End If

                ' Each call swaps the header between red on white and white on red, so calling
                ' this repeatedly makes an active category blink.
                Label43.Visible = True : If Label43.BackColor = Color.Red Then Label43.BackColor = Color.White : Label43.ForeColor = Color.Red Else Label43.BackColor = Color.Red : Label43.ForeColor = Color.White
                ListBox1.Visible = True
            End If

            If ListBox2.Items.Count = 0 Then
                Label44.Visible = False : ListBox2.Visible = False
            Else

                If InitValue(1) = 0 Then
                    Label44.Text = "跳闸停机 (" + CStr(ListBox2.Items.Count) + ")"
                ElseIf InitValue(1) = 2 Then
                    Label44.Text = "跳閘停機 (" + CStr(ListBox2.Items.Count) + ")"
                ElseIf InitValue(1) = 1 Then
                    Label44.Text = "Trip and Stop"
                End If

                Label44.Visible = True : If Label44.BackColor = Color.Purple Then Label44.BackColor = Color.White : Label44.ForeColor = Color.Purple Else Label44.BackColor = Color.Purple : Label44.ForeColor = Color.White
                ListBox2.Visible = True
            End If

            If ListBox3.Items.Count = 0 Then
                Label45.Visible = False : ListBox3.Visible = False
            Else

                If InitValue(1) = 0 Then
                    Label45.Text = "分闸报警 (" + CStr(ListBox3.Items.Count) + ")"
                ElseIf InitValue(1) = 2 Then
                    Label45.Text = "分閘報警 (" + CStr(ListBox3.Items.Count) + ")"
                ElseIf InitValue(1) = 1 Then
                    Label45.Text = "Trip"
                End If

                ' Same toggle, using olive.
                Label45.Visible = True : If Label45.BackColor = Color.Olive Then Label45.BackColor = Color.White : Label45.ForeColor = Color.Olive Else Label45.BackColor = Color.Olive : Label45.ForeColor = Color.White
                ListBox3.Visible = True
            End If

            If ListBox4.Items.Count = 0 Then
                Label46.Visible = False : ListBox4.Visible = False
            Else

                If InitValue(1) = 0 Then
                    Label46.Text = "警告 (" + CStr(ListBox4.Items.Count) + ")"
                ElseIf InitValue(1) = 2 Then
                    Label46.Text = "警告 (" + CStr(ListBox4.Items.Count) + ")"
                ElseIf InitValue(1) = 1 Then
                    Label46.Text = "Warn"
                End If

                ' Only the background alternates between yellow and white here, and the text stays
                ' black in both states.
                Label46.Visible = True : If Label46.BackColor = Color.Yellow Then Label46.BackColor = Color.White : Label46.ForeColor = Color.Black Else Label46.BackColor = Color.Yellow : Label46.ForeColor = Color.Black
                ListBox4.Visible = True
            End If

            If ListBox5.Items.Count = 0 Then
                Label47.Visible = False : ListBox5.Visible = False
            Else

                If InitValue(1) = 0 Then
                    Label47.Text = "指示 (" + CStr(ListBox5.Items.Count) + ")"
                ElseIf InitValue(1) = 2 Then
                    Label47.Text = "指示 (" + CStr(ListBox5.Items.Count) + ")"
                ElseIf InitValue(1) = 1 Then
                    Label47.Text = "Indication"
                End If

                ' Same toggle, using lime green. The sixth row, row 5, is filled above but has no
                ' list box, so it is never displayed.
                Label47.Visible = True : If Label47.BackColor = Color.LimeGreen Then Label47.BackColor = Color.White : Label47.ForeColor = Color.LimeGreen Else Label47.BackColor = Color.LimeGreen : Label47.ForeColor = Color.White
                ListBox5.Visible = True
            End If
        End If
    End Sub

End Class
