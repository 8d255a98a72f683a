''' <summary>
''' The status page's refresh, captions and centring, which no file held. Timer1_Tick lists
''' the active alarms (status words 1 to 154, bit n of word w is alarm (w - 1) * 16 + n of
''' AlarmStr) and shows their count with the shutdown caption. (The output buttons' coils are
''' known nowhere, so they stay unjoined.)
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

    ''' <summary>Centres the page's panel when the window is wider, as on the sibling status pages.</summary>
    Private Sub Frm_GenStatus_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.Width > Panel1.Width Then
            Panel1.Left = CInt((Me.Width - Panel1.Width) / 2)
        Else
            Panel1.Left = 10
        End If
    End Sub

End Class
