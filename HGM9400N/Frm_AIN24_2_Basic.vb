' Mirrors a slice of BigConfig_EXPAIN24_2.ConfigList onto checkboxes, combo boxes and EditConfig
' controls, and writes edits back. Readvalue copies list entries into the controls and WriteValue
' copies them back using the same indices. Load sets captions, builds the channel checkbox array
' and fills the combos before the first read. When the form is re-enabled, the shared
' ReadValueFlag decides which direction to sync, and closing the form always writes back.
Imports NorleNix.SharedFun
Imports NorleNix.Common

Public Class Frm_AIN24_2_Basic
  ''' <summary>
  ''' Channel checkboxes CheckBox3 to CheckBox16, where array position i is bit i of ConfigList(2);
  ''' Readvalue and WriteValue index into it, so Load must fill it first.
  ''' </summary>
  Dim chks() As CheckBox

  ''' <summary>
  ''' Only the transition to enabled does anything: a true ReadValueFlag refreshes the controls from
  ''' the list, and a false one pushes the current control values into the list.
  ''' </summary>
  Private Sub Frm_AIN24_2_Basic_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
    If Me.Enabled Then
      If ReadValueFlag Then
        Readvalue()
      Else
        WriteValue()
      End If
    End If
  End Sub

  ''' <summary>
  ''' Closing commits control state to the list, so edits persist without a separate save step.
  ''' </summary>
  Private Sub Frm_AIN24_2_Basic_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    Writevalue()
  End Sub

  Private Sub Frm_AIN24_2_Basic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Linguister()
    ' The order here fixes the bit mapping: CheckBox3 is bit 0 and CheckBox16 is bit 13.
    chks = {CheckBox3, CheckBox4, CheckBox5, CheckBox6, CheckBox7, CheckBox8, CheckBox9, CheckBox10, CheckBox11, CheckBox12, _
          CheckBox13, CheckBox14, CheckBox15, CheckBox16}
    ' All four combos get the same three actions in the same order, because the list stores the
    ' zero-based item position. They must be filled before Readvalue, since setting SelectedIndex
    ' beyond the item count throws ArgumentOutOfRangeException.
    AddComboItem(ComboBox1, ParaSet_9400N.Action_C, ParaSet_9400N.Action_TW, ParaSet_9400N.Action_E)
    AddComboItem(ComboBox2, ParaSet_9400N.Action_C, ParaSet_9400N.Action_TW, ParaSet_9400N.Action_E)
    AddComboItem(ComboBox3, ParaSet_9400N.Action_C, ParaSet_9400N.Action_TW, ParaSet_9400N.Action_E)
    AddComboItem(ComboBox4, ParaSet_9400N.Action_C, ParaSet_9400N.Action_TW, ParaSet_9400N.Action_E)
    Readvalue()

  End Sub

  ''' <summary>
  ''' Setting Checked in Readvalue also raises this event, so the panel's enabled state follows the
  ''' loaded data as well as user clicks.
  ''' </summary>
  Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
    Panel_0.Enabled = CheckBox2.Checked
  End Sub

  ''' <summary>
  ''' Flags are stored as 1 or 0, and any value other than 1 shows as unchecked. Combo entries hold
  ''' an item index, and entries 0 to 7, 508 to 512 and 513 to 517 each form one alarm group.
  ''' </summary>
  Private Sub Readvalue()
    CheckBox1.Checked = IIf(BigConfig_EXPAIN24_2.ConfigList(0).IndataValue = 1, True, False)
    ' A stored value outside 0 to 2 makes this assignment throw, because each combo holds three
    ' items.
    ComboBox1.SelectedIndex = BigConfig_EXPAIN24_2.ConfigList(1).IndataValue
    CheckBox2.Checked = IIf(BigConfig_EXPAIN24_2.ConfigList(3).IndataValue = 1, True, False)
    ComboBox2.SelectedIndex = BigConfig_EXPAIN24_2.ConfigList(7).IndataValue
    EditConfig_6.CValue = BigConfig_EXPAIN24_2.ConfigList(4).IndataValue
    EditConfig_15.CValue = BigConfig_EXPAIN24_2.ConfigList(5).IndataValue
    EditConfig_5.CValue = BigConfig_EXPAIN24_2.ConfigList(6).IndataValue
    CheckBox17.Checked = IIf(BigConfig_EXPAIN24_2.ConfigList(508).IndataValue = 1, True, False)
    ComboBox3.SelectedIndex = BigConfig_EXPAIN24_2.ConfigList(512).IndataValue
    EditConfig_3.CValue = BigConfig_EXPAIN24_2.ConfigList(509).IndataValue
    EditConfig_1.CValue = BigConfig_EXPAIN24_2.ConfigList(510).IndataValue
    EditConfig_2.CValue = BigConfig_EXPAIN24_2.ConfigList(511).IndataValue
    CheckBox18.Checked = IIf(BigConfig_EXPAIN24_2.ConfigList(513).IndataValue = 1, True, False)
    ComboBox4.SelectedIndex = BigConfig_EXPAIN24_2.ConfigList(517).IndataValue
    EditConfig_8.CValue = BigConfig_EXPAIN24_2.ConfigList(514).IndataValue
    EditConfig_4.CValue = BigConfig_EXPAIN24_2.ConfigList(515).IndataValue
    EditConfig_7.CValue = BigConfig_EXPAIN24_2.ConfigList(516).IndataValue
    ' 15 - 2 gives 13, so i runs 0 to 13, once per chks element, and i Mod 16 leaves i unchanged
    ' in that range. For example, ConfigList(2) = 5 (binary 101) checks CheckBox3 and CheckBox5
    ' and clears the rest.
    For i As Byte = 0 To 15 - 2
      If ((BigConfig_EXPAIN24_2.ConfigList(2).IndataValue >> (i Mod 16)) And 1) = 1 Then
        chks(i).Checked = True
      Else
        chks(i).Checked = False
      End If
    Next
  End Sub

  ''' <summary>
  ''' Exact mirror of Readvalue with the same indices. A combo with no selection has SelectedIndex
  ''' -1, and that value is what gets stored.
  ''' </summary>
  Private Sub WriteValue()
    BigConfig_EXPAIN24_2.ConfigList(0).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
    BigConfig_EXPAIN24_2.ConfigList(1).IndataValue = ComboBox1.SelectedIndex
    BigConfig_EXPAIN24_2.ConfigList(3).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
    BigConfig_EXPAIN24_2.ConfigList(7).IndataValue = ComboBox2.SelectedIndex
    BigConfig_EXPAIN24_2.ConfigList(4).IndataValue = EditConfig_6.CValue
    BigConfig_EXPAIN24_2.ConfigList(5).IndataValue = EditConfig_15.CValue
    BigConfig_EXPAIN24_2.ConfigList(6).IndataValue = EditConfig_5.CValue
    BigConfig_EXPAIN24_2.ConfigList(508).IndataValue = IIf(CheckBox17.Checked = True, 1, 0)
    BigConfig_EXPAIN24_2.ConfigList(512).IndataValue = ComboBox3.SelectedIndex
    BigConfig_EXPAIN24_2.ConfigList(509).IndataValue = EditConfig_3.CValue
    BigConfig_EXPAIN24_2.ConfigList(510).IndataValue = EditConfig_1.CValue
    BigConfig_EXPAIN24_2.ConfigList(511).IndataValue = EditConfig_2.CValue
    BigConfig_EXPAIN24_2.ConfigList(513).IndataValue = IIf(CheckBox18.Checked = True, 1, 0)
    BigConfig_EXPAIN24_2.ConfigList(517).IndataValue = ComboBox4.SelectedIndex
    BigConfig_EXPAIN24_2.ConfigList(514).IndataValue = EditConfig_8.CValue
    BigConfig_EXPAIN24_2.ConfigList(515).IndataValue = EditConfig_4.CValue
    BigConfig_EXPAIN24_2.ConfigList(516).IndataValue = EditConfig_7.CValue
    ' Each pass feeds the previous result back into BitSet, so the 14 per-bit updates accumulate
    ' in ConfigList(2).
    For i As Byte = 0 To 15 - 2
      BigConfig_EXPAIN24_2.ConfigList(2).IndataValue = BitSet(chks(i).Checked, BigConfig_EXPAIN24_2.ConfigList(2).IndataValue, i)
    Next
  End Sub

  ''' <summary>
  ''' Panel3 is editable only while CheckBox1 is checked, following the same pattern as the other
  ''' alarm checkboxes.
  ''' </summary>
  Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
    Panel3.Enabled = CheckBox1.Checked
  End Sub

  ''' <summary>
  ''' Panel2 holds the controls for the ConfigList 509 to 512 group.
  ''' </summary>
  Private Sub CheckBox17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox17.CheckedChanged
    Panel2.Enabled = CheckBox17.Checked
  End Sub

  ''' <summary>
  ''' Panel4 holds the controls for the ConfigList 514 to 517 group.
  ''' </summary>
  Private Sub CheckBox18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox18.CheckedChanged
    Panel4.Enabled = CheckBox18.Checked
  End Sub

  ''' <summary>
  ''' Changes only captions and EditConfig names, never values, based on the shared Language
  ''' setting. Load calls it before the combos are filled and the values are read.
  ''' </summary>
  Public Sub Linguister()
    If Language = _Language.zh_CN Then
      CheckBox1.Text = ("扩展AIN24 2")
      Label1.Text = ("通信失败动作")
      CheckBox2.Text = ("缸温报警设置")
      Label3.Text = ("动作")
      EditConfig_6.CName = ("设置值")
      EditConfig_15.CName = ("返回值")
      EditConfig_5.CName = ("延时值")
      CheckBox17.Text = ("排温报警设置")

      Label2.Text = ("动作")
      EditConfig_3.CName = ("设置值")
      EditConfig_1.CName = ("返回值")
      EditConfig_2.CName = ("延时值")

      CheckBox18.Text = ("缸温差大报警")
      Label4.Text = ("动作")
      EditConfig_8.CName = ("设置值")
      EditConfig_4.CName = ("返回值")
      EditConfig_7.CName = ("延时值")

      ' Captions follow the chks order: twelve cylinder temperature channels, then two exhaust
      ' temperature channels.
      GroupBox3.Text = ("K分度通道设置")
      CheckBox3.Text = ("缸温1")
      CheckBox4.Text = ("缸温2")
      CheckBox5.Text = ("缸温3")
      CheckBox6.Text = ("缸温4")
      CheckBox7.Text = ("缸温5")
      CheckBox8.Text = ("缸温6")
      CheckBox9.Text = ("缸温7")
      CheckBox10.Text = ("缸温8")
      CheckBox11.Text = ("缸温9")
      CheckBox12.Text = ("缸温10")
      CheckBox13.Text = ("缸温11")
      CheckBox14.Text = ("缸温12")
      CheckBox15.Text = ("排气口温度1")
      CheckBox16.Text = ("排气口温度2")
    ElseIf Language = _Language.zh_TW Then
      CheckBox1.Text = ("擴展AIN24 2")
      Label1.Text = ("通信失敗動作")
      CheckBox2.Text = ("缸溫報警設置")
      Label3.Text = ("動作")
      EditConfig_6.CName = ("設置值")
      EditConfig_15.CName = ("返回值")
      EditConfig_5.CName = ("延時值")
      CheckBox17.Text = ("排溫報警設置")

      Label2.Text = ("動作")
      EditConfig_3.CName = ("設置值")
      EditConfig_1.CName = ("返回值")
      EditConfig_2.CName = ("延時值")

      CheckBox18.Text = ("缸溫差大報警")
      Label4.Text = ("動作")
      EditConfig_8.CName = ("設置值")
      EditConfig_4.CName = ("返回值")
      EditConfig_7.CName = ("延時值")

      GroupBox3.Text = ("K分度通道設置")
      CheckBox3.Text = ("缸溫1")
      CheckBox4.Text = ("缸溫2")
      CheckBox5.Text = ("缸溫3")
      CheckBox6.Text = ("缸溫4")
      CheckBox7.Text = ("缸溫5")
      CheckBox8.Text = ("缸溫6")
      CheckBox9.Text = ("缸溫7")
      CheckBox10.Text = ("缸溫8")
      CheckBox11.Text = ("缸溫9")
      CheckBox12.Text = ("缸溫10")
      CheckBox13.Text = ("缸溫11")
      CheckBox14.Text = ("缸溫12")
      CheckBox15.Text = ("排氣口溫度1")
      CheckBox16.Text = ("排氣口溫度2")
    Else
      CheckBox1.Text = ("Expansion AIN24 2")
      Label1.Text = ("Com Fail")
      CheckBox2.Text = ("Cyl Temp Alarm")
      Label3.Text = ("Action")
      EditConfig_6.CName = ("SetVal")
      EditConfig_15.CName = ("Return")
      EditConfig_5.CName = ("Delay")
      CheckBox17.Text = ("Exhaust Alarm")

      Label2.Text = ("Action")
      EditConfig_3.CName = ("SetVal")
      EditConfig_1.CName = ("Return")
      EditConfig_2.CName = ("Delay")

      CheckBox18.Text = ("Cyl Temp Diff")
      Label4.Text = ("Action")
      EditConfig_8.CName = ("SetVal")
      EditConfig_4.CName = ("Return")
      EditConfig_7.CName = ("Delay")


      GroupBox3.Text = ("K Channel")
      CheckBox3.Text = ("Cylinder Temperature 1")
      CheckBox4.Text = ("Cylinder Temperature 2")
      CheckBox5.Text = ("Cylinder Temperature 3")
      CheckBox6.Text = ("Cylinder Temperature 4")
      CheckBox7.Text = ("Cylinder Temperature 5")
      CheckBox8.Text = ("Cylinder Temperature 6")
      CheckBox9.Text = ("Cylinder Temperature 7")
      CheckBox10.Text = ("Cylinder Temperature 8")
      CheckBox11.Text = ("Cylinder Temperature 9")
      CheckBox12.Text = ("Cylinder Temperature 10")
      CheckBox13.Text = ("Cylinder Temperature 11")
      CheckBox14.Text = ("Cylinder Temperature 12")
      CheckBox15.Text = ("Exhaust Temperature 1")
      CheckBox16.Text = ("Exhaust Temperature 2")
    End If
  End Sub

End Class
