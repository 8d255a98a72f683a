' The event log page of FPC2000M_D: FPC1000M_D's Frm_Event (Frm_Event.vb, built here too) with this model's own parts:
' the display module (FPC2000D), the record fields (AC voltage, chargers and batteries in place of FPC1000's line
' voltages and currents) and their headers.
Imports NorleNix
Imports NorleNix.Common

Partial Class Frm_Event

    ''' <summary>
    ''' Subscribes to the module's read-finished and clear events, sets the captions, then starts
    ''' Timer1. The record group is enabled here only when the connected controller type is
    ''' "FPC2000D", and Timer1 keeps re-checking that condition afterwards.
    ''' </summary>
    Private Sub Frm_Event_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler Common_FPC2000M_D.ReadOverEvent, AddressOf UI_ReadLog
        AddHandler Common_FPC2000M_D.Clear_Event, AddressOf UI_ClearDatagridView
        Linguister()
        Timer1.Enabled = True
        If ShowConnContrType <> "FPC2000D" Then
            GroupBox2.Enabled = False
        Else
            GroupBox2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The events belong to the shared module and outlive this form, so the same two handlers are
    ''' removed here. Without this, the module would keep calling into a closed page on every later
    ''' read or clear.
    ''' </summary>
    Private Sub Frm_Event_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        RemoveHandler Common_FPC2000M_D.ReadOverEvent, AddressOf UI_ReadLog
        RemoveHandler Common_FPC2000M_D.Clear_Event, AddressOf UI_ClearDatagridView
    End Sub

    ''' <summary>
    ''' Copies EventRecord into the grid only when fr refers to this page, one row per record in
    ''' array order. The row count follows the array length, so an empty array clears the grid.
    ''' Column 0 is a 1-based row number: three records show 1, 2 and 3.
    ''' </summary>
    Public Sub ReadLog()
        If fr IsNot Me Then
            Exit Sub
        End If
        Dim num As Integer = EventRecord.GetLength(0)
        DataGridView1.RowCount = num
        For i As Integer = 0 To num - 1
            DataGridView1.Item(0, i).Value = i + 1
            DataGridView1.Item(1, i).Value = EventRecord(i).EventItem
            DataGridView1.Item(2, i).Value = EventRecord(i).EventDate
            DataGridView1.Item(3, i).Value = EventRecord(i).EventTime
            DataGridView1.Item(4, i).Value = EventRecord(i).EventStartPress
            DataGridView1.Item(5, i).Value = EventRecord(i).EventStopPress
            DataGridView1.Item(6, i).Value = EventRecord(i).EventCurrentPress
            ' Columns 7 to 13 hold this model's AC, charger and battery readings, in the same
            ' order as the headers Linguister gives them.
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

    ''' <summary>
    ''' Language 0 selects simplified Chinese, 2 traditional Chinese and 1 English; any other value
    ''' leaves the designer captions unchanged. The headers of columns 4 to 6 name both a pressure
    ''' in kPa and a line voltage for the same field.
    ''' </summary>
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

    ''' <summary>
    ''' Runs on every tick so the group follows later changes. It is disabled when the controller
    ''' type is not "FPC2000D" or while ComDataShow_Err is set, which keeps the controls inside the
    ''' group out of use during a communication fault.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles Timer1.Tick
        If ShowConnContrType <> "FPC2000D" Or ComDataShow_Err = True Then
            GroupBox2.Enabled = False
        Else
            GroupBox2.Enabled = True
        End If
    End Sub
End Class
