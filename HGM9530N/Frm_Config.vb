' Edits one of three configuration records by copying entries 0 to 12 of its ConfigList into a
' checkbox, two combo boxes and ten edit controls, and later copying the controls back into the
' same entries. Load fills the combo boxes, applies the language text, then reads. Each time the
' form becomes enabled again it reads or writes depending on the shared ReadValueFlag, and closing
' the form always writes. ReadValue and WriteValue must keep the same control-to-index mapping or
' values would move between entries on each round trip.
Imports NorleNix
Public Class Frm_Config
    ''' <summary>
    ''' Chooses the record: 0 selects BigConfig_Content1, 1 selects BigConfig_Content2, and any
    ''' other value selects BigConfig_Content3. Set it before the form loads, because Load reads at
    ''' once.
    ''' </summary>
    Public indexInt As Integer = 0
    Private Sub Frm_Engine_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the switch to enabled acts. Disabling the form leaves the controls and the record
        ' untouched.
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_Engine_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' The combo boxes are filled before ReadValue so that the stored SelectedIndex values have
    ''' items to point at.
    ''' </summary>
    Private Sub Frm_Engine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddComboItem(ComboBox1, MainsType_C, MainsType_TW, MainsType_E)
        AddComboItem(ComboBox2, MainsType_C, MainsType_TW, MainsType_E)
        Linguister()
        ReadValue()
    End Sub
    Private Sub ReadValue()
        Dim _bigConfig As BigConfig
        If indexInt = 0 Then
            _bigConfig = BigConfig_Content1
        ElseIf indexInt = 1 Then
            _bigConfig = BigConfig_Content2
        Else
            _bigConfig = BigConfig_Content3
        End If
        ' Any failure, such as a stored value beyond the combo box item count, stops the copy at
        ' that entry and shows a message. Controls set before it keep their new values.
        Try
            CheckBox1.Checked = IIf(_bigConfig.ConfigList(0).IndataValue = 1, True, False)
            ComboBox1.SelectedIndex = CInt(_bigConfig.ConfigList(1).IndataValue)
            ComboBox2.SelectedIndex = CInt(_bigConfig.ConfigList(2).IndataValue)

            ' The edit controls are not in index order: EditConfig_2 uses entry 5, EditConfig_4
            ' entry 4 and EditConfig_3 entry 6.
            EditConfig_1.CValue = CInt(_bigConfig.ConfigList(3).IndataValue)
            EditConfig_2.CValue = CInt(_bigConfig.ConfigList(5).IndataValue)
            EditConfig_4.CValue = CInt(_bigConfig.ConfigList(4).IndataValue)
            EditConfig_3.CValue = CInt(_bigConfig.ConfigList(6).IndataValue)
            EditConfig_5.CValue = CInt(_bigConfig.ConfigList(7).IndataValue)
            EditConfig_6.CValue = CInt(_bigConfig.ConfigList(8).IndataValue)
            EditConfig_7.CValue = CInt(_bigConfig.ConfigList(9).IndataValue)
            EditConfig_8.CValue = CInt(_bigConfig.ConfigList(10).IndataValue)
            EditConfig_9.CValue = CInt(_bigConfig.ConfigList(11).IndataValue)
            EditConfig_10.CValue = CInt(_bigConfig.ConfigList(12).IndataValue)
        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Private Sub WriteValue()
        Dim _bigConfig As BigConfig
        If indexInt = 0 Then
            _bigConfig = BigConfig_Content1
        ElseIf indexInt = 1 Then
            _bigConfig = BigConfig_Content2
        Else
            _bigConfig = BigConfig_Content3
        End If
        ' CUShort throws on values outside 0 to 65535, including a SelectedIndex of -1 when
        ' nothing is selected. Entries written before the failing one stay changed.
        Try
            ' The checkbox is stored as 1 or 0. ReadValue treats only 1 as checked.
            _bigConfig.ConfigList(0).IndataValue = CUShort(IIf(CheckBox1.Checked, 1, 0))
            _bigConfig.ConfigList(1).IndataValue = CUShort(ComboBox1.SelectedIndex)
            _bigConfig.ConfigList(2).IndataValue = CUShort(ComboBox2.SelectedIndex)
            _bigConfig.ConfigList(3).IndataValue = CUShort(EditConfig_1.CValue)
            _bigConfig.ConfigList(5).IndataValue = CUShort(EditConfig_2.CValue)
            _bigConfig.ConfigList(4).IndataValue = CUShort(EditConfig_4.CValue)
            _bigConfig.ConfigList(6).IndataValue = CUShort(EditConfig_3.CValue)
            _bigConfig.ConfigList(7).IndataValue = CUShort(EditConfig_5.CValue)
            _bigConfig.ConfigList(8).IndataValue = CUShort(EditConfig_6.CValue)
            _bigConfig.ConfigList(9).IndataValue = CUShort(EditConfig_7.CValue)
            _bigConfig.ConfigList(10).IndataValue = CUShort(EditConfig_8.CValue)
            _bigConfig.ConfigList(11).IndataValue = CUShort(EditConfig_9.CValue)
            _bigConfig.ConfigList(12).IndataValue = CUShort(EditConfig_10.CValue)
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Sets captions for simplified Chinese, traditional Chinese, or English for any other
    ''' language. EditConfig_9 and EditConfig_10 keep their designer names.
    ''' </summary>
    Public Sub Linguister()
        If Common.Language = Common._Language.zh_CN Then
            CheckBox1.Text = "使能设置"
            GroupBox2.Text = "市电"
            GroupBox3.Text = "发电"
            Label1.Text = "供电系统"
            Label2.Text = "供电系统"
            EditConfig_1.CName = "额定电压"
            EditConfig_2.CName = "额定频率"
            EditConfig_4.CName = "额定电压"
            EditConfig_3.CName = "额定频率"
            EditConfig_5.CName = "额定转速"
            EditConfig_6.CName = "额定电流"
            EditConfig_7.CName = "额定有功功率"
            EditConfig_8.CName = "额定无功功率"
        ElseIf Common.Language = Common._Language.zh_TW Then
            CheckBox1.Text = "使能設置"
            GroupBox2.Text = "市電"
            GroupBox3.Text = "發電"
            Label1.Text = "供電系統"
            Label2.Text = "供電系統"
            EditConfig_1.CName = "額定電壓"
            EditConfig_2.CName = "額定頻率"
            EditConfig_4.CName = "額定電壓"
            EditConfig_3.CName = "額定頻率"
            EditConfig_5.CName = "額定轉速"
            EditConfig_6.CName = "額定電流"
            EditConfig_7.CName = "額定功率"
            EditConfig_7.CName = "額定有功功率"
            EditConfig_8.CName = "額定無功功率"
        Else
            CheckBox1.Text = "Enable"
            GroupBox2.Text = "Mains"
            GroupBox3.Text = "Generator"
            Label1.Text = "AC System"
            Label2.Text = "AC System"
            EditConfig_1.CName = "Rated Voltage"
            EditConfig_2.CName = "Rated Frequency"
            EditConfig_4.CName = "Rated Voltage"
            EditConfig_3.CName = "Rated Frequency"
            EditConfig_5.CName = "Rated Speed"
            EditConfig_6.CName = "Rated Current"
            EditConfig_7.CName = "Rated Power(W)"
            EditConfig_8.CName = "Rated Power(var)"
        End If
    End Sub
    ''' <summary>
    ''' ReadValue raises this when it changes Checked, so the enabled state of Panel2 follows the
    ''' loaded value.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel2.Enabled = CheckBox1.Checked
    End Sub

    Private Sub EditConfig_9_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_9.CValueChange
        ' Shows CValue in hundredths, then half of it in brackets with a V suffix. Integer
        ' division runs before scaling, so CValue 2405 gives 24.05, and 2405 \ 2 = 1202 gives
        ' 12.02, for "24.05(12.02V)".
        EditConfig_9.CView = Format(EditConfig_9.CValue / 100, "0.00") + "(" + Format((EditConfig_9.CValue \ 2) / 100, "0.00") + "V)"
    End Sub

    Private Sub EditConfig_10_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_10.CValueChange
        ' Uses the same formatting as EditConfig_9. An odd CValue such as 101 shows "1.01(0.50V)".
        EditConfig_10.CView = Format(EditConfig_10.CValue / 100, "0.00") + "(" + Format((EditConfig_10.CValue \ 2) / 100, "0.00") + "V)"
    End Sub
End Class
