' Frm_Event's parts that are this model's own: the display module it works with (FPC1000D), the record
' fields the grid shows (line voltages and phase currents) and their headers. The rest (Frm_Event.vb) is built in FPC2000M_D too.
Imports NorleNix
Imports NorleNix.Common

Partial Class Frm_Event

    ''' <summary>
    ''' Subscribes the page to the module's read-complete and clear events, sets the captions, then
    ''' starts Timer1, which keeps GroupBox2's state current after this first check.
    ''' </summary>
    Private Sub Frm_Event_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A module event holds a reference to this form, so each AddHandler here is paired with a
        ' RemoveHandler in FormClosed. Without it a closed page would still be called on every
        ' read or clear.
        AddHandler Common_FPC1000M_D.ReadOverEvent, AddressOf UI_ReadLog
        AddHandler Common_FPC1000M_D.Clear_Event, AddressOf UI_ClearDatagridView
        Linguister()
        Timer1.Enabled = True
        ' GroupBox2 is usable only when the display module read is FPC1000D.
        If ShowConnContrType <> "FPC1000D" Then
            GroupBox2.Enabled = False
        Else
            GroupBox2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' This also runs when TreeViewEvents closes the open page before creating the next one, so
    ''' handlers never pile up across page changes.
    ''' </summary>
    Private Sub Frm_Event_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        RemoveHandler Common_FPC1000M_D.ReadOverEvent, AddressOf UI_ReadLog
        RemoveHandler Common_FPC1000M_D.Clear_Event, AddressOf UI_ClearDatagridView
    End Sub

    ''' <summary>
    ''' Fills the grid from EventRecord, one row per record in the array's order. The row number
    ''' goes in column 0 and the record fields in columns 1 to 13, matching the headers Linguister
    ''' sets.
    ''' </summary>
    Public Sub ReadLog()
        ' Returns unless this form is the page held in fr, so a call while another page is current
        ' changes nothing.
        If fr IsNot Me Then
            Exit Sub
        End If
        ' RowCount follows the record count, so an empty EventRecord leaves no rows and a shorter
        ' log drops the surplus rows.
        Dim num As Integer = EventRecord.GetLength(0)
        DataGridView1.RowCount = num
        For i As Integer = 0 To num - 1
            ' Numbering starts at 1: the record at index 0 shows as 1.
            DataGridView1.Item(0, i).Value = i + 1
            DataGridView1.Item(1, i).Value = EventRecord(i).EventItem
            DataGridView1.Item(2, i).Value = EventRecord(i).EventDate
            DataGridView1.Item(3, i).Value = EventRecord(i).EventTime
            DataGridView1.Item(4, i).Value = EventRecord(i).EventStartPress
            DataGridView1.Item(5, i).Value = EventRecord(i).EventStopPress
            DataGridView1.Item(6, i).Value = EventRecord(i).EventCurrentPress
            ' Voltages go in as the record holds them. The currents in columns 10 to 12 are
            ' already strings with one decimal.
            DataGridView1.Item(7, i).Value = EventRecord(i).EventVAB
            DataGridView1.Item(8, i).Value = EventRecord(i).EventVBC
            DataGridView1.Item(9, i).Value = EventRecord(i).EventVCA
            DataGridView1.Item(10, i).Value = EventRecord(i).EventIA
            DataGridView1.Item(11, i).Value = EventRecord(i).EventIB
            DataGridView1.Item(12, i).Value = EventRecord(i).EventIC
            DataGridView1.Item(13, i).Value = EventRecord(i).EventMotoStart
        Next
    End Sub

    ''' <summary>
    ''' Sets captions by Common.Language: 0 Simplified Chinese, 2 Traditional Chinese, 1 English.
    ''' Any other value leaves the designer's texts in place.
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
                .Columns(7).HeaderText = "UAB(V)"
                .Columns(8).HeaderText = "UBC(V)"
                .Columns(9).HeaderText = "UCA(V)"
                .Columns(10).HeaderText = "IA(A)/S1频率(Hz)"
                .Columns(11).HeaderText = "IB(A)/S2频率(Hz)"
                .Columns(12).HeaderText = "IC(A)/S1状态"
                .Columns(13).HeaderText = "电机运行/S2状态"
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
                .Columns(7).HeaderText = "UAB(V)"
                .Columns(8).HeaderText = "UBC(V)"
                .Columns(9).HeaderText = "UCA(V)"
                .Columns(10).HeaderText = "IA(A)"
                .Columns(11).HeaderText = "IB(A)"
                .Columns(12).HeaderText = "IC(A)"
                .Columns(13).HeaderText = "电机运行"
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
                .Columns(7).HeaderText = "UAB(V)"
                .Columns(8).HeaderText = "UBC(V)"
                .Columns(9).HeaderText = "UCA(V)"
                .Columns(10).HeaderText = "IA(A)/S1 Freq(Hz)"
                .Columns(11).HeaderText = "IB(A)/S2 Freq(Hz)"
                .Columns(12).HeaderText = "IC(A)/S1 Status"
                .Columns(13).HeaderText = "Moto Run/S2 Status"
            End With
            Button1.Text = "Read Log"
            Button3.Text = "Clear"
            Button2.Text = "Export to Txt"
        End If
    End Sub

    ''' <summary>
    ''' Runs on each tick once Load enables Timer1. It disables GroupBox2 whenever the display
    ''' module is not FPC1000D or ComDataShow_Err is set, so the group follows the link's state
    ''' without reopening the page.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Or evaluates both sides, and either condition alone disables the group.
        If ShowConnContrType <> "FPC1000D" Or ComDataShow_Err = True Then
            GroupBox2.Enabled = False
        Else
            GroupBox2.Enabled = True
        End If
    End Sub
End Class
