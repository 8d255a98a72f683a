' A form for the level-sensor settings that keeps its controls in step with shared configuration
' lists. Entry 31 of BigConfig_1000 backs EditConfig_1, entry 83 holds the curve-type index, and
' entry 58 decides whether the group box can be edited. Values are read on load, written on close,
' and read or written whenever the form is re-enabled, depending on ReadValueFlag. The two buttons
' open dialogs that edit a curve through CurveDefine's shared fields or load one into
' BigConfig_1106.
Imports NorleNix.Common

Public Class Frm_LevelSensor

    ''' <summary>
    ''' On re-enable, ReadValueFlag picks the direction: true reloads the controls from the
    ''' configuration, false pushes the control values back. Disabling does nothing.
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
    ''' Closing always writes, so edits persist without a separate save step.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
       
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The items must exist before ReadValue assigns the stored index, or that assignment would
        ' fall into ReadValue's error box.
        Call AddComboItem(ComboBox1, Level_C, Level_TW, Level_E)
        Call Linguister()
        Call ReadValue()  
    End Sub

    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = BigConfig_1000.ConfigList(31).IndataValue
            ' The group is editable only when entry 58 equals 8; any other value locks it.
            If BigConfig_1000.ConfigList(58).IndataValue = 8 Then
                GroupBox1.Enabled = True
            Else
                GroupBox1.Enabled = False
            End If
            ' Assigning SelectedIndex raises SelectedIndexChanged, which sets the enabled state of
            ' the buttons and EditConfig_1.
            ComboBox1.SelectedIndex = BigConfig_1000.ConfigList(83).IndataValue
         
        Catch ex As Exception
            ' Any failure shows the form title with an error; values assigned before the failure
            ' stay in place.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' With nothing selected, -1 is not written.
            If ComboBox1.SelectedIndex >= 0 Then BigConfig_1000.ConfigList(83).IndataValue = ComboBox1.SelectedIndex
            ' Entry 31 is written after entry 83, so a failure on the index skips it.
            BigConfig_1000.ConfigList(31).IndataValue = EditConfig_1.CValue
          
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Public Sub Linguister()
        ' Any language other than Chinese or Taiwan falls through to English.
        If Language = _Language.Chinese Then
            GroupBox1.Text = "液位传感器(与开关量输入口共用一个输入口)"
            Label1.Text = "曲线类型"
            EditConfig_1.CName = "液位过低警告值"
            EditConfig_2.CName = "燃油泵开阈值"
            EditConfig_3.CName = "燃油泵关阈值"

            CheckBox1.Text = "油箱容积使能"
            EditConfig_4.CName = "油箱容积"

        ElseIf Language = _Language.Taiwan Then
            GroupBox1.Text = "液位傳感器(與開關量輸入口共用一個輸入口)"
            Label1.Text = "曲綫類型"
            EditConfig_1.CName = "液位過低警告值"
            EditConfig_2.CName = "燃油泵開閾值"
            EditConfig_3.CName = "燃油泵關閾值"

            CheckBox1.Text = "油箱容積使能"
            EditConfig_4.CName = "油箱容積"
         
        Else
            GroupBox1.Text = "Level Sensor (or Digital input)"
            Label1.Text = "Curve Type"
            EditConfig_1.CName = "Low Warning Value"
            EditConfig_2.CName = "Fuel Pump On"
            EditConfig_3.CName = "Fuel Pump Off"

            CheckBox1.Text = "Fuel Tank Capacity Enable "
            EditConfig_4.CName = "Fuel Tank Capacity"
           
        End If
    End Sub
   
    ''' <summary>
    ''' The current caption, index and name go to CurveDefine before the modal Frm_curve opens;
    ''' afterwards, whatever index the dialog left in Curve_Index is selected.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CurveDefine.Curve_Caption = GroupBox1.Text
        CurveDefine.Curve_Index = ComboBox1.SelectedIndex
        CurveDefine.Curve_Name = ComboBox1.Text
        CurveDefine.Curve_Type = _Curve_Type.液位
        ' Index 3 marks a user-defined resistance curve; other indices clear Curve_User and keep
        ' Curve_DefineName unchanged.
        Select Case ComboBox1.SelectedIndex
            Case 3
                CurveDefine.Curve_User = True
                CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
            Case Else
                CurveDefine.Curve_User = False
        End Select
        Dim f_CurveSet As New Frm_curve()
        f_CurveSet.ShowDialog()
        ' Reselecting raises SelectedIndexChanged again, refreshing which controls are enabled.
        ComboBox1.SelectedIndex = CurveDefine.Curve_Index
        f_CurveSet.Close()
        f_CurveSet.Dispose()
      
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Indices 0, 1 and 2 lock the curve buttons and EditConfig_1; index 3 or higher, and -1
        ' with nothing selected, unlock them.
        If ComboBox1.SelectedIndex = 0 Then
            Button1.Enabled = False
            Button2.Enabled = False
            EditConfig_1.Enabled = False
        ElseIf ComboBox1.SelectedIndex = 1 Or ComboBox1.SelectedIndex = 2 Then
            Button1.Enabled = False
            Button2.Enabled = False
            EditConfig_1.Enabled = False
        Else
            Button1.Enabled = True
            Button2.Enabled = True
            EditConfig_1.Enabled = True
        End If
    End Sub


    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Panel3 stays enabled only while the capacity checkbox is ticked.
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim i As Byte
        ' Only an OK result writes anything; any other result leaves the selection and
        ' BigConfig_1106 untouched.
        If FrmSelectCurve.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' A curve taken from file sets the selection to the user-defined index 3. Its eight
            ' points are then stored with X in entries 32-39 and Y in entries 40-47; for example,
            ' point 0 goes to 32 and 40, and point 7 to 39 and 47.
            If ComboBox1.SelectedIndex <> 3 Then
                ComboBox1.SelectedIndex = 3
            End If
            For i = 0 To 7
                BigConfig_1106.ConfigList(32 + i).IndataValue = selectCurve.PointXY(i).X
                BigConfig_1106.ConfigList(40 + i).IndataValue = selectCurve.PointXY(i).Y
            Next
        End If
    End Sub
End Class
