' Engine settings form that moves engine type, flywheel teeth, rated and on-load speed, start
' attempt count and crank disconnect conditions between its controls and entries of
' BigConfig_1200.ConfigList. On load it fills the type list, sets captions through Linguister,
' then calls ReadValue. Closing the form calls WriteValue, and re-enabling it either reloads or
' saves depending on ReadValueFlag. The three disconnect check boxes are stored together as one
' number. Their click handlers keep at least one box ticked so that the number stays in the range
' ReadValue decodes.
Imports NorleNix

Public Class Frm_Engine
    ''' <summary>
    ''' Acts only when the form becomes enabled; the shared ReadValueFlag decides whether controls
    ''' are refreshed from the configuration list or pushed back into it.
    ''' </summary>
    Private Sub Frm_Engine_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

        If True = Enabled Then
            '刷新
            If True = ReadValueFlag Then 'Read Data
                Call ReadValue()
            Else
                Call WriteValue() '保存数据
            End If
        End If
    End Sub

    Private Sub Frm_Engine_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    ''' <summary>
    ''' Items are added before ReadValue so its SelectedIndex assignment has entries to land on, and
    ''' captions are set before values are shown.
    ''' </summary>
    Private Sub Frm_Engine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call AddComboItem(ComboBox1, EngineType_C, EngineType_TW, EngineType_E) '发动机类型
        Call Linguister()
        Call ReadValue()
    End Sub

    ''' <summary>
    ''' Copies configuration entries into controls by fixed list position; the positions 0-3 and
    ''' 33-37 used here must match those used by WriteValue.
    ''' </summary>
    Private Sub ReadValue()
        Try
            Me.EditConfig_3.CValue = BigConfig_1200.ConfigList(1).IndataValue  '发动机齿数
            Me.EditConfig_12.CValue = BigConfig_1200.ConfigList(2).IndataValue  '发动机额定转速
            Me.EditConfig_1.CValue = BigConfig_1200.ConfigList(3).IndataValue  '发动机带载转速

            Me.EditConfig_9.CValue = BigConfig_1200.ConfigList(35).IndataValue  '频率
            Me.EditConfig_2.CValue = BigConfig_1200.ConfigList(36).IndataValue  '转速
            Me.EditConfig_10.CValue = BigConfig_1200.ConfigList(37).IndataValue  '油压

            ' Entry 34 holds the check box combination minus one; after adding one back, weight 1
            ' is CheckBox1, 2 is CheckBox2 and 4 is CheckBox3. A value outside 0-6 matches no case
            ' and leaves the boxes as they were.
            Select Case BigConfig_1200.ConfigList(34).IndataValue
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
                    CheckBox1.Checked = False
                    CheckBox2.Checked = False
                    CheckBox3.Checked = True
                Case 4
                    CheckBox1.Checked = True
                    CheckBox2.Checked = False
                    CheckBox3.Checked = True
                Case 5
                    CheckBox1.Checked = False
                    CheckBox2.Checked = True
                    CheckBox3.Checked = True
                Case 6
                    CheckBox1.Checked = True
                    CheckBox2.Checked = True
                    CheckBox3.Checked = True
            End Select

            ' These two throw for a stored value outside their lists (an index past the items, a
            ' count outside 1-10), so they are read last: every other field is loaded first.
            ' The stored index must match the item order that AddComboItem builds.
            Me.ComboBox1.SelectedIndex = BigConfig_1200.ConfigList(0).IndataValue + 0
            Me.NumericUpDown1.Value = BigConfig_1200.ConfigList(33).IndataValue + 0
        Catch ex As Exception
            ' A failure stops loading at that point, and controls already set keep their new
            ' values.
            MsgBox(Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Reverse of ReadValue: each control is read back into the same list position it was loaded
    ''' from.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_1200.ConfigList(0).IndataValue = ComboBox1.SelectedIndex '发动机类型
            BigConfig_1200.ConfigList(1).IndataValue = Me.EditConfig_3.CValue  '发动机齿数
            BigConfig_1200.ConfigList(2).IndataValue = Me.EditConfig_12.CValue  '发动机额定转速
            BigConfig_1200.ConfigList(3).IndataValue = Me.EditConfig_1.CValue  '发动机带载转速

            BigConfig_1200.ConfigList(33).IndataValue = Me.NumericUpDown1.Value '起动次数
            BigConfig_1200.ConfigList(35).IndataValue = Me.EditConfig_9.CValue  '频率
            BigConfig_1200.ConfigList(36).IndataValue = Me.EditConfig_2.CValue  '转速
            BigConfig_1200.ConfigList(37).IndataValue = Me.EditConfig_10.CValue  '油压
            ' Builds a mask with weights 1, 2 and 4 for the three boxes; for example CheckBox1 and
            ' CheckBox3 ticked give 1 + 4 = 5.
            Dim b As Byte = 0
            If CheckBox1.Checked Then
                b = b + 1
            End If
            If CheckBox2.Checked Then
                b = b + 2
            End If
            If CheckBox3.Checked Then
                b = b + 4
            End If
            ' Shifting down by one maps masks 1-7 onto stored values 0-6, so the example 5 is
            ' stored as 4, which ReadValue's Case 4 turns back into CheckBox1 and CheckBox3.
            b = b - 1
            BigConfig_1200.ConfigList(34).IndataValue = b  '成功条件
        Catch ex As Exception
            MsgBox(Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
    End Sub

    ''' <summary>
    ''' Handles clicks on CheckBox2: if the click leaves both other boxes clear, CheckBox2 is ticked
    ''' again so at least one condition stays selected.
    ''' </summary>
    Private Sub CheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.Click
        If Not CheckBox1.Checked And Not CheckBox3.Checked Then
            CheckBox2.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Same guard for clicks on CheckBox1.
    ''' </summary>
    Private Sub CheckBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.Click
        If Not CheckBox2.Checked And Not CheckBox3.Checked Then
            CheckBox1.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same guard for clicks on CheckBox3.
    ''' </summary>
    Private Sub CheckBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.Click
        If Not CheckBox2.Checked And Not CheckBox1.Checked Then
            CheckBox3.Checked = True
        End If
    End Sub

    Public Sub Linguister()
        ' Any language setting other than cn or tw falls through to the English captions.
        If Common.Language = Common._Language.cn Then
            GroupBox1.Text = "发动机选项" '"Engine Options"
            Label1.Text = "发动机类型" '"Engine Type"
            EditConfig_3.CName = "发动机齿数" '"Flywheel Teeth"
            EditConfig_12.CName = "发动机额定转速" '"Rated Speed"
            EditConfig_1.CName = "带载转速" '"Speed On Load"

            GroupBox2.Text = "起动" '"Crank"
            Label11.Text = "起动次数" '"Start Attempts"
            Label24.Text = "(1-10)次" '"(1-10)times"

            GroupBox3.Text = "起动成功条件" '"Disconnect Conditions"
            EditConfig_9.CName = "频率" '"Frequency"
            EditConfig_2.CName = "转速" '"Speed"
            EditConfig_10.CName = "油压" '"Oil Pressure"
        ElseIf Common.Language = Common._Language.tw Then
            GroupBox1.Text = "發動機選項" '"Engine Options"
            Label1.Text = "發動機類型" '"Engine Type"
            EditConfig_3.CName = "發動機齒數" '"Flywheel Teeth"
            EditConfig_12.CName = "發動機額定轉速" '"Rated Speed"
            EditConfig_1.CName = "帶載轉速" '"Speed On Load"

            GroupBox2.Text = "起動" '"Crank"
            Label11.Text = "起動次數" '"Start Attempts"
            Label24.Text = "(1-10)次" '"(1-10)times"

            GroupBox3.Text = "起動成功條件" '"Disconnect Conditions"
            EditConfig_9.CName = "頻率" '"Frequency"
            EditConfig_2.CName = "轉速" '"Speed"
            EditConfig_10.CName = "油壓" '"Oil Pressure"
        Else
            GroupBox1.Text = "Engine Options"
            Label1.Text = "Engine Type"
            EditConfig_3.CName = "Flywheel Teeth"
            EditConfig_12.CName = "Rated Speed"
            EditConfig_1.CName = "Speed On Load"

            GroupBox2.Text = "Crank"
            Label11.Text = "Start Attempts"
            Label24.Text = "(1-10)times"

            GroupBox3.Text = "Disconnect Conditions"
            EditConfig_9.CName = "Frequency"
            EditConfig_2.CName = "Speed"
            EditConfig_10.CName = "Oil Pressure"
        End If
    End Sub

    ''' <summary>
    ''' Both value-change handlers rebuild the same display text so it follows either field. The
    ''' on-load value is a percentage of rated speed: rated 1500 and 90 give 1500 * 90 = 135000,
    ''' integer-divided by 100 to 1350, shown as "90% (1350r/min)".
    ''' </summary>
    Private Sub EditConfig_12_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_12.CValueChange
        EditConfig_1.CView = EditConfig_1.CValue & "% (" & (EditConfig_12.CValue * EditConfig_1.CValue) \ 100 & "r/min)"
    End Sub

    Private Sub EditConfig_1_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        ' Same text as above, refreshed when the percentage itself changes.
        EditConfig_1.CView = EditConfig_1.CValue & "% (" & (EditConfig_12.CValue * EditConfig_1.CValue) \ 100 & "r/min)"
    End Sub
End Class
