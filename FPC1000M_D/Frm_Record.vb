' This form shows an event log read from a controller in a grid, and exports that grid to a CSV
' file. The buttons do not talk to the device. They set flags on ComCmd and then wait for the
' shared events on Common_FPC1000M_D. ReadOverEvent fills the grid from the EventRecord array, and
' Clear_Event empties it. Both events may be raised off the UI thread, so each goes through a
' wrapper that marshals onto the grid's thread. A timer keeps the GroupBox2 controls enabled only
' while ShowConnContrType is "FPC1000D" and ComDataShow_Err is False.
Imports NorleNix.Common
Public Class Frm_Record
    Public Sub New()
        ' 此调用是设计器所必需的。
        MyBase.New()
        InitializeComponent()
        ' 在 InitializeComponent() 调用之后添加任何初始化。
    End Sub

    ''' <summary>
    ''' The two delegate types share the same empty signature. UI_ClearDatagridView uses this one,
    ''' and ClearDatagridView uses dClearDataGridView.
    ''' </summary>
    Public Delegate Sub De_ClearDatagridView()
    Public Delegate Sub dClearDataGridView()
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        ' Old rows are cleared before the read is requested. Nothing refills the grid here; new
        ' rows appear only when ReadOverEvent reaches UI_ReadLog.
        If DataGridView1.RowCount >= 1 Then
            DataGridView1.Rows.Clear()
            DataGridView1.Refresh()
        End If
        ComCmd.ReadEventLog = True
        ComCmd.ReadEventLogRecord = True

    End Sub

    Private Sub Frm_Event_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The handlers are attached on load and detached in FormClosed. Without the removal, the
        ' shared events would keep a reference to a closed form and keep calling into it.
        AddHandler Common_FPC1000M_D.ReadOverEvent, AddressOf UI_ReadLog
        AddHandler Common_FPC1000M_D.Clear_Event, AddressOf UI_ClearDatagridView
        Linguister()
        Timer1.Enabled = True
        ' This gives the starting state only. Timer1_Tick re-evaluates it on every tick and also
        ' disables the group when ComDataShow_Err is True.
        If ShowConnContrType <> "FPC1000D" Then
            GroupBox2.Enabled = False
        Else
            GroupBox2.Enabled = True
        End If
    End Sub

    Private Sub Frm_Record_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        RemoveHandler Common_FPC1000M_D.ReadOverEvent, AddressOf UI_ReadLog
        RemoveHandler Common_FPC1000M_D.Clear_Event, AddressOf UI_ClearDatagridView
    End Sub

    Public Delegate Sub De_ReadLog()
    ''' <summary>
    ''' This is the entry point for ReadOverEvent. When called from another thread it runs ReadLog
    ''' synchronously on the grid's thread through Invoke, so cells are written only from the UI
    ''' thread.
    ''' </summary>
    Public Sub UI_ReadLog()
        If Me.DataGridView1.InvokeRequired Then
            Me.DataGridView1.Invoke(New De_ReadLog(AddressOf ReadLog))
        Else
            ReadLog()
        End If
    End Sub
    Public Sub UI_ClearDatagridView()
        If Me.DataGridView1.InvokeRequired Then
            Me.DataGridView1.Invoke(New De_ClearDatagridView(AddressOf ClearDatagridView))
        Else
            ClearDatagridView()
        End If
    End Sub

    Public Sub ReadLog()

        ' The form ignores the event unless fr refers to this form instance.
        If fr IsNot Me Then
            Exit Sub
        End If

        ' There is one grid row per element in the first dimension of EventRecord. For example,
        ' with 3 records the rows are indexes 0 to 2, and column 0 shows the numbers 1 to 3. The
        ' column indexes here must match the header order set in Linguister.
        Dim num As Integer = EventRecord.GetLength(0)
        DataGridView1.RowCount = num
        For ss As Integer = 0 To num - 1
            DataGridView1(0, ss).Value = ss + 1
            DataGridView1(1, ss).Value = EventRecord(ss).EventItem
            DataGridView1(2, ss).Value = EventRecord(ss).EventDate
            DataGridView1(3, ss).Value = EventRecord(ss).EventTime
            DataGridView1(4, ss).Value = EventRecord(ss).EventStartPress
            DataGridView1(5, ss).Value = EventRecord(ss).EventStopPress
            DataGridView1(6, ss).Value = EventRecord(ss).EventCurrentPress
            DataGridView1(7, ss).Value = EventRecord(ss).EventVAB
            DataGridView1(8, ss).Value = EventRecord(ss).EventVBC
            DataGridView1(9, ss).Value = EventRecord(ss).EventVCA
            DataGridView1(10, ss).Value = EventRecord(ss).EventIA
            DataGridView1(11, ss).Value = EventRecord(ss).EventIB
            DataGridView1(12, ss).Value = EventRecord(ss).EventIC
            DataGridView1(13, ss).Value = EventRecord(ss).EventMotoStart
        Next

    End Sub


    ''' <summary>
    ''' The Clear_Event handler reaches this method through UI_ClearDatagridView, which has already
    ''' moved the call onto the grid's thread.
    ''' </summary>
    Public Sub ClearDatagridView()
        If DataGridView1.InvokeRequired Then
            Me.Invoke(New dClearDataGridView(AddressOf ClearDatagridView))
        End If
        DataGridView1.Rows.Clear()
        DataGridView1.Refresh()
    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' ClrEventLog is set only when the user confirms with OK. The grid itself is emptied
        ' later, when Clear_Event fires.
        If MsgBox(Info(info_Text.清除历史记录提示), MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, Info(info_Text.警告)) = vbOK Then
            ComCmd.ClrEventLog = True
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim s As String
        Dim i As Integer = 0
        Dim fFile_path As Integer = 0
        Try
            ' The export refuses to run if there are no rows, or if the first cell of the first
            ' row trims to an empty string.
            If DataGridView1.Rows.Count = 0 OrElse Trim(DataGridView1.Rows(0).Cells(0).Value) = "" Then
                MsgBox(Info(info_Text.没有要保存的内容), MsgBoxStyle.Information, Info(info_Text.提示))
                Exit Sub
            End If
            Dim sfd As New System.Windows.Forms.SaveFileDialog
            If Language = _Language.中文 Then
                sfd.Filter = "文本文件(.csv)|*.csv"
            ElseIf Language = _Language.繁体中文 Then
                sfd.Filter = "文本文件(.csv)|*.csv"
            Else
                sfd.Filter = "File(.csv)|*.csv"
            End If
            If sfd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            s = sfd.FileName
            Dim l As Integer
            ' FreeFile returns a file number that is not zero. That lets the Catch block use a
            ' nonzero fFile_path to tell that a number was obtained.
            fFile_path = FreeFile()
            FileOpen(fFile_path, s, OpenMode.Output)

            ' Hidden columns are skipped in both the header and the data loops, so each header
            ' lines up with its values. Every field, including the last one, is followed by a
            ' comma. For example, visible values 1, A and B produce the line "1,A,B," before the
            ' line break.
            For i = 0 To DataGridView1.Columns.Count - 1
                If DataGridView1.Columns(i).Visible = False Then
                    Continue For
                End If
                Dim typeName As String = Me.DataGridView1.Columns(i).HeaderText
                l = System.Text.Encoding.Default.GetBytes(typeName).Length
                Print(fFile_path, typeName + ",")
            Next
            Print(fFile_path, vbCrLf)
            For i = 0 To DataGridView1.Rows.Count - 1
                For j As Integer = 0 To DataGridView1.Columns.Count - 1
                    Dim oCell As DataGridViewCell = DataGridView1(j, i)
                    If oCell.Visible = False Then
                        Continue For
                    End If
                    ' An empty cell still writes a comma, so the columns that follow stay aligned.
                    If oCell.Value Is Nothing Then
                        Print(fFile_path, ",")
                        Continue For
                    End If
                    Dim typeName As String = oCell.Value.ToString()
                    l = System.Text.Encoding.Default.GetBytes(typeName).Length
                    Print(fFile_path, typeName + ",")
                Next
                Print(fFile_path, vbCrLf)
            Next
            FileClose(fFile_path)
            MsgBox(Info(info_Text.保存历史记录成功), MsgBoxStyle.Information, Info(info_Text.提示))
        Catch ex As Exception
            If fFile_path <> 0 Then FileClose(fFile_path)
            MsgBox(ex.ToString())
        End Try
    End Sub

    Private Sub Linguister()
        ' The header texts are applied by column index 0 to 13, in the same order ReadLog fills
        ' the columns. If Language matches none of the three branches, the designer's texts stay
        ' in place.
        If Language = _Language.中文 Then
            Me.GroupBox2.Text = "定时记录"
            With Me.DataGridView1
                .Columns(0).HeaderText = "序号"
                .Columns(1).HeaderText = "事件项目"
                .Columns(2).HeaderText = "日期"
                .Columns(3).HeaderText = "时间"
                .Columns(4).HeaderText = "启动压力(kPa)"
                .Columns(5).HeaderText = "停止压力(kPa)"
                .Columns(6).HeaderText = "当前压力(kPa)"
                .Columns(7).HeaderText = "UAB(V)"
                .Columns(8).HeaderText = "UBC(V)"
                .Columns(9).HeaderText = "UCA(V)"
                .Columns(10).HeaderText = "IA(A)"
                .Columns(11).HeaderText = "IB(A)"
                .Columns(12).HeaderText = "IC(A)"
                .Columns(13).HeaderText = "电机运行"
            End With
            Button1.Text = "读记录"
            Button3.Text = "清除记录"
            Button2.Text = "导出到文本"
        ElseIf Language = _Language.繁体中文 Then
            Me.GroupBox2.Text = "定时記錄"
            With Me.DataGridView1
                .Columns(0).HeaderText = "序號"
                .Columns(1).HeaderText = "事件項目"
                .Columns(2).HeaderText = "日期"
                .Columns(3).HeaderText = "時間"
                .Columns(4).HeaderText = "启动压力(kPa)"
                .Columns(5).HeaderText = "停止压力(kPa)"
                .Columns(6).HeaderText = "当前压力(kPa)"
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
        ElseIf Language = _Language.English Then
            Me.GroupBox2.Text = "Timer Records"
            With Me.DataGridView1
                .Columns(0).HeaderText = "NO."
                .Columns(1).HeaderText = "Event Item"
                .Columns(2).HeaderText = "Date"
                .Columns(3).HeaderText = "Time"
                .Columns(4).HeaderText = "Start Press(kPa)"
                .Columns(5).HeaderText = "Stop Press(kPa)"
                .Columns(6).HeaderText = "Current Press(kPa)"
                .Columns(7).HeaderText = "UAB(V)"
                .Columns(8).HeaderText = "UBC(V)"
                .Columns(9).HeaderText = "UCA(V)"
                .Columns(10).HeaderText = "IA(A)"
                .Columns(11).HeaderText = "IB(A)"
                .Columns(12).HeaderText = "IC(A)"
                .Columns(13).HeaderText = "Moto Run"
            End With
            Button1.Text = "Read Log"
            Button3.Text = "Clear"
            Button2.Text = "Export to Txt"
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Or evaluates both sides here. The group is enabled only when the controller type is
        ' exactly "FPC1000D" and ComDataShow_Err is False.
        If (ShowConnContrType <> "FPC1000D") Or (ComDataShow_Err = True) Then
            GroupBox2.Enabled = False
        Else
            GroupBox2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' This one handler covers the grid, Panel1 and the form itself. Whenever the pointer enters
    ''' any of them, focus moves to CheckBox1.
    ''' </summary>
    Private Sub DataGridView1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.MouseEnter, Panel1.MouseEnter, Me.MouseEnter
        Me.CheckBox1.Focus()
    End Sub

End Class
