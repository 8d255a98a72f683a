' Binds one page of engine-start settings to shared entries in BigConfig_2700.ConfigList, moving
' each entry between that list and a control on this form. Load fills the combo lists and sets
' captions for the current language, then copies the stored values in through ReadValue.
' WriteValue copies the controls back out. Both can run again when the form is re-enabled, chosen
' by the shared ReadValueFlag, and WriteValue also runs on closing. ReadValue and WriteValue pair
' each entry index with the same control, so a change to one must be mirrored in the other.
Imports NorleNix.Common

Public Class Frm_Module
    ''' <summary>
    ''' Only the switch back to enabled does any work, and disabling the form copies nothing.
    ''' ReadValueFlag decides the direction: True reloads the controls from the shared list, and
    ''' otherwise the controls' current values are pushed into it.
    ''' </summary>
    Private Sub Frm_Module_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

        If Me.Enabled Then
            If ReadValueFlag = True Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Copies the controls into the shared list on every close, whatever ReadValueFlag holds, so
    ''' edits are kept after the form goes away.
    ''' </summary>
    Private Sub Frm_Module_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call WriteValue()
    End Sub
    ''' <summary>
    ''' The items must be in place before ReadValue runs, since it selects combo entries by index.
    ''' Captions are set first so the loaded values appear under the right language.
    ''' </summary>
    Private Sub Frm_Module_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call AddComboItem(ComboBox2, SDModule_C, SDModule_TW, SDModule_E)
        Call AddComboItem(ComboBox1, FirstConfig_C, FirstConfig_TW, FirstConfig_E)
        Me.ComboBox3.Items.Clear()

        Me.ComboBox3.Items.Add("1")
        Me.ComboBox3.Items.Add("2")
        Me.ComboBox3.Items.Add("3")
        Me.ComboBox3.Items.Add("4")
        Me.ComboBox3.Items.Add("5")
        Me.ComboBox3.Items.Add("6")
        Me.ComboBox3.Items.Add("7")
        Me.ComboBox3.Items.Add("8")
        Me.ComboBox3.Items.Add("9")
        Me.ComboBox3.Items.Add("10")
        Call Linguister()
        Call ReadValue()
    End Sub
    ''' <summary>
    ''' Any exception stops the copy at the failing entry and shows a message. Controls filled
    ''' before that entry keep their new values.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' The stored value is used directly as the list index, so the item order filled in
            ' Load must match the stored codes. A code past the list leaves its combo as it is.
            Common_FPC2000M_D.SetComboIndex(ComboBox2, BigConfig_2700.ConfigList(12).IndataValue) ' 星三角
            Common_FPC2000M_D.SetComboIndex(ComboBox1, BigConfig_2700.ConfigList(6).IndataValue) ' 初试引导配置
            EditConfig_1.CValue = BigConfig_2700.ConfigList(0).IndataValue
            EditConfig_3.CValue = BigConfig_2700.ConfigList(4).IndataValue
            EditConfig_4.CValue = BigConfig_2700.ConfigList(3).IndataValue
            EditConfig_5.CValue = BigConfig_2700.ConfigList(2).IndataValue
            ' Only a stored 1 ticks the box, and 0 or any other value clears it.
            CheckBox1.Checked = IIf(BigConfig_2700.ConfigList(1).IndataValue = 1, True, False)
            EditConfig_6.CValue = BigConfig_2700.ConfigList(8).IndataValue
            EditConfig_7.CValue = BigConfig_2700.ConfigList(9).IndataValue
            EditConfig_8.CValue = BigConfig_2700.ConfigList(11).IndataValue
            ' ComboBox3 lists "1" to "10", so a stored count n selects index n - 1 (count 3
            ' selects index 2). A count above 10 leaves the combo as it is.
            Common_FPC2000M_D.SetComboIndex(ComboBox3, BigConfig_2700.ConfigList(10).IndataValue - 1)
            CheckBox2.Checked = IIf(BigConfig_2700.ConfigList(13).IndataValue = 1, True, False)
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, Title:="提示")
        End Try
    End Sub
    ''' <summary>
    ''' As in ReadValue, a failure shows a message, and entries before the failing one stay written.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_2700.ConfigList(12).IndataValue = ComboBox2.SelectedIndex
            BigConfig_2700.ConfigList(6).IndataValue = ComboBox1.SelectedIndex
            BigConfig_2700.ConfigList(0).IndataValue = EditConfig_1.CValue
            BigConfig_2700.ConfigList(4).IndataValue = EditConfig_3.CValue
            BigConfig_2700.ConfigList(3).IndataValue = EditConfig_4.CValue
            BigConfig_2700.ConfigList(2).IndataValue = EditConfig_5.CValue

            ' Written as 1 or 0 to match the test in ReadValue.
            BigConfig_2700.ConfigList(1).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_2700.ConfigList(8).IndataValue = EditConfig_6.CValue
            BigConfig_2700.ConfigList(9).IndataValue = EditConfig_7.CValue
            BigConfig_2700.ConfigList(11).IndataValue = EditConfig_8.CValue
            ' Stores the shown count text rather than the index, so choosing "3" writes 3, which
            ' ReadValue turns back into index 2.
            BigConfig_2700.ConfigList(10).IndataValue = ComboBox3.Text
            BigConfig_2700.ConfigList(13).IndataValue = IIf(CheckBox2.Checked, 1, 0)
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, Title:="提示")
        End Try
    End Sub
    ''' <summary>
    ''' The Traditional Chinese branch sets nothing, so under that language the captions keep
    ''' whatever text they already have.
    ''' </summary>
    Private Sub Linguister()
        If (Language = _Language.Chinese) Then '中文
            GroupBox1.Text = ("延时控制")
            Label2.Text = ("起动方式")
            Label1.Text = ("初试引导配置")
            Me.Label3.Text = ("起动次数")
            EditConfig_1.CName = ("起动延时")
            EditConfig_2.CName = ("启动前燃油时间")
            EditConfig_4.CName = ("运行测试持续")
            EditConfig_6.CName = ("起动时间")
            EditConfig_7.CName = ("起动间隔时间")
            EditConfig_8.CName = ("停机检测时间")

            CheckBox1.Text = ("自动停机")
            EditConfig_5.CName = ("自动停机延时")
            EditConfig_3.CName = ("电磁阀测试时间")
            CheckBox2.Text = ("双电池起动")
        ElseIf (Language = _Language.TraditionalChinese) Then
        Else '英文
            GroupBox1.Text = ("Delay Control")
            Label2.Text = ("Start Type")
            Label1.Text = ("First Start Up")
            Me.Label3.Text = ("Start Times")
            EditConfig_1.CName = ("Start Delay")
            EditConfig_2.CName = ("启动前燃油时间")
            EditConfig_4.CName = ("Test Test Keep")
            EditConfig_6.CName = ("Start Time")
            EditConfig_7.CName = ("Start Rest")
            EditConfig_8.CName = ("Stop Detect Time")
            CheckBox1.Text = ("Auto Stop")
            EditConfig_5.CName = ("Start Fail Delay")
            EditConfig_3.CName = ("SV Test")
            CheckBox2.Text = ("Double Start")
        End If
    End Sub

    ''' <summary>
    ''' Panel7 is usable only while CheckBox1 is ticked. Because ReadValue sets Checked, a loaded
    ''' value that changes the tick also enables or disables the panel through this handler.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Me.Panel7.Enabled = Me.CheckBox1.Checked
    End Sub
End Class
