Imports NorleNix.Common

''' <summary>
''' The dialogs of the ladder editor. They are
''' used as default instances (Frm_PLC_Condition.EditNode = node : ShowDialog), like Frm_PLC_OUT.
''' </summary>
Public Class Frm_PLC_Condition
    Inherits Form

    Public EditNode As PLC_Condition_Node

    ''' <summary>
    ''' The grid has two columns, so each AddRow call fills one row with a caption on the left and
    ''' its editor on the right.
    ''' </summary>
    Private ReadOnly Table As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .AutoScroll = True}
    Private ReadOnly CboPolarity As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 260}
    Private ReadOnly CboSource As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 260}
    ''' <summary>
    ''' The Maximum of this box is reset by each case that uses it in Load. The value is shown one
    ''' above the node's zero-based number, so index 0 appears as 1.
    ''' </summary>
    Private ReadOnly NudIndex As New NumericUpDown With {.Minimum = 1, .Maximum = 40, .Width = 100}
    Private ReadOnly CboOperator As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 100}
    ''' <summary>
    ''' The range covers the whole Integer span, so any stored comparison value can be shown, and
    ''' the CInt in BtnOK_Click cannot overflow.
    ''' </summary>
    Private ReadOnly NudValue1 As New NumericUpDown With {.Minimum = Integer.MinValue, .Maximum = Integer.MaxValue, .Width = 140}
    Private ReadOnly NudValue2 As New NumericUpDown With {.Minimum = Integer.MinValue, .Maximum = Integer.MaxValue, .Width = 140}
    Private ReadOnly DtpStart As New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "HH:mm", .ShowUpDown = True, .Width = 100}
    Private ReadOnly DtpEnd As New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "HH:mm", .ShowUpDown = True, .Width = 100}
    ''' <summary>
    ''' Each line stands for one bit of the node's mask: line i is bit i.
    ''' </summary>
    Private ReadOnly ChkBits As New CheckedListBox With {.CheckOnClick = True, .Width = 260, .Height = 160}
    Private ReadOnly BtnOK As New Button With {.Text = "OK"}
    Private ReadOnly BtnCancel As New Button With {.Text = "Cancel"}

    Public Sub New()
        Controls.Add(Table)
        ' With RightToLeft flow, the first control added ends up at the right, so Cancel sits
        ' right of OK.
        Dim Buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft}
        Buttons.Controls.AddRange(New Control() {BtnCancel, BtnOK})
        Controls.Add(Buttons)
        ClientSize = New Size(420, 420)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        ' Enter runs BtnOK_Click and Esc runs the cancel handler.
        AcceptButton = BtnOK
        CancelButton = BtnCancel
        AddHandler BtnOK.Click, AddressOf BtnOK_Click
        AddHandler BtnCancel.Click, Sub() DialogResult = DialogResult.Cancel
    End Sub

    Private Function Lan(ByVal C As String, ByVal E As String) As String
        ' Simplified and traditional Chinese both get the same Chinese caption. Any other language
        ' gets the English one.
        Return If(NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Or NorleNix.Common.Language = NorleNix.Common._Language.繁体中文, C, E)
    End Function

    Private Function Pick(ByVal C() As String, ByVal TW() As String, ByVal E() As String) As String()
        ' Unlike Lan, this picks among three lists, so traditional Chinese has its own texts.
        Return If(NorleNix.Common.Language = NorleNix.Common._Language.简体中文, C, If(NorleNix.Common.Language = NorleNix.Common._Language.繁体中文, TW, E))
    End Function

    Private Sub AddRow(ByVal Caption As String, ByVal Ctl As Control)
        Table.Controls.Add(New Label With {.Text = Caption, .AutoSize = True, .Anchor = AnchorStyles.Left})
        Table.Controls.Add(Ctl)
    End Sub

    Private Sub Frm_PLC_Condition_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The controls are fields reused on each showing, so the table is emptied first, or rows
        ' from an earlier load would stay. With no EditNode the form opens with an empty table.
        Table.Controls.Clear()
        If EditNode Is Nothing Then Exit Sub
        Dim N As PLC_Condition_Node = EditNode
        Text = Lan("条件", "Condition")
        CboPolarity.Items.Clear()
        CboPolarity.Items.AddRange(New Object() {Lan("常开", "Normally Open"), Lan("常闭", "Normally Closed")})
        ' Any polarity other than NormallyClosed is shown as normally open.
        CboPolarity.SelectedIndex = If(N.NodePolarity = Enum_NodePolarity.NormallyClosed, 1, 0)
        AddRow(Lan("触点", "Contact"), CboPolarity)
        CboOperator.Items.Clear()
        ' The operator list is the same for every language.
        CboOperator.Items.AddRange(PLC_Define.Str_Operator_C)
        ChkBits.Items.Clear()
        Select Case N.NodeConditionType
            Case Enum_NodeConditionType.Flag
                CboSource.Items.Clear()
                CboSource.Items.AddRange(Pick(PLC_Define.Str_Output_20_C, PLC_Define.Str_Output_20_TW, PLC_Define.Str_Output_20_E))
                ' A stored index past the end of the list is clamped to the last item, so setting
                ' SelectedIndex does not throw.
                CboSource.SelectedIndex = Math.Min(CInt(N.Source), CboSource.Items.Count - 1)
                AddRow(Lan("输出", "Output"), CboSource)
            Case Enum_NodeConditionType.Counter
                ' Maximum is set before Value because NumericUpDown throws on a value outside its
                ' range. Counter 0 shows as 1.
                NudIndex.Maximum = 20 : NudIndex.Value = N.Counter + 1
                AddRow(Lan("计数器", "Counter#"), NudIndex)
            Case Enum_NodeConditionType.Timer
                NudIndex.Maximum = 20 : NudIndex.Value = N.Timer + 1
                AddRow(Lan("定时器", "Timer#"), NudIndex)
            Case Enum_NodeConditionType.Instrument
                CboSource.Items.Clear()
                CboSource.Items.AddRange(Pick(PLC_Define.Str_InstrumentBus_C, PLC_Define.Str_InstrumentBus_TW, PLC_Define.Str_InstrumentBus_E))
                CboSource.SelectedIndex = Math.Min(CInt(N.Instrument), CboSource.Items.Count - 1)
                AddRow(Lan("仪表数据", "Instrument"), CboSource)
                CboOperator.SelectedIndex = Math.Min(CInt(N.InstrumentOperator_ID), CboOperator.Items.Count - 1)
                AddRow(Lan("比较", "Operator"), CboOperator)
                NudValue1.Value = N.Operator_Value1 : AddRow(Lan("值1", "Value 1"), NudValue1)
                NudValue2.Value = N.Operator_Value2 : AddRow(Lan("值2", "Value 2"), NudValue2)
            Case Enum_NodeConditionType.Variable
                NudIndex.Maximum = 40 : NudIndex.Value = N.VariableNum + 1
                AddRow(Lan("变量 X", "Variable X"), NudIndex)
                CboOperator.SelectedIndex = Math.Min(CInt(N.VariableOperator_ID), CboOperator.Items.Count - 1)
                AddRow(Lan("比较", "Operator"), CboOperator)
                NudValue1.Value = N.VariableValue1 : AddRow(Lan("值1", "Value 1"), NudValue1)
                NudValue2.Value = N.VariableValue2 : AddRow(Lan("值2", "Value 2"), NudValue2)
            Case Enum_NodeConditionType.Time
                ' A time is packed as hour × 256 + minute. For example, 2078 is hour 8 and minute
                ' 30, so 08:30. The hour is capped at 23 and the minute at 59, so the picker never
                ' gets an invalid time.
                DtpStart.Value = Today.AddHours(Math.Min(N.StartTime >> 8, 23)).AddMinutes(Math.Min(N.StartTime And &HFF, 59))
                DtpEnd.Value = Today.AddHours(Math.Min(N.EndTime >> 8, 23)).AddMinutes(Math.Min(N.EndTime And &HFF, 59))
                AddRow(Lan("开始", "From"), DtpStart)
                AddRow(Lan("结束", "To"), DtpEnd)
            Case Enum_NodeConditionType.DayOfWeek
                FillBits(Pick(PLC_Define.Str_Week_C, PLC_Define.Str_Week_TW, PLC_Define.Str_Week_E), N.DayOfWeek)
            Case Enum_NodeConditionType.DayOfMonth
                FillBits(Pick(PLC_Define.Str_Day_C, PLC_Define.Str_Day_TW, PLC_Define.Str_Day_E), N.DayOfMonth)
            Case Enum_NodeConditionType.WeekInMonth
                FillBits(Pick(PLC_Define.Str_WeekInMonth_C, PLC_Define.Str_WeekInMonth_TW, PLC_Define.Str_WeekInMonth_E), N.WeekInMonth)
            Case Enum_NodeConditionType.Month
                FillBits(Pick(PLC_Define.Str_Month_C, PLC_Define.Str_Month_TW, PLC_Define.Str_Month_E), N.Month)
            Case Enum_NodeConditionType.Year
                ' The box shows the two-digit year with no offset: 24 stands for 2024 and is
                ' stored back as 24.
                NudIndex.Minimum = 0 : NudIndex.Maximum = 99 : NudIndex.Value = Math.Min(CInt(N.Year), 99)
                AddRow(Lan("年 (20xx)", "Year (20xx)"), NudIndex)
            Case Enum_NodeConditionType.ButtonPress
                FillBits(Pick(PLC_Define.Str_Button_20_C, PLC_Define.Str_Button_20_TW, PLC_Define.Str_Button_20_E), N.Buttons)
        End Select
    End Sub

    Private Sub FillBits(ByVal Names() As String, ByVal Mask As UInt32)
        For i As Integer = 0 To Names.Length - 1
            ChkBits.Items.Add(Names(i), ((Mask >> i) And 1UI) = 1UI)
        Next
        AddRow("", ChkBits)
    End Sub

    Private Function Bits() As UInt32
        Dim Mask As UInt32 = 0
        For Each i As Integer In ChkBits.CheckedIndices
            Mask = Mask Or (1UI << i)
        Next
        Return Mask
    End Function

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim N As PLC_Condition_Node = EditNode
        N.NodePolarity = If(CboPolarity.SelectedIndex = 1, Enum_NodePolarity.NormallyClosed, Enum_NodePolarity.NormallyOpen)
        Select Case N.NodeConditionType
            ' Math.Max turns the −1 of an empty selection into 0.
            Case Enum_NodeConditionType.Flag : N.Source = CUShort(Math.Max(CboSource.SelectedIndex, 0))
            ' The number shown is 1-based, and the node keeps it 0-based.
            Case Enum_NodeConditionType.Counter : N.Counter = CByte(NudIndex.Value - 1)
            Case Enum_NodeConditionType.Timer : N.Timer = CByte(NudIndex.Value - 1)
            Case Enum_NodeConditionType.Instrument
                N.Instrument = CByte(Math.Max(CboSource.SelectedIndex, 0))
                N.InstrumentOperator_ID = CByte(Math.Max(CboOperator.SelectedIndex, 0))
                N.Operator_Value1 = CInt(NudValue1.Value)
                N.Operator_Value2 = CInt(NudValue2.Value)
            Case Enum_NodeConditionType.Variable
                N.VariableNum = CByte(NudIndex.Value - 1)
                N.VariableOperator_ID = CByte(Math.Max(CboOperator.SelectedIndex, 0))
                N.VariableValue1 = CInt(NudValue1.Value)
                N.VariableValue2 = CInt(NudValue2.Value)
            Case Enum_NodeConditionType.Time
                ' Packs the time the same way Load unpacks it: 08:30 gives 8 × 256 + 30 = 2078.
                N.StartTime = CUShort(DtpStart.Value.Hour * 256 + DtpStart.Value.Minute)
                N.EndTime = CUShort(DtpEnd.Value.Hour * 256 + DtpEnd.Value.Minute)
            ' DayOfMonth keeps all 32 bits. The other masks pass through CUShort, which throws
            ' OverflowException if a line at index 16 or higher is checked.
            Case Enum_NodeConditionType.DayOfWeek : N.DayOfWeek = CUShort(Bits())
            Case Enum_NodeConditionType.DayOfMonth : N.DayOfMonth = Bits()
            Case Enum_NodeConditionType.WeekInMonth : N.WeekInMonth = CUShort(Bits())
            Case Enum_NodeConditionType.Month : N.Month = CUShort(Bits())
            Case Enum_NodeConditionType.Year : N.Year = CUShort(NudIndex.Value)
            Case Enum_NodeConditionType.ButtonPress : N.Buttons = CUShort(Bits())
        End Select
        ' The captions are the ones a program read back shows.
        ShowNodeText(N)
        ' Setting DialogResult closes the modal dialog and returns OK to ShowDialog.
        DialogResult = DialogResult.OK
    End Sub
End Class

''' <summary>The 20 timers of the PLC (10 ms steps, two bytes each, low byte first).</summary>
Public Class Frm_PLC_Timer
    Inherits Frm_PLC_Values

    Public Sub New()
        ' With a step of 0.01 and two decimals, a raw value of 150 shows as 1.50.
        MyBase.New("Timer", 0.01D, 2)
    End Sub

    Protected Overrides Function Data() As Byte()
        Return PLC_Timer_Data
    End Function
