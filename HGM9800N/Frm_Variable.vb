' Edits one PLC variable expression of the form Z = x operator y, where x and y can each be
' another variable, a typed constant or an instrument reading. On load the form copies
' PLC_Variable.CurrentVar into the combo boxes. Choosing a source kind in ComboBox2 or ComboBox4
' rebuilds the matching value box, and edits to that box are remembered in LastSelect. Btn_OK
' writes the choices back into CurrentVar and builds its display text, while Btn_Cancel closes
' without writing. The IsLoad flag keeps the value-box handlers from touching LastSelect while
' Load is still filling the controls.
Imports NorleNix.Common

Public Class Frm_Variable
    ''' <summary>
    ''' The variable being edited, read from PLC_Variable.CurrentVar in Load and written by Btn_OK.
    ''' </summary>
    Dim CurrentVar As PLC_Variable
    ''' <summary>
    ''' False until Load finishes; the ComboBox1 and ComboBox5 change handlers exit while it is
    ''' False, so setting up the controls does not overwrite LastSelect.
    ''' </summary>
    Dim IsLoad As Boolean = False
    ''' <summary>
    ''' Only these digits, plus backspace, get through the KeyPress filters of the two value boxes,
    ''' so constants are typed as unsigned whole numbers.
    ''' </summary>
    Private Const charSet As String = "0123456789"
    ''' <summary>
    ''' Holds the last choice for each source kind, separately for x and y, so switching a kind away
    ''' and back restores it; for example picking X7, switching to a constant and back reselects X7.
    ''' </summary>
    Private Structure _LastSelect
        Public VarXIndex As Byte
        Public VarXConstValue As UInteger
        Public VarXMeasureIndex As UInt16
        Public VarYIndex As Byte
        Public VarYConstValue As UInteger
        Public VarYMeasureIndex As UInt16
    End Structure
    Private LastSelect As _LastSelect

    Private Sub Frm_Variable_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Linguister()
        ' Only the kind labels differ per language; the operator list comes from
        ' Str_Variable_Operator_C in every branch.
        If Language = _Language.C Then
            ComboBox3.Items.AddRange(PLC_Define.Str_Variable_Operator_C)
            ComboBox2.Items.Add("变量")
            ComboBox2.Items.Add("常量")
            ComboBox2.Items.Add("测量量")
            ComboBox4.Items.Add("变量")
            ComboBox4.Items.Add("常量")
            ComboBox4.Items.Add("测量量")
        ElseIf Language = _Language.TW Then
            ComboBox3.Items.AddRange(PLC_Define.Str_Variable_Operator_C)
            ComboBox2.Items.Add("變量")
            ComboBox2.Items.Add("常量")
            ComboBox2.Items.Add("測量量")
            ComboBox4.Items.Add("變量")
            ComboBox4.Items.Add("常量")
            ComboBox4.Items.Add("測量量")
        Else
            ComboBox3.Items.AddRange(PLC_Define.Str_Variable_Operator_C)
            ComboBox2.Items.Add("Variable")
            ComboBox2.Items.Add("Constant")
            ComboBox2.Items.Add("Instrument")
            ComboBox4.Items.Add("Variable")
            ComboBox4.Items.Add("Constant")
            ComboBox4.Items.Add("Instrument")
        End If

        ' CboName lists X1 to X40, so a stored VarIndex of 0 selects "X1".
        For i As Byte = 1 To 40
            Me.CboName.Items.Add("X" & i)
        Next


        CurrentVar = PLC_Variable.CurrentVar
        If PLC_Variable.CurrentVar Is Nothing = False Then
            CboName.SelectedIndex = CurrentVar.VarIndex
            ' Selecting the kind first runs ComboBox2_SelectedIndexChanged, which fills ComboBox1
            ' and selects the LastSelect default (all zero here). Only then can the stored index
            ' or constant below be applied, since setting SelectedIndex on an empty list would
            ' throw.
            ComboBox2.SelectedIndex = CByte(CurrentVar.VarXType)

            Select Case CByte(CurrentVar.VarXType)
                Case Variable_Type.变量
                    ComboBox1.SelectedIndex = CurrentVar.VarXVarIndex
                    ' LastSelect is seeded by hand because IsLoad is still False, so the ComboBox1
                    ' handler will not record the loaded value itself.
                    LastSelect.VarXIndex = ComboBox1.SelectedIndex
                Case Variable_Type.常量
                    ComboBox1.Text = CurrentVar.VarXConstValue
                    LastSelect.VarXConstValue = Val(ComboBox1.Text)
                Case Variable_Type.测量量
                    ComboBox1.SelectedIndex = CurrentVar.VarXMeasureIndex
                    LastSelect.VarXMeasureIndex = ComboBox1.SelectedIndex
            End Select


            ComboBox4.SelectedIndex = CByte(CurrentVar.VarYType)
            Select Case CByte(CurrentVar.VarYType)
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

            ' The stored operator code is used directly as the list position, so the operator list
            ' order must match those codes.
            ComboBox3.SelectedIndex = CByte(CurrentVar.VarOperate)


        End If
        ' From here on, edits in the value boxes update LastSelect.
        IsLoad = True

    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged

            Dim i As Byte
            ' The list position is cast straight to Variable_Type, so the three items added in
            ' Load must stay in the same order as those enum values.
            Select Case CType(ComboBox2.SelectedIndex, Variable_Type)
                Case Variable_Type.变量
                    ComboBox1.Items.Clear()
                    ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
                    For i = 1 To 40
                        ComboBox1.Items.Add("X" & i)
                    Next
                    ' Items are rebuilt on every switch, so the earlier selection is restored from
                    ' LastSelect rather than from the list.
                    ComboBox1.SelectedIndex = LastSelect.VarXIndex

                Case Variable_Type.常量
                    ComboBox1.Items.Clear()
                    ' Simple style makes the box a free-text field for the constant; the other two
                    ' kinds pick from a fixed list.
                    ComboBox1.DropDownStyle = ComboBoxStyle.Simple
                    ComboBox1.Text = LastSelect.VarXConstValue
                Case Variable_Type.测量量
                    ComboBox1.Items.Clear()
                    ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList

                    If Language = _Language.C Then
                        ' Only the position is stored, so a saved measure index picks the same
                        ' slot whichever language array is loaded.
                        ComboBox1.Items.AddRange(PLC_Define.Str_InstrumentBus_C)
                    ElseIf Language = _Language.TW Then
                        ComboBox1.Items.AddRange(PLC_Define.Str_InstrumentBus_TW)
                    Else
                        ComboBox1.Items.AddRange(PLC_Define.Str_InstrumentBus_E)
                    End If

                    ComboBox1.SelectedIndex = LastSelect.VarXMeasureIndex

            End Select

    End Sub

    ''' <summary>
    ''' Mirrors ComboBox2_SelectedIndexChanged for the y operand, filling ComboBox5 from the VarY
    ''' fields of LastSelect.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged

            Dim i As Byte
            Select Case CType(ComboBox4.SelectedIndex, Variable_Type)
                Case Variable_Type.变量
                    ComboBox5.Items.Clear()
                    ComboBox5.DropDownStyle = ComboBoxStyle.DropDownList
                    For i = 1 To 40
                        ComboBox5.Items.Add("X" & i)
                    Next
                    ComboBox5.SelectedIndex = LastSelect.VarYIndex


                Case Variable_Type.常量
                    ComboBox5.Items.Clear()
                    ComboBox5.DropDownStyle = ComboBoxStyle.Simple
                    ComboBox5.Text = LastSelect.VarYConstValue
                Case Variable_Type.测量量
                    ComboBox5.Items.Clear()
                    ComboBox5.DropDownStyle = ComboBoxStyle.DropDownList

                    If Language = _Language.C Then
                        ComboBox5.Items.AddRange(PLC_Define.Str_InstrumentBus_C)
                    ElseIf Language = _Language.TW Then
                        ComboBox5.Items.AddRange(PLC_Define.Str_InstrumentBus_TW)
                    Else
                        ComboBox5.Items.AddRange(PLC_Define.Str_InstrumentBus_E)
                    End If

                    ComboBox5.SelectedIndex = LastSelect.VarYMeasureIndex

            End Select

    End Sub


    ''' <summary>
    ''' Copies the form's choices into CurrentVar; only the field for the chosen kind is written, so
    ''' values of the other kinds keep whatever CurrentVar already held.
    ''' </summary>
    Private Sub Btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_OK.Click

        ' VarIndex is zero-based while the name is one-based; for example, index 2 stores "X3".
        CurrentVar.VarIndex = CboName.SelectedIndex
        CurrentVar.VarName = CboName.Text
        CurrentVar.VarOperate = CByte(ComboBox3.SelectedIndex)

        Select Case ComboBox2.SelectedIndex
            Case Variable_Type.变量
                CurrentVar.VarXType = Variable_Type.变量
                CurrentVar.VarXVarIndex = ComboBox1.SelectedIndex
            Case Variable_Type.常量
                CurrentVar.VarXType = Variable_Type.常量
                ' Val reads the digits typed; the TextChanged handler has already clamped the text
                ' to the UInteger range.
                CurrentVar.VarXConstValue = Val(ComboBox1.Text)
            Case Variable_Type.测量量
                CurrentVar.VarXType = Variable_Type.测量量
                CurrentVar.VarXMeasureIndex = ComboBox1.SelectedIndex
        End Select
        Select Case ComboBox4.SelectedIndex
            Case Variable_Type.变量
                CurrentVar.VarYType = Variable_Type.变量
                CurrentVar.VarYVarIndex = ComboBox5.SelectedIndex
            Case Variable_Type.常量
                CurrentVar.VarYType = Variable_Type.常量
                CurrentVar.VarYConstValue = Val(ComboBox5.Text)
            Case Variable_Type.测量量
                CurrentVar.VarYType = Variable_Type.测量量
                CurrentVar.VarYMeasureIndex = ComboBox5.SelectedIndex
        End Select

        ' Builds the summary from the visible box texts. For name X3, x X1, y 5 and operator text
        ' op, the infix case gives "X3 = X1 op 5".
        Select Case CByte(CurrentVar.VarOperate)
            ' Operator indices 6 to 8 are shown as a two-argument call, for example "X3 =
            ' op(X1,5)".
            Case 6, 7, 8
                CurrentVar.Label2.Text = CurrentVar.VarName & " = " & ComboBox3.Text & "(" & ComboBox1.Text & "," & ComboBox5.Text & ")"
            ' Index 5 takes only x, so y is left out of the text: "X3 = op(X1)".
            Case 5
                CurrentVar.Label2.Text = CurrentVar.VarName & " = " & ComboBox3.Text & "(" & ComboBox1.Text & ")"
            Case Else
                CurrentVar.Label2.Text = CurrentVar.VarName & " = " & ComboBox1.Text & " " & ComboBox3.Text & " " & ComboBox5.Text
        End Select

        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles both TextChanged and SelectedIndexChanged, so typed constants and list picks are
    ''' both recorded in LastSelect for the kind currently shown in ComboBox2.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.TextChanged, ComboBox1.SelectedIndexChanged
        If Not IsLoad Then Exit Sub
        Select Case ComboBox2.SelectedIndex
            Case Variable_Type.变量
                LastSelect.VarXIndex = ComboBox1.SelectedIndex
            Case Variable_Type.常量
                ' An emptied constant box is reset to 0; setting Text raises TextChanged again,
                ' and that pass gets past this check.
                If ComboBox1.Text = "" Then ComboBox1.Text = 0
                ' Clamps to UInteger. Typing 5000000000 gives Val 5E9, which is above 4294967295,
                ' so the text becomes 4294967295 and the re-raised event stores that value.
                If Val(ComboBox1.Text) > UInt32.MaxValue Then ComboBox1.Text = UInt32.MaxValue
                LastSelect.VarXConstValue = Val(ComboBox1.Text)
            Case Variable_Type.测量量
                LastSelect.VarXMeasureIndex = ComboBox1.SelectedIndex
        End Select
    End Sub

    Private Sub ComboBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox1.KeyPress
        ' Any key that is neither a digit nor backspace is swallowed; ComboBox5 repeats the same
        ' check.
        If charSet.IndexOf(e.KeyChar) = -1 And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub

    Private Sub ComboBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox5.KeyPress
        If charSet.IndexOf(e.KeyChar) = -1 And e.KeyChar <> vbBack Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the ComboBox1 handler for the y operand, keyed on the kind in ComboBox4.
    ''' </summary>
    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.TextChanged, ComboBox5.SelectedIndexChanged
        If Not IsLoad Then Exit Sub
        Select Case ComboBox4.SelectedIndex
            Case Variable_Type.变量
                LastSelect.VarYIndex = ComboBox5.SelectedIndex
            Case Variable_Type.常量
                If ComboBox5.Text = "" Then ComboBox5.Text = 0
                If Val(ComboBox5.Text) > UInt32.MaxValue Then ComboBox5.Text = UInt32.MaxValue
                LastSelect.VarYConstValue = Val(ComboBox5.Text)
            Case Variable_Type.测量量
                LastSelect.VarYMeasureIndex = ComboBox5.SelectedIndex
        End Select
    End Sub

    ''' <summary>
    ''' Closes without touching CurrentVar, so nothing chosen on the form is kept.
    ''' </summary>
    Private Sub Btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sets the caption, field labels and button texts for the current Language: a simplified
    ''' Chinese set, a traditional Chinese set, and English for any other value.
    ''' </summary>
    Private Sub Linguister()

        If Language = _Language.C Then
            Me.Text = "变量"
            Me.Label1.Text = "变量名称(Z)"
            Me.Label3.Text = "变量名称(x)"
            Me.Label4.Text = "运算符"
            Me.Label5.Text = "变量名称(y)"
            Me.Btn_OK.Text = "确定"
            Me.Btn_Cancel.Text = "取消"
        ElseIf Language = _Language.TW Then
            Me.Text = "變量"
            Me.Label1.Text = "變量名稱(Z)"
            Me.Label3.Text = "變量名稱(x)"
            Me.Label4.Text = "運算符"
            Me.Label5.Text = "變量名稱(y)"
            Me.Btn_OK.Text = "確定"
            Me.Btn_Cancel.Text = "取消"
        Else
            Me.Text = "Variable"
            Me.Label1.Text = "Variable name(Z)"
            Me.Label3.Text = "Variable name(x)"
            Me.Label4.Text = "Operator"
            Me.Label5.Text = "Variable name(y)"
            Me.Btn_OK.Text = "OK"
            Me.Btn_Cancel.Text = "Cancel"
        End If

    End Sub


End Class
