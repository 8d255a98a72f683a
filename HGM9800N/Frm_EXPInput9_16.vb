' Edits eight rows of input settings, numbered 9 to 16 on screen, held in
' BigConfig_5000.ConfigList as 15-entry blocks starting at 2, 17, 32 and so on up to 107. In a
' block, offset 0 is the function list, offsets 1 to 3 are three more lists, 4 is the delay
' trackbar and 5 onward is the row's name text. Load fills the lists and calls ReadValue.
' WriteValue copies the page back on closing, or when the form is re-enabled if ReadValueFlag says
' so. A function other than index 0 hides the rest of its row, and JC_ITEM rejects a non-zero
' function another row already uses.
Option Explicit On
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports HGM9800N.Common_9800N
Imports HGM9800N.ParaSet_9800N

Public Class Frm_EXPInput9_16
    ' True when the last ReadValue stopped early; WriteValue then keeps the stored values.
    Private readValueFailed As Boolean
    ''' <summary>
    ''' Acts only when the form becomes enabled; disabling it does nothing. ReadValueFlag, which
    ''' this form never changes, picks the direction: true reloads the controls from the config,
    ''' false stores the current controls into it.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If

        End If

    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing writes the page into the config unless the last load stopped early, so edits
        ' are kept even when no EnabledChanged occurs.
        WriteValue()

    End Sub
    ''' <summary>
    ''' Runs in a fixed order: lists first, then captions, then values. ReadValue can then set
    ''' indexes on lists that already hold their items.
    ''' </summary>
    Private Sub Frm_Mains_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Each column of the eight rows shares one item set: function lists (2, 7, 12 and so on)
        ' get Input_20, offset-1 lists get InputAv, offset-3 lists get Action and offset-2 lists
        ' get InputRanage. The name lists ComboBox1, 6, 11 and so on get no items here; only their
        ' Text is used.
        AddComboItem(Me.ComboBox2, Input_20_C, Input_20_TW, Input_20_E)
        AddComboItem(Me.ComboBox7, Input_20_C, Input_20_TW, Input_20_E)
        AddComboItem(Me.ComboBox12, Input_20_C, Input_20_TW, Input_20_E)
        AddComboItem(Me.ComboBox17, Input_20_C, Input_20_TW, Input_20_E)
        AddComboItem(Me.ComboBox22, Input_20_C, Input_20_TW, Input_20_E)
        AddComboItem(Me.ComboBox27, Input_20_C, Input_20_TW, Input_20_E)
        AddComboItem(Me.ComboBox32, Input_20_C, Input_20_TW, Input_20_E)
        AddComboItem(Me.ComboBox37, Input_20_C, Input_20_TW, Input_20_E)

        AddComboItem(Me.ComboBox3, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(Me.ComboBox8, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(Me.ComboBox13, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(Me.ComboBox18, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(Me.ComboBox23, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(Me.ComboBox28, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(Me.ComboBox33, InputAv_C, InputAv_TW, InputAv_E)
        AddComboItem(Me.ComboBox38, InputAv_C, InputAv_TW, InputAv_E)

        AddComboItem(Me.ComboBox5, Action_C, Action_TW, Action_E)
        AddComboItem(Me.ComboBox10, Action_C, Action_TW, Action_E)
        AddComboItem(Me.ComboBox15, Action_C, Action_TW, Action_E)
        AddComboItem(Me.ComboBox20, Action_C, Action_TW, Action_E)
        AddComboItem(Me.ComboBox25, Action_C, Action_TW, Action_E)
        AddComboItem(Me.ComboBox30, Action_C, Action_TW, Action_E)
        AddComboItem(Me.ComboBox35, Action_C, Action_TW, Action_E)
        AddComboItem(Me.ComboBox40, Action_C, Action_TW, Action_E)

        AddComboItem(Me.ComboBox4, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(Me.ComboBox9, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(Me.ComboBox14, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(Me.ComboBox19, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(Me.ComboBox24, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(Me.ComboBox29, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(Me.ComboBox34, InputRanage_C, InputRanage_TW, InputRanage_E)
        AddComboItem(Me.ComboBox39, InputRanage_C, InputRanage_TW, InputRanage_E)

        ' Linguister runs before ReadValue, so the name lists already have their length limits
        ' when names are loaded.
        Linguister()
        ReadValue()

    End Sub

    ''' <summary>
    ''' Copies each row's block from the config into the controls in a fixed order: delays, then
    ''' function lists, then the other three list columns, then names. The first exception ends the
    ''' copy. Controls after the failing one keep what they showed before, and readValueFailed then
    ''' stops WriteValue from storing that mix.
    ''' </summary>
    Private Sub ReadValue()
        ' Cleared at the start, so a successful reload lifts a block left by an earlier failure.
        readValueFailed = False
        Try

            ' TrackBar.Value throws ArgumentOutOfRangeException when the stored number lies
            ' outside the bar's Minimum to Maximum range, which lands in the Catch below. When the
            ' value differs from the current one, setting it also raises ValueChanged, which
            ' refreshes the seconds label beside the bar.
            TrackBar1.Value = BigConfig_5000.ConfigList(6).IndataValue
            TrackBar2.Value = BigConfig_5000.ConfigList(21).IndataValue
            TrackBar3.Value = BigConfig_5000.ConfigList(36).IndataValue
            TrackBar4.Value = BigConfig_5000.ConfigList(51).IndataValue
            TrackBar5.Value = BigConfig_5000.ConfigList(66).IndataValue
            TrackBar6.Value = BigConfig_5000.ConfigList(81).IndataValue
            TrackBar7.Value = BigConfig_5000.ConfigList(96).IndataValue
            TrackBar8.Value = BigConfig_5000.ConfigList(111).IndataValue

            ' Setting SelectedIndex raises SelectedIndexChanged. That runs JC_ITEM and the
            ' show/hide logic while loading, so duplicate functions already stored in the config
            ' can bring up the warning here. Each list needs its items filled first, otherwise an
            ' index at or above the item count throws. Lists not yet reloaded are cleared to −1
            ' first, so they never clash with a reloaded one.
            ComboBox2.SelectedIndex = -1
            ComboBox7.SelectedIndex = -1
            ComboBox12.SelectedIndex = -1
            ComboBox17.SelectedIndex = -1
            ComboBox22.SelectedIndex = -1
            ComboBox27.SelectedIndex = -1
            ComboBox32.SelectedIndex = -1
            ComboBox37.SelectedIndex = -1
            ' Example: if entries 2 and 17 both hold 3, ComboBox2 takes 3 without conflict because
            ' the other function lists sit at −1. ComboBox7 then clashes with it, so JC_ITEM warns
            ' with input 9 and sets ComboBox7 back to the index last recorded in its Tag. Row 10
            ' then keeps that index instead of 3.
            ComboBox2.SelectedIndex = BigConfig_5000.ConfigList(2).IndataValue
            ComboBox7.SelectedIndex = BigConfig_5000.ConfigList(17).IndataValue
            ComboBox12.SelectedIndex = BigConfig_5000.ConfigList(32).IndataValue
            ComboBox17.SelectedIndex = BigConfig_5000.ConfigList(47).IndataValue
            ComboBox22.SelectedIndex = BigConfig_5000.ConfigList(62).IndataValue
            ComboBox27.SelectedIndex = BigConfig_5000.ConfigList(77).IndataValue
            ComboBox32.SelectedIndex = BigConfig_5000.ConfigList(92).IndataValue
            ComboBox37.SelectedIndex = BigConfig_5000.ConfigList(107).IndataValue

            ' Only the function lists take part in the duplicate check, so these three columns may
            ' load in any order.
            ComboBox3.SelectedIndex = BigConfig_5000.ConfigList(3).IndataValue
            ComboBox8.SelectedIndex = BigConfig_5000.ConfigList(18).IndataValue
            ComboBox13.SelectedIndex = BigConfig_5000.ConfigList(33).IndataValue
            ComboBox18.SelectedIndex = BigConfig_5000.ConfigList(48).IndataValue
            ComboBox23.SelectedIndex = BigConfig_5000.ConfigList(63).IndataValue
            ComboBox28.SelectedIndex = BigConfig_5000.ConfigList(78).IndataValue
            ComboBox33.SelectedIndex = BigConfig_5000.ConfigList(93).IndataValue
            ComboBox38.SelectedIndex = BigConfig_5000.ConfigList(108).IndataValue

            ComboBox5.SelectedIndex = BigConfig_5000.ConfigList(5).IndataValue
            ComboBox10.SelectedIndex = BigConfig_5000.ConfigList(20).IndataValue
            ComboBox15.SelectedIndex = BigConfig_5000.ConfigList(35).IndataValue
            ComboBox20.SelectedIndex = BigConfig_5000.ConfigList(50).IndataValue
            ComboBox25.SelectedIndex = BigConfig_5000.ConfigList(65).IndataValue
            ComboBox30.SelectedIndex = BigConfig_5000.ConfigList(80).IndataValue
            ComboBox35.SelectedIndex = BigConfig_5000.ConfigList(95).IndataValue
            ComboBox40.SelectedIndex = BigConfig_5000.ConfigList(110).IndataValue

            ComboBox4.SelectedIndex = BigConfig_5000.ConfigList(4).IndataValue
            ComboBox9.SelectedIndex = BigConfig_5000.ConfigList(19).IndataValue
            ComboBox14.SelectedIndex = BigConfig_5000.ConfigList(34).IndataValue
            ComboBox19.SelectedIndex = BigConfig_5000.ConfigList(49).IndataValue
            ComboBox24.SelectedIndex = BigConfig_5000.ConfigList(64).IndataValue
            ComboBox29.SelectedIndex = BigConfig_5000.ConfigList(79).IndataValue
            ComboBox34.SelectedIndex = BigConfig_5000.ConfigList(94).IndataValue
            ComboBox39.SelectedIndex = BigConfig_5000.ConfigList(109).IndataValue

            ' Each row's name is read from offset 5 onward through stringFromConfig with 10, which
            ' matches the ten entries 7 to 16 before row 10's block begins at 17.
            ComboBox1.Text = HGM9800NMain_F.stringFromConfig(BigConfig_5000, 7, 10, False)
            ComboBox6.Text = HGM9800NMain_F.stringFromConfig(BigConfig_5000, 22, 10, False)
            ComboBox11.Text = HGM9800NMain_F.stringFromConfig(BigConfig_5000, 37, 10, False)
            ComboBox16.Text = HGM9800NMain_F.stringFromConfig(BigConfig_5000, 52, 10, False)
            ComboBox21.Text = HGM9800NMain_F.stringFromConfig(BigConfig_5000, 67, 10, False)
            ComboBox26.Text = HGM9800NMain_F.stringFromConfig(BigConfig_5000, 82, 10, False)
            ComboBox31.Text = HGM9800NMain_F.stringFromConfig(BigConfig_5000, 97, 10, False)
            ComboBox36.Text = HGM9800NMain_F.stringFromConfig(BigConfig_5000, 112, 10, False)

        Catch ex As Exception
            readValueFailed = True
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors ReadValue entry by entry with the same indexes, so a change to one mapping must be
    ''' made in both methods. Values are stored even for controls hidden by the row's function
    ''' choice, so hidden settings keep whatever they last showed.
    ''' </summary>
    Private Sub WriteValue()
        ' Returning here keeps a partly loaded page from pushing unloaded controls over entries
        ' that were never shown. For example, if TrackBar3 threw, trackbars 4 to 8 would otherwise
        ' be stored.
        If readValueFailed Then Exit Sub
        Try

            ' Trackbars are written without a guard, since Value always lies inside the bar's
            ' range. A stored 25 appears on screen as 2.5s.
            BigConfig_5000.ConfigList(6).IndataValue = TrackBar1.Value
            BigConfig_5000.ConfigList(21).IndataValue = TrackBar2.Value
            BigConfig_5000.ConfigList(36).IndataValue = TrackBar3.Value
            BigConfig_5000.ConfigList(51).IndataValue = TrackBar4.Value
            BigConfig_5000.ConfigList(66).IndataValue = TrackBar5.Value
            BigConfig_5000.ConfigList(81).IndataValue = TrackBar6.Value
            BigConfig_5000.ConfigList(96).IndataValue = TrackBar7.Value
            BigConfig_5000.ConfigList(111).IndataValue = TrackBar8.Value

            ' An index of −1 means nothing is chosen; the guard leaves the stored entry as it was
            ' rather than writing −1.
            If ComboBox2.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(2).IndataValue = ComboBox2.SelectedIndex
            If ComboBox7.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(17).IndataValue = ComboBox7.SelectedIndex
            If ComboBox12.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(32).IndataValue = ComboBox12.SelectedIndex
            If ComboBox17.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(47).IndataValue = ComboBox17.SelectedIndex
            If ComboBox22.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(62).IndataValue = ComboBox22.SelectedIndex
            If ComboBox27.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(77).IndataValue = ComboBox27.SelectedIndex
            If ComboBox32.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(92).IndataValue = ComboBox32.SelectedIndex
            If ComboBox37.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(107).IndataValue = ComboBox37.SelectedIndex
            If ComboBox3.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(3).IndataValue = ComboBox3.SelectedIndex
            If ComboBox8.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(18).IndataValue = ComboBox8.SelectedIndex
            If ComboBox13.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(33).IndataValue = ComboBox13.SelectedIndex
            If ComboBox18.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(48).IndataValue = ComboBox18.SelectedIndex
            If ComboBox23.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(63).IndataValue = ComboBox23.SelectedIndex
            If ComboBox28.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(78).IndataValue = ComboBox28.SelectedIndex
            If ComboBox33.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(93).IndataValue = ComboBox33.SelectedIndex
            If ComboBox38.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(108).IndataValue = ComboBox38.SelectedIndex

            If ComboBox5.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(5).IndataValue = ComboBox5.SelectedIndex
            If ComboBox10.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(20).IndataValue = ComboBox10.SelectedIndex
            If ComboBox15.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(35).IndataValue = ComboBox15.SelectedIndex
            If ComboBox20.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(50).IndataValue = ComboBox20.SelectedIndex
            If ComboBox25.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(65).IndataValue = ComboBox25.SelectedIndex
            If ComboBox30.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(80).IndataValue = ComboBox30.SelectedIndex
            If ComboBox35.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(95).IndataValue = ComboBox35.SelectedIndex
            If ComboBox40.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(110).IndataValue = ComboBox40.SelectedIndex

            If ComboBox4.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(4).IndataValue = ComboBox4.SelectedIndex
            If ComboBox9.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(19).IndataValue = ComboBox9.SelectedIndex
            If ComboBox14.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(34).IndataValue = ComboBox14.SelectedIndex
            If ComboBox19.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(49).IndataValue = ComboBox19.SelectedIndex
            If ComboBox24.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(64).IndataValue = ComboBox24.SelectedIndex
            If ComboBox29.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(79).IndataValue = ComboBox29.SelectedIndex
            If ComboBox34.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(94).IndataValue = ComboBox34.SelectedIndex
            If ComboBox39.SelectedIndex >= 0 Then BigConfig_5000.ConfigList(109).IndataValue = ComboBox39.SelectedIndex

            ' Names go back through string2Config into the same ranges ReadValue reads (7, 22, 37
            ' and so on), each with 10.
            HGM9800NMain_F.string2Config(ComboBox1.Text, BigConfig_5000, 7, 10)
            HGM9800NMain_F.string2Config(ComboBox6.Text, BigConfig_5000, 22, 10)
            HGM9800NMain_F.string2Config(ComboBox11.Text, BigConfig_5000, 37, 10)
            HGM9800NMain_F.string2Config(ComboBox16.Text, BigConfig_5000, 52, 10)
            HGM9800NMain_F.string2Config(ComboBox21.Text, BigConfig_5000, 67, 10)
            HGM9800NMain_F.string2Config(ComboBox26.Text, BigConfig_5000, 82, 10)
            HGM9800NMain_F.string2Config(ComboBox31.Text, BigConfig_5000, 97, 10)
            HGM9800NMain_F.string2Config(ComboBox36.Text, BigConfig_5000, 112, 10)


        Catch ex As Exception
            ' A failure here leaves the entries written before it changed and the later ones as
            ' they were.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Sets the frame title, the eight delay captions and the name lists' MaxLength from
    ''' NorleNix.Common.Language. Both Chinese settings allow 10 typed characters, and any other
    ''' language allows 20. The list items are not relabelled here.
    ''' </summary>
    Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            _Frame2_16.Text = "开关量输入口设置"

            Label1.Text = "延时"
            Label2.Text = "延时"
            Label4.Text = "延时"
            Label6.Text = "延时"
            Label8.Text = "延时"
            Label10.Text = "延时"
            Label25.Text = "延时"
            Label29.Text = "延时"
            ComboBox1.MaxLength = 10
            ComboBox6.MaxLength = 10
            ComboBox11.MaxLength = 10
            ComboBox16.MaxLength = 10
            ComboBox21.MaxLength = 10
            ComboBox26.MaxLength = 10
            ComboBox31.MaxLength = 10
            ComboBox36.MaxLength = 10
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
            _Frame2_16.Text = "開關量輸入口設置"

            Label1.Text = "延時"
            Label2.Text = "延時"
            Label4.Text = "延時"
            Label6.Text = "延時"
            Label8.Text = "延時"
            Label10.Text = "延時"
            Label25.Text = "延時"
            Label29.Text = "延時"
            ComboBox1.MaxLength = 10
            ComboBox6.MaxLength = 10
            ComboBox11.MaxLength = 10
            ComboBox16.MaxLength = 10
            ComboBox21.MaxLength = 10
            ComboBox26.MaxLength = 10
            ComboBox31.MaxLength = 10
            ComboBox36.MaxLength = 10
        Else
            _Frame2_16.Text = "Digit Inputs"

            Label1.Text = "Input delay"
            Label2.Text = "Input delay"
            Label4.Text = "Input delay"
            Label6.Text = "Input delay"
            Label8.Text = "Input delay"
            Label10.Text = "Input delay"
            Label25.Text = "Input delay"
            Label29.Text = "Input delay"
            ComboBox1.MaxLength = 20
            ComboBox6.MaxLength = 20
            ComboBox11.MaxLength = 20
            ComboBox16.MaxLength = 20
            ComboBox21.MaxLength = 20
            ComboBox26.MaxLength = 20
            ComboBox31.MaxLength = 20
            ComboBox36.MaxLength = 20
        End If

    End Sub

    ''' <summary>
    ''' Row 9's function list. JC_ITEM runs first and may put the list back to its previous index,
    ''' which raises this handler again. The visibility below follows whatever index the list holds
    ''' after that check. Index 0 or −1 shows the delay, name, action and range controls, and any
    ''' higher index hides them. ComboBox3 stays visible either way.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        JC_ITEM(ComboBox2)
        If (ComboBox2.SelectedIndex > 0) Then
            Label1.Visible = False
            Label19.Visible = False
            TrackBar1.Visible = False

            ComboBox1.Visible = False
            ComboBox4.Visible = False
            ComboBox5.Visible = False
            Label18.Visible = False
        Else
            Label1.Visible = True
            Label19.Visible = True
            TrackBar1.Visible = True

            ComboBox1.Visible = True
            ComboBox4.Visible = True
            ComboBox5.Visible = True
            Label18.Visible = True

        End If
    End Sub
    ''' <summary>
    ''' Row 10, same pattern as ComboBox2's handler, with TrackBar2, its seconds label Label3, name
    ''' list ComboBox6, range list ComboBox9 and action list ComboBox10.
    ''' </summary>
    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox7.SelectedIndexChanged
        JC_ITEM(ComboBox7)
        If (ComboBox7.SelectedIndex > 0) Then
            Label2.Visible = False
            Label3.Visible = False
            TrackBar2.Visible = False

            ComboBox6.Visible = False
            ComboBox9.Visible = False
            ComboBox10.Visible = False
            Label20.Visible = False
        Else
            Label2.Visible = True
            Label3.Visible = True
            TrackBar2.Visible = True

            ComboBox6.Visible = True
            ComboBox9.Visible = True
            ComboBox10.Visible = True
            Label20.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Row 11, same pattern, with TrackBar3, seconds label Label5 and lists ComboBox11, 14 and 15.
    ''' </summary>
    Private Sub ComboBox12_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox12.SelectedIndexChanged
        JC_ITEM(ComboBox12)
        If (ComboBox12.SelectedIndex > 0) Then
            Label4.Visible = False
            Label5.Visible = False
            TrackBar3.Visible = False

            ComboBox11.Visible = False
            ComboBox14.Visible = False
            ComboBox15.Visible = False
            Label21.Visible = False
        Else
            Label4.Visible = True
            Label5.Visible = True
            TrackBar3.Visible = True

            ComboBox11.Visible = True
            ComboBox14.Visible = True
            ComboBox15.Visible = True
            Label21.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Row 12, same pattern, with TrackBar4, seconds label Label7 and lists ComboBox16, 19 and 20.
    ''' </summary>
    Private Sub ComboBox17_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox17.SelectedIndexChanged
        JC_ITEM(ComboBox17)
        If (ComboBox17.SelectedIndex > 0) Then
            Label6.Visible = False
            Label7.Visible = False
            TrackBar4.Visible = False

            ComboBox16.Visible = False
            ComboBox19.Visible = False
            ComboBox20.Visible = False
            Label22.Visible = False
        Else
            Label6.Visible = True
            Label7.Visible = True
            TrackBar4.Visible = True

            ComboBox16.Visible = True
            ComboBox19.Visible = True
            ComboBox20.Visible = True
            Label22.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Row 13, same pattern, with TrackBar5, seconds label Label9 and lists ComboBox21, 24 and 25.
    ''' </summary>
    Private Sub ComboBox22_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox22.SelectedIndexChanged
        JC_ITEM(ComboBox22)
        If (ComboBox22.SelectedIndex > 0) Then
            Label8.Visible = False
            Label9.Visible = False
            TrackBar5.Visible = False

            ComboBox21.Visible = False
            ComboBox24.Visible = False
            ComboBox25.Visible = False
            Label23.Visible = False
        Else
            Label8.Visible = True
            Label9.Visible = True
            TrackBar5.Visible = True

            ComboBox21.Visible = True
            ComboBox24.Visible = True
            ComboBox25.Visible = True
            Label23.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Row 14, same pattern, with TrackBar6, seconds label Label11 and lists ComboBox26, 29 and 30.
    ''' </summary>
    Private Sub ComboBox27_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox27.SelectedIndexChanged
        JC_ITEM(ComboBox27)
        If (ComboBox27.SelectedIndex > 0) Then
            Label10.Visible = False
            Label11.Visible = False
            TrackBar6.Visible = False

            ComboBox26.Visible = False
            ComboBox29.Visible = False
            ComboBox30.Visible = False
            Label24.Visible = False
        Else
            Label10.Visible = True
            Label11.Visible = True
            TrackBar6.Visible = True

            ComboBox26.Visible = True
            ComboBox29.Visible = True
            ComboBox30.Visible = True
            Label24.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Row 15, same pattern, with TrackBar7, seconds label Label27 and lists ComboBox31, 34 and 35.
    ''' </summary>
    Private Sub ComboBox32_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox32.SelectedIndexChanged
        JC_ITEM(ComboBox32)
        If (ComboBox32.SelectedIndex > 0) Then
            Label25.Visible = False
            Label27.Visible = False
            TrackBar7.Visible = False

            ComboBox31.Visible = False
            ComboBox34.Visible = False
            ComboBox35.Visible = False
            Label26.Visible = False
        Else
            Label25.Visible = True
            Label27.Visible = True
            TrackBar7.Visible = True

            ComboBox31.Visible = True
            ComboBox34.Visible = True
            ComboBox35.Visible = True
            Label26.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Row 16, same pattern, with TrackBar8, seconds label Label31 and lists ComboBox36, 39 and 40.
    ''' </summary>
    Private Sub ComboBox37_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox37.SelectedIndexChanged
        JC_ITEM(ComboBox37)
        If (ComboBox37.SelectedIndex > 0) Then
            Label29.Visible = False
            Label30.Visible = False
            TrackBar8.Visible = False

            ComboBox36.Visible = False
            ComboBox39.Visible = False
            ComboBox40.Visible = False
            Label31.Visible = False
        Else
            Label29.Visible = True
            Label30.Visible = True
            TrackBar8.Visible = True

            ComboBox36.Visible = True
            ComboBox39.Visible = True
            ComboBox40.Visible = True
            Label31.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Keeps non-zero function choices unique across the eight rows. Tag holds the last index that
    ''' passed this check. On a clash the list is set back to that Tag, and the new index is never
    ''' recorded. Index 0 and −1 never clash, so any number of rows may share them.
    ''' </summary>
    Private Sub JC_ITEM(ByVal ComBox1 As ComboBox)
        Dim ComBox(7) As ComboBox
        ComBox(0) = ComboBox2
        ComBox(1) = ComboBox7
        ComBox(2) = ComboBox12
        ComBox(3) = ComboBox17
        ComBox(4) = ComboBox22
        ComBox(5) = ComboBox27
        ComBox(6) = ComboBox32
        ComBox(7) = ComboBox37

        Dim i As Byte
        ' Finds the caller's position so it is not compared with itself. If the list is not one of
        ' the eight, the loop leaves i at 8, which matches no j, so every row is compared.
        For i = 0 To ComBox.Length - 1
            If ComBox1 Is ComBox(i) Then
                Exit For
            End If
        Next
        Dim j As Byte
        For j = 0 To ComBox.Length - 1
            If i = j Then
            Else
                ' Example: choosing index 4 in ComboBox12 (i = 2) while ComboBox32 (j = 6) already
                ' shows 4 brings up the warning naming input 15.
                If ComBox1.SelectedIndex = ComBox(j).SelectedIndex Then
                    If ComBox1.SelectedIndex > 0 Then
                        ' j + 9 is the input number 9 to 16 shown beside the row, not the
                        ' position 1 to 8 in this page's list.
                        MsgBox(Info(info_Text.同样的设置已经存在输入口) & " " & j + 9, MsgBoxStyle.Exclamation, Info(info_Text.警告))
                        ' Assigning SelectedIndex here raises SelectedIndexChanged again. JC_ITEM
                        ' therefore runs once more for the restored index and records it in Tag
                        ' before this call returns. Tag is an Object, so its value is converted to
                        ' an integer here.
                        ComBox1.SelectedIndex = ComBox1.Tag
                        Exit Sub
                    End If
                End If
            End If
        Next
        ' Reached only when no other row holds the same non-zero index.
        ComBox1.Tag = ComBox1.SelectedIndex
    End Sub

    ''' <summary>
    ''' Handling ValueChanged as well as Scroll makes the label follow values set by ReadValue, not
    ''' only drags. The bar counts tenths of a second: 25 becomes 25 / 10 = 2.5, shown as 2.5s, and
    ''' 0 shows 0.0s.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll, TrackBar1.ValueChanged
        Label19.Text = Format(TrackBar1.Value / 10, "0.0") & "s"
    End Sub

    ''' <summary>
    ''' Row 10's delay label, with the same tenths-to-seconds conversion.
    ''' </summary>
    Private Sub TrackBar2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll, TrackBar2.ValueChanged
        Label3.Text = Format(TrackBar2.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar3_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll, TrackBar3.ValueChanged
        Label5.Text = Format(TrackBar3.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar4_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar4.Scroll, TrackBar4.ValueChanged
        Label7.Text = Format(TrackBar4.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar5_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar5.Scroll, TrackBar5.ValueChanged
        Label9.Text = Format(TrackBar5.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar6_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar6.Scroll, TrackBar6.ValueChanged
        Label11.Text = Format(TrackBar6.Value / 10, "0.0") & "s"
    End Sub

    Private Sub TrackBar7_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar7.Scroll, TrackBar7.ValueChanged
        Label27.Text = Format(TrackBar7.Value / 10, "0.0") & "s"
    End Sub

    ''' <summary>
    ''' Row 16's delay label, which is also hidden when ComboBox37 selects a function above 0.
    ''' </summary>
    Private Sub TrackBar8_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar8.Scroll, TrackBar8.ValueChanged
        Label31.Text = Format(TrackBar8.Value / 10, "0.0") & "s"
    End Sub

End Class
