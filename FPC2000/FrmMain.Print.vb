#Region "Import Namespaces"
Imports System
Imports System.IO
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Text
Imports NorleNix.My
Imports System.Drawing.Printing
#End Region

Partial Public Class FrmMain
    Inherits Form
#Region"打印各种参数"

    ''' <summary>
    ''' Builds one "name=value" line per printed register in a slot array, writes the lines to a
    ''' temp file in the controller's language, and then prints that file. If building fails, the
    ''' print-error message is shown and the method returns before anything reaches the printer.
    ''' </summary>
    Private Sub printButton_Click()
        ' File number shared by FileOpen, every Print call and both FileClose calls in the first
        ' Try. All writes in this method go through this one number. The read-back further down
        ' uses a separate StreamReader on the same path.
        Dim freeno As Integer

        ' Slots 0–500. The first pass fills 0–146 and 148–258. Slots left as Nothing produce no
        ' line, so gaps do not show up in the printout.
        Dim GetPara(500) As String
        ' Register index in both building loops and slot index in the write-out loop. Each For
        ' statement resets it, so no value carries from one loop into the next.
        Dim j As Integer = 0
        ' Holds the line for the current register. The numeric text is always built first, and a
        ' matching case may then overwrite it with a word. The last assignment before the store is
        ' what reaches the file.
        Dim tmmp As String = ""

        ' Building and writing share one Try. Any exception before FileClose, for example CUInt on
        ' a negative stored value, therefore closes the file, shows the print-error message and
        ' stops before anything is sent to the printer.
        Try
            ' FreeFile hands out a number not already open through the VB file functions, so this
            ' temp file cannot collide with another file opened the same way.
            freeno = FreeFile()
            ' OpenMode.Output creates the file or replaces the previous run's content, so every
            ' print starts from an empty file.
            FileOpen(freeno, Application.StartupPath & "\PrintConfigHGM7XXXTemp.hgm", OpenMode.Output)
            ' Every path that reaches the store at the end of the loop body sets this first. Each
            ' path that does not set it ends in Continue For, so a jj left over from the previous
            ' register is never used for a store.
            Dim jj As Integer
            Define.ReadWriteFlag = False
            Define.fr.Enabled = False
            Define.fr.Enabled = True
            ' InitValue(1) picks the language: 0 writes Simplified Chinese, 2 Traditional Chinese,
            ' and anything else English. The same test picks the reader encoding further down, so
            ' the two must change together.
            If Define.InitValue(1) = 0 Then
                ' The model line is written first, ahead of all parameter lines.
                Print(freeno, "控制器型号=" & Define.InitValue(0) & vbCrLf)
                ' The same j indexes Define.IndataConfig for the value and Define.GetName for the
                ' label. Each line therefore pairs a value with the name at the same register
                ' number.
                For j = 0 To 694
                    ' 277 + 422 is 699. With the loop ending at 694, every register from 277 up
                    ' takes this branch and everything below 277 takes the Else branch.
                    If j >= 277 And j < 277 + 422 Then
                        ' Values of 32768 and above are passed through Common.Cint16 instead of
                        ' being printed unsigned. Registers below 277 never get this treatment and
                        ' always print unsigned.
                        If Define.IndataConfig(j) >= 32768 Then
                            tmmp = Define.GetName(j) & "=" & CStr(Common.Cint16(Define.IndataConfig(j)))
                        Else
                            ' CUInt gives unsigned text for values below 32768. A negative value
                            ' here would make CUInt throw an OverflowException, which the Catch
                            ' turns into the print-error message, and then nothing is printed.
                            tmmp = Define.GetName(j) & "=" & CStr(CUInt(Define.IndataConfig(j)))
                        End If
                        If (j >= 277 And j <= 281) Then
                            ' The ranges below pack every printed register from 277 upward into
                            ' slots 148–258 with no gaps. Each offset grows by the width of the
                            ' register gap skipped before it. Example: 285 − 132 = 153 follows 281
                            ' − 129 = 152, because registers 282–284 are skipped and 129 + 3 =
                            ' 132. Changing one range means shifting every later offset, or two
                            ' registers share a slot and the later one overwrites the earlier
                            ' line.
                            jj = j - 129
                        ElseIf (j >= 285 And j <= 292) Then
                            jj = j - 132
                        ElseIf (j >= 319 And j <= 329) Then
                            ' Registers 319–329 land in slots 161–171. The extra 26 is the width
                            ' of the unprinted gap 293–318, so 319 − 158 = 161 follows register
                            ' 292 in slot 160.
                            jj = j - 26 - 132
                        ElseIf (j >= 333 And j <= 335) Then
                            ' Registers 333–335 land in slots 172–174. The extra 3 covers the
                            ' skipped registers 330–332.
                            jj = j - 3 - 26 - 132
                        ElseIf (j >= 340 And j <= 343) Then
                            ' Registers 340–343 land in slots 175–178, and the extra 4 covers
                            ' 336–339. The terms appear in a different order from the lines above,
                            ' which leaves the total of 165 unchanged.
                            jj = j - 4 - 3 - 132 - 26
                        ElseIf (j >= 370 And j <= 372) Then
                            ' 191 is the running offset 165 plus the 26 skipped registers 344–369,
                            ' so registers 370–372 land in slots 179–181.
                            jj = j - 191
                        ElseIf (j >= 383 And j <= 386) Then
                            ' Registers 383–386 land in slots 182–185. The extra 10 covers the
                            ' skipped registers 373–382.
                            jj = j - 10 - 191
                        ElseIf (j >= 413 And j <= 433) Then
                            ' 227 = 10 + 191 + 26, where the last 26 is the gap 387–412. Registers
                            ' 413–433 therefore fill slots 186–206.
                            jj = j - 227
                        ElseIf (j >= 460 And j <= 476) Then
                            ' 253 = 227 + 26 for the gap 434–459, so registers 460–476 fill slots
                            ' 207–223.
                            jj = j - 253
                        ElseIf (j >= 503 And j <= 507) Then
                            ' Example: register 503 goes to slot 503 − 26 − 253 = 224, right after
                            ' register 476 in slot 223. Registers 477–502 are not printed.
                            jj = j - 26 - 253
                        ElseIf (j >= 518 And j <= 522) Then
                            ' From 503 on, each printed group is five registers wide and the next
                            ' group starts 15 registers later. Each offset therefore grows by 10:
                            ' 518 − 289 = 229 follows 507 − 279 = 228.
                            jj = j - 10 - 26 - 253
                        ElseIf (j >= 533 And j <= 537) Then
                            ' Registers 533–537 land in slots 234–238 (533 − 299 = 234).
                            jj = j - 20 - 26 - 253
                        ElseIf (j >= 548 And j <= 552) Then
                            ' Registers 548–552 land in slots 239–243 (548 − 309 = 239).
                            jj = j - 30 - 26 - 253
                        ElseIf (j >= 563 And j <= 567) Then
                            ' Registers 563–567 land in slots 244–248 (563 − 319 = 244).
                            jj = j - 40 - 26 - 253
                        ElseIf (j >= 578 And j <= 582) Then
                            ' Registers 578–582 land in slots 249–253 (578 − 329 = 249).
                            jj = j - 50 - 26 - 253
                        ElseIf (j >= 593 And j <= 597) Then
                            ' The last group, 593–597, lands in slots 254–258. Slot 597 − 339 =
                            ' 258 is the highest slot the first pass writes, well inside the
                            ' 500-slot array.
                            jj = j - 60 - 26 - 253
                        Else
                            ' Registers between the listed ranges are left out of the printout.
                            ' Continue For skips the slot write at the end of the loop, so the
                            ' text built for them is dropped.
                            Continue For
                        End If
                        ' The numeric text is built before this Select. So a register not listed
                        ' here, or a value none of the tables below handle, keeps its plain
                        ' number.
                        Select Case j
                            ' Case values are written as 278 plus an offset, so 278 + 2 is
                            ' register 280 and 278 + 8 is register 286. Only registers that passed
                            ' the range test above reach this Select. A case for a register
                            ' outside those ranges changes nothing in the printout unless its
                            ' range is added as well.
                            Case 278 + 2, 278 + 8, 278 + 12, 278 + 42, 278 + 46, 278 + 56, 278 + 63, 278 + 106, 278 + 136, 278 + 143, 278 + 146, 278 + 149, 278 + 153, 278 + 186, 278 + 189, 278 + 192, 278 + 196
                                ' Only 0 and 1 are translated. Any other stored value keeps the
                                ' numeric text set above.
                                If Define.IndataConfig(j) = 0 Then
                                    ' The label half of every line comes from Define.GetName, so
                                    ' only the value half changes with the language branch.
                                    tmmp = Define.GetName(j) & "=不使能"
                                ElseIf Define.IndataConfig(j) = 1 Then
                                    tmmp = Define.GetName(j) & "=使能"
                                End If
                            Case 278 + 0
                                ' Register 278, printed in slot 149, takes its text from
                                ' Define.ConfigControl.Temperature_C. The lookup uses the raw
                                ' stored value, not the numeric text built above.
                                tmmp = Define.GetName(j) & "=" & Define.ConfigControl.Temperature_C(Define.IndataConfig(j))
                            Case 278 + 1, 278 + 52, 278 + 95, 278 + 142, 278 + 185, 278 + 229, 278 + 244, 278 + 259, 278 + 304, 278 + 319
                                ' These registers share ParaSet.Action_C with registers 44, 121,
                                ' 129 and 134 in the lower block, so a change to that table alters
                                ' all of those lines at once.
                                tmmp = Define.GetName(j) & "=" & ParaSet.Action_C(Define.IndataConfig(j))
                            ' No text is set here, so this register keeps its numeric text.
                            Case 278 + 50

                            Case 278 + 51
                                ' Register 329 is the last of the 319–329 group and prints in slot
                                ' 171. It is read through Pressure_C.
                                tmmp = Define.GetName(j) & "=" & Define.ConfigControl.Pressure_C(Define.IndataConfig(j))
                            Case 278 + 94
                                ' Register 372, printed in slot 181, is read through Percentage_C.
                                tmmp = Define.GetName(j) & "=" & ParaSet.Percentage_C(Define.IndataConfig(j))
                            Case 278 + 140, 278 + 183
                                ' Registers 418 (slot 191) and 461 (slot 208) print a sensor type.
                                ' The register right after each one, 419 and 462, is read
                                ' according to that type.
                                tmmp = Define.GetName(j) & "=" & ParaSet.SensorType_C(Define.IndataConfig(j))
                            Case 278 + 141, 278 + 184
                                ' The meaning of this value depends on the sensor type held in the
                                ' register just before it (278 + 140 or 278 + 183). 0 or 1 reads
                                ' it as temperature, 2 as pressure and 3 as percentage. Any other
                                ' type leaves the plain number.
                                Select Case Define.IndataConfig(j - 1)
                                    Case 0, 1
                                        tmmp = Define.GetName(j) & "=" & Define.ConfigControl.Temperature_C(Define.IndataConfig(j))
                                    Case 2
                                        tmmp = Define.GetName(j) & "=" & Define.ConfigControl.Pressure_C(Define.IndataConfig(j))
                                    Case 3
                                        tmmp = Define.GetName(j) & "=" & ParaSet.Percentage_C(Define.IndataConfig(j))
                                End Select
                            Case 278 + 226, 278 + 241, 278 + 256, 278 + 271, 278 + 286, 278 + 301, 278 + 316
                                ' The offsets 226 to 316 step by 15, matching the group spacing.
                                ' They are the second register of each five-register group: 504,
                                ' 519, 534, 549, 564, 579 and 594.
                                tmmp = Define.GetName(j) & "=" & Define.ConfigControl.Input_C(Define.IndataConfig(j))
                            Case 278 + 227, 278 + 242, 278 + 257, 278 + 272, 278 + 302, 278 + 317
                                ' These are the third register of the groups starting at 503, 518,
                                ' 533, 548, 578 and 593: registers 505, 520, 535, 550, 580 and
                                ' 595.
                                tmmp = Define.GetName(j) & "=" & ParaSet.InputAv_C(Define.IndataConfig(j))
                            Case 278 + 228, 278 + 243, 278 + 258, 278 + 303, 278 + 318
                                ' These are the fourth register of their groups: registers 506,
                                ' 521, 536, 581 and 596.
                                tmmp = Define.GetName(j) & "=" & ParaSet.InputRanage_C(Define.IndataConfig(j))
                        End Select
                    Else

                        ' This default text stays for any lower register that no case below
                        ' rewrites. It also stays for 151, 258 and 266 when their value is neither
                        ' 0 nor 1.
                        tmmp = Define.GetName(j) & "=" & CStr(CUInt(Define.IndataConfig(j)))
                        ' Registers 0–143 use their own number as the slot, so slots 0–143 print
                        ' in register order.
                        If j <= 143 Then
                            jj = j
                            ' Cases here are plain register numbers, not the 278-based offsets
                            ' used in the upper block.
                            Select Case j
                                Case 0, 77
                                    ' Registers 0 and 77 both read ParaSet.MainsType_C, so a
                                    ' change to that table shows up on both lines.
                                    tmmp = Define.GetName(j) & "=" & ParaSet.MainsType_C(Define.IndataConfig(j))
                                ' The enable words are typed out at each place that uses them: the
                                ' lower block, the upper block and registers 151, 258 and 266, in
                                ' every language branch. Changing the wording means editing each
                                ' of these places.
                                Case 5, 8, 12, 16, 20, 24, 25, 45, 48, 51, 55, 60, 64, 68, 83, 86, 89, 92, 95, 98, 102, 106, 110, 114, 115, 119, 125, 130, 139, 140
                                    If Define.IndataConfig(j) = 0 Then
                                        tmmp = Define.GetName(j) & "=不使能"
                                    ElseIf Define.IndataConfig(j) = 1 Then
                                        tmmp = Define.GetName(j) & "=使能"
                                    End If
                                Case 44, 121, 129, 134
                                    tmmp = Define.GetName(j) & "=" & ParaSet.Action_C(Define.IndataConfig(j))
                                Case 39
                                    ' Register 39 is the only register read through EngineType_C.
                                    tmmp = Define.GetName(j) & "=" & ParaSet.EngineType_C(Define.IndataConfig(j))
                                Case 73
                                    Dim temp As Double
                                    ' The value selects one of seven fixed combinations, 0 to 6,
                                    ' of frequency, speed and oil pressure. Anything outside that
                                    ' range keeps the numeric text.
                                    temp = Val(Define.IndataConfig(j))
                                    ' Val returns a Double, so each test compares against a whole
                                    ' number. A stored 4, for example, selects the text that
                                    ' combines frequency and oil pressure.
                                    If temp = 0 Then
                                        tmmp = Define.GetName(j) & "=发电频率"
                                    ElseIf temp = 1 Then
                                        tmmp = Define.GetName(j) & "=转速"
                                    ElseIf temp = 2 Then
                                        tmmp = Define.GetName(j) & "=发电频率+转速"
                                    ElseIf temp = 3 Then
                                        tmmp = Define.GetName(j) & "=机油压力"
                                    ElseIf temp = 4 Then
                                        tmmp = Define.GetName(j) & "=发电频率+机油压力"
                                    ElseIf temp = 5 Then
                                        tmmp = Define.GetName(j) & "=转速+机油压力"
                                    ElseIf temp = 6 Then
                                        tmmp = Define.GetName(j) & "=发电频率+转速+机油压力"
                                    End If
                                Case 142
                                    tmmp = Define.GetName(j) & "=" & ParaSet.ShangDianModule_C(Define.IndataConfig(j))
                                Case 144
                                    tmmp = Define.GetName(j) & "=" & ParaSet.Language_C(Define.IndataConfig(j))
                            End Select
                        ElseIf j = 151 Or j = 258 Or j = 266 Then
                            ' Registers 151, 258 and 266 go to slots 144, 145 and 146, right after
                            ' register 143. They print between the lower block and register 277 in
                            ' slot 148, and slot 147 stays empty.
                            Select Case j
                                Case 151
                                    jj = j - 7
                                Case 258
                                    jj = j - 113
                                Case 266
                                    jj = j - 7 - 113
                            End Select
                            ' As with the other enable registers, only 0 and 1 become words. A
                            ' stored 2 keeps the printed number 2.
                            If Define.IndataConfig(j) = 0 Then
                                tmmp = Define.GetName(j) & "=不使能"
                            ElseIf Define.IndataConfig(j) = 1 Then
                                tmmp = Define.GetName(j) & "=使能"
                            End If
                            '-----------------    三遥固定输出2011.03.04
                        ElseIf j >= 699 And j <= 695 Then

                            jj = j - 84 - 60 - 26 - 253
                            Select Case j
                                Case 684, 686, 688, 690, 692, 694
                                    tmmp = Define.GetName(j) & "=" & ParaSet.OutputAv_C(Define.IndataConfig(j))
                                Case 685, 687, 689, 691, 693, 695
                                    tmmp = Define.GetName(j) & "=" & Define.ConfigControl.Output_C(Define.IndataConfig(j))
                            End Select
                        Else
                            ' Every other register below 277 leaves here without a line: 144–150,
                            ' 152–257, 259–265 and 267–276.
                            Continue For
                        End If
                    End If
                    ' Output order follows jj, not the register number, because the file is
                    ' written by walking GetPara upward from slot 0.
                    GetPara(jj) = tmmp
                Next
            ElseIf Define.InitValue(1) = 2 Then

                ' This branch mirrors the Simplified Chinese one using the _TW tables. Slot
                ' mapping and case lists must stay the same in all three branches, or one register
                ' prints in a different place depending on the language.
                Print(freeno, "控制器型號=" & Define.InitValue(0) & vbCrLf)
                ' Only InitValue(1) = 2 reaches this branch. A stored language value of 1, for
                ' example, falls through to the English branch.
                For j = 0 To 694
                    If j >= 277 And j < 277 + 422 Then
                        ' The 32768 test is the same in every branch, so a given value prints the
                        ' same digits whatever the language.
                        If Define.IndataConfig(j) >= 32768 Then
                            tmmp = Define.GetName(j) & "=" & CStr(Common.Cint16(Define.IndataConfig(j)))
                        Else
                            tmmp = Define.GetName(j) & "=" & CStr(CUInt(Define.IndataConfig(j)))
                        End If
                        If (j >= 277 And j <= 281) Then
                            ' Example: register 277 goes to 277 − 129 = 148. That is the first
                            ' slot after the lower-block extras at 144–146, so slot 147 is left
                            ' empty.
                            jj = j - 129
                        ElseIf (j >= 285 And j <= 292) Then
                            jj = j - 132
                        ElseIf (j >= 319 And j <= 329) Then
                            jj = j - 26 - 132
                        ElseIf (j >= 333 And j <= 335) Then
                            jj = j - 3 - 26 - 132
                        ElseIf (j >= 340 And j <= 343) Then
                            jj = j - 4 - 3 - 132 - 26
                        ElseIf (j >= 370 And j <= 372) Then
                            jj = j - 191
                        ElseIf (j >= 383 And j <= 386) Then
                            jj = j - 10 - 191
                        ElseIf (j >= 413 And j <= 433) Then
                            jj = j - 227
                        ElseIf (j >= 460 And j <= 476) Then
                            jj = j - 253
                        ElseIf (j >= 503 And j <= 507) Then
                            jj = j - 26 - 253
                        ElseIf (j >= 518 And j <= 522) Then
                            jj = j - 10 - 26 - 253
                        ElseIf (j >= 533 And j <= 537) Then
                            jj = j - 20 - 26 - 253
                        ElseIf (j >= 548 And j <= 552) Then
                            jj = j - 30 - 26 - 253
                        ElseIf (j >= 563 And j <= 567) Then
                            jj = j - 40 - 26 - 253
                        ElseIf (j >= 578 And j <= 582) Then
                            jj = j - 50 - 26 - 253
                        ElseIf (j >= 593 And j <= 597) Then
                            jj = j - 60 - 26 - 253
                        Else
                            Continue For
                        End If
                        Select Case j
                            Case 278 + 2, 278 + 8, 278 + 12, 278 + 42, 278 + 46, 278 + 56, 278 + 63, 278 + 106, 278 + 136, 278 + 143, 278 + 146, 278 + 149, 278 + 153, 278 + 186, 278 + 189, 278 + 192, 278 + 196
                                If Define.IndataConfig(j) = 0 Then
                                    ' The enable words are the same characters in Simplified and
                                    ' Traditional, so this branch prints them unchanged.
                                    tmmp = Define.GetName(j) & "=不使能"
                                ElseIf Define.IndataConfig(j) = 1 Then
                                    tmmp = Define.GetName(j) & "=使能"
                                End If
                            Case 278 + 0
                                ' Each ConfigControl and ParaSet table comes in _C, _TW and _E
                                ' forms. Each branch must call its own suffix, or that value
                                ' prints in another language than the rest of the page.
                                tmmp = Define.GetName(j) & "=" & Define.ConfigControl.Temperature_TW(Define.IndataConfig(j))
                            Case 278 + 1, 278 + 52, 278 + 95, 278 + 142, 278 + 185, 278 + 229, 278 + 244, 278 + 259, 278 + 304, 278 + 319
                                ' The later entries in this list, registers 507, 522, 537, 582 and
                                ' 597, are the fifth register of their five-register groups.
                                tmmp = Define.GetName(j) & "=" & ParaSet.Action_TW(Define.IndataConfig(j))
                            Case 278 + 50

                            Case 278 + 51
                                tmmp = Define.GetName(j) & "=" & Define.ConfigControl.Pressure_TW(Define.IndataConfig(j))
                            Case 278 + 94
                                tmmp = Define.GetName(j) & "=" & ParaSet.Percentage_TW(Define.IndataConfig(j))
                            Case 278 + 140, 278 + 183
                                tmmp = Define.GetName(j) & "=" & ParaSet.SensorType_TW(Define.IndataConfig(j))
                            ' Worked case: register 419 is read by the type stored in 418, and 462
                            ' by the type in 461. A type of 2 in register 418 makes register 419
                            ' print through Pressure_TW.
                            Case 278 + 141, 278 + 184
                                ' j − 1 reads the stored type directly, not the text built for the
                                ' previous register. The order in which the two lines are built
                                ' therefore does not affect the result.
                                Select Case Define.IndataConfig(j - 1)
                                    Case 0, 1
                                        tmmp = Define.GetName(j) & "=" & Define.ConfigControl.Temperature_TW(Define.IndataConfig(j))
                                    Case 2
                                        tmmp = Define.GetName(j) & "=" & Define.ConfigControl.Pressure_TW(Define.IndataConfig(j))
                                    Case 3
                                        tmmp = Define.GetName(j) & "=" & ParaSet.Percentage_TW(Define.IndataConfig(j))
                                End Select
                            Case 278 + 226, 278 + 241, 278 + 256, 278 + 271, 278 + 286, 278 + 301, 278 + 316
                                tmmp = Define.GetName(j) & "=" & Define.ConfigControl.Input_TW(Define.IndataConfig(j))
                            Case 278 + 227, 278 + 242, 278 + 257, 278 + 272, 278 + 302, 278 + 317
                                tmmp = Define.GetName(j) & "=" & ParaSet.InputAv_TW(Define.IndataConfig(j))
                            Case 278 + 228, 278 + 243, 278 + 258, 278 + 303, 278 + 318
                                tmmp = Define.GetName(j) & "=" & ParaSet.InputRanage_TW(Define.IndataConfig(j))
                        End Select
                    Else

                        tmmp = Define.GetName(j) & "=" & CStr(CUInt(Define.IndataConfig(j)))
                        ' Only here is the slot equal to the register number; every other path
                        ' offsets j.
                        If j <= 143 Then
                            jj = j
                            Select Case j
                                Case 0, 77
                                    tmmp = Define.GetName(j) & "=" & ParaSet.MainsType_TW(Define.IndataConfig(j))
                                Case 5, 8, 12, 16, 20, 24, 25, 45, 48, 51, 55, 60, 64, 68, 83, 86, 89, 92, 95, 98, 102, 106, 110, 114, 115, 119, 125, 130, 139, 140
                                    If Define.IndataConfig(j) = 0 Then
                                        tmmp = Define.GetName(j) & "=不使能"
                                    ElseIf Define.IndataConfig(j) = 1 Then
                                        tmmp = Define.GetName(j) & "=使能"
                                    End If
                                Case 44, 121, 129, 134
                                    tmmp = Define.GetName(j) & "=" & ParaSet.Action_TW(Define.IndataConfig(j))
                                Case 39
                                    tmmp = Define.GetName(j) & "=" & ParaSet.EngineType_TW(Define.IndataConfig(j))
                                Case 73
                                    Dim temp As Double
                                    temp = Val(Define.IndataConfig(j))
                                    If temp = 0 Then
                                        ' The register 73 texts are written out in Traditional
                                        ' characters instead of coming from a table, so each
                                        ' language branch keeps its own copy of all seven.
                                        tmmp = Define.GetName(j) & "=發電頻率"
                                    ElseIf temp = 1 Then
                                        tmmp = Define.GetName(j) & "=轉速"
                                    ElseIf temp = 2 Then
                                        tmmp = Define.GetName(j) & "=發電頻率+轉速"
                                    ElseIf temp = 3 Then
                                        tmmp = Define.GetName(j) & "=機油壓力"
                                    ElseIf temp = 4 Then
                                        tmmp = Define.GetName(j) & "=發電頻率+機油壓力"
                                    ElseIf temp = 5 Then
                                        tmmp = Define.GetName(j) & "=轉速+機油壓力"
                                    ElseIf temp = 6 Then
                                        tmmp = Define.GetName(j) & "=發電頻率+轉速+機油壓力"
                                    End If
                                Case 142
                                    tmmp = Define.GetName(j) & "=" & ParaSet.ShangDianModule_TW(Define.IndataConfig(j))
                                Case 144
                                    tmmp = Define.GetName(j) & "=" & ParaSet.Language_TW(Define.IndataConfig(j))
                            End Select
                        ElseIf j = 151 Or j = 258 Or j = 266 Then
                            Select Case j
                                Case 151
                                    jj = j - 7
                                Case 258
                                    jj = j - 113
                                Case 266
                                    jj = j - 7 - 113
                            End Select
                            If Define.IndataConfig(j) = 0 Then
                                tmmp = Define.GetName(j) & "=不使能"
                            ElseIf Define.IndataConfig(j) = 1 Then
                                tmmp = Define.GetName(j) & "=使能"
                            End If
                            '-----------------    三遥固定输出2011.03.04
                        ElseIf j >= 699 And j <= 695 Then

                            jj = j - 84 - 60 - 26 - 253
                            Select Case j
                                Case 684, 686, 688, 690, 692, 694
                                    tmmp = Define.GetName(j) & "=" & ParaSet.OutputAv_TW(Define.IndataConfig(j))
                                Case 685, 687, 689, 691, 693, 695
                                    tmmp = Define.GetName(j) & "=" & Define.ConfigControl.Output_TW(Define.IndataConfig(j))
                            End Select
                        Else
                            Continue For
                        End If
                    End If
                    GetPara(jj) = tmmp
                Next
            Else
                ' English branch, using the _E tables and the same slot mapping as the other two.
                Print(freeno, "Controller Type=" & Define.InitValue(0) & vbCrLf)
                ' English is used for every InitValue(1) other than 0 and 2. A new language code
                ' therefore prints in English until a branch is added for it, here and in the
                ' reader choice further down.
                For j = 0 To 694
                    If j >= 277 And j < 277 + 422 Then
                        If Define.IndataConfig(j) >= 32768 Then
                            tmmp = Define.GetName(j) & "=" & CStr(Common.Cint16(Define.IndataConfig(j)))
                        Else
                            tmmp = Define.GetName(j) & "=" & CStr(CUInt(Define.IndataConfig(j)))
                        End If
                        If (j >= 277 And j <= 281) Then
                            jj = j - 129
                        ElseIf (j >= 285 And j <= 292) Then
                            jj = j - 132
                        ElseIf (j >= 319 And j <= 329) Then
                            jj = j - 26 - 132
                        ElseIf (j >= 333 And j <= 335) Then
                            jj = j - 3 - 26 - 132
                        ElseIf (j >= 340 And j <= 343) Then
                            jj = j - 4 - 3 - 132 - 26
                        ElseIf (j >= 370 And j <= 372) Then
                            jj = j - 191
                        ElseIf (j >= 383 And j <= 386) Then
                            jj = j - 10 - 191
                        ElseIf (j >= 413 And j <= 433) Then
                            jj = j - 227
                        ElseIf (j >= 460 And j <= 476) Then
                            jj = j - 253
                        ElseIf (j >= 503 And j <= 507) Then
                            ' Example: register 505 goes to 505 − 279 = 226, the middle of the
                            ' five slots 224–228 used by the 503–507 group.
                            jj = j - 26 - 253
                        ElseIf (j >= 518 And j <= 522) Then
                            jj = j - 10 - 26 - 253
                        ElseIf (j >= 533 And j <= 537) Then
                            jj = j - 20 - 26 - 253
                        ElseIf (j >= 548 And j <= 552) Then
                            jj = j - 30 - 26 - 253
                        ElseIf (j >= 563 And j <= 567) Then
                            jj = j - 40 - 26 - 253
                        ElseIf (j >= 578 And j <= 582) Then
                            jj = j - 50 - 26 - 253
                        ElseIf (j >= 593 And j <= 597) Then
                            jj = j - 60 - 26 - 253
                        Else
                            Continue For
                        End If
                        Select Case j
                            Case 278 + 2, 278 + 8, 278 + 12, 278 + 42, 278 + 46, 278 + 56, 278 + 63, 278 + 106, 278 + 136, 278 + 143, 278 + 146, 278 + 149, 278 + 153, 278 + 186, 278 + 189, 278 + 192, 278 + 196
                                If Define.IndataConfig(j) = 0 Then
                                    tmmp = Define.GetName(j) & "=Disable"
                                ElseIf Define.IndataConfig(j) = 1 Then
                                    tmmp = Define.GetName(j) & "=Enable"
                                End If
                            Case 278 + 0
                                tmmp = Define.GetName(j) & "=" & Define.ConfigControl.Temperature_E(Define.IndataConfig(j))
                            Case 278 + 1, 278 + 52, 278 + 95, 278 + 142, 278 + 185, 278 + 229, 278 + 244, 278 + 259, 278 + 304, 278 + 319
                                tmmp = Define.GetName(j) & "=" & ParaSet.Action_E(Define.IndataConfig(j))
                            Case 278 + 50

                            Case 278 + 51
                                tmmp = Define.GetName(j) & "=" & Define.ConfigControl.Pressure_E(Define.IndataConfig(j))
                            Case 278 + 94
                                tmmp = Define.GetName(j) & "=" & ParaSet.Percentage_E(Define.IndataConfig(j))
                            Case 278 + 140, 278 + 183
                                tmmp = Define.GetName(j) & "=" & ParaSet.SensorType_E(Define.IndataConfig(j))
                            Case 278 + 141, 278 + 184
                                Select Case Define.IndataConfig(j - 1)
                                    Case 0, 1
                                        tmmp = Define.GetName(j) & "=" & Define.ConfigControl.Temperature_E(Define.IndataConfig(j))
                                    Case 2
                                        tmmp = Define.GetName(j) & "=" & Define.ConfigControl.Pressure_E(Define.IndataConfig(j))
                                    Case 3
                                        tmmp = Define.GetName(j) & "=" & ParaSet.Percentage_E(Define.IndataConfig(j))
                                End Select
                            Case 278 + 226, 278 + 241, 278 + 256, 278 + 271, 278 + 286, 278 + 301, 278 + 316
                                tmmp = Define.GetName(j) & "=" & Define.ConfigControl.Input_E(Define.IndataConfig(j))
                            Case 278 + 227, 278 + 242, 278 + 257, 278 + 272, 278 + 302, 278 + 317
                                tmmp = Define.GetName(j) & "=" & ParaSet.InputAv_E(Define.IndataConfig(j))
                            Case 278 + 228, 278 + 243, 278 + 258, 278 + 303, 278 + 318
                                tmmp = Define.GetName(j) & "=" & ParaSet.InputRanage_E(Define.IndataConfig(j))
                        End Select
                    Else

                        tmmp = Define.GetName(j) & "=" & CStr(CUInt(Define.IndataConfig(j)))
                        If j <= 143 Then
                            jj = j
                            Select Case j
                                Case 0, 77
                                    tmmp = Define.GetName(j) & "=" & ParaSet.MainsType_E(Define.IndataConfig(j))
                                Case 5, 8, 12, 16, 20, 24, 25, 45, 48, 51, 55, 60, 64, 68, 83, 86, 89, 92, 95, 98, 102, 106, 110, 114, 115, 119, 125, 130, 139, 140
                                    If Define.IndataConfig(j) = 0 Then
                                        tmmp = Define.GetName(j) & "=Disable"
                                    ElseIf Define.IndataConfig(j) = 1 Then
                                        tmmp = Define.GetName(j) & "=Enable"
                                    End If
                                Case 44, 121, 129, 134
                                    tmmp = Define.GetName(j) & "=" & ParaSet.Action_E(Define.IndataConfig(j))
                                Case 39
                                    tmmp = Define.GetName(j) & "=" & ParaSet.EngineType_E(Define.IndataConfig(j))
                                Case 73
                                    Dim temp As Double
                                    temp = Val(Define.IndataConfig(j))
                                    If temp = 0 Then
                                        tmmp = Define.GetName(j) & "=Frequency"
                                    ElseIf temp = 1 Then
                                        tmmp = Define.GetName(j) & "=Speed"
                                    ElseIf temp = 2 Then
                                        tmmp = Define.GetName(j) & "=Speed+Frequency"
                                    ElseIf temp = 3 Then
                                        tmmp = Define.GetName(j) & "=Oil Pressure"
                                    ElseIf temp = 4 Then
                                        tmmp = Define.GetName(j) & "=OP+Frequency"
                                    ElseIf temp = 5 Then
                                        tmmp = Define.GetName(j) & "=OP+Speed"
                                    ElseIf temp = 6 Then
                                        tmmp = Define.GetName(j) & "=OP+Speed+Frequency"
                                    End If
                                Case 142
                                    tmmp = Define.GetName(j) & "=" & ParaSet.ShangDianModule_E(Define.IndataConfig(j))
                                Case 144
                                    tmmp = Define.GetName(j) & "=" & ParaSet.Language_E(Define.IndataConfig(j))
                            End Select
                        ElseIf j = 151 Or j = 258 Or j = 266 Then
                            Select Case j
                                Case 151
                                    jj = j - 7
                                Case 258
                                    jj = j - 113
                                Case 266
                                    jj = j - 7 - 113
                            End Select
                            If Define.IndataConfig(j) = 0 Then
                                tmmp = Define.GetName(j) & "=Disable"
                            ElseIf Define.IndataConfig(j) = 1 Then
                                tmmp = Define.GetName(j) & "=Enable"
                            End If
                            '-----------------    三遥固定输出2011.03.04
                        ElseIf j >= 699 And j <= 695 Then

                            jj = j - 84 - 60 - 26 - 253
                            Select Case j
                                Case 684, 686, 688, 690, 692, 694
                                    tmmp = Define.GetName(j) & "=" & ParaSet.OutputAv_E(Define.IndataConfig(j))
                                Case 685, 687, 689, 691, 693, 695
                                    tmmp = Define.GetName(j) & "=" & Define.ConfigControl.Output_E(Define.IndataConfig(j))
                            End Select
                        Else
                            Continue For
                        End If
                    End If
                    ' When no extra model block runs afterwards, slots 259–500 stay Nothing after
                    ' this loop and produce no output.
                    GetPara(jj) = tmmp
                Next
            End If
            ' Only these exact model strings get the extra block of lines.
            If Define.InitValue(0) = "HGM9510" Or Define.InitValue(0) = "HGM9520" Or Define.InitValue(0) = "HGM9560" Or Define.InitValue(0) = "HGM9530" Or Define.InitValue(0) = "HGM9540" Then

                Dim II, jjj As Long
                ' II is incremented before each store, so the first line lands in slot 500, one
                ' past the end of the first pass's array. Registers 915–948 give 34 lines and
                ' 973–1076 give 104. Together they fill slots 500–637, which is why the array is
                ' grown to 637.
                II = 499
                jjj = GetPara.GetUpperBound(0)
                ' ReDim Preserve keeps the lines already built in slots 0–500.
                ReDim Preserve GetPara(637)
                ' Every line stored in the loop below is built fresh before it is stored, so the
                ' value cleared here never reaches GetPara.
                tmmp = Nothing
                ' The loop visits 162 registers, of which 138 pass the test below. Slots come from
                ' the counter II, not from j, so the skipped registers 949–972 leave no gap in the
                ' output.
                For j = 915 To 1076
                    ' And binds tighter than Or, so this reads as 915–948 or 973 and up. Registers
                    ' 949–972 are skipped and use no slot.
                    If j >= 915 And j < 949 Or j >= 973 Then
                        ' Incrementing first makes II the slot for this line. Register 915 goes to
                        ' slot 500, 948 to 533 and 973 to 534.
                        II = II + 1
                        If Define.IndataConfig(j) >= 32768 Then
                            tmmp = Define.GetName(j) & "=" & CStr(Common.Cint16(Define.IndataConfig(j)))
                        Else
                            ' The same sign rule and CUInt fallback as in the first pass apply
                            ' here. A negative stored value in this block also ends in the Catch.
                            tmmp = Define.GetName(j) & "=" & CStr(CUInt(Define.IndataConfig(j)))
                        End If

                        ' In this block the language is chosen per case from InitValue(1), with
                        ' the same 0 / 2 / other rule as the first pass.
                        Select Case j
                            ' Register 915 is the only register here read through the AlarmAction
                            ' tables.
                            Case 915 + 0
                                If Define.InitValue(1) = 0 Then
                                    tmmp = Define.GetName(j) & "=" & ParaSet.AlarmAction_C(Define.IndataConfig(j))
                                ElseIf Define.InitValue(1) = 2 Then
                                    tmmp = Define.GetName(j) & "=" & ParaSet.AlarmAction_TW(Define.IndataConfig(j))
                                Else
                                    tmmp = Define.GetName(j) & "=" & ParaSet.AlarmAction_E(Define.IndataConfig(j))
                                End If
                            ' These are registers 938, 943, 948, 1018, 1023, 1029 and 1040. They
                            ' are read through the same Action tables as the first pass.
                            Case 915 + 23, 915 + 28, 915 + 33, 915 + 103, 915 + 108, 915 + 114, 915 + 125
                                If Define.InitValue(1) = 0 Then
                                    tmmp = Define.GetName(j) & "=" & ParaSet.Action_C(Define.IndataConfig(j))
                                ElseIf Define.InitValue(1) = 2 Then
                                    tmmp = Define.GetName(j) & "=" & ParaSet.Action_TW(Define.IndataConfig(j))
                                Else
                                    tmmp = Define.GetName(j) & "=" & ParaSet.Action_E(Define.IndataConfig(j))
                                End If
                            ' Unlike the first pass, any non-zero value prints as enabled here.
                            Case 915 + 1, 915 + 4, 915 + 7, 915 + 10, 915 + 13, 915 + 16, 915 + 19, 915 + 24, 915 + 29, 915 + 99
                                ' Both Chinese branches use the same two words because the words
                                ' are written identically in Simplified and Traditional.
                                If Define.InitValue(1) = 0 Then
                                    tmmp = Define.GetName(j) & "=" & IIf(Define.IndataConfig(j) = 0, "不使能", "使能")
                                ElseIf Define.InitValue(1) = 2 Then
                                    tmmp = Define.GetName(j) & "=" & IIf(Define.IndataConfig(j) = 0, "不使能", "使能")
                                Else
                                    tmmp = Define.GetName(j) & "=" & IIf(Define.IndataConfig(j) = 0, "Disable", "Enable")
                                End If

                            ' Register 979 has two states. 0 gives the relay wording and any other
                            ' value gives the analogue wording.
                            Case 915 + 64
                                If Define.InitValue(1) = 0 Then
                                    tmmp = Define.GetName(j) & "=" & IIf(Define.IndataConfig(j) = 0, "内部继电器", "内部模拟量")
                                ElseIf Define.InitValue(1) = 2 Then
                                    tmmp = Define.GetName(j) & "=" & IIf(Define.IndataConfig(j) = 0, "內部繼電器", "內部模擬量")
                                Else
                                    tmmp = Define.GetName(j) & "=" & IIf(Define.IndataConfig(j) = 0, "Internal relays", "Internal analogue")
                                End If
                            ' Register 987 puts a "none" state at 0 ahead of the relay and
                            ' analogue wordings used by register 979. Its values are therefore
                            ' shifted by one compared with that register.
                            Case 915 + 72
                                If Define.InitValue(1) = 0 Then
                                    Select Case Define.IndataConfig(j)
                                        Case 0
                                            tmmp = Define.GetName(j) & "=无"
                                        Case 1
                                            tmmp = Define.GetName(j) & "=内部继电器"
                                        Case 2
                                            tmmp = Define.GetName(j) & "=内部模拟量"
                                        ' An unknown value prints the name with an empty value
                                        ' instead of the number.
                                        Case Else
                                            tmmp = Define.GetName(j) & "="
                                    End Select
                                ElseIf Define.InitValue(1) = 2 Then
                                    Select Case Define.IndataConfig(j)
                                        Case 0
                                            tmmp = Define.GetName(j) & "=無"
                                        Case 1
                                            tmmp = Define.GetName(j) & "=內部繼電器"
                                        Case 2
                                            tmmp = Define.GetName(j) & "=內部模擬量"
                                        Case Else
                                            tmmp = Define.GetName(j) & "="
                                    End Select
                                Else
                                    Select Case Define.IndataConfig(j)
                                        Case 0
                                            tmmp = Define.GetName(j) & "=None"
                                        Case 1
                                            tmmp = Define.GetName(j) & "=Internal relays"
                                        Case 2
                                            tmmp = Define.GetName(j) & "=Internal analogue"
                                        Case Else
                                            tmmp = Define.GetName(j) & "="
                                    End Select
                                End If
                            ' Registers 1011 and 1012 share the wording for 0 and 2. Only value 1
                            ' differs: it names frequency here and voltage for register 1012.
                            Case 915 + 96
                                If Define.InitValue(1) = 0 Then
                                    Select Case Define.IndataConfig(j)
                                        Case 0
                                            tmmp = Define.GetName(j) & "=无"
                                        Case 1
                                            tmmp = Define.GetName(j) & "=调整额定频率"
                                        Case 2
                                            tmmp = Define.GetName(j) & "=调整中心点"
                                        Case Else
                                            tmmp = Define.GetName(j) & "="
                                    End Select
                                ElseIf Define.InitValue(1) = 2 Then
                                    Select Case Define.IndataConfig(j)
                                        Case 0
                                            tmmp = Define.GetName(j) & "=無"
                                        Case 1
                                            tmmp = Define.GetName(j) & "=調整額定頻率"
                                        Case 2
                                            tmmp = Define.GetName(j) & "=調整中心點"
                                        Case Else
                                            tmmp = Define.GetName(j) & "="
                                    End Select
                                Else
                                    Select Case Define.IndataConfig(j)
                                        Case 0
                                            tmmp = Define.GetName(j) & "=None"
                                        Case 1
                                            tmmp = Define.GetName(j) & "=Adjust to nominal frequency"
                                        Case 2
                                            tmmp = Define.GetName(j) & "=Adjust centre point"
                                        Case Else
                                            tmmp = Define.GetName(j) & "="
                                    End Select
                                End If
                            Case 915 + 97
                                If Define.InitValue(1) = 0 Then
                                    Select Case Define.IndataConfig(j)
                                        Case 0
                                            tmmp = Define.GetName(j) & "=无"
                                        Case 1
                                            tmmp = Define.GetName(j) & "=调整额定电压"
                                        Case 2
                                            tmmp = Define.GetName(j) & "=调整中心点"
                                        Case Else
                                            tmmp = Define.GetName(j) & "="
                                    End Select
                                ElseIf Define.InitValue(1) = 2 Then
                                    Select Case Define.IndataConfig(j)
                                        Case 0
                                            tmmp = Define.GetName(j) & "=無"
                                        Case 1
                                            tmmp = Define.GetName(j) & "=調整額定電壓"
                                        Case 2
                                            tmmp = Define.GetName(j) & "=調整中心點"
                                        Case Else
                                            tmmp = Define.GetName(j) & "="
                                    End Select
                                Else
                                    Select Case Define.IndataConfig(j)
                                        Case 0
                                            tmmp = Define.GetName(j) & "=None"
                                        Case 1
                                            tmmp = Define.GetName(j) & "=Adjust to nominal voltage"
                                        Case 2
                                            tmmp = Define.GetName(j) & "=Adjust centre point"
                                        Case Else
                                            tmmp = Define.GetName(j) & "="
                                    End Select
                                End If
                            ' Register 1019 has two states. 0 gives the start-all wording and any
                            ' other value gives the start-as-load-requires wording.
                            Case 915 + 104
                                If Define.InitValue(1) = 0 Then
                                    tmmp = Define.GetName(j) & "=" & IIf(Define.IndataConfig(j) = 0, "全部开机", "按需求开机")
                                ElseIf Define.InitValue(1) = 2 Then
                                    tmmp = Define.GetName(j) & "=" & IIf(Define.IndataConfig(j) = 0, "全部開機", "按需求開機")
                                Else
                                    tmmp = Define.GetName(j) & "=" & IIf(Define.IndataConfig(j) = 0, "Start all sets initially", "Start sets as load requires")
                                End If
                            ' Register 1024 names one of three modes for 0, 1 and 2. Any other
                            ' value prints an empty value, as with registers 987, 1011 and 1012.
                            Case 915 + 109
                                If Define.InitValue(1) = 0 Then
                                    Select Case Define.IndataConfig(j)
                                        Case 0
                                            tmmp = Define.GetName(j) & "=发电控制模式"
                                        Case 1
                                            tmmp = Define.GetName(j) & "=市电控制模式"
                                        Case 2
                                            tmmp = Define.GetName(j) & "=负载接收模式"
                                        Case Else
                                            tmmp = Define.GetName(j) & "="
                                    End Select
                                ElseIf Define.InitValue(1) = 2 Then
                                    Select Case Define.IndataConfig(j)
                                        Case 0
                                            tmmp = Define.GetName(j) & "=發電控制模式"
                                        Case 1
                                            tmmp = Define.GetName(j) & "=市電控制模式"
                                        Case 2
                                            tmmp = Define.GetName(j) & "=負載接收模式"
                                        Case Else
                                            tmmp = Define.GetName(j) & "="
                                    End Select
                                Else
                                    Select Case Define.IndataConfig(j)
                                        Case 0
                                            tmmp = Define.GetName(j) & "=Bus"
                                        Case 1
                                            tmmp = Define.GetName(j) & "=Mains"
                                        Case 2
                                            tmmp = Define.GetName(j) & "=Takeover"
                                        Case Else
                                            tmmp = Define.GetName(j) & "="
                                    End Select
                                End If
                        End Select

                        ' The store runs even when no case matched. Every register in both ranges
                        ' therefore gets a line, with its number as the value by default.
                        GetPara(II) = tmmp
                    End If
                Next

            End If
            ' These models get seven fixed lines in slots 500–506 (509 − 9 through 515 − 9). Slot
            ' 507 is left Nothing and produces no line.
            If Define.InitValue(0) = "HGM9610" Or Define.InitValue(0) = "HGM9620" Then
                Dim jjj As Long
                jjj = GetPara.GetUpperBound(0)
                ' The model names tested here and in the block above differ, so at most one of the
                ' two blocks runs. The array ends at 500, 507 or 637.
                ReDim Preserve GetPara(507)
                tmmp = Nothing
                If Define.InitValue(1) = 0 Then
                    ' Register 949 prints as enabled for any non-zero value, not only for 1.
                    GetPara(509 - 9) = "网络使能=" & IIf(Define.IndataConfig(949) = 0, "不使能", "使能")
                    ' Each address is four registers joined with dots, for example 956–959 for the
                    ' IP address. Registers 954 and 955 are not printed.
                    GetPara(510 - 9) = "模块MAC地址 =" & CStr(CUInt(Define.IndataConfig(950))) & "." & CStr(CUInt(Define.IndataConfig(951))) & "." & CStr(CUInt(Define.IndataConfig(952))) & "." & CStr(CUInt(Define.IndataConfig(953)))
                    GetPara(511 - 9) = "模块ip地址 =" & CStr(CUInt(Define.IndataConfig(956))) & "." & CStr(CUInt(Define.IndataConfig(957))) & "." & CStr(CUInt(Define.IndataConfig(958))) & "." & CStr(CUInt(Define.IndataConfig(959)))
                    ' Subnet mask from registers 960–963, gateway from 964–967 and DNS from
                    ' 968–971 follow the IP address with no registers skipped between the groups.
                    GetPara(512 - 9) = "子网掩码 =" & CStr(CUInt(Define.IndataConfig(960))) & "." & CStr(CUInt(Define.IndataConfig(961))) & "." & CStr(CUInt(Define.IndataConfig(962))) & "." & CStr(CUInt(Define.IndataConfig(963)))
                    GetPara(513 - 9) = "网关地址 =" & CStr(CUInt(Define.IndataConfig(964))) & "." & CStr(CUInt(Define.IndataConfig(965))) & "." & CStr(CUInt(Define.IndataConfig(966))) & "." & CStr(CUInt(Define.IndataConfig(967)))
                    GetPara(514 - 9) = "DNS地址 =" & CStr(CUInt(Define.IndataConfig(968))) & "." & CStr(CUInt(Define.IndataConfig(969))) & "." & CStr(CUInt(Define.IndataConfig(970))) & "." & CStr(CUInt(Define.IndataConfig(971)))
                    ' Register 972, like 949, counts any non-zero value as enabled.
                    GetPara(515 - 9) = "SD卡使能=" & IIf(Define.IndataConfig(972) = 0, "不使能", "使能")


                ElseIf Define.InitValue(1) = 2 Then
                    ' Same registers and slots as the Simplified block; only the labels are in
                    ' Traditional characters.
                    GetPara(509 - 9) = "網絡使能=" & IIf(Define.IndataConfig(949) = 0, "不使能", "使能")
                    GetPara(510 - 9) = "模塊MAC地址 =" & CStr(CUInt(Define.IndataConfig(950))) & "." & CStr(CUInt(Define.IndataConfig(951))) & "." & CStr(CUInt(Define.IndataConfig(952))) & "." & CStr(CUInt(Define.IndataConfig(953)))
                    GetPara(511 - 9) = "模塊ip地址 =" & CStr(CUInt(Define.IndataConfig(956))) & "." & CStr(CUInt(Define.IndataConfig(957))) & "." & CStr(CUInt(Define.IndataConfig(958))) & "." & CStr(CUInt(Define.IndataConfig(959)))
                    GetPara(512 - 9) = "子網掩碼 =" & CStr(CUInt(Define.IndataConfig(960))) & "." & CStr(CUInt(Define.IndataConfig(961))) & "." & CStr(CUInt(Define.IndataConfig(962))) & "." & CStr(CUInt(Define.IndataConfig(963)))
                    GetPara(513 - 9) = "網關地址 =" & CStr(CUInt(Define.IndataConfig(964))) & "." & CStr(CUInt(Define.IndataConfig(965))) & "." & CStr(CUInt(Define.IndataConfig(966))) & "." & CStr(CUInt(Define.IndataConfig(967)))
                    GetPara(514 - 9) = "DNS地址 =" & CStr(CUInt(Define.IndataConfig(968))) & "." & CStr(CUInt(Define.IndataConfig(969))) & "." & CStr(CUInt(Define.IndataConfig(970))) & "." & CStr(CUInt(Define.IndataConfig(971)))
                    GetPara(515 - 9) = "SD卡使能=" & IIf(Define.IndataConfig(972) = 0, "不使能", "使能")

                Else
                    GetPara(509 - 9) = "Network=" & IIf(Define.IndataConfig(949) = 0, "Disable", "Enable")
                    ' CStr(CUInt(...)) prints each of the four parts in decimal, so a part stored
                    ' as 171 prints as 171 rather than as hex digits.
                    GetPara(510 - 9) = "MAC =" & CStr(CUInt(Define.IndataConfig(950))) & "." & CStr(CUInt(Define.IndataConfig(951))) & "." & CStr(CUInt(Define.IndataConfig(952))) & "." & CStr(CUInt(Define.IndataConfig(953)))
                    GetPara(511 - 9) = "IP Address =" & CStr(CUInt(Define.IndataConfig(956))) & "." & CStr(CUInt(Define.IndataConfig(957))) & "." & CStr(CUInt(Define.IndataConfig(958))) & "." & CStr(CUInt(Define.IndataConfig(959)))
                    GetPara(512 - 9) = "Subnet mask =" & CStr(CUInt(Define.IndataConfig(960))) & "." & CStr(CUInt(Define.IndataConfig(961))) & "." & CStr(CUInt(Define.IndataConfig(962))) & "." & CStr(CUInt(Define.IndataConfig(963)))
                    GetPara(513 - 9) = "Gateway =" & CStr(CUInt(Define.IndataConfig(964))) & "." & CStr(CUInt(Define.IndataConfig(965))) & "." & CStr(CUInt(Define.IndataConfig(966))) & "." & CStr(CUInt(Define.IndataConfig(967)))
                    GetPara(514 - 9) = "DNS =" & CStr(CUInt(Define.IndataConfig(968))) & "." & CStr(CUInt(Define.IndataConfig(969))) & "." & CStr(CUInt(Define.IndataConfig(970))) & "." & CStr(CUInt(Define.IndataConfig(971)))
                    GetPara(515 - 9) = "SD card=" & IIf(Define.IndataConfig(972) = 0, "Disable", "Enable")
                End If
            End If
            ' Slots holding Nothing are skipped. The line at the upper bound is written without a
            ' trailing CrLf.
            For j = 0 To GetPara.GetUpperBound(0)
                ' Empty slots produce no output and no blank line. In a plain run these are slot
                ' 147 and slots 259–499.
                If GetPara(j) Is Nothing Then
                ElseIf j = GetPara.GetUpperBound(0) Then
                    ' When the first extra block runs, slot 637 is filled and becomes the last
                    ' line, written without CrLf. In other runs the top slot is Nothing, so the
                    ' last line written still ends with CrLf.
                    Print(freeno, GetPara(j))
                Else
                    Print(freeno, GetPara(j) & vbCrLf)
                End If
            Next
            ' The file is closed here so the reader below can open it with all lines written.
            FileClose(freeno)
        Catch ex As Exception
            ' Closing here releases the temp file so a later click can open it again for Output.
            FileClose(freeno)
            ' Common.Info turns the ParaSet.info_Text key into the message shown. The printing
            ' step below uses the same key.
            MsgBox(Common.Info(ParaSet.info_Text.打印发生错误))
            Exit Sub
        End Try

        ' This method never deletes the temp file. It stays on disk after printing, and the next
        ' click overwrites it.
        Try
            ' InitValue(1) is read again here rather than carried over from the building step. It
            ' must not change between writing the file and reading it back, or the reader decodes
            ' the text with the wrong encoding.
            If Define.InitValue(1) = 0 Then
                ' The reader encoding has to match the code page the Chinese text was written in:
                ' GB2312 for Simplified and Big5 for Traditional. English text is read with the
                ' reader's default encoding.
                streamToPrint = New StreamReader _
                    (Application.StartupPath & "\PrintConfigHGM7XXXTemp.hgm", System.Text.Encoding.GetEncoding("GB2312"))
            ElseIf Define.InitValue(1) = 2 Then
                streamToPrint = New StreamReader _
                    (Application.StartupPath & "\PrintConfigHGM7XXXTemp.hgm", System.Text.Encoding.GetEncoding("big5"))
            Else
                ' A StreamReader built from a path alone reads UTF-8 and detects a byte order
                ' mark.
                streamToPrint = New StreamReader _
                    (Application.StartupPath & "\PrintConfigHGM7XXXTemp.hgm")
            End If

            ' printFont is set on each click, before pd.Print starts raising PrintPage events.
            printFont = New Font("Arial", 10)
            ' Print sends output to the printer in pd.PrinterSettings, which for a new
            ' PrintDocument is the system default printer. No print dialog is shown on this path.
            Dim pd As New PrintDocument()
            ' A new PrintDocument is created on every click, so the handler is attached once per
            ' document and never twice.
            AddHandler pd.PrintPage, AddressOf pd_PrintPage
            ' Reset for each print run so the page count does not carry over from an earlier
            ' print.
            PageNum = 0

            ' The stream must stay open until Print returns, because the page handler reads from
            ' it while printing.
            pd.Print()

            ' Closing releases the temp file, so the next click can open it again for Output with
            ' FileOpen.
            streamToPrint.Close()
        Catch ex As Exception
            ' Both failure points show the same message, so a failure while printing looks to the
            ' user just like a failure while building the file.
            streamToPrint.Close()
            MsgBox(Common.Info(ParaSet.info_Text.打印发生错误))
        End Try
    End Sub

#End Region
End Class
