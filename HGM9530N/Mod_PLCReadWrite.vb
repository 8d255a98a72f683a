' Moves a controller's PLC program between this tool and the device in one fixed byte layout: 40
' timer bytes, 40 counter bytes, 600 function bytes, then one 16-byte logic row per PLC entry.
' WritePLCData sends these module-level arrays through ReadWriteData in a fixed order, and
' ReadPLCData reads them back into the same arrays. RestoreNode turns one 16-byte logic row into
' the labels of a leaf node, using GetUnit, GetDisplayStr and GetLanStr to build text in the
' current Language. A failed transfer sets WorkNum to 0 and leaves the function's result False.
Option Strict Off
Option Explicit On

Imports NorleNix.Common

''' <summary>
''' Shared state: the arrays below are filled by ReadPLCData or by other code before WritePLCData
''' sends them, so their sizes must match the offsets used in both methods.
''' </summary>
Module Mod_PLCReadWrite
    ''' <summary>
    ''' The write addresses are laid out back to back and match the array sizes: Timer is PLCCount +
    ''' 2 (the two count bytes), Counter is Timer + 40, Function is Counter + 40, and Logic is
    ''' Function + 600.
    ''' </summary>
    Public Const PLC_Addr_PLCCount As UInteger = 134316032  'PLC
    Public Const PLC_Addr_Timer As UInteger = 134316034
    Public Const PLC_Addr_Counter As UInteger = 134316074
    Public Const PLC_Addr_Function As UInteger = 134316114
    Public Const PLC_Addr_Logic As UInteger = 134316714
    ''' <summary>
    ''' Read side: one word at 40000 holds the PLC entry count, and the data block starts at the
    ''' next address.
    ''' </summary>
    Public Const PLC_Addr_ReadData As UShort = 40000
    Public Const PLC_Addr_DebugData As UShort = 50000

    ''' <summary>
    ''' Up to 800 logic rows of 16 bytes each; ReadPLCData refuses counts above 800, so row indexes
    ''' stay in range.
    ''' </summary>
    Public PLC_Logic_Data(799, 15) As Byte  'PLC
    Public PLC_Timer_Data(39) As Byte
    Public PLC_Counter_Data(39) As Byte
    Public PLC_Function_Data(599) As Byte
    Public PLC_Debug_Data(202) As UShort
    Public PLC_Count As Integer
    Public PLC_Debug_Use_Flag(39) As Boolean
    Public PLC_Debug_Use_Counter(19) As Boolean
    Public PLC_Debug_Use_Timer(19) As Boolean
    Public PLC_Debug_Use_Variable(39) As Boolean
    ''' <summary>
    ''' Byte copy of the last block read, with each 16-bit word split low byte first; ReadPLCData
    ''' rebuilds it on every read.
    ''' </summary>
    Private tempPLCData() As Byte

    ''' <summary>
    ''' ReDim without Preserve gives fresh zeroed timer, counter and function arrays; PLC_Logic_Data
    ''' keeps its content, but with PLC_Count at 0 none of it is sent or read.
    ''' </summary>
    Public Sub InitPLC()
        PLC_Count = 0
        ReDim PLC_Timer_Data(39)
        ReDim PLC_Counter_Data(39)
        ReDim PLC_Function_Data(599)
    End Sub

    '//////////////////////////////////////////////////////////////////////////////
    '  Function  : WritePLCData()
    '  Purpose   : PLC
    '  Input     : 
    '  Output    : 
    '//////////////////////////////////////////////////////////////////////////////
    Public Function WritePLCData() As Boolean
        ' Sends the whole program in order: two code-9 requests on the count address (counts 0 and
        ' 1), the 2-byte entry count, the timer, counter and function blocks, the logic rows if
        ' any, and a final code-9 request with count 2. Every step must succeed before the next
        ' one runs, and a fixed delay follows each success. Only the final step sets the result
        ' True; any exception is caught and leaves the result False.
        Dim tmpData() As Byte

        WritePLCData = False
        Try
            NorleNix.Common.ProgressBar.Value = 10
            ' The last two arguments form consecutive ranges 10–15, 15–20, 20–30 and so on up to
            ' 60–95, which lie between the progress values 10 and 100 set around the transfer.
            If Not ReadWriteData(0, 9, PLC_Addr_PLCCount, 0, Nothing, 10, 15) Then
                WorkNum = 0
                Exit Function
            Else
                DelayTime(10)
            End If

            If Not ReadWriteData(0, 9, PLC_Addr_PLCCount, 1, Nothing, 15, 20) Then
                WorkNum = 0
                Exit Function
            Else
                DelayTime(250)
            End If

            ' Low byte first: a PLC_Count of 300 (0x012C) is sent as 2C 01.
            ReDim tmpData(1)
            tmpData(0) = PLC_Count And &HFF
            tmpData(1) = PLC_Count >> 8
            If Not ReadWriteData(0, 10, PLC_Addr_PLCCount, 2, tmpData, 20, 30) Then
                WorkNum = 0
                Exit Function
            Else
                DelayTime(200)
            End If

            ' Each block is written with its full array length: 40, 40 and 600 bytes.
            If Not ReadWriteData(0, 10, PLC_Addr_Timer, CType(PLC_Timer_Data.Length, UShort), PLC_Timer_Data, 30, 40) Then
                WorkNum = 0
                Exit Function
            Else
                DelayTime(300)
            End If

            If Not ReadWriteData(0, 10, PLC_Addr_Counter, CType(PLC_Counter_Data.Length, UShort), PLC_Counter_Data, 40, 50) Then
                WorkNum = 0
                Exit Function
            Else
                DelayTime(300)
            End If

            If Not ReadWriteData(0, 10, PLC_Addr_Function, CType(PLC_Function_Data.Length, UShort), PLC_Function_Data, 50, 60) Then
                WorkNum = 0
                Exit Function
            Else
                DelayTime(300)
            End If
            ' Only the first PLC_Count logic rows are flattened, so 3 entries send 48 bytes.
            If PLC_Count > 0 Then
                tmpData = TwoToOneArray(PLC_Logic_Data, PLC_Count)
                If Not ReadWriteData(0, 10, PLC_Addr_Logic, CType(tmpData.Length, UShort), tmpData, 60, 95) Then
                    WorkNum = 0
                    Exit Function
                Else
                    DelayTime(300)
                End If
            End If

            ' The -1, -1 pair is passed here and in the first ReadPLCData request instead of a
            ' range.
            If Not ReadWriteData(0, 9, PLC_Addr_PLCCount, 2, Nothing, -1, -1) Then
                WorkNum = 0
                Exit Function
            Else
                WritePLCData = True
            End If

            ' Reached only after the final request succeeds.
            NorleNix.Common.ProgressBar.Value = 100
        Catch ex As Exception

        End Try
    End Function

    '//////////////////////////////////////////////////////////////////////////////
    '  Function  : ReadPLCData()
    '  Purpose   : PLC
    '  Input     : 
    '  Output    : 
    '//////////////////////////////////////////////////////////////////////////////
    Public Function ReadPLCData() As Boolean
        ' Reads the count word first, then the data block, and splits the returned words into
        ' tempPLCData before copying the blocks out. The result is False, with the arrays
        ' unchanged, if either read fails or the count is above 800. With a count of 0 the timer,
        ' counter and function blocks are still copied, but the logic rows are not.
        Dim i As Integer
        Dim j As UShort
        Dim startBytes As Short
        Dim EndIndex As Short

        ' Cleared before anything is read, so the list is empty even if the read fails.
        Frm_PLC.ListBox2.Items.Clear()

        If Not ReadWriteData(NorleNix.Common.ModAddr, 3, PLC_Addr_ReadData, 1, Nothing, -1, -1) Then   'PLC
            WorkNum = 0
            Exit Function
        End If

        ' The first returned word is the number of logic rows.
        PLC_Count = InData(0)
        If PLC_Count > 800 Then
            Exit Function
        End If

        ' The two range arguments are 40 and 100 only when more than 10 rows are read; otherwise
        ' -1 is passed for both.
        startBytes = -1
        EndIndex = -1
        If PLC_Count > 10 Then
            startBytes = 40
            EndIndex = 100
        End If
        ' The length is PLC_Count * 16 + 680, the total byte size of all blocks; for 2 rows this
        ' is 712.
        If Not ReadWriteData(NorleNix.Common.ModAddr, 3, PLC_Addr_ReadData + 1, CType(PLC_Count * 16 + 40 + 40 + 600, UShort), Nothing, startBytes, EndIndex) Then   'PLC
            WorkNum = 0
            Exit Function
        End If

        ' Each word gives two bytes, low byte first: a word 0x1234 becomes 34 then 12.
        ReDim tempPLCData(InData.Length * 2 - 1)
        For i = 0 To InData.Length - 1
            tempPLCData(i * 2) = InData(i) And &HFF
            tempPLCData(i * 2 + 1) = InData(i) >> 8
        Next

        ' Bytes 0–39 are timers, 40–79 counters and 80–679 functions, the same order WritePLCData
        ' uses.
        For i = 0 To 39
            PLC_Timer_Data(i) = tempPLCData(i)
        Next

        For i = 40 To 79
            PLC_Counter_Data(i - 40) = tempPLCData(i)
        Next

        For i = 80 To 679
            PLC_Function_Data(i - 80) = tempPLCData(i)
        Next

        If PLC_Count = 0 Then
            Return True
        End If

        ' Row i, column j comes from byte 680 + i * 16 + j; for row 1, column 0 this is byte 696.
        For i = 0 To PLC_Count - 1
            For j = 0 To 15
                PLC_Logic_Data(i, j) = tempPLCData(680 + i * 16 + j)
            Next j
        Next

        Return True
    End Function

    '//////////////////////////////////////////////////////////////////////////////
    '  Function  : RestoreNode()
    '  Purpose   : Node
    '  Input     : tempNode
    '              i
    '              tempPLCData
    '  Output    : 
    '//////////////////////////////////////////////////////////////////////////////
    Private Sub RestoreNode(ByRef tempNode As PLC_Condition_Node, ByVal i As Integer, ByVal tempPLCData(,) As Byte)
        ' Fills one leaf node from logic row i. Byte 4 selects the condition type, byte 5 usually
        ' holds an index, byte 7 an operator ID, and bytes 8–15 hold one or two values in
        ' little-endian order. A type outside 0–11 only sets the node type and condition type, and
        ' the labels keep their old text.
        Dim UnitStr As String

        tempNode.NodeType = Enum_NodeType.Leaf
        tempNode.NodeConditionType = tempPLCData(i, 4)

        Select Case tempPLCData(i, 4)
            Case 0    ' Node Condition Type = 0  Node is 'output condition'

                ' Two-byte output index, high byte in byte 6: bytes 5 = 3 and 6 = 1 give 259.
                tempNode.Source = (tempPLCData(i, 6) * 256 + tempPLCData(i, 5))

                If Language = _Language.C_CN Then
                    tempNode.LblTop.Text = ParaSet_9530N.Output_10_C(tempNode.Source)
                ElseIf Language = _Language.TW Then
                    tempNode.LblTop.Text = ParaSet_9530N.Output_10_TW(tempNode.Source)
                Else
                    tempNode.LblTop.Text = ParaSet_9530N.Output_10_E(tempNode.Source)
                End If

            Case 1    ' Node Condition Type = 1  Node is 'Counter'

                tempNode.Counter = tempPLCData(i, 5)
                ' Counters and timers are stored from 0 but shown from 1, so index 0 reads as
                ' "Counter# 1" in English.
                tempNode.LblTop.Text = GetLanStr("" & ChrW(35745) & "" & ChrW(25968) & "" & ChrW(22120) & " ", "Counter# ", "" & ChrW(35336) & "" & ChrW(25976) & "" & ChrW(22120) & " ") & CStr(tempNode.Counter + 1)

            Case 2   ' Node Condition Type = 2  Node is 'Timer'

                tempNode.Timer = tempPLCData(i, 5)
                tempNode.LblTop.Text = GetLanStr("" & ChrW(23450) & "" & ChrW(26102) & "" & ChrW(22120) & " ", "Timer# ", "" & ChrW(23450) & "" & ChrW(26178) & "" & ChrW(22120) & " ") & CStr(tempNode.Timer + 1)
            Case 3  ' Node Condition Type = 3  Node is 'Instrument'

                tempNode.Instrument = tempPLCData(i, 5)
                tempNode.InstrumentOperator_ID = tempPLCData(i, 7)
                ' This is a little-endian 32-bit value. Bytes E8 03 00 00 give 1000. SharedFun.Cint32
                ' reads the unsigned sum as signed, so a top byte of 0x80 or more gives a negative
                ' value.
                tempNode.Operator_Value1 = SharedFun.Cint32(CUInt(tempPLCData(i, 11) * 2 ^ 24 + _
                                                           tempPLCData(i, 10) * 2 ^ 16 + _
                                                           tempPLCData(i, 9) * 2 ^ 8 + _
                                                           tempPLCData(i, 8)))
                tempNode.Operator_Value2 = SharedFun.Cint32(CUInt(tempPLCData(i, 15) * 2 ^ 24 + _
                                               tempPLCData(i, 14) * 2 ^ 16 + _
                                               tempPLCData(i, 13) * 2 ^ 8 + _
                                               tempPLCData(i, 12)))

                If Language = _Language.C_CN Then
                    tempNode.LblTop.Text = PLC_Define.Str_InstrumentBus_C(tempNode.Instrument)
                ElseIf Language = _Language.TW Then
                    tempNode.LblTop.Text = PLC_Define.Str_InstrumentBus_TW(tempNode.Instrument)
                Else
                    tempNode.LblTop.Text = PLC_Define.Str_InstrumentBus_E(tempNode.Instrument)
                End If

                UnitStr = GetUnit(tempNode.Instrument)
                ' Operator 5 shows a range as value1, operator, value2; every other operator shows
                ' only value1. The Case order matters here: 35 and 46 are matched before the wider
                ' ranges.
                If tempNode.InstrumentOperator_ID = 5 Then  'Instrument range value
                    Select Case tempNode.Instrument
                        Case 35, 46
                            ' Instruments 35 and 46 are shown divided by 10 with one decimal, and
                            ' 6, 13 and 30–33 divided by 100 with two decimals. For example,
                            ' instrument 6 with value 5000 shows as 50.00 followed by Hz from
                            ' GetUnit.
                            tempNode.LblBottom.Text = Format((tempNode.Operator_Value1) / 10, "0.0") & UnitStr & PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) & Format((tempNode.Operator_Value2) / 10, "0.0") & UnitStr
                        Case 6, 13, 30 To 33
                            tempNode.LblBottom.Text = Format((tempNode.Operator_Value1) / 100, "0.00") & UnitStr & PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) & Format((tempNode.Operator_Value2) / 100, "0.00") & UnitStr
                        Case 0 To 5, 7 To 12, 14 To 29, 53, 54
                            tempNode.LblBottom.Text = Format((tempNode.Operator_Value1) / 10, "0.0") & UnitStr & PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) & Format((tempNode.Operator_Value2) / 10, "0.0") & UnitStr
                        Case Else
                            ' Instruments not in any listed group are shown as raw integers.
                            tempNode.LblBottom.Text = tempNode.Operator_Value1 & UnitStr & PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) & tempNode.Operator_Value2 & UnitStr
                    End Select
                Else
                    Select Case tempNode.Instrument
                        Case 35, 46
                            tempNode.LblBottom.Text = PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) & Format((tempNode.Operator_Value1) / 10, "0.0") & UnitStr
                        Case 6, 13, 30 To 33
                            tempNode.LblBottom.Text = PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) & Format((tempNode.Operator_Value1) / 100, "0.00") & UnitStr
                        Case 0 To 5, 7 To 12, 14 To 29, 53, 54
                            tempNode.LblBottom.Text = PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) & Format((tempNode.Operator_Value1) / 10, "0.0") & UnitStr
                        Case Else
                            tempNode.LblBottom.Text = PLC_Define.Str_Operator_C(tempNode.InstrumentOperator_ID) & tempNode.Operator_Value1 & UnitStr
                    End Select
                End If


            Case 4    ' Node Condition Type = 4  Node is 'User variable'

                tempNode.VariableNum = tempPLCData(i, 5)
                tempNode.VariableOperator_ID = tempPLCData(i, 7)

                tempNode.VariableValue1 = SharedFun.Cint32(CUInt(tempPLCData(i, 11) * 2 ^ 24 + _
                                                tempPLCData(i, 10) * 2 ^ 16 + _
                                                tempPLCData(i, 9) * 2 ^ 8 + _
                                                tempPLCData(i, 8)))
                tempNode.VariableValue2 = SharedFun.Cint32(CUInt(tempPLCData(i, 15) * 2 ^ 24 + _
                                               tempPLCData(i, 14) * 2 ^ 16 + _
                                               tempPLCData(i, 13) * 2 ^ 8 + _
                                               tempPLCData(i, 12)))

                ' User variables are shown from 1: variable 0 appears as X1.
                tempNode.LblTop.Text = "X" & CStr(tempNode.VariableNum + 1)
                If tempNode.VariableOperator_ID = 5 Then    'User variable
                    tempNode.LblBottom.Text = CStr(tempNode.VariableValue1) & PLC_Define.Str_Operator_C(tempNode.VariableOperator_ID) & CStr(tempNode.VariableValue2)
                Else
                    tempNode.LblBottom.Text = PLC_Define.Str_Operator_C(tempNode.VariableOperator_ID) & CStr(tempNode.VariableValue1)
                End If


            Case 5   ' Node Condition Type = 5  Node is 'Time of day'

                ' Hour in the high byte, minute in the low byte: bytes 8 = 30 and 9 = 7 give 1822,
                ' shown as 07:30.
                tempNode.StartTime = tempPLCData(i, 9) * 256 + tempPLCData(i, 8)
                tempNode.EndTime = tempPLCData(i, 11) * 256 + tempPLCData(i, 10)
                tempNode.LblTop.Text = Format((tempNode.StartTime) >> 8, "00") & ":" & _
                                       Format((tempNode.StartTime) And &HFF, "00") & _
                                       "->" & Format((tempNode.EndTime >> 8), "00") & ":" & _
                                              Format((tempNode.EndTime And &HFF), "00")
            Case 6   ' Node Condition Type = 6  Node is 'Day of week'

                ' Days, months, weeks and buttons are stored as bitmasks that GetDisplayStr
                ' expands into comma-separated names.
                tempNode.DayOfWeek = tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.DayOfWeek, PLC_Define.Str_Week_C, PLC_Define.Str_Week_E, PLC_Define.Str_Week_TW)
            Case 7   ' Node Condition Type = 7  Node is 'Day of month'

                tempNode.DayOfMonth = CType(tempPLCData(i, 11) * 2 ^ 24 + _
                                           tempPLCData(i, 10) * 2 ^ 16 + _
                                           tempPLCData(i, 9) * 2 ^ 8 + _
                                           tempPLCData(i, 8), UInt32)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.DayOfMonth, PLC_Define.Str_Day_C, PLC_Define.Str_Day_E, PLC_Define.Str_Day_TW)

            Case 8  ' Node Condition Type = 8  Node is 'Week in month'

                tempNode.WeekInMonth = tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.WeekInMonth, PLC_Define.Str_WeekInMonth_C, PLC_Define.Str_WeekInMonth_E, PLC_Define.Str_WeekInMonth_TW)
            Case 9   ' Node Condition Type = 9  Node is 'Month'

                tempNode.Month = tempPLCData(i, 9) * 256 + tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.Month, PLC_Define.Str_Month_C, PLC_Define.Str_Month_E, PLC_Define.Str_Month_TW)
            Case 10   ' Node Condition Type = 10  Node is 'year'

                tempNode.Year = tempPLCData(i, 8)
                ' The year byte is appended to "20" as a plain decimal number.
                tempNode.LblTop.Text = "20" & CStr(tempNode.Year)

            Case 11 'screen
                tempNode.Buttons = tempPLCData(i, 9) * 256 + tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.Buttons, PLC_Define.Str_Button_20_C, PLC_Define.Str_Button_20_E, PLC_Define.Str_Button_20_TW)

        End Select
    End Sub

    '//////////////////////////////////////////////////////////////////////////////
    '  Function  : TwoToOneArray()
    '  Purpose   : 
    '  Input     : 
    '  Output    : 
    '//////////////////////////////////////////////////////////////////////////////
    Public Function TwoToOneArray(ByVal Source(,) As Byte, Optional ByVal Nums As Short = -1) As Byte()
        ' Flattens a 2-D byte array row by row, so element (i, j) lands at i * columns + j. With
        ' Nums = -1 all rows are copied; otherwise only the first Nums rows are, and Nums must not
        ' be larger than the row count.
        Dim i, j As Integer
        Dim temp() As Byte
        Dim ii, jj As Integer
        Dim temp1() As Byte

        If Nums = -1 Then
            ReDim temp(Source.Length - 1)
            For i = 0 To Source.GetLength(0) - 1
                For j = 0 To Source.GetLength(1) - 1
                    temp(i * Source.GetLength(1) + j) = Source(i, j)
                Next j
            Next i
            Return temp
        Else
            ReDim temp1(Nums * Source.GetLength(1) - 1)
            For ii = 0 To Nums - 1
                For jj = 0 To Source.GetLength(1) - 1
                    temp1(ii * Source.GetLength(1) + jj) = Source(ii, jj)
                Next jj
            Next ii
            Return temp1
        End If
    End Function

    '//////////////////////////////////////////////////////////////////////////////
    '  Function  : GetUnit()
    '  Purpose   : 
    '  Input     : InstrumentValue: Instrument Value
    '  Output    : Str：unit
    '//////////////////////////////////////////////////////////////////////////////
    Public Function GetUnit(ByVal InstrumentValue As Byte) As String
        ' Gives the unit text for an instrument index; the groups match the scaling groups in
        ' RestoreNode. Indexes 30–33 and all unlisted values give an empty string.
        Select Case InstrumentValue
            Case 0 To 5, 7 To 12
                GetUnit = "V"
            Case 6, 13
                GetUnit = "Hz"
            Case 14 To 17
                GetUnit = "A"
            Case 18 To 21, 53
                GetUnit = "kW"
            Case 22 To 25, 54
                GetUnit = "kvar"
            Case 26 To 29
                GetUnit = "kVA"
            Case 34
                GetUnit = "r/min"
            Case 35, 46
                GetUnit = "V"
            Case 36
                GetUnit = "°C"
            Case 37
                GetUnit = "kPa"
            Case 38
                GetUnit = "%"
            Case 39, 40
                GetUnit = ""
            Case 41, 44, 45
                GetUnit = "kWh"
            Case 42
                GetUnit = "kvarh"
            Case 43
                GetUnit = "kVAh"
            Case 47, 49, 51
                GetUnit = "h"
            Case 48, 50, 52
                GetUnit = ""
            Case Else
                GetUnit = ""
        End Select
    End Function

    '//////////////////////////////////////////////////////////////////////////////
    '  Function  : GetDisplayStr()
    '  Purpose   : get selected object string
    '  Input     : value
    '            : Str_C
    '            : Str_E
    '            : Str_TW
    '  Output    : select value value
    '//////////////////////////////////////////////////////////////////////////////
    Private Function GetDisplayStr(ByVal value As UInt32, ByVal Str_C() As String, ByVal _
                                   Str_E() As String, ByVal Str_TW() As String) As String
        ' A value of 0 returns a fixed "not used" text in the current language. Otherwise, each
        ' set bit i adds strArray(i), and names are joined by commas. Value 5 (bits 0 and 2) gives
        ' strArray(0) & "," & strArray(2). Bits at or above the array length are ignored.
        Dim strArray() As String
        Dim str As String
        Dim i As Integer
        If Language = _Language.C_CN Then
            If value = 0 Then
                Return "" & ChrW(26410) & "" & ChrW(20351) & "" & ChrW(29992) & ""
            End If
            strArray = Str_C
        ElseIf Language = _Language.TW Then
            If value = 0 Then
                Return "" & ChrW(26410) & "" & ChrW(20351) & "" & ChrW(29992) & ""
            End If
            strArray = Str_TW
        Else
            If value = 0 Then
                Return "No Used"
            End If
            strArray = Str_E
        End If

        str = ""
        For i = 0 To strArray.Length - 1
            If ((value >> i) And &H1) = &H1 Then
                str = str & IIf(str = "", "", ",") & strArray(i)
            End If
        Next
        Return str
    End Function

    '//////////////////////////////////////////////////////////////////////////////
    '  Function  : GetLanStr()
    '  Purpose   : Get use select language string
    '  Input     : Str_C: Chinese string
    '            : Str_E: English string
    '            : Str_TW: Traditional Chinese string
    '  Output    : Str: return select lanagage string
    '//////////////////////////////////////////////////////////////////////////////
    Private Function GetLanStr(ByVal Str_C As String, ByVal Str_E As String, ByVal Str_TW As String) As String
        ' Simplified Chinese and Traditional Chinese are chosen explicitly; any other Language
        ' value gets the English string.
        If Language = _Language.C_CN Then
            Return Str_C
        ElseIf Language = _Language.TW Then
            Return Str_TW
        Else
            Return Str_E
        End If
    End Function

End Module
