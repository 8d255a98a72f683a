Imports NorleNix.Common

''' <summary>
''' Pages the HGM9400N tree opens: each
''' parameter page is a Frm_ConfigPage (HGM9500N) on its block of registers, one EditConfig_ per entry
''' captioned with its register address and bound both ways to IndataValue; the sensor pages of the
''' expansion modules take the 49 entries of their sensor (from entry 2, 49 a sensor, as the
''' module monitors read them); the live pages show the polled words; the event pages list the
''' event log; the calibration page reads and writes the calibration words.
''' </summary>
Module Pages_9400N
    ''' <summary>
    ''' A delegate to this function goes to every page, so each page reads
    ''' Define_9400N.ReadValueFlag at the moment it uses it rather than a copy taken when the page
    ''' was built.
    ''' </summary>
    Public Function ReadFlag() As Boolean
        Return Define_9400N.ReadValueFlag
    End Function

    ''' <summary>
    ''' Used by the host forms Frm_Config and Frm_Out_Relay_Com to build a page at run time. Leaving
    ''' out First and Count passes 0 and -1, the same pair the whole-block page classes below pass.
    ''' </summary>
    Public Function Page(ByVal Block As BigConfig, Optional ByVal First As Integer = 0, Optional ByVal Count As Integer = -1) As Frm_ConfigPage
        Return New Frm_ConfigPage(Block, Nothing, First, Count, AddressOf ReadFlag)
    End Function

    ''' <summary>The open PLC editor: the shared ladder editor of HGM9800N.Frm_PLC.</summary>
    Public ReadOnly Property Frm_PLC As HGM9800N.Frm_PLC
        Get
            ' Nothing is cached here: each read returns whatever HGM9800N.Frm_PLC.Editor holds at
            ' that moment.
            Return HGM9800N.Frm_PLC.Editor
        End Get
    End Property
End Module

