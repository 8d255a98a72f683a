' Loads and saves a table of PLC communication settings held in the shared byte buffer
' PLC_CommRT_Data, showing it as 20 rows of controls plus 40 extra numeric fields. The Load
' handler groups the designer controls into parallel arrays so index i of each array belongs to
' the same record, decodes each record into them, seeds LastSelect1 and LastSelect2 with the
' decoded values, then sets IsLoad. Button1 encodes the controls back into the same byte positions
' and closes, while Button2 closes without writing. The type-combo handler rebuilds a row's value
' combo when its type changes, and it stays idle until IsLoad is set at the end of Load.
Imports NorleNix.Common

Partial Public Class Frm_PLC_CommRT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Buffer layout read here and written by Button1_Click: 20 records of 14 bytes at offsets 0 to
    ''' 279, each with a 4-byte ID at +0, first type byte at +4, first value at +5 to +8, second
    ''' type byte at +9 and second value at +10 to +13, followed by 40 four-byte values at 280 to
    ''' 439. Multi-byte fields are little-endian.
    ''' </summary>
    Private Sub Frm_PLC_CommRT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each array lists controls in row order, and every loop below addresses them by the
        ' shared index i, so position i in IDs, type1, data1, type2 and data2 must belong to the
        ' same row.
        IDs = New NumericUpDown() {NumericUpDown1, NumericUpDown2, NumericUpDown3, NumericUpDown4, _
                                   NumericUpDown5, NumericUpDown6, NumericUpDown7, NumericUpDown8, _
                                   NumericUpDown9, NumericUpDown10, NumericUpDown11, NumericUpDown12, _
                                   NumericUpDown13, NumericUpDown14, NumericUpDown15, NumericUpDown16, _
                                   NumericUpDown17, NumericUpDown18, NumericUpDown19, NumericUpDown20}
        type1 = New ComboBox() {ComboBox2, ComboBox6, ComboBox10, ComboBox14, _
                               ComboBox18, ComboBox22, ComboBox26, ComboBox30, _
                               ComboBox34, ComboBox38, ComboBox42, ComboBox45, _
                               ComboBox49, ComboBox52, ComboBox55, ComboBox57, _
                               ComboBox59, ComboBox60, ComboBox61, ComboBox62}
        data1 = New ComboBox() {ComboBox1, ComboBox8, ComboBox12, ComboBox16, _
                                ComboBox20, ComboBox24, ComboBox28, ComboBox32, _
                                ComboBox36, ComboBox40, ComboBox65, ComboBox67, _
                                ComboBox69, ComboBox71, ComboBox73, ComboBox75, _
                                ComboBox77, ComboBox78, ComboBox79, ComboBox80}
        type2 = New ComboBox() {ComboBox4, ComboBox7, ComboBox11, ComboBox15, _
                               ComboBox19, ComboBox23, ComboBox27, ComboBox31, _
                               ComboBox35, ComboBox39, ComboBox47, ComboBox58, _
                               ComboBox63, ComboBox64, ComboBox66, ComboBox68, _
                               ComboBox70, ComboBox72, ComboBox74, ComboBox76}
        data2 = New ComboBox() {ComboBox3, ComboBox5, ComboBox9, ComboBox13, _
                                ComboBox17, ComboBox21, ComboBox25, ComboBox29, _
                                ComboBox33, ComboBox37, ComboBox41, ComboBox43, _
                                ComboBox44, ComboBox46, ComboBox48, ComboBox50, _
                                ComboBox51, ComboBox53, ComboBox54, ComboBox56}
        ' Array position, not control number, decides which four-byte slot a control shows:
        ' position k maps to bytes 280+4k to 283+4k.
        RIDs = New NumericUpDown() {NumericUpDown40, NumericUpDown38, NumericUpDown36, NumericUpDown34, _
                               NumericUpDown32, NumericUpDown30, NumericUpDown28, NumericUpDown26, _
                               NumericUpDown24, NumericUpDown22, NumericUpDown21, NumericUpDown23, _
                               NumericUpDown25, NumericUpDown27, NumericUpDown29, NumericUpDown31, _
                               NumericUpDown33, NumericUpDown35, NumericUpDown37, NumericUpDown39, _
                               NumericUpDown51, NumericUpDown52, NumericUpDown53, NumericUpDown54, _
                               NumericUpDown55, NumericUpDown56, NumericUpDown57, NumericUpDown58, _
                               NumericUpDown59, NumericUpDown60, NumericUpDown41, NumericUpDown42, _
                               NumericUpDown43, NumericUpDown44, NumericUpDown45, NumericUpDown46, _
                               NumericUpDown47, NumericUpDown48, NumericUpDown49, NumericUpDown50}
        ' Layout is suspended while up to 40 combos are cleared, refilled and restyled, and
        ' ResumeLayout applies it once at the end.
        Me.SuspendLayout()
        Dim i As Integer
        For i = 0 To 19

            ' Both type combos of a row get the same item list, so their indices select the same
            ' value kinds in the two Select Case blocks below.
            AddComboItem(type1(i), Str_VarType_C, Str_VarType_TW, Str_VarType_E)
            AddComboItem(type2(i), Str_VarType_C, Str_VarType_TW, Str_VarType_E)

            ' Rebuilds the ID from four little-endian bytes; e.g. for row 1, bytes 14 to 17
            ' holding 04 03 02 01 give 1*256^3 + 2*256^2 + 3*256 + 4 = 16909060.
            IDs(i).Value = PLC_CommRT_Data(i * 14 + 3) * 256 ^ 3 + PLC_CommRT_Data(i * 14 + 2) * 256 ^ 2 + PLC_CommRT_Data(i * 14 + 1) * 256 + PLC_CommRT_Data(i * 14)

            ' Assigning SelectedIndex raises the type combo's change handler, which returns at
            ' once because IsLoad is still False, so the value combo is filled directly below
            ' instead.
            type1(i).SelectedIndex = PLC_CommRT_Data(i * 14 + 4)

            ' Each case gives the value combo the style and content for its type and copies the
            ' decoded value into LastSelect1, so switching type later can restore it.
            Select Case type1(i).SelectedIndex

                ' Index into Str_XVar, stored in the single byte at +5.
                Case 0
                    data1(i).Items.Clear()
                    data1(i).DropDownStyle = ComboBoxStyle.DropDownList
                    data1(i).Items.AddRange(Str_XVar)
                    data1(i).SelectedIndex = PLC_CommRT_Data(i * 14 + 5)
                    LastSelect1(i).VarXIndex = data1(i).SelectedIndex

                ' Constant from four little-endian bytes +5 to +8, shown as editable text, so the
                ' combo uses Simple style instead of a fixed list.
                Case 1
                    data1(i).Items.Clear()
                    data1(i).DropDownStyle = ComboBoxStyle.Simple
                    data1(i).Text = PLC_CommRT_Data(i * 14 + 8) * 256 ^ 3 + PLC_CommRT_Data(i * 14 + 7) * 256 ^ 2 + PLC_CommRT_Data(i * 14 + 6) * 256 + PLC_CommRT_Data(i * 14 + 5)
                    LastSelect1(i).VarXConstValue = Val(data1(i).Text)

                ' Two-byte little-endian index into the list built by AddComboItem1.
                Case 2
                    data1(i).Items.Clear()
                    data1(i).DropDownStyle = ComboBoxStyle.DropDownList
                    AddComboItem1(data1(i), _
                                  Str_InstrumentBus_10_C, Str_InstrumentBus_10_TW, Str_InstrumentBus_10_E, _
                                  Str_InstrumentBus_20_C, Str_InstrumentBus_20_TW, Str_InstrumentBus_20_E)
                    data1(i).SelectedIndex = PLC_CommRT_Data(i * 14 + 6) * 256 + PLC_CommRT_Data(i * 14 + 5)
                    LastSelect1(i).VarXMeasureIndex = data1(i).SelectedIndex

                ' Parameter address from two bytes, +5 low and +6 high, shown as text; e.g. 0x34
                ' and 0x12 give 4660.
                Case 3
                    data1(i).Items.Clear()
                    data1(i).DropDownStyle = ComboBoxStyle.Simple
                    data1(i).Text = PLC_CommRT_Data(i * 14 + 6) * 256 + PLC_CommRT_Data(i * 14 + 5)
                    LastSelect1(i).VarXParameterAddress = Val(data1(i).Text)

                ' Two-byte index into the Str_CommRT list.
                Case 4
                    data1(i).Items.Clear()
                    data1(i).DropDownStyle = ComboBoxStyle.DropDownList

                    AddComboItem(data1(i), Str_CommRT, Str_CommRT, Str_CommRT)
                    data1(i).SelectedIndex = PLC_CommRT_Data(i * 14 + 6) * 256 + PLC_CommRT_Data(i * 14 + 5)
                    LastSelect1(i).VarXCommRTIndex = data1(i).SelectedIndex

            End Select


            ' The second half of the record mirrors the first with offsets shifted by 5: type at
            ' +9, value at +10 to +13, remembered in LastSelect2.
            type2(i).SelectedIndex = PLC_CommRT_Data(i * 14 + 9)

            Select Case type2(i).SelectedIndex

                Case 0
                    data2(i).Items.Clear()
                    data2(i).DropDownStyle = ComboBoxStyle.DropDownList
                    data2(i).Items.AddRange(Str_XVar)
                    data2(i).SelectedIndex = PLC_CommRT_Data(i * 14 + 10)
                    LastSelect2(i).VarXIndex = data2(i).SelectedIndex

                Case 1
                    data2(i).Items.Clear()
                    data2(i).DropDownStyle = ComboBoxStyle.Simple
                    data2(i).Text = PLC_CommRT_Data(i * 14 + 13) * 256 ^ 3 + PLC_CommRT_Data(i * 14 + 12) * 256 ^ 2 + PLC_CommRT_Data(i * 14 + 11) * 256 + PLC_CommRT_Data(i * 14 + 10)
                    LastSelect2(i).VarXConstValue = Val(data2(i).Text)

                Case 2
                    data2(i).Items.Clear()
                    data2(i).DropDownStyle = ComboBoxStyle.DropDownList
                    AddComboItem1(data2(i), _
                                  Str_InstrumentBus_10_C, Str_InstrumentBus_10_TW, Str_InstrumentBus_10_E, _
                                  Str_InstrumentBus_20_C, Str_InstrumentBus_20_TW, Str_InstrumentBus_20_E)
                    data2(i).SelectedIndex = PLC_CommRT_Data(i * 14 + 11) * 256 + PLC_CommRT_Data(i * 14 + 10)
                    LastSelect2(i).VarXMeasureIndex = data2(i).SelectedIndex

                Case 3
                    data2(i).Items.Clear()
                    data2(i).DropDownStyle = ComboBoxStyle.Simple
                    data2(i).Text = PLC_CommRT_Data(i * 14 + 11) * 256 + PLC_CommRT_Data(i * 14 + 10)
                    LastSelect2(i).VarXParameterAddress = Val(data2(i).Text)

                Case 4
                    data2(i).Items.Clear()
                    data2(i).DropDownStyle = ComboBoxStyle.DropDownList

                    AddComboItem(data2(i), Str_CommRT, Str_CommRT, Str_CommRT)
                    data2(i).SelectedIndex = PLC_CommRT_Data(i * 14 + 11) * 256 + PLC_CommRT_Data(i * 14 + 10)
                    LastSelect2(i).VarXCommRTIndex = data2(i).SelectedIndex

            End Select

        Next

        For i = 0 To 39
            ' Position 0 reads bytes 280 to 283 and position 39 reads bytes 436 to 439.
            RIDs(i).Value = PLC_CommRT_Data(i * 4 + 280 + 3) * 256 ^ 3 + PLC_CommRT_Data(i * 4 + 280 + 2) * 256 ^ 2 + PLC_CommRT_Data(i * 4 + 280 + 1) * 256 + PLC_CommRT_Data(i * 4 + 280)

        Next
        Me.ResumeLayout()

        ' IsLoad is set only after every row is filled, so from here on the type-change handler
        ' rebuilds value combos for user changes.
        Linguister()
        IsLoad = True
    End Sub

    ''' <summary>
    ''' Writes the controls back into PLC_CommRT_Data at the same offsets Load reads, then closes
    ''' the form; the buffer is changed in place and nothing here sends it anywhere.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i As Byte
        For i = 0 To 19

            ' The ID is split into little-endian bytes by shifting and masking each with &HFF, the
            ' inverse of the sum in Load.
            PLC_CommRT_Data(i * 14) = IDs(i).Value And &HFF
            PLC_CommRT_Data(i * 14 + 1) = (IDs(i).Value >> 8) And &HFF
            PLC_CommRT_Data(i * 14 + 2) = (IDs(i).Value >> 16) And &HFF
            PLC_CommRT_Data(i * 14 + 3) = (IDs(i).Value >> 24) And &HFF

            PLC_CommRT_Data(i * 14 + 4) = type1(i).SelectedIndex

            ' Value bytes a type does not use are written as zero, so a record keeps no bytes left
            ' over from a previous type.
            Select Case type1(i).SelectedIndex

                Case 0
                    PLC_CommRT_Data(i * 14 + 5) = data1(i).SelectedIndex
                    PLC_CommRT_Data(i * 14 + 6) = 0
                    PLC_CommRT_Data(i * 14 + 7) = 0
                    PLC_CommRT_Data(i * 14 + 8) = 0

                Case 1
                    ' Val takes the leading number of the typed text, giving 0 when there is none,
                    ' and the result is split into four little-endian bytes.
                    PLC_CommRT_Data(i * 14 + 5) = Val(data1(i).Text) And &HFF
                    PLC_CommRT_Data(i * 14 + 6) = (Val(data1(i).Text) >> 8) And &HFF
                    PLC_CommRT_Data(i * 14 + 7) = (Val(data1(i).Text) >> 16) And &HFF
                    PLC_CommRT_Data(i * 14 + 8) = (Val(data1(i).Text) >> 24) And &HFF

                Case 2
                    PLC_CommRT_Data(i * 14 + 5) = data1(i).SelectedIndex And &HFF
                    PLC_CommRT_Data(i * 14 + 6) = (data1(i).SelectedIndex >> 8) And &HFF
                    PLC_CommRT_Data(i * 14 + 7) = 0
                    PLC_CommRT_Data(i * 14 + 8) = 0

                Case 3
                    ' Only the low 16 bits of the typed address are kept; e.g. 70000 (0x11170) is
                    ' stored as 0x70, 0x11 and reads back in Load as 4464.
                    PLC_CommRT_Data(i * 14 + 5) = Val(data1(i).Text) And &HFF
                    PLC_CommRT_Data(i * 14 + 6) = (Val(data1(i).Text) >> 8) And &HFF
                    PLC_CommRT_Data(i * 14 + 7) = 0
                    PLC_CommRT_Data(i * 14 + 8) = 0

                Case 4
                    PLC_CommRT_Data(i * 14 + 5) = data1(i).SelectedIndex And &HFF
                    PLC_CommRT_Data(i * 14 + 6) = (data1(i).SelectedIndex >> 8) And &HFF
                    PLC_CommRT_Data(i * 14 + 7) = 0
                    PLC_CommRT_Data(i * 14 + 8) = 0
            End Select

            ' Second type and value, using the same encoding as the first at +9 to +13.
            PLC_CommRT_Data(i * 14 + 9) = type2(i).SelectedIndex

            Select Case type2(i).SelectedIndex

                Case 0
                    PLC_CommRT_Data(i * 14 + 10) = data2(i).SelectedIndex
                    PLC_CommRT_Data(i * 14 + 11) = 0
                    PLC_CommRT_Data(i * 14 + 12) = 0
                    PLC_CommRT_Data(i * 14 + 13) = 0

                Case 1
                    PLC_CommRT_Data(i * 14 + 10) = Val(data2(i).Text) And &HFF
                    PLC_CommRT_Data(i * 14 + 11) = (Val(data2(i).Text) >> 8) And &HFF
                    PLC_CommRT_Data(i * 14 + 12) = (Val(data2(i).Text) >> 16) And &HFF
                    PLC_CommRT_Data(i * 14 + 13) = (Val(data2(i).Text) >> 24) And &HFF

                Case 2
                    PLC_CommRT_Data(i * 14 + 10) = data2(i).SelectedIndex And &HFF
                    PLC_CommRT_Data(i * 14 + 11) = (data2(i).SelectedIndex >> 8) And &HFF
                    PLC_CommRT_Data(i * 14 + 12) = 0
                    PLC_CommRT_Data(i * 14 + 13) = 0

                Case 3
                    PLC_CommRT_Data(i * 14 + 10) = Val(data2(i).Text) And &HFF
                    PLC_CommRT_Data(i * 14 + 11) = (Val(data2(i).Text) >> 8) And &HFF
                    PLC_CommRT_Data(i * 14 + 12) = 0
                    PLC_CommRT_Data(i * 14 + 13) = 0

                Case 4
                    PLC_CommRT_Data(i * 14 + 10) = data2(i).SelectedIndex And &HFF
                    PLC_CommRT_Data(i * 14 + 11) = (data2(i).SelectedIndex >> 8) And &HFF
                    PLC_CommRT_Data(i * 14 + 12) = 0
                    PLC_CommRT_Data(i * 14 + 13) = 0
            End Select

        Next
        For i = 0 To 39
            ' Same slot mapping as Load: position k writes bytes 280+4k to 283+4k.
            PLC_CommRT_Data(i * 4 + 280) = RIDs(i).Value And &HFF
            PLC_CommRT_Data(i * 4 + 280 + 1) = (RIDs(i).Value >> 8) And &HFF
            PLC_CommRT_Data(i * 4 + 280 + 2) = (RIDs(i).Value >> 16) And &HFF
            PLC_CommRT_Data(i * 4 + 280 + 3) = (RIDs(i).Value >> 24) And &HFF
        Next
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without touching PLC_CommRT_Data, so edits made in the form are discarded.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Sets the window caption from the shared Language setting, using the English caption for any
    ''' value other than the two Chinese cases.
    ''' </summary>
    Private Sub Linguister()
        Select Case Language
            Case _Language.Chinese
                Me.Text = "通信量设置"
            Case _Language.SimpleChinese
                Me.Text = "通信量設置"
            Case Else
                Me.Text = "Communication"
        End Select
    End Sub
    ''' <summary>
    ''' Shared handler for all 20 first-type combos: it finds the row from the sender's position in
    ''' type1 and rebuilds that row's value combo for the new type.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
