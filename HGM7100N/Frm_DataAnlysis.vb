' Displays a device event log in a grid, exports it to a padded text file, and opens per-row
' detail records. Buttons do not read data themselves. They set request flags on Common.ComCmd,
' such as ReadMoreEventLog_Big, ReadMoreEventLog_Small and ClrMoreEventLog, and show the shared
' progress bar. The results come back through the ReadMoreOverEvent_Big, ReadMoreOverEvent_Small
' and Clear_MoreEvent events. Handlers for these events are attached on Load and detached on
' FormClosed, so they fire only while the form is open.
Imports NorleNix

Public Class Frm_DataAnlysis

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' A blank first cell means no log has been loaded, so clicks are ignored.
        If Trim(DataGridView1.Rows(0).Cells(0).Value) = "" Then Exit Sub
        ' Column 5 is the "Read" detail column, and header clicks arrive with RowIndex -1.
        If e.RowIndex > -1 And e.ColumnIndex = 5 Then
            ' While a detail read is still pending, further clicks are dropped so only one request
            ' is outstanding.
            If Common.ComCmd.ReadMoreEventLog_Small = True Then Exit Sub
            ' The detail address comes from the EventRecord entry at the same index as the grid
            ' row. This relies on ReadLog filling row i from EventRecord(i).
            MoreEventRecord_SmallAddr = EventRecord(e.RowIndex).MoreEvent_SmallAddr
            Common.ComCmd.ReadMoreEventLog_Small = True
            Common.ProgressBar.Visible = True
            Common.ProgressBar.Value = 10
            selectID = e.RowIndex
        End If
    End Sub

    Private Sub Frm_DataAnlysis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Columns come from the designer. ReadLog later fixes the count at six.
        DataGridView1.AutoGenerateColumns = False
        DataGridView1.Rows.Clear()
        DataGridView1.Refresh()
        AddHandler ReadMoreOverEvent_Big, AddressOf ReadLog
        AddHandler ReadMoreOverEvent_Small, AddressOf ReadLog_Small
        AddHandler Clear_MoreEvent, AddressOf ClearDatagridView
        Linguister()
        ' The timer keeps Panel1 in step with the communication error flag after load.
        Timer1.Enabled = True

        If Common.ComData_Err = True Then
            Panel1.Enabled = False
        Else
            Panel1.Enabled = True
        End If

    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Common.ComData_Err = True Then
            Panel1.Enabled = False
        Else
            Panel1.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Sets captions for Chinese or ChineseTW. Any other language falls through to English.
    ''' </summary>
    Private Sub Linguister()
        If Common.Language = Common._Language.Chinese Then
            Me.GroupBox18.Text = " 历史记录"
            With DataGridView1
                .Columns(0).HeaderText = "序号"
                .Columns(1).HeaderText = "事件类型"
                .Columns(2).HeaderText = "事件项目"
                .Columns(3).HeaderText = "日期"
                .Columns(4).HeaderText = "时间"
                .Columns(5).HeaderText = "详细数据"
                .Columns(5).DefaultCellStyle.NullValue = "读取"
            End With
            Me.Button1.Text = "读记录"
            Me.Button3.Text = "清除记录"
            Me.Button2.Text = "导出到文本"

        ElseIf Common.Language = Common._Language.ChineseTW Then
            Me.GroupBox18.Text = " 历史记录"
            With DataGridView1
                .Columns(0).HeaderText = "序號"
                .Columns(1).HeaderText = "事件類型"
                .Columns(2).HeaderText = "事件項目"
                .Columns(3).HeaderText = "日期"
                .Columns(4).HeaderText = "時間"
                .Columns(5).HeaderText = "詳細數據"
                .Columns(5).DefaultCellStyle.NullValue = "讀取"
            End With
            Me.Button1.Text = "讀記錄"
            Me.Button3.Text = "清除記錄"
            Me.Button2.Text = "導出到文本"
        Else
            Me.GroupBox18.Text = "Event Log"
            With DataGridView1
                .Columns(0).HeaderText = "No."
                .Columns(1).HeaderText = "Event Type"
                .Columns(2).HeaderText = "Event Item"
                .Columns(3).HeaderText = "Date"
                .Columns(4).HeaderText = "Time"
                .Columns(5).HeaderText = "Data"
                .Columns(5).DefaultCellStyle.NullValue = "Read"

            End With
            Me.Button1.Text = "Read Log"
            Me.Button3.Text = "Clear"
            Me.Button2.Text = "Export to Txt"
            ' Widened only for English, where the label is longer.
            Me.Button2.Width = 110

        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim i As Integer = 0
        Dim myFileNo As Integer = 0
        Dim fileOpened As Boolean = False
        Try
            If DataGridView1.Rows.Count = 0 OrElse Trim(DataGridView1.Rows(0).Cells(0).Value) = "" Then
                MsgBox(Common_7100N.Info(ParaSet_7100N.info_Text.没有要保存的内容), MsgBoxStyle.Information, Common_7100N.Info(ParaSet_7100N.info_Text.提示))
                Exit Sub
            End If
            Dim my_SaveDialog As New SaveFileDialog
            If Common.Language = Common._Language.Chinese Then
                my_SaveDialog.Filter = "文本文件(.txt)|*.txt"
            ElseIf Common.Language = Common._Language.ChineseTW Then
                my_SaveDialog.Filter = "文本文件(.txt)|*.txt"
            Else
                my_SaveDialog.Filter = "File(.txt)|*.txt"
            End If
            If my_SaveDialog.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
            Dim my_File As String
            my_File = my_SaveDialog.FileName
            ' The file uses the legacy numbered-file API, so fileOpened tracks whether the catch
            ' block must close this number.
            myFileNo = FreeFile()
            FileOpen(myFileNo, my_File, OpenMode.Output)
            fileOpened = True
            Dim m As Integer
            ' Stops at Count - 2, so the final "Read" button column is never exported.
            For i = 0 To DataGridView1.Columns.Count - 2
                Dim str As String
                str = DataGridView1.Columns(i).HeaderText
                Dim iLen As Integer
                iLen = System.Text.Encoding.Default.GetBytes(str).Length
                If i = 0 Then
                    ' Padding is measured in Encoding.Default bytes, not characters. Using
                    ' PadRight(width - bytes + chars) makes each field take width bytes. For
                    ' example, if a two-character header encodes to four bytes, PadRight(8 - 4 + 2
                    ' = 6) adds four spaces, giving a total of 8 bytes. Widths are 8 for the
                    ' number column, 30 for the item column and 20 for the others.
                    Print(myFileNo, DataGridView1.Columns(i).HeaderText.PadRight(8 - iLen + Len(str)))
                ElseIf i = 2 Then
                    Print(myFileNo, DataGridView1.Columns(i).HeaderText.PadRight(30 - iLen + Len(str)))
                Else
                    Print(myFileNo, DataGridView1.Columns(i).HeaderText.PadRight(20 - iLen + Len(str)))
                End If
            Next
            Print(myFileNo, vbCrLf)
            For i = 0 To DataGridView1.Rows.Count - 1   '总共要添加的数据
                For m = 0 To DataGridView1.Columns.Count - 2
                    Dim str As String
                    str = DataGridView1.Item(m, i).Value.ToString()
                    Dim iLen As Integer
                    iLen = System.Text.Encoding.Default.GetBytes(str).Length
                    If m = 0 Then
                        ' iLen was taken before the two-space indent, so the indent is subtracted
                        ' back out. For "12", iLen is 2 and Len is 4, so PadRight(8 - 2 + 4 - 2 =
                        ' 8) gives "  12    ".
                        str = "  " & str
                        Print(myFileNo, str.PadRight(8 - iLen + Len(str) - 2))
                    ElseIf m = 2 Then

                        Print(myFileNo, str.PadRight(30 - iLen + Len(str)))

                    Else
                        Print(myFileNo, str.PadRight(20 - iLen + Len(str)))
                    End If
                Next
                Print(myFileNo, vbCrLf)
            Next
            FileClose(myFileNo)
            fileOpened = False
            MsgBox(Common_7100N.Info(ParaSet_7100N.info_Text.保存历史记录成功), MsgBoxStyle.Information, Common_7100N.Info(ParaSet_7100N.info_Text.提示))

        Catch ex As Exception
            If fileOpened Then
                fileOpened = False
                FileClose(myFileNo)
            End If
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the detail form modally and passes MoreEventRecord to it through Tag.
    ''' </summary>
    Public Sub ReadLog_Small()
        Dim myfrm As New Frm_Data
        myfrm.Tag = MoreEventRecord
        myfrm.ShowDialog()
        myfrm.Close()
        myfrm.Dispose()


    End Sub

    Public Sub ReadLog()
        ' Re-enables the button that Button1_Click disabled, even when the log comes back empty.
        Me.Button1.Enabled = True
        Dim iLen As Integer = EventRecord.GetLength(0)
        ' With no records, the grid stays cleared from Button1_Click.
        If iLen <= 0 Then Exit Sub
        DataGridView1.RowCount = iLen
        DataGridView1.ColumnCount = 6
        Dim i As Integer
        For i = 0 To iLen - 1
            ' Numbering is one-based. Column 5 is left empty so its NullValue shows the "Read"
            ' caption.
            DataGridView1.Item(0, i).Value = i + 1
            DataGridView1.Item(1, i).Value = EventRecord(i).EventType
            DataGridView1.Item(2, i).Value = EventRecord(i).EventItem
            DataGridView1.Item(3, i).Value = EventRecord(i).EventDate
            DataGridView1.Item(4, i).Value = EventRecord(i).EventTime

        Next
    End Sub

    Public Sub ClearDatagridView()
        DataGridView1.Rows.Clear()
        DataGridView1.Refresh()
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Clears the old rows first. The grid is refilled only when ReadLog runs after the read
        ' completes.
        DataGridView1.Rows.Clear()
        DataGridView1.Refresh()
        Me.Button1.Enabled = False
        Common.ComCmd.ReadMoreEventLog_Big = True
        Common.ProgressBar.Visible = True
        Common.ProgressBar.Value = 10
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Only OK sends the clear request. The grid itself is emptied later, by ClearDatagridView,
        ' when Clear_MoreEvent is raised.
        If MsgBox(Common_7100N.Info(ParaSet_7100N.info_Text.清除历史记录提示), MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, Common_7100N.Info(ParaSet_7100N.info_Text.警告)) = vbOK Then
            Common.ComCmd.ClrMoreEventLog = True
        End If
    End Sub

    Private Sub Frm_DataAnlysis_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Mirrors the AddHandler calls in Load, so the events stop calling into this closed form.
        RemoveHandler ReadMoreOverEvent_Big, AddressOf ReadLog
        RemoveHandler ReadMoreOverEvent_Small, AddressOf ReadLog_Small
        RemoveHandler Clear_MoreEvent, AddressOf ClearDatagridView

    End Sub
End Class
