' Edits one block of optional settings: an enable flag, two supply-system choices and seven
' numeric values, held in slots 0–9 of one of three BigConfig objects picked by indexInt. On load,
' the form fills the combo boxes, shows or hides the mains group, sets its captions and then
' copies the slots into the controls. Each time the form becomes enabled, ReadValueFlag decides
' whether the controls are refreshed from the slots or pushed back into them. Closing the form
' always pushes the controls back. ReadValue and WriteValue use the same control-to-slot pairing,
' so a read followed by a write leaves every slot unchanged.
Imports NorleNix

Public Class Frm_OptionalConfig
    ''' <summary>
    ''' Picks the config set: 0 gives BigConfig_4000, 1 gives BigConfig_4100, and any other value
    ''' gives BigConfig_4200. It must be set before Load, because Load reads at once.
    ''' </summary>
    Public indexInt As Integer = 0

    'OnEnabledChanged Handles Me.EnabledChanged
    Private Sub Frm_Engine_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Nothing is synced when the form is being disabled, only when it becomes enabled again.
        If Me.Enabled() Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If

        End If
    End Sub

    'OnClosed Handles Me.FormClosed
    Private Sub Frm_Engine_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Engine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both boxes get the same item list, so an item's index is stored directly as the slot
        ' value.
        Common_7100N.AddComboItem(ComboBox1, MainsType_C, MainsType_TW, MainsType_E)
        Common_7100N.AddComboItem(ComboBox2, MainsType_C, MainsType_TW, MainsType_E)
        ' Hiding the mains group only affects display, because its values are still read and
        ' written.
        If Common.ContrConfigName <> "HGM7110N" Then
            GroupBox2.Visible = True
        Else
            GroupBox2.Visible = False
        End If
        Linguister()
        ReadValue()
    End Sub

    '读取数据
    Private Sub ReadValue()
        Dim configStr As BigConfig

        If indexInt = 0 Then
            configStr = BigConfig_4000
        ElseIf indexInt = 1 Then
            configStr = BigConfig_4100
        Else
            configStr = BigConfig_4200
        End If

        Try
            ' Only a stored 1 checks the box; 0 or any other value leaves it unchecked.
            CheckBox1.Checked = IIf(configStr.ConfigList(0).IndataValue = 1, True, False)
            ' An out-of-range stored index throws here, which skips every later assignment and
            ' shows the message instead.
            ComboBox1.SelectedIndex = (configStr.ConfigList(1).IndataValue)
            ComboBox2.SelectedIndex = (configStr.ConfigList(2).IndataValue)
            EditConfig_1.CValue = configStr.ConfigList(3).IndataValue
            ' The slots are not in control order: EditConfig_2 uses slot 5, EditConfig_4 uses slot
            ' 4 and EditConfig_3 uses slot 6. WriteValue mirrors this pairing.
            EditConfig_2.CValue = configStr.ConfigList(5).IndataValue
            EditConfig_4.CValue = configStr.ConfigList(4).IndataValue
            EditConfig_3.CValue = configStr.ConfigList(6).IndataValue
            EditConfig_5.CValue = configStr.ConfigList(7).IndataValue
            EditConfig_6.CValue = configStr.ConfigList(8).IndataValue
            EditConfig_7.CValue = configStr.ConfigList(9).IndataValue
            ' Setting Checked raises CheckedChanged only when the value actually changes, so the
            ' handler is called here to sync Panel2 in every case.
            CheckBox1_CheckedChanged(New System.Object, New System.EventArgs)
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", vbInformation, "提示")
        End Try
    End Sub

    '写入数据
    Private Sub WriteValue()
        Dim configStr As BigConfig
        If indexInt = 0 Then
            configStr = BigConfig_4000
        ElseIf indexInt = 1 Then
            configStr = BigConfig_4100
        Else
            configStr = BigConfig_4200
        End If

        Try
            configStr.ConfigList(0).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            ' If nothing is selected, SelectedIndex is -1 and that value is stored.
            configStr.ConfigList(1).IndataValue = ComboBox1.SelectedIndex
            configStr.ConfigList(2).IndataValue = ComboBox2.SelectedIndex
            configStr.ConfigList(3).IndataValue = EditConfig_1.CValue
            configStr.ConfigList(5).IndataValue = EditConfig_2.CValue
            configStr.ConfigList(4).IndataValue = EditConfig_4.CValue
            configStr.ConfigList(6).IndataValue = EditConfig_3.CValue
            configStr.ConfigList(7).IndataValue = EditConfig_5.CValue
            configStr.ConfigList(8).IndataValue = EditConfig_6.CValue
            configStr.ConfigList(9).IndataValue = EditConfig_7.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", vbInformation, "提示")
        End Try
    End Sub

    '界面文字动态显示转换
    Public Sub Linguister()
        ' Any language other than the two Chinese variants falls through to the English captions.
        If Common.Language = Common._Language.CHINESE Then
            CheckBox1.Text = "使能设置"
            GroupBox2.Text = "市电"
            GroupBox3.Text = "发电"

            Label1.Text = "供电系统"
            Label2.Text = "供电系统"

            Me.EditConfig_1.CName = "额定电压"
            Me.EditConfig_2.CName = "额定频率"
            Me.EditConfig_3.CName = "额定频率"
            Me.EditConfig_4.CName = "额定电压"
            Me.EditConfig_5.CName = "额定转速"
            Me.EditConfig_6.CName = "额定电流"
            Me.EditConfig_7.CName = "额定功率"
        ElseIf Common.Language = Common._Language.FANTI Then
            CheckBox1.Text = "使能設置"
            GroupBox2.Text = "市電"
            GroupBox3.Text = "發電"

            Label1.Text = "供電系統"
            Label2.Text = "供電系統"

            Me.EditConfig_1.CName = "額定電壓"
            Me.EditConfig_2.CName = "額定頻率"
            Me.EditConfig_3.CName = "額定頻率"
            Me.EditConfig_4.CName = "額定電壓"
            Me.EditConfig_5.CName = "額定轉速"
            Me.EditConfig_6.CName = "額定電流"
            Me.EditConfig_7.CName = "額定功率"
        Else
            CheckBox1.Text = "Enable"
            GroupBox2.Text = "Mains"
            GroupBox3.Text = "Generator"

            Label1.Text = "AC System"
            Label2.Text = "AC System"
            Me.EditConfig_1.CName = "Rated Voltage"
            Me.EditConfig_2.CName = "Rated Frequency"
            Me.EditConfig_3.CName = "Rated Frequency"
            Me.EditConfig_4.CName = "Rated Voltage"
            Me.EditConfig_5.CName = "Rated Speed"
            Me.EditConfig_6.CName = "Rated Current"
            Me.EditConfig_7.CName = "Rated Power"
        End If


    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Disabling Panel2 only locks its controls; WriteValue still saves their current values.
        Panel2.Enabled = CheckBox1.Checked
    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub
End Class