End Class

''' <summary>The 20 counters of the PLC (preset values, two bytes each, low byte first).</summary>
Public Class Frm_PLC_Counter
    Inherits Frm_PLC_Values

    Public Sub New()
        ' A scale of 1 with no decimals shows the raw value as it is.
        MyBase.New("Counter", 1D, 0)
    End Sub

    Protected Overrides Function Data() As Byte()
        Return PLC_Counter_Data
    End Function
End Class

''' <summary>
''' A base form that edits 20 unsigned 16-bit values kept as byte pairs in an array the subclass
''' supplies, shown multiplied by a scale.
''' </summary>
Public MustInherit Class Frm_PLC_Values
    Inherits Form

    ''' <summary>
    ''' The box at position i maps to bytes 2i and 2i+1 of Data(), so the array must hold at least
    ''' 40 bytes.
    ''' </summary>
    Private ReadOnly Nuds As New List(Of NumericUpDown)
    Private ReadOnly Scale As Decimal

    ''' <summary>
    ''' Arrays are reference types, so writes through the returned array change the array the
    ''' subclass holds.
    ''' </summary>
    Protected MustOverride Function Data() As Byte()

    Protected Sub New(ByVal Caption As String, ByVal Scale As Decimal, ByVal Places As Integer)
        Me.Scale = Scale
        Text = Caption
        ' Four columns place two label-and-box pairs on each row.
        Dim Table As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 4, .AutoScroll = True}
        For i As Integer = 0 To 19
            ' A Maximum of 65535 × Scale keeps the raw value within two bytes, and Increment steps
            ' one raw unit at a time.
            Dim Nud As New NumericUpDown With {.Maximum = 65535 * Scale, .DecimalPlaces = Places, .Increment = Scale, .Width = 100}
            Nuds.Add(Nud)
            Table.Controls.Add(New Label With {.Text = Caption & " " & (i + 1), .AutoSize = True, .Anchor = AnchorStyles.Left})
            Table.Controls.Add(Nud)
        Next
        Dim BtnOK As New Button With {.Text = "OK", .Dock = DockStyle.Bottom}
        AddHandler BtnOK.Click, AddressOf BtnOK_Click
        Controls.Add(Table)
        Controls.Add(BtnOK)
        ClientSize = New Size(480, 420)
        StartPosition = FormStartPosition.CenterParent
    End Sub

    Private Sub Frm_PLC_Values_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim D() As Byte = Data()
        For i As Integer = 0 To Nuds.Count - 1
            ' Low byte first: bytes 44 and 1 give 44 + 256 = 300, which a timer shows as 3.00.
            Nuds(i).Value = (D(i * 2) + D(i * 2 + 1) * 256) * Scale
        Next
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim D() As Byte = Data()
        For i As Integer = 0 To Nuds.Count - 1
            ' Dividing by Scale undoes the display scaling: 3.00 / 0.01 = 300, stored as low byte
            ' 44 and high byte 1.
            Dim Value As Integer = CInt(Nuds(i).Value / Scale)
            D(i * 2) = CByte(Value And &HFF)
            D(i * 2 + 1) = CByte(Value >> 8)
        Next
        DialogResult = DialogResult.OK
    End Sub
End Class

''' <summary>
''' Debug view of the running PLC: while it is open the polling loop reads the debug words
''' (ReadPLCDebugData) and the flags, counters, timers and variables the ladder uses are shown.
''' </summary>
Public Class Frm_PLC_Test
    Inherits Form

    ''' <summary>
    ''' The first column names an item, and the second shows its live value.
    ''' </summary>
    Private ReadOnly List As New ListView With {.View = View.Details, .Dock = DockStyle.Fill}
    ''' <summary>
    ''' Each tick, every 500 ms, redraws the values from PLC_Debug_Data.
    ''' </summary>
    Private WithEvents Timer1 As New Timer With {.Interval = 500}

    Public Sub New()
        List.Columns.Add("", 160)
        List.Columns.Add("", 160)
        Controls.Add(List)
        ClientSize = New Size(360, 480)
        Text = "PLC Debug"
    End Sub

    Private Sub Frm_PLC_Test_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        List.Items.Clear()
        For i As Integer = 0 To PLC_Debug_Use_Flag.Length - 1
            ' Only the items the program uses are listed. The Tag holds a kind letter plus the
            ' zero-based index, which Timer1_Tick parses back.
            If PLC_Debug_Use_Flag(i) Then List.Items.Add("Flag " & (i + 1)).Tag = "F" & i
        Next
        For i As Integer = 0 To PLC_Debug_Use_Counter.Length - 1
            If PLC_Debug_Use_Counter(i) Then List.Items.Add("Counter " & (i + 1)).Tag = "C" & i
        Next
        For i As Integer = 0 To PLC_Debug_Use_Timer.Length - 1
            If PLC_Debug_Use_Timer(i) Then List.Items.Add("Timer " & (i + 1)).Tag = "T" & i
        Next
        For i As Integer = 0 To PLC_Debug_Use_Variable.Length - 1
            If PLC_Debug_Use_Variable(i) Then List.Items.Add("X" & (i + 1)).Tag = "X" & i
        Next
        For Each Item As ListViewItem In List.Items
            ' A placeholder fills the value column until the first tick.
            Item.SubItems.Add("- - -")
        Next
        ' The flag is raised only while the form is open, and FormClosed lowers it again.
        ComCmd.ReadPLCDebugData = True
        Timer1.Start()
    End Sub

    Private Sub Frm_PLC_Test_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Stop()
        ComCmd.ReadPLCDebugData = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        For Each Item As ListViewItem In List.Items
            Dim Tag As String = CStr(Item.Tag)
            Dim i As Integer = CInt(Tag.Substring(1))
            Select Case Tag(0)
                ' Flags are packed 16 to a word. Flag 18 (i = 17) is word Flag1_16 + 1, bit 1.
                Case "F"c : Item.SubItems(1).Text = If(((PLC_Debug_Data(PLC_DebugData.Flag1_16 + i \ 16) >> (i Mod 16)) And 1) = 1, "1", "0")
                Case "C"c : Item.SubItems(1).Text = CStr(PLC_Debug_Data(PLC_DebugData.Counter1 + i))
                ' Timer words count 10 ms steps, so 250 shows as 2.50s.
                Case "T"c : Item.SubItems(1).Text = Format(PLC_Debug_Data(PLC_DebugData.Timer1 + i) / 100, "0.00") & "s"
                ' A variable spans two words, low word first. Words 3 and 1 give 3 + 65536 =
                ' 65539.
                Case "X"c : Item.SubItems(1).Text = CStr(PLC_Debug_Data(PLC_DebugData.Var1L + i * 2) + PLC_Debug_Data(PLC_DebugData.Var1L + i * 2 + 1) * 65536L)
            End Select
        Next
    End Sub
End Class
