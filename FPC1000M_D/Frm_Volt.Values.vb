' Moves the voltage screen's settings between two configuration lists and the screen's controls,
' and sets the screen's captions. ReadValue copies each IndataValue of BigConfig_2000 and
' BigConfig_4000T into a numeric editor, a check box or a combo box. WriteValue copies the same
' controls back to the same list positions, so the two methods must keep identical
' index-to-control pairs. Flags are stored as 1 or 0 and combo boxes as their selected index.
' Linguister changes only visible text, and the CheckedChanged handlers make some panels follow
' their check box, including when ReadValue sets Checked.
Imports NorleNix.My.Resources
Imports System.Drawing.Printing
Imports NorleNix
Partial Public Class Frm_Volt
    Inherits System.Windows.Forms.Form

    '将数据从PLC更新到界面
    Private Sub ReadValue()
        ' One Try covers the whole copy. If a stored value is outside a combo box's item range,
        ' that combo box keeps its selection and the rest of the screen still loads. A value of
        ' -1 only clears the selection and does not throw.
        Try
#Region "2000"
            ' Entries 0 to 2 of the 2000 list fill three numeric editors. Each later group follows
            ' list order: an enable flag, its numeric values, a combo index, then a second flag.
            ' The captions set in Linguister show which controls belong together.
            EditConfig_1.CValue = BigConfig_2000.ConfigList(0).IndataValue
            EditConfig_2.CValue = BigConfig_2000.ConfigList(1).IndataValue
            EditConfig_3.CValue = BigConfig_2000.ConfigList(2).IndataValue

            ' Only a stored value of exactly 1 ticks the box; 0, 2 or any other value leaves it
            ' unticked. WriteValue writes back only 1 or 0, so a stored 2 that is read here and
            ' saved again becomes 0. Setting Checked to a new value raises CheckedChanged, which
            ' is how Panel3 follows this flag on load.
            CheckBox1.Checked = IIf(BigConfig_2000.ConfigList(3).IndataValue = &H1, True, False)
            EditConfig_4.CValue = BigConfig_2000.ConfigList(4).IndataValue
            EditConfig_5.CValue = BigConfig_2000.ConfigList(5).IndataValue
            EditConfig_13.CValue = BigConfig_2000.ConfigList(6).IndataValue
            Common_FPC1000M_D.SetComboIndex(ComboBox1, BigConfig_2000.ConfigList(7).IndataValue)

            CheckBox2.Checked = IIf(BigConfig_2000.ConfigList(8).IndataValue = &H1, True, False)
            CheckBox3.Checked = IIf(BigConfig_2000.ConfigList(9).IndataValue = &H1, True, False)
            ' Editor numbers do not follow list order: entry 10 goes to EditConfig_7 and entry 11
            ' to EditConfig_6. The same crossing appears at entries 17/18 and 23/24, and entries
            ' 29 to 31 run EditConfig_19 down to EditConfig_17. WriteValue repeats each pairing
            ' exactly, and any change must be made in both methods.
            EditConfig_7.CValue = BigConfig_2000.ConfigList(10).IndataValue
            EditConfig_6.CValue = BigConfig_2000.ConfigList(11).IndataValue
            EditConfig_14.CValue = BigConfig_2000.ConfigList(12).IndataValue
            Common_FPC1000M_D.SetComboIndex(ComboBox2, BigConfig_2000.ConfigList(13).IndataValue)

            CheckBox4.Checked = IIf(BigConfig_2000.ConfigList(14).IndataValue = &H1, True, False)
            EditConfig_12.CValue = BigConfig_2000.ConfigList(15).IndataValue
            CheckBox5.Checked = IIf(BigConfig_2000.ConfigList(16).IndataValue = &H1, True, False)
            EditConfig_9.CValue = BigConfig_2000.ConfigList(17).IndataValue
            EditConfig_8.CValue = BigConfig_2000.ConfigList(18).IndataValue
            EditConfig_15.CValue = BigConfig_2000.ConfigList(19).IndataValue
            Common_FPC1000M_D.SetComboIndex(ComboBox3, BigConfig_2000.ConfigList(20).IndataValue)

            CheckBox6.Checked = IIf(BigConfig_2000.ConfigList(21).IndataValue = &H1, True, False)
            CheckBox7.Checked = IIf(BigConfig_2000.ConfigList(22).IndataValue = &H1, True, False)
            EditConfig_11.CValue = BigConfig_2000.ConfigList(23).IndataValue
            EditConfig_10.CValue = BigConfig_2000.ConfigList(24).IndataValue
            EditConfig_16.CValue = BigConfig_2000.ConfigList(25).IndataValue
            Common_FPC1000M_D.SetComboIndex(ComboBox4, BigConfig_2000.ConfigList(26).IndataValue)

            CheckBox8.Checked = IIf(BigConfig_2000.ConfigList(27).IndataValue = &H1, True, False)
            CheckBox13.Checked = IIf(BigConfig_2000.ConfigList(28).IndataValue = &H1, True, False)
            EditConfig_19.CValue = BigConfig_2000.ConfigList(29).IndataValue
            EditConfig_18.CValue = BigConfig_2000.ConfigList(30).IndataValue
            EditConfig_17.CValue = BigConfig_2000.ConfigList(31).IndataValue
            Common_FPC1000M_D.SetComboIndex(ComboBox7, BigConfig_2000.ConfigList(32).IndataValue)

            CheckBox14.Checked = IIf(BigConfig_2000.ConfigList(33).IndataValue = &H1, True, False)
            ' From entry 34 on, each group holds only a flag, a combo index and a second flag,
            ' with no numeric values.
            CheckBox9.Checked = IIf(BigConfig_2000.ConfigList(34).IndataValue = &H1, True, False)
            Common_FPC1000M_D.SetComboIndex(ComboBox5, BigConfig_2000.ConfigList(35).IndataValue)

            CheckBox10.Checked = IIf(BigConfig_2000.ConfigList(36).IndataValue = &H1, True, False)
            CheckBox11.Checked = IIf(BigConfig_2000.ConfigList(37).IndataValue = &H1, True, False)
            Common_FPC1000M_D.SetComboIndex(ComboBox6, BigConfig_2000.ConfigList(38).IndataValue)

            CheckBox12.Checked = IIf(BigConfig_2000.ConfigList(39).IndataValue = &H1, True, False)
            CheckBox15.Checked = IIf(BigConfig_2000.ConfigList(40).IndataValue = &H1, True, False)
            Common_FPC1000M_D.SetComboIndex(ComboBox8, BigConfig_2000.ConfigList(41).IndataValue)

            ' An exception on any line of the 2000 block skips every later line of the Try,
            ' including the whole 4000T block. In that case only the message box is shown.
            CheckBox16.Checked = IIf(BigConfig_2000.ConfigList(42).IndataValue = &H1, True, False)
