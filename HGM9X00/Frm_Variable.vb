''' <summary>
''' Edits one PLC variable of the form Z = f(x, y) in a dialog. Load copies PLC_Variable.CurrentVar
''' into the controls, and OK writes the choices back and rebuilds that object's Label2 text. Each
''' operand (x in ComboBox2/ComboBox1, y in ComboBox4/ComboBox5) is either a variable slot X1–X40,
''' an unsigned constant typed as digits, or an entry from a measurement list that depends on
''' language and model. Changing an operand's kind refills its value box from LastSelect, which the
''' value-box handlers keep current, so toggling kinds back restores the earlier value. All text
''' follows InitValue(1): 0 gives simplified Chinese, 2 traditional Chinese, and any other value
''' English.
''' </summary>
Public Class Frm_Variable
    ''' <summary>
    ''' Set from PLC_Variable.CurrentVar during load; Btn_OK_Click writes the edited settings into
    ''' it.
    ''' </summary>
    Dim CurrentVar As PLC_Variable
    ''' <summary>
    ''' Stays False until the end of load, and the ComboBox1/ComboBox5 change handlers return at
    ''' once while it is False, so load's own control updates do not overwrite LastSelect.
    ''' </summary>
    Private IsLoad As Boolean = False
    ''' <summary>
    ''' The only characters the KeyPress handlers let through, apart from backspace.
    ''' </summary>
    Const charSet As String = "0123456789"

    ''' <summary>
    ''' Remembers, per operand, the last value chosen for each of the three kinds, so switching a
    ''' kind away and back shows the earlier choice instead of a reset one.
    ''' </summary>
    Private Structure _LastSelect
        Dim VarXIndex As Byte
        Dim VarXConstValue As UInt32
        Dim VarXMeasureIndex As UInt16

        Dim VarYIndex As Byte
        Dim VarYConstValue As UInt32
        Dim VarYMeasureIndex As UInt16
    End Structure
    Dim LastSelect As _LastSelect

#Region "窗体装载"

    ''' <summary>
    ''' Items must be filled before the SelectedIndex assignments below, because setting an index
    ''' beyond the item count throws.
    ''' </summary>
    Private Sub Frm_Variable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Linguister()
        If InitValue(1) = 0 Then
            ComboBox3.Items.AddRange(Str_Variable_Operator_C)
            ComboBox2.Items.Add("变量")
            ComboBox2.Items.Add("常量")
            ComboBox2.Items.Add("测量量")
            ComboBox4.Items.Add("变量")
            ComboBox4.Items.Add("常量")
            ComboBox4.Items.Add("测量量")
        ElseIf InitValue(1) = 2 Then
            ComboBox3.Items.AddRange(Str_Variable_Operator_C)
            ComboBox2.Items.Add("變量")
            ComboBox2.Items.Add("常量")
            ComboBox2.Items.Add("測量量")
            ComboBox4.Items.Add("變量")
            ComboBox4.Items.Add("常量")
            ComboBox4.Items.Add("測量量")
        Else
            ComboBox3.Items.AddRange(Str_Variable_Operator_C)
            ComboBox2.Items.Add("Variable")
            ComboBox2.Items.Add("Constant")
            ComboBox2.Items.Add("Instrument")
            ComboBox4.Items.Add("Variable")
            ComboBox4.Items.Add("Constant")
            ComboBox4.Items.Add("Instrument")
        End If
        ' Forty target names; index 0 is X1, so VarIndex is a zero-based slot number.
        For i As Byte = 1 To 40
            CboName.Items.Add("X" & i)
        Next
        CurrentVar = PLC_Variable.CurrentVar
        If PLC_Variable.CurrentVar IsNot Nothing Then
            CboName.SelectedIndex = CurrentVar.VarIndex
            ' The stored type is used directly as an index, so the item order must match
            ' Variable_Type's order. Setting it fires ComboBox2's handler, which refills ComboBox1
            ' from LastSelect (still zero here). The Select below then applies the stored value,
            ' and since IsLoad is False, LastSelect has to be set by hand.
            ComboBox2.SelectedIndex = CurrentVar.VarXType
            Select Case CurrentVar.VarXType
                Case Variable_Type.变量
                    ComboBox1.SelectedIndex = CurrentVar.VarXVarIndex
                    LastSelect.VarXIndex = ComboBox1.SelectedIndex
                Case Variable_Type.常量
                    ComboBox1.Text = CurrentVar.VarXConstValue
                    LastSelect.VarXConstValue = Val(ComboBox1.Text)
                Case Variable_Type.测量量
                    ComboBox1.SelectedIndex = CurrentVar.VarXMeasureIndex
                    LastSelect.VarXMeasureIndex = ComboBox1.SelectedIndex
            End Select

            ComboBox4.SelectedIndex = CurrentVar.VarYType
            Select Case CurrentVar.VarYType
                Case Variable_Type.变量
                    ComboBox5.SelectedIndex = CurrentVar.VarYVarIndex
                    LastSelect.VarYIndex = ComboBox5.SelectedIndex
                Case Variable_Type.常量
                    ComboBox5.Text = CurrentVar.VarYConstValue
                    LastSelect.VarYConstValue = Val(ComboBox5.Text)
                Case Variable_Type.测量量
                    ComboBox5.SelectedIndex = CurrentVar.VarYMeasureIndex
                    LastSelect.VarYMeasureIndex = ComboBox5.SelectedIndex
            End Select
            ComboBox3.SelectedIndex = CurrentVar.VarOperate
        End If
        ' From here on, edits to the value boxes update LastSelect.
        IsLoad = True
    End Sub

#End Region

#Region "控件左侧选择一项"
    ''' <summary>
    ''' Rebuilds ComboBox1 for the chosen x kind: 0 lists X1–X40, 1 turns it into a free-text box
    ''' holding the last constant, 2 loads the measurement list.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Select Case ComboBox2.SelectedIndex
            Case 0
                ComboBox1.Items.Clear()
                ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
                For i As Byte = 1 To 40
                    ComboBox1.Items.Add("X" & i)
                Next
                ComboBox1.SelectedIndex = LastSelect.VarXIndex
            Case 1
                ComboBox1.Items.Clear()
                ' Simple style allows typing, which ComboBox1_KeyPress limits to digits.
                ComboBox1.DropDownStyle = ComboBoxStyle.Simple
                ComboBox1.Text = LastSelect.VarXConstValue
            Case 2
                ComboBox1.Items.Clear()
                ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
                ' The list depends on the language in InitValue(1) and on whether InitValue(0) is
                ' one of four model strings, which get the Bus variant of the list.
                If InitValue(1) = 0 Then
                    Select Case InitValue(0)
                        Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                            ComboBox1.Items.AddRange(Str_InstrumentBus_C)
                        Case Else
                            ComboBox1.Items.AddRange(Str_Instrument_C)
                    End Select
                ElseIf InitValue(1) = 2 Then
                    Select Case InitValue(0)
                        Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                            ComboBox1.Items.AddRange(Str_InstrumentBus_TW)
                        Case Else
                            ComboBox1.Items.AddRange(Str_Instrument_TW)
                    End Select
                Else
                    Select Case InitValue(0)
                        Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                            ComboBox1.Items.AddRange(Str_InstrumentBus_E)
                        Case Else
                            ComboBox1.Items.AddRange(Str_Instrument_E)
                    End Select

                End If
                ComboBox1.SelectedIndex = LastSelect.VarXMeasureIndex
        End Select
    End Sub

    ''' <summary>
    ''' Same rebuild as ComboBox2's handler, applied to ComboBox5 for the y operand.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        Select Case ComboBox4.SelectedIndex
            Case 0
                ComboBox5.Items.Clear()
                ComboBox5.DropDownStyle = ComboBoxStyle.DropDownList
                For i As Byte = 1 To 40
                    ComboBox5.Items.Add("X" & i)
                Next
                ComboBox5.SelectedIndex = LastSelect.VarYIndex
            Case 1
                ComboBox5.Items.Clear()
                ComboBox5.DropDownStyle = ComboBoxStyle.Simple
                ComboBox5.Text = LastSelect.VarYConstValue
            Case 2
                ComboBox5.Items.Clear()
                ComboBox5.DropDownStyle = ComboBoxStyle.DropDownList
                If InitValue(1) = 0 Then
                    Select Case InitValue(0)
                        Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                            ComboBox5.Items.AddRange(Str_InstrumentBus_C)
                        Case Else
                            ComboBox5.Items.AddRange(Str_Instrument_C)
                    End Select
                ElseIf InitValue(1) = 2 Then
                    Select Case InitValue(0)
                        Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                            ComboBox5.Items.AddRange(Str_InstrumentBus_TW)
                        Case Else
                            ComboBox5.Items.AddRange(Str_Instrument_TW)
                    End Select
                Else
                    Select Case InitValue(0)
                        Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                            ComboBox5.Items.AddRange(Str_InstrumentBus_E)
                        Case Else
                            ComboBox5.Items.AddRange(Str_Instrument_E)
                    End Select

                End If
                ComboBox5.SelectedIndex = LastSelect.VarYMeasureIndex
        End Select
    End Sub