ComboBox62.SelectedIndexChanged, ComboBox60.SelectedIndexChanged, ComboBox55.SelectedIndexChanged, _
ComboBox52.SelectedIndexChanged, ComboBox49.SelectedIndexChanged, ComboBox45.SelectedIndexChanged, _
ComboBox42.SelectedIndexChanged, ComboBox61.SelectedIndexChanged, ComboBox59.SelectedIndexChanged, _
ComboBox57.SelectedIndexChanged, ComboBox26.SelectedIndexChanged, ComboBox22.SelectedIndexChanged, _
ComboBox18.SelectedIndexChanged, ComboBox14.SelectedIndexChanged, ComboBox10.SelectedIndexChanged, _
ComboBox6.SelectedIndexChanged, ComboBox34.SelectedIndexChanged, ComboBox30.SelectedIndexChanged, _
ComboBox2.SelectedIndexChanged, ComboBox38.SelectedIndexChanged
        ' Skips the calls raised while Load sets SelectedIndex, since LastSelect1 does not yet
        ' hold that row's decoded values then.
        If Not IsLoad Then Exit Sub
        Dim ex As ComboBox = CType(sender, ComboBox)
        ' Row index for data1 and LastSelect1; the combos wired to this handler are exactly the 20
        ' in type1, so the lookup finds a row.
        Dim i As Integer = Array.IndexOf(type1, ex)

        ' Restores the value held in LastSelect1 for the chosen type, not the current contents, so
        ' switching away and back returns the value Load decoded for that type.
        Select Case ex.SelectedIndex

            Case 0
                data1(i).Items.Clear()
                data1(i).DropDownStyle = ComboBoxStyle.DropDownList
                data1(i).Items.AddRange(Str_XVar)
                data1(i).SelectedIndex = LastSelect1(i).VarXIndex

            Case 1
                data1(i).Items.Clear()
                data1(i).DropDownStyle = ComboBoxStyle.Simple
                ' Constant and address are put back as text, which Button1 parses with Val when
                ' saving.
                data1(i).Text = LastSelect1(i).VarXConstValue

            Case 2
                data1(i).Items.Clear()
                data1(i).DropDownStyle = ComboBoxStyle.DropDownList
                AddComboItem1(data1(i), _
                              Str_InstrumentBus_10_C, Str_InstrumentBus_10_TW, Str_InstrumentBus_10_E, _
                              Str_InstrumentBus_20_C, Str_InstrumentBus_20_TW, Str_InstrumentBus_20_E)
                data1(i).SelectedIndex = LastSelect1(i).VarXMeasureIndex
            Case 3
                data1(i).Items.Clear()
                data1(i).DropDownStyle = ComboBoxStyle.Simple
                data1(i).Text = LastSelect1(i).VarXParameterAddress
            Case 4
                data1(i).Items.Clear()
                data1(i).DropDownStyle = ComboBoxStyle.DropDownList
                AddComboItem(data1(i), Str_CommRT, Str_CommRT, Str_CommRT)
                data1(i).SelectedIndex = LastSelect1(i).VarXCommRTIndex
        End Select
    End Sub
End Class
