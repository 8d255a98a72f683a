' Shows a device event log in a grid, lets the user ask for the log to be reloaded or cleared, and
' saves the visible grid as a fixed-width text file. The buttons only set the shared
' ComCmd.ReadEventLog and ComCmd.ClrEventLog flags. Timer1_Tick polls those flags and the shared
' error flags to enable or disable the buttons, and it refreshes the header labels from
' RealTimeData. ReadLog copies the shared EventLog array into the grid and then calls SetExit,
' which re-enables the reload button.
Imports NorleNix.Common

Public Class Frm_Event_More

    Private Sub Frm_Event_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        DataGridView1.Rows.Clear()
        DataGridView1.Refresh()

    End Sub

    Private Sub Frm_Event_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load


        ' The grid keeps its designer columns, because ReadLog and the save routine address them
        ' by index 0 to 26.
        DataGridView1.AutoGenerateColumns = False
        ' Both buttons start disabled. Timer1_Tick sets their real state on its first tick, based
        ' on the link and flag state.
        Button1.Enabled = False
        Button3.Enabled = False
        Timer1.Enabled = True
        ComCmd.RModeConfig = True

        ' For this model, grid columns 5 through 11 are hidden. Button2_Click writes only visible
        ' columns, so the saved file leaves them out as well.
        If (InitValue(0) = "HGM9310MPU(CAN)") Then
            For i As Integer = 0 To 6
                DataGridView1.Columns(i + 5).Visible = False
            Next
        End If
    End Sub

    Private Sub Multi_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseEnter, Button2.MouseEnter, Button3.MouseEnter
        Dim MControl As Button = sender
        MControl.BackColor = Color.DarkGoldenrod
    End Sub

    Private Sub Multi_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseLeave, Button2.MouseLeave, Button3.MouseLeave

        Dim MControl As Button = sender
        MControl.BackColor = Me.BackColor

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim n, j, k As Integer
        Dim str As String
        Dim l As Integer = 0
        Dim ArrByteLen As Integer

        ' ReadLog always sizes the grid to the record count plus one trailing row, so fewer than
        ' two rows means there are no records to save.
        If DataGridView1.RowCount < 2 Then
            MsgBox(Info(info_Text.没有要保存的内容), MsgBoxStyle.Information, Info(info_Text.提示))
            Exit Sub
        End If
        Dim fs As New SaveFileDialog
        ' InitValue(1) picks the language used in Timer1_Tick's texts: 0 and 2 give Chinese
        ' filters and 1 gives English. Any other value leaves the dialog without a filter.
        If InitValue(1) = 0 Then
            fs.Filter = "文本文件(.txt)|*.txt"
        ElseIf InitValue(1) = 1 Then
            fs.Filter = "File(.txt)|*.txt"
        ElseIf InitValue(1) = 2 Then
            fs.Filter = "文本文件(.txt)|*.txt"
        End If

        If fs.ShowDialog = Windows.Forms.DialogResult.Cancel Then

            Exit Sub
        End If

        Dim FilePath As String = fs.FileName
        n = FreeFile()

        FileOpen(n, FilePath, OpenMode.Output)
        Try
        '第一行:
        For l = 0 To DataGridView1.Columns.Count - 1
            If DataGridView1.Columns(l).Visible Then
                str = DataGridView1.Columns(l).HeaderText
                ' Each cell is padded so that its byte width in the default encoding is 8 for
                ' column 0, 30 for column 2 and 20 for the others. The pad length is width minus
                ' bytes plus chars. For example, a 4-char header that takes 8 bytes pads to 16
                ' chars, which is 20 bytes. Text already wider than its slot is written unpadded.
                ArrByteLen = System.Text.Encoding.Default.GetBytes(str).Length

                If l = 0 Then
                    Print(n, DataGridView1.Columns(l).HeaderText.PadRight(8 - ArrByteLen + Microsoft.VisualBasic.Len(str)))
                ElseIf l = 2 Then
                    Print(n, DataGridView1.Columns(l).HeaderText.PadRight(30 - ArrByteLen + Microsoft.VisualBasic.Len(str)))
                Else
                    Print(n, DataGridView1.Columns(l).HeaderText.PadRight(20 - ArrByteLen + Microsoft.VisualBasic.Len(str)))
                End If
            End If


        Next
        ' Print adds no line break, so each line of the file is ended explicitly.
        Print(n, vbCrLf)
        '第一行完成
        For j = 0 To DataGridView1.Rows.Count - 2
            For k = 0 To DataGridView1.Columns.Count - 1
                If DataGridView1.Columns(k).Visible Then
                    str = Convert.ToString(DataGridView1.Item(k, j).Value)
                    ArrByteLen = System.Text.Encoding.Default.GetBytes(str).Length
                    If k = 0 Then
                        ' ArrByteLen was measured before the two-space prefix, so the extra -2
                        ' cancels the prefix in Len(str). For example, "12" gives 8 - 2 + 4 - 2 =
                        ' 8 chars, which is "  12" followed by four spaces.
                        str = "  " & str
                        Print(n, str.PadRight(8 - ArrByteLen + Microsoft.VisualBasic.Len(str) - 2))
                    ElseIf k = 2 Then
                        Print(n, str.PadRight(30 - ArrByteLen + Microsoft.VisualBasic.Len(str)))
                    Else
                        Print(n, str.PadRight(20 - ArrByteLen + Microsoft.VisualBasic.Len(str)))
                    End If
                End If

            Next
            Print(n, vbCrLf)
        Next
        Finally
            ' The file number is released even if a write throws. In that case the success message
            ' below is skipped.
            FileClose(n)
        End Try

        MsgBox(Info(info_Text.保存历史记录成功), MsgBoxStyle.Information, Info(info_Text.提示))
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' A link or data error disables both buttons. Otherwise, a pending read disables Button1
        ' and a pending clear disables Button3.
        If ComData_Err = True Or Com_Err = True Then
            Button1.Enabled = False
            Button3.Enabled = False
        Else
            If ComCmd.ReadEventLog Then
                Button1.Enabled = False
                Button3.Enabled = True
            ElseIf ComCmd.ClrEventLog Then
                Button1.Enabled = True
                Button3.Enabled = False
            Else
                Button1.Enabled = True
                Button3.Enabled = True
            End If
        End If

        If ComData_Err = True Or Com_Err = True Then
            Label13.Text = "- - -"
            Label14.Text = "- - -"
            Label15.Text = "- - -"
            Label16.Text = "- - -"
        Else
            ' RealTimeData(170) carries the model code. Values above 9000 show GroupBox18, and
            ' every other value hides it.
            If RealTimeData(170) > 9000 Then
                GroupBox18.Visible = True
            ElseIf RealTimeData(170) = 7100 Then
                GroupBox18.Visible = False
            Else
                GroupBox18.Visible = False
            End If


            ' Zero or a negative value means the model is not yet known, so a "checking" text is
            ' shown in the language chosen by InitValue(1).
            If RealTimeData(170) > 0 Then
                If RealTimeData(170) = 9311 Then
                    Label13.Text = "HGM9310MPU(CAN)"
                ElseIf RealTimeData(170) = 9321 Then
                    Label13.Text = "HGM9320MPU(CAN)"
                Else
                    Label13.Text = "HGM" & RealTimeData(170)
                End If
            Else
                Select Case InitValue(1)
                    Case 0
                        Label13.Text = "型号检测中"
                    Case 2
                        Label13.Text = "型號檢測中"
                    Case 1
                        Label13.Text = "Type is Checking "
                End Select

            End If

            ' The voltages arrive in tenths, so a raw value of 245 displays as "V 24.5".
            Label14.Text = "V " & Format(RealTimeData(171) / 10, "0.0")    '第1路电压
            Label15.Text = "V " & Format(RealTimeData(172) / 10, "0.0")    '第2路电压
            ' The two-digit year gets a "20" prefix, and the year, month and day are each
            ' zero-padded to two digits.
            Label16.Text = "20" & Format(RealTimeData(173), "00") & "-" & Format(RealTimeData(174), "00") & "-" & Format(RealTimeData(175), "00")
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' Only the request flag is set here, and only after the user confirms with OK.
        If MsgBox(Info(info_Text.清除历史记录提示), MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical, Info(info_Text.警告)) = MsgBoxResult.Ok Then
            ComCmd.ClrEventLog = True
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' This condition is equivalent to RowCount >= 2 and removes the previous records before a
        ' new read.
        If DataGridView1.RowCount > 2 Or DataGridView1.RowCount >= 2 Then
            DataGridView1.Rows.Clear()
            DataGridView1.Refresh()
        End If
        AlarmName(False)
        ' Button1 stays disabled until SetExit runs or Timer1_Tick sees no pending read or clear.
        Button1.Enabled = False
        ComCmd.ReadEventLog = True
    End Sub

    '刷新
    Public Sub ReadLog()
        ' When EventLog is Nothing, the grid keeps whatever it showed before and only the button
        ' is restored.
        If EventLog Is Nothing Then
            SetExit()
            Exit Sub
        End If
        ' An empty first cell is treated as an empty log. Leaving a single row makes Button2_Click
        ' report that there is nothing to save.
        If EventLog(0, 0) Is Nothing Then
            DataGridView1.RowCount = 1
            SetExit()
            Exit Sub
        End If

        Dim RecordNum As Integer
        Dim I As Integer

        ' Each first-dimension entry of EventLog is one record. Column 0 shows the 1-based record
        ' number, and columns 1 to 26 take fields 0 to 25. The extra row matches the trailing row
        ' that the save loop skips.
        RecordNum = EventLog.GetLength(0)
        DataGridView1.RowCount = RecordNum + 1
        For I = 0 To RecordNum - 1
            DataGridView1.Item(0, I).Value = I + 1
            DataGridView1.Item(1, I).Value = (EventLog(I, 0))
            DataGridView1.Item(2, I).Value = (EventLog(I, 1))
            DataGridView1.Item(3, I).Value = (EventLog(I, 2))
            DataGridView1.Item(4, I).Value = (EventLog(I, 3))
            DataGridView1.Item(5, I).Value = (EventLog(I, 4))
            DataGridView1.Item(6, I).Value = (EventLog(I, 5))
            DataGridView1.Item(7, I).Value = (EventLog(I, 6))
            DataGridView1.Item(8, I).Value = (EventLog(I, 7))
            DataGridView1.Item(9, I).Value = (EventLog(I, 8))
            DataGridView1.Item(10, I).Value = (EventLog(I, 9))
            DataGridView1.Item(11, I).Value = (EventLog(I, 10))
            DataGridView1.Item(12, I).Value = (EventLog(I, 11))
            DataGridView1.Item(13, I).Value = (EventLog(I, 12))
            DataGridView1.Item(14, I).Value = (EventLog(I, 13))
            DataGridView1.Item(15, I).Value = (EventLog(I, 14))
            DataGridView1.Item(16, I).Value = (EventLog(I, 15))
            DataGridView1.Item(17, I).Value = (EventLog(I, 16))
            DataGridView1.Item(18, I).Value = (EventLog(I, 17))
            DataGridView1.Item(19, I).Value = (EventLog(I, 18))
            DataGridView1.Item(20, I).Value = (EventLog(I, 19))
            DataGridView1.Item(21, I).Value = (EventLog(I, 20))
            DataGridView1.Item(22, I).Value = (EventLog(I, 21))
            DataGridView1.Item(23, I).Value = (EventLog(I, 22))
            DataGridView1.Item(24, I).Value = (EventLog(I, 23))
            DataGridView1.Item(25, I).Value = (EventLog(I, 24))
            DataGridView1.Item(26, I).Value = (EventLog(I, 25))
        Next
        SetExit()

    End Sub

    ''' <summary>
    ''' Every exit path of ReadLog passes through here, so Button1 is re-enabled after each refresh
    ''' attempt.
    ''' </summary>
    Private Sub SetExit()
        DataGridView1.Refresh()
        Button1.Enabled = True

    End Sub

End Class
