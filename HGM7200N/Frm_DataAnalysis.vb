' Shows the device's event log in a grid and exports it to a text file. Button1 clears the grid
' and sets ComCmd.ReadMoreEventLog_Big; when the shared ReadMoreOverEvent_Big event fires, ReadLog
' fills one row per EventRecord entry. Clicking a row's column-5 cell sets that record's
' MoreEvent_SmallAddr and ReadMoreEventLog_Small; the ReadMoreOverEvent_Small event then opens
' Frm_Data on MoreEventRecord. Clearing works the same way: Button3 sets ClrMoreEventLog and the
' Clear_MoreEvent event empties the grid. Handlers are attached in Load and detached in
' FormClosed, and Timer1 enables Panel1 only while ComData_Err is False.
Imports System.IO
Imports NorleNix.Common
Public Class Frm_DataAnalysis

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' A blank first cell means no records are loaded, so clicks are ignored.
        If Trim(CStr(DataGridView1.Rows(0).Cells(0).Value)) = ("") Then
            Exit Sub
        End If

        ' RowIndex -1 is the header row, and column 5 holds the per-row read button.
        If e.RowIndex > -1 And e.ColumnIndex = 5 Then
            ' While a detail read is still flagged as pending, further clicks are ignored rather
            ' than queued.
            If ComCmd.ReadMoreEventLog_Small = True Then Exit Sub
            ' Row i maps straight onto EventRecord(i) because ReadLog fills rows in array order.
            MoreEventRecord_SmallAddr = EventRecord(e.RowIndex).MoreEvent_SmallAddr
            ComCmd.ReadMoreEventLog_Small = True
            ProgressBar.Visible = True
            ProgressBar.Value = 10
            selectID = e.RowIndex
        End If
    End Sub

    ''' <summary>
    ''' Every AddHandler here needs a matching RemoveHandler in FormClosed; otherwise the shared
    ''' events keep a reference to the closed form and call into it.
    ''' </summary>
    Private Sub Frm_DataAnalysis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataGridView1.AutoGenerateColumns = False
        DataGridView1.Rows.Clear()
        DataGridView1.Refresh()
        AddHandler Common_7200N.ReadMoreOverEvent_Big, AddressOf ReadLog
        AddHandler WorkMain_7200N.ReadMoreOverEvent_Small, AddressOf ReadLog_Small
        AddHandler Common_7200N.Clear_MoreEvent, AddressOf ClearDatagridView
        Linguister()
        ' Load sets Panel1 once, and the timer re-checks ComData_Err on every tick so the controls
        ' follow later changes in its value.
        Timer1.Enabled = True
        If ComData_Err Then
            Panel1.Enabled = False
        Else
            Panel1.Enabled = True
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If ComData_Err Then
            Panel1.Enabled = False
        Else
            Panel1.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Column 5's NullValue is the label shown in its cells, because ReadLog never writes a value
    ''' into that column.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.CHINESES Then
            GroupBox18.Text = " 历史记录"
            With DataGridView1
                .Columns(0).HeaderText = "序号"
                .Columns(1).HeaderText = "事件类型"
                .Columns(2).HeaderText = "事件项目"
                .Columns(3).HeaderText = "日期"
                .Columns(4).HeaderText = "时间"
                .Columns(5).HeaderText = "详细数据"
                .Columns(5).DefaultCellStyle.NullValue = "读取"
            End With
            Button1.Text = "读记录"
            Button3.Text = "清除记录"
            Button2.Text = "导出到文本"

        ElseIf Language = _Language.CHT Then
            GroupBox18.Text = " 历史记录"
            With DataGridView1
                .Columns(0).HeaderText = "序號"
                .Columns(1).HeaderText = "事件類型"
                .Columns(2).HeaderText = "事件項目"
                .Columns(3).HeaderText = "日期"
                .Columns(4).HeaderText = "時間"
                .Columns(5).HeaderText = "詳細數據"
                .Columns(5).DefaultCellStyle.NullValue = "讀取"
            End With
            Button1.Text = "讀記錄"
            Button3.Text = "清除記錄"
            Button2.Text = "導出到文本"

        Else
            GroupBox18.Text = "Event Log"
            With DataGridView1
                .Columns(0).HeaderText = "No."
                .Columns(1).HeaderText = "Event Type"
                .Columns(2).HeaderText = "Event Item"
                .Columns(3).HeaderText = "Date"
                .Columns(4).HeaderText = "Time"
                .Columns(5).HeaderText = "Data"
                .Columns(5).DefaultCellStyle.NullValue = "Read"
            End With
            Button1.Text = "Read Log"
            Button3.Text = "Clear"
            Button2.Text = "Export to Txt"
            Button2.Width = 110

        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim k, i As Integer
        Dim l As Integer
        Try
            If DataGridView1.Rows.Count = 0 OrElse Trim(CStr(DataGridView1.Rows(0).Cells(0).Value)) = ("") Then
                MsgBox(Common_7200N.Info(ParaSet_7200N.info_Text.没有要保存的内容), MsgBoxStyle.Information, Common_7200N.Info(ParaSet_7200N.info_Text.提示))
                Exit Sub
            End If
            Dim UserfilePath As String
            Dim savedlg As New SaveFileDialog
            If Language = _Language.CHINESES Then
                savedlg.Filter = "文本文件(.txt)|*.txt"
            ElseIf Language = _Language.CHT Then
                savedlg.Filter = "文本文件(.txt)|*.txt"
            Else
                savedlg.Filter = "File(.txt)|*.txt"
            End If
            If savedlg.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
            UserfilePath = (savedlg.FileName)
            ' FreeFile supplies the file number used by the following Print and FileClose calls.
            k = FreeFile()
            FileOpen(k, UserfilePath, OpenMode.Output)
            ' Columns.Count - 2 stops before the button column, so only the five data columns are
            ' written.
            For i = 0 To DataGridView1.Columns.Count - 2
                Dim st As String = DataGridView1.Columns(i).HeaderText
                ' Widths are counted in Encoding.Default bytes, so padding to width - byteLen +
                ' Len(st) characters makes each cell span width bytes; for "No.", byteLen and Len
                ' are both 3, so it is padded to 8 characters.
                Dim byteLen As Integer = System.Text.Encoding.Default.GetBytes(st).Length
                If i = 0 Then
                    Print(k, DataGridView1.Columns(i).HeaderText.PadRight(8 - byteLen + Len(st)))
                ElseIf i = 2 Then
                    Print(k, DataGridView1.Columns(i).HeaderText.PadRight(30 - byteLen + Len(st)))
                Else
                    Print(k, DataGridView1.Columns(i).HeaderText.PadRight(20 - byteLen + Len(st)))
                End If
            Next
            Print(k, vbNewLine)
            For i = 0 To DataGridView1.Rows.Count - 1
                For l = 0 To DataGridView1.Columns.Count - 2
                    Dim st As String = DataGridView1.Item(l, i).Value.ToString()
                    Dim byteLen As Integer = System.Text.Encoding.Default.GetBytes(st).Length

                    If l = 0 Then
                        ' byteLen was measured before the two-space prefix, so 2 is subtracted
                        ' back; for "12", the prefixed "  12" is padded to 8 - 2 + 4 - 2 = 8
                        ' characters.
                        st = "  " & st
                        Print(k, st.PadRight(8 - byteLen + Len(st) - 2))
                    ElseIf l = 2 Then
                        Print(k, st.PadRight(30 - byteLen + Len(st)))
                    Else
                        Print(k, st.PadRight(20 - byteLen + Len(st)))
                    End If
                Next
                Print(k, vbNewLine)
            Next
            FileClose(k)
            MsgBox(Common_7200N.Info(ParaSet_7200N.info_Text.保存历史记录成功), MsgBoxStyle.Information, Common_7200N.Info(ParaSet_7200N.info_Text.提示))
        Catch ex As Exception
            ' k is still 0 if the failure happened before FreeFile, so there is no file to close.
            If k <> 0 Then FileClose(k)
            MsgBox(ex.ToString, vbOKOnly)
        End Try

    End Sub
    ''' <summary>
    ''' The detail form receives MoreEventRecord through Tag and is shown modally, so Close only
    ''' runs after the user dismisses it.
    ''' </summary>
    Public Sub ReadLog_Small()
        Dim datalog As New Frm_Data
        datalog.Tag = MoreEventRecord
        datalog.ShowDialog()
        datalog.Close()
    End Sub
    ''' <summary>
    ''' Re-enables the button that Button1_Click disabled, then sizes the grid to EventRecord; an
    ''' empty array leaves the grid in its cleared state.
    ''' </summary>
    Public Sub ReadLog()
        Button1.Enabled = True
        Dim EventID As Integer = EventRecord.GetLength(0)
        If EventID > 0 Then
            DataGridView1.RowCount = EventID
            DataGridView1.ColumnCount = 6
            Dim Index As Integer
            For Index = 0 To EventID - 1
                ' The No. column is one-based: row index 0 shows 1.
                DataGridView1(0, Index).Value = Index + 1
                DataGridView1(1, Index).Value = EventRecord(Index).EventType
                DataGridView1(2, Index).Value = EventRecord(Index).EventItem
                DataGridView1(3, Index).Value = EventRecord(Index).EventDate
                DataGridView1(4, Index).Value = EventRecord(Index).EventTime
            Next
        End If

    End Sub
    Public Sub ClearDatagridView()
        DataGridView1.Rows.Clear()
        DataGridView1.Refresh()
    End Sub
    ''' <summary>
    ''' Only requests the read through the flag; the grid is refilled later, when ReadLog runs.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        DataGridView1.Rows.Clear()
        DataGridView1.Refresh()
        Button1.Enabled = False
        ComCmd.ReadMoreEventLog_Big = True
        ProgressBar.Visible = True
        ProgressBar.Value = 10
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The clear flag is set only on OK; the grid itself is emptied later, by
        ' ClearDatagridView.
        If MsgBox(Common_7200N.Info(ParaSet_7200N.info_Text.清除历史记录提示), MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, Common_7200N.Info(ParaSet_7200N.info_Text.警告)) = MsgBoxResult.Ok Then
            ComCmd.ClrMoreEventLog = True
        End If
    End Sub

    Private Sub Frm_DataAnalysis_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        RemoveHandler Common_7200N.ReadMoreOverEvent_Big, AddressOf ReadLog
        RemoveHandler WorkMain_7200N.ReadMoreOverEvent_Small, AddressOf ReadLog_Small
        RemoveHandler Common_7200N.Clear_MoreEvent, AddressOf ClearDatagridView
    End Sub
End Class