#End Region

#Region "按钮操作"

    ''' <summary>
    ''' Combo indices map back to Variable_Type in the same order load relies on: 0 variable, 1
    ''' constant, 2 measurement.
    ''' </summary>
    Private Sub Btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_OK.Click
        CurrentVar.VarIndex = CboName.SelectedIndex
        CurrentVar.VarName = CboName.Text
        CurrentVar.VarOperate = ComboBox3.SelectedIndex
        Select Case ComboBox2.SelectedIndex
            Case 0
                CurrentVar.VarXType = Variable_Type.变量
                CurrentVar.VarXVarIndex = ComboBox1.SelectedIndex
            Case 1
                CurrentVar.VarXType = Variable_Type.常量
                ' Val yields a Double; the change handler has already clamped the text to the
                ' UInt32 range.
                CurrentVar.VarXConstValue = Val(ComboBox1.Text)
            Case 2
                CurrentVar.VarXType = Variable_Type.测量量
                CurrentVar.VarXMeasureIndex = ComboBox1.SelectedIndex
        End Select

        Select Case ComboBox4.SelectedIndex
            Case 0
                CurrentVar.VarYType = Variable_Type.变量
                CurrentVar.VarYVarIndex = ComboBox5.SelectedIndex
            Case 1
                CurrentVar.VarYType = Variable_Type.常量
                CurrentVar.VarYConstValue = Val(ComboBox5.Text)
            Case 2
                CurrentVar.VarYType = Variable_Type.测量量
                CurrentVar.VarYMeasureIndex = ComboBox5.SelectedIndex
        End Select
        ' Label2 gets a readable formula built from the visible texts, not from the stored
        ' indices. Max, min and average are written as two-argument calls, absolute value as a
        ' one-argument call on x, and any other operator infix; e.g. name X3, operator text + and
        ' operands X1 and 5 give "X3 = X1 + 5".
        Select Case CurrentVar.VarOperate
            Case Variable_Operator.最大, Variable_Operator.最小, Variable_Operator.平均值
                CurrentVar.Label2.Text = CurrentVar.VarName & " = " & ComboBox3.Text & "(" & ComboBox1.Text & "," & ComboBox5.Text & ")"
            Case Variable_Operator.绝对值
                CurrentVar.Label2.Text = CurrentVar.VarName & " = " & ComboBox3.Text & "(" & ComboBox1.Text & ")"
            Case Else
                CurrentVar.Label2.Text = CurrentVar.VarName & " = " & ComboBox1.Text & " " & ComboBox3.Text & " " & ComboBox5.Text
        End Select

        Me.Close()
    End Sub

    ''' <summary>
    ''' Wired to both TextChanged and SelectedIndexChanged, so typing a constant and picking a list
    ''' item both update the LastSelect field for the current x kind.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.TextChanged, ComboBox1.SelectedIndexChanged
        If IsLoad = False Then Exit Sub
        Select Case ComboBox2.SelectedIndex
            Case 0
                LastSelect.VarXIndex = ComboBox1.SelectedIndex
            Case 1
                If ComboBox1.Text = "" Then
                    ' An emptied constant becomes 0; assigning Text raises TextChanged again, and
                    ' that nested pass stores the 0.
                    ComboBox1.Text = 0
                End If
                ' Clamps oversized input: typing 9999999999 gives Val 9999999999 > 4294967295, so
                ' the text becomes 4294967295 before it is stored, keeping the conversion to
                ' UInt32 below from overflowing.
                If Val(ComboBox1.Text) > UInt32.MaxValue Then ComboBox1.Text = UInt32.MaxValue
                LastSelect.VarXConstValue = Val(ComboBox1.Text)
            Case 2
                LastSelect.VarXMeasureIndex = ComboBox1.SelectedIndex
        End Select
    End Sub

    Private Sub ComboBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox1.KeyPress
        ' Only the digits 0-9 and backspace are accepted from the keyboard, so a typed
        ' constant has no sign or decimal point.
        If charSet.IndexOf(e.KeyChar) = -1 And e.KeyChar() <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The y value box gets the same digits-and-backspace filter as ComboBox1.
    ''' </summary>
    Private Sub ComboBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox5.KeyPress
        If charSet.IndexOf(e.KeyChar) = -1 And e.KeyChar() <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Mirror of ComboBox1's handler for the y operand, keyed on ComboBox4's kind, with the same
    ''' empty-to-0 and UInt32 clamping.
    ''' </summary>
    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.TextChanged, ComboBox5.SelectedIndexChanged
        If IsLoad = False Then Exit Sub
        Select Case ComboBox4.SelectedIndex
            Case 0
                LastSelect.VarYIndex = ComboBox5.SelectedIndex
            Case 1
                If ComboBox5.Text = "" Then
                    ComboBox5.Text = 0
                End If
                If Val(ComboBox5.Text) > UInt32.MaxValue Then ComboBox5.Text = UInt32.MaxValue
                LastSelect.VarYConstValue = Val(ComboBox5.Text)
            Case 2
                LastSelect.VarYMeasureIndex = ComboBox5.SelectedIndex
        End Select
    End Sub

    ''' <summary>
    ''' Closes without writing to CurrentVar, so nothing entered in the dialog is kept.
    ''' </summary>
    Private Sub Btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancel.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Sets captions and button texts in the language picked by InitValue(1), using the same three
    ''' branches as the combo items in load.
    ''' </summary>
    Private Sub Linguister()
        If InitValue(1) = 0 Then
            Me.Text = "变量"
            Label1.Text = "变量名称(Z)"
            Label3.Text = "变量名称(x)"
            Label4.Text = "运算符"
            Label5.Text = "变量名称(y)"
            Btn_OK.Text = "确定"
            Btn_Cancel.Text = "取消"
        ElseIf InitValue(1) = 2 Then
            Me.Text = "變量"
            Label1.Text = "變量名稱(Z)"
            Label3.Text = "變量名稱(x)"
            Label4.Text = "運算符"
            Label5.Text = "變量名稱(y)"
            Btn_OK.Text = "確定"
            Btn_Cancel.Text = "取消"
        Else
            Me.Text = "Variable"
            Label1.Text = "Variable name(Z)"
            Label3.Text = "Variable name(x)"
            Label4.Text = "Operator"
            Label5.Text = "Variable name(y)"
            Btn_OK.Text = "OK"
            Btn_Cancel.Text = "Cancel"
        End If
    End Sub

#End Region
End Class
