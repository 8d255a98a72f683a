''' <summary>
''' The status page's refresh, captions and output buttons, which no file held. Timer1_Tick lists
''' the active alarms (status words 1 to 154, bit n of word w is alarm (w - 1) * 16 + n of
''' AlarmStr) and shows their count with the shutdown caption; the buttons 1 to 18 send their
''' remote-control command (ComCmd.RemoteControl holds the coil number plus one).
''' </summary>
Partial Public Class Frm_GenStatus

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim Active As New List(Of String)
        If Not Common.ComData_Err Then
            For w As Integer = 1 To Define_9400N.RealTimeByteData.Length - 1
                For b As Integer = 0 To 15
                    If NorleNix.SharedFun.BitUshortN(Define_9400N.RealTimeByteData(w), b) Then
                        Dim Name As String = Common_9400N.GetLanString((w - 1) * 16 + b, AlarmStr_C, AlarmStr_TW, AlarmStr_E)
                        Active.Add(If(Name = "", "Alarm " & ((w - 1) * 16 + b), Name))
                    End If
                Next
            Next
        End If
        If ListBox1.Items.Count <> Active.Count OrElse Not ListBox1.Items.Cast(Of Object).Select(Function(o) CStr(o)).SequenceEqual(Active) Then
            ListBox1.Items.Clear()
            ListBox1.Items.AddRange(Active.ToArray)
        End If
        Label43.Text = LabelShutdown & "(" & Active.Count & ")"
    End Sub

    ''' <summary>The designer captions are Chinese; the page title follows the language.</summary>
    Private Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            Me.Text = "发电机组状态"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            Me.Text = "發電機組狀態"
        Else
            Me.Text = "Generator Status"
        End If
    End Sub

    Private Sub OutputButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click, _
            Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click, Button10.Click, Button11.Click, Button12.Click, Button13.Click, _
            Button14.Click, Button17.Click, Button18.Click
        Common.ComCmd.RemoteControl = CByte(Val(Mid(CType(sender, Button).Name, 7)))
    End Sub
End Class
