' Shows the controller's event log in a five-column grid and exports it as a fixed-width text
' file. This form only raises the ComCmd.ReadEventLog and ComCmd.ClrEventLog flags. The results
' come back through the Common_HES7120_PV events ReadOverEvent and Clear_Event, which are handled
' by ReadLog and ClearDatagridView, attached on load. Button1 stays disabled from the moment a
' read is requested until ReadLog runs.
Imports NorleNix.Common

Public Class Frm_Event
    ''' <summary>
    ''' Keeps the localized title so that ReadLog can append the record count to it and
    ''' ClearDatagridView can restore it.
    ''' </summary>
    Dim strName As String    'record item string 

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Clears rows left from an earlier read whenever the grid holds two or more rows, then
        ' raises the read flag.
        If DataGridView1.RowCount > 2 Or DataGridView1.RowCount >= 2 Then
            DataGridView1.Rows.Clear()
            DataGridView1.Refresh()
        End If
        Button1.Enabled = False
        ComCmd.ReadEventLog = True
        ProgressBar.Visible = True
        ProgressBar.Value = 10

    End Sub

    Private Sub Frm_Event_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataGridView1.AutoGenerateColumns = False
        DataGridView1.Rows.Clear()
        DataGridView1.Refresh()

        AddHandler Common_HES7120_PV.ReadOverEvent, AddressOf ReadLog

        AddHandler Common_HES7120_PV.Clear_Event, AddressOf ClearDatagridView

        Linguister()

        ' Must come after Linguister so that the saved title is in the current language.
        strName = GroupBox18.Text

        Timer1.Enabled = True

        If ComData_Err Then
            Panel1.Enabled = False
        Else
            Panel1.Enabled = True
        End If

    End Sub

    Public Sub ReadLog()
        Dim i As Integer

        ' Reading is re-enabled before the empty check, so the user can read again even after an
        ' empty log comes back.
        Button1.Enabled = True
        i = EventRecord.GetLength(0)
        If i <= 0 Then
            Return
        End If
        ' Sizing the grid first lets each cell be set by index: column 0 gets a 1-based number,
        ' and columns 1 to 4 get the record's type, item, date and time.
        DataGridView1.RowCount = i  '显示历史记录的行数
        DataGridView1.ColumnCount = 5 '列数
        GroupBox18.Text = strName + "(" & i & ")"
        For ii As Integer = 0 To i - 1
            DataGridView1.Item(0, ii).Value = ii + 1
            DataGridView1.Item(1, ii).Value = EventRecord(ii).EventType
            DataGridView1.Item(2, ii).Value = EventRecord(ii).EventItem
            DataGridView1.Item(3, ii).Value = EventRecord(ii).EventDate
            DataGridView1.Item(4, ii).Value = EventRecord(ii).EventTime
        Next

    End Sub

    Public Sub ClearDatagridView()
        GroupBox18.Text = strName
        DataGridView1.Rows.Clear()
        DataGridView1.Refresh()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Only a confirmed OK raises the clear flag; the grid is emptied later, by
        ' ClearDatagridView, when Clear_Event fires.
        If MsgBox(Info(ParaSet_HES7120_PV.info_Text.清除历史记录提示), MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, Info(ParaSet_HES7120_PV.info_Text.警告)) = MsgBoxResult.Ok Then
            ComCmd.ClrEventLog = True

        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim i_column, i_row As Integer
        Dim FileName As String
        Dim j_column As Integer = 0
        Dim file As Integer

        Try
            ' An empty first cell counts as nothing to save, and the method stops before any
            ' dialog opens.
            If Trim(DataGridView1.Rows(0).Cells(0).Value) = "" Then
                MsgBox(Info(ParaSet_HES7120_PV.info_Text.没有要保存的内容), MsgBoxStyle.Information, Info(ParaSet_HES7120_PV.info_Text.提示))
                Exit Sub
            End If

            Dim saveFileDialog As New SaveFileDialog()
            If Language = _Language.Chi Then
                saveFileDialog.Filter = "文本文件(.txt)|*.txt"
            ElseIf Language = _Language.Tra Then
                saveFileDialog.Filter = "文本文件(.txt)|*.txt"
            Else
                saveFileDialog.Filter = "File(.txt)|*.txt"     'English
            End If
            If saveFileDialog.ShowDialog() = DialogResult.Cancel Then
                Exit Sub
            End If

            FileName = saveFileDialog.FileName
            ' The file number stays open until FileClose, which the handler below also calls if
            ' writing fails.
            file = FreeFile() '获取可用的文件号
            FileOpen(file, FileName, OpenMode.Output)  '打开文件以写入

            For j_column = 0 To DataGridView1.Columns.Count - 1 ' 第一行的内容
                Dim strFieldName As String
                Dim byteLen As Integer
                strFieldName = DataGridView1.Columns(j_column).HeaderText
                ' Widths are counted in bytes of the system default encoding, where a Chinese
                ' character can take two bytes. Padding to width minus byteLen plus Len fills a
                ' fixed byte width: "序号" with Len 2 and byteLen 4 pads to 8 - 4 + 2 = 6
                ' characters, which is 8 bytes. The widths are 8 for the number, 30 for the item
                ' and 20 for the other columns.
                byteLen = System.Text.Encoding.Default.GetBytes(strFieldName).Length    '计算中文长度
                If j_column = 0 Then
                    Print(file, DataGridView1.Columns(j_column).HeaderText.PadRight(8 - byteLen + Len(strFieldName)))
                ElseIf j_column = 2 Then   '事件项目
                    Print(file, DataGridView1.Columns(j_column).HeaderText.PadRight(30 - byteLen + Len(strFieldName)))
                Else
                    Print(file, DataGridView1.Columns(j_column).HeaderText.PadRight(20 - byteLen + Len(strFieldName)))
                End If
            Next
            ' Print adds no line end of its own, so each line is closed with vbCrLf.
            Print(file, vbCrLf)

            For i_row = 0 To DataGridView1.Rows.Count - 1 '从第二行开始
                For i_column = 0 To DataGridView1.Columns.Count - 1
                    Dim strFieldName As String
                    Dim byteLen As Integer
                    strFieldName = DataGridView1.Item(i_column, i_row).Value.ToString  '取值
                    byteLen = System.Text.Encoding.Default.GetBytes(strFieldName).Length    '计算中文长度                
                    If i_column = 0 Then
                        ' byteLen was measured before the two spaces were added, so 2 is
                        ' subtracted again: for "12", byteLen 2 and the new Len 4 give
                        ' PadRight(8).
                        strFieldName = "  " + strFieldName
                        Print(file, strFieldName.PadRight(8 - byteLen + Len(strFieldName) - 2))
                    ElseIf i_column = 2 Then   '事件项目
                        Print(file, strFieldName.PadRight(30 - byteLen + Len(strFieldName)))
                    Else
                        Print(file, strFieldName.PadRight(20 - byteLen + Len(strFieldName)))
                    End If
                Next
                Print(file, vbCrLf)
            Next

            FileClose(file)
            MsgBox(Info(ParaSet_HES7120_PV.info_Text.保存历史记录成功), MsgBoxStyle.Information, Info(ParaSet_HES7120_PV.info_Text.提示))
        Catch ex As Exception
            If file <> 0 Then FileClose(file)
            MsgBox(ex.ToString())
        End Try

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Checked on every tick, so Panel1 follows ComData_Err while the form stays open.
        If ComData_Err Then
            Panel1.Enabled = False
        Else
            Panel1.Enabled = True
        End If
    End Sub

    Private Sub Linguister()
        ' Any language other than Chi or Tra gets the English texts.
        If Language = _Language.Chi Then
            With Me
                .GroupBox18.Text = " 历史记录"
                With .DataGridView1
                    .Columns(0).HeaderText = "序号"
                    .Columns(1).HeaderText = "事件类型"
                    .Columns(2).HeaderText = "事件项目"
                    .Columns(3).HeaderText = "日期"
                    .Columns(4).HeaderText = "时间"
                End With


                .Button1.Text = "读记录"
                .Button3.Text = "清除记录"
                .Button2.Text = "导出到文本"
            End With
        ElseIf Language = _Language.Tra Then
            With Me
                .GroupBox18.Text = " 历史记录"
                With .DataGridView1
                    .Columns(0).HeaderText = "序號"
                    .Columns(1).HeaderText = "事件類型"
                    .Columns(2).HeaderText = "事件項目"
                    .Columns(3).HeaderText = "日期"
                    .Columns(4).HeaderText = "時間"
                End With


                .Button1.Text = "讀記錄"
                .Button3.Text = "清除記錄"
                .Button2.Text = "導出到文本"
            End With

        Else
            With Me
                .GroupBox18.Text = " Module Info"
                With .DataGridView1

                    .Columns(0).HeaderText = "No."
                    .Columns(1).HeaderText = "Event Type"
                    .Columns(2).HeaderText = "Event Item"
                    .Columns(3).HeaderText = "Date"
                    .Columns(4).HeaderText = "Time"

                End With

                .Button1.Text = "Read Log"
                .Button3.Text = "Clear"
                .Button2.Text = "Export to Txt"
            End With
        End If
    End Sub

End Class
