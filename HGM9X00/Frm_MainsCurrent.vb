''' <summary>
''' Edits a block of mains-current settings held in the shared IndataConfig array, binding four
''' slider controls and one action combo box to fixed indexes. Load fills the combo box with two
''' action texts chosen by model and language, relabels the controls, then calls ReadValue to copy
''' stored values into them. WriteValue copies the values back when the form closes, or when Enabled
''' changes while ReadWriteFlag is False. The model test on InitValue(0) decides which index the
''' first control uses, so ReadValue and WriteValue must apply the same test. Slider changes refresh
''' derived readouts of apparent power, power factor and the trip limit in kW.
''' </summary>
Public Class Frm_MainsCurrent
    Private Sub Frm_MainsCurrent_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' The shared flag sets the direction of the transfer: True reloads the controls from
        ' IndataConfig, and False saves the control values into it.
        If ReadWriteFlag = True Then
            ReadValue()
        Else
            WriteValue()

        End If
    End Sub

    Private Sub Frm_MainsCurrent_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_MainsCurrent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Only the HGM9560 model raises the first control's maximum to 12000 and shows a
            ' matching range text; other models keep the limits set on the control.
            If Define.InitValue(0) = "HGM9560" Then
                Me.MyControl1.CNumMax = 12000
                MyControl1.CTrackMax = 12000
                MyControl1.CRange = "(5-12000)/5"

                ' InitValue(1) picks the language of the action list: 0 and 2 have their own
                ' lists, and any other value falls back to the E list.
                If Define.InitValue(1) = 0 Then
                    Me.ComboBox1.Items.Add(ParaSet.Action_9560_C(0))
                    Me.ComboBox1.Items.Add(ParaSet.Action_9560_C(1))
                ElseIf Define.InitValue(1) = 2 Then
                    Me.ComboBox1.Items.Add(ParaSet.Action_9560_TW(0))
                    Me.ComboBox1.Items.Add(ParaSet.Action_9560_TW(1))
                Else
                    Me.ComboBox1.Items.Add(ParaSet.Action_9560_E(0))
                    Me.ComboBox1.Items.Add(ParaSet.Action_9560_E(1))
                End If
            Else
                If Define.InitValue(1) = 0 Then
                    Me.ComboBox1.Items.Add(ParaSet.Action_C(0))
                    Me.ComboBox1.Items.Add(ParaSet.Action_C(1))
                ElseIf Define.InitValue(1) = 2 Then
                    Me.ComboBox1.Items.Add(ParaSet.Action_TW(0))
                    Me.ComboBox1.Items.Add(ParaSet.Action_TW(1))
                Else
                    Me.ComboBox1.Items.Add(ParaSet.Action_E(0))
                    Me.ComboBox1.Items.Add(ParaSet.Action_E(1))
                End If
            End If
            Linguister()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        ' Runs outside the Try, so values load even if building the list failed; it must come
        ' after the items are added because it checks the selection index against the item count.
        ReadValue()
    End Sub
    Private Sub ReadValue()
        Try
            If Define.InitValue(0) = "HGM9560" Then
                ' The first control's value sits at index 116 for HGM9560 and at 1021 otherwise;
                ' WriteValue uses the same split.
                MyControl1.CTrackValue = IndataConfig(116)
            Else
                MyControl1.CTrackValue = IndataConfig(1021)
            End If

            MyControl2.CTrackValue = IndataConfig(1022)
            MyControl3.CTrackValue = IndataConfig(1023)
            MyControl5.CTrackValue = IndataConfig(1024)
            ' ComboBox1 holds only two actions, so any other stored value leaves no selection and
            ' WriteValue keeps it.
            ComboBox1.SelectedIndex = IIf(IndataConfig(1025) < ComboBox1.Items.Count, IndataConfig(1025), -1)

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub WriteValue()
        If Define.InitValue(0) = "HGM9560" Then
            IndataConfig(116) = MyControl1.CTrackValue
        Else
            IndataConfig(1021) = MyControl1.CTrackValue
        End If
        IndataConfig(1022) = MyControl2.CTrackValue
        IndataConfig(1023) = MyControl3.CTrackValue
        IndataConfig(1024) = MyControl5.CTrackValue
        ' A combo box with no selection leaves the stored action unchanged.
        If ComboBox1.SelectedIndex >= 0 Then IndataConfig(1025) = ComboBox1.SelectedIndex
    End Sub
    '语言
    Private Sub Linguister()
        ' Value 1 sets English labels and value 2 sets the other label set; any other value keeps
        ' the designer text.
        If InitValue(1) = 1 Then
            Me.GroupBox1.Text = "Mains Current Options"
            Me.MyControl1.CName = "CT Primary(L1)"
            Me.MyControl2.CName = "Full Load Rating"
            Me.MyControl3.CName = "Load kvar Rateing"
            GroupBox2.Text = "Output Power Limit Alarm"
            Me.MyControl5.CName = "Trip"
            Label1.Text = "Action"
        ElseIf InitValue(1) = 2 Then
            Me.GroupBox1.Text = "市電電流互感器"
            Me.MyControl1.CName = "CT初級電流"
            Me.MyControl2.CName = "滿負載有功功率"
            Me.MyControl3.CName = "滿負載無功功率"
            GroupBox2.Text = "市電功率輸出報警限制"
            Me.MyControl5.CName = "限制值"
            Label1.Text = "動作"
        End If
    End Sub
    'CT功率判断  有功功率和无功功率
    Private Sub MyControl2_myTrackBar1_ValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyControl2.myTrackBar1_ValueChange, MyControl3.myTrackBar1_ValueChange
        ' Both sliders share this handler. Apparent power is the square root of kW squared plus
        ' kvar squared; for example, 300 kW and 400 kvar give 500 kVA and a power factor of
        ' 300/500 = 0.60.
        MyControl2.CView = MyControl2.CTrackValue & "kW(" & Format(Math.Pow(Math.Pow(MyControl2.CTrackValue, 2) + Math.Pow(MyControl3.CTrackValue, 2), 0.5), "0") & "kVA)"
        MyControl3.CView = MyControl3.CTrackValue & "kvar(" & Format(MyControl2.CTrackValue / Math.Pow(Math.Pow(MyControl3.CTrackValue, 2) + Math.Pow(MyControl2.CTrackValue, 2), 0.5), "0.00") & "pf)"
        ' The trip value is a percentage of the kW rating; for example, 80% of 300 kW shows 240
        ' kW. It is refreshed here too because it depends on the kW slider.
        MyControl5.CView = MyControl5.CTrackValue & "%" & "(" & CLng(MyControl2.CTrackValue * MyControl5.CTrackValue / 100) & "kW" & ")"

    End Sub

    Private Sub MyControl1_myTrackBar1_ValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyControl1.myTrackBar1_ValueChange

    End Sub
    '限制 值
    Private Sub MyControl5_myTrackBar1_ValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyControl5.myTrackBar1_ValueChange
        ' Repeats the same trip readout as above when only the percentage slider moves.
        MyControl5.CView = MyControl5.CTrackValue & "%" & "(" & CLng(MyControl2.CTrackValue * MyControl5.CTrackValue / 100) & "kW" & ")"
    End Sub

End Class
