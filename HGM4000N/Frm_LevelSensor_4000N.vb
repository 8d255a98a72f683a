' Edits the level-sensor settings stored in the shared tables BigConfig_1000, BigConfig_1101 and
' BigConfig_2000. On load it fills the combo lists, sets captions for the current language, then
' copies table values into the controls; WriteValue copies them back on close. Whenever the form
' is re-enabled it either reloads or writes, as ReadValueFlag says. Both curve buttons open modal
' dialogs and exchange data through the shared CurveDefine and Common.selectCurve objects.
Imports NorleNix

Public Class Frm_LevelSensor_4000N

    ''' <summary>
    ''' Nothing happens when the form is disabled. On re-enable, the shared ReadValueFlag chooses
    ''' between refreshing the controls from the tables and pushing the controls into them.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Closing always writes, so edits reach the tables even if they were never written on an
    ''' enable change.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The lists must be filled before ReadValue, because it sets SelectedIndex against them.
        Common_4000N.AddComboItem(Me.ComboBox1, ParaSet_4000N.Level_C, ParaSet_4000N.Level_TW, ParaSet_4000N.Level_E)
        Common_4000N.AddComboItem(Me.ComboBox2, ParaSet_4000N.Sensor_Action_C, ParaSet_4000N.Sensor_Action_TW, ParaSet_4000N.Sensor_Action_E)
        Common_4000N.AddComboItem(Me.ComboBox3, ParaSet_4000N.LevelInputType_C, ParaSet_4000N.LevelInputType_TW, ParaSet_4000N.LevelInputType_E)

        ' Captions are set first, so that if ReadValue checks CheckBox2, its change handler can
        ' then swap the threshold caption to the warning form.
        Linguister()
        ReadValue()

    End Sub

    ''' <summary>
    ''' The combo lists are set last, so a stored index outside a list stops only the combo
    ''' settings; the other fields are already loaded, and an unselected combo is not written back.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' The input type sits in the high byte of entry 79. For example, 773 (&H305) shifts to
            ' 3, giving index 1, while 5 shifts to 0, giving index 0.
            If (BigConfig_1000.ConfigList(79).IndataValue >> 8) = 0 Then
                ComboBox3.SelectedIndex = 0
            Else
                ComboBox3.SelectedIndex = 1
            End If

            ' WriteValue stores each control back into the same entry it is read from here.
            EditConfig_1.CValue = BigConfig_1000.ConfigList(31).IndataValue
            EditConfig_2.CValue = BigConfig_1000.ConfigList(42).IndataValue
            EditConfig_3.CValue = BigConfig_1000.ConfigList(33).IndataValue
            EditConfig_5.CValue = BigConfig_1101.ConfigList(1).IndataValue
            ' Only a stored 1 checks the box; any other value unchecks it. Changing Checked fires
            ' the handlers that enable Panel3 and relabel EditConfig_1.
            CheckBox2.Checked = IIf(BigConfig_1000.ConfigList(57).IndataValue = 1, True, False)

            CheckBox1.Checked = IIf(BigConfig_2000.ConfigList(32).IndataValue = 1, True, False)
            EditConfig_4.CValue = BigConfig_2000.ConfigList(33).IndataValue
            ' Setting the index fires ComboBox1_SelectedIndexChanged, which sets the curve
            ' buttons' enabled state.
            ComboBox1.SelectedIndex = BigConfig_1000.ConfigList(83).IndataValue
            ComboBox2.SelectedIndex = BigConfig_1000.ConfigList(45).IndataValue
        Catch ex As Exception
            ' Any exception inside the block ends the read here and shows one generic message.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try


    End Sub
  
    Private Sub WriteValue()
        Try
            ' SelectedIndex is -1 when nothing is selected, so these guards leave the stored entry
            ' unchanged.
            If ComboBox1.SelectedIndex >= 0 Then BigConfig_1000.ConfigList(83).IndataValue = ComboBox1.SelectedIndex
            If ComboBox2.SelectedIndex >= 0 Then BigConfig_1000.ConfigList(45).IndataValue = ComboBox2.SelectedIndex

            If ComboBox3.SelectedIndex = 0 Then
                ' Clears the high byte and keeps the low byte, so 773 becomes 5.
                BigConfig_1000.ConfigList(79).IndataValue = (BigConfig_1000.ConfigList(79).IndataValue And &HFF)
            Else
                ' Entry 64 is zeroed every time this branch runs.
                BigConfig_1000.ConfigList(64).IndataValue = 0
                ' Sets the high byte to 3 (768 = &H300) over the kept low byte, so a low byte of 5
                ' gives 773. Reading this back shifts to 3, which selects index 1 again.
                BigConfig_1000.ConfigList(79).IndataValue = 768 + (BigConfig_1000.ConfigList(79).IndataValue And &HFF)
            End If

            BigConfig_1000.ConfigList(31).IndataValue = EditConfig_1.CValue
            BigConfig_1000.ConfigList(42).IndataValue = EditConfig_2.CValue
            BigConfig_1000.ConfigList(33).IndataValue = EditConfig_3.CValue
            BigConfig_1101.ConfigList(1).IndataValue = EditConfig_5.CValue
            BigConfig_1000.ConfigList(57).IndataValue = IIf(CheckBox2.Checked, 1, 0)


            BigConfig_2000.ConfigList(32).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_2000.ConfigList(33).IndataValue = EditConfig_4.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Any language other than the two Chinese ones gets the English captions.
    ''' </summary>
    Public Sub Linguister()

        If Common.Language = Common._Language.简体中文 Then
            Me.GroupBox1.Text = "液位传感器(与开关量输入口4共用一个输入口)"
            Me.Label3.Text = "输入类型"
            Me.Label1.Text = "曲线类型"
            Me.Label2.Text = "开路动作"
            Me.EditConfig_1.CName = "液位过低阈值(停机)"
            Me.EditConfig_5.CName = "液位低警告阈值"
            Me.EditConfig_2.CName = "燃油泵开阈值"
            Me.EditConfig_3.CName = "燃油泵关阈值"
            Me.CheckBox1.Text = "油箱容积使能"
            Me.EditConfig_4.CName = "油箱容积"
            Me.CheckBox2.Text = "液位低禁止停机使能"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            Me.GroupBox1.Text = "液位傳感器(與開關量輸入口4共用一個輸入口)"
            Me.Label3.Text = "輸入類型"
            Me.Label1.Text = "曲綫類型"
            Me.Label2.Text = "開路動作"
            Me.EditConfig_1.CName = "液位過低閾值(停機)"
            Me.EditConfig_5.CName = "液位低警告閾值"
            Me.EditConfig_2.CName = "燃油泵開閾值"
            Me.EditConfig_3.CName = "燃油泵關閾值"
            Me.CheckBox1.Text = "油箱容積使能"
            Me.EditConfig_4.CName = "油箱容積"
            Me.CheckBox2.Text = "液位低禁止停機使能"
        Else
            Me.GroupBox1.Text = "Level Sensor(or Digital input 4)"
            Me.Label3.Text = "Input Type"
            Me.Label1.Text = "Curve Type"
            Me.Label2.Text = "Open Circuit Action"
            Me.EditConfig_1.CName = "Low Level(Shutdown)"
            Me.EditConfig_5.CName = "Low Warning Value"
            Me.EditConfig_2.CName = "Fuel Pump On"
            Me.EditConfig_3.CName = "Fuel Pump Off"
            Me.CheckBox1.Text = "Fuel Tank Capacity Enable "
            Me.EditConfig_4.CName = "Fuel Tank Capacity"
            Me.CheckBox2.Text = "Low Fuel Level Stop Inhibit"
        End If
    End Sub

    ''' <summary>
    ''' Fills the shared CurveDefine for the curve dialog. Indices 1, 4 and 5 mark a user curve and
    ''' pick its kind; any other index is not a user curve.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        CurveDefine.Curve_Caption = Common.TopLable.Text
        CurveDefine.Curve_Index = ComboBox1.SelectedIndex
        CurveDefine.Curve_Name = Me.ComboBox1.Text
        CurveDefine.Sensor_Type = _Sensor_Type.液位
        Select Case ComboBox1.SelectedIndex
            Case 1
                CurveDefine.Curve_User = True
                CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
            Case 4
                CurveDefine.Curve_User = True
                CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
            Case 5
                CurveDefine.Curve_User = True
                CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
            Case Else
                CurveDefine.Curve_User = False
        End Select

        Dim Frm_curve_4000N As Frm_curve_4000N = New Frm_curve_4000N()
        Frm_curve_4000N.ShowDialog()
        ' The dialog may change CurveDefine.Curve_Index, and that value becomes the new selection.
        ' The dialog is disposed only after this read.
        Me.ComboBox1.SelectedIndex = CurveDefine.Curve_Index
        Frm_curve_4000N.Dispose()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Indices 0, 6 and 7 disable both curve buttons; every other index enables them.
        If Me.ComboBox1.SelectedIndex = 0 Or Me.ComboBox1.SelectedIndex = 6 Or Me.ComboBox1.SelectedIndex = 7 Then
            Button1.Enabled = False
            Button2.Enabled = False
        Else
            Button1.Enabled = True
            Button2.Enabled = True
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Panel3 is usable only while CheckBox1 is checked.
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        ' Panel2 is disabled for input type 0 and enabled for any other index.
        If Me.ComboBox3.SelectedIndex = 0 Then
            Me.Panel2.Enabled = False
        Else
            Me.Panel2.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Swaps EditConfig_1's caption between the warning and shutdown forms in the current language.
    ''' The unchecked text matches the one set by Linguister.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If Common.Language = Common._Language.简体中文 Then
            If Me.CheckBox2.Checked Then
                Me.EditConfig_1.CName = "液位过低阈值(警告)"
            Else
                Me.EditConfig_1.CName = "液位过低阈值(停机)"
            End If
        ElseIf Common.Language = Common._Language.繁体中文 Then
            If Me.CheckBox2.Checked Then
                Me.EditConfig_1.CName = "液位過低閾值(警告)"
            Else
                Me.EditConfig_1.CName = "液位過低閾值(停機)"
            End If
        Else
            If Me.CheckBox2.Checked Then
                Me.EditConfig_1.CName = "Low Level(Warning)"
            Else
                Me.EditConfig_1.CName = "Low Level(Shutdown)"
            End If
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Only an OK result imports anything; on cancel, the tables and selection stay as they
        ' are.
        If Common.FrmSelectCurve.ShowDialog() = Windows.Forms.DialogResult.OK Then
            '对应曲线导入4000N
            If ComboBox1.SelectedIndex > 1 Then ComboBox1.SelectedIndex = 1
            '往4000N发送对应曲线(电阻8个)
            Dim i As Byte
            ' Eight points are copied. X, times ten, goes to entries 37 to 44, and Y goes to
            ' entries 45 to 52; for example, point 0 with X 12 stores 120 in entry 37. Before
            ' this, any curve index above 1 is forced to 1, the index Button1 treats as the user
            ' resistance curve.
            For i = 0 To 7
                '电阻点号的X值
                BigConfig_1101.ConfigList(37 + i).IndataValue = Common.selectCurve.PointXY(i).X * 10
                '电阻点号的Y值
                BigConfig_1101.ConfigList(45 + i).IndataValue = Common.selectCurve.PointXY(i).Y
            Next
        End If
    End Sub
End Class
