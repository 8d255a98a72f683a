' Lets the user edit the PV power 2 settings held in BigConfig_PVPower: three solar temperature
' input selectors with their weights, three irradiance input selectors with their weights, and
' buttons that open a curve editor for each input. On load the captions are localized, the six
' combo boxes are filled, and ReadValue copies ConfigList entries into the controls. When the form
' becomes enabled again, ReadValueFlag decides whether those entries are reloaded into the
' controls or overwritten from them, and closing the form always writes them back. Each curve
' button fills the shared CurveDefine settings and then shows Frm_curve modally.
Imports NorleNix
Imports NorleNix.Common

Public Class Frm_PV_Power2
    ''' <summary>
    ''' Runs only when the form goes from disabled to enabled; becoming disabled does nothing. The
    ''' global ReadValueFlag picks the direction, so the same event either refreshes the controls
    ''' from BigConfig_PVPower or saves the controls into it.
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

    ''' <summary>
    ''' The form has no explicit save step; edits reach BigConfig_PVPower here or through the
    ''' EnabledChanged path.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub
    ''' <summary>
    ''' Order matters: captions are set first, then the combo boxes are filled, and ReadValue runs
    ''' last.
    ''' </summary>
    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Linguister()

        ' All six combo boxes get the same three arguments, so temperature and irradiance
        ' selectors offer the same choices. This must happen before ReadValue, because setting
        ' SelectedIndex on a ComboBox that lacks that many items throws
        ' ArgumentOutOfRangeException.
        Common_HES7120_PV.AddComboItem(ComboBox01, PV_Sensor_Select_C, PV_Sensor_Select_TW, PV_Sensor_Select_E)
        Common_HES7120_PV.AddComboItem(ComboBox02, PV_Sensor_Select_C, PV_Sensor_Select_TW, PV_Sensor_Select_E)
        Common_HES7120_PV.AddComboItem(ComboBox03, PV_Sensor_Select_C, PV_Sensor_Select_TW, PV_Sensor_Select_E)
        Common_HES7120_PV.AddComboItem(ComboBox04, PV_Sensor_Select_C, PV_Sensor_Select_TW, PV_Sensor_Select_E)
        Common_HES7120_PV.AddComboItem(ComboBox05, PV_Sensor_Select_C, PV_Sensor_Select_TW, PV_Sensor_Select_E)
        Common_HES7120_PV.AddComboItem(ComboBox06, PV_Sensor_Select_C, PV_Sensor_Select_TW, PV_Sensor_Select_E)

        Call ReadValue()
    End Sub

    ''' <summary>
    ''' Copies ConfigList entries into the controls by fixed index. Selectors 1 to 3 use 18 to 20
    ''' and their weights use 120 to 122. Selectors 4 to 6 use 21 to 23 and their weights use 123 to
    ''' 125. Changing an index here needs the same change in WriteValue, or values will load from
    ''' one slot and save to another.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ComboBox01.SelectedIndex = BigConfig_PVPower.ConfigList(18).IndataValue
            ComboBox02.SelectedIndex = BigConfig_PVPower.ConfigList(19).IndataValue
            ComboBox03.SelectedIndex = BigConfig_PVPower.ConfigList(20).IndataValue


            EditConfig_1.CValue = BigConfig_PVPower.ConfigList(120).IndataValue
            EditConfig_2.CValue = BigConfig_PVPower.ConfigList(121).IndataValue
            EditConfig_3.CValue = BigConfig_PVPower.ConfigList(122).IndataValue

            ComboBox04.SelectedIndex = BigConfig_PVPower.ConfigList(21).IndataValue
            ComboBox05.SelectedIndex = BigConfig_PVPower.ConfigList(22).IndataValue
            ComboBox06.SelectedIndex = BigConfig_PVPower.ConfigList(23).IndataValue
            ' The irradiance weight controls are numbered in reverse. EditConfig_6 holds
            ' irradiance 1 at index 123, and EditConfig_4 holds irradiance 3 at index 125, which
            ' matches Label6, Label5 and Label3 in Linguister.
            EditConfig_6.CValue = BigConfig_PVPower.ConfigList(123).IndataValue
            EditConfig_5.CValue = BigConfig_PVPower.ConfigList(124).IndataValue
            EditConfig_4.CValue = BigConfig_PVPower.ConfigList(125).IndataValue

        Catch ex As Exception
            ' One Try covers every assignment, so the first failure skips all the assignments
            ' after it, and those controls keep their previous values. The caption of the message
            ' box is the Chinese word for notice, whatever the current language.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors ReadValue index for index, storing each SelectedIndex as the entry value. An
    ''' unselected combo box stores -1.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_PVPower.ConfigList(18).IndataValue = ComboBox01.SelectedIndex
            BigConfig_PVPower.ConfigList(19).IndataValue = ComboBox02.SelectedIndex
            BigConfig_PVPower.ConfigList(20).IndataValue = ComboBox03.SelectedIndex

            BigConfig_PVPower.ConfigList(120).IndataValue = EditConfig_1.CValue
            BigConfig_PVPower.ConfigList(121).IndataValue = EditConfig_2.CValue
            BigConfig_PVPower.ConfigList(122).IndataValue = EditConfig_3.CValue

            BigConfig_PVPower.ConfigList(21).IndataValue = ComboBox04.SelectedIndex
            BigConfig_PVPower.ConfigList(22).IndataValue = ComboBox05.SelectedIndex
            BigConfig_PVPower.ConfigList(23).IndataValue = ComboBox06.SelectedIndex


            ' Keeps the reversed pairing used in ReadValue: EditConfig_6 is saved to 123 and
            ' EditConfig_4 to 125.
            BigConfig_PVPower.ConfigList(123).IndataValue = EditConfig_6.CValue
            BigConfig_PVPower.ConfigList(124).IndataValue = EditConfig_5.CValue
            BigConfig_PVPower.ConfigList(125).IndataValue = EditConfig_4.CValue
        Catch ex As Exception
            ' As in ReadValue, a failure part way through leaves the earlier entries already
            ' written and the later ones unchanged.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Public, so code outside this form can call it again to re-caption an already loaded form. It
    ''' sets the group, label, button and weight captions for simplified Chinese, traditional
    ''' Chinese, or English.
    ''' </summary>
    Public Sub Linguister()
        If Language = _Language._CN Then
            Me.GroupBox1.Text = "PV功率2"
            Me.GroupBox2.Text = "太阳能板温度"

            Me.Label2.Text = "温度1输入选择"
            Me.Label4.Text = "温度2输入选择"
            Me.Label1.Text = "温度3输入选择"
            Me.Button1.Text = "功率曲线"
            Me.Button2.Text = "功率曲线"
            Me.Button3.Text = "功率曲线"

            Me.EditConfig_1.CName = "温度1功率占比"
            Me.EditConfig_2.CName = "温度2功率占比"
            Me.EditConfig_3.CName = "温度3功率占比"

            Me.GroupBox3.Text = "光辐射照度"

            Me.Label6.Text = "辐射照度1输入选择"
            Me.Label5.Text = "辐射照度2输入选择"
            Me.Label3.Text = "辐射照度3输入选择"
            Me.Button6.Text = "功率曲线"
            Me.Button5.Text = "功率曲线"
            Me.Button4.Text = "功率曲线"

            Me.EditConfig_6.CName = "辐射照度1功率占比"
            Me.EditConfig_5.CName = "辐射照度2功率占比"
            Me.EditConfig_4.CName = "辐射照度3功率占比"

        ElseIf Language = _Language._TW Then
            Me.GroupBox1.Text = "PV功率2"
            Me.GroupBox2.Text = "太陽能板溫度"

            Me.Label2.Text = "溫度1輸入選擇"
            Me.Label4.Text = "溫度2輸入選擇"
            Me.Label1.Text = "溫度3輸入選擇"
            Me.Button1.Text = "功率曲綫"
            Me.Button2.Text = "功率曲綫"
            Me.Button3.Text = "功率曲綫"

            Me.EditConfig_1.CName = "溫度1功率占比"
            Me.EditConfig_2.CName = "溫度2功率占比"
            Me.EditConfig_3.CName = "溫度3功率占比"

            Me.GroupBox3.Text = "光輻射照度"

            Me.Label6.Text = "輻射照度1輸入選擇"
            Me.Label5.Text = "輻射照度2輸入選擇"
            Me.Label3.Text = "輻射照度3輸入選擇"
            Me.Button6.Text = "功率曲綫"
            Me.Button5.Text = "功率曲綫"
            Me.Button4.Text = "功率曲綫"

            Me.EditConfig_6.CName = "輻射照度1功率占比"
            Me.EditConfig_5.CName = "輻射照度2功率占比"
            Me.EditConfig_4.CName = "輻射照度3功率占比"
        Else
            ' English is the fallback for any Language value other than _CN and _TW.
            Me.GroupBox1.Text = "PV Power 2"
            Me.GroupBox2.Text = "Solar"

            Me.Label2.Text = "Solar Temp1 Select"
            Me.Label4.Text = "Solar Temp2 Select"
            Me.Label1.Text = "Solar Temp3 Select"
            Me.Button1.Text = "kW Curve"
            Me.Button2.Text = "kW Curve"
            Me.Button3.Text = "kW Curve"


            Me.EditConfig_1.CName = "Solar Temp1 Weight"
            Me.EditConfig_2.CName = "Solar Temp2 Weight"
            Me.EditConfig_3.CName = "Solar Temp3 Weight"

            Me.GroupBox3.Text = "PlaneOfArray"

            Me.Label6.Text = "PlaneOfArray1 Select"
            Me.Label5.Text = "PlaneOfArray2 Select"
            Me.Label3.Text = "PlaneOfArray3 Select"
            Me.Button6.Text = "kW Curve"
            Me.Button5.Text = "kW Curve"
            Me.Button4.Text = "kW Curve"


            Me.EditConfig_6.CName = "Irradiance1 Weight"
            Me.EditConfig_5.CName = "Irradiance2 Weight"
            Me.EditConfig_4.CName = "Irradiance3 Weight"

        End If
    End Sub

    ''' <summary>
    ''' Each curve button follows the same sequence: it sets every CurveDefine field, then shows
    ''' Frm_curve modally. Frm_curve gets its input only through this shared CurveDefine state, not
    ''' through parameters, so all fields must be set before ShowDialog.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Language = _Language._CN Then
            CurveDefine.Curve_Caption = "太阳能板温度1功率曲线"
        ElseIf Language = _Language._TW Then
            CurveDefine.Curve_Caption = "太陽能板溫度1功率曲綫"
        Else
            CurveDefine.Curve_Caption = "Solar Temp1 Curve"
        End If
        ' Curve_Name is copied from the caption that was just localized, so the name changes with
        ' the UI language.
        CurveDefine.Curve_Name = CurveDefine.Curve_Caption
        CurveDefine.Curve_Type = _Curve_Type.功率曲线
        CurveDefine.CurBigConfig = BigConfig_PVPower
        ' The six buttons use the base pairs 24/32, 40/48, 56/64, 72/80, 88/96 and 104/112. Each
        ' pair is 16 above the pair for the previous input, and Y is always X plus 8.
        CurveDefine.Curve_Pro_BaseX = 24
        CurveDefine.Curve_Pro_BaseY = 32
        CurveDefine.Curve_User = False
        CurveDefine.Curve_Pro = False
        CurveDefine.Curve_DefineName = _Curve_DefineName.功率曲线温度
        Dim frm As New Frm_curve
        frm.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' after the dialog returns.
        frm.Dispose()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Language = _Language._CN Then
            CurveDefine.Curve_Caption = "太阳能板温度2功率曲线"
        ElseIf Language = _Language._TW Then
            CurveDefine.Curve_Caption = "太陽能板溫度2功率曲綫"
        Else
            CurveDefine.Curve_Caption = "Solar Temp2 Curve"
        End If
        CurveDefine.Curve_Name = CurveDefine.Curve_Caption
        CurveDefine.Curve_Type = _Curve_Type.功率曲线
        CurveDefine.CurBigConfig = BigConfig_PVPower
        ' Temperature input 2 uses the pair 40/48, which is 16 above Button1's 24/32.
        CurveDefine.Curve_Pro_BaseX = 40
        CurveDefine.Curve_Pro_BaseY = 48
        CurveDefine.Curve_User = False
        CurveDefine.Curve_Pro = False
        CurveDefine.Curve_DefineName = _Curve_DefineName.功率曲线温度
        Dim frm As New Frm_curve
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Language = _Language._CN Then
            CurveDefine.Curve_Caption = "太阳能板温度3功率曲线"
        ElseIf Language = _Language._TW Then
            CurveDefine.Curve_Caption = "太陽能板溫度3功率曲綫"
        Else
            CurveDefine.Curve_Caption = "Solar Temp3 Curve"
        End If
        CurveDefine.Curve_Name = CurveDefine.Curve_Caption
        CurveDefine.Curve_Type = _Curve_Type.功率曲线
        CurveDefine.CurBigConfig = BigConfig_PVPower
        ' Temperature input 3 uses the pair 56/64.
        CurveDefine.Curve_Pro_BaseX = 56
        CurveDefine.Curve_Pro_BaseY = 64
        CurveDefine.Curve_User = False
        CurveDefine.Curve_Pro = False
        CurveDefine.Curve_DefineName = _Curve_DefineName.功率曲线温度
        Dim frm As New Frm_curve
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' The irradiance buttons are numbered in reverse: Button6, Button5 and Button4 serve
    ''' irradiance inputs 1, 2 and 3. They continue the base pair sequence at 72/80.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If Language = _Language._CN Then
            CurveDefine.Curve_Caption = "光照角度1功率曲线"
        ElseIf Language = _Language._TW Then
            CurveDefine.Curve_Caption = "光照角度1功率曲綫"
        Else
            CurveDefine.Curve_Caption = "Irradiance1 Curve"
        End If
        CurveDefine.Curve_Name = CurveDefine.Curve_Caption
        CurveDefine.Curve_Type = _Curve_Type.功率曲线
        CurveDefine.CurBigConfig = BigConfig_PVPower
        CurveDefine.Curve_Pro_BaseX = 72
        CurveDefine.Curve_Pro_BaseY = 80
        CurveDefine.Curve_User = False
        CurveDefine.Curve_Pro = False
        ' The irradiance buttons differ from the temperature buttons only in the caption, the base
        ' pair and this Curve_DefineName value; all other CurveDefine fields are the same.
        CurveDefine.Curve_DefineName = _Curve_DefineName.功率曲线光辐射照度
        Dim frm As New Frm_curve
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If Language = _Language._CN Then
            CurveDefine.Curve_Caption = "光照角度2功率曲线"
        ElseIf Language = _Language._TW Then
            CurveDefine.Curve_Caption = "光照角度2功率曲綫"
        Else
            CurveDefine.Curve_Caption = "Irradiance2 Curve"
        End If
        CurveDefine.Curve_Name = CurveDefine.Curve_Caption
        CurveDefine.Curve_Type = _Curve_Type.功率曲线
        CurveDefine.CurBigConfig = BigConfig_PVPower
        ' Irradiance input 2 uses the pair 88/96.
        CurveDefine.Curve_Pro_BaseX = 88
        CurveDefine.Curve_Pro_BaseY = 96
        CurveDefine.Curve_User = False
        CurveDefine.Curve_Pro = False
        CurveDefine.Curve_DefineName = _Curve_DefineName.功率曲线光辐射照度
        Dim frm As New Frm_curve
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If Language = _Language._CN Then
            CurveDefine.Curve_Caption = "光照角度3功率曲线"
        ElseIf Language = _Language._TW Then
            CurveDefine.Curve_Caption = "光照角度3功率曲綫"
        Else
            CurveDefine.Curve_Caption = "Irradiance3 Curve"
        End If
        CurveDefine.Curve_Name = CurveDefine.Curve_Caption
        CurveDefine.Curve_Type = _Curve_Type.功率曲线
        CurveDefine.CurBigConfig = BigConfig_PVPower
        ' Irradiance input 3 has the last and highest pair, 104/112.
        CurveDefine.Curve_Pro_BaseX = 104
        CurveDefine.Curve_Pro_BaseY = 112
        CurveDefine.Curve_User = False
        CurveDefine.Curve_Pro = False
        CurveDefine.Curve_DefineName = _Curve_DefineName.功率曲线光辐射照度
        Dim frm As New Frm_curve
        frm.ShowDialog()
        frm.Dispose()
    End Sub
End Class
