' Edits the mains settings held in BigConfig_Mains.ConfigList through two combo boxes, two delay
' editors and two check boxes. On load it fills the combo lists, sets the captions for the current
' language, then copies the stored values into the controls. When the form becomes enabled again,
' the shared ReadValueFlag decides whether the controls are refreshed from the list or pushed back
' into it. Closing the form always writes the control values back.
Imports NorleNix
Imports NorleNix.Common
Imports UserControl.EditConfig_

Imports Microsoft.VisualBasic

Public Class Frm_Mains

    ''' <summary>
    ''' Disabling the form does nothing; only the switch back to enabled triggers a read or a write.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then '窗体是使能状态，执行下列语句
            If ReadValueFlag Then '是否读取参数值
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The items must exist before ReadValue runs, or setting SelectedIndex throws and
        ' ReadValue stops with its error box.
        AddComboItem(ComboBox1, MainsType_C, MainsType_TW, MainsType_E)
        AddComboItem(ComboBox2, MainsOption_C, MainsOption_TW, MainsOption_E)

        Call Linguister()
        ReadValue()

    End Sub


    Private Sub ReadValue()
        Try
            ' If any assignment throws, the ones after it are skipped, so those controls keep
            ' their earlier values.
            ComboBox2.SelectedIndex = BigConfig_Mains.ConfigList(C045_MainsOption).IndataValue
            ComboBox1.SelectedIndex = BigConfig_Mains.ConfigList(C000_MainsType).IndataValue

            EditConfig_1.CValue = BigConfig_Mains.ConfigList(C003_MainsAmendOnDelay).IndataValue
            EditConfig_2.CValue = BigConfig_Mains.ConfigList(C004_MainsAmendOffDelay).IndataValue

            ' Only a stored 1 ticks the box; 0, 2 or any other value leaves it unticked.
            CheckBox2.Checked = IIf(BigConfig_Mains.ConfigList(C024_MainsLossOfPhaseEnable).IndataValue = 1, True, False)
            CheckBox3.Checked = IIf(BigConfig_Mains.ConfigList(C025_MainsPhaseSeqWrongEnable).IndataValue = 1, True, False)
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
            Exit Sub
        End Try
    End Sub
    Private Sub WriteValue()
        Try
            ' With no item selected, SelectedIndex is -1, and that value is stored as is.
            BigConfig_Mains.ConfigList(C045_MainsOption).IndataValue = ComboBox2.SelectedIndex
            BigConfig_Mains.ConfigList(C000_MainsType).IndataValue = ComboBox1.SelectedIndex
            BigConfig_Mains.ConfigList(C003_MainsAmendOnDelay).IndataValue = EditConfig_1.CValue
            BigConfig_Mains.ConfigList(C004_MainsAmendOffDelay).IndataValue = EditConfig_2.CValue
            ' Ticked is saved as 1 and unticked as 0, so a stored 2 read earlier comes back as 0.
            BigConfig_Mains.ConfigList(C024_MainsLossOfPhaseEnable).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            BigConfig_Mains.ConfigList(C025_MainsPhaseSeqWrongEnable).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)

        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
            Exit Sub
        End Try
    End Sub

    Public Sub Linguister()
        ' Any language other than C or TW gets the English captions.
        Select Case NorleNix.Common.Language
            Case _Language.C
                Label2.Text = "市电选项"
                GroupBox6.Text = "市电"
                Label1.Text = "供电系统"
                EditConfig_1.CName = "正常延时"
                EditConfig_2.CName = "异常延时"
                CheckBox2.Text = "缺相检测"
                CheckBox3.Text = "逆相序检测"
            Case _Language.TW
                Label2.Text = "市電選項"
                GroupBox6.Text = "市電"
                Label1.Text = "供電系統"
                EditConfig_1.CName = "正常延時"
                EditConfig_2.CName = "異常延時"
                CheckBox2.Text = "缺相檢測"
                CheckBox3.Text = "逆相序檢測"
            Case Else
                Label2.Text = "Mains Options"
                GroupBox6.Text = "Mains"
                Label1.Text = "AC System"
                EditConfig_1.CName = "Normal Delay"
                EditConfig_2.CName = "Abnormal Delay"
                CheckBox2.Text = "Loss Of Phase"
                CheckBox3.Text = "Phase Seq. Wrong"
        End Select
    End Sub

End Class
