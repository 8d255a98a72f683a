''' <summary>
''' Lets the user edit 40 custom display entries in the shared PLC_CustomDis_Data array, where each
''' entry uses a block of 42 values starting at index i * 42. On load the form localizes its
''' captions and fills each entry's data-type list, then ReadValue copies the array into the
''' controls. OK runs WriteValue to copy the controls back into the same array before closing.
''' Cancel closes without changing the array.
''' </summary>
Public Class Frm_PLC_CustomDis
    ''' <summary>
    ''' Position i is captioned entry i + 1 and owns data block i * 42. The array is filled in Load,
    ''' so ReadValue and WriteValue must not run before Load.
    ''' </summary>
    Dim UC_Funs() As UC_PLC_CustomDis
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closes without calling WriteValue, so any edits are discarded and PLC_CustomDis_Data
        ' keeps its earlier values.
        Me.Close()
    End Sub

    Private Sub Frm_PLC_Function_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On pages 2 to 4 the controls are listed in descending name order, and captions and data
        ' blocks follow this list rather than the control names. For example, position 10 is
        ' UC_PLC_CustomDis20, which is captioned entry 11 and bound to values 420 to 461.
        ' Reordering the list moves data between controls.
        UC_Funs = {UC_PLC_CustomDis1, UC_PLC_CustomDis2, UC_PLC_CustomDis3, UC_PLC_CustomDis4, UC_PLC_CustomDis5, _
                   UC_PLC_CustomDis6, UC_PLC_CustomDis7, UC_PLC_CustomDis8, UC_PLC_CustomDis9, UC_PLC_CustomDis10, _
                   UC_PLC_CustomDis20, UC_PLC_CustomDis19, UC_PLC_CustomDis18, UC_PLC_CustomDis17, UC_PLC_CustomDis16, _
                   UC_PLC_CustomDis15, UC_PLC_CustomDis14, UC_PLC_CustomDis13, UC_PLC_CustomDis12, UC_PLC_CustomDis11, _
                   UC_PLC_CustomDis30, UC_PLC_CustomDis29, UC_PLC_CustomDis28, UC_PLC_CustomDis27, UC_PLC_CustomDis26, _
                   UC_PLC_CustomDis25, UC_PLC_CustomDis24, UC_PLC_CustomDis23, UC_PLC_CustomDis22, UC_PLC_CustomDis21, _
                   UC_PLC_CustomDis40, UC_PLC_CustomDis39, UC_PLC_CustomDis38, UC_PLC_CustomDis37, UC_PLC_CustomDis36, _
                   UC_PLC_CustomDis35, UC_PLC_CustomDis34, UC_PLC_CustomDis33, UC_PLC_CustomDis32, UC_PLC_CustomDis31}

        Dim i As Integer
        For i = 0 To UC_Funs.Length - 1
            If NorleNix.Common.Language = NorleNix.Common._Language.CHN Then
                ' The list is cleared before the add, so it holds only the current language's data
                ' types.
                UC_Funs(i).ComboBox1.Items.Clear()
                UC_Funs(i).ComboBox1.Items.AddRange(PLC_Define.CustomDis_C)
                UC_Funs(i).CheckBox1.Text = "自定义显示 " & i + 1
                UC_Funs(i).Label1.Text = "数据类型"
            ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TW Then
                UC_Funs(i).ComboBox1.Items.Clear()
                UC_Funs(i).ComboBox1.Items.AddRange(PLC_Define.CustomDis_TW)
                UC_Funs(i).CheckBox1.Text = "自定義顯示 " & i + 1
                UC_Funs(i).Label1.Text = "數據類型"
            Else
                UC_Funs(i).ComboBox1.Items.Clear()
                UC_Funs(i).ComboBox1.Items.AddRange(PLC_Define.CustomDis_E)
                UC_Funs(i).CheckBox1.Text = "Custom Display " & i + 1
                UC_Funs(i).Label1.Text = "Data Type"
            End If
        Next

        If NorleNix.Common.Language = NorleNix.Common._Language.CHN Then
            Me.Text = "自定义显示"
            Me.TabPage1.Text = "自定义显示1-10"
            Me.TabPage2.Text = "自定义显示11-20"
            Me.TabPage3.Text = "自定义显示21-30"
            Me.TabPage4.Text = "自定义显示31-40"
            Me.Button1.Text = "确定"
            Me.Button2.Text = "取消"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TW Then
            Me.Text = "自定義顯示"
            Me.TabPage1.Text = "自定義顯示1-10"
            Me.TabPage2.Text = "自定義顯示11-20"
            Me.TabPage3.Text = "自定義顯示21-30"
            Me.TabPage4.Text = "自定義顯示31-40"
            Me.Button1.Text = "確定"
            Me.Button2.Text = "取消"
        Else
            Me.Text = "Custom Display"
            Me.TabPage1.Text = "Custom Display 1-10"
            Me.TabPage2.Text = "Custom Display 11-20"
            Me.TabPage3.Text = "Custom Display 21-30"
            Me.TabPage4.Text = "Custom Display 31-40"
            Me.Button1.Text = "OK"
            Me.Button2.Text = "Cancel"
        End If

        ' This call must come after the item fill above, because ReadValue sets
        ' ComboBox1.SelectedIndex, which needs the items to exist.
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim strtemp As String = ""
        ' Each block holds the enable flag at offset 0, list selections at offsets 1, 2 and 10,
        ' text from offset 3 with length 7, and text from offset 11 with length 31.
        For i = 0 To UC_Funs.Length - 1
            UC_Funs(i).CheckBox1.Checked = IIf(PLC_CustomDis_Data(i * 42 + 0) = 1, True, False)
            ' A stored value below -1, or not less than the item count, makes the SelectedIndex
            ' setter throw.
            UC_Funs(i).ComboBox1.SelectedIndex = PLC_CustomDis_Data(i * 42 + 1)
            UC_Funs(i).ComboBox3.SelectedIndex = PLC_CustomDis_Data(i * 42 + 2)
            UC_Funs(i).ComboBox2.SelectedIndex = PLC_CustomDis_Data(i * 42 + 10)

            strtemp = Common_9700.stringFromConfig_PLC(i * 42 + 3, PLC_CustomDis_Data, 7)
            ' Blank or all-space text shows the placeholder in grey. Real text is shown trimmed
            ' and in black.
            If Len(Trim(strtemp)) = 0 Then
                UC_Funs(i).TextBox1.Text = Common_9700.Info(ParaSet_9700.info_Text.单位)
                UC_Funs(i).TextBox1.ForeColor = Color.FromArgb(124, 124, 124)
            Else
                UC_Funs(i).TextBox1.Text = Trim(strtemp)
                UC_Funs(i).TextBox1.ForeColor = Color.Black
            End If

            strtemp = Common_9700.stringFromConfig_PLC(i * 42 + 11, PLC_CustomDis_Data, 31)
            If Len(Trim(strtemp)) = 0 Then
                UC_Funs(i).TextBox2.Text = Common_9700.Info(ParaSet_9700.info_Text.输入显示内容)
                UC_Funs(i).TextBox2.ForeColor = Color.FromArgb(124, 124, 124)
            Else
                UC_Funs(i).TextBox2.Text = Trim(strtemp)
                UC_Funs(i).TextBox2.ForeColor = Color.Black
            End If
        Next
    End Sub

    Private Sub WriteValue()
        Dim i As Integer = 0
        Dim j As Integer = 0
        For i = 0 To UC_Funs.Length - 1
            PLC_CustomDis_Data(i * 42 + 0) = IIf(UC_Funs(i).CheckBox1.Checked, 1, 0)
            PLC_CustomDis_Data(i * 42 + 1) = UC_Funs(i).ComboBox1.SelectedIndex
            PLC_CustomDis_Data(i * 42 + 2) = UC_Funs(i).ComboBox3.SelectedIndex
            PLC_CustomDis_Data(i * 42 + 10) = UC_Funs(i).ComboBox2.SelectedIndex

            ' Empty text, or text equal to the placeholder, is stored as an empty string, so the
            ' grey hint never enters the array. Text the user types that exactly matches the
            ' placeholder is also stored as empty.
            If UC_Funs(i).TextBox1.Text = "" Or UC_Funs(i).TextBox1.Text = Common_9700.Info(ParaSet_9700.info_Text.单位) Then
                Common_9700.string2Config_PLC("", i * 42 + 3, PLC_CustomDis_Data, 7)
            Else
                Common_9700.string2Config_PLC(UC_Funs(i).TextBox1.Text, i * 42 + 3, PLC_CustomDis_Data, 7)
            End If

            ' The display text follows the same rule, using length 31 from offset 11.
            If UC_Funs(i).TextBox2.Text = "" Or UC_Funs(i).TextBox2.Text = Common_9700.Info(ParaSet_9700.info_Text.输入显示内容) Then
                Common_9700.string2Config_PLC("", i * 42 + 11, PLC_CustomDis_Data, 31)
            Else
                Common_9700.string2Config_PLC(UC_Funs(i).TextBox2.Text, i * 42 + 11, PLC_CustomDis_Data, 31)
            End If
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        WriteValue()
        Me.Close()
    End Sub
End Class
