''' <summary>
''' Edits a block of voltage settings held in BigConfig_1000.ConfigList, mapping three check boxes
''' and nine edit controls to fixed list indices. ReadValue copies list values into the controls and
''' WriteValue copies them back using the same index map, so both must change together. Loading
''' reads the values, closing writes them, and re-enabling the form does one or the other depending
''' on Define_9800N.ReadValueFlag. Each check box enables its own group box, and the rated voltage
''' is combined with four of the edit values to show each one as a percentage and a voltage.
''' </summary>
Public Class Frm_Mains_V
    ''' <summary>
    ''' Acts only when the form becomes enabled; disabling it does nothing. When ReadValueFlag is
    ''' true the controls are refreshed from the list, otherwise the current control values are
    ''' stored into it.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If Define_9800N.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes back on every close, so edits reach ConfigList even if the form is never re-enabled.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' Captions are set first, then the controls are filled from the list.
    ''' </summary>
    Private Sub Frm_Mains_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Call Linguister()
        Call ReadValue()
    End Sub

    ''' <summary>
    ''' Indices used: 1 rated value, 5/6/7 the check box labeled as the voltage transformer and its
    ''' two values, 8 and 12 the over and under flags, 9–11 and 13–15 the two setting triples. A
    ''' flag counts as checked only when it equals exactly 1.
    ''' </summary>
    Private Sub ReadValue()
        Try
            CheckBox1.Checked = IIf(BigConfig_1000.ConfigList(8).IndataValue = 1, True, False)
            CheckBox2.Checked = IIf(BigConfig_1000.ConfigList(12).IndataValue = 1, True, False)
            EditConfig_0.CValue = BigConfig_1000.ConfigList(1).IndataValue

            CheckBox3.Checked = IIf(BigConfig_1000.ConfigList(5).IndataValue = 1, True, False)
            EditConfig_8.CValue = BigConfig_1000.ConfigList(6).IndataValue
            EditConfig_7.CValue = BigConfig_1000.ConfigList(7).IndataValue

            EditConfig_1.CValue = BigConfig_1000.ConfigList(9).IndataValue
            EditConfig_2.CValue = BigConfig_1000.ConfigList(10).IndataValue
            EditConfig_3.CValue = BigConfig_1000.ConfigList(11).IndataValue

            EditConfig_4.CValue = BigConfig_1000.ConfigList(13).IndataValue
            EditConfig_5.CValue = BigConfig_1000.ConfigList(14).IndataValue
            EditConfig_6.CValue = BigConfig_1000.ConfigList(15).IndataValue

            ' The handlers are called directly because CheckedChanged does not fire when Checked
            ' is assigned the value it already has, which would leave the group boxes out of step
            ' with the loaded flags.
            CheckBox1_CheckedChanged(New Object, New EventArgs)
            CheckBox2_CheckedChanged(New Object, New EventArgs)
            CheckBox3_CheckedChanged(New Object, New EventArgs)
        Catch ex As Exception
            MsgBox(Me.Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors ReadValue with the same index map; a checked box is stored as 1 and an unchecked box
    ''' as 0.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_1000.ConfigList(8).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_1000.ConfigList(12).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            BigConfig_1000.ConfigList(1).IndataValue = EditConfig_0.CValue

            BigConfig_1000.ConfigList(5).IndataValue = IIf(CheckBox3.Checked, 1, 0)
            BigConfig_1000.ConfigList(6).IndataValue = EditConfig_8.CValue
            BigConfig_1000.ConfigList(7).IndataValue = EditConfig_7.CValue

            BigConfig_1000.ConfigList(9).IndataValue = EditConfig_1.CValue
            BigConfig_1000.ConfigList(10).IndataValue = EditConfig_2.CValue
            BigConfig_1000.ConfigList(11).IndataValue = EditConfig_3.CValue

            BigConfig_1000.ConfigList(13).IndataValue = EditConfig_4.CValue
            BigConfig_1000.ConfigList(14).IndataValue = EditConfig_5.CValue
            BigConfig_1000.ConfigList(15).IndataValue = EditConfig_6.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Any language other than simplified or traditional Chinese falls back to English.
    ''' EditConfig_1–3 and EditConfig_4–6 receive identical caption triples.
    ''' </summary>
    Public Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.SIMPLIFIED Then
            Me.GroupBox3.Text = "电压"
            Me.CheckBox1.Text = "过压"
            Me.CheckBox2.Text = "欠压"
            Me.EditConfig_0.CName = "额定电压"

            Me.CheckBox3.Text = "电压互感器"
            Me.EditConfig_8.CName = "初级电压"
            Me.EditConfig_7.CName = "次级电压"

            Me.EditConfig_1.CName = "设置值"
            Me.EditConfig_2.CName = "返回值"
            Me.EditConfig_3.CName = "延时值"

            Me.EditConfig_4.CName = "设置值"
            Me.EditConfig_5.CName = "返回值"
            Me.EditConfig_6.CName = "延时值"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TRADITIONAL Then
            Me.GroupBox3.Text = "電壓"
            Me.CheckBox1.Text = "過壓"
            Me.CheckBox2.Text = "欠壓"
            Me.EditConfig_0.CName = "額定電壓"

            Me.CheckBox3.Text = "電壓互感器"
            Me.EditConfig_8.CName = "初級電壓"
            Me.EditConfig_7.CName = "次級電壓"

            Me.EditConfig_1.CName = "設置值"
            Me.EditConfig_2.CName = "返回值"
            Me.EditConfig_3.CName = "延時值"

            Me.EditConfig_4.CName = "設置值"
            Me.EditConfig_5.CName = "返回值"
            Me.EditConfig_6.CName = "延時值"
        Else
            Me.GroupBox3.Text = "Voltage"
            Me.CheckBox1.Text = "Over Voltage"
            Me.CheckBox2.Text = "Under Voltage"
            Me.EditConfig_0.CName = "Rated Voltage"

            Me.CheckBox3.Text = "Voltage Transform(PT)"
            Me.EditConfig_8.CName = "PT Primary"
            Me.EditConfig_7.CName = "PT Secondary"

            Me.EditConfig_1.CName = "SetVal"
            Me.EditConfig_2.CName = "Return"
            Me.EditConfig_3.CName = "Delay"

            Me.EditConfig_4.CName = "SetVal"
            Me.EditConfig_5.CName = "Return"
            Me.EditConfig_6.CName = "Delay"
        End If
    End Sub
    ''' <summary>
    ''' Every displayed voltage depends on the rated value, so changing it refreshes all four set
    ''' and return displays. The edit value is read in tenths of a percent, e.g. rated 230 and value
    ''' 1100 show "110.0%(253.0V)", since 1100/10 = 110.0 and 230*1100/1000 = 253.0.
    ''' </summary>
    Private Sub EditConfig_0_CValueChange(ByVal sender As Object, ByVal e As EventArgs) Handles EditConfig_0.CValueChange
        Me.EditConfig_1.CView = Format(Me.EditConfig_1.CValue / 10, "0.0") + "%(" + Format((EditConfig_0.CValue * EditConfig_1.CValue) / 1000, "0.0") + "V)"
        Me.EditConfig_2.CView = Format(Me.EditConfig_2.CValue / 10, "0.0") + "%(" + Format((EditConfig_0.CValue * EditConfig_2.CValue) / 1000, "0.0") + "V)"
        Me.EditConfig_4.CView = Format(Me.EditConfig_4.CValue / 10, "0.0") + "%(" + Format((EditConfig_0.CValue * EditConfig_4.CValue) / 1000, "0.0") + "V)"
        Me.EditConfig_5.CView = Format(Me.EditConfig_5.CValue / 10, "0.0") + "%(" + Format((EditConfig_0.CValue * EditConfig_5.CValue) / 1000, "0.0") + "V)"
    End Sub

    ''' <summary>
    ''' These handlers refresh only their own control's display with the same formula; the delay
    ''' controls EditConfig_3 and EditConfig_6 get no derived display.
    ''' </summary>
    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As EventArgs) Handles EditConfig_1.CValueChange
        Me.EditConfig_1.CView = Format(Me.EditConfig_1.CValue / 10, "0.0") + "%(" + Format((EditConfig_0.CValue * EditConfig_1.CValue) / 1000, "0.0") + "V)"
    End Sub

    Private Sub EditConfig_2_CValueChange(ByVal sender As Object, ByVal e As EventArgs) Handles EditConfig_2.CValueChange
        Me.EditConfig_2.CView = Format(Me.EditConfig_2.CValue / 10, "0.0") + "%(" + Format((EditConfig_0.CValue * EditConfig_2.CValue) / 1000, "0.0") + "V)"
    End Sub

    Private Sub EditConfig_4_CValueChange(ByVal sender As Object, ByVal e As EventArgs) Handles EditConfig_4.CValueChange
        Me.EditConfig_4.CView = Format(Me.EditConfig_4.CValue / 10, "0.0") + "%(" + Format((EditConfig_0.CValue * EditConfig_4.CValue) / 1000, "0.0") + "V)"
    End Sub

    Private Sub EditConfig_5_CValueChange(ByVal sender As Object, ByVal e As EventArgs) Handles EditConfig_5.CValueChange
        Me.EditConfig_5.CView = Format(Me.EditConfig_5.CValue / 10, "0.0") + "%(" + Format((EditConfig_0.CValue * EditConfig_5.CValue) / 1000, "0.0") + "V)"
    End Sub

    ''' <summary>
    ''' Ties the group box's enabled state to the check box that is labeled as the voltage
    ''' transformer.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox3.CheckedChanged
        GroupBox4.Enabled = CheckBox3.Checked
    End Sub

    ''' <summary>
    ''' The over-voltage flag enables its group box.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox1.CheckedChanged
        GroupBox1.Enabled = CheckBox1.Checked
    End Sub

    ''' <summary>
    ''' The under-voltage flag enables its group box.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox2.CheckedChanged
        GroupBox2.Enabled = CheckBox2.Checked
    End Sub
End Class