#End Region

#Region "4000T"
            ' The 4000T list starts with six numeric values and then a combo index. Entries 12, 16
            ' and 21 are read by no control, and WriteValue does not write them either, so their
            ' contents are never shown or changed by this screen.
            EditConfig_38.CValue = BigConfig_4000T.ConfigList(0).IndataValue
            EditConfig_37.CValue = BigConfig_4000T.ConfigList(1).IndataValue
            EditConfig_21.CValue = BigConfig_4000T.ConfigList(2).IndataValue
            EditConfig_20.CValue = BigConfig_4000T.ConfigList(3).IndataValue
            EditConfig_22.CValue = BigConfig_4000T.ConfigList(4).IndataValue
            EditConfig_23.CValue = BigConfig_4000T.ConfigList(5).IndataValue
            Common_FPC1000M_D.SetComboIndex(ComboBox9, BigConfig_4000T.ConfigList(6).IndataValue)

            CheckBox17.Checked = IIf(BigConfig_4000T.ConfigList(7).IndataValue = &H1, True, False)
            EditConfig_36.CValue = BigConfig_4000T.ConfigList(8).IndataValue
            CheckBox31.Checked = IIf(BigConfig_4000T.ConfigList(9).IndataValue = &H1, True, False)
            EditConfig_35.CValue = BigConfig_4000T.ConfigList(10).IndataValue
            EditConfig_34.CValue = BigConfig_4000T.ConfigList(11).IndataValue

            CheckBox18.Checked = IIf(BigConfig_4000T.ConfigList(13).IndataValue = &H1, True, False)
            EditConfig_25.CValue = BigConfig_4000T.ConfigList(14).IndataValue
            EditConfig_24.CValue = BigConfig_4000T.ConfigList(15).IndataValue

            EditConfig_26.CValue = BigConfig_4000T.ConfigList(17).IndataValue
            CheckBox19.Checked = IIf(BigConfig_4000T.ConfigList(18).IndataValue = &H1, True, False)
            EditConfig_29.CValue = BigConfig_4000T.ConfigList(19).IndataValue
            EditConfig_28.CValue = BigConfig_4000T.ConfigList(20).IndataValue

            CheckBox20.Checked = IIf(BigConfig_4000T.ConfigList(22).IndataValue = &H1, True, False)
            EditConfig_30.CValue = BigConfig_4000T.ConfigList(23).IndataValue
            EditConfig_27.CValue = BigConfig_4000T.ConfigList(24).IndataValue
