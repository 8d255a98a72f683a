''' <summary>
''' Presents twenty function slots, each a UC_PLC_Function control, and lets the user edit them
''' against shared configuration. On load it fills each slot's four drop-down lists and its captions
''' in the language picked by InitValue(1). ReadValue then unpacks each slot's 30-byte block of
''' PLC_Function_Data into list selections and a track bar value, and loads its display text from
''' Config_string. OK writes the controls back into the same bytes and strings through WriteValue
''' and SetStr before closing, while Cancel closes without writing. The lists must be filled before
''' ReadValue runs, because the stored numbers are used as list indexes.
''' </summary>
Public Class Frm_PLC_Function
    ''' <summary>
    ''' Filled in the load handler in slot order, so index i is function i+1 and its data starts at
    ''' byte i*30 of PLC_Function_Data. It is Nothing until the form has loaded.
    ''' </summary>
    Dim UC_Funs() As UC_PLC_Function
    ''' <summary>
    ''' 取消
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closes without calling WriteValue, so any edits made in the slots are dropped and
        ' PLC_Function_Data and Config_string keep their earlier values.
        Me.Close()
    End Sub
    ''' <summary>
    ''' 加载窗体
    ''' </summary>
    Private Sub Frm_PLC_Function_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The order here fixes the mapping that ReadValue and WriteValue use: UC_PLC_Function1 is
        ' index 0 and UC_PLC_Function20 is index 19. Both of those loops run from 0 to 19, so the
        ' array must keep exactly twenty entries.
        UC_Funs = New UC_PLC_Function() {UC_PLC_Function1, UC_PLC_Function2, UC_PLC_Function3, UC_PLC_Function4, UC_PLC_Function5, UC_PLC_Function6, UC_PLC_Function7, UC_PLC_Function8, UC_PLC_Function9, UC_PLC_Function10, UC_PLC_Function11, UC_PLC_Function12, UC_PLC_Function13, UC_PLC_Function14, UC_PLC_Function15, UC_PLC_Function16, UC_PLC_Function17, UC_PLC_Function18, UC_PLC_Function19, UC_PLC_Function20}
        Dim Futem As UC_PLC_Function
        For Each Futem In UC_Funs
            ' InitValue(1) picks the language for every slot: 0 gives simplified Chinese lists and
            ' captions, 2 gives traditional Chinese, and any other value falls to English. The
            ' same test is repeated below for the form's own captions, so the two choices must be
            ' kept in step.
            If InitValue(1) = 0 Then
                '中文
                Futem.ComboBox1.Items.Clear()
                ' Each list is cleared before filling so it holds one language set only. What gets
                ' stored is an item's position, so a saved value selects whatever item sits at
                ' that position in the active language's array.
                Futem.ComboBox1.Items.AddRange(ConfigControl.Input_C)

                Futem.ComboBox2.Items.Clear()
                Futem.ComboBox2.Items.AddRange(InputAv_C)

                Futem.ComboBox3.Items.Clear()
                Futem.ComboBox3.Items.AddRange(Action_C)

                Futem.ComboBox4.Items.Clear()
                Futem.ComboBox4.Items.AddRange(InputRanage_C)

                Futem.Label1.Text = "功能"
                Futem.Label2.Text = "极性"
                Futem.Label3.Text = "动作"
                Futem.Label4.Text = "报警"
                Futem.Label5.Text = "显示内容"
                Futem.Label6.Text = "延时"
            ElseIf InitValue(1) = 2 Then
                '台湾
                Futem.ComboBox1.Items.Clear()
                Futem.ComboBox1.Items.AddRange(ConfigControl.Input_TW)

                Futem.ComboBox2.Items.Clear()
                Futem.ComboBox2.Items.AddRange(InputAv_TW)

                Futem.ComboBox3.Items.Clear()
                Futem.ComboBox3.Items.AddRange(Action_TW)

                Futem.ComboBox4.Items.Clear()
                Futem.ComboBox4.Items.AddRange(InputRanage_TW)

                Futem.Label1.Text = "功能"
                Futem.Label2.Text = "極性"
                Futem.Label3.Text = "動作"
                Futem.Label4.Text = "報警"
                Futem.Label5.Text = "顯示內容"
                Futem.Label6.Text = "延時"

            Else
                ' Any InitValue(1) other than 0 or 2, for example 1 or 5, lands here and gets the
                ' English lists and captions.
                Futem.ComboBox1.Items.Clear()
                Futem.ComboBox1.Items.AddRange(ConfigControl.Input_E)

                Futem.ComboBox2.Items.Clear()
                Futem.ComboBox2.Items.AddRange(InputAv_E)

                Futem.ComboBox3.Items.Clear()
                Futem.ComboBox3.Items.AddRange(Action_E)

                Futem.ComboBox4.Items.Clear()
                Futem.ComboBox4.Items.AddRange(InputRanage_E)
                Futem.Label1.Text = "Function"
                Futem.Label2.Text = "Polarity"
                Futem.Label3.Text = "Action"
                Futem.Label4.Text = "Arming"
                Futem.Label5.Text = "LCD Display"
                Futem.Label6.Text = "Delay"

            End If

        Next

        ' The form title, tab captions and button captions use the same three-way choice. Each tab
        ' caption names the four slots it holds, 1-4 through 17-20.
        If InitValue(1) = 0 Then
            Me.Text = "功能函数"
            Me.TabPage1.Text = "功能函数1-4"
            Me.TabPage2.Text = "功能函数5-8"
            Me.TabPage3.Text = "功能函数9-12"
            Me.TabPage4.Text = "功能函数13-16"
            Me.TabPage5.Text = "功能函数17-20"
            Me.Button1.Text = "确定"
            Me.Button2.Text = "取消"
        ElseIf InitValue(1) = 2 Then
            Me.Text = "功能函數"
            Me.TabPage1.Text = "功能函數1-4"
            Me.TabPage2.Text = "功能函數5-8"
            Me.TabPage3.Text = "功能函數9-12"
            Me.TabPage4.Text = "功能函數13-16"
            Me.TabPage5.Text = "功能函數17-20"
            Me.Button1.Text = "確定"
            Me.Button2.Text = "取消"

        Else
            Me.Text = "Function"
            Me.TabPage1.Text = "PLC Function 1-4"
            Me.TabPage2.Text = "PLC Function 5-8"
            Me.TabPage3.Text = "PLC Function 9-12"
            Me.TabPage4.Text = "PLC Function 13-16"
            Me.TabPage5.Text = "PLC Function 17-20"
            Me.Button1.Text = "OK"
            Me.Button2.Text = "Cancel"
        End If

        ' Must run after the lists above are filled. Setting SelectedIndex to a stored number
        ' throws ArgumentOutOfRangeException when the list has fewer items than that number plus
        ' one.
        ReadValue()
    End Sub
    ''' <summary>
    ''' 读取值
    ''' </summary>
    Private Sub ReadValue()
        Dim i As Integer
        Dim j As Integer
        Dim strs As String = ""
        ' Each slot's fields are little-endian 16-bit pairs inside its 30-byte block: offsets 0-1
        ' for ComboBox1, 2-3 for ComboBox2, 4-5 for ComboBox4, 6-7 for ComboBox3 and 8-9 for
        ' TrackBar1. Bytes 10 to 29 of each block are neither read nor written by this form.
        For i = 0 To 19
            ' The value is the low byte plus the high byte times 256. For i = 2, bytes 60 and 61
            ' holding 5 and 1 give index 5 + 1*256 = 261.
            UC_Funs(i).ComboBox1.SelectedIndex = CInt(PLC_Function_Data(i * 30) + PLC_Function_Data(i * 30 + 1) * 256)
            UC_Funs(i).ComboBox2.SelectedIndex = CInt(PLC_Function_Data(i * 30 + 2) + PLC_Function_Data(i * 30 + 3) * 256)
            ' ComboBox3 reads offsets 6-7 and ComboBox4 reads 4-5, the reverse of their numbering.
            ' WriteValue uses the same swapped offsets, so the two methods must change together.
            UC_Funs(i).ComboBox3.SelectedIndex = CInt(PLC_Function_Data(i * 30 + 6) + PLC_Function_Data(i * 30 + 7) * 256)
            UC_Funs(i).ComboBox4.SelectedIndex = CInt(PLC_Function_Data(i * 30 + 4) + PLC_Function_Data(i * 30 + 5) * 256)
            ' TrackBar.Value throws ArgumentOutOfRangeException if the stored number lies outside
            ' the track bar's Minimum to Maximum range.
            UC_Funs(i).TrackBar1.Value = CInt(PLC_Function_Data(i * 30 + 8) + PLC_Function_Data(i * 30 + 9) * 256)
            strs = GetStr(i)
            ' Text that is empty or only spaces counts as unset, so the box shows the Info
            ' placeholder in gray instead. SetStr later recognises that placeholder and stores an
            ' empty string in its place.
            If Len(Trim(strs)) = 0 Then
                UC_Funs(i).TextBox1.Text = Info(ParaSet.info_Text.输入显示内容)
                UC_Funs(i).TextBox1.ForeColor = Color.FromArgb(124, 124, 124)
            Else
                ' Stored text is shown trimmed, so if the form is saved again without editing, the
                ' trimmed text is what SetStr writes back.
                UC_Funs(i).TextBox1.Text = Trim(strs)
                UC_Funs(i).TextBox1.ForeColor = Color.Black
            End If
        Next i
    End Sub

    ''' <summary>
    ''' 获取显示字符
    ''' </summary>
    Private Function GetStr(ByVal index As Byte) As String
        ' Maps slot index 0 to 19 onto the matching Config_string property, from 函数1显示字符串 to
        ' 函数20显示字符串. ReadValue passes its Integer loop counter into this Byte parameter, which
        ' fits because the counter never exceeds 19.
        Select Case index
            Case 0
                Return Config_string.函数1显示字符串
            Case 1
                Return Config_string.函数2显示字符串
            Case 2
                Return Config_string.函数3显示字符串
            Case 3
                Return Config_string.函数4显示字符串
            Case 4
                Return Config_string.函数5显示字符串
            Case 5
                Return Config_string.函数6显示字符串
            Case 6
                Return Config_string.函数7显示字符串
            Case 7
                Return Config_string.函数8显示字符串
            Case 8
                Return Config_string.函数9显示字符串
            Case 9
                Return Config_string.函数10显示字符串
            Case 10
                Return Config_string.函数11显示字符串
            Case 11
                Return Config_string.函数12显示字符串
            Case 12
                Return Config_string.函数13显示字符串
            Case 13
                Return Config_string.函数14显示字符串
            Case 14
                Return Config_string.函数15显示字符串
            Case 15
                Return Config_string.函数16显示字符串
            Case 16
                Return Config_string.函数17显示字符串
            Case 17
                Return Config_string.函数18显示字符串
            Case 18
                Return Config_string.函数19显示字符串
            Case 19
                Return Config_string.函数20显示字符串
            ' An index above 19 returns an empty string, which ReadValue treats the same as unset
            ' text.
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' 写入值
    ''' </summary>
    Private Sub WriteValue()
        Dim i As Integer
        Dim j As Integer
        ' Writes every slot back into the same offsets ReadValue used, then stores its display
        ' text. PLC_Function_Data is changed in place, and only through the OK button.
        For i = 0 To 19

            ' Each index is split into a low byte (And &HFF) and a high byte (shift right by 8).
            ' Index 261 becomes 5 and 1, which ReadValue rebuilds as 5 + 1*256.
            PLC_Function_Data(i * 30) = UC_Funs(i).ComboBox1.SelectedIndex And &HFF
            PLC_Function_Data(i * 30 + 1) = UC_Funs(i).ComboBox1.SelectedIndex >> 8
            PLC_Function_Data(i * 30 + 2) = UC_Funs(i).ComboBox2.SelectedIndex And &HFF
            PLC_Function_Data(i * 30 + 3) = UC_Funs(i).ComboBox2.SelectedIndex >> 8
            ' Offsets 6-7 for ComboBox3 and 4-5 for ComboBox4 mirror the swapped layout in
            ' ReadValue.
            PLC_Function_Data(i * 30 + 6) = UC_Funs(i).ComboBox3.SelectedIndex And &HFF
            PLC_Function_Data(i * 30 + 7) = UC_Funs(i).ComboBox3.SelectedIndex >> 8
            PLC_Function_Data(i * 30 + 4) = UC_Funs(i).ComboBox4.SelectedIndex And &HFF
            PLC_Function_Data(i * 30 + 5) = UC_Funs(i).ComboBox4.SelectedIndex >> 8
            ' The track bar value is split the same way: 300 becomes 300 And &HFF = 44 and 300 >>
            ' 8 = 1, and 44 + 1*256 gives 300 back.
            PLC_Function_Data(i * 30 + 8) = UC_Funs(i).TrackBar1.Value And &HFF
            PLC_Function_Data(i * 30 + 9) = UC_Funs(i).TrackBar1.Value >> 8
            ' The display text is saved per slot in the same pass, so the byte fields and the
            ' string for a slot are always written together.
            SetStr(i)
        Next
    End Sub
    ''' <summary>
    ''' 设置字符串
    ''' </summary>
    Private Sub SetStr(ByVal index As Integer)
        ' Index 0 to 19 selects which Config_string property receives this slot's text. Any other
        ' index matches no case and changes nothing.
        Select Case index
            Case 0
                ' Text that is empty or equal to the Info placeholder is stored as an empty
                ' string, so the gray prompt is never saved as display text. Any other text,
                ' including spaces only, is stored exactly as typed.
                If UC_Funs(index).TextBox1.Text = "" Or UC_Funs(index).TextBox1.Text = Info(ParaSet.info_Text.输入显示内容) Then
                    Config_string.函数1显示字符串 = ""
                Else
                    Config_string.函数1显示字符串 = UC_Funs(index).TextBox1.Text
                End If
            Case 1
                If UC_Funs(index).TextBox1.Text = "" Or UC_Funs(index).TextBox1.Text = Info(ParaSet.info_Text.输入显示内容) Then
                    Config_string.函数2显示字符串 = ""
                Else
                    Config_string.函数2显示字符串 = UC_Funs(index).TextBox1.Text
                End If
            Case 2
                If UC_Funs(index).TextBox1.Text = "" Or UC_Funs(index).TextBox1.Text = Info(ParaSet.info_Text.输入显示内容) Then
                    Config_string.函数3显示字符串 = ""
                Else
                    Config_string.函数3显示字符串 = UC_Funs(index).TextBox1.Text
                End If
            Case 3
                If UC_Funs(index).TextBox1.Text = "" Or UC_Funs(index).TextBox1.Text = Info(ParaSet.info_Text.输入显示内容) Then
                    Config_string.函数4显示字符串 = ""
                Else
                    Config_string.函数4显示字符串 = UC_Funs(index).TextBox1.Text
                End If
            Case 4
                If UC_Funs(index).TextBox1.Text = "" Or UC_Funs(index).TextBox1.Text = Info(ParaSet.info_Text.输入显示内容) Then
                    Config_string.函数5显示字符串 = ""
                Else
                    Config_string.函数5显示字符串 = UC_Funs(index).TextBox1.Text
                End If
            Case 5
                If UC_Funs(index).TextBox1.Text = "" Or UC_Funs(index).TextBox1.Text = Info(ParaSet.info_Text.输入显示内容) Then
                    Config_string.函数6显示字符串 = ""
                Else
                    Config_string.函数6显示字符串 = UC_Funs(index).TextBox1.Text
                End If
            Case 6
                If UC_Funs(index).TextBox1.Text = "" Or UC_Funs(index).TextBox1.Text = Info(ParaSet.info_Text.输入显示内容) Then
                    Config_string.函数7显示字符串 = ""
                Else
                    Config_string.函数7显示字符串 = UC_Funs(index).TextBox1.Text
                End If
            Case 7
                If UC_Funs(index).TextBox1.Text = "" Or UC_Funs(index).TextBox1.Text = Info(ParaSet.info_Text.输入显示内容) Then
                    Config_string.函数8显示字符串 = ""
                Else
                    Config_string.函数8显示字符串 = UC_Funs(index).TextBox1.Text
                End If
            Case 8
                If UC_Funs(index).TextBox1.Text = "" Or UC_Funs(index).TextBox1.Text = Info(ParaSet.info_Text.输入显示内容) Then
                    Config_string.函数9显示字符串 = ""
                Else
                    Config_string.函数9显示字符串 = UC_Funs(index).TextBox1.Text
                End If
            Case 9
                If UC_Funs(index).TextBox1.Text = "" Or UC_Funs(index).TextBox1.Text = Info(ParaSet.info_Text.输入显示内容) Then
                    Config_string.函数10显示字符串 = ""
                Else
                    Config_string.函数10显示字符串 = UC_Funs(index).TextBox1.Text
                End If
            Case 10
                If UC_Funs(index).TextBox1.Text = "" Or UC_Funs(index).TextBox1.Text = Info(ParaSet.info_Text.输入显示内容) Then
                    Config_string.函数11显示字符串 = ""
                Else
                    Config_string.函数11显示字符串 = UC_Funs(index).TextBox1.Text
                End If
            Case 11
                If UC_Funs(index).TextBox1.Text = "" Or UC_Funs(index).TextBox1.Text = Info(ParaSet.info_Text.输入显示内容) Then
                    Config_string.函数12显示字符串 = ""
                Else
                    Config_string.函数12显示字符串 = UC_Funs(index).TextBox1.Text
                End If
            Case 12
                If UC_Funs(index).TextBox1.Text = "" Or UC_Funs(index).TextBox1.Text = Info(ParaSet.info_Text.输入显示内容) Then
                    Config_string.函数13显示字符串 = ""
                Else
                    Config_string.函数13显示字符串 = UC_Funs(index).TextBox1.Text
                End If
            Case 13
                If UC_Funs(index).TextBox1.Text = "" Or UC_Funs(index).TextBox1.Text = Info(ParaSet.info_Text.输入显示内容) Then
                    Config_string.函数14显示字符串 = ""
                Else
                    Config_string.函数14显示字符串 = UC_Funs(index).TextBox1.Text
                End If
            Case 14
                If UC_Funs(index).TextBox1.Text = "" Or UC_Funs(index).TextBox1.Text = Info(ParaSet.info_Text.输入显示内容) Then
                    Config_string.函数15显示字符串 = ""
                Else
                    Config_string.函数15显示字符串 = UC_Funs(index).TextBox1.Text
                End If
            Case 15
                If UC_Funs(index).TextBox1.Text = "" Or UC_Funs(index).TextBox1.Text = Info(ParaSet.info_Text.输入显示内容) Then
                    Config_string.函数16显示字符串 = ""
                Else
                    Config_string.函数16显示字符串 = UC_Funs(index).TextBox1.Text
                End If
            Case 16
                If UC_Funs(index).TextBox1.Text = "" Or UC_Funs(index).TextBox1.Text = Info(ParaSet.info_Text.输入显示内容) Then
                    Config_string.函数17显示字符串 = ""
                Else
                    Config_string.函数17显示字符串 = UC_Funs(index).TextBox1.Text
                End If
            Case 17
                If UC_Funs(index).TextBox1.Text = "" Or UC_Funs(index).TextBox1.Text = Info(ParaSet.info_Text.输入显示内容) Then
                    Config_string.函数18显示字符串 = ""
                Else
                    Config_string.函数18显示字符串 = UC_Funs(index).TextBox1.Text
                End If
            Case 18
                If UC_Funs(index).TextBox1.Text = "" Or UC_Funs(index).TextBox1.Text = Info(ParaSet.info_Text.输入显示内容) Then
                    Config_string.函数19显示字符串 = ""
                Else
                    Config_string.函数19显示字符串 = UC_Funs(index).TextBox1.Text
                End If
            Case 19
                If UC_Funs(index).TextBox1.Text = "" Or UC_Funs(index).TextBox1.Text = Info(ParaSet.info_Text.输入显示内容) Then
                    Config_string.函数20显示字符串 = ""
                Else
                    Config_string.函数20显示字符串 = UC_Funs(index).TextBox1.Text
                End If
        End Select
    End Sub

    ''' <summary>
    ''' 确定
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Saves every slot into PLC_Function_Data and Config_string before closing. This form only
        ' updates those shared values and does not itself send them anywhere.
        WriteValue()
        Me.Close()
    End Sub
End Class
