''' <summary>
''' Edits the sync-check settings held in the shared Define.IndataConfig array: seven slider values
''' and one fail-action choice, each at a fixed index. On Load, the model name in
''' Define.InitValue(0) and the language code in Define.InitValue(1) decide which controls show and
''' what the combo lists. ReadValue then copies the stored values in. When Enabled changes, the form
''' either refreshes from the array or writes back to it, depending on Define.ReadWriteFlag, and
''' closing the form always writes back. ReadValue and WriteValue use the same indices, so a change
''' to one mapping must be made in the other too.
''' </summary>
Public Class Frm_SyncCheck
    ''' <summary>
    ''' The flag is checked each time Enabled changes in either direction, so it must already be set
    ''' before the form is enabled or disabled.
    ''' </summary>
    Private Sub Frm_SyncCheck_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Define.ReadWriteFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Frm_SyncCheck_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_SyncCheck_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Only these four models show the phase-angle offset slider. For any other model it stays
        ' hidden, but ReadValue and WriteValue still copy index 1040 through it.
        If Define.InitValue(0) = "HGM9510" Or Define.InitValue(0) = "HGM9520" _
            Or Define.InitValue(0) = "HGM9530" Or Define.InitValue(0) = "HGM9540" Then
            MyControl7.Visible = True
        Else
            MyControl7.Visible = False
        End If
        ' Linguister runs before any items are added. A language code other than 0, 1 or 2 adds
        ' nothing, so the list stays empty.
        ComboBox1.Items.Clear()
        Linguister()
        ' For models other than HGM9580 the list shows entries 0 and 3 of the action table. Index
        ' 1003 stores the list position, not the table entry, so picking the second item stores 1,
        ' not 3.
        If Define.InitValue(1) = 0 Then
            If Define.InitValue(0) = "HGM9580" Then
                ComboBox1.Items.Add(ParaSet.Action_9560_C(0))
                ComboBox1.Items.Add(ParaSet.Action_9560_C(1))
            Else
                ComboBox1.Items.Add(ParaSet.Action_C(0))
                ComboBox1.Items.Add(ParaSet.Action_C(3))
            End If
        ElseIf Define.InitValue(1) = 2 Then
            If Define.InitValue(0) = "HGM9580" Then
                ComboBox1.Items.Add(ParaSet.Action_9560_TW(0))
                ComboBox1.Items.Add(ParaSet.Action_9560_TW(1))
            Else
                ComboBox1.Items.Add(ParaSet.Action_TW(0))
                ComboBox1.Items.Add(ParaSet.Action_TW(3))
            End If
        ElseIf Define.InitValue(1) = 1 Then
            If Define.InitValue(0) = "HGM9580" Then
                ComboBox1.Items.Add(ParaSet.Action_9560_E(0))
                ComboBox1.Items.Add(ParaSet.Action_9560_E(1))
            Else
                ComboBox1.Items.Add(ParaSet.Action_E(0))
                ComboBox1.Items.Add(ParaSet.Action_E(3))
            End If
        End If
        ReadValue()
    End Sub
    Private Sub ReadValue()
        Try
            MyControl1.CTrackValue = Define.IndataConfig(958)
            MyControl2.CTrackValue = Define.IndataConfig(959)
            MyControl3.CTrackValue = Define.IndataConfig(960)
            MyControl4.CTrackValue = Define.IndataConfig(961)
            MyControl5.CTrackValue = Define.IndataConfig(962)
            MyControl6.CTrackValue = Define.IndataConfig(1002)
            MyControl7.CTrackValue = Define.IndataConfig(1040)
            ' This throws if the stored index is outside the list, or if the list is empty for
            ' another language, and leaves no selection, so WriteValue keeps the stored value. The
            ' sliders above are already set by then.
            ComboBox1.SelectedIndex = -1
            ComboBox1.SelectedIndex = Define.IndataConfig(1003)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The seven slider values are written every time, including the hidden MyControl7. Index 1003
    ''' is written only when an item is selected.
    ''' </summary>
    Private Sub WriteValue()
        Define.IndataConfig(958) = MyControl1.CTrackValue
        Define.IndataConfig(959) = MyControl2.CTrackValue
        Define.IndataConfig(960) = MyControl3.CTrackValue
        Define.IndataConfig(961) = MyControl4.CTrackValue
        Define.IndataConfig(962) = MyControl5.CTrackValue
        Define.IndataConfig(1002) = MyControl6.CTrackValue
        Define.IndataConfig(1040) = MyControl7.CTrackValue
        If ComboBox1.SelectedIndex >= 0 Then
            Define.IndataConfig(1003) = ComboBox1.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Language code 1 sets English captions, sets CNumRightMove to 45 on every slider and moves
    ''' the combo box 20 pixels right. Code 2 sets Chinese captions and moves nothing. Any other
    ''' code keeps the designer's captions.
    ''' </summary>
    Private Sub Linguister()
        If Define.InitValue(1) = 1 Then
            GroupBox1.Text = "Check Sync"
            MyControl1.CName = "Dead Bus"
            MyControl2.CName = "Voltage Difference"
            MyControl3.CName = "Positive Freq Difference"
            MyControl4.CName = "Negative Freq Difference"
            MyControl5.CName = "Phase Angle Difference"
            MyControl6.CName = "Fail to Sync Delay"
            Label1.Text = "Fail to Sync Action"
            MyControl7.CName = "Phase Angle Offset"
            MyControl1.CNumRightMove = 45
            MyControl2.CNumRightMove = 45
            MyControl3.CNumRightMove = 45
            MyControl4.CNumRightMove = 45
            MyControl5.CNumRightMove = 45
            MyControl6.CNumRightMove = 45
            MyControl7.CNumRightMove = 45
            ComboBox1.Left += 20
        ElseIf Define.InitValue(1) = 2 Then
            GroupBox1.Text = "同步檢測"
            MyControl1.CName = "不帶電母排電壓"
            MyControl2.CName = "同步電壓差"
            MyControl3.CName = "同步正頻差"
            MyControl4.CName = "同步負頻差"
            MyControl5.CName = "同步相角差"
            MyControl6.CName = "同步失敗時間"
            Label1.Text = "同步失敗動作"
            MyControl7.CName = "相位補償"
        End If
    End Sub
End Class