#End Region
        Catch ex As Exception
            ' The message names the form through its Text and does not show the exception.
            ' Controls filled before the failure keep their new values.
            MsgBox(Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    '将数据从界面更新到PLC
    Private Sub WriteValue()
        ' If a line throws, entries assigned above it keep their new values and entries below it
        ' keep their old ones, so the lists can be left partly updated.
        Try
#Region "2000"
            BigConfig_2000.ConfigList(0).IndataValue = EditConfig_1.CValue
            BigConfig_2000.ConfigList(1).IndataValue = EditConfig_2.CValue
            BigConfig_2000.ConfigList(2).IndataValue = EditConfig_3.CValue

            ' A ticked box becomes 1 and an unticked box becomes 0, which matches ReadValue's test
            ' for exactly 1.
            BigConfig_2000.ConfigList(3).IndataValue = IIf(CheckBox1.Checked = True, &H1, &H0)
            BigConfig_2000.ConfigList(4).IndataValue = EditConfig_4.CValue
            BigConfig_2000.ConfigList(5).IndataValue = EditConfig_5.CValue
            BigConfig_2000.ConfigList(6).IndataValue = EditConfig_13.CValue
            ' SelectedIndex is -1 when no item is selected, and that -1 is stored as it is.
            BigConfig_2000.ConfigList(7).IndataValue = ComboBox1.SelectedIndex

            BigConfig_2000.ConfigList(8).IndataValue = IIf(CheckBox2.Checked = True, &H1, &H0)
            BigConfig_2000.ConfigList(9).IndataValue = IIf(CheckBox3.Checked = True, &H1, &H0)
            BigConfig_2000.ConfigList(10).IndataValue = EditConfig_7.CValue
            BigConfig_2000.ConfigList(11).IndataValue = EditConfig_6.CValue
            BigConfig_2000.ConfigList(12).IndataValue = EditConfig_14.CValue
            BigConfig_2000.ConfigList(13).IndataValue = ComboBox2.SelectedIndex

            BigConfig_2000.ConfigList(14).IndataValue = IIf(CheckBox4.Checked = True, &H1, &H0)
            BigConfig_2000.ConfigList(15).IndataValue = EditConfig_12.CValue
            BigConfig_2000.ConfigList(16).IndataValue = IIf(CheckBox5.Checked = True, &H1, &H0)
            BigConfig_2000.ConfigList(17).IndataValue = EditConfig_9.CValue
            BigConfig_2000.ConfigList(18).IndataValue = EditConfig_8.CValue
            BigConfig_2000.ConfigList(19).IndataValue = EditConfig_15.CValue
            BigConfig_2000.ConfigList(20).IndataValue = ComboBox3.SelectedIndex

            BigConfig_2000.ConfigList(21).IndataValue = IIf(CheckBox6.Checked = True, &H1, &H0)
            BigConfig_2000.ConfigList(22).IndataValue = IIf(CheckBox7.Checked = True, &H1, &H0)
            BigConfig_2000.ConfigList(23).IndataValue = EditConfig_11.CValue
            BigConfig_2000.ConfigList(24).IndataValue = EditConfig_10.CValue
            BigConfig_2000.ConfigList(25).IndataValue = EditConfig_16.CValue
            BigConfig_2000.ConfigList(26).IndataValue = ComboBox4.SelectedIndex

            BigConfig_2000.ConfigList(27).IndataValue = IIf(CheckBox8.Checked = True, &H1, &H0)
            BigConfig_2000.ConfigList(28).IndataValue = IIf(CheckBox13.Checked = True, &H1, &H0)
            BigConfig_2000.ConfigList(29).IndataValue = EditConfig_19.CValue
            BigConfig_2000.ConfigList(30).IndataValue = EditConfig_18.CValue
            BigConfig_2000.ConfigList(31).IndataValue = EditConfig_17.CValue
            BigConfig_2000.ConfigList(32).IndataValue = ComboBox7.SelectedIndex

            BigConfig_2000.ConfigList(33).IndataValue = IIf(CheckBox14.Checked = True, &H1, &H0)
            BigConfig_2000.ConfigList(34).IndataValue = IIf(CheckBox9.Checked = True, &H1, &H0)
            BigConfig_2000.ConfigList(35).IndataValue = ComboBox5.SelectedIndex

            BigConfig_2000.ConfigList(36).IndataValue = IIf(CheckBox10.Checked = True, &H1, &H0)
            BigConfig_2000.ConfigList(37).IndataValue = IIf(CheckBox11.Checked = True, &H1, &H0)
            BigConfig_2000.ConfigList(38).IndataValue = ComboBox6.SelectedIndex

            BigConfig_2000.ConfigList(39).IndataValue = IIf(CheckBox12.Checked = True, &H1, &H0)
            BigConfig_2000.ConfigList(40).IndataValue = IIf(CheckBox15.Checked = True, &H1, &H0)
            BigConfig_2000.ConfigList(41).IndataValue = ComboBox8.SelectedIndex

            BigConfig_2000.ConfigList(42).IndataValue = IIf(CheckBox16.Checked = True, &H1, &H0)
#End Region

#Region "4000T"
            ' Indices follow ReadValue's 4000T block one for one, with the same gaps at 12, 16 and
            ' 21.
            BigConfig_4000T.ConfigList(0).IndataValue = EditConfig_38.CValue
            BigConfig_4000T.ConfigList(1).IndataValue = EditConfig_37.CValue
            BigConfig_4000T.ConfigList(2).IndataValue = EditConfig_21.CValue
            BigConfig_4000T.ConfigList(3).IndataValue = EditConfig_20.CValue
            BigConfig_4000T.ConfigList(4).IndataValue = EditConfig_22.CValue
            BigConfig_4000T.ConfigList(5).IndataValue = EditConfig_23.CValue
            BigConfig_4000T.ConfigList(6).IndataValue = ComboBox9.SelectedIndex

            BigConfig_4000T.ConfigList(7).IndataValue = IIf(CheckBox17.Checked = True, &H1, &H0)
            BigConfig_4000T.ConfigList(8).IndataValue = EditConfig_36.CValue
            BigConfig_4000T.ConfigList(9).IndataValue = IIf(CheckBox31.Checked = True, &H1, &H0)
            BigConfig_4000T.ConfigList(10).IndataValue = EditConfig_35.CValue
            BigConfig_4000T.ConfigList(11).IndataValue = EditConfig_34.CValue

            BigConfig_4000T.ConfigList(13).IndataValue = IIf(CheckBox18.Checked = True, &H1, &H0)
            BigConfig_4000T.ConfigList(14).IndataValue = EditConfig_25.CValue
            BigConfig_4000T.ConfigList(15).IndataValue = EditConfig_24.CValue

            BigConfig_4000T.ConfigList(17).IndataValue = EditConfig_26.CValue
            BigConfig_4000T.ConfigList(18).IndataValue = IIf(CheckBox19.Checked = True, &H1, &H0)
            BigConfig_4000T.ConfigList(19).IndataValue = EditConfig_29.CValue
            BigConfig_4000T.ConfigList(20).IndataValue = EditConfig_28.CValue

            BigConfig_4000T.ConfigList(22).IndataValue = IIf(CheckBox20.Checked = True, &H1, &H0)
            BigConfig_4000T.ConfigList(23).IndataValue = EditConfig_30.CValue
            BigConfig_4000T.ConfigList(24).IndataValue = EditConfig_27.CValue
#End Region
        Catch ex As Exception
            MsgBox(Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    '动态更新语言
    Public Sub Linguister()
        ' Common.Language picks one of three paths. SimpChinese sets Chinese captions, TradChinese
        ' sets nothing, and any other value sets English captions. With TradChinese, every caption
        ' keeps whatever text it held before the call, such as the designer text or an earlier
        ' language.
        If Common.Language = Common._Language.SimpChinese Then
            GroupBox6.Text = "交流电压"
            EditConfig_1.CName = "正常延时"
            EditConfig_2.CName = "异常延时"
            EditConfig_3.CName = "额定电压"
            CheckBox1.Text = "电压过高"
            EditConfig_4.CName = "设置值"
            EditConfig_5.CName = "返回值"
            EditConfig_13.CName = "延时值"
            Label1.Text = "报警类型"
            CheckBox2.Text = "振铃使能"
            CheckBox3.Text = "电压过低"
            EditConfig_7.CName = "设置值"
            EditConfig_6.CName = "返回值"
            EditConfig_14.CName = "延时值"
            Label2.Text = "报警类型"
            CheckBox4.Text = "振铃使能"


            ' The frequency groups repeat the voltage layout, and captions are assigned in the
            ' same order in which ReadValue fills the controls.
            EditConfig_12.CName = "额定频率"
            CheckBox5.Text = "频率过高"
            EditConfig_9.CName = "设置值"
            EditConfig_8.CName = "返回值"
            EditConfig_15.CName = "延时值"
            Label3.Text = "报警类型"
            CheckBox6.Text = "振铃使能"
            CheckBox7.Text = "频率过低"
            EditConfig_11.CName = "设置值"
            EditConfig_10.CName = "返回值"
            EditConfig_16.CName = "延时值"
            Label4.Text = "报警类型"
            CheckBox8.Text = "振铃使能"
            CheckBox13.Text = "电压不平衡"
            EditConfig_19.CName = "设置值"
            EditConfig_18.CName = "返回值"
            EditConfig_17.CName = "延时值"
            Label7.Text = "报警类型"
            CheckBox14.Text = "振铃使能"

            CheckBox9.Text = "逆相序"
            Label5.Text = "报警类型"
            CheckBox10.Text = "振铃使能"

            CheckBox11.Text = "断电检测"
            Label6.Text = "报警类型"
            CheckBox12.Text = "振铃使能"

            CheckBox15.Text = "缺相"
            Label8.Text = "报警类型"
            CheckBox16.Text = "振铃使能"

            ' These captions belong to the six editors that ReadValue fills from entries 0 to 5 of
            ' the 4000T list, in the same order.
            EditConfig_38.CName = "S1电压正常延时时间"
            EditConfig_37.CName = "S1电压异常延时时间"
            EditConfig_21.CName = "S2电压正常延时时间"
            EditConfig_20.CName = "S2电压异常延时时间"

            EditConfig_22.CName = "发电机组开机延时时间"
            EditConfig_23.CName = "发电机组停止延时时间"

            CheckBox17.Text = "逆相序监测使能"

            EditConfig_36.CName = "额定电压"
            CheckBox31.Text = "电压过高"
            EditConfig_35.CName = "设置值"
            EditConfig_34.CName = "返回值"

            CheckBox18.Text = "电压过低"
            EditConfig_25.CName = "设置值"
            EditConfig_24.CName = "返回值"

            EditConfig_26.CName = "额定频率"
            CheckBox19.Text = "过频使能"
            EditConfig_29.CName = "设置值"
            EditConfig_28.CName = "返回值"

            CheckBox20.Text = "欠频使能"
            EditConfig_30.CName = "设置值"
            EditConfig_27.CName = "返回值"

            GroupBox10.Text = "交流电压"
            Label9.Text = "主用设置"

        ElseIf Common.Language = Common._Language.TradChinese Then

        Else
            ' This branch runs for any language other than the two Chinese values. It sets the
            ' same controls, in the same order, as the SimpChinese branch, so a control added to
            ' one branch needs a matching line in the other.
            GroupBox6.Text = "AC"
            EditConfig_1.CName = "Available Delay"
            EditConfig_2.CName = "UnavailableDelay"
            EditConfig_3.CName = "Rated Voltage"

            CheckBox1.Text = "Over Volt"
            EditConfig_4.CName = "Set Value"
            EditConfig_5.CName = "Return"
            EditConfig_13.CName = "Delay"
            Label1.Text = "Action"
            CheckBox2.Text = "Ring Enable"

            CheckBox3.Text = "Under Volt"
            EditConfig_7.CName = "Set Value"
            EditConfig_6.CName = "Return"
            EditConfig_14.CName = "Delay"
            Label2.Text = "Action"
            CheckBox4.Text = "Ring Enable"


            EditConfig_12.CName = "Freq Rate"
            CheckBox5.Text = "Over Freq"
            EditConfig_9.CName = "Set Value"
            EditConfig_8.CName = "Return"
            EditConfig_15.CName = "Delay"
            Label3.Text = "Action"
            CheckBox6.Text = "Ring Enable"

            CheckBox7.Text = "Under Freq"
            EditConfig_11.CName = "Set Value"
            EditConfig_10.CName = "Return"
            EditConfig_16.CName = "Delay"
            Label4.Text = "Action"
            CheckBox8.Text = "Ring Enable"

            CheckBox13.Text = "Unbanlance"
            EditConfig_19.CName = "Set Value"
            EditConfig_18.CName = "Return"
            EditConfig_17.CName = "Delay"
            Label7.Text = "Action"
            CheckBox14.Text = "Ring Enable"

            CheckBox9.Text = "Reversed of Phase"
            Label5.Text = "Action"
            CheckBox10.Text = "Ring Enable"

            CheckBox11.Text = "No Volt"
            Label6.Text = "Action"
            CheckBox12.Text = "Ring Enable"

            CheckBox15.Text = "Phase Loss"
            Label8.Text = "Action"
            CheckBox16.Text = "Ring Enable"

            EditConfig_38.CName = "S1 Available Delay"
            EditConfig_37.CName = "S1 UnAvailable Delay"
            EditConfig_21.CName = "S2 Available Delay"
            EditConfig_20.CName = "S2 UnAvailable Delay"

            EditConfig_22.CName = "Gens Start Dealy"
            EditConfig_23.CName = "Gens Stop Dealy"

            CheckBox17.Text = "Phase Sequence Wrong"


            EditConfig_36.CName = "Rated Volt"
            CheckBox31.Text = "Over Volt"
            EditConfig_35.CName = "Set Value"
            EditConfig_34.CName = "Return"

            CheckBox18.Text = "Under Volt"
            EditConfig_25.CName = "Set Value"
            EditConfig_24.CName = "Return"


            EditConfig_26.CName = "Rated Frequ"
            CheckBox19.Text = "Over Frequ"
            EditConfig_29.CName = "Set Value"
            EditConfig_28.CName = "Return"

            CheckBox20.Text = "Under Frequ"
            EditConfig_30.CName = "Set Value"
            EditConfig_27.CName = "Return"

            GroupBox10.Text = "AC"
            Label9.Text = "Master Set"

        End If
    End Sub

    ''' <summary>
    ''' Panel3 and its child controls are enabled only while CheckBox1 is ticked, because a disabled
    ''' container disables its children. The handler also runs when ReadValue changes Checked, so
    ''' the panel matches the loaded flag. If the loaded value equals the current one, no event
    ''' fires and the panel keeps its present state.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    ''' <summary>
    ''' Panel4 follows CheckBox3, the flag at entry 9 of the 2000 list, in the same way.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel4.Enabled = CheckBox3.Checked
    End Sub

    ''' <summary>
    ''' Panel5 follows CheckBox5, the flag at entry 16 of the 2000 list.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        Panel5.Enabled = CheckBox5.Checked
    End Sub

    ''' <summary>
    ''' Panel6 follows CheckBox7, the flag at entry 22 of the 2000 list.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        Panel6.Enabled = CheckBox7.Checked
    End Sub

    ''' <summary>
    ''' Panel7 follows CheckBox9, the flag at entry 34 of the 2000 list.
    ''' </summary>
    Private Sub CheckBox9_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        Panel7.Enabled = CheckBox9.Checked
    End Sub

    ''' <summary>
    ''' Panel8 follows CheckBox11, the flag at entry 37 of the 2000 list.
    ''' </summary>
    Private Sub CheckBox11_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        Panel8.Enabled = CheckBox11.Checked
    End Sub
End Class
