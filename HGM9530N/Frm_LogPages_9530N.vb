' Event-log pages of the HGM9530N/HMB9700 tree,
' over the part's own reads (WorkMain_9530N steps 7, 8 and 10; Common_9530N ReadEventlog,
' ReadMoreEventlog_Big, ReadMoreEventlog_Small) and its record grid Frm_Data.

''' <summary>
''' Event log ("EventLog"): Read asks the polling loop for the event log (ComCmd.ReadEventLog) and
''' lists EventRecord when Common_9530N raises ReadOverEvent; Clear asks for ClrEventLog.
''' </summary>
Public Class Frm_Event
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The Read button. A click only raises a request flag, and the grid fills later when the
    ''' read-complete event arrives.
    ''' </summary>
    Friend WithEvents Button1 As New Button With {.Location = New Point(8, 8), .Size = New Size(110, 26)}
    Friend WithEvents Button2 As New Button With {.Location = New Point(126, 8), .Size = New Size(110, 26)}
    ''' <summary>
    ''' The grid is read-only and selects whole rows. ShowRecords fills it.
    ''' </summary>
    Friend WithEvents DataGridView1 As New DataGridView With {.Location = New Point(8, 42), .Size = New Size(700, 420), .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}

    ''' <summary>
    ''' Builds five columns in a fixed order. SetHeaders relabels them by index, so a new column
    ''' must keep its position in every language's header list.
    ''' </summary>
    Public Sub New()
        Me.ClientSize = New Size(716, 470)
        For Each c As String In New String() {"No.", "Type", "Item", "Date", "Time"}
            DataGridView1.Columns.Add(c, c)
        Next
        DataGridView1.Columns(2).Width = 260
        Me.Controls.AddRange(New Control() {Button1, Button2, DataGridView1})
    End Sub

    Private Sub Frm_Event_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' English needs no SetHeaders call, because the constructor already gave the columns
        ' English headers.
        If Language = _Language.CN Then
            Button1.Text = "读历史记录" : Button2.Text = "清除历史记录"
            SetHeaders("序号", "类型", "事件", "日期", "时间")
        ElseIf Language = _Language.TW Then
            Button1.Text = "讀歷史記錄" : Button2.Text = "清除歷史記錄"
            SetHeaders("序號", "類型", "事件", "日期", "時間")
        Else
            Button1.Text = "Read Event Log" : Button2.Text = "Clear Event Log"
        End If
        ' A completed read and a clear both lead to ShowRecords, so the grid always mirrors
        ' EventRecord after either. FormClosed removes the same two handlers, so a closed form is
        ' no longer called by the shared events.
        AddHandler Common_9530N.ReadOverEvent, AddressOf ReadOver
        AddHandler Common_9530N.Clear_Event, AddressOf ReadOver
        ' Shows whatever EventRecord already holds, so reopening the page needs no new read.
        ShowRecords()
    End Sub

    Private Sub Frm_Event_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler Common_9530N.ReadOverEvent, AddressOf ReadOver
        RemoveHandler Common_9530N.Clear_Event, AddressOf ReadOver
    End Sub

    ''' <summary>
    ''' Each name goes to the column at the same index. Passing more than the five columns throws.
    ''' </summary>
    Private Sub SetHeaders(ByVal ParamArray h() As String)
        For i As Integer = 0 To h.Length - 1
            DataGridView1.Columns(i).HeaderText = h(i)
        Next
    End Sub

    ''' <summary>
    ''' The events can be raised off the UI thread. BeginInvoke queues ShowRecords on the form's
    ''' thread and returns without waiting.
    ''' </summary>
    Private Sub ReadOver()
        If Me.InvokeRequired Then
            Me.BeginInvoke(New MethodInvoker(AddressOf ShowRecords))
        Else
            ShowRecords()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch. A Nothing EventRecord leaves it empty. The No. column is
    ''' 1-based, so EventRecord(0) shows as 1.
    ''' </summary>
    Private Sub ShowRecords()
        DataGridView1.Rows.Clear()
        If EventRecord Is Nothing Then Exit Sub
        For i As Integer = 0 To EventRecord.Length - 1
            With EventRecord(i)
                DataGridView1.Rows.Add(i + 1, .EventType, .EventItem, .EventDate, .EventTime)
            End With
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ComCmd.ReadEventLog = True
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The flag is set only on Ok. Cancel leaves the log untouched.
        If MsgBox(Info(ParaSet_9530N.info_Text.清除历史记录提示), MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Info(ParaSet_9530N.info_Text.提示)) = MsgBoxResult.Ok Then
            ComCmd.ClrEventLog = True
        End If
    End Sub
End Class

''' <summary>
''' Data analysis ("DataAnalysis"): the black-box records. Read lists them (ReadMoreEventLog_Big);
''' a double-click reads the chosen record's 60 samples (ReadMoreEventLog_Small) and shows them in
''' Frm_Data.
''' </summary>
Public Class Frm_DataAnalysis
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button1 As New Button With {.Location = New Point(8, 8), .Size = New Size(110, 26)}
    Friend WithEvents Button2 As New Button With {.Location = New Point(126, 8), .Size = New Size(110, 26)}
    Friend WithEvents DataGridView1 As New DataGridView With {.Location = New Point(8, 42), .Size = New Size(700, 420), .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}

    Public Sub New()
        Me.ClientSize = New Size(716, 470)
        For Each c As String In New String() {"No.", "Type", "Item", "Date", "Time"}
            DataGridView1.Columns.Add(c, c)
        Next
        DataGridView1.Columns(2).Width = 260
        Me.Controls.AddRange(New Control() {Button1, Button2, DataGridView1})
    End Sub

    ''' <summary>
    ''' Load does not fill the grid. Rows appear only after a Read completes. The column headers
    ''' keep the English text from the constructor in every language.
    ''' </summary>
    Private Sub Frm_DataAnalysis_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Language = _Language.CN Then
            Button1.Text = "读数据记录" : Button2.Text = "清除数据记录"
        ElseIf Language = _Language.TW Then
            Button1.Text = "讀數據記錄" : Button2.Text = "清除數據記錄"
        Else
            Button1.Text = "Read Records" : Button2.Text = "Clear Records"
        End If
        ' A finished list read and a clear both redraw the list. A finished sample read from
        ' WorkMain_9530N opens the sample view.
        AddHandler Common_9530N.ReadMoreOverEvent_Big, AddressOf ReadOver
        AddHandler Common_9530N.Clear_MoreEvent, AddressOf ReadOver
        AddHandler WorkMain_9530N.ReadMoreOverEvent_Small, AddressOf SmallOver
    End Sub

    Private Sub Frm_DataAnalysis_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler Common_9530N.ReadMoreOverEvent_Big, AddressOf ReadOver
        RemoveHandler Common_9530N.Clear_MoreEvent, AddressOf ReadOver
        RemoveHandler WorkMain_9530N.ReadMoreOverEvent_Small, AddressOf SmallOver
    End Sub

    Private Sub ReadOver()
        If Me.InvokeRequired Then
            Me.BeginInvoke(New MethodInvoker(AddressOf ShowRecords))
        Else
            ShowRecords()
        End If
    End Sub

    ''' <summary>
    ''' Reads the same EventRecord array as Frm_Event. Whichever read ran last decides what both
    ''' pages list.
    ''' </summary>
    Private Sub ShowRecords()
        DataGridView1.Rows.Clear()
        If EventRecord Is Nothing Then Exit Sub
        For i As Integer = 0 To EventRecord.Length - 1
            With EventRecord(i)
                DataGridView1.Rows.Add(i + 1, .EventType, .EventItem, .EventDate, .EventTime)
            End With
        Next
    End Sub

    ''' <summary>
    ''' Marshals to the UI thread the same way ReadOver does, so the dialog is created on the form's
    ''' thread.
    ''' </summary>
    Private Sub SmallOver()
        If Me.InvokeRequired Then
            Me.BeginInvoke(New MethodInvoker(AddressOf ShowData))
        Else
            ShowData()
        End If
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until Frm_Data closes. Frm_Data receives MoreEventRecord through Tag, so
    ''' the samples must already be in place when SmallOver fires.
    ''' </summary>
    Private Sub ShowData()
        Dim f As New Frm_Data
        f.Tag = MoreEventRecord
        f.ShowDialog()
        f.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ComCmd.ReadMoreEventLog_Big = True
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        If MsgBox(Info(ParaSet_9530N.info_Text.清除历史记录提示), MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Info(ParaSet_9530N.info_Text.提示)) = MsgBoxResult.Ok Then
            ComCmd.ClrMoreEventLog = True
        End If
    End Sub

    ''' <summary>
    ''' A header double-click gives row -1. A grid that holds more rows than EventRecord does is
    ''' also ignored. Both cases leave the request flags unchanged.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex < 0 OrElse EventRecord Is Nothing OrElse e.RowIndex >= EventRecord.Length Then Exit Sub
        selectID = e.RowIndex
        ' The chosen record's address tells the next sample read which record to fetch. The result
        ' comes back through ReadMoreOverEvent_Small.
        MoreEventRecord_SmallAddr = EventRecord(e.RowIndex).MoreEvent_SmallAddr
        ComCmd.ReadMoreEventLog_Small = True
    End Sub
End Class

''' <summary>
''' Curves of one black-box record (Frm_Data's Curve button): Tag holds Points(channel, sample);
''' the chosen channel is drawn over its samples.
''' </summary>
Public Class Frm_DataCurve
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBox1 As New ComboBox With {.Location = New Point(8, 8), .Size = New Size(200, 20), .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents Panel1 As New Panel With {.Location = New Point(8, 36), .Size = New Size(700, 400), .BorderStyle = BorderStyle.FixedSingle, .BackColor = Color.White}

    Public Sub New()
        Me.ClientSize = New Size(716, 444)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Controls.AddRange(New Control() {ComboBox1, Panel1})
    End Sub

    ''' <summary>
    ''' Tag must hold a Double(,) before Show. Each first-dimension index becomes one channel item,
    ''' labelled from 1. Selecting index 0 raises SelectedIndexChanged, which paints the first
    ''' channel.
    ''' </summary>
    Private Sub Frm_DataCurve_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim p(,) As Double = Me.Tag
        For i As Integer = 0 To p.GetLength(0) - 1
            ComboBox1.Items.Add(CStr(i + 1))
        Next
        If ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Panel1.Invalidate()
    End Sub

    Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Panel1.Paint
        Dim p(,) As Double = Me.Tag
        ' At least two samples are needed, because x divides by n - 1 and DrawLines needs two
        ' points.
        If p Is Nothing OrElse ComboBox1.SelectedIndex < 0 OrElse p.GetLength(1) < 2 Then Exit Sub
        Dim ch As Integer = ComboBox1.SelectedIndex
        Dim n As Integer = p.GetLength(1)
        ' The range starts at 0 to 1, so the axis always includes 0 and 1 and maxV - minV is never
        ' zero. For samples 20 to 50, minV stays 0 and maxV becomes 50.
        Dim maxV As Double = 1, minV As Double = 0
        For i As Integer = 0 To n - 1
            maxV = Math.Max(maxV, p(ch, i))
            minV = Math.Min(minV, p(ch, i))
        Next
        ' Leaves a 10-pixel margin on every side.
        Dim w As Integer = Panel1.ClientSize.Width - 20, h As Integer = Panel1.ClientSize.Height - 20
        Dim pts(n - 1) As PointF
        For i As Integer = 0 To n - 1
            ' x spreads the samples evenly, and y is flipped so that maxV lands at the top. With
            ' minV 0, maxV 50 and h 380, a value of 25 gives y = 10 + 380 - 190 = 200.
            pts(i) = New PointF(10 + CSng(i * w / (n - 1)), 10 + h - CSng((p(ch, i) - minV) / (maxV - minV) * h))
        Next
        e.Graphics.DrawLines(Pens.Blue, pts)
    End Sub
End Class
