' A Windows Forms page that moves battery-voltage settings between the shared list
' BigConfig_1200.ConfigList and this form's controls. On load it sets captions for the current
' language and copies list entries into four check boxes and thirteen edit controls. On close, or
' when the form is re-enabled with ReadValueFlag false, it copies the controls back into the same
' list slots. Each check box enables the panel holding its related values. The over- and
' under-voltage percentage fields also show a voltage derived from the rated-voltage field.
Imports NorleNix.Common

Public Class Frm_Engine_V


#Region "Commom Function And Sub"

    ''' <summary>
    ''' Re-enabling the form triggers a resync, and ReadValueFlag (held outside this form) sets the
    ''' direction: True refreshes the controls from the list, False pushes the controls into it.
    ''' Disabling the form does nothing here.
    ''' </summary>
    Private Sub Frm_Engine_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then

            If ReadValueFlag = True Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If

        End If
    End Sub


    ''' <summary>
    ''' Closing always writes the controls back, so edits made on this page reach the shared list
    ''' without a separate save step.
    ''' </summary>
    Private Sub Frm_Engine_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    Private Sub Frm_Engine_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '加载的时候调用语言选择
        Call Linguister()
        ' Linguister runs first so captions are in place before values arrive.
        Call ReadValue()
    End Sub

    '读取值
    Private Sub ReadValue()
        ' A flag stored as 1 checks its box and any other value clears it. An exception anywhere
        ' stops the remaining copies and only shows a message, so controls after the failing line
        ' keep their old values.
        Try

            '[0]电池过压警告(0-1)
            CheckBox0.Checked = IIf(BigConfig_1200.ConfigList(21).IndataValue = 1, True, False)
            CheckBox1.Checked = IIf(BigConfig_1200.ConfigList(25).IndataValue = 1, True, False)
            CheckBox2.Checked = IIf(BigConfig_1200.ConfigList(29).IndataValue = 1, True, False)
            CheckBox4.Checked = IIf(BigConfig_1200.ConfigList(39).IndataValue = 1, True, False)

            '[11]电池额定电压(0-60.0)
            EditConfig_11.CValue = BigConfig_1200.ConfigList(20).IndataValue
            '[12]电池过压警告预设值(0-200)
            EditConfig_12.CValue = BigConfig_1200.ConfigList(22).IndataValue
            '[13]电池过压警告返回值(0-200)
            EditConfig_13.CValue = BigConfig_1200.ConfigList(23).IndataValue
            '[14]电池过压警告延时(0-3600)
            EditConfig_14.CValue = BigConfig_1200.ConfigList(24).IndataValue
            '[15]电池欠压警告预设值(0-200)
            EditConfig_15.CValue = BigConfig_1200.ConfigList(26).IndataValue
            '[16]电池欠压警告返回值(0-200)
            EditConfig_16.CValue = BigConfig_1200.ConfigList(27).IndataValue
            '[17]电池欠压警告延时(0-3600)
            EditConfig_17.CValue = BigConfig_1200.ConfigList(28).IndataValue
            '[18]电池充电失败警告预设值(0-60.0)
            EditConfig_18.CValue = BigConfig_1200.ConfigList(30).IndataValue
            '[19]电池充电失败警告返回值(0-60.0)
            EditConfig_19.CValue = BigConfig_1200.ConfigList(31).IndataValue
            '[20]电池充电失败警告延时(0-3600)
            EditConfig_20.CValue = BigConfig_1200.ConfigList(32).IndataValue
            '[2]低电压开机值(0-60.0)
            EditConfig_2.CValue = BigConfig_1200.ConfigList(40).IndataValue
            '[3]低电压开机返回值(0-60.0)
            EditConfig_3.CValue = BigConfig_1200.ConfigList(41).IndataValue
            '[4]低电压开机延时(0-3600)
            EditConfig_1.CValue = BigConfig_1200.ConfigList(42).IndataValue

            ' Setting Checked to the value it already has raises no CheckedChanged event, so the
            ' handlers are called directly to make each panel's enabled state match the loaded
            ' flag.
            CheckBox0_CheckedChanged(New Object, New System.EventArgs)
            CheckBox1_CheckedChanged(New Object, New System.EventArgs)
            CheckBox2_CheckedChanged(New Object, New System.EventArgs)
            CheckBox4_CheckedChanged(New Object, New System.EventArgs)

        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    '写入值
    Private Sub WriteValue()
        ' WriteValue must use exactly the same list indices as ReadValue for every control, or a
        ' value read from one slot would be saved into another. Note that EditConfig_1 pairs with
        ' slot 42, after EditConfig_2 and EditConfig_3 at 40 and 41. Check boxes are written as 1
        ' or 0.
        Try


            '[0]电池过压警告(0-1)
            BigConfig_1200.ConfigList(21).IndataValue = IIf(CheckBox0.Checked = True, 1, 0)
            ' Values are written whether or not their panel is enabled, so disabled settings keep
            ' whatever the controls hold.
            BigConfig_1200.ConfigList(25).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            BigConfig_1200.ConfigList(29).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            BigConfig_1200.ConfigList(39).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)

            '[11]电池额定电压(0-60.0)
            BigConfig_1200.ConfigList(20).IndataValue = EditConfig_11.CValue
            '[12]电池过压警告预设值(0-200)
            BigConfig_1200.ConfigList(22).IndataValue = EditConfig_12.CValue
            '[13]电池过压警告返回值(0-200)
            BigConfig_1200.ConfigList(23).IndataValue = EditConfig_13.CValue
            '[14]电池过压警告延时(0-3600)
            BigConfig_1200.ConfigList(24).IndataValue = EditConfig_14.CValue
            '[15]电池欠压警告预设值(0-200)
            BigConfig_1200.ConfigList(26).IndataValue = EditConfig_15.CValue
            '[16]电池欠压警告返回值(0-200)
            BigConfig_1200.ConfigList(27).IndataValue = EditConfig_16.CValue
            '[17]电池欠压警告延时(0-3600)
            BigConfig_1200.ConfigList(28).IndataValue = EditConfig_17.CValue
            '[18]电池充电失败警告预设值(0-60.0)
            BigConfig_1200.ConfigList(30).IndataValue = EditConfig_18.CValue
            '[19]电池充电失败警告返回值(0-60.0)
            BigConfig_1200.ConfigList(31).IndataValue = EditConfig_19.CValue
            '[20]电池充电失败警告延时(0-3600)
            BigConfig_1200.ConfigList(32).IndataValue = EditConfig_20.CValue
            '[2]低电压开机值(0-60.0)
            BigConfig_1200.ConfigList(40).IndataValue = EditConfig_2.CValue
            '[3]低电压开机返回值(0-60.0)
            BigConfig_1200.ConfigList(41).IndataValue = EditConfig_3.CValue
            '[4]低电压开机延时(0-3600)
            BigConfig_1200.ConfigList(42).IndataValue = EditConfig_1.CValue

        Catch ex As Exception
            ' As in ReadValue, a failure stops the remaining writes, so the list may end up partly
            ' updated.
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Public, so it can be called again to relabel the form after the language changes. Any
    ''' language other than the two Chinese variants falls back to the English captions in Case
    ''' Else.
    ''' </summary>
    Public Sub Linguister()

        '语言选择
        Select Case NorleNix.Common.Language
            Case _Language.Chinese
                GroupBox0.Text = "电池电压"
                CheckBox0.Text = "电池过压警告"
                CheckBox1.Text = "电池欠压警告"
                CheckBox2.Text = "充电失败警告"
                CheckBox4.Text = "欠压开机使能"

                EditConfig_11.CName = "电池额定电压"
                ' The three setting groups reuse the same short captions; the check box that heads
                ' each panel is what tells them apart.
                EditConfig_12.CName = "设置值"
                EditConfig_13.CName = "返回值"
                EditConfig_14.CName = "延时值"

                EditConfig_15.CName = "设置值"
                EditConfig_16.CName = "返回值"
                EditConfig_17.CName = "延时值"

                EditConfig_18.CName = "设置值"
                EditConfig_19.CName = "返回值"
                EditConfig_20.CName = "延时值"

                EditConfig_2.CName = "开机值"
                EditConfig_3.CName = "停机值"
                EditConfig_1.CName = "延时值"

            Case _Language.Taiwan
                GroupBox0.Text = "電池電壓"
                CheckBox0.Text = "電池過壓警告"
                CheckBox1.Text = "電池欠壓警告"
                CheckBox2.Text = "充電失敗警告"
                CheckBox4.Text = "欠壓開機使能"

                EditConfig_11.CName = "電池額定電壓"
                EditConfig_12.CName = "設置值"
                EditConfig_13.CName = "返回值"
                EditConfig_14.CName = "延時值"

                EditConfig_15.CName = "設置值"
                EditConfig_16.CName = "返回值"
                EditConfig_17.CName = "延時值"

                EditConfig_18.CName = "設置值"
                EditConfig_19.CName = "返回值"
                EditConfig_20.CName = "延時值"

                EditConfig_2.CName = "開機值"
                EditConfig_3.CName = "停機值"
                EditConfig_1.CName = "延時值"
            Case Else
                GroupBox0.Text = "Plant Battery"
                CheckBox0.Text = "Battery High Voltage Warn"
                CheckBox1.Text = "Battery Low Voltage Warn"
                CheckBox2.Text = "Charge Alt Fail Warn"
                CheckBox4.Text = "Bat Low Volt Start"

                EditConfig_11.CName = "Rated Voltage"
                EditConfig_12.CName = "SetVal"
                EditConfig_13.CName = "Return"
                EditConfig_14.CName = "Delay"

                EditConfig_15.CName = "SetVal"
                EditConfig_16.CName = "Return"
                EditConfig_17.CName = "Delay"

                EditConfig_18.CName = "SetVal"
                EditConfig_19.CName = "Return"
                EditConfig_20.CName = "Delay"

                EditConfig_2.CName = "Start"
                EditConfig_3.CName = "Stop"
                EditConfig_1.CName = "Delay"
        End Select

    End Sub

    ''' <summary>
    ''' A change to the rated value invalidates every derived voltage, so all four percentage views
    ''' are rebuilt here. The delays and the charge-failure values have no derived view.
    ''' Multiplication binds tighter than \, so the product is integer-divided by 1000 and any
    ''' fraction is dropped. For example, a rated value of 240 with a percentage of 120 gives 28800
    ''' \ 1000 = 28, shown as "120%(28V)".
    ''' </summary>
    Private Sub EditConfig_11_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_11.CValueChange
        EditConfig_12.CView = EditConfig_12.CValue & "%(" & EditConfig_11.CValue * EditConfig_12.CValue \ 1000 & "V)"
        EditConfig_13.CView = EditConfig_13.CValue & "%(" & EditConfig_11.CValue * EditConfig_13.CValue \ 1000 & "V)"
        EditConfig_15.CView = EditConfig_15.CValue & "%(" & EditConfig_11.CValue * EditConfig_15.CValue \ 1000 & "V)"
        EditConfig_16.CView = EditConfig_16.CValue & "%(" & EditConfig_11.CValue * EditConfig_16.CValue \ 1000 & "V)"
    End Sub

    ''' <summary>
    ''' Only the changed field's view is rebuilt, using the current rated value; handlers 13, 15 and
    ''' 16 below follow the same formula.
    ''' </summary>
    Private Sub EditConfig_12_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_12.CValueChange
        EditConfig_12.CView = EditConfig_12.CValue & "%(" & EditConfig_11.CValue * EditConfig_12.CValue \ 1000 & "V)"
    End Sub

    Private Sub EditConfig_13_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_13.CValueChange
        EditConfig_13.CView = EditConfig_13.CValue & "%(" & EditConfig_11.CValue * EditConfig_13.CValue \ 1000 & "V)"
    End Sub

    Private Sub EditConfig_15_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_15.CValueChange
        EditConfig_15.CView = EditConfig_15.CValue & "%(" & EditConfig_11.CValue * EditConfig_15.CValue \ 1000 & "V)"
    End Sub

    Private Sub EditConfig_16_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_16.CValueChange
        EditConfig_16.CView = EditConfig_16.CValue & "%(" & EditConfig_11.CValue * EditConfig_16.CValue \ 1000 & "V)"
    End Sub

#End Region


#Region "Custom Function And Sub"


    ''' <summary>
    ''' Disabling a panel also disables every control inside it, which stops editing of that
    ''' warning's values while its flag is off.
    ''' </summary>
    Private Sub CheckBox0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox0.CheckedChanged
        Panel1.Enabled = CheckBox0.Checked
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel2.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel3.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel4.Enabled = CheckBox4.Checked
    End Sub

#End Region

End Class