Public Class Frm_Module : Inherits Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Module, Nothing, 0, -1, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_Mains_V : Inherits Frm_ConfigPage
    Public Sub New()
        ' The mains voltage page covers entries 5 to 15 of the mains block (5 + 11 = 16). That is
        ' exactly where Frm_Mains_F starts, so changing this count shifts the frequency page.
        MyBase.New(BigConfig_Mains, Nothing, 5, 11, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_Mains_F : Inherits Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Mains, Nothing, 16, 8, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_Timer : Inherits Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Timer, Nothing, 0, -1, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_Engine : Inherits Frm_ConfigPage
    Public Sub New()
        ' The engine block is cut into back-to-back slices: 0–19 here, then 20–39, 40–59, 60–69
        ' (ECU) and 70–79 (ECU settings). Each start is the previous start plus its count, so the
        ' numbers must be changed together.
        MyBase.New(BigConfig_Engine, Nothing, 0, 20, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_Engine_Volt : Inherits Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Engine, Nothing, 20, 20, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_Engine_Speed : Inherits Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Engine, Nothing, 40, 20, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_ECU : Inherits Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Engine, Nothing, 60, 10, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_Engine_ECUSet : Inherits Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Engine, Nothing, 70, 10, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_Gens : Inherits Frm_ConfigPage
    Public Sub New()
        ' The generator block is sliced the same way: 0–7 here, 8–39 for voltage, 40–71 for
        ' frequency.
        MyBase.New(BigConfig_Gen, Nothing, 0, 8, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_Gens_V : Inherits Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Gen, Nothing, 8, 32, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_Gens_F : Inherits Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Gen, Nothing, 40, 32, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_Loads_A : Inherits Frm_ConfigPage
    Public Sub New()
        ' Load current takes entries 0–36 and Frm_Loads_kW starts at 37, right after it.
        MyBase.New(BigConfig_Load, Nothing, 0, 37, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_Loads_kW : Inherits Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Load, Nothing, 37, 37, AddressOf ReadFlag)
    End Sub
End Class
''' <summary>The five sensors of the sensor block, about 51 entries each (temperature, oil pressure, level, programmable 1 to 3).</summary>
Public Class Frm_TemperatureSensor : Inherits Frm_ConfigPage
    Public Sub New()
        ' The six sensor pages start at 0, 43, 86, 129, 172 and 215, each 43 after the last. The
        ' last page takes 42 entries, so the slices end at entry 256.
        MyBase.New(BigConfig_Sensor, Nothing, 0, 43, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_PressureSensor : Inherits Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Sensor, Nothing, 43, 43, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_LevelSensor : Inherits Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Sensor, Nothing, 86, 43, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_Programmable1 : Inherits Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Sensor, Nothing, 129, 43, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_Programmable2 : Inherits Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Sensor, Nothing, 172, 43, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_Programmable3 : Inherits Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Sensor, Nothing, 215, 42, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_Input : Inherits Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Input, Nothing, 0, -1, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_Output : Inherits Frm_ConfigPage
    ' The output ports: type and function of each (the user-time and combined outputs have their own pages).
    Public Sub New()
        ' Only entries 0–19 of the output block are on this page. The combined outputs that
        ' Frm_Out_Relay_Com shows start at entry 50.
        MyBase.New(BigConfig_Output, Nothing, 0, 20, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_Start : Inherits Frm_ConfigPage
    Public Sub New()
        ' The start block is shared with Frm_Stop: entries 0–8 here, 9–17 on the stop page.
        MyBase.New(BigConfig_Start, Nothing, 0, 9, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_Stop : Inherits Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Start, Nothing, 9, 9, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_Maintenance : Inherits Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Maintenance, Nothing, 0, -1, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_Network : Inherits Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_Network, Nothing, 0, -1, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_Cloud : Inherits Frm_ConfigPage
    Public Sub New()
        ' Starts at entry 20 of the same network block that Frm_Network opens from entry 0.
        MyBase.New(BigConfig_Network, Nothing, 20, 20, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_GSM : Inherits Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_SGE02_4G_1700, Nothing, 0, 20, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_EXPInput1_8 : Inherits Frm_ConfigPage
    Public Sub New()
        ' Expansion inputs are split in two halves of 121 entries: 0–120 here and 121–241 on
        ' Frm_EXPInput9_16.
        MyBase.New(BigConfig_EXPInput, Nothing, 0, 121, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_EXPInput9_16 : Inherits Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_EXPInput, Nothing, 121, 121, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_EXPOutput : Inherits Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_EXPOutput, Nothing, 0, -1, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_AIN8_Basic : Inherits Frm_ConfigPage
    Public Sub New()
        ' The basic page takes only entries 0 and 1. This is why every AIN8 sensor page starts at
        ' 2 + n * 49.
        MyBase.New(BigConfig_AIN8, Nothing, 0, 2, AddressOf ReadFlag)
    End Sub
End Class
Public Class Frm_AIN16_M02_2_Basic : Inherits Frm_ConfigPage
    Public Sub New()
        MyBase.New(BigConfig_AIN16_M02_2, Nothing, 0, 2, AddressOf ReadFlag)
    End Sub
End Class
''' <summary>
''' The custom user protocol: each entry of the DefXY block is the point its register carries,
''' chosen from the model's point table (Mod_Def_XY), bound both ways like the parameter pages.
''' </summary>
Public Class Frm_DefXY : Inherits Form
    ''' <summary>
    ''' Labels and combo boxes flow in pairs. The flow break set after each combo puts one register
    ''' on each row.
    ''' </summary>
    Private ReadOnly Panel1 As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True}
    ''' <summary>
    ''' Holds one combo per entry of BigConfig_DefXY.ConfigList, in list order, so ReadValue and
    ''' WriteValue pair Points(i) with ConfigList(i) by index alone.
    ''' </summary>
    Friend ReadOnly Points As New List(Of ComboBox)

    Public Sub New()
        Dim Table() As Object
        ' The point table is chosen once, here, by controller name and language. Any name other
        ' than "HGM9420N/LT" gets the HGM9410N table, and any language other than the two Chinese
        ' ones gets English.
        If ContrConfigName = "HGM9420N/LT" Then
            Table = If(Language = _Language.简体中文, Def_XY_HGM9420N_Str_C, If(Language = _Language.繁体中文, Def_XY_HGM9420N_Str_TW, Def_XY_HGM9420N_Str_E))
        Else
            Table = If(Language = _Language.简体中文, Def_XY_HGM9410N_Str_C, If(Language = _Language.繁体中文, Def_XY_HGM9410N_Str_TW, Def_XY_HGM9410N_Str_E))
        End If
        For Each C As Config In BigConfig_DefXY.ConfigList
            Dim Point As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 300}
            ' Every combo gets the same list, so a combo's SelectedIndex is the point number
            ' stored in its register.
            Point.Items.AddRange(Table)
            Points.Add(Point)
            Panel1.Controls.Add(New Label With {.Text = CStr(C.Address), .Width = 60, .TextAlign = ContentAlignment.MiddleLeft})
            Panel1.Controls.Add(Point)
            Panel1.SetFlowBreak(Point, True)
        Next
        Controls.Add(Panel1)
        ClientSize = New Size(420, 480)
    End Sub

    Private Sub Frm_DefXY_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReadValue()
    End Sub

    Private Sub Frm_DefXY_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            ' Re-enabling the form runs a transfer whose direction ReadValueFlag decides. True
            ' reloads the combos from IndataValue. False pushes the current selections into the
            ' block.
            If ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub

    Private Sub Frm_DefXY_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always writes, so choices made since the last enable are kept in
        ' BigConfig_DefXY.
        WriteValue()
    End Sub

    Private Sub ReadValue()
        For i As Integer = 0 To Points.Count - 1
            Dim V As Integer = BigConfig_DefXY.ConfigList(i).IndataValue
            ' A stored number the table cannot show clears the selection instead of throwing. For
            ' example, 500 with 300 items gives -1.
            Points(i).SelectedIndex = If(V < Points(i).Items.Count, V, -1)
        Next
    End Sub

    Private Sub WriteValue()
        For i As Integer = 0 To Points.Count - 1
            ' Combos with no selection (-1) leave their entry as it was. A value cleared by
            ' ReadValue therefore keeps its stored number rather than becoming 0.
            If Points(i).SelectedIndex >= 0 Then BigConfig_DefXY.ConfigList(i).IndataValue = CUShort(Points(i).SelectedIndex)
        Next
    End Sub
End Class

''' <summary>AIN24 programmable sensor FlexSensor_Num (15 to 24) of module SensorType.</summary>
Public Class Frm_EXPSensor : Inherits Frm_ConfigPage
    Public Sub New()
        ' Sensors are 49 entries apart after the two basic entries. Sensor 15 starts at 2, sensor
        ' 16 at 51, and sensor 24 at 2 + 9 * 49 = 443 (entries 443–491). Any SensorType other than
        ' EXPAIN24_2 opens the first module's block.
        MyBase.New(If(SensorType = _SensorType.EXPAIN24_2, BigConfig_EXPAIN24_2, BigConfig_EXPAIN24_1), Nothing, _
                   2 + (FlexSensor_Num - _FlexibleSensor_Num.扩展AIN24可编程传感器15) * 49, 49, AddressOf ReadFlag)
    End Sub
End Class
''' <summary>AIN16-M02 sensor FlexSensor_AIN16_M02_Num (1 to 10, K1, K2) of module SensorType.</summary>
Public Class Frm_AIN16_M02_EXPSensor : Inherits Frm_ConfigPage
    Public Sub New()
        ' The sensor number is used as the multiplier without an offset. A value of 0 starts at
        ' entry 2, and 11 starts at 541, whose 49 entries end at 589, just below the 4-20 mA
        ' outputs at 590.
        MyBase.New(If(SensorType = _SensorType.EXPAIN16_M02_2, BigConfig_AIN16_M02_2, BigConfig_AIN16_M02_1), Nothing, _
                   2 + FlexSensor_AIN16_M02_Num * 49, 49, AddressOf ReadFlag)
    End Sub
End Class
''' <summary>AIN8 sensor FlexSensor_AIN8_Num (1 to 8).</summary>
Public Class Frm_AIN8_EXPSensor : Inherits Frm_ConfigPage
    Public Sub New()
        ' Same layout as the other sensor pages: a value of 0 starts at 2, and 7 starts at 345
        ' (entries 345–393).
        MyBase.New(BigConfig_AIN8, Nothing, 2 + FlexSensor_AIN8_Num * 49, 49, AddressOf ReadFlag)
    End Sub
End Class
''' <summary>4-20 mA output AIN16_M02_4_20mA_Num (1 to 3) of module SensorType: 12 entries each from entry 590.</summary>
Public Class Frm_AIN16_M02_4_20mA : Inherits Frm_ConfigPage
    Public Sub New()
        ' Each output has 12 entries from 590. Values 0, 1 and 2 start at 590, 602 and 614, so the
        ' last ends at 625.
        MyBase.New(If(SensorType = _SensorType.EXPAIN16_M02_2, BigConfig_AIN16_M02_2, BigConfig_AIN16_M02_1), Nothing, _
                   590 + AIN16_M02_4_20mA_Num * 12, 12, AddressOf ReadFlag)
    End Sub
End Class

''' <summary>Alternative configuration 1 to 3 (the content blocks), chosen by indexInt.</summary>
Public Class Frm_Config : Inherits Form
    ''' <summary>
    ''' Must be set before Load, because it indexes a three-element array there. 0, 1 and 2 pick
    ''' Content1 to Content3, and any other value throws IndexOutOfRangeException when the form
    ''' loads.
    ''' </summary>
    Public indexInt As Integer
    Private Child As Frm_ConfigPage

    Private Sub Frm_Config_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Blocks() As BigConfig = {BigConfig_Content1, BigConfig_Content2, BigConfig_Content3}
        Child = Page(Blocks(indexInt))
        ' A Form can only be added to another control's Controls after TopLevel is False; WinForms
        ' rejects a top-level control.
        Child.TopLevel = False
        Child.FormBorderStyle = FormBorderStyle.None
        Child.Dock = DockStyle.Fill
        Controls.Add(Child)
        Child.Show()
    End Sub

    Private Sub Frm_Config_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Child IsNot Nothing Then
            ' Setting False and then the host's value makes the child raise EnabledChanged every
            ' time the host's state changes, even when the child was already in that state.
            Child.Enabled = False
            Child.Enabled = Me.Enabled
        End If
    End Sub

    Private Sub Frm_Config_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The embedded child is closed explicitly, so its own FormClosed runs along with the
        ' host's.
        If Child IsNot Nothing Then Child.Close()
    End Sub
End Class

''' <summary>Custom combined outputs 2 * baseIndex - 1 and 2 * baseIndex (6 entries each from entry 50 of the output block).</summary>
Public Class Frm_Out_Relay_Com : Inherits Form
    ''' <summary>
    ''' Each page holds two outputs of 6 entries each. baseIndex 1 opens entries 50–61 (outputs 1
    ''' and 2), and 2 opens 62–73 (outputs 3 and 4).
    ''' </summary>
    Public baseIndex As Integer = 1
    Private Child As Frm_ConfigPage

    Private Sub Frm_Out_Relay_Com_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Child = Page(BigConfig_Output, 50 + (baseIndex - 1) * 12, 12)
        Child.TopLevel = False
        Child.FormBorderStyle = FormBorderStyle.None
        Child.Dock = DockStyle.Fill
        Controls.Add(Child)
        Child.Show()
    End Sub

    Private Sub Frm_Out_Relay_Com_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Child IsNot Nothing Then
            Child.Enabled = False
            Child.Enabled = Me.Enabled
        End If
    End Sub

    Private Sub Frm_Out_Relay_Com_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Child IsNot Nothing Then Child.Close()
    End Sub
End Class

''' <summary>
''' The measured quantities (Electricity Display): the items of Mod_HXZ, each point n at monitor
''' word n - 155 (as Frm_GenStatus reads them), scaled and with its unit as HGM9700's Frm_ReadLog shows
''' the same points (SetValue, LoadValue): 32-bit pairs low word first, signed words, the engine
''' sensors' 32766/32767 as "###"/"+++"; DC voltage (246) and flexible sensor 3 (265), which it
''' leaves, stay words.
''' </summary>
Public Class Frm_Monitor1 : Inherits Frm_MonitorPage
    Public Sub New()
        ' The data comes through a lambda, so the page gets the current RealTimeData array on
        ' every read, not the one that existed at construction.
        MyBase.New(If(Language = _Language.简体中文, HXZ_Display_Item_C, If(Language = _Language.繁体中文, HXZ_Display_Item_TW, HXZ_Display_Item_E)), _
                   Function() RealTimeData)
    End Sub

    Protected Overrides Function ValueText(ByVal Data() As UInt16, ByVal i As Integer) As String
        ' IndexArrs(i) gives the point number of row i. Its word sits at n - 155, so point 155 is
        ' word 0.
        Dim n As Integer = IndexArrs(i), W As UInt16 = Data(n - 155)
        ' Select Case takes the first matching case. Listing 170 and 190 before 155 To 185 makes
        ' point 170 show a frequency rather than a 32-bit voltage.
        Select Case n
            Case 170, 190 : Return Format(Cint16(W) / 100, "0.00") & " Hz"
            ' The word after n goes to CU16toInt32 as its first argument, with W second. A
            ' combined value of 2305 shows as "230.5 V".
            Case 155 To 185 : Return Format(CU16toInt32(Data(n - 154), W) / 10, "0.0") & " V"
            Case 215 : Return Format(CU16toInt32(Data(n - 154), W) / 10, "0.0") & " kW"
            Case 223 : Return Format(CU16toInt32(Data(n - 154), W) / 10, "0.0") & " kvar"
            Case 231 : Return Format(CU16toInt32(Data(n - 154), W) / 10, "0.0") & " kVA"
            ' One decimal place: a value of 1234 shows as "123.4 A".
            Case 201 To 204, 239 : Return Format(Cint16(W) / 10, "0.0") & " A"
            ' Three decimals and no unit: 850 shows as "0.850".
            Case 236 : Return Format(Cint16(W) / 1000, "0.000")
            Case 247 : Return Cint16(W) & " r/min"
            Case 248, 249 : Return Format(Cint16(W) / 10, "0.0") & " V"
            ' Sensor is called with the raw unsigned word, so the 32766/32767 markers are tested
            ' before any scaling.
            Case 255, 269, 272, 273 : Return Sensor(W, 1) & " °C"
            Case 257 : Return Sensor(W, 1) & " kPa"
            Case 259, 268 : Return Sensor(W, 1) & " %"
            Case 261, 263 : Return Sensor(W, 1)
            Case 270, 271, 275 : Return Sensor(W, 10) & " kPa"
            Case 274 : Return Sensor(W, 10) & " °C"
            Case 276 : Return Sensor(W, 10) & " L"
            ' Any point not listed, including 246 and 265, shows its raw word in decimal.
            Case Else : Return CStr(W)
        End Select
    End Function

    Private Function Sensor(ByVal W As UInt16, ByVal BL As Integer) As String
        ' With BL 10 a word of 253 gives "25.3", and with BL 1 it gives "253". Only the exact
        ' values 32766 and 32767 become markers.
        Return If(W = 32766, "###", If(W = 32767, "+++", Format(W / BL, If(BL = 10, "0.0", "0"))))
    End Function
End Class
Public Class Frm_EXPMonitor : Inherits Frm_MonitorPage
    Public Sub New()
        ' The row count and captions are fixed from RealTimeData_1.Length when the page is built;
        ' each caption is Addr_Monitor_1 plus the row index.
        MyBase.New(Enumerable.Range(0, RealTimeData_1.Length).Select(Function(i) "Monitor " & (Addr_Monitor_1 + i)).ToArray, Function() RealTimeData_1)
    End Sub
End Class
Public Class Frm_AIN24_Monitor : Inherits Frm_MonitorPage
    Public Sub New()
        ' Captions run from Addr_Monitor + 400 to Addr_Monitor + 503. The getter builds a new
        ' array from word 400 onward on every read.
        MyBase.New(Enumerable.Range(400, 104).Select(Function(i) "Monitor " & (Addr_Monitor + i)).ToArray, Function() RealTimeData.Skip(400).ToArray)
    End Sub
End Class

''' <summary>The event log read from the controller (Read asks the polling loop for it).</summary>
Public Class Frm_ReadLog : Inherits Form
    ''' <summary>
    ''' Protected so that Frm_DataAnalysis fills the same list.
    ''' </summary>
    Protected ReadOnly List As New ListView With {.View = View.Details, .Dock = DockStyle.Fill}

    Public Sub New()
        For Each c As String In New String() {"No.", "Type", "Item", "Date", "Time"}
            List.Columns.Add(c, If(c = "Item", 260, 110))
        Next
        Dim BtnRead As New Button With {.Text = If(Language = _Language.简体中文, "读取", "Read"), .Dock = DockStyle.Top}
        ' The button only raises the request flag. The list is refilled when ReadOverEvent fires,
        ' not in this click.
        AddHandler BtnRead.Click, Sub() ComCmd.ReadEventLog = True
        Controls.Add(List)
        Controls.Add(BtnRead)
        ClientSize = New Size(720, 480)
        ' This handler on a shared event is paired with the RemoveHandler in FormClosed. Without
        ' that, the closed form would still be called on every ReadOverEvent.
        AddHandler Common_9400N.ReadOverEvent, AddressOf ShowRecords
    End Sub

    Private Sub Frm_ReadLog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On open, the page shows whatever EventRecord already holds, without a new read.
        ShowRecords()
    End Sub

    Private Sub Frm_ReadLog_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler Common_9400N.ReadOverEvent, AddressOf ShowRecords
    End Sub

    Protected Overridable Sub ShowRecords()
        List.Items.Clear()
        ' With no log read yet, the list simply stays empty.
        If EventRecord Is Nothing Then Exit Sub
        For i As Integer = 0 To EventRecord.Length - 1
            Dim Item As ListViewItem = List.Items.Add(CStr(i + 1))
            Item.SubItems.Add(EventRecord(i).EventType)
            Item.SubItems.Add(EventRecord(i).EventItem)
            Item.SubItems.Add(EventRecord(i).EventDate)
            Item.SubItems.Add(EventRecord(i).EventTime)
        Next
    End Sub
End Class

''' <summary>Event analysis: how often each event of the log occurred.</summary>
Public Class Frm_DataAnalysis : Inherits Frm_ReadLog
    Protected Overrides Sub ShowRecords()
        List.Items.Clear()
        If EventRecord Is Nothing Then Exit Sub
        ' Records are grouped by type and item joined with a space, most frequent first. For
        ' example, three records with the same type and item give one row showing "3".
        For Each G In EventRecord.GroupBy(Function(r) r.EventType & " " & r.EventItem).OrderByDescending(Function(x) x.Count)
            Dim Item As ListViewItem = List.Items.Add(CStr(G.Count))
            Item.SubItems.Add(G.First.EventType)
            Item.SubItems.Add(G.First.EventItem)
            ' Date and time come from the group's last record in log order.
            Item.SubItems.Add(G.Last.EventDate)
            Item.SubItems.Add(G.Last.EventTime)
        Next
    End Sub
End Class

''' <summary>Controller clock: writes the PC's time (calibration write of the 7 time words at Addr_AdjustDateTime).</summary>
Public Class Frm_TimeAdjust : Inherits Form
    Private ReadOnly LblPC As New Label With {.AutoSize = True, .Location = New Point(20, 20)}
    Private ReadOnly BtnWrite As New Button With {.Location = New Point(20, 55), .Size = New Size(140, 32)}
    ''' <summary>
    ''' At 500 ms the label never lags the clock by a whole second.
    ''' </summary>
    Private WithEvents Timer1 As New Timer With {.Interval = 500}

    Public Sub New()
        Controls.AddRange(New Control() {LblPC, BtnWrite})
        BtnWrite.Text = If(Language = _Language.简体中文, "写入PC时间", "Write PC Time")
        ClientSize = New Size(400, 110)
        AddHandler BtnWrite.Click, AddressOf BtnWrite_Click
    End Sub

    Private Sub Frm_TimeAdjust_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        LblPC.Text = Now.ToString("yyyy-MM-dd HH:mm:ss")
    End Sub

    Private Sub BtnWrite_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim N As Date = Now
        ' The seven words go in the order year, month, day, weekday, hour, minute, second. The
        ' year is cut to its last two digits, and DayOfWeek counts Sunday as 0. The buffer is
        ' filled before WriteJZData is set.
        JZDataBuf = New Long() {N.Year Mod 100, N.Month, N.Day, N.DayOfWeek, N.Hour, N.Minute, N.Second}
        ComCmd.WriteJZData = Addr_AdjustDateTime
    End Sub
End Class

''' <summary>Calibration: the calibration words read while the page is open (ReadJZData), edited and written back.</summary>
Public Class Frm_Calibrate_VoltCurrent : Inherits Form
    Private ReadOnly Nuds As New List(Of NumericUpDown)

    Public Sub New()
        Dim Table As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 6, .AutoScroll = True}
        ' The number of boxes is fixed from JZSJData.Length at construction, one per calibration
        ' word in array order.
        For i As Integer = 0 To JZSJData.Length - 1
            ' Minimum stays at its default of 0, so the boxes take 0–65535. NumericUpDown throws
            ' if Read assigns a value outside that range.
            Dim Nud As New NumericUpDown With {.Maximum = 65535, .Width = 80}
            Nuds.Add(Nud)
            Table.Controls.Add(New Label With {.Text = CStr(Addr_Adjust_9000 + i), .AutoSize = True, .Anchor = AnchorStyles.Left})
            Table.Controls.Add(Nud)
        Next
        Dim Bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 36}
        Dim BtnRead As New Button With {.Text = If(Language = _Language.简体中文, "读取", "Read")}
        Dim BtnWrite As New Button With {.Text = If(Language = _Language.简体中文, "写入", "Write")}
        Bar.Controls.AddRange(New Control() {BtnRead, BtnWrite})
        Controls.Add(Table)
        Controls.Add(Bar)
        ClientSize = New Size(720, 520)
        AddHandler BtnRead.Click, Sub()
                                      For i As Integer = 0 To Nuds.Count - 1
                                          ' This copies what the polling loop has already stored
                                          ' in JZSJData. The read itself is requested by the flag
                                          ' set in Load.
                                          Nuds(i).Value = JZSJData(i)
                                      Next
                                  End Sub
        AddHandler BtnWrite.Click, Sub()
                                       ' Every box is written back, changed or not, starting at
                                       ' Addr_Adjust_9000.
                                       JZDataBuf = Nuds.Select(Function(n) CLng(n.Value)).ToArray
                                       ComCmd.WriteJZData = Addr_Adjust_9000
                                   End Sub
    End Sub

    Private Sub Frm_Calibrate_VoltCurrent_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both requests are raised for as long as the page is open and lowered together in
        ' FormClosed.
        ComCmd.ReadMonitorData = True
        ComCmd.ReadJZData = True
    End Sub

    Private Sub Frm_Calibrate_VoltCurrent_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.ReadMonitorData = False
        ComCmd.ReadJZData = False
    End Sub
End Class
