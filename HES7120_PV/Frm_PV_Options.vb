' Shows and edits PV inverter options kept in BigConfig_PVGenAC.ConfigList, using entries 0 to 4,
' 59 and 60. On load it fills the combo lists, sets the captions for the current language, then
' copies the stored values into the controls. When the form is enabled again, ReadValueFlag
' decides which way the copy runs, and closing the form copies the control values back. ReadValue
' and WriteValue mirror each other entry by entry.
Imports NorleNix.Common

Public Class Frm_PV_Options

    ''' <summary>
    ''' Acts only when the form becomes enabled; a disable change exits at once.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Not Enabled Then Exit Sub

        If ReadValueFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always writes the current control values back, so edits are kept even without
        ' another enable change.
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The lists must be filled before ReadValue, because setting SelectedIndex beyond an empty
        ' or short list throws and lands in its catch.
        AddComboItem(ComboBox0, NBQType_C, NBQType_TW, NBQType_E)
        AddComboItem(ComboBox1, NBQZLTD_C, NBQZLTD_TW, NBQZLTD_E)
        AddComboItem(ComboBox2, Action_C, Action_TW, Action_E)

        ' 选择语言
        Linguister()

        '读出参数的值
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            With BigConfig_PVGenAC
                ComboBox0.SelectedIndex = .ConfigList(0).IndataValue
                ' Entry 4 is stored from one while the combo index starts at zero: a stored 1
                ' selects the first item, and WriteValue adds the 1 back.
                ComboBox1.SelectedIndex = .ConfigList(4).IndataValue - 1
                ComboBox2.SelectedIndex = .ConfigList(3).IndataValue
                EditConfig_1.CValue = .ConfigList(1).IndataValue
                EditConfig_2.CValue = .ConfigList(2).IndataValue
                ' Only a stored 1 ticks the box; any other value leaves it clear.
                CheckBox1.Checked = IIf(.ConfigList(59).IndataValue = 1, True, False)
                CheckBox2.Checked = IIf(.ConfigList(60).IndataValue = 1, True, False)
            End With
        Catch ex As Exception
            ' A failure stops the remaining assignments in the block, so later controls keep their
            ' old values.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            With BigConfig_PVGenAC
                .ConfigList(0).IndataValue = ComboBox0.SelectedIndex
                .ConfigList(4).IndataValue = ComboBox1.SelectedIndex + 1
                .ConfigList(3).IndataValue = ComboBox2.SelectedIndex
                .ConfigList(1).IndataValue = EditConfig_1.CValue
                .ConfigList(2).IndataValue = EditConfig_2.CValue

                ' The boxes are stored as 1 or 0, matching the test in ReadValue.
                .ConfigList(59).IndataValue = IIf(CheckBox1.Checked, 1, 0)
                .ConfigList(60).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            End With
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ' 语言选择
    Public Sub Linguister()
        ' Only simplified and traditional Chinese have their own text; any other language setting
        ' gets English.
        If Language = _Language.S_Chinese Then
            '简体中文
            '标题
            GroupBox6.Text = "PV选项"

            Label0.Text = "逆变器型号"
            Label1.Text = "逆变器直流通道"
            Label2.Text = "逆变器通信失败动作"
            EditConfig_1.CName = "逆变器通信地址"
            EditConfig_2.CName = "逆变器通信失败延时"

            CheckBox1.Text = "缺相检测"
            CheckBox2.Text = "逆相序检测"


        ElseIf Language = _Language.T_Chinese Then
            '繁体中文
            '標题
            GroupBox6.Text = "PV發電交流(逆變器)"

            Label0.Text = "逆變器型號"
            Label1.Text = "逆變器直流通道"
            Label2.Text = "逆變器通信失敗動作"
            EditConfig_1.CName = "逆變器通信地址"
            EditConfig_2.CName = "逆變器通信失敗延時"

            CheckBox1.Text = "缺相檢測"
            CheckBox2.Text = "逆相序檢測"

        Else
            '英语
            ' 标题
            GroupBox6.Text = "PV Options"

            Label0.Text = "Inverter Type"
            Label1.Text = "Inverter DC Chance"
            Label2.Text = "Inverter COM Fail Act"
            EditConfig_1.CName = "Inverter COM Address"
            EditConfig_2.CName = "Inver.COM Fail Delay"

            CheckBox1.Text = "Loss Of Phase"
            CheckBox2.Text = "Reverse Phase"

        End If
    End Sub


End Class
