' Dialog that edits twenty PLC function entries, each shown in one UC_PLC_Function control with
' four drop-down lists, a track bar and a display-text box. On load it fills every control's lists
' and captions for the current Language. Then ReadValue decodes the shared
' Mod_PLCReadWrite.PLC_Function_Data buffer and the Config_string display texts into the controls.
' OK runs WriteValue, which encodes the controls back into the same buffer positions and texts
' before closing; Cancel closes without writing, so edits are discarded. Each entry owns a 30-byte
' block of the buffer, and only its first ten bytes are read or written here.
Imports System.Windows.Forms
Imports NorleNix.Common

Public Class Frm_PLC_Function
    ''' <summary>
    ''' Twenty controls in entry order: array position n selects the buffer block starting at byte n
    ''' * 30 and the n-th display string.
    ''' </summary>
    Private UC_Funs() As UC_PLC_Function
    ''' <summary>
    ''' Cancel closes without calling WriteValue, leaving the buffer and display strings as they
    ''' were when the dialog opened.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    Private Sub Frm_PLC_Function_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ReadValue and WriteValue index this array from 0 to 19, so it must hold twenty entries
        ' in this order; a missing or reordered control would shift which buffer block and display
        ' string each control shows.
        Me.UC_Funs = New UC_PLC_Function() {Me.UC_PLC_Function1, Me.UC_PLC_Function2, Me.UC_PLC_Function3, Me.UC_PLC_Function4, Me.UC_PLC_Function5, Me.UC_PLC_Function6, _
                                         Me.UC_PLC_Function7, Me.UC_PLC_Function8, Me.UC_PLC_Function9, Me.UC_PLC_Function10, Me.UC_PLC_Function11, Me.UC_PLC_Function12, _
                                         Me.UC_PLC_Function13, Me.UC_PLC_Function14, Me.UC_PLC_Function15, Me.UC_PLC_Function16, Me.UC_PLC_Function17, Me.UC_PLC_Function18, _
                                         Me.UC_PLC_Function19, Me.UC_PLC_Function20}


        ' Each list is cleared before refilling, so items are never duplicated. The buffer stores
        ' positions within these lists rather than text, so the three language arrays for a list
        ' need the same length and order for a stored value to mean the same choice in every
        ' language.
        For Each fun As UC_PLC_Function In UC_Funs
            If Language = _Language.SimpleChinese Then
                fun.ComboBox1.Items.Clear()
                fun.ComboBox1.Items.AddRange(ParaSet_9800N.Input_20_C)
                fun.ComboBox2.Items.Clear()
                fun.ComboBox2.Items.AddRange(ParaSet_9800N.InputAv_C)
                fun.ComboBox3.Items.Clear()
                fun.ComboBox3.Items.AddRange(ParaSet_9800N.Action_C)
                fun.ComboBox4.Items.Clear()
                fun.ComboBox4.Items.AddRange(ParaSet_9800N.InputRanage_C)
                fun.Label1.Text = "功能"
                fun.Label2.Text = "极性"
                fun.Label3.Text = "动作"
                fun.Label4.Text = "报警"
                fun.Label5.Text = "显示内容"
                fun.Label6.Text = "延时"

            ElseIf Language = _Language.TraditionalChinese Then
                fun.ComboBox1.Items.Clear()
                fun.ComboBox1.Items.AddRange(ParaSet_9800N.Input_20_TW)
                fun.ComboBox2.Items.Clear()
                fun.ComboBox2.Items.AddRange(ParaSet_9800N.InputAv_TW)
                fun.ComboBox3.Items.Clear()
                fun.ComboBox3.Items.AddRange(ParaSet_9800N.Action_TW)
                fun.ComboBox4.Items.Clear()
                fun.ComboBox4.Items.AddRange(ParaSet_9800N.InputRanage_TW)
                fun.Label1.Text = "功能"
                fun.Label2.Text = "極性"
                fun.Label3.Text = "動作"
                fun.Label4.Text = "報警"
                fun.Label5.Text = "顯示內容"
                fun.Label6.Text = "延時"
            Else
                fun.ComboBox1.Items.Clear()
                fun.ComboBox1.Items.AddRange(ParaSet_9800N.Input_20_E)
                fun.ComboBox2.Items.Clear()
                fun.ComboBox2.Items.AddRange(ParaSet_9800N.InputAv_E)
                fun.ComboBox3.Items.Clear()
                fun.ComboBox3.Items.AddRange(ParaSet_9800N.Action_E)
                fun.ComboBox4.Items.Clear()
                fun.ComboBox4.Items.AddRange(ParaSet_9800N.InputRanage_E)
                fun.Label1.Text = "Function"
                fun.Label2.Text = "Polarity"
                fun.Label3.Text = "Action"
                fun.Label4.Text = "Arming"
                fun.Label5.Text = "LCD Display"
                fun.Label6.Text = "Delay"
            End If
        Next

        ' Form title, tab captions and button captions follow the same three-way language choice
        ' as the entry controls.
        If Language = _Language.SimpleChinese Then
            Me.Text = "功能函数"
            Me.TabPage1.Text = "功能函数1-4"
            Me.TabPage2.Text = "功能函数5-8"
            Me.TabPage3.Text = "功能函数9-12"
            Me.TabPage4.Text = "功能函数13-16"
            Me.TabPage5.Text = "功能函数17-20"
            Me.Button1.Text = "确定"
            Me.Button2.Text = "取消"
        ElseIf Language = _Language.TraditionalChinese Then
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

        ' Must run after the lists are filled, because assigning a SelectedIndex that is not below
        ' the item count raises ArgumentOutOfRangeException; with empty lists, any stored value of
        ' 0 or more would fail.
        ReadValue()
    End Sub

    ''' <summary>
    ''' Copies the buffer and display strings into the controls, reading each value as a 16-bit
    ''' little-endian pair, low byte first.
    ''' </summary>
    Private Sub ReadValue()
        Dim index As Integer = 0
        Dim i As Integer = 0
        Dim str As String = ""
        For index = 0 To 19 Step 1

            ' Entry index 2 reads bytes 60 and 61. If they hold 5 and 0, the first list selects
            ' item 5; if they hold 4 and 1, it selects 4 + 1 * 256 = 260.
            Me.UC_Funs(index).ComboBox1.SelectedIndex = Mod_PLCReadWrite.PLC_Function_Data(index * 30) + (Mod_PLCReadWrite.PLC_Function_Data(index * 30 + 1)) * 256
            Me.UC_Funs(index).ComboBox2.SelectedIndex = Mod_PLCReadWrite.PLC_Function_Data(index * 30 + 2) + (Mod_PLCReadWrite.PLC_Function_Data(index * 30 + 3)) * 256
            ' ComboBox3 is read from offsets 6-7 and ComboBox4 from offsets 4-5. WriteValue uses
            ' the same crossed offsets, so any change to the layout must be made in both methods.
            Me.UC_Funs(index).ComboBox3.SelectedIndex = Mod_PLCReadWrite.PLC_Function_Data(index * 30 + 6) + (Mod_PLCReadWrite.PLC_Function_Data(index * 30 + 7)) * 256
            Me.UC_Funs(index).ComboBox4.SelectedIndex = Mod_PLCReadWrite.PLC_Function_Data(index * 30 + 4) + (Mod_PLCReadWrite.PLC_Function_Data(index * 30 + 5)) * 256
            ' A track-bar Value outside its Minimum-to-Maximum range raises
            ' ArgumentOutOfRangeException, so stored values must lie within the track bar's range.
            Me.UC_Funs(index).TrackBar1.Value = Mod_PLCReadWrite.PLC_Function_Data(index * 30 + 8) + (Mod_PLCReadWrite.PLC_Function_Data(index * 30 + 9)) * 256

            ' GetStr takes a Byte; the Integer index, 0 to 19, converts to it implicitly.
            str = GetStr(index)
            ' Blank or whitespace-only text is shown as the grey placeholder from Info, so the box
            ' is never empty. SetStr recognises that placeholder and stores an empty string for
            ' it.
            If Len(Trim(str)) = 0 Then
                Me.UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容)
                Me.UC_Funs(index).TextBox1.ForeColor = Color.FromArgb(124, 124, 124)
            Else
                ' Stored text is shown trimmed, so leading or trailing spaces saved earlier are
                ' dropped the next time WriteValue runs.
                Me.UC_Funs(index).TextBox1.Text = Trim(str)
                Me.UC_Funs(index).TextBox1.ForeColor = System.Drawing.Color.Black
            End If
        Next 'index

    End Sub
    ''' <summary>
    ''' Maps entry index 0-19 to the matching Config_string display field.
    ''' </summary>
    Private Function GetStr(ByVal index As Byte) As String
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
            ' Any other index yields an empty string, which ReadValue shows as the placeholder.
            Case Else
                Return ""
        End Select

    End Function
    ''' <summary>
    ''' Encodes each entry's selections into its 30-byte block, splitting every value into a low
    ''' byte and then a high byte, and saves the entry's display text. Bytes 10 to 29 of each block
    ''' keep their previous contents.
    ''' </summary>
    Private Sub WriteValue()
        Dim index As Integer = 0
        Dim i As Integer = 0
        For index = 0 To 19 Step 1

            ' Example: a SelectedIndex of 300 stores 300 And &HFF = 44 at the even offset and 300
            ' >> 8 = 1 at the odd offset; ReadValue rebuilds this as 44 + 1 * 256 = 300.
            Mod_PLCReadWrite.PLC_Function_Data(index * 30) = CType((Me.UC_Funs(index).ComboBox1.SelectedIndex And &HFF), Byte)
            Mod_PLCReadWrite.PLC_Function_Data(index * 30 + 1) = CType((Me.UC_Funs(index).ComboBox1.SelectedIndex >> 8), Byte)
            Mod_PLCReadWrite.PLC_Function_Data(index * 30 + 2) = CType((Me.UC_Funs(index).ComboBox2.SelectedIndex And &HFF), Byte)
            Mod_PLCReadWrite.PLC_Function_Data(index * 30 + 3) = CType((Me.UC_Funs(index).ComboBox2.SelectedIndex >> 8), Byte)
            Mod_PLCReadWrite.PLC_Function_Data(index * 30 + 6) = CType((Me.UC_Funs(index).ComboBox3.SelectedIndex And &HFF), Byte)
            Mod_PLCReadWrite.PLC_Function_Data(index * 30 + 7) = CType((Me.UC_Funs(index).ComboBox3.SelectedIndex >> 8), Byte)
            ' ComboBox4 goes to offsets 4-5, matching the crossed order in which ReadValue reads
            ' them.
            Mod_PLCReadWrite.PLC_Function_Data(index * 30 + 4) = CType((Me.UC_Funs(index).ComboBox4.SelectedIndex And &HFF), Byte)
            Mod_PLCReadWrite.PLC_Function_Data(index * 30 + 5) = CType((Me.UC_Funs(index).ComboBox4.SelectedIndex >> 8), Byte)
            ' The track-bar value uses offsets 8-9 with the same low-byte, high-byte split.
            Mod_PLCReadWrite.PLC_Function_Data(index * 30 + 8) = CType((Me.UC_Funs(index).TrackBar1.Value And &HFF), Byte)
            Mod_PLCReadWrite.PLC_Function_Data(index * 30 + 9) = CType((Me.UC_Funs(index).TrackBar1.Value >> 8), Byte)
            ' The text is saved inside the same loop, so if a later entry throws, earlier entries'
            ' bytes and strings have already been updated.
            SetStr(index)
        Next 'index
    End Sub
    ''' <summary>
    ''' Writes one entry's text box into its Config_string field; an index outside 0 to 19 matches
    ''' no case and changes nothing.
    ''' </summary>
    Private Sub SetStr(ByVal index As Integer)
        Select Case index
            Case 0
                ' Empty text, or text equal to the placeholder, is stored as an empty string, so
                ' the placeholder wording is never saved. Whitespace-only text is saved as typed
                ' but reloads as the placeholder because ReadValue trims it.
                If Me.UC_Funs(index).TextBox1.Text = "" Or Me.UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容) Then
                    Config_string.函数1显示字符串 = ""
                Else
                    Config_string.函数1显示字符串 = Me.UC_Funs(index).TextBox1.Text
                End If
            Case 1
                If Me.UC_Funs(index).TextBox1.Text = "" Or Me.UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容) Then
                    Config_string.函数2显示字符串 = ""
                Else
                    Config_string.函数2显示字符串 = Me.UC_Funs(index).TextBox1.Text
                End If
            Case 2
                If Me.UC_Funs(index).TextBox1.Text = "" Or Me.UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容) Then
                    Config_string.函数3显示字符串 = ""
                Else
                    Config_string.函数3显示字符串 = Me.UC_Funs(index).TextBox1.Text
                End If
            Case 3
                If Me.UC_Funs(index).TextBox1.Text = "" Or Me.UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容) Then
                    Config_string.函数4显示字符串 = ""
                Else
                    Config_string.函数4显示字符串 = Me.UC_Funs(index).TextBox1.Text
                End If
            Case 4
                If Me.UC_Funs(index).TextBox1.Text = "" Or Me.UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容) Then
                    Config_string.函数5显示字符串 = ""
                Else
                    Config_string.函数5显示字符串 = Me.UC_Funs(index).TextBox1.Text
                End If
            Case 5
                If Me.UC_Funs(index).TextBox1.Text = "" Or Me.UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容) Then
                    Config_string.函数6显示字符串 = ""
                Else
                    Config_string.函数6显示字符串 = Me.UC_Funs(index).TextBox1.Text
                End If
            Case 6
                If Me.UC_Funs(index).TextBox1.Text = "" Or Me.UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容) Then
                    Config_string.函数7显示字符串 = ""
                Else
                    Config_string.函数7显示字符串 = Me.UC_Funs(index).TextBox1.Text
                End If
            Case 7
                If Me.UC_Funs(index).TextBox1.Text = "" Or Me.UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容) Then
                    Config_string.函数8显示字符串 = ""
                Else
                    Config_string.函数8显示字符串 = Me.UC_Funs(index).TextBox1.Text
                End If
            Case 8
                If Me.UC_Funs(index).TextBox1.Text = "" Or Me.UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容) Then
                    Config_string.函数9显示字符串 = ""
                Else
                    Config_string.函数9显示字符串 = Me.UC_Funs(index).TextBox1.Text
                End If
            Case 9
                If Me.UC_Funs(index).TextBox1.Text = "" Or Me.UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容) Then
                    Config_string.函数10显示字符串 = ""
                Else
                    Config_string.函数10显示字符串 = Me.UC_Funs(index).TextBox1.Text
                End If
            Case 10
                If Me.UC_Funs(index).TextBox1.Text = "" Or Me.UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容) Then
                    Config_string.函数11显示字符串 = ""
                Else
                    Config_string.函数11显示字符串 = Me.UC_Funs(index).TextBox1.Text
                End If
            Case 11
                If Me.UC_Funs(index).TextBox1.Text = "" Or Me.UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容) Then
                    Config_string.函数12显示字符串 = ""
                Else
                    Config_string.函数12显示字符串 = Me.UC_Funs(index).TextBox1.Text
                End If
            Case 12
                If Me.UC_Funs(index).TextBox1.Text = "" Or Me.UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容) Then
                    Config_string.函数13显示字符串 = ""
                Else
                    Config_string.函数13显示字符串 = Me.UC_Funs(index).TextBox1.Text
                End If
            Case 13
                If Me.UC_Funs(index).TextBox1.Text = "" Or Me.UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容) Then
                    Config_string.函数14显示字符串 = ""
                Else
                    Config_string.函数14显示字符串 = Me.UC_Funs(index).TextBox1.Text
                End If
            Case 14
                If Me.UC_Funs(index).TextBox1.Text = "" Or Me.UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容) Then
                    Config_string.函数15显示字符串 = ""
                Else
                    Config_string.函数15显示字符串 = Me.UC_Funs(index).TextBox1.Text
                End If
            Case 15
                If Me.UC_Funs(index).TextBox1.Text = "" Or Me.UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容) Then
                    Config_string.函数16显示字符串 = ""
                Else
                    Config_string.函数16显示字符串 = Me.UC_Funs(index).TextBox1.Text
                End If
            Case 16
                If Me.UC_Funs(index).TextBox1.Text = "" Or Me.UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容) Then
                    Config_string.函数17显示字符串 = ""
                Else
                    Config_string.函数17显示字符串 = Me.UC_Funs(index).TextBox1.Text
                End If
            Case 17
                If Me.UC_Funs(index).TextBox1.Text = "" Or Me.UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容) Then
                    Config_string.函数18显示字符串 = ""
                Else
                    Config_string.函数18显示字符串 = Me.UC_Funs(index).TextBox1.Text
                End If
            Case 18
                If Me.UC_Funs(index).TextBox1.Text = "" Or Me.UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容) Then
                    Config_string.函数19显示字符串 = ""
                Else
                    Config_string.函数19显示字符串 = Me.UC_Funs(index).TextBox1.Text
                End If
            Case 19
                If Me.UC_Funs(index).TextBox1.Text = "" Or Me.UC_Funs(index).TextBox1.Text = Info(info_Text.输入显示内容) Then
                    Config_string.函数20显示字符串 = ""
                Else
                    Config_string.函数20显示字符串 = Me.UC_Funs(index).TextBox1.Text
                End If
        End Select
    End Sub

    ''' <summary>
    ''' OK writes all twenty entries and then closes; only this path updates the buffer and the
    ''' display strings.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        WriteValue()
        Me.Close()
    End Sub


End Class
