' The event log page of FPC2000M_D, which no part holds: 005's Frm_Event on this part's state and record fields
' (AC voltage, chargers and batteries in place of FPC1000's line voltages and currents).
Imports NorleNix
Imports NorleNix.Common

''' <summary>
''' Event-log window. Reading and clearing only set request flags; the records arrive through
''' ReadOverEvent and Clear_Event, which may be raised off the UI thread.
''' </summary>
Public Class Frm_Event

    Public Delegate Sub De_ClearDatagridView()
    Public Delegate Sub dClearDataGridView()
    Public Delegate Sub De_ReadLog()
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Old rows are cleared first so a slow or failed read does not leave stale records on
        ' screen.
        If DataGridView1.RowCount >= 1 Then
            DataGridView1.Rows.Clear()
            DataGridView1.Refresh()
        End If
        ' This only raises a request. The rows are filled later by ReadLog when ReadOverEvent
        ' fires.
        ComCmd.ReadEventLog = True
    End Sub

#Region "多语言"


    Private Sub Frm_Event_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler Common_FPC2000M_D.ReadOverEvent, AddressOf UI_ReadLog
        AddHandler Common_FPC2000M_D.Clear_Event, AddressOf UI_ClearDatagridView
        ' This replaces the designer headers. Its column order matches the indexes ReadLog writes,
        ' which the designer's order does not, so keep the two in step.
        Linguister()
        Timer1.Enabled = True
        ' The comparison is exact and case-sensitive, so any other controller type string disables
        ' the buttons and grid.
        If ShowConnContrType <> "FPC2000D" Then
            GroupBox2.Enabled = False
        Else
            GroupBox2.Enabled = True
        End If
    End Sub
    Public Sub UI_ReadLog()
        If DataGridView1.InvokeRequired Then
            ' Invoke blocks the raising thread until the grid is filled, so EventRecord is not
            ' read while the caller moves on.
            DataGridView1.Invoke(New De_ReadLog(AddressOf ReadLog))
        Else
            ReadLog()
        End If
    End Sub
    Public Sub UI_ClearDatagridView()
        If DataGridView1.InvokeRequired Then
            DataGridView1.Invoke(New De_ClearDatagridView(AddressOf ClearDatagridView))
        Else
            ClearDatagridView()
        End If
    End Sub

    Public Sub ReadLog()
        ' Only the instance held in fr fills its grid. Any other instance that receives
        ' ReadOverEvent returns unchanged.
        If fr IsNot Me Then
            Exit Sub
        End If
        Dim num As Integer = EventRecord.GetLength(0)
        ' One grid row per EventRecord element. For example, 25 records give rows 0 to 24.
        DataGridView1.RowCount = num
        For i As Integer = 0 To num - 1
            ' The first column is a 1-based position in the list, not a number stored in the
            ' record.
            DataGridView1.Item(0, i).Value = i + 1
            DataGridView1.Item(1, i).Value = EventRecord(i).EventItem
            DataGridView1.Item(2, i).Value = EventRecord(i).EventDate
            DataGridView1.Item(3, i).Value = EventRecord(i).EventTime
            DataGridView1.Item(4, i).Value = EventRecord(i).EventStartPress
            DataGridView1.Item(5, i).Value = EventRecord(i).EventStopPress
            DataGridView1.Item(6, i).Value = EventRecord(i).EventCurrentPress
            DataGridView1.Item(7, i).Value = EventRecord(i).ACVolt
            DataGridView1.Item(8, i).Value = EventRecord(i).Charge1Volt
            DataGridView1.Item(9, i).Value = EventRecord(i).Charge2Volt
            DataGridView1.Item(10, i).Value = EventRecord(i).Bat1Volt
            DataGridView1.Item(11, i).Value = EventRecord(i).Bat2Volt
            DataGridView1.Item(12, i).Value = EventRecord(i).Charge1Cur
            DataGridView1.Item(13, i).Value = EventRecord(i).Charge2Cur
            DataGridView1.Item(14, i).Value = EventRecord(i).EventMotoStart
        Next
    End Sub

    Public Sub ClearDatagridView()
        If DataGridView1.InvokeRequired Then
            Me.Invoke(New dClearDataGridView(AddressOf ClearDatagridView))
        End If
        DataGridView1.Rows.Clear()
        DataGridView1.Refresh()

    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The device is asked to clear only after OK. The grid empties later, when Clear_Event
        ' fires.
        If MsgBox(Info(ParaSet_FPC2000M_D.info_Text.清除历史记录提示), vbOKCancel + vbCritical, Info(ParaSet_FPC2000M_D.info_Text.警告)) = vbOK Then
            '清除事件记录
            ComCmd.ClrEventLog = True
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim strpath As String
        Dim I As Integer = 0
        Dim J As Integer
        Dim intFile As Integer
        Try
            ' An empty index cell in the first row means nothing has been read. If no row exists
            ' at all, the lookup throws and the catch shows the error.
            If Trim(DataGridView1.Rows.Item(0).Cells(0).Value) = "" Then
                MsgBox(Info(ParaSet_FPC2000M_D.info_Text.没有要保存的内容), vbOKOnly + vbInformation, Info(ParaSet_FPC2000M_D.info_Text.提示))
                Return
            End If
            Dim openFileDialog1 As New SaveFileDialog
            ' Languages 0 and 2 share the Chinese filter text, and every other value gets the
            ' English one.
            If Common.Language = 0 Then
                openFileDialog1.Filter = "文本文件(.csv)|*.csv"
            ElseIf Common.Language = 2 Then
                openFileDialog1.Filter = "文本文件(.csv)|*.csv"
            Else
                openFileDialog1.Filter = "File(.csv)|*.csv"
            End If
            If openFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            strpath = openFileDialog1.FileName
            intFile = FreeFile()
            ' Output mode replaces any existing file at the chosen path.
            FileOpen(intFile, strpath, OpenMode.Output)
            Dim nByteNums As Int32
            For I = 0 To DataGridView1.Columns.Count - 1
                If DataGridView1.Columns.Item(I).Visible = False Then
                Else
                    Dim strHeaderText As String = DataGridView1.Columns.Item(I).HeaderText
                    nByteNums = System.Text.Encoding.Default.GetBytes(strHeaderText).Length
                    ' Every value, the last included, is followed by a comma, so each line ends
                    ' with one.
                    Print(intFile, strHeaderText + ",")
                End If
            Next
            Print(intFile, vbCrLf)
            For I = 0 To DataGridView1.Rows.Count - 1
                For J = 0 To DataGridView1.Columns.Count - 1
                    Dim myCell As DataGridViewCell = DataGridView1.Item(J, I)
                    ' Hidden and empty cells write nothing, not even a comma, so later values
                    ' shift one column left.
                    If myCell.Visible = False Then
                    ElseIf myCell.Value Is Nothing Then

                    Else
                        Dim strCellText As String = myCell.Value.ToString
                        nByteNums = System.Text.Encoding.Default.GetBytes(strCellText).Length
                        Print(intFile, strCellText + ",")
                    End If
                Next
                Print(intFile, vbCrLf)
            Next
            FileClose(intFile)

            MsgBox(Info(ParaSet_FPC2000M_D.info_Text.保存历史记录成功), vbOKOnly + vbInformation, Info(ParaSet_FPC2000M_D.info_Text.提示))
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub Linguister()
        If Common.Language = 0 Then
            GroupBox2.Text = "历史记录"
            With DataGridView1
                .Columns(0).HeaderText = "序号"
                .Columns(1).HeaderText = "事件项目"
                .Columns(2).HeaderText = "日期"
                .Columns(3).HeaderText = "时间"
                .Columns(4).HeaderText = "启动压力(kPa)/UAB2(V)"
                .Columns(5).HeaderText = "停止压力(kPa)/UBC2(V)"
                .Columns(6).HeaderText = "当前压力(kPa)/UCA2(V)"
                .Columns(7).HeaderText = "交流电压(V)"
                .Columns(8).HeaderText = "充电器1电压(V)"
                .Columns(9).HeaderText = "充电器2电压(V)"
                .Columns(10).HeaderText = "电池1电压(V)"
                .Columns(11).HeaderText = "电池2电压(V)"
                .Columns(12).HeaderText = "充电器1电流(A)"
                .Columns(13).HeaderText = "充电器2电流(A)"
                .Columns(14).HeaderText = "发动机运行"
            End With
            Button1.Text = "读记录"
            Button3.Text = "清除记录"
            Button2.Text = "导出到文本"
        ElseIf Common.Language = 2 Then
            GroupBox2.Text = "歷史記錄"
            With DataGridView1
                .Columns(0).HeaderText = "序號"
                .Columns(1).HeaderText = "事件項目"
                .Columns(2).HeaderText = "日期"
                .Columns(3).HeaderText = "時間"
                .Columns(4).HeaderText = "启动压力(kPa)/UAB2(V)"
                .Columns(5).HeaderText = "停止压力(kPa)/UBC2(V)"
                .Columns(6).HeaderText = "当前压力(kPa)/UCA2(V)"
                .Columns(7).HeaderText = "交流電壓(V)"
                .Columns(8).HeaderText = "充電器1電壓(V)"
                .Columns(9).HeaderText = "充電器2電壓(V)"
                .Columns(10).HeaderText = "電池1電壓(V)"
                .Columns(11).HeaderText = "電池2電壓(V)"
                .Columns(12).HeaderText = "充電器1電流(A)"
                .Columns(13).HeaderText = "充電器2電流(A)"
                .Columns(14).HeaderText = "發動機運行"
            End With
            Button1.Text = "讀記錄"
            Button3.Text = "清除記錄"
            Button2.Text = "導出到文本"
        ElseIf Common.Language = 1 Then
            GroupBox2.Text = "Historical Records"
            With DataGridView1
                .Columns(0).HeaderText = "NO."
                .Columns(1).HeaderText = "Event Item"
                .Columns(2).HeaderText = "Date"
                .Columns(3).HeaderText = "Time"
                .Columns(4).HeaderText = "Start Press(kPa)/UAB2(V)"
                .Columns(5).HeaderText = "Stop Press(kPa)/UBC2(V)"
                .Columns(6).HeaderText = "Current Press(kPa)/UCA2(V)"
                .Columns(7).HeaderText = "AC Volt(V)"
                .Columns(8).HeaderText = "Charger1 Volt(V)"
                .Columns(9).HeaderText = "Charger2 Volt(V)"
                .Columns(10).HeaderText = "Bat1 Volt(V)"
                .Columns(11).HeaderText = "Bat2 Volt(V)"
                .Columns(12).HeaderText = "Charger1 Cur(A)"
                .Columns(13).HeaderText = "Charger2 Cur(A)"
                .Columns(14).HeaderText = "Engine Run"
            End With
            Button1.Text = "Read Log"
            Button3.Text = "Clear"
            Button2.Text = "Export to Txt"
        End If
    End Sub

#End Region
  
    Private Sub Timer1_Tick(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The form is rechecked every 1000 ms. Unlike Load, this check also disables the group
        ' while ComDataShow_Err is set.
        If ShowConnContrType <> "FPC2000D" Or ComDataShow_Err = True Then
            GroupBox2.Enabled = False
        Else
            GroupBox2.Enabled = True
        End If
    End Sub

    Private Sub DataGridView1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.MouseEnter, DataGridView1.MouseEnter, MyBase.MouseEnter
        CheckBox1.Focus()
    End Sub
End Class
