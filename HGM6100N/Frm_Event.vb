''' <summary>
''' Event log: Read asks the polling loop for the log (ComCmd.ReadEventLog),
''' Clear for its deletion (ComCmd.ClrEventLog, password checked there); the list shows EventRecord
''' once Common_6100N raises ReadOverEvent.
''' </summary>
Public Class Frm_Event
    Inherits System.Windows.Forms.Form

    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button

    Public Sub New()
        ListView1 = New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True}
        ' Five columns, each 120 pixels wide, match the number cell plus the four fields
        ' ShowRecords adds.
        For Each Col As String In New String() {"No.", "Type", "Item", "Date", "Time"}
            ListView1.Columns.Add(Col, 120)
        Next
        Dim Panel1 As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 34}
        Button1 = New Button With {.Text = IIf(Language = _Language.English, "Read", IIf(Language = _Language.Chinese, "读取", "讀取"))}
        ' Both Chinese settings get the same caption here.
        Button2 = New Button With {.Text = IIf(Language = _Language.English, "Clear", "清除")}
        Panel1.Controls.Add(Button1)
        Panel1.Controls.Add(Button2)
        Me.Controls.Add(ListView1)
        Me.Controls.Add(Panel1)
        Me.ClientSize = New Size(640, 480)
        ' The handler is attached to a shared event. FormClosed detaches it so a closed form is no
        ' longer called.
        AddHandler Common_6100N.ReadOverEvent, AddressOf ShowRecords
    End Sub

    Private Sub Frm_Event_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler Common_6100N.ReadOverEvent, AddressOf ShowRecords
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The progress bar is shown here; nothing on this page hides it again.
        NorleNix.Common.ProgressBar.Visible = True
        ComCmd.ReadEventLog = True
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        If MsgBox(Info(ParaSet_6100N.info_Text.清除历史记录提示), MsgBoxStyle.OkCancel Or MsgBoxStyle.Exclamation, Info(ParaSet_6100N.info_Text.警告)) = MsgBoxResult.Ok Then
            ComCmd.ClrEventLog = True
            ' The list is emptied as soon as the clear is requested, without waiting for the log
            ' to be read back.
            ListView1.Items.Clear()
        End If
    End Sub

    ''' <summary>
    ''' The list is rebuilt from scratch on every call. When EventRecord is Nothing it stays empty,
    ''' and rows are numbered from 1, so EventRecord(0) appears as No. 1.
    ''' </summary>
    Public Sub ShowRecords()
        ListView1.Items.Clear()
        If EventRecord Is Nothing Then Exit Sub
        For i As Integer = 0 To EventRecord.Length - 1
            With ListView1.Items.Add(CStr(i + 1)).SubItems
                .Add(EventRecord(i).EventType)
                .Add(EventRecord(i).EventItem)
                .Add(EventRecord(i).EventDate)
                .Add(EventRecord(i).EventTime)
            End With
        Next
    End Sub
End Class
