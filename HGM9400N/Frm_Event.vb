' Shows event-log records and hardware-fault records in two grids, lets the user request, clear
' and export them to CSV, and sets the form's text for the current language. The buttons never
' read or clear data themselves: they set request flags on ComCmd and ComCmd_Loc. The grids are
' filled only when Common_9400N raises ReadOverEvent or ReadHardwareFaultEvent, and emptied on
' Clear_Event, through handlers that Load attaches and FormClosed detaches. ReadLog and
' ReadHardware copy rows from the shared Define_9400N.EventRecord and HardwareFault arrays, and a
' timer keeps Panel1 enabled only while ComData_Err is false.
Imports NorleNix.Common
Imports System.Math
Public Class Frm_Event
    ''' <summary>
    ''' Holds the localized title of GroupBox18 as Linguister sets it. ReadLog builds "title(count)"
    ''' from it and ClearDatagridView restores it, so the title never gathers more than one count
    ''' suffix.
    ''' </summary>
    Dim strName As String
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' Starts an event-log read by setting a request flag. The button stays disabled until ReadLog
    ''' runs on ReadOverEvent and enables it again, which stops the user from sending a second
    ''' request while one is pending.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        DataGridView1.Rows.Clear()
        DataGridView1.Refresh()
        Button1.Enabled = False
        ' Only sets the flag here. The rows arrive later through the ReadLog handler, not as a
        ' result of this call.
        ComCmd.ReadEventLog = True
    End Sub

    ''' <summary>
    ''' Detaches the three handlers added in Load. The events belong to Common_9400N rather than to
    ''' this form, so without this they would keep calling ReadLog and the other handlers on a form
    ''' that has been closed.
    ''' </summary>
    Private Sub Frm_Event_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        RemoveHandler Common_9400N.ReadOverEvent, AddressOf ReadLog
        RemoveHandler Common_9400N.Clear_Event, AddressOf ClearDatagridView
        RemoveHandler Common_9400N.ReadHardwareFaultEvent, AddressOf ReadHardware
    End Sub

    Private Sub Frm_Event_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub

    ''' <summary>
    ''' Clears the grid, subscribes to the Common_9400N events, applies the language and starts the
    ''' timer. Load does the same Panel1 check as Timer1_Tick so the panel is right before the first
    ''' tick.
    ''' </summary>
    Private Sub Frm_Event_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Keeps the grid on its own fixed columns. ReadLog fills cells by column index 0 to 5, so
        ' it relies on that order.
        DataGridView1.AutoGenerateColumns = False
        DataGridView1.Rows.Clear()
        DataGridView1.Refresh()
        AddHandler Common_9400N.ReadOverEvent, AddressOf ReadLog
        AddHandler Common_9400N.Clear_Event, AddressOf ClearDatagridView
        AddHandler Common_9400N.ReadHardwareFaultEvent, AddressOf ReadHardware
        Linguister()
        ' Must come after Linguister. Read earlier, strName would hold the designer's title
        ' instead of the localized one.
        strName = GroupBox18.Text
        Timer1.Enabled = True
        If ComData_Err Then
            Panel1.Enabled = False
        Else
            Panel1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs when ReadOverEvent is raised. It enables Button1 again and copies every
    ''' Define_9400N.EventRecord entry into one grid row. Column 0 gets a 1-based serial number; the
    ''' others get type, item, date, time and remark.
    ''' </summary>
    Public Sub ReadLog()

        Dim Index As Integer
        Dim TotalRecord As Integer
        Button1.Enabled = True

        ' The record count is the length of the first dimension of the shared array. An empty
        ' array gives 0 and takes the early exit below.
        TotalRecord = Define_9400N.EventRecord.GetLength(0)
        ' With no records, the title is set back to the plain name and the grid is left as it is.
        ' Button1 has already cleared it when the read was requested.
        If TotalRecord <= 0 Then
            GroupBox18.Text = strName
            Exit Sub
        End If

        ' The row count is set in one step before filling, so each Item(col, Index) below points
        ' at a row that exists.
        DataGridView1.RowCount = TotalRecord
        DataGridView1.ColumnCount = 6
        ' For example, 12 records give a title of strName & "(12)" and rows numbered 1 to 12.
        GroupBox18.Text = strName & "(" & TotalRecord & ")"

        For Index = 0 To TotalRecord - 1
            DataGridView1.Item(0, Index).Value = Index + 1
            DataGridView1.Item(1, Index).Value = Define_9400N.EventRecord(Index).EventType
            DataGridView1.Item(2, Index).Value = Define_9400N.EventRecord(Index).EventItem
            DataGridView1.Item(3, Index).Value = Define_9400N.EventRecord(Index).EventDate
            DataGridView1.Item(4, Index).Value = Define_9400N.EventRecord(Index).EventTime
            ' A record whose Remark is Nothing shows an empty string instead of a null cell. IIf
            ' evaluates both branches, but reading a Nothing Remark does not throw.
            DataGridView1.Item(5, Index).Value = IIf(Define_9400N.EventRecord(Index).Remark Is Nothing, "", Define_9400N.EventRecord(Index).Remark)
        Next
    End Sub

    ''' <summary>
    ''' Handler for Clear_Event. It empties the grid and drops the count from the title.
    ''' </summary>
    Public Sub ClearDatagridView()
        GroupBox18.Text = strName
        DataGridView1.Rows.Clear()
        DataGridView1.Refresh()
    End Sub

    ''' <summary>
    ''' Asks for confirmation in an OK/Cancel critical message box. Only OK sets the clear request
    ''' flag. The grid itself is emptied later, when Clear_Event reaches ClearDatagridView.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If (MsgBox(Info(ParaSet_9400N.info_Text.清除历史记录提示), vbOKCancel + vbCritical, Info(ParaSet_9400N.info_Text.警告)) = MsgBoxResult.Ok) Then
            ComCmd.ClrEventLog = True
        End If
    End Sub

    ''' <summary>
    ''' Exports the event grid to a CSV file. It writes one header line of visible column headers,
    ''' then one line per row. Each value is trimmed, and every field, the last one included, is
    ''' followed by a comma, so six visible columns give six commas per line.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Dim str As String
            ' Shows a message and exits when the grid has no rows, so no empty file is created.
            If DataGridView1.RowCount < 1 Then
                MsgBox(Info(ParaSet_9400N.info_Text.没有要保存的内容), MsgBoxStyle.Information, Info(ParaSet_9400N.info_Text.提示))
                Exit Sub
            End If
            Dim savefiledialog1 As New SaveFileDialog
            ' The suggested name carries a timestamp down to the second, for example "Event "
            ' followed by the 14 digits of yyyyMMddHHmmss.
            savefiledialog1.FileName = "Event " + Strings.Format(Now, "yyyyMMddHHmmss").ToString
            savefiledialog1.Filter = "File(.CSV)|*.CSV"
            If (savefiledialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel) Then Exit Sub
            str = savefiledialog1.FileName
            ' The False argument overwrites any existing file instead of appending.
            ' Encoding.Default is the system's ANSI code page, which is the encoding the localized
            ' headers are written in.
            Using writer As New System.IO.StreamWriter(str, False, System.Text.Encoding.Default)
                Dim Rowindex As Integer
                Dim colIndex As Integer
                Dim strline As String = ""
                Dim strTemp As String
                For colIndex = 0 To DataGridView1.Columns.Count - 1
                    If DataGridView1.Columns(colIndex).Visible = False Then Continue For
                    strline += DataGridView1.Columns(colIndex).HeaderText + ","
                Next
                writer.WriteLine(strline)
                For Rowindex = 0 To DataGridView1.Rows.Count - 1
                    strline = ""
                    For colIndex = 0 To DataGridView1.Columns.Count - 1
                        If DataGridView1.Item(colIndex, Rowindex).Visible = False Then Continue For
                        ' A cell whose Value is Nothing throws on ToString. The catch turns that
                        ' into an empty field, so the column positions still line up.
                        Try
                            strTemp = DataGridView1.Item(colIndex, Rowindex).Value.ToString.Trim()
                        Catch ex As Exception
                            strTemp = ""
                        End Try
                        ' Any value that contains "++" is written as exactly "++++", whatever else
                        ' it holds.
                        If strTemp.Contains("++") Then
                            strline += "++++" + ","
                        Else
                            strline += strTemp + ","
                        End If
                    Next
                    writer.WriteLine(strline)
                Next
                MsgBox(Info(ParaSet_9400N.info_Text.保存历史记录成功), MsgBoxStyle.Information, Info(ParaSet_9400N.info_Text.提示))
            End Using
        Catch ex As Exception
            ' Shows any exception from the dialog, the file or the writing as a plain message box,
            ' so a failed export does not close the form.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Repeats the Panel1 check on each tick, so the controls follow ComData_Err as it changes.
    ''' GroupBox1 is shown only when element 169 of RealTimeData is 43 or more: 42 hides it, 43
    ''' shows it. The group box keeps its last state while ComData_Err is true.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If ComData_Err Then
            Panel1.Enabled = False
        Else
            Panel1.Enabled = True
            If Define_9400N.RealTimeData(169) < 43 Then
                GroupBox1.Visible = False
            Else
                GroupBox1.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the titles, button texts and column headers for Simplified Chinese, Traditional
    ''' Chinese, or English for any other Language value. The three branches write the same controls
    ''' and the same column indexes.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.Chinese Then  '简体中文
            GroupBox18.Text = " 历史记录"
            With DataGridView1
                .Columns.Item(0).HeaderText = "序号"
                .Columns.Item(1).HeaderText = "事件类型"
                .Columns.Item(2).HeaderText = "事件项目"
                .Columns.Item(3).HeaderText = "日期"
                .Columns.Item(4).HeaderText = "时间"
                .Columns.Item(5).HeaderText = "备注"
            End With
            Button1.Text = "读记录" : Button3.Text = "清除记录"
            Button2.Text = "导出到CSV"

            GroupBox1.Text = "硬件故障中断数据记录"
            Button4.Text = "读记录" : Button5.Text = "导出到CSV"
            With DataGridView2
                .Columns.Item(0).HeaderText = "序号"
                .Columns.Item(1).HeaderText = "市电" & vbLf & "UA(V)"
                .Columns.Item(2).HeaderText = "市电" & vbLf & "UB(V)"
                .Columns.Item(3).HeaderText = "市电" & vbLf & "UC(V)"
                .Columns.Item(4).HeaderText = "市电" & vbLf & "UAB(V)"
                .Columns.Item(5).HeaderText = "市电" & vbLf & "UBC(V)"
                .Columns.Item(6).HeaderText = "市电" & vbLf & "UCA(V)"
                .Columns.Item(7).HeaderText = "市电" & vbLf & "Fre.(Hz)"
                .Columns.Item(8).HeaderText = "发电" & vbLf & "UA(V)"
                .Columns.Item(9).HeaderText = "发电" & vbLf & "UB(V)"
                .Columns.Item(10).HeaderText = "发电" & vbLf & "UC(V)"
                .Columns.Item(11).HeaderText = "发电" & vbLf & "UAB(V)"
                .Columns.Item(12).HeaderText = "发电" & vbLf & "UBC(V)"
                .Columns.Item(13).HeaderText = "发电" & vbLf & "UCA(V)"
                .Columns.Item(14).HeaderText = "发电" & vbLf & "Fre.(Hz)"
                ' Columns 15 to 17 get no header in any branch, so they keep whatever header text
                ' the grid already has. ReadHardware still fills them.
                .Columns.Item(18).HeaderText = "水温" & vbLf & "(°C)"
                .Columns.Item(19).HeaderText = "油压" & vbLf & "(kPa)"
                .Columns.Item(20).HeaderText = "燃油位(%)"
                .Columns.Item(21).HeaderText = "转速(r/min)"
                .Columns.Item(22).HeaderText = "电池电压(V)"
                .Columns.Item(23).HeaderText = "有功功率(kW)"
                .Columns.Item(24).HeaderText = "无功功率(kvar)"
                .Columns.Item(25).HeaderText = "硬件故障中断码"
                .Columns.Item(26).HeaderText = "PSP地址"
                .Columns.Item(27).HeaderText = "MSP地址"
            End With
        ElseIf Language = _Language.TraditionalChinese Then  '繁体中文
            GroupBox18.Text = " 歷史記錄"
            With DataGridView1
                .Columns.Item(0).HeaderText = "序號"
                .Columns.Item(1).HeaderText = "事件類型"
                .Columns.Item(2).HeaderText = "事件項目"
                .Columns.Item(3).HeaderText = "日期"
                .Columns.Item(4).HeaderText = "時間"
                .Columns.Item(5).HeaderText = "備注"
            End With
            Button1.Text = "讀記錄" : Button3.Text = "清除記錄"
            Button2.Text = "導出到CSV"

            GroupBox1.Text = "硬件故障中斷數據記錄"
            Button4.Text = "讀記錄" : Button5.Text = "導出到CSV"
            With DataGridView2
                .Columns.Item(0).HeaderText = "序號"
                .Columns.Item(1).HeaderText = "市電" & vbLf & "UA(V)"
                .Columns.Item(2).HeaderText = "市電" & vbLf & "UB(V)"
                .Columns.Item(3).HeaderText = "市電" & vbLf & "UC(V)"
                .Columns.Item(4).HeaderText = "市電" & vbLf & "UAB(V)"
                .Columns.Item(5).HeaderText = "市電" & vbLf & "UBC(V)"
                .Columns.Item(6).HeaderText = "市電" & vbLf & "UCA(V)"
                .Columns.Item(7).HeaderText = "市電" & vbLf & "Fre.(Hz)"
                .Columns.Item(8).HeaderText = "發電" & vbLf & "UA(V)"
                .Columns.Item(9).HeaderText = "發電" & vbLf & "UB(V)"
                .Columns.Item(10).HeaderText = "發電" & vbLf & "UC(V)"
                .Columns.Item(11).HeaderText = "發電" & vbLf & "UAB(V)"
                .Columns.Item(12).HeaderText = "發電" & vbLf & "UBC(V)"
                .Columns.Item(13).HeaderText = "發電" & vbLf & "UCA(V)"
                .Columns.Item(14).HeaderText = "發電" & vbLf & "Fre.(Hz)"
                .Columns.Item(18).HeaderText = "水溫" & vbLf & "(°C)"
                .Columns.Item(19).HeaderText = "油壓" & vbLf & "(kPa)"
                .Columns.Item(20).HeaderText = "燃油位(%)"
                .Columns.Item(21).HeaderText = "轉速(r/min)"
                .Columns.Item(22).HeaderText = "電池電壓(V)"
                .Columns.Item(23).HeaderText = "有功功率(kW)"
                .Columns.Item(24).HeaderText = "無功功率(kvar)"
                .Columns.Item(25).HeaderText = "硬件故障中斷碼"
                .Columns.Item(26).HeaderText = "PSP地址"
                .Columns.Item(27).HeaderText = "MSP地址"
            End With
        Else  '英语
            GroupBox18.Text = " Event Log"
            With DataGridView1
                .Columns.Item(0).HeaderText = "No."
                .Columns.Item(1).HeaderText = "Event Type"
                .Columns.Item(2).HeaderText = "Event Item"
                .Columns.Item(3).HeaderText = "Date"
                .Columns.Item(4).HeaderText = "Time"
                .Columns.Item(5).HeaderText = "Remark"
            End With
            Button1.Text = "Read Log"
            Button3.Text = "Clear"
            Button2.Text = "Export to CSV"

            GroupBox1.Text = "Hardware Fault Data"
            Button4.Text = "Read Log"
            Button5.Text = "Export to CSV"
            ' Headers 1 to 14 hold a line feed that stacks source and quantity on two lines in the
            ' grid. Button5_Click removes it before writing the CSV header.
            With DataGridView2
                .Columns.Item(0).HeaderText = "No."
                .Columns.Item(1).HeaderText = "Mains" & vbLf & "UA(V)"
                .Columns.Item(2).HeaderText = "Mains" & vbLf & "UB(V)"
                .Columns.Item(3).HeaderText = "Mains" & vbLf & "UC(V)"
                .Columns.Item(4).HeaderText = "Mains" & vbLf & "UAB(V)"
                .Columns.Item(5).HeaderText = "Mains" & vbLf & "UBC(V)"
                .Columns.Item(6).HeaderText = "Mains" & vbLf & "UCA(V)"
                .Columns.Item(7).HeaderText = "Mains" & vbLf & "Fre.(Hz)"
                .Columns.Item(8).HeaderText = "Gens" & vbLf & "UA(V)"
                .Columns.Item(9).HeaderText = "Gens" & vbLf & "UB(V)"
                .Columns.Item(10).HeaderText = "Gens" & vbLf & "UC(V)"
                .Columns.Item(11).HeaderText = "Gens" & vbLf & "UAB(V)"
                .Columns.Item(12).HeaderText = "Gens" & vbLf & "UBC(V)"
                .Columns.Item(13).HeaderText = "Gens" & vbLf & "UCA(V)"
                .Columns.Item(14).HeaderText = "Gens" & vbLf & "Fre.(Hz)"
                .Columns.Item(18).HeaderText = "Temp(°C)"
                .Columns.Item(19).HeaderText = "Press(kPa)"
                .Columns.Item(20).HeaderText = "Level(%)"
                .Columns.Item(21).HeaderText = "Speed(r/min)"
                .Columns.Item(22).HeaderText = "Battery(V)"
                .Columns.Item(23).HeaderText = "kW"
                .Columns.Item(24).HeaderText = "kvar"
                .Columns.Item(25).HeaderText = "Hardware Fault"
                .Columns.Item(26).HeaderText = "PSP Address"
                .Columns.Item(27).HeaderText = "MSP Address"
            End With
        End If
    End Sub

    ''' <summary>
    ''' Runs when ReadHardwareFaultEvent is raised. It enables Button4 again and writes each
    ''' Define_9400N.HardwareFault entry into one row of DataGridView2, columns 0 to 27. Column 0 is
    ''' a 1-based serial number and the others follow the field order of the headers set in
    ''' Linguister.
    ''' </summary>
    Sub ReadHardware()
        Dim Index As Integer
        Dim TotalRecord As Integer
        Button4.Enabled = True
        TotalRecord = Define_9400N.HardwareFault.GetLength(0)

        ' Unlike ReadLog, there is no early exit: an empty array sets the row count to 0 and the
        ' loop does not run.
        DataGridView2.RowCount = TotalRecord

        For Index = 0 To TotalRecord - 1
            DataGridView2.Item(0, Index).Value = Index + 1

            DataGridView2.Item(1, Index).Value = Define_9400N.HardwareFault(Index).市电UA
            DataGridView2.Item(2, Index).Value = Define_9400N.HardwareFault(Index).市电UB
            DataGridView2.Item(3, Index).Value = Define_9400N.HardwareFault(Index).市电UC
            DataGridView2.Item(4, Index).Value = Define_9400N.HardwareFault(Index).市电UAB
            DataGridView2.Item(5, Index).Value = Define_9400N.HardwareFault(Index).市电UBC
            DataGridView2.Item(6, Index).Value = Define_9400N.HardwareFault(Index).市电UCA
            DataGridView2.Item(7, Index).Value = Define_9400N.HardwareFault(Index).市电频率

            DataGridView2.Item(8, Index).Value = Define_9400N.HardwareFault(Index).发电UA
            DataGridView2.Item(9, Index).Value = Define_9400N.HardwareFault(Index).发电UB
            DataGridView2.Item(10, Index).Value = Define_9400N.HardwareFault(Index).发电UC
            DataGridView2.Item(11, Index).Value = Define_9400N.HardwareFault(Index).发电UAB
            DataGridView2.Item(12, Index).Value = Define_9400N.HardwareFault(Index).发电UBC
            DataGridView2.Item(13, Index).Value = Define_9400N.HardwareFault(Index).发电UCA
            DataGridView2.Item(14, Index).Value = Define_9400N.HardwareFault(Index).发电频率

            DataGridView2.Item(15, Index).Value = Define_9400N.HardwareFault(Index).A相电流
            DataGridView2.Item(16, Index).Value = Define_9400N.HardwareFault(Index).B相电流
            DataGridView2.Item(17, Index).Value = Define_9400N.HardwareFault(Index).C相电流

            DataGridView2.Item(18, Index).Value = Define_9400N.HardwareFault(Index).水温温度值
            DataGridView2.Item(19, Index).Value = Define_9400N.HardwareFault(Index).油压值
            DataGridView2.Item(20, Index).Value = Define_9400N.HardwareFault(Index).液位值
            DataGridView2.Item(21, Index).Value = Define_9400N.HardwareFault(Index).转速
            DataGridView2.Item(22, Index).Value = Define_9400N.HardwareFault(Index).电池电压
            DataGridView2.Item(23, Index).Value = Define_9400N.HardwareFault(Index).有功功率
            DataGridView2.Item(24, Index).Value = Define_9400N.HardwareFault(Index).无功功率
            DataGridView2.Item(25, Index).Value = Define_9400N.HardwareFault(Index).硬件故障中断码
            DataGridView2.Item(26, Index).Value = Define_9400N.HardwareFault(Index).PSP地址
            DataGridView2.Item(27, Index).Value = Define_9400N.HardwareFault(Index).MSP地址
        Next
    End Sub

    ''' <summary>
    ''' Requests a hardware-fault read through ComCmd_Loc and disables Button4 until ReadHardware
    ''' enables it again.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The grid is cleared only when it holds two or more rows. With 0 or 1 row it is left as
        ' it is until ReadHardware resets the row count.
        If DataGridView2.RowCount > 2 Or DataGridView2.RowCount >= 2 Then
            DataGridView2.Rows.Clear()
            DataGridView2.Refresh()
        End If
        Button4.Enabled = False
        ComCmd_Loc.ReadHardwareFault = True
    End Sub

    ''' <summary>
    ''' Exports DataGridView2 the same way Button2_Click exports the event grid: visible columns
    ''' only, trimmed values, a comma after every field, Nothing written as an empty field and
    ''' values with "++" written as "++++".
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            Dim str As String
            If DataGridView2.RowCount < 1 Then
                MsgBox(Info(ParaSet_9400N.info_Text.没有要保存的内容), MsgBoxStyle.Information, Info(ParaSet_9400N.info_Text.提示))
                Exit Sub
            End If
            Dim savefiledialog1 As New SaveFileDialog
            savefiledialog1.FileName = "Event " + Strings.Format(Now, "yyyyMMddHHmmss").ToString
            savefiledialog1.Filter = "File(.CSV)|*.CSV"
            If (savefiledialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel) Then Exit Sub
            str = savefiledialog1.FileName
            Using writer As New System.IO.StreamWriter(str, False, System.Text.Encoding.Default)
                Dim Rowindex As Integer
                Dim colIndex As Integer
                Dim strline As String = ""
                Dim strTemp As String
                For colIndex = 0 To DataGridView2.Columns.Count - 1
                    If DataGridView2.Columns(colIndex).Visible = False Then Continue For
                    ' Removes the line feed from headers such as "Mains" & vbLf & "UA(V)", which
                    ' gives "MainsUA(V)". Otherwise the header would break across two CSV lines.
                    strline += DataGridView2.Columns(colIndex).HeaderText.Replace(vbLf, "") + ","
                Next
                writer.WriteLine(strline)
                For Rowindex = 0 To DataGridView2.Rows.Count - 1
                    strline = ""
                    For colIndex = 0 To DataGridView2.Columns.Count - 1
                        If DataGridView2.Item(colIndex, Rowindex).Visible = False Then Continue For
                        Try
                            strTemp = DataGridView2.Item(colIndex, Rowindex).Value.ToString.Trim()
                        Catch ex As Exception
                            strTemp = ""
                        End Try
                        If strTemp.Contains("++") Then
                            strline += "++++" + ","
                        Else
                            strline += strTemp + ","
                        End If
                    Next
                    writer.WriteLine(strline)
                Next
                MsgBox(Info(ParaSet_9400N.info_Text.保存历史记录成功), MsgBoxStyle.Information, Info(ParaSet_9400N.info_Text.提示))
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
