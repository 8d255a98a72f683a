''' <summary>
''' A settings form for engine parameters whose values live in the shared list
''' BigConfig_1000.ConfigList. ReadValue copies list entries into the form's controls and WriteValue
''' copies them back. Load reads the list once, closing always writes to it, and re-enabling the
''' form runs whichever direction Define_1790N.ReadValueFlag selects. Entry 74 holds a code from 0
''' to 6 that stands for one of seven non-empty combinations of three check boxes. The Click
''' handlers keep at least one box ticked, so WriteValue can always turn the boxes into a code.
''' </summary>
Public Class Frm_Engine

    ''' <summary>
    ''' Enabled/Disabled
    ''' </summary>
    Private Sub Frm_Engine_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the change to enabled acts; disabling the form runs neither method. A true flag
        ' refreshes the controls from ConfigList, and a false flag saves the controls into it.
        If Me.Enabled = True Then
            If Define_1790N.ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Engine_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saving on close means edits reach the shared list even if the form is never re-enabled.
        WriteValue()
    End Sub

    Private Sub Frm_Engine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo items and captions are set up before ReadValue first copies ConfigList entries
        ' into the controls.
        AddComboItem(ComboBox1, ParaSet_1790N.EngineType_C, ParaSet_1790N.EngineType_TW, ParaSet_1790N.EngineType_E)
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        ' One Try covers every field, so a failure stops the load at that point and later fields
        ' keep their old values. Entry 8 is held to the 1-10 range of NumericUpDown1, so an
        ' out-of-range value there does not leave entries 74-78 unread.
        Try
            ' By the captions set in Linguister, entries 25 and 26 are the under- and over-speed
            ' shutdown values, 20 is the flywheel teeth, and 40 and 41 are battery over- and
            ' under-voltage.
            EditConfig_1.CValue = BigConfig_1000.ConfigList(25).IndataValue
            EditConfig_2.CValue = BigConfig_1000.ConfigList(26).IndataValue

            EditConfig_3.CValue = BigConfig_1000.ConfigList(20).IndataValue
            EditConfig_6.CValue = BigConfig_1000.ConfigList(40).IndataValue
            EditConfig_7.CValue = BigConfig_1000.ConfigList(41).IndataValue

            ' With the 1-10 range, a stored 15 shows as 10, a stored 0 shows as 1, and a stored 4
            ' stays 4.
            NumericUpDown1.Value = Math.Max(NumericUpDown1.Minimum, Math.Min(NumericUpDown1.Maximum, CDec(BigConfig_1000.ConfigList(8).IndataValue)))

            ' Codes map to ticked boxes: 0 is box 1 only, 1 is box 2 only, 2 is boxes 1 and 2, 3
            ' is boxes 1 and 3, 4 is boxes 2 and 3, 5 is all three, and 6 is box 3 only. A value
            ' outside 0-6 matches no case and leaves the boxes as they were.
            Select Case BigConfig_1000.ConfigList(74).IndataValue
                Case 0
                    CheckBox1.Checked = True
                    CheckBox2.Checked = False
                    CheckBox3.Checked = False
                Case 1
                    CheckBox1.Checked = False
                    CheckBox2.Checked = True
                    CheckBox3.Checked = False
                Case 2
                    CheckBox1.Checked = True
                    CheckBox2.Checked = True
                    CheckBox3.Checked = False
                Case 3
                    CheckBox1.Checked = True
                    CheckBox2.Checked = False
                    CheckBox3.Checked = True
                Case 4
                    CheckBox1.Checked = False
                    CheckBox2.Checked = True
                    CheckBox3.Checked = True
                Case 5
                    CheckBox1.Checked = True
                    CheckBox2.Checked = True
                    CheckBox3.Checked = True
                Case 6
                    CheckBox1.Checked = False
                    CheckBox2.Checked = False
                    CheckBox3.Checked = True
            End Select

            ' By their captions, entries 75-78 are the crank-disconnect conditions: engine speed,
            ' frequency, oil pressure and the oil-pressure delay.
            EditConfig_8.CValue = BigConfig_1000.ConfigList(75).IndataValue
            EditConfig_9.CValue = BigConfig_1000.ConfigList(76).IndataValue
            EditConfig_10.CValue = BigConfig_1000.ConfigList(77).IndataValue
            EditConfig_11.CValue = BigConfig_1000.ConfigList(78).IndataValue
        Catch ex As Exception
            MsgBox(Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Dim CrankDisconnect As Byte
        Try

            ' The order differs from ReadValue, but each control goes back to the entry it was
            ' read from. A read followed by a write with no edits therefore leaves these entries
            ' unchanged.
            BigConfig_1000.ConfigList(20).IndataValue = EditConfig_3.CValue
            BigConfig_1000.ConfigList(25).IndataValue = EditConfig_1.CValue
            BigConfig_1000.ConfigList(26).IndataValue = EditConfig_2.CValue
            BigConfig_1000.ConfigList(40).IndataValue = EditConfig_6.CValue
            BigConfig_1000.ConfigList(41).IndataValue = EditConfig_7.CValue
            ' The spinner's decimal value is stored as an unsigned 16-bit number, so a spinner
            ' showing 3 stores 3.
            BigConfig_1000.ConfigList(8).IndataValue = CUShort(NumericUpDown1.Value)
            ' This chain is the inverse of the table in ReadValue. For example, boxes 2 and 3
            ' ticked give code 4. If no box were ticked, no branch would match and the code would
            ' stay at its default of 0, which reads back as box 1 only.
            If CheckBox1.Checked = True And CheckBox2.Checked = False And CheckBox3.Checked = False Then
                CrankDisconnect = 0
            ElseIf CheckBox1.Checked = False And CheckBox2.Checked = True And CheckBox3.Checked = False Then
                CrankDisconnect = 1
            ElseIf CheckBox1.Checked = True And CheckBox2.Checked = True And CheckBox3.Checked = False Then
                CrankDisconnect = 2
            ElseIf CheckBox1.Checked = True And CheckBox2.Checked = False And CheckBox3.Checked = True Then
                CrankDisconnect = 3
            ElseIf CheckBox1.Checked = False And CheckBox2.Checked = True And CheckBox3.Checked = True Then
                CrankDisconnect = 4
            ElseIf CheckBox1.Checked = True And CheckBox2.Checked = True And CheckBox3.Checked = True Then
                CrankDisconnect = 5
            ElseIf CheckBox1.Checked = False And CheckBox2.Checked = False And CheckBox3.Checked = True Then
                CrankDisconnect = 6

            End If
            BigConfig_1000.ConfigList(74).IndataValue = CrankDisconnect

            BigConfig_1000.ConfigList(75).IndataValue = EditConfig_8.CValue
            BigConfig_1000.ConfigList(76).IndataValue = EditConfig_9.CValue
            BigConfig_1000.ConfigList(77).IndataValue = EditConfig_10.CValue
            BigConfig_1000.ConfigList(78).IndataValue = EditConfig_11.CValue
        Catch ex As Exception
            ' Entries assigned before the failure keep their new values, and later entries keep
            ' their old ones.
            MsgBox(Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' This handler has no body; the rule that at least one box stays ticked is kept in the Click
    ''' handlers.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

    End Sub

    Private Sub CheckBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.Click
        ' Click is raised after the box has toggled. If this click just cleared the only ticked
        ' box, the box is ticked again, so the three boxes can never all be clear.
        If CheckBox2.Checked = False And CheckBox3.Checked = False Then CheckBox1.Checked = True
    End Sub

    Private Sub CheckBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.Click
        ' The same at-least-one rule applies to box 2.
        If CheckBox1.Checked = False And CheckBox3.Checked = False Then CheckBox2.Checked = True
    End Sub

    Private Sub CheckBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.Click
        ' The same at-least-one rule applies to box 3.
        If CheckBox1.Checked = False And CheckBox2.Checked = False Then CheckBox3.Checked = True
    End Sub

    Sub Linguister()
        ' Any language other than CH or TW gets the English captions. EditConfig_4 and
        ' EditConfig_5 get captions here, although neither method copies a value for them.
        If NorleNix.Common.Language = NorleNix.Common._Language.CH Then
            GroupBox1.Text = "发动机选项"
            Label1.Text = "发动机类型"

            EditConfig_3.CName = "发动机齿数"
            EditConfig_1.CName = "欠速停机阈值"
            EditConfig_2.CName = "超速停机阈值"
            EditConfig_4.CName = "速度信号丢失延时"
            EditConfig_5.CName = "充电失败电压差"

            EditConfig_6.CName = "电池电压过高阈值"
            EditConfig_7.CName = "电池电压过低阈值"
            GroupBox2.Text = "起动"
            Label11.Text = "起动次数"
            Label24.Text = "(1-10)次"

            GroupBox3.Text = "起动成功条件内容"
            EditConfig_8.CName = "转速"
            EditConfig_9.CName = "频率"
            EditConfig_10.CName = "油压"
            EditConfig_11.CName = "起动成功时油压延时"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TW Then
            GroupBox1.Text = "發動機選項"
            Label1.Text = "發動機類型"

            EditConfig_3.CName = "發動機齒數"
            EditConfig_1.CName = "欠速停機閾值"
            EditConfig_2.CName = "超速停機閾值"
            EditConfig_4.CName = "速度信號丟失延時"
            EditConfig_5.CName = "充電失敗電壓差"

            EditConfig_6.CName = "電池電壓過高閾值"
            EditConfig_7.CName = "電池電壓過低閾值"
            GroupBox2.Text = "起動"
            Label11.Text = "起動次數"
            Label24.Text = "(1-10)次"

            GroupBox3.Text = "起動成功條件內容"
            EditConfig_8.CName = "轉速"
            EditConfig_9.CName = "頻率"
            EditConfig_10.CName = "油壓"
            EditConfig_11.CName = "起動成功時油壓延時"
        Else

            GroupBox1.Text = "Engine Options"
            Label1.Text = "Engine Type"

            EditConfig_3.CName = "Flywheel Teeth"
            EditConfig_1.CName = "Under Speed Shutdown"
            EditConfig_2.CName = "Over Speed Shutdown"
            EditConfig_4.CName = "Loss of Speed Signal"
            EditConfig_5.CName = "Charge Alternator fail"

            EditConfig_6.CName = "Battery Over Voltage"
            EditConfig_7.CName = "Battery Under Voltage"
            GroupBox2.Text = "Cranking"
            Label11.Text = "Start Attempts"
            Label24.Text = "(1-10)"

            GroupBox3.Text = "Crank Disconnect"
            EditConfig_8.CName = "Engine Speed"
            EditConfig_9.CName = "Frequency"
            EditConfig_10.CName = "Oil Pressure"
            EditConfig_11.CName = "Disconnect OP Time"

        End If
    End Sub

    ''' <summary>
    ''' This handler has no body; box 3's rule is kept in CheckBox3_Click.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged

    End Sub
End Class
