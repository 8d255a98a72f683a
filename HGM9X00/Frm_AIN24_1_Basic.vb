Public Class Frm_AIN24_1_Basic
    ''' <summary>
    ''' Holds the fourteen checkboxes CheckBox3 to CheckBox16 in bit order, so that element i stands
    ''' for bit i of IndataConfig(1585); it is Nothing until Load fills it.
    ''' </summary>
    Private chks() As CheckBox

    ''' <summary>
    ''' When ReadWriteFlag is True the controls are reloaded from IndataConfig; otherwise the
    ''' current control values are written back into it.
    ''' </summary>
    Private Sub Frm_AIN24_1_Basic_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag = True Then
            Call ReadValue()
        Else
            Call WriteValue()
        End If
    End Sub

    Private Sub Frm_AIN24_1_Basic_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Call WriteValue()
    End Sub

    Private Sub Frm_AIN24_1_Basic_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If InitValue(1) = 0 Then '华文
            Me.ComboBox1.Items.AddRange(ParaSet.Sensor_Action_C)
            Me.ComboBox2.Items.AddRange(ParaSet.Sensor_Action_C)
        ElseIf InitValue(1) = 2 Then   '台湾
            Me.ComboBox1.Items.AddRange(ParaSet.Sensor_Action_TW)
            Me.ComboBox2.Items.AddRange(ParaSet.Sensor_Action_TW)
            Me.MyControl1.CName = "閾值"
            Me.MyControl2.CName = "返回值"
            Me.MyControl3.CName = "延時值"
        Else '英文
            Me.ComboBox1.Items.AddRange(ParaSet.Sensor_Action_E)
            Me.ComboBox2.Items.AddRange(ParaSet.Sensor_Action_E)
            Me.MyControl1.CName = "Set Value"
            Me.MyControl2.CName = "Return"
            Me.MyControl3.CName = "Delay"
        End If
        ' This array must be built before ReadValue runs, because ReadValue indexes chks.
        chks = New CheckBox() {CheckBox3, CheckBox4, CheckBox5, CheckBox6, CheckBox7, CheckBox8, CheckBox9, CheckBox10, CheckBox11, CheckBox12, CheckBox13, CheckBox14, CheckBox15, CheckBox16}
        Call ReadValue()
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Changing Checked in ReadValue also raises this event, so the panel follows the loaded
        ' value.
        Me.Panel2.Enabled = Me.CheckBox2.Checked
    End Sub


    Private Sub ReadValue()
        Me.CheckBox1.Checked = IIf(IndataConfig(1583) = 1, True, False)
        ' The stored index must be -1 or less than the number of items added in Load, or setting
        ' SelectedIndex throws.
        Me.ComboBox1.SelectedIndex = IndataConfig(1584)
        Me.CheckBox2.Checked = IIf(IndataConfig(1586) = 1, True, False)
        Me.MyControl1.CTrackValue = IndataConfig(1587)
        Me.MyControl2.CTrackValue = IndataConfig(1588)
        Me.MyControl3.CTrackValue = IndataConfig(1589)
        Me.ComboBox2.SelectedIndex = IndataConfig(1590)

        Dim i As Byte
        ' Bit i of word 1585 sets chks(i); for example, a stored 5 (binary 101) checks CheckBox3
        ' and CheckBox5 and clears the other twelve.
        For i = 0 To 13
            If (((IndataConfig(1585) >> (i And 15)) And 1) = 1) Then
                chks(i).Checked = True
            Else
                chks(i).Checked = False
            End If
        Next
    End Sub


    Private Sub WriteValue()
        ' This mirrors ReadValue and writes to the same indexes.
        IndataConfig(1583) = IIf(Me.CheckBox1.Checked = True, 1, 0)
        IndataConfig(1584) = Me.ComboBox1.SelectedIndex
        IndataConfig(1586) = IIf(Me.CheckBox2.Checked = True, 1, 0)
        IndataConfig(1587) = CType(Me.MyControl1.CTrackValue, UShort)
        IndataConfig(1588) = CType(Me.MyControl2.CTrackValue, UShort)
        IndataConfig(1589) = CType(Me.MyControl3.CTrackValue, UShort)
        IndataConfig(1590) = Me.ComboBox2.SelectedIndex

        Dim i As Byte
        ' Each checkbox state is folded into word 1585 through BitSet at bit position i, starting
        ' from the word's current stored value.
        For i = 0 To 13
            IndataConfig(1585) = BitSet(chks(i).Checked, IndataConfig(1585), i)
        Next
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The enabled state of Panel3 follows CheckBox1, and ReadValue triggers this too.
        Me.Panel3.Enabled = Me.CheckBox1.Checked
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' Index 1 disables MyControl2, the control labelled as the return value.
        If Me.ComboBox2.SelectedIndex = 1 Then '禁止
            Me.MyControl2.Enabled = False
        Else
            Me.MyControl2.Enabled = True
        End If
    End Sub
End Class
