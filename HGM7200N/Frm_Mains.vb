' Keeps the mains settings page in step with entries of BigConfig_1000.ConfigList. ReadValue
' copies stored values into the controls and WriteValue copies them back, using the same list
' index for each control in both directions. Load fills the combo, applies the captions for the
' current language and then reads. Closing the form writes, and each time the form is re-enabled
' ReadValueFlag picks which direction to copy. Two check boxes gate panels, so reading their flags
' also decides which panels can be edited.
Imports NorleNix.Common

Public Class Frm_Mains
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the change back to enabled triggers a copy; disabling the form does nothing here.
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The combo must be filled before ReadValue runs, or the stored index would have no item
        ' to select.
        AddComboItem(ComboBox1, MainsType_C, MainsType_TW, MainsType_E)
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' Only a stored 1 checks a box; any other value, such as 2, leaves it unchecked.
            ' Setting CheckBox3 also raises its CheckedChanged handler, so Panel2 follows the
            ' stored flag.
            CheckBox3.Checked = IIf(BigConfig_1000.ConfigList(26).IndataValue = 1, True, False)
            ' A stored value outside the combo's item range throws. The catch then shows the
            ' message, and every field set after this line keeps its previous value.
            ComboBox1.SelectedIndex = BigConfig_1000.ConfigList(0).IndataValue
            EditConfig_3.CValue = BigConfig_1000.ConfigList(1).IndataValue
            EditConfig_4.CValue = BigConfig_1000.ConfigList(2).IndataValue
            EditConfig_1.CValue = BigConfig_1000.ConfigList(3).IndataValue
            EditConfig_2.CValue = BigConfig_1000.ConfigList(4).IndataValue
            CheckBox2.Checked = IIf(BigConfig_1000.ConfigList(24).IndataValue = 1, True, False)
            CheckBox5.Checked = IIf(BigConfig_1000.ConfigList(25).IndataValue = 1, True, False)
            CheckBox1.Checked = IIf(BigConfig_1000.ConfigList(5).IndataValue = 1, True, False)
            EditConfig_5.CValue = BigConfig_1000.ConfigList(6).IndataValue
            EditConfig_6.CValue = BigConfig_1000.ConfigList(7).IndataValue
        Catch ex As Exception
            ' One message covers whichever line failed; entries copied before the failure stay
            ' applied.
            MsgBox(Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' Check boxes are stored as 1 or 0, the inverse of ReadValue's mapping, so a stored 2
            ' read earlier comes back as 0.
            BigConfig_1000.ConfigList(26).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
            ' With no item selected, SelectedIndex is -1 and that value is stored.
            BigConfig_1000.ConfigList(0).IndataValue = ComboBox1.SelectedIndex
            BigConfig_1000.ConfigList(1).IndataValue = EditConfig_3.CValue
            BigConfig_1000.ConfigList(2).IndataValue = EditConfig_4.CValue
            BigConfig_1000.ConfigList(3).IndataValue = EditConfig_1.CValue
            BigConfig_1000.ConfigList(4).IndataValue = EditConfig_2.CValue
            BigConfig_1000.ConfigList(24).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            BigConfig_1000.ConfigList(25).IndataValue = IIf(CheckBox5.Checked = True, 1, 0)
            BigConfig_1000.ConfigList(5).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            BigConfig_1000.ConfigList(6).IndataValue = EditConfig_5.CValue
            BigConfig_1000.ConfigList(7).IndataValue = EditConfig_6.CValue
        Catch ex As Exception
            MsgBox(Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Public Overloads Sub Linguister()
        ' CH and TW get their own captions; any other language value falls through to the English
        ' branch.
        If Language = _Language.CH Then
            CheckBox3.Text = "市电使能设置"
            Label1.Text = "供电系统"
            EditConfig_1.CName = "正常延时"
            EditConfig_2.CName = "异常延时"
            EditConfig_3.CName = "额定电压"
            EditConfig_4.CName = "额定频率"
            CheckBox2.Text = "缺相"
            CheckBox5.Text = "逆相"
            CheckBox1.Text = "电压互感器"
            EditConfig_5.CName = "初级电压"
            EditConfig_6.CName = "次级电压"
        ElseIf Language = _Language.TW Then
            CheckBox3.Text = "市電使能設置"
            Label1.Text = "供電系統"
            EditConfig_1.CName = "正常延時"
            EditConfig_2.CName = "異常延時"
            EditConfig_3.CName = "額定電壓"
            EditConfig_4.CName = "額定頻率"
            CheckBox2.Text = "缺相"
            CheckBox5.Text = "逆相"
            CheckBox1.Text = "電壓互感器"
            EditConfig_5.CName = "初級電壓"
            EditConfig_6.CName = "次級電壓"
        Else
            CheckBox3.Text = "Mains Enable"
            Label1.Text = "AC System"
            EditConfig_1.CName = "Normal Delay"
            EditConfig_2.CName = "Abnormal Delay"
            EditConfig_3.CName = "Rated Voltage"
            EditConfig_4.CName = "Rated Frequency"
            CheckBox2.Text = "Loss Of Phase"
            CheckBox5.Text = "Reverse Phase"
            CheckBox1.Text = "Voltage Transform(PT)"
            EditConfig_5.CName = "PT Primary"
            EditConfig_6.CName = "PT Secondary"
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Panel3 can be edited only while CheckBox1 is ticked. This also runs when ReadValue sets
        ' the box.
        Panel3.Enabled = CheckBox1.Checked

    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        ' Panel2 is enabled only while CheckBox3 is ticked, so ReadValue's first assignment sets
        ' it.
        Panel2.Enabled = CheckBox3.Checked

    End Sub

End Class
