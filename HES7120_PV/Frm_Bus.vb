' Binds a bus-settings panel to fixed entries of BigConfig_Bus.ConfigList. On load it fills the
' combo box, sets captions for the current language, then copies the stored values into the
' controls. When the form is enabled again, ReadValueFlag decides whether it reloads from the list
' or saves into it. Closing the form saves. ReadValue and WriteValue use the same five indexes (0,
' 3, 4, 28, 29), so they must change together.
Imports NorleNix


Public Class Frm_Bus

    ''' <summary>
    ''' Re-enabling is the sync point. Being disabled does nothing.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Items are added before ReadValue because setting SelectedIndex past the item count
        ' throws and would end in the error message.
        AddComboItem(ComboBox1, MainsType_C, MainsType_TW, MainsType_E)
        Call Linguister()
        Call ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' The stored value is the raw list position, so the item order must match the stored
            ' codes.
            ComboBox1.SelectedIndex = BigConfig_Bus.ConfigList(0).IndataValue
            EditConfig_1.CValue = BigConfig_Bus.ConfigList(3).IndataValue
            EditConfig_2.CValue = BigConfig_Bus.ConfigList(4).IndataValue
            ' Only 1 shows as checked. Any other value, such as 2, shows unchecked, and WriteValue
            ' then stores 0.
            CheckBox2.Checked = IIf(BigConfig_Bus.ConfigList(28).IndataValue = 1, True, False)
            CheckBox3.Checked = IIf(BigConfig_Bus.ConfigList(29).IndataValue = 1, True, False)
        Catch ex As Exception
            ' Controls set before the failing line keep their new values, and later controls keep
            ' their old ones.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
            Exit Sub
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_Bus.ConfigList(0).IndataValue = ComboBox1.SelectedIndex
            BigConfig_Bus.ConfigList(3).IndataValue = EditConfig_1.CValue
            BigConfig_Bus.ConfigList(4).IndataValue = EditConfig_2.CValue
            BigConfig_Bus.ConfigList(28).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            BigConfig_Bus.ConfigList(29).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Any language other than the two Chinese settings gets English text.
    ''' </summary>
    Public Sub Linguister()
        If Common.Language = Common._Language.Language_CHN Then
            GroupBox6.Text = "母排"
            Label1.Text = "供电系统"
            EditConfig_1.CName = "正常延时"
            EditConfig_2.CName = "异常延时"
            CheckBox2.Text = "缺相检测"
            CheckBox3.Text = "逆相序检测"
        ElseIf Common.Language = Common._Language.Language_TW Then
            GroupBox6.Text = "母排"
            Label1.Text = "供電系統"
            EditConfig_1.CName = "正常延時"
            EditConfig_2.CName = "異常延時"
            CheckBox2.Text = "缺相檢測"
            CheckBox3.Text = "逆相序檢測"
        Else
            GroupBox6.Text = "Bus"
            Label1.Text = "AC System"
            EditConfig_1.CName = "Normal Delay"
            EditConfig_2.CName = "Abnormal Delay"
            CheckBox2.Text = "Loss Of Phase"
            CheckBox3.Text = "Phase Seq. Wrong"
        End If
    End Sub

End Class
